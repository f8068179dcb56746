Imports System.IO
Imports System.Net
Imports System.Xml
''' <summary>
''' Runs one backup pass when the form loads. Settings come from an XML file and the serial is
''' checked. 7za then builds password-protected zip archives. For the online kinds, a WebClient
''' uploads one archive over FTP, and the progress handler removes the temporary files and closes
''' the form once the bar reaches 100.
''' </summary>
Public Class Form1
    Dim arguments As String
    ''' <summary>
    ''' Base folder for the notes, Locations and temp folders that the zip routines read. Form1_Load
    ''' sets it, and the applicationdatapath element of bkpsettings.xml can replace it.
    ''' </summary>
    Dim appdatapath As String
    ''' <summary>
    ''' Holds only the character that Encrypt or Decrypt is mapping at the moment; each call resets
    ''' it.
    ''' </summary>
    Dim icchar As String
    Private Sub Form1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.DoubleBuffered = True
        Me.Visible = True
        ' Default data folder under the roaming application-data path. The settings file and the
        ' folders zipped below are found here unless bkpsettings.xml gives another path.
        appdatapath = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\ZenleLia\ZenleLia\1.0.2.0"
        If My.Application.CommandLineArgs.Count > 0 Then
            arguments = My.Application.CommandLineArgs.Item(0)
        End If

        ' Any failure opening or parsing the file is reported, and loading continues with whatever
        ' My.Settings already held. A missing file therefore still runs a backup from earlier
        ' saved values.
        Try
            Dim reader As New XmlTextReader((appdatapath & "\bkpsettings.xml"))
            ' Clearing the resolver keeps the reader from fetching any external DTD or entity that
            ' the file refers to.
            reader.XmlResolver = Nothing
            ' Each node whose name matches one of the tests takes its text through ReadString;
            ' nodes with other names fall through every test. Settings are saved after every node,
            ' so values read before a parse error persist.
            Do While reader.Read()
                If reader.Name = "imagesFolder" Then
                    My.Settings.imagesFolder = reader.ReadString
                End If
                If reader.Name = "serial" Then
                    My.Settings.serial = reader.ReadString
                End If
                If reader.Name = "accesscode" Then
                    My.Settings.accesscode = reader.ReadString
                End If
                If reader.Name = "localdatabaselocation" Then
                    My.Settings.localdatabaselocation = reader.ReadString
                End If
                If reader.Name = "backupdatabaselocation" Then
                    My.Settings.backupdatabaselocation = reader.ReadString
                End If
                ' Unlike the other elements, this one changes only the in-memory folder used by
                ' zipfiles and zipfolders; it is not saved to My.Settings.
                If reader.Name = "applicationdatapath" Then
                    appdatapath = reader.ReadString
                End If
                If reader.Name = "kindofbackup" Then
                    My.Settings.kindofbackup = reader.ReadString
                End If
                If reader.Name = "ftpusername" Then
                    My.Settings.ftpusername = reader.ReadString
                End If
                If reader.Name = "ftpsite" Then
                    My.Settings.ftpsite = reader.ReadString
                End If
                If reader.Name = "ftpfolder" Then
                    My.Settings.ftpfolder = reader.ReadString
                End If
                If reader.Name = "ftppassword" Then
                    My.Settings.ftppassword = reader.ReadString
                End If
                My.Settings.Save()
            Loop
        Catch ex As Exception
            MsgBox("BkpSch: " & ex.Message)
        End Try

        ' The serial must pass authKey with the same salt string the activation window uses, or no
        ' archive is built. kindofbackup must equal one of four exact strings; any other value
        ' builds nothing and leaves the form open.
        If authKey(My.Settings.serial, "assetmanagement314159265") = True Then
            If (My.Settings.kindofbackup = "online all") Then
                ' Zipping runs synchronously on the UI thread before the worker starts, so
                ' backupall.zip is complete when the upload begins. The local kinds close the form
                ' inside the zip routine, and the online kinds close it from UpdateProgressBar.
                zipfiles()
                BackgroundWorker1.RunWorkerAsync()
            End If
            If (My.Settings.kindofbackup = "online database") Then
                zipfolders()
                BackgroundWorker2.RunWorkerAsync()
            End If
            If (My.Settings.kindofbackup = "local all") Then
                zipfiles()
            End If
            If (My.Settings.kindofbackup = "local database") Then
                zipfolders()
            End If

        Else
            MsgBox("Please enter your activation code")
        End If

    End Sub

    ''' <summary>
    ''' Receives WebClient upload progress, possibly on a non-UI thread, and maps the percentage
    ''' onto the bar. When the bar reaches 100 it deletes the temporary files in imagesFolder and
    ''' closes the form.
    ''' </summary>
    Public Sub UpdateProgressBar(ByVal sender As Object, ByVal e As UploadProgressChangedEventArgs)

        If Me.ProgressBar1.InvokeRequired Then ' check if you are on the same thread that created the progress bar or...well...KA-BOOM!!!!

            Try

                ' Re-enters this method on the thread that owns the bar with the same arguments.
                ' An exception from Invoke, for example once the form is gone, is ignored.
                Me.ProgressBar1.Invoke(New UploadProgressChangedEventHandler(AddressOf UpdateProgressBar), New Object() {sender, e}) 'marshall on the other thread

            Catch ex As Exception

            End Try

        Else

            ' Scales the 0 to 100 percentage onto the bar's range. With Minimum 0 and Maximum 100,
            ' 37% gives 0 + 100 * 37 / 100 = 37. The Double result is converted implicitly to
            ' Integer.
            Me.ProgressBar1.Value = Me.ProgressBar1.Minimum + (Me.ProgressBar1.Maximum - Me.ProgressBar1.Minimum) * e.ProgressPercentage / 100 'calculate and set to progressbar
            ' Completion is detected by the value 100, which means 100% only when the bar's range
            ' is 0 to 100.
            If ProgressBar1.Value = 100 Then

                ' Removes both possible upload archives and the intermediate files that zipfiles
                ' and zipfolders leave in imagesFolder. Each failed delete is swallowed, so the
                ' remaining deletes still run.
                If My.Computer.FileSystem.FileExists(My.Settings.imagesFolder & "\database.zip") Then
                    Try
                        My.Computer.FileSystem.DeleteFile(My.Settings.imagesFolder & "\database.zip")
                    Catch ex As Exception

                    End Try
                End If
                If My.Computer.FileSystem.FileExists(My.Settings.imagesFolder & "\backupall.zip") Then
                    Try
                        My.Computer.FileSystem.DeleteFile(My.Settings.imagesFolder & "\backupall.zip")
                    Catch ex As Exception

                    End Try
                End If
                If My.Computer.FileSystem.FileExists(My.Settings.imagesFolder & "\user.config") Then
                    Try
                        My.Computer.FileSystem.DeleteFile(My.Settings.imagesFolder & "\user.config")
                    Catch ex As Exception

                    End Try
                End If
                If My.Computer.FileSystem.FileExists(My.Settings.imagesFolder & "\folders.zip") Then
                    Try
                        My.Computer.FileSystem.DeleteFile(My.Settings.imagesFolder & "\folders.zip")
                    Catch ex As Exception

                    End Try
                End If
                Try
                    ' There is no existence check here; a missing database copy raises an error
                    ' that is ignored.
                    My.Computer.FileSystem.DeleteFile(My.Settings.imagesFolder & "\assetsdb.mdb")
                Catch ex As Exception

                End Try

                ' Closing the form ends this run once the upload has finished.
                Me.Close()

            End If

        End If

    End Sub
    ''' <summary>
    ''' Starts uploading imagesFolder\backupall.zip, which zipfiles builds, to the configured FTP
    ''' folder. UploadFileAsync returns at once, so this handler ends before the transfer does, and
    ''' progress then arrives through UpdateProgressBar.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Dim client As New WebClient()
        Dim numFailed As Integer
        Dim numSucceeded As Integer
        Dim tempFilesize As Long
        Dim files() As FileInfo
        Dim File As FileInfo
        Dim dirTempInfo As DirectoryInfo
        Dim tempFile As String = ""
        dirTempInfo = New DirectoryInfo(My.Settings.imagesFolder)
        files = dirTempInfo.GetFiles("*.*")
        Try
            With client
                ' The stored FTP password is held in Encrypt's shifted form, and Decrypt turns it
                ' back into plain text for the credential.
                .Credentials = New NetworkCredential(My.Settings.ftpusername, Decrypt(My.Settings.ftppassword))
                Try
                    .UploadFileAsync(New Uri("ftp://" & My.Settings.ftpsite & "/" & My.Settings.ftpfolder & "backupall.zip"), My.Settings.imagesFolder & "\backupall.zip")
                Catch ex As Exception

                End Try

            End With

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        AddHandler client.UploadProgressChanged, AddressOf UpdateProgressBar
    End Sub
    ''' <summary>
    ''' Strips double quotes from a path so it can be wrapped in quotes on the 7za command line
    ''' without ending the quoted argument early.
    ''' </summary>
    Private Function NoQuotes(ByVal path As String) As String
        Return Replace(path, """", "")
    End Function
    ''' <summary>
    ''' Builds the full backup: the database copy, the notes and Locations archives and the other
    ''' files in imagesFolder all go into backupall.zip. Online all writes it to both imagesFolder
    ''' and the backup folder; local all writes it only to the backup folder. Each 7za run is
    ''' awaited, so the steps happen strictly in order.
    ''' </summary>
    Sub zipfiles()


        ' The 7za a command adds to an existing archive, so an old backupall.zip is deleted first
        ' to keep stale entries out.
        If My.Computer.FileSystem.FileExists(My.Settings.imagesFolder & "\backupall.zip") = True Then
            Try
                My.Computer.FileSystem.DeleteFile(My.Settings.imagesFolder & "\backupall.zip")
            Catch ex As Exception

            End Try
        End If
        Try
            ' Copying the database into imagesFolder puts it under the imagesFolder\* wildcard
            ' used below. If the copy fails, the error is ignored and the backup proceeds without
            ' it.
            My.Computer.FileSystem.CopyFile(My.Settings.localdatabaselocation, My.Settings.imagesFolder & "\assetsdb.mdb")
        Catch ex As Exception

        End Try

        Dim sourceLocationsFolder As String
        Dim backupLocationsFolder As String
        Dim tempappdatapath = appdatapath
        sourceLocationsFolder = appdatapath & "\Locations"
        ' Deleted for the same reason as backupall.zip, so the Locations archive is rebuilt from
        ' scratch.
        If My.Computer.FileSystem.FileExists(My.Settings.imagesFolder & "\folders.zip") Then
            Try
                My.Computer.FileSystem.DeleteFile(My.Settings.imagesFolder & "\folders.zip")

            Catch ex As Exception

            End Try
        End If

        Dim procZipfolders As Process
        procZipfolders = New Process
        Try
            procZipfolders.StartInfo.FileName = Application.StartupPath & "\7za.exe"
            ' Archives the contents of the notes folder into imagesFolder\notes.zip with the fixed
            ' archive password. The switches are a (add), -tzip (zip format) and -p (password).
            procZipfolders.StartInfo.Arguments = "a -tzip """ & NoQuotes(My.Settings.imagesFolder) & "\notes.zip"" """ & NoQuotes(tempappdatapath) & "\notes\*"" -pAhI314159265"
            procZipfolders.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
            procZipfolders.StartInfo.CreateNoWindow = True
            procZipfolders.Start()
            ' Waiting for the process to exit makes each later step see a finished archive.
            procZipfolders.WaitForExit()
            procZipfolders.Close()
        Catch ex As Exception
            MsgBox("Zipping Notes Error")
        End Try
        procZipfolders = New Process
        Try
            procZipfolders.StartInfo.FileName = Application.StartupPath & "\7za.exe"
            ' The Locations folder itself is passed rather than a wildcard for its contents, so
            ' the archive keeps the folder as its top entry.
            procZipfolders.StartInfo.Arguments = "a -tzip """ & NoQuotes(My.Settings.imagesFolder) & "\folders.zip"" """ & NoQuotes(sourceLocationsFolder) & """ -pAhI314159265"
            procZipfolders.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
            procZipfolders.StartInfo.CreateNoWindow = True
            procZipfolders.Start()
            procZipfolders.WaitForExit()
            procZipfolders.Close()
        Catch ex As Exception
            MsgBox("Zipping Folders Error")
        End Try
        ' For online all, one archive is made in imagesFolder for BackgroundWorker1 to upload, and
        ' a second in the backup location after that location's previous copy is deleted.
        If My.Settings.kindofbackup = "online all" Then
            Try
                procZipfolders = New Process
                procZipfolders.StartInfo.FileName = Application.StartupPath & "\7za.exe"
                procZipfolders.StartInfo.Arguments = "a -tzip """ & NoQuotes(My.Settings.imagesFolder) & "\backupall.zip"" """ & NoQuotes(My.Settings.imagesFolder) & "\*"" -pAhI314159265"
                procZipfolders.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
                procZipfolders.StartInfo.CreateNoWindow = True
                procZipfolders.Start()
                procZipfolders.WaitForExit()
                procZipfolders.Close()
            Catch ex As Exception
                MsgBox("Zipping Everything Error")
            End Try
            Try
                My.Computer.FileSystem.DeleteFile(My.Settings.backupdatabaselocation & "\backupall.zip")
            Catch ex As Exception

            End Try
            Try
                procZipfolders = New Process
                procZipfolders.StartInfo.FileName = Application.StartupPath & "\7za.exe"
                procZipfolders.StartInfo.Arguments = "a -tzip """ & NoQuotes(My.Settings.backupdatabaselocation) & "\backupall.zip"" """ & NoQuotes(My.Settings.imagesFolder) & "\*"" -pAhI314159265"
                procZipfolders.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
                procZipfolders.StartInfo.CreateNoWindow = True
                procZipfolders.Start()
                procZipfolders.WaitForExit()
                procZipfolders.Close()
            Catch ex As Exception
                MsgBox("Zipping Everything Error")
            End Try
        End If
        ' For local all, only the backup-location archive is built.
        If My.Settings.kindofbackup = "local all" Then
            Try
                procZipfolders = New Process
                procZipfolders.StartInfo.FileName = Application.StartupPath & "\7za.exe"
                procZipfolders.StartInfo.Arguments = "a -tzip """ & NoQuotes(My.Settings.backupdatabaselocation) & "\backupall.zip"" """ & NoQuotes(My.Settings.imagesFolder) & "\*"" -pAhI314159265"
                procZipfolders.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
                procZipfolders.StartInfo.CreateNoWindow = True
                procZipfolders.Start()
                procZipfolders.WaitForExit()
                procZipfolders.Close()
            Catch ex As Exception
                MsgBox("Zipping Everything Error")
            End Try
        End If
        ' Removes the intermediate files now that they are inside the archives. Every delete
        ' ignores a missing file.
        Try
            My.Computer.FileSystem.DeleteFile(My.Settings.imagesFolder & "\notes.zip")
        Catch ex As Exception

        End Try
        Try
            My.Computer.FileSystem.DeleteFile(My.Settings.imagesFolder & "\assetsdb.mdb")
        Catch ex As Exception

        End Try
        Try
            ' The database copy in the backup folder is deleted as well.
            My.Computer.FileSystem.DeleteFile(My.Settings.backupdatabaselocation & "\assetsdb.mdb")
        Catch ex As Exception

        End Try
        Try
            My.Computer.FileSystem.DeleteFile(My.Settings.imagesFolder & "\folders.zip")
        Catch ex As Exception

        End Try
        Try
            ' Copies the backup-location archive into imagesFolder. Because overwrite is not set,
            ' an existing copy there makes this call fail, and the error is ignored.
            My.Computer.FileSystem.CopyFile(My.Settings.backupdatabaselocation & "\backupall.zip", My.Settings.imagesFolder & "\backupall.zip")
        Catch ex As Exception

        End Try
        ' Only local all closes here; online all stays open until UpdateProgressBar sees the
        ' upload finish.
        If My.Settings.kindofbackup = "local all" Then
            Close()
        End If
    End Sub
    ''' <summary>
    ''' Builds the database-only backup. The Locations archive and a database copy are staged in
    ''' appdatapath\temp, and the whole temp folder is zipped into database.zip. Online database
    ''' writes it to imagesFolder for upload and to the backup folder; local database writes it only
    ''' to the backup folder.
    ''' </summary>
    Sub zipfolders()
        ' The temp folder is the staging area, and it is created only when missing.
        If My.Computer.FileSystem.DirectoryExists(appdatapath & "\temp") = False Then
            My.Computer.FileSystem.CreateDirectory(appdatapath & "\temp")
        End If

        ' Stale archives are deleted first, because 7za a would otherwise add to them.
        Try
            My.Computer.FileSystem.DeleteFile(My.Settings.imagesFolder & "\database.zip")
        Catch ex As Exception

        End Try
        Try
            My.Computer.FileSystem.DeleteFile(appdatapath & "\temp\folders.zip")
        Catch ex As Exception

        End Try
        Dim sourceLocationsFolder As String
        Dim backupLocationsFolder As String
        Dim tempappdatapath = appdatapath
        sourceLocationsFolder = appdatapath & "\Locations"
        Dim procZipfolders As Process
        procZipfolders = New Process
        Try
            procZipfolders.StartInfo.FileName = Application.StartupPath & "\7za.exe"
            procZipfolders.StartInfo.Arguments = "a -tzip """ & NoQuotes(appdatapath) & "\temp\folders.zip"" """ & NoQuotes(sourceLocationsFolder) & """ -pAhI314159265"
            procZipfolders.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
            procZipfolders.StartInfo.CreateNoWindow = True
            procZipfolders.Start()
            procZipfolders.WaitForExit()
            procZipfolders.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Try

            ' Overwrite is set, so the staged copy always replaces the one left by an earlier run.
            My.Computer.FileSystem.CopyFile(My.Settings.localdatabaselocation, appdatapath & "\temp\assetsdb.mdb", True)
        Catch ex As Exception

        End Try
        ' From here on, the source is every file in temp, such as folders.zip and assetsdb.mdb.
        sourceLocationsFolder = appdatapath & "\temp\*"
        If My.Settings.kindofbackup = "online database" Then
            Try
                procZipfolders = New Process
                procZipfolders.StartInfo.FileName = Application.StartupPath & "\7za.exe"
                ' This imagesFolder copy is the file that BackgroundWorker2 uploads.
                procZipfolders.StartInfo.Arguments = " a -tzip """ & NoQuotes(My.Settings.imagesFolder) & "\database.zip"" """ & NoQuotes(sourceLocationsFolder) & """ -pAhI314159265"
                procZipfolders.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
                procZipfolders.StartInfo.CreateNoWindow = True
                procZipfolders.Start()
                procZipfolders.WaitForExit()
                procZipfolders.Close()

            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
            Try
                My.Computer.FileSystem.DeleteFile(My.Settings.backupdatabaselocation & "\database.zip")
            Catch ex As Exception

            End Try
            Try
                procZipfolders = New Process
                procZipfolders.StartInfo.FileName = Application.StartupPath & "\7za.exe"
                procZipfolders.StartInfo.Arguments = " a -tzip """ & NoQuotes(My.Settings.backupdatabaselocation) & "\database.zip"" """ & NoQuotes(sourceLocationsFolder) & """ -pAhI314159265"
                procZipfolders.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
                procZipfolders.StartInfo.CreateNoWindow = True

                procZipfolders.Start()
                procZipfolders.WaitForExit()
                procZipfolders.Close()

            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If
        ' For local database, only the backup-folder archive is rebuilt, after its old copy is
        ' deleted.
        If My.Settings.kindofbackup = "local database" Then
            Try
                My.Computer.FileSystem.DeleteFile(My.Settings.backupdatabaselocation & "\database.zip")
            Catch ex As Exception

            End Try
            Try
                procZipfolders = New Process
                procZipfolders.StartInfo.FileName = Application.StartupPath & "\7za.exe"
                procZipfolders.StartInfo.Arguments = " a -tzip """ & NoQuotes(My.Settings.backupdatabaselocation) & "\database.zip"" """ & NoQuotes(sourceLocationsFolder) & """ -pAhI314159265"
                procZipfolders.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
                procZipfolders.StartInfo.CreateNoWindow = True

                procZipfolders.Start()
                procZipfolders.WaitForExit()
                procZipfolders.Close()

            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If
        Try
            My.Computer.FileSystem.DeleteFile(My.Settings.imagesFolder & "\notes.zip")
        Catch ex As Exception

        End Try
        ' Only the local kind closes here; online database waits until the upload reaches 100.
        If My.Settings.kindofbackup = "local database" Then
            Close()
        End If
    End Sub
    ''' <summary>
    ''' Performs the same upload as BackgroundWorker1_DoWork, but for imagesFolder\database.zip
    ''' built by zipfolders. The same rule applies: ftpfolder must end with a slash.
    ''' </summary>
    Private Sub BackgroundWorker2_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker2.DoWork
        Dim client As New WebClient()
        Dim numFailed As Integer
        Dim numSucceeded As Integer
        Dim tempFilesize As Long
        Dim files() As FileInfo
        Dim File As FileInfo
        Dim dirTempInfo As DirectoryInfo
        Dim tempFile As String = ""
        dirTempInfo = New DirectoryInfo(My.Settings.imagesFolder)
        files = dirTempInfo.GetFiles("*.*")
        Try
            With client
                .Credentials = New NetworkCredential(My.Settings.ftpusername, Decrypt(My.Settings.ftppassword))
                Try
                    .UploadFileAsync(New Uri("ftp://" & My.Settings.ftpsite & "/" & My.Settings.ftpfolder & "database.zip"), My.Settings.imagesFolder & "\database.zip")
                Catch ex As Exception

                End Try

            End With

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        AddHandler client.UploadProgressChanged, AddressOf UpdateProgressBar
    End Sub

    ''' <summary>
    ''' Checks a key of five groups separated by " - " against a salt string. The salt's character
    ''' codes are summed into curVal, and the first four groups are folded into tempKey. The key is
    ''' valid when its fifth group equals the first five characters of curVal * tempKey followed by
    ''' JSDEU. The key is upper-cased before checking.
    ''' </summary>
    Public Function authKey(ByVal key, ByVal appName) As Boolean
        Dim curVal As Long, tempKey As Long
        Dim i As Integer, keyArr() As String, strKey As String
        Dim authBool As Boolean


        ' A key with fewer than five groups fails at keyArr(4) and jumps to errHandler, which
        ' returns authBool; authBool is still False at that point.
        On Error GoTo errHandler

        key = UCase(key)
        ' curVal is the plain sum of character codes; for example, AB gives 65 + 66 = 131.
        For i = 1 To Len(appName) - 0 '//take appName, get each char's ascii and add them up for long number
            curVal = curVal + Val(Asc(Mid(appName, i, 1)))
        Next i

        keyArr = Split(key, " - ")
        ' Blanking the fifth group and re-joining gives "G1 - G2 - G3 - G4 - ", the same text
        ' genNumber sums before it appends its check group, so both compute the same tempKey.
        keyArr(4) = ""  '//eliminate authKey from key

        strKey = Join(keyArr, " - ")    '//recreate key without authKey to authenticate with
        For i = 1 To Len(strKey) - 0
            If (i < Len(appName)) Then          '//if still within length of appName string, then use char from appName to add or subtract from ASCII value of key char
                ' The sign comes from the salt's character at the same position: getPlusMinus True
                ' subtracts. For example, a key character 7 (code 55) under salt character A gives
                ' tempKey - 55.
                If Not getPlusMinus(Mid(appName, i, 1)) Then
                    tempKey = tempKey + Val(Asc(Mid(strKey, i, 1)))
                Else
                    tempKey = tempKey - Val(Asc(Mid(strKey, i, 1)))
                End If
            Else                            '//if outside length of appName (6 chars longer than length of key) then  take last char in key and add or subtract from tempKey
                If Int(i / 2) = i / 2 Then '//if i is even subtract, if odd add
                    tempKey = tempKey - Val(Asc(Mid(strKey, i, 1)))
                Else
                    tempKey = tempKey + Val(Asc(Mid(strKey, i, 1)))
                End If
            End If
        Next i

        If tempKey < 0 Then tempKey = -tempKey  '//make sure that tempKey is positive before doing key checks

        keyArr = Split(key, " - ")

        ' This division test only sets authBool, which is returned only through errHandler; on a
        ' normal run the result comes from the check below.
        If tempKey = Val(keyArr(4)) / curVal Then   '//Check if tempKey by itself / appName = authKey
            authBool = True
        Else
            authBool = False
        End If

        ' Example: curVal 2000 and tempKey 345 give 690000, so the expected group is 69000. A
        ' product of 1234 gives 1234J, because the letters pad short products to five characters.
        If Mid(CStr(curVal * tempKey) & "JSDEU", 1, 5) = keyArr(4) Then   '//Check if tempKey * appName + JSDEU = authKey
            Return True 'no need for appName in key as CurVal is already calculated in here
        Else
            Return False
        End If
        Exit Function

errHandler: Return authBool
    End Function
    ''' <summary>
    ''' Returns True for characters whose code is below 77 after upper-casing. That covers A to L,
    ''' and also digits and punctuation, whose codes are below 65. In the fold, such salt characters
    ''' make the key character subtract.
    ''' </summary>
    Private Function getPlusMinus(ByVal chrr) As Boolean
        chrr = UCase(chrr)
        If (Asc(chrr) - 65) < 12 Then Return True Else Return False 'less than A-L or less than half way point of A-Z
    End Function
    ''' <summary>
    ''' Generates a key in the format authKey accepts for the given salt: four random groups of five
    ''' characters, then the five-character check group. The function has no declared type, so it
    ''' returns Object, and the text is upper-cased.
    ''' </summary>
    Public Function genNumber(ByVal appName)
        Dim i As Integer, curVal As Long, tempNum As String, tempKey As Long
        Dim tempArr As Integer, strNum As String

        For i = 1 To Len(appName) - 0 '//take appName, get each char's ascii and add them up for long number
            curVal = curVal + Val(Asc(Mid(appName, i, 1)))
        Next i

        Dim timeArr(5) As String
        timeArr(0) = Today.Day
        timeArr(1) = Today.Month
        timeArr(2) = Today.Year
        timeArr(3) = Today.Hour
        timeArr(4) = Today.Minute
        timeArr(5) = Today.Second
        ' Joins the date parts into one digit string, converts it to a number and takes its
        ' integer fifth root, giving a small count that depends on the date.
        tempArr = Int(Join(timeArr, "") ^ (1 / 5))

        ' Because & binds looser than +, the loop bound is tempArr + minute with the second's
        ' digits appended, converted by Int. Each Rnd call discards one value, which moves the
        ' generator to a position that depends on the date.
        For i = 0 To Int(tempArr + Today.Minute & Today.Second)
            Rnd()
        Next i


        tempNum = ""
        ' Each of the 20 characters is, with even odds, either a letter from A to Y (Int(Rnd * 25)
        ' gives 0 to 24) or a digit from 0 to 8.
        For i = 1 To 20
            If Rnd() < 0.5 Then 'if > .5 give letter, if < 1 give #
                tempNum = tempNum & Chr((Int(Rnd() * 25)) + 65)
            Else
                tempNum = tempNum & Int(Rnd() * 9)
            End If
            ' A separator follows every fifth character, including the twentieth, so the text ends
            ' with " - " ready for the check group.
            If Int(i / 5) = i / 5 And Not i = 25 Then
                tempNum = tempNum & " - "
            End If
        Next i

        ' Applies the same folding as authKey over the 32 characters of four groups and four
        ' separators.
        For i = 1 To Len(tempNum) - 0
            If (i < Len(appName)) Then          '//if still within length of appName string, then use char from appName to add or subtract from ASCII value of key char
                If Not getPlusMinus(Mid(appName, i, 1)) Then
                    tempKey = tempKey + Val(Asc(Mid(tempNum, i, 1)))
                Else
                    tempKey = tempKey - Val(Asc(Mid(tempNum, i, 1)))
                End If
            Else                            '//if outside length of appName (6 chars longer than length of key) then  take last char in key and add or subtract from tempKey
                If Int(i / 2) = i / 2 Then '//if i is even subtract, if odd add
                    tempKey = tempKey - Val(Asc(Mid(tempNum, i, 1)))
                Else
                    tempKey = tempKey + Val(Asc(Mid(tempNum, i, 1)))
                End If
            End If
        Next i

        If tempKey < 0 Then tempKey = -tempKey

        ' Appends the check group exactly as authKey recomputes it from the same tempKey and
        ' curVal.
        tempNum = tempNum & Mid(CStr(tempKey * curVal) & "JSDEU", 1, 5)

        genNumber = UCase(tempNum)
    End Function

    ''' <summary>
    ''' Shifts letters and digits into character codes 192 to 253: A-Z become 192-217, a-z become
    ''' 218-243 and 0-9 become 244-253. Every other character is kept unchanged. For example, a1
    ''' becomes Chr(218) &amp; Chr(245).
    ''' </summary>
    Function Encrypt(ByVal icText As String) As String

        Dim icsCipherText As String = ""
        Dim iicCounter As Integer

        icchar = ""

        For iicCounter = 1 To Len(icText)
            icchar = Mid$(icText, iicCounter, 1)

            Select Case Asc(icchar)
                Case 65 To 90 ' A-Z
                    icchar = Chr(Asc(icchar) + 127)
                Case 97 To 122 ' a-z
                    icchar = Chr(Asc(icchar) + 121)
                Case 48 To 57 ' 0-9
                    icchar = Chr(Asc(icchar) + 196)
                Case 32 ' space
                    icchar = " "
            End Select

            icsCipherText = icsCipherText & icchar
        Next
        Encrypt = icsCipherText
    End Function

    ''' <summary>
    ''' Reverses Encrypt range by range; for example, Chr(218) goes back to code 97. Plain ASCII
    ''' text therefore survives a round trip through Encrypt and Decrypt, while characters outside
    ''' these ranges pass through unchanged.
    ''' </summary>
    Function Decrypt(ByVal icText As String) As String

        Dim icsPlainText As String = ""
        Dim iicCounter As Integer

        icchar = ""

        For iicCounter = 1 To Len(icText)
            icchar = Mid$(icText, iicCounter, 1)

            Select Case Asc(icchar)
                Case 192 To 217 ' A-Z
                    icchar = Chr(Asc(icchar) - 127)
                Case 218 To 243 ' a-z
                    icchar = Chr(Asc(icchar) - 121)
                Case 244 To 253 ' 0-9
                    icchar = Chr(Asc(icchar) - 196)
                Case 32 ' space
                    icchar = " "
            End Select

            icsPlainText = icsPlainText & icchar
        Next
        Decrypt = icsPlainText
    End Function
End Class
