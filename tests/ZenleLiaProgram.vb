' Test helper: drives ZenleLia from its start (login as the main form) in the test's process, as a user would.
Friend Module ZenleLiaProgram

    Public Const User As String = "tester"
    Public Const Password As String = "secret1"

    ' ZenleLia's data folder, which the program reads from My.Computer.FileSystem. That names the starting
    ' program, here the test runner, so the runner's folder is made a link to ZenleLia's (which Updater and
    ' BackupScheduler name).
    Public Function DataFolder() As String
        Dim folder As String = FileIO.SpecialDirectories.CurrentUserApplicationData
        If Not File.GetAttributes(folder).HasFlag(FileAttributes.ReparsePoint) Then
            Dim zenlelia As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "ZenleLia", "ZenleLia", "1.0.2.0")
            Directory.CreateDirectory(zenlelia)
            Directory.Delete(folder)
            Process.Start("ln", String.Format("-s ""{0}"" ""{1}""", zenlelia, folder)).WaitForExit()
        End If
        Return folder
    End Function

    ' Lets the windows work until done() holds or the time is up.
    Public Function Pump(ByVal done As Func(Of Boolean), Optional ByVal seconds As Integer = 10) As Boolean
        Dim deadline As Date = Now.AddSeconds(seconds)
        While Not done() AndAlso Now < deadline
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
        Return done()
    End Function

    Public Function Forms() As ZenleLia.My.MyProject.MyForms
        Return ZenleLia.My.MyProject.Forms
    End Function

    ' Shows the login window as the program's start does; its Shown handler opens FirstRun while there is no user.
    Public Sub Start()
        DataFolder()
        Dialogs.Answering(AddressOf Forms.login.Show)
        Pump(Function() Forms.login.Visible OrElse (Forms.FirstRun.Visible))
    End Sub

    ' Picks a folder through the given button's folder dialog, as a user would.
    Public Sub ChooseFolder(ByVal button As Button, ByVal dialog As FolderBrowserDialog, ByVal folder As String)
        Directory.CreateDirectory(folder)
        dialog.SelectedPath = folder
        Dialogs.Answering(AddressOf button.PerformClick, other:=Sub(f) f.DialogResult = DialogResult.OK)
    End Sub

    ' The first run: images and backup folders, a user and its password twice, then Save.
    Public Sub FirstRun(ByVal name As String, ByVal pass As String, ByVal pass2 As String)
        Dim window As ZenleLia.FirstRun = Forms.FirstRun
        ChooseFolder(window.Button1, window.FolderBrowserDialog1, Path.GetFullPath(Path.Combine(DataFolder(), "..", "images")))
        ChooseFolder(window.Button2, window.FolderBrowserDialog1, Path.GetFullPath(Path.Combine(DataFolder(), "..", "backup")))
        window.userid.Text = name
        window.password.Text = pass
        window.password2.Text = pass2
        Dialogs.Answering(AddressOf window.Button3.PerformClick)
    End Sub

    Public Sub LogIn(ByVal name As String, ByVal pass As String)
        Forms.login.TextBox1.Text = name
        Forms.login.MaskedTextBox1.Text = pass
        Dialogs.Answering(AddressOf Forms.login.Button1.PerformClick)
        Pump(Function() Forms.Form1.Visible)
    End Sub

    ' The main window after the first run and a log-in, for the tests of its jobs.
    Public Function MainWindow() As ZenleLia.Form1
        If Forms.Form1.Visible Then Return Forms.Form1
        ZenleLiaProgram.Start()
        If Forms.FirstRun.Visible Then FirstRun(User, Password, Password)
        Pump(Function() Forms.login.Visible)
        LogIn(User, Password)
        Return Forms.Form1
    End Function
End Module
