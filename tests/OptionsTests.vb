Imports System.Diagnostics
Imports System.Xml.Linq

' Jobs: the options window (settings, folders, backups and restores local and online, FTP
' settings, users, updates), activation, Backup Now and scheduling, from the program's start. No
' licence key is made: each gate is clicked and refuses, then the work behind it is called directly.
' A restore ends with Application.Exit and a new start of the program: here the first open window
' holds the exit back (the program run is shared) and the new process is looked for.
Public Class OptionsTests
    Implements IDisposable

    ''' <summary>
    ''' This is the message each activation gate shows; tests count how often it appears to see how
    ''' many gates refused.
    ''' </summary>
    Private Const Refused As String = "Please enter your activation code"
    ''' <summary>
    ''' Each test instance gets its own temporary folder for images, backups and the FTP root, and
    ''' Dispose deletes it.
    ''' </summary>
    Private ReadOnly root As String = Path.Combine(Path.GetTempPath(), "opt-" & Guid.NewGuid().ToString("N"))
    ''' <summary>
    ''' A short unique id, "opt" plus eight hex digits, used as location, note and user name.
    ''' </summary>
    Private ReadOnly id As String = "opt" & Guid.NewGuid().ToString("N").Substring(0, 8)
    ''' <summary>
    ''' This is the program's own settings object, so a change here is seen by the program at once.
    ''' </summary>
    Private ReadOnly settings As ZenleLia.My.MySettings = ZenleLia.My.Settings
    ''' <summary>
    ''' Nothing until OptionsWithFolders runs; Dispose restores these three settings only when they
    ''' were saved.
    ''' </summary>
    Private saved() As String
    Private ftp As Process
    ''' <summary>
    ''' Counts the Application.Exit calls that HoldExit held back.
    ''' </summary>
    Private exits As Integer

    ' Tools > Options on the main window.
    Private Function Options() As ZenleLia.options
        MainWindow().OptionsToolStripMenuItem.PerformClick()
        ' The options window is used only after Pump sees it visible.
        Pump(Function() Forms.options.Visible)
        Return Forms.options
    End Function

    ' Options with this test's images and backup folders chosen through the window's "..." buttons.
    Private Function OptionsWithFolders() As ZenleLia.options
        Dim o = Options()
        ' The three values are saved before anything changes them, because some tests also switch
        ' backup to internet.
        saved = {settings.imagesFolder, settings.backupdatabaselocation, settings.backuptointernet}
        ' Button8 picks the backup folder and Button6 the images folder.
        ChooseFolder(o.Button8, o.FolderBrowserDialog1, Path.Combine(root, "backup"))
        ChooseFolder(o.Button6, o.FolderBrowserDialog1, Path.Combine(root, "images"))
        Return o
    End Function

    ' FTP settings typed into the window and saved; with a port, an FTP server on this machine serves root/ftp.
    Private Sub SetFtp(ByVal o As ZenleLia.options, ByVal port As Integer, Optional ByVal serve As Boolean = True)
        If serve Then
            Directory.CreateDirectory(Path.Combine(root, "ftp"))
            ' Starts a local FTP server on loopback with write access, serving root/ftp for the
            ' user name and password typed below.
            ftp = Process.Start(New ProcessStartInfo("/usr/bin/python3", String.Format("-m pyftpdlib -i 127.0.0.1 -p {0} -w -d ""{1}"" -u user -P secret", port, Path.Combine(root, "ftp"))) With {.UseShellExecute = False})
            ' Pump polls until a TCP connect succeeds; a SocketException only means the server is
            ' not listening yet.
            Pump(Function() ' until it listens
                     Try
                         Using c As New Net.Sockets.TcpClient("127.0.0.1", port) : End Using
                         Return True
                     Catch ex As Net.Sockets.SocketException
                         Return False
                     End Try
                 End Function)
        End If
        ' The site carries the port, and the folder is empty, so files sit at the server's root.
        o.txtFtpsite.Text = "127.0.0.1:" & port
        o.txtFolder.Text = ""
        o.txtUsername.Text = "user"
        o.txtPassword.Text = "secret"
        ' Button4 saves the FTP settings, which later tests read back from the settings and from
        ' bkpsettings.xml.
        Click(o.Button4)
    End Sub

    ' A button of the options window clicked on its tab.
    Private Shared Sub Click(ByVal button As Button, Optional ByVal answer As DialogResult = DialogResult.OK)
        ' A button on an unselected tab page is not visible and PerformClick ignores it, so its
        ' tab is selected first. The cast assumes the button sits directly on a TabPage.
        Forms.options.TabControl1.SelectedTab = CType(button.Parent, TabPage)
        Dialogs.Answering(AddressOf button.PerformClick, answer)
    End Sub

    ''' <summary>
    ''' Port 0 makes the system pick a free port, and the listener is stopped so the FTP server can
    ''' bind it.
    ''' </summary>
    Private Shared Function FreePort() As Integer
        Dim l As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        l.Start()
        ' Assigning to the function name sets its return value.
        FreePort = CType(l.LocalEndpoint, Net.IPEndPoint).Port
        l.Stop()
    End Function

    ' A location made through the program and a note.
    Private Function MakeData() As String()
        ' Element 0 is the location's folder on disk, and element 1 is a note file in the notes
        ' folder.
        Dim made = {Locations.Folder(AddLocation(id)), Path.Combine(DataFolder(), "notes", id & ".txt")}
        Directory.CreateDirectory(Path.GetDirectoryName(made(1)))
        File.WriteAllText(made(1), "a note")
        Return made
    End Function

    ' What a restore undoes: the location and the note gone, a user added.
    Private Sub LoseData(ByVal made() As String)
        Directory.Delete(made(0), True)
        File.Delete(made(1))
        ' A restore from an earlier backup should also remove this user, which did not exist when
        ' the backup was made.
        Query("insert into users values ('99', '" & id & "', 'x', '', '')")
    End Sub

    Private Sub AssertRestored(ByVal made() As String, ByVal restarted As List(Of Integer))
        Assert.True(Directory.Exists(made(0)))
        Assert.Equal("a note", File.ReadAllText(made(1)))
        Assert.Empty(Query("select * from users where username = '" & id & "'"))
        ' Exactly one held exit call and exactly one new start of the program show that the
        ' restore ran through to its restart.
        Assert.Equal(1, exits)
        Assert.Single(restarted)
    End Sub

    Private Shared Sub ZipFiles(ByVal o As ZenleLia.options)
        ' ZipFiles is private, so it is called by reflection, which bypasses the gate; its
        ' exceptions arrive wrapped in TargetInvocationException.
        GetType(ZenleLia.options).GetMethod("ZipFiles", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(o, Nothing)
    End Sub

    ' Every name in a zip the program made and in the zips it holds.
    Private Shared Function Contents(ByVal zip As String) As String()
        Dim dir = zip & "-unzipped"
        Unzip(zip, dir)
        ' Only zips at the top level are unpacked, into the same folder, so their entries join the
        ' list.
        For Each inner In Directory.GetFiles(dir, "*.zip")
            Unzip(inner, dir)
        Next
        ' Paths are made relative by cutting off dir and its separator: dir/Locations/opt1234
        ' becomes Locations/opt1234, which matches Path.Combine("Locations", id).
        Return Directory.GetFileSystemEntries(dir, "*", SearchOption.AllDirectories).Select(Function(p) p.Substring(dir.Length + 1)).ToArray()
    End Function

    Private Shared Sub Unzip(ByVal zip As String, ByVal dir As String)
        ' The archiver extracts with overwrite (-y) and the archive password. Standard output is
        ' redirected and read to the end before WaitForExit, so a full pipe cannot block it.
        Using p = Process.Start(New ProcessStartInfo("7za", String.Format("x -y -pAhI314159265 -o""{0}"" ""{1}""", dir, zip)) With {.UseShellExecute = False, .RedirectStandardOutput = True})
            p.StandardOutput.ReadToEnd()
            p.WaitForExit()
        End Using
    End Sub

    ' Ids of the running children of this process (other than copies of the runner with the tests) whose
    ' command line holds name.
    Private Shared Function Processes(ByVal name As String) As List(Of Integer)
        Dim ids As New List(Of Integer)
        ' Under /proc, entries with all-digit names are process ids.
        For Each entry In Directory.GetDirectories("/proc").Where(Function(d) Path.GetFileName(d).All(AddressOf Char.IsDigit))
            Try
                Dim cmd = File.ReadAllText(entry & "/cmdline"), stat = File.ReadAllText(entry & "/stat")
                ' The stat line reads "pid (name) state parent …". The name may hold spaces, so
                ' parsing starts after the last ")": "4711 (x) S 4700 …" gives "S 4700 …", and
                ' element 1 is 4700.
                Dim parent = CInt(stat.Substring(stat.LastIndexOf(")") + 2).Split(" "c)(1))
                ' Only children of this test process count, and any process whose command line
                ' names the test assembly is skipped.
                If cmd.Contains(name) AndAlso Not cmd.Contains("Tests.dll") AndAlso parent = Process.GetCurrentProcess().Id Then ids.Add(CInt(Path.GetFileName(entry)))
            Catch ex As IOException ' it ended meanwhile
            End Try
        Next
        Return ids
    End Function

    Private Sub HoldExit(ByVal sender As Object, ByVal e As FormClosingEventArgs)
        ' Only exits requested through Application.Exit are cancelled and counted; an ordinary
        ' Close still goes through.
        If e.CloseReason = CloseReason.ApplicationExitCall Then
            exits += 1
            e.Cancel = True
        End If
    End Sub

    ' Runs action answering its dialogs with answer, while the program's exit calls are held back and
    ' counted; returns the processes started meanwhile whose command line holds name.
    Private Function Started(ByVal name As String, ByVal action As Action, Optional ByVal answer As DialogResult = DialogResult.OK) As List(Of Integer)
        ' Application.Exit asks every open form, and a cancel in any one of them stops the whole
        ' exit, so one handler on the first form is enough.
        Dim first As Form = Application.OpenForms(0)
        ' Processes that already exist go into before, so only new starts count; seen gathers
        ' every id the watcher ever sees.
        Dim before = Processes(name), seen As New HashSet(Of Integer), done = False
        ' A separate thread polls every 5 ms so it also catches a short-lived child while the UI
        ' thread is busy with the action.
        Dim watcher As New Threading.Thread(Sub()
                                                Do Until done
                                                    Dim now = Processes(name)
                                                    ' Seen is shared by the watcher and the UI thread,
                                                    ' so both lock it.
                                                    SyncLock seen
                                                        seen.UnionWith(now)
                                                    End SyncLock
                                                    Threading.Thread.Sleep(5)
                                                Loop
                                            End Sub)
        AddHandler first.FormClosing, AddressOf HoldExit
        watcher.Start()
        Try
            Dialogs.Answering(action, answer)
            ' After the action, Pump waits up to 5 seconds for a new process to appear.
            Pump(Function()
                     SyncLock seen
                         Return seen.Except(before).Any()
                     End SyncLock
                 End Function, 5)
        Finally
            ' Done ends the loop, and Join makes sure seen gets no more writes. The handler is
            ' removed so later exits are no longer held.
            done = True
            watcher.Join()
            RemoveHandler first.FormClosing, AddressOf HoldExit
        End Try
        ' The result is empty when nothing new started.
        Return seen.Except(before).ToList()
    End Function

    ' Runs a restore until the program asks to exit (or the time is up); returns its new starts.
    Private Function Restarts(ByVal restore As Action, Optional ByVal seconds As Integer = 30) As List(Of Integer)
        ' The name is the program's executable file name, so only new starts of the program itself
        ' are returned.
        Return Started(Path.GetFileName(Application.ExecutablePath), Sub()
                                                                         restore()
                                                                         ' Pump waits until HoldExit has counted an exit or
                                                                         ' the given seconds have passed.
                                                                         Pump(Function() exits > 0, seconds)
                                                                     End Sub)
    End Function

    <Fact>
    Public Sub ShowsSettingsAndSavesChosenFolders()
        Dim o = Options()
        Assert.Equal(settings.imagesFolder, o.TextBox6.Text)
        Assert.Equal(settings.backupdatabaselocation, o.TextBox5.Text)
        Assert.Equal(settings.localdatabaselocation, o.TextBox4.Text)
        Assert.Equal({settings.ftpsite, settings.ftpusername}, {o.txtFtpsite.Text, o.txtUsername.Text})
        ' The logged-in user appears in the users list.
        Assert.Contains(User, o.ListBox1.Items.Cast(Of Object).Select(Function(i) i.ToString()))
        OptionsWithFolders()
        ' The folders chosen through the buttons are saved both to the settings and to
        ' bkpsettings.xml.
        Assert.Equal({Path.Combine(root, "images"), Path.Combine(root, "backup")}, {settings.imagesFolder, settings.backupdatabaselocation})
        Dim x = XElement.Load(Path.Combine(DataFolder(), "bkpsettings.xml"))
        Assert.Equal(Path.Combine(root, "images"), x.Element("imagesFolder").Value)
        Assert.Equal(Path.Combine(root, "backup"), x.Element("backupdatabaselocation").Value)
    End Sub

    <Fact>
    Public Sub LocalBackupsHoldDatabaseLocationsAndNotesAndRestoreBringsThemBack()
        Dim o = OptionsWithFolders()
        Dim made = MakeData()
        Dialogs.Messages.Clear()
        ' The four backup and restore buttons each refuse once, with their confirmations answered
        ' Yes; with Backup Now that gives five refusals.
        For Each button In {o.Button7, o.Button12, o.Button5, o.Button13}
            Click(button, DialogResult.Yes)
        Next
        Dialogs.Answering(AddressOf MainWindow().BackupNowToolStripMenuItem.PerformClick)
        Assert.Equal(Enumerable.Repeat(Refused, 5), Dialogs.Messages)
        ' A refused gate writes no backup at all.
        Assert.Empty(Directory.GetFiles(Path.Combine(root, "backup")))

        o.zipfolders() ' Backup database now, behind its gate
        ZipFiles(o) ' Backup everything
        Dim names = Contents(Path.Combine(root, "backup", "database.zip"))
        Assert.Contains("assetsdb.mdb", names)
        Assert.Contains(Path.Combine("Locations", id), names)
        ' Backup everything holds the database and locations, and also the note.
        names = Contents(Path.Combine(root, "backup", "backupall.zip"))
        Assert.Contains("assetsdb.mdb", names)
        Assert.Contains(Path.Combine("Locations", id), names)
        Assert.Contains(id & ".txt", names)

        LoseData(made)
        AssertRestored(made, Restarts(AddressOf o.restorefulllocalbackup))
    End Sub

    <Fact>
    Public Sub EachBackupEverythingHoldsTheDatabaseAsItWasThen()
        Dim o = OptionsWithFolders()
        ' Each round adds a user, runs Backup everything, extracts into root/name and reads the
        ' last matching user from the extracted database. Round a sees a and round b sees b, so
        ' the second backup replaced the first.
        For Each name In {id & "a", id & "b"}
            Query("insert into users values ('98', '" & name & "', 'x', '', '')")
            ZipFiles(o) ' Backup everything, behind its gate
            Dim dir = Path.Combine(root, name)
            Unzip(Path.Combine(root, "backup", "backupall.zip"), dir)
            Assert.Equal(name, Query("select username from users where username like '" & id & "%'", Path.Combine(dir, "assetsdb.mdb")).Last()(0))
        Next
        Query("delete from users where username like '" & id & "%'")
        ' Backup everything writes its zip to the images folder, not the backup folder.
        Assert.Equal({"backupall.zip"}, Directory.GetFiles(Path.Combine(root, "images")).Select(AddressOf Path.GetFileName))
        ' A backup folder that can't be made (a file stands there) fails both backups, for their callers to show.
        settings.backupdatabaselocation = Path.Combine(root, "images", "backupall.zip", "backup")
        ' ThrowsAny accepts the TargetInvocationException that reflection wraps around the
        ' failure.
        Assert.ThrowsAny(Of Exception)(Sub() ZipFiles(o))
        Assert.ThrowsAny(Of Exception)(Sub() o.zipfolders())
    End Sub

    <Fact>
    Public Sub EachBackupDatabaseNowHoldsOnlyTheLocationsLeft()
        Dim o = OptionsWithFolders()
        ' Set to "no" so the database backup does not upload anything.
        settings.backuptointernet = "no"
        Dim place = Locations.Folder(AddLocation(id))
        o.zipfolders() ' Backup database now, behind its gate
        Directory.Delete(place, True)
        o.zipfolders()
        ' The second backup, made after the folder was deleted, no longer lists that location.
        Assert.DoesNotContain(Path.Combine("Locations", id), Contents(Path.Combine(root, "backup", "database.zip")))
        ' The database backup leaves the images folder empty.
        Assert.Empty(Directory.GetFiles(Path.Combine(root, "images")))
    End Sub

    <Fact>
    Public Sub OnlineBackupUploadsWithProgressAndOnlineRestoreBringsItBack()
        Dim o = OptionsWithFolders()
        SetFtp(o, FreePort())
        o.CheckBox2.CheckState = CheckState.Checked ' as a click sets it (Mono raises CheckStateChanged only then)
        ' Checking the box stores "yes" at once.
        Assert.Equal("yes", settings.backuptointernet)
        Dim made = MakeData()
        Dialogs.Messages.Clear()
        Click(o.Button12, DialogResult.Yes)
        Dialogs.Answering(AddressOf MainWindow().BackupNowToolStripMenuItem.PerformClick)
        ' Button12 and Backup Now, with backup to internet on, show the refusal three times in
        ' all.
        Assert.Equal(Enumerable.Repeat(Refused, 3), Dialogs.Messages)

        ZipFiles(o) ' Backup everything with backup to internet, behind its gates
        ' The progress bar is preset to 1, so any report from the upload changes it.
        Forms.UploadProgress.Show()
        Forms.UploadProgress.ProgressBar1.Value = 1
        ' BackgroundWorker1 runs the upload of the backup-everything zip.
        o.BackgroundWorker1.RunWorkerAsync()
        Dim uploaded = Path.Combine(root, "ftp", "backupall.zip")
        ' The upload counts as complete when the uploaded file reaches the same length as the
        ' local zip.
        Dim size = New FileInfo(Path.Combine(root, "images", "backupall.zip")).Length
        Assert.True(Pump(Function() File.Exists(uploaded) AndAlso New FileInfo(uploaded).Length = size, 30))
        ' The upload's progress reaches the window: WebClient reports 0 % and, once sent, 50 % (never 100 %
        ' for FTP), from pool threads, so they may come in either order.
        Assert.True(Pump(Function() Forms.UploadProgress.ProgressBar1.Value <> 1))
        Dim names = Contents(uploaded)
        Assert.Contains(Path.Combine("Locations", id), names)
        Assert.Contains(id & ".txt", names)

        LoseData(made)
        ' RadioButton3 is chosen for the online restore, whose Button13 then refuses;
        ' BackgroundWorker2 then runs the restore directly.
        o.RadioButton3.Checked = True
        Dialogs.Messages.Clear()
        Click(o.Button13, DialogResult.Yes)
        Assert.Equal({Refused}, Dialogs.Messages)
        AssertRestored(made, Restarts(AddressOf o.BackgroundWorker2.RunWorkerAsync))
    End Sub

    <Fact>
    Public Sub OnlineDatabaseRestoreBringsDatabaseAndLocationsBack()
        Dim o = OptionsWithFolders()
        SetFtp(o, FreePort())
        Dim made = MakeData()
        o.zipfolders()
        ' The zip is placed on the FTP server as the online backup would place it.
        File.Copy(Path.Combine(root, "backup", "database.zip"), Path.Combine(root, "ftp", "database.zip")) ' as onlinebackup uploads it, behind its own gate
        LoseData(made)
        ' The note is written back by hand because a database restore does not bring it, so
        ' AssertRestored's note check still holds.
        File.WriteAllText(made(1), "a note") ' not in database.zip
        ' Restore database's download from the FTP site, behind its gate, as options.DownloadFile makes it
        AssertRestored(made, Restarts(Sub() o.DownloadFile("ftp://" & settings.ftpsite & "/" & settings.ftpfolder & "database.zip", settings.imagesFolder & "\database.zip", settings.ftpusername, o.Decrypt(settings.ftppassword))))
    End Sub

    <Fact>
    Public Sub UnreachableFtpServerRestoresNothing()
        Dim o = OptionsWithFolders()
        ' No server is started, so the free port refuses connections.
        SetFtp(o, FreePort(), serve:=False)
        Dim made = MakeData()
        LoseData(made)
        ' With 3 seconds allowed, nothing restarts and no exit is asked for, so the lost location
        ' stays lost.
        Assert.Empty(Restarts(AddressOf o.BackgroundWorker2.RunWorkerAsync, 3))
        Assert.Equal(0, exits)
        Assert.False(Directory.Exists(made(0)))
    End Sub

    <Fact>
    Public Sub EmptyFoldersStopTheRestores()
        Dim o = OptionsWithFolders()
        ' With an empty backup folder, both restore buttons show the empty-folder message, not the
        ' activation refusal.
        settings.backupdatabaselocation = ""
        Dialogs.Messages.Clear()
        Click(o.Button5, DialogResult.Yes)
        Click(o.Button13, DialogResult.Yes)
        Assert.Equal(2, Dialogs.Messages.Count)
        Assert.All(Dialogs.Messages, Sub(m) Assert.StartsWith("Either the 'Backup Database Folder' or the 'Images / Attachments Folder' is empty", m))
    End Sub

    <Fact>
    Public Sub FtpSettingsAreSavedEncodedAndTheExampleOpens()
        Dim o = Options()
        ' Port 2121 with no server, as only the saving of the settings is tested.
        SetFtp(o, 2121, serve:=False)
        Assert.Equal({"127.0.0.1:2121", "", "user"}, {settings.ftpsite, settings.ftpfolder, settings.ftpusername})
        ' The password is stored as Encrypt's output, never as typed.
        Assert.Equal(o.Encrypt("secret"), settings.ftppassword)
        Assert.NotEqual("secret", settings.ftppassword)
        Dim x = XElement.Load(Path.Combine(DataFolder(), "bkpsettings.xml"))
        ' bkpsettings.xml holds the same four values, with the password in its encoded form.
        Assert.Equal({"127.0.0.1:2121", "", "user", settings.ftppassword}, {"ftpsite", "ftpfolder", "ftpusername", "ftppassword"}.Select(Function(n) x.Element(n).Value))
        ' OnLinkClicked is protected, so it is invoked by reflection with the label's first link.
        GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(o.LinkLabel1, {New LinkLabelLinkClickedEventArgs(o.LinkLabel1.Links(0))})
        Assert.True(Forms.ExampleFTP.Visible)
    End Sub

    <Fact>
    Public Sub UsersAreAddedEditedDeletedAndLogIn()
        Dim o = Options()
        Dim users = Function() o.ListBox1.Items.Cast(Of Object).Select(Function(i) i.ToString()).ToList()
        ' With no user selected, edit and delete neither show a message nor open the user window.
        o.ListBox1.ClearSelected() ' no user selected: edit and delete do nothing
        Dialogs.Messages.Clear()
        Click(o.Button16)
        Click(o.Button15)
        Assert.Empty(Dialogs.Messages)
        Assert.False(Forms.addeditlogin.Visible)

        ' Button10 opens the add-user window.
        Click(o.Button10)
        Forms.addeditlogin.userid.Text = id
        Forms.addeditlogin.password.Text = "pass1"
        Forms.addeditlogin.Button1.PerformClick()
        Assert.Contains(id, users())
        o.ListBox1.SelectedItem = id
        Click(o.Button16)
        ' Edit opens the same window filled with the selected user's name and password.
        Assert.Equal({id, "pass1"}, {Forms.addeditlogin.userid.Text, Forms.addeditlogin.password.Text})
        Forms.addeditlogin.password.Text = "pass2"
        Forms.addeditlogin.Button1.PerformClick()
        ' The database row holds the new password.
        Assert.Equal({id, "pass2"}, Query("select username, password from users where username = '" & id & "'").Single())

        Forms.login.Show()
        LogIn(id, "pass2")
        ' Logging in with the edited password hides the login form.
        Assert.False(Forms.login.Visible)

        o.ListBox1.SelectedItem = id
        ' The delete confirmation is answered Yes.
        Click(o.Button15, DialogResult.Yes)
        Assert.DoesNotContain(id, users())
        Assert.Empty(Query("select * from users where username = '" & id & "'"))
    End Sub

    <Fact>
    Public Sub UpdatesAreCheckedAgainstTheUpdateServer()
        Dim versionFile = Path.Combine(DataFolder(), "version.xml")
        ' The existing version file is kept, or Nothing if there was none, so Finally can put it
        ' back.
        Dim version = If(File.Exists(versionFile), File.ReadAllText(versionFile), Nothing)
        Dim o = Options()
        Dim server As Process = Nothing
        Try
            Click(o.Button1) ' version.xml says 1.0
            ' An update server offering 1.0 matches the local 1.0, so no update is offered.
            server = UpdateServer.Start("1.0")
            Dialogs.Messages.Clear()
            Dialogs.Answering(AddressOf MainWindow().CheckForUpdatesToolStripMenuItem.PerformClick)
            Assert.Equal({"No update available!"}, Dialogs.Messages)
            server.Kill()
            ' The server is replaced by one offering the newer 1.0.3.0.
            server = UpdateServer.Start("1.0.3.0")

            ' Checkbox1 stores "yes" for checkforupdates, which the main window's Load check below
            ' needs.
            o.CheckBox1.Checked = True
            Assert.Equal("yes", settings.checkforupdates)
            Dim closing = 0
            ' The handler counts and cancels attempts to close the main window, so the program
            ' keeps running while an update is started.
            Dim hold As FormClosingEventHandler = Sub(s, e)
                                                      closing += 1
                                                      e.Cancel = True
                                                  End Sub
            AddHandler MainWindow().FormClosing, hold
            ' Yes answers both the button's dialog and the download offer; Started watches for an
            ' Updater.exe child process.
            Dim updaters = Started("Updater.exe", Sub() Click(o.Button2, DialogResult.Yes), DialogResult.Yes)
            RemoveHandler MainWindow().FormClosing, hold
            ' Any updater processes that were started are killed.
            updaters.ForEach(Sub(p) Process.GetProcessById(p).Kill())
            Assert.Equal("There is an update available. Do you want to download and install it?", Dialogs.Messages.Last())
            ' Accepting the update tries to close the main window exactly once.
            Assert.Equal(1, closing)
            Assert.Single(updaters)

            Using second As New ZenleLia.Form1 ' check at start: a main window's Load asks too
                Dialogs.Messages.Clear()
                ' Form1_Load is private and invoked by reflection; the offer is answered No so
                ' nothing is started.
                Dialogs.Answering(Sub() GetType(ZenleLia.Form1).GetMethod("Form1_Load", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(second, {second, EventArgs.Empty}), DialogResult.No)
            End Using
            Assert.Equal({"There is an update available. Do you want to download and install it?"}, Dialogs.Messages)
        Finally
            ' Finally kills the server, turns the check off again and restores the version file.
            If server IsNot Nothing Then server.Kill()
            o.CheckBox1.Checked = False
            GC.Collect() : GC.WaitForPendingFinalizers() ' checkforupdates never closes its reader of version.xml
            If version Is Nothing Then File.Delete(versionFile) Else File.WriteAllText(versionFile, version)
        End Try
    End Sub

    <Fact>
    Public Sub ActivationRefusesAWrongKey()
        MainWindow().ActivationToolStripMenuItem.PerformClick()
        Dim window = Forms.Activation
        ' The key is in the five-group form but is not valid.
        window.TextBox1.Text = "AAAAA - BBBBB - CCCCC - DDDDD - EEEEE"
        Dialogs.Messages.Clear()
        Dialogs.Answering(AddressOf window.Button1.PerformClick)
        Assert.Equal({"The serial number is invalid"}, Dialogs.Messages)
        Assert.NotEqual(window.TextBox1.Text, settings.serial)
        ' A refused key is not stored, and the window stays open.
        Assert.True(window.Visible)
    End Sub

    <Fact>
    Public Sub ScheduleWritesTheKindAndRegistersTheDailyRun()
        Dim o = OptionsWithFolders()
        Dialogs.Messages.Clear()
        Dialogs.Answering(AddressOf MainWindow().ScheduleABackupToolStripMenuItem.PerformClick)
        Click(o.Button3)
        ' Both the menu item and Button3 refuse, so the scheduler window stays hidden.
        Assert.Equal({Refused, Refused}, Dialogs.Messages)
        Assert.False(Forms.scheduler.Visible)

        Forms.scheduler.Show() ' behind the gates
        Forms.scheduler.ComboBox1.SelectedItem = "online database"
        ' 21.5 hours after midnight is 21:30 today.
        Forms.scheduler.DateTimePicker1.Value = Today.AddHours(21.5)
        Dialogs.Answering(AddressOf Forms.scheduler.Button1.PerformClick)
        Assert.Equal("The backup is scheduled every day at 21:30", Dialogs.Messages.Last())
        Dim x = XElement.Load(Path.Combine(DataFolder(), "bkpsettings.xml"))
        ' Scheduling writes the backup kind and the images folder to bkpsettings.xml.
        Assert.Equal({"online database", Path.Combine(root, "images")}, {x.Element("kindofbackup").Value, x.Element("imagesFolder").Value})
        ' SCHTASKS_DIR names the folder where the task file is written. Backslashes become slashes
        ' so the path compares with Path.Combine output.
        Dim task = File.ReadAllText(Path.Combine(Environment.GetEnvironmentVariable("SCHTASKS_DIR"), "ZenleLia Backup.task")).Replace("\", "/")
        ' The two lines are separated by a line feed.
        Assert.Contains("Schedule: daily" & vbLf & "StartTime: 21:30", task)
        Assert.Contains(Path.Combine(Application.StartupPath, "BackupScheduler.exe"), task)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Windows are picked by Name and copied with ToList first, since closing a form changes
        ' OpenForms during the loop.
        For Each window In Application.OpenForms.Cast(Of Form)().Where(Function(f) {"options", "addeditlogin", "scheduler", "Activation", "ExampleFTP", "UploadProgress"}.Contains(f.Name)).ToList()
            window.Close()
        Next
        ' The saved settings are restored and saved to disk, so later tests start from the
        ' original folders.
        If saved IsNot Nothing Then
            settings.imagesFolder = saved(0)
            settings.backupdatabaselocation = saved(1)
            settings.backuptointernet = saved(2)
            settings.Save()
        End If
        If ftp IsNot Nothing AndAlso Not ftp.HasExited Then ftp.Kill()
        ' The whole temporary tree, with its backups and FTP files, is deleted.
        If Directory.Exists(root) Then Directory.Delete(root, True)
    End Sub
End Class
