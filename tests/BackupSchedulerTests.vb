Imports System.Diagnostics
Imports System.Xml.Linq

' BackupScheduler: each backup kind named in bkpsettings.xml makes its zip files (and uploads one to an FTP
' server on this machine). No licence key is made, so the form's Load refuses; the tests then call the
' work behind that gate (zipfiles / zipfolders and the upload workers) on the same form.
Public Class BackupSchedulerTests
    Implements IDisposable

    Private ReadOnly root As String = Path.Combine(Path.GetTempPath(), "bks-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly settingsFile As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "ZenleLia/ZenleLia/1.0.2.0/bkpsettings.xml")
    Private ftp As Process

    ' A data folder (database file, Locations tree, notes), an images folder with a photo and an empty
    ' backup folder; bkpsettings.xml as ZenleLia writes it, its applicationdatapath pointing at that data folder.
    Private Sub WriteSettings(ByVal kind As String, Optional ByVal ftpPort As Integer = 0)
        Directory.CreateDirectory(Path.Combine(root, "data/Locations/Home/Kitchen"))
        Directory.CreateDirectory(Path.Combine(root, "data/notes"))
        Directory.CreateDirectory(Path.Combine(root, "images"))
        Directory.CreateDirectory(Path.Combine(root, "backup"))
        File.WriteAllText(Path.Combine(root, "data/assetsdb.mdb"), "database")
        File.WriteAllText(Path.Combine(root, "data/notes/asset1.txt"), "a note")
        File.WriteAllText(Path.Combine(root, "images/photo1.jpg"), "a photo")
        Directory.CreateDirectory(Path.GetDirectoryName(settingsFile))
        Dim x As New XElement("settings",
            New XElement("imagesFolder", Path.Combine(root, "images")), New XElement("serial", "NO-KEY"),
            New XElement("accesscode", ""), New XElement("applicationdatapath", Path.Combine(root, "data")),
            New XElement("localdatabaselocation", Path.Combine(root, "data/assetsdb.mdb")),
            New XElement("backupdatabaselocation", Path.Combine(root, "backup")), New XElement("kindofbackup", kind),
            New XElement("ftpusername", "user"), New XElement("ftpsite", "127.0.0.1:" & ftpPort),
            New XElement("ftpfolder", ""), New XElement("ftppassword", "secret"))
        x.Save(settingsFile)
    End Sub

    ' Starts the program's main form; its licence check refuses with a message, which is answered.
    Private Function StartForm() As BackupScheduler.Form1
        Dim f = BackupScheduler.My.MyProject.Forms.Form1
        Dialogs.Messages.Clear()
        Dialogs.Answering(Sub() f.Show())
        GC.Collect() : GC.WaitForPendingFinalizers() ' its reader of bkpsettings.xml is never closed
        Return f
    End Function

    ' Every name in a zip made by the program and in the zips it holds.
    Private Function Contents(ByVal zip As String) As String
        Dim dir = zip & "-unzipped"
        Run("7za", "x -y -pAhI314159265 -o""" & dir & """ """ & zip & """")
        For Each inner In Directory.GetFiles(dir, "*.zip")
            Run("7za", "x -y -pAhI314159265 -o""" & dir & """ """ & inner & """")
        Next
        Return String.Join(" ", Directory.GetFileSystemEntries(dir, "*", SearchOption.AllDirectories).Select(Function(p) p.Substring(dir.Length + 1)))
    End Function

    Private Function Run(ByVal program As String, ByVal args As String) As Process
        Dim p = Process.Start(New ProcessStartInfo(program, args) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        If program = "7za" Then p.StandardOutput.ReadToEnd() : p.WaitForExit()
        Return p
    End Function

    <Theory>
    <InlineData("local all", "backupall.zip", Nothing)>
    <InlineData("local database", "database.zip", Nothing)>
    <InlineData("online all", "backupall.zip", "backupall.zip")>
    <InlineData("online database", "database.zip", "database.zip")>
    Public Sub BackupKindMakesItsZips(ByVal kind As String, ByVal localZip As String, ByVal uploaded As String)
        Dim port = 0
        If uploaded IsNot Nothing Then
            Dim l As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
            l.Start() : port = CType(l.LocalEndpoint, Net.IPEndPoint).Port : l.Stop()
            Directory.CreateDirectory(Path.Combine(root, "ftp"))
            ftp = Run("/usr/bin/python3", "-m pyftpdlib -i 127.0.0.1 -p " & port & " -w -d """ & Path.Combine(root, "ftp") & """ -u user -P secret")
            For i = 1 To 100 ' until the server listens
                Try
                    Using c As New Net.Sockets.TcpClient("127.0.0.1", port) : End Using
                    Exit For
                Catch ex As Net.Sockets.SocketException
                    Threading.Thread.Sleep(100)
                End Try
            Next
        End If
        WriteSettings(kind, port)
        Dim f = StartForm()
        If kind.EndsWith("all") Then f.zipfiles() Else f.zipfolders()
        If uploaded IsNot Nothing Then
            If kind.EndsWith("all") Then f.BackgroundWorker1.RunWorkerAsync() Else f.BackgroundWorker2.RunWorkerAsync()
            ' Mono's WebClient reports an upload done as 50 %, never 100 % (so the form stays open there)
            Dim until = Now.AddSeconds(20)
            Do While f.ProgressBar1.Value < 50 AndAlso Now < until
                Application.DoEvents() : Threading.Thread.Sleep(20)
            Loop
        Else
            Assert.True(f.IsDisposed) ' the form closes once its backup is done
        End If
        Dim zips As New List(Of String) From {Path.Combine(root, "backup", localZip)}
        If uploaded IsNot Nothing Then zips.Add(Path.Combine(root, "ftp", uploaded))
        For Each zip In zips
            Dim names = Contents(zip)
            Assert.Contains("assetsdb.mdb", names)
            Assert.Contains(Path.Combine("Locations", "Home", "Kitchen"), names)
            If kind.EndsWith("all") Then Assert.Contains("asset1.txt", names) : Assert.Contains("photo1.jpg", names)
        Next
    End Sub

    <Fact>
    Public Sub SecondLocalAllBackupHoldsTheCurrentDatabaseAndNoOlderBackup()
        WriteSettings("local all")
        StartForm().zipfiles()
        File.WriteAllText(Path.Combine(root, "data/assetsdb.mdb"), "database 2")
        StartForm().zipfiles()
        For Each zip In {Path.Combine(root, "backup/backupall.zip"), Path.Combine(root, "images/backupall.zip")}
            Dim dir = zip & "-unzipped"
            Run("7za", "x -y -pAhI314159265 -o""" & dir & """ """ & zip & """")
            Assert.Equal("database 2", File.ReadAllText(Path.Combine(dir, "assetsdb.mdb")))
            Assert.False(File.Exists(Path.Combine(dir, "backupall.zip")), zip)
        Next
    End Sub

    <Fact>
    Public Sub MissingSettingsFileIsReported()
        If File.Exists(settingsFile) Then File.Delete(settingsFile)
        StartForm()
        Assert.StartsWith("BkpSch: ", Dialogs.Messages(0))
        Assert.Equal("Please enter your activation code", Dialogs.Messages(1))
    End Sub

    <Fact>
    Public Sub LicenceRefusedMakesNoBackup()
        WriteSettings("local all")
        StartForm()
        Assert.Equal({"Please enter your activation code"}, Dialogs.Messages)
        Assert.Empty(Directory.GetFiles(Path.Combine(root, "backup")))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If ftp IsNot Nothing AndAlso Not ftp.HasExited Then ftp.Kill()
        BackupScheduler.My.MyProject.Forms.Form1 = Nothing
        If File.Exists(settingsFile) Then File.Delete(settingsFile)
        If Directory.Exists(root) Then Directory.Delete(root, True)
    End Sub
End Class
