' ZenleLia's start: the start command, the first run and log in.
Public Class StartTests

    <Fact>
    Public Sub FirstRunRefusesBadInputThenCreatesTheUserAndLogsIn()
        Dim server As Process = UpdateServer.Start("1.0.2.0") ' read by the first run and the log-in
        ZenleLiaProgram.Start()
        Assert.True(Forms.FirstRun.Visible)
        Dialogs.Messages.Clear()
        FirstRun(User, Password, "secret2")
        Assert.StartsWith("Please fill in all fields", Dialogs.Messages.Single())
        Assert.True(Forms.FirstRun.Visible)
        FirstRun(User, Password, Password)
        Assert.True(Pump(Function() Forms.login.Visible))
        Assert.Equal(Path.GetFullPath(Path.Combine(DataFolder(), "..", "images")), Path.GetFullPath(ZenleLia.My.Settings.imagesFolder))

        LogIn(User, "wrong!")
        Assert.False(Forms.Form1.Visible)
        Assert.True(Forms.login.Visible)

        Dim main As ZenleLia.Form1 = MainWindow()
        Assert.True(main.Visible)
        Assert.Equal("Start Page", main.TabControl1.SelectedTab.Text)
        Assert.Equal({"Locations", "Trash"}, main.TreeView1.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
        Assert.Equal(0, main.DataGridView1.Rows.Count)

        ' Their reads of update.txt leave the connections free for Check for Updates.
        Dialogs.Messages.Clear()
        Dialogs.Answering(AddressOf main.CheckForUpdatesToolStripMenuItem.PerformClick)
        server.Kill()
        Assert.Equal({"No update available!"}, Dialogs.Messages)
    End Sub

    ' The start command on an empty data folder: splash, login, then the first-run window, which writes
    ' bkpsettings.xml; the program keeps running.
    <Fact>
    Public Sub ProgramStartsIntoFirstRun()
        Dim config As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Dim start As New ProcessStartInfo("mono", "ZenleLia.exe") With {.UseShellExecute = False, .WorkingDirectory = Application.StartupPath}
        start.EnvironmentVariables("XDG_CONFIG_HOME") = config
        start.EnvironmentVariables("XDG_DATA_HOME") = config
        Dim program As Process = Process.Start(start)
        Try
            Dim data As String = Path.Combine(config, "ZenleLia", "ZenleLia", "1.0.2.0")
            Assert.True(Pump(Function() File.Exists(Path.Combine(data, "bkpsettings.xml")), 60))
            Assert.True(File.Exists(Path.Combine(data, "assetsdb.mdb")))
            Threading.Thread.Sleep(2000)
            Assert.False(program.HasExited)
        Finally
            If Not program.HasExited Then program.Kill()
        End Try
    End Sub
End Class
