Imports System.Diagnostics

' The update server stand-in (updateserver.py beside the programs) on the port of this process's
' http_proxy. Mono reads http_proxy once, at the first web request, so the port stays the same for the
' whole run; it is chosen here when the run did not set it.
Friend Module UpdateServer

    Public Function Port() As Integer
        If String.IsNullOrEmpty(Environment.GetEnvironmentVariable("http_proxy")) Then
            Dim probe As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
            probe.Start()
            Environment.SetEnvironmentVariable("http_proxy", "http://127.0.0.1:" & CType(probe.LocalEndpoint, Net.IPEndPoint).Port)
            probe.Stop()
        End If
        Return New Uri(Environment.GetEnvironmentVariable("http_proxy")).Port
    End Function

    ' Serves a new folder holding update.txt (first line version) and ahi_update/setup.exe (the
    ' stand-in installer); Kill stops it.
    Public Function Start(ByVal version As String) As Process
        Dim site As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(Path.Combine(site, "ahi_update"))
        File.WriteAllText(Path.Combine(site, "update.txt"), version & vbCrLf)
        File.Copy(Path.Combine(Application.StartupPath, "setup.exe"), Path.Combine(site, "ahi_update", "setup.exe"))
        Dim server As Process = Process.Start(New ProcessStartInfo("python3", String.Format("""{0}"" ""{1}"" {2}", Path.Combine(Application.StartupPath, "updateserver.py"), site, Port())) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        server.StandardOutput.ReadLine() ' the port: it is listening
        Return server
    End Function
End Module

Public Class UpdaterTests
    Implements IDisposable

    Private ReadOnly data As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "ZenleLia", "ZenleLia", "1.0.2.0")

    Public Sub New()
        Directory.CreateDirectory(data) ' made by ZenleLia before it starts the Updater
        UpdateServer.Port()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each name As String In {"setup.exe", "setup.log", "version.xml"}
            File.Delete(Path.Combine(data, name))
        Next
    End Sub

    ' Shows the Updater's window and lets it work until it closes or the time is up.
    Private Shared Function Run(ByVal seconds As Integer) As Updater.Form1
        Dim form As Updater.Form1 = Updater.My.MyProject.Forms.Form1
        form.Show()
        Dim deadline As Date = Now.AddSeconds(seconds)
        While Not form.IsDisposed AndAlso Now < deadline
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        Return form
    End Function

    ' Ids of the running Updater.exe processes (under Mono they bear mono's name; the command line tells).
    Private Shared Function Updaters() As List(Of Integer)
        Dim ids As New List(Of Integer)
        For Each p As Process In Process.GetProcesses()
            Try
                If File.ReadAllText("/proc/" & p.Id & "/cmdline").Contains("Updater.exe") Then ids.Add(p.Id)
            Catch ex As IOException ' it ended meanwhile
            End Try
        Next
        Return ids
    End Function

    <Fact>
    Public Sub DownloadsRecordsVersionAndStartsInstaller()
        Dim server As Process = UpdateServer.Start("1.0.3.0")
        Try
            Dim form As Updater.Form1 = Run(30)
            Assert.True(form.IsDisposed)
            Assert.Equal("100%", form.Label1.Text)
        Finally
            server.Kill()
            server.WaitForExit()
        End Try
        Assert.Equal(File.ReadAllBytes(Path.Combine(Application.StartupPath, "setup.exe")), File.ReadAllBytes(Path.Combine(data, "setup.exe")))
        Assert.Contains("<settings><version>1.0.3.0</version></settings>", File.ReadAllText(Path.Combine(data, "version.xml")))
        Dim deadline As Date = Now.AddSeconds(20)
        While Not File.Exists(Path.Combine(data, "setup.log")) AndAlso Now < deadline
            Threading.Thread.Sleep(100)
        End While
        Assert.Equal("setup.exe started" & vbCrLf, File.ReadAllText(Path.Combine(data, "setup.log")))
    End Sub

    <Fact>
    Public Sub RestartConfirmsAndStartsUpdaterAgain()
        Dim before As List(Of Integer) = Updaters()
        Dim form As Updater.Form1 = Run(0)
        Dialogs.Answering(Sub() form.Button1.PerformClick(), DialogResult.Yes)
        Assert.Contains("Are you sure you want to restart the download?", Dialogs.Messages)
        Assert.True(form.IsDisposed)
        Pump(Function() Updaters().Except(before).Any()) ' its command line shows once it runs
        Dim started As List(Of Integer) = Updaters().Except(before).ToList()
        Threading.Thread.Sleep(4000) ' it makes its window and runs on
        Assert.Equal(started, Updaters().Intersect(started))
        For Each id As Integer In started
            Process.GetProcessById(id).Kill()
        Next
        Assert.Single(started)
    End Sub

    <Fact>
    Public Sub UnreachableServerTellsAndLeavesWindowAtZero()
        Dim form As Updater.Form1
        Dialogs.Messages.Clear()
        Dialogs.Answering(Sub() form = Run(3))
        Assert.Single(Dialogs.Messages, Function(m) m.StartsWith("Form1 "))
        Assert.False(form.IsDisposed)
        Assert.Equal("0%", form.Label1.Text)
        form.Close()
        Assert.False(File.Exists(Path.Combine(data, "version.xml")))
        Assert.False(File.Exists(Path.Combine(data, "setup.log")))
    End Sub
End Class
