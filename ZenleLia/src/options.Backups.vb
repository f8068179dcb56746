' This partial form class handles backup settings and backups. It picks and saves the images
' folder and the database locations, and it mirrors the settings into bkpsettings.xml under the
' user's application data folder. It adds, edits and deletes rows in an OLE DB users table through
' the shared cmd and da objects. zipfolders runs the bundled 7za.exe twice to build database.zip
' in the images folder and copies it to the backup location. onlinebackup then uploads that same
' database.zip over FTP, so zipfolders must run first, and backuptointernet must not be "no", or
' the zip is deleted before the upload.
Imports System.IO
Imports System.Net

Partial Public Class options
    Inherits System.Windows.Forms.Form

    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog

    ''' <summary>
    ''' Set from the open-file dialog in Button1_Click and copied into both TextBox2 and TextBox4.
    ''' </summary>
    Private fileLocation As String
    ''' <summary>
    ''' Filled by Button16_Click from the third column of the matched users row, then shown in
    ''' addeditlogin's password box.
    ''' </summary>
    Public pass As String
    ''' <summary>
    ''' Set to True when onlinebackup passes both key checks and begins an upload.
    ''' </summary>
    Private justdatabase As Boolean

    ''' <summary>
    ''' The XML rewrite below runs whether or not the dialog was confirmed, so cancelling still
    ''' rewrites bkpsettings.xml with the current settings.
    ''' </summary>
    Private Sub Button6_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        If FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            TextBox6.Text = FolderBrowserDialog1.SelectedPath
            My.Settings.imagesFolder = FolderBrowserDialog1.SelectedPath
            My.Settings.Save()
        End If

        Try
            ' Passing Nothing as the encoding makes the writer emit UTF-8, and the file is created
            ' or overwritten on each call.
            Dim xWriter As New Xml.XmlTextWriter(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\bkpsettings.xml", Nothing)
            ' True writes standalone="yes" into the XML declaration.
            xWriter.WriteStartDocument(True)
            xWriter.WriteStartElement("settings")


            xWriter.WriteStartElement("imagesFolder")
            xWriter.WriteString(My.Settings.imagesFolder)
            xWriter.WriteEndElement()

            xWriter.WriteStartElement("serial")
            xWriter.WriteString(My.Settings.serial)
            xWriter.WriteEndElement()

            xWriter.WriteStartElement("accesscode")
            xWriter.WriteString(My.Settings.accesscode)
            xWriter.WriteEndElement()

            xWriter.WriteStartElement("applicationdatapath")
            ' Records the live application data path, not a saved setting, so the file shows where
            ' it was written.
            xWriter.WriteString(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData)
            xWriter.WriteEndElement()

            xWriter.WriteStartElement("localdatabaselocation")
            xWriter.WriteString(My.Settings.localdatabaselocation)
            xWriter.WriteEndElement()

            xWriter.WriteStartElement("backupdatabaselocation")
            xWriter.WriteString(My.Settings.backupdatabaselocation)
            xWriter.WriteEndElement()

            xWriter.WriteStartElement("kindofbackup")
            ' The backup kind is always the literal "local all" here, not a value read from
            ' settings.
            xWriter.WriteString("local all")
            xWriter.WriteEndElement()

            xWriter.WriteStartElement("ftpusername")
            xWriter.WriteString(My.Settings.ftpusername)
            xWriter.WriteEndElement()

            xWriter.WriteStartElement("ftpsite")
            xWriter.WriteString(My.Settings.ftpsite)
            xWriter.WriteEndElement()

            xWriter.WriteStartElement("ftpfolder")
            xWriter.WriteString(My.Settings.ftpfolder)
            xWriter.WriteEndElement()

            xWriter.WriteStartElement("ftppassword")
            ' The stored password goes through Decrypt and then Encrypt, so the file holds
            ' Encrypt's output rather than the raw setting text.
            Dim o As String = My.Settings.ftppassword
            xWriter.WriteString(Encrypt(Decrypt(o)))
            xWriter.WriteEndElement()

            xWriter.WriteEndElement()
            xWriter.WriteEndDocument()
            xWriter.Close()
        Catch ex As Exception
            ' Any failure in writing the file is shown with the prefix "Form1 " and does not stop
            ' the form.
            MsgBox("Form1 " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Without a Handles clause this runs only if wired up elsewhere. It saves the images folder,
    ''' exits the application and starts the executable again with no arguments.
    ''' </summary>
    Private Sub Button10_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        My.Settings.imagesFolder = TextBox6.Text
        My.Settings.Save()
        Application.Exit()
        System.Diagnostics.Process.Start(Application.ExecutablePath, "")

    End Sub

    Private Sub Button3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub



    Private Sub Button5_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


    Private Sub Button6_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' A cancelled dialog leaves fileLocation and both text boxes unchanged.
        If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        fileLocation = OpenFileDialog1.FileName

        TextBox2.Text = fileLocation
        TextBox4.Text = fileLocation
    End Sub


    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' The settings are saved before the XML is written, so the file reflects the values just
        ' typed in the text boxes.
        My.Settings.localdatabaselocation = TextBox4.Text
        My.Settings.backupdatabaselocation = TextBox5.Text
        My.Settings.imagesFolder = TextBox6.Text
        My.Settings.Save()

        Try
            ' This writer rewrites bkpsettings.xml with the same elements that Button6 writes.
            Dim xWriter As New Xml.XmlTextWriter(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\bkpsettings.xml", Nothing)
            xWriter.WriteStartDocument(True)
            xWriter.WriteStartElement("settings")


            xWriter.WriteStartElement("imagesFolder")
            xWriter.WriteString(My.Settings.imagesFolder)
            xWriter.WriteEndElement()


            xWriter.WriteStartElement("serial")
            xWriter.WriteString(My.Settings.serial)
            xWriter.WriteEndElement()

            xWriter.WriteStartElement("accesscode")
            xWriter.WriteString(My.Settings.accesscode)
            xWriter.WriteEndElement()

            xWriter.WriteStartElement("applicationdatapath")
            xWriter.WriteString(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData)
            xWriter.WriteEndElement()


            xWriter.WriteStartElement("localdatabaselocation")
            xWriter.WriteString(My.Settings.localdatabaselocation)
            xWriter.WriteEndElement()

            xWriter.WriteStartElement("backupdatabaselocation")
            xWriter.WriteString(My.Settings.backupdatabaselocation)
            xWriter.WriteEndElement()

            xWriter.WriteStartElement("kindofbackup")
            xWriter.WriteString("local all")
            xWriter.WriteEndElement()

            xWriter.WriteStartElement("ftpusername")
            xWriter.WriteString(My.Settings.ftpusername)
            xWriter.WriteEndElement()

            xWriter.WriteStartElement("ftpsite")
            xWriter.WriteString(My.Settings.ftpsite)
            xWriter.WriteEndElement()

            xWriter.WriteStartElement("ftpfolder")
            xWriter.WriteString(My.Settings.ftpfolder)
            xWriter.WriteEndElement()

            xWriter.WriteStartElement("ftppassword")
            ' Same Decrypt-then-Encrypt step as in Button6_Click_1, so both writers store the
            ' password in the same form.
            xWriter.WriteString(Encrypt(Decrypt(My.Settings.ftppassword)))
            xWriter.WriteEndElement()

            xWriter.WriteEndElement()
            xWriter.WriteEndDocument()
            xWriter.Close()
        Catch ex As Exception
            MsgBox("Form1 " & ex.Message)
        End Try

    End Sub



    ''' <summary>
    ''' The mode is stored in the saved setting uservar before addeditlogin is shown: "add" here,
    ''' "edit" in Button16_Click.
    ''' </summary>
    Private Sub Button10_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        My.Settings.uservar = "add"
        My.Settings.Save()
        addeditlogin.Show()
    End Sub


    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        Dim name As String
        Try
            ' With nothing selected, SelectedItem is Nothing and ToString throws. The catch turns
            ' that into an empty name, which exits below.
            name = ListBox1.SelectedItem.ToString()
        Catch ex As Exception
            name = ""
        End Try
        If name = "" Then
            Exit Sub
        End If
        Dim dslist As New DataSet
        My.Settings.uservar = "edit"
        My.Settings.Save()
        ' LIKE without wildcards matches the exact text, but a % or _ inside a username acts as a
        ' wildcard.
        Dim strSQL As String = "select * from users where username like ?"
        sConn = My.Settings.assetsdbConnectionString
        Dim DbConnection As New OleDb.OleDbConnection
        DbConnection.ConnectionString = sConn
        cmd.Connection = DbConnection
        cmd.CommandType = CommandType.Text
        cmd.CommandText = strSQL
        cmd.Parameters.Clear()
        ' OLE DB parameters bind by position, so "?" is only a placeholder name and the order of
        ' Add calls is what counts.
        cmd.Parameters.AddWithValue("?", name)
        da.SelectCommand = cmd
        Try
            ' A fresh DataSet has no users table yet; any error from adding it is ignored and Fill
            ' still targets the table by name.
            dslist.Tables.Add("users")
        Catch ex As Exception

        End Try

        Try
            ' Fill leaves a connection it did not open itself still open, so the Finally block
            ' closes it even when the query fails.
            DbConnection.Open()
            da.SelectCommand.ExecuteNonQuery()
            da.Fill(dslist.Tables("users"))
        Finally
            DbConnection.Close()
        End Try
        Try
            ' Columns are taken by position, the second and third of the first matching row. When
            ' no row matches, user and pass are cleared.
            Me.user = dslist.Tables(0).Rows(0).Item(1).ToString
            Me.pass = dslist.Tables(0).Rows(0).Item(2).ToString
        Catch ex As Exception
            Me.user = ""
            Me.pass = ""
        End Try

        ' The form is shown first and its fields are set afterwards, so the values land in the
        ' instance that is now visible.
        addeditlogin.Show()
        addeditlogin.userid.Text = user
        addeditlogin.password.Text = pass
    End Sub


    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Any exception in this handler is swallowed without a message, including the one raised when
    ''' no user is selected.
    ''' </summary>
    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        Try
            Dim msg As Integer
            msg = MsgBox("Are you sure you want to delete this user? (" & ListBox1.SelectedItem.ToString() & ")", vbQuestion + vbYesNo, "Delete?")
            If msg = vbYes Then
                ' Uses the same LIKE matching as the edit lookup, so wildcard characters in a name
                ' can delete more than one row.
                Dim strSQL As String = "delete from users where username like ?"
                sConn = My.Settings.assetsdbConnectionString
                Dim DbConnection As New OleDb.OleDbConnection
                DbConnection.ConnectionString = sConn
                cmd.Connection = DbConnection
                cmd.CommandType = CommandType.Text
                cmd.CommandText = strSQL
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("?", ListBox1.SelectedItem.ToString())
                da.DeleteCommand = cmd
                Try
                    ds.Tables.Add("users")
                Catch ex As Exception

                End Try

                DbConnection.Open()
                da.DeleteCommand.ExecuteNonQuery()
                da.Fill(ds.Tables("users"))
                DbConnection.Close()
                ' After the delete, the list is cleared and rebuilt by loadusers, so it shows the
                ' table's current rows.
                ListBox1.Items.Clear()
                Call loadusers()
            End If
        Catch ex As Exception

        End Try

    End Sub





    ''' <summary>
    ''' Both authKey checks must return True before anything is uploaded; if either fails, the
    ''' method returns with no message and Label14 unchanged.
    ''' </summary>
    Public Sub onlinebackup()
        Dim password As String = My.Settings.accesscode
        If login.authKey(My.Settings.serial, "assetmanagement314159265") = True Then
            If login.authKey(password, "accesscode314159265") = True Then
                Label14.Text = "Uploading..."

                justdatabase = True
                Try
                    Dim CLIENT As New WebClient
                    AddHandler CLIENT.UploadProgressChanged, AddressOf UpdateProgressBar
                    For i As Integer = 1 To 900000000
                    Next

                    ' The stored FTP password is decrypted only here, at the point of use.
                    CLIENT.Credentials = New NetworkCredential(My.Settings.ftpusername, Decrypt(My.Settings.ftppassword))
                    Try
                        CLIENT.UploadFileAsync(New Uri("ftp://" & My.Settings.ftpsite & "/" & My.Settings.ftpfolder & "database.zip"), My.Settings.imagesFolder & "\database.zip")
                    Catch ex As WebException
                        MsgBox(ex.Message)
                    End Try

                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try
            Else
                Return
            End If
        Else
            Return
        End If
    End Sub

    ''' <summary>
    ''' Builds an archive named from serial, accesscode and "database.zip" in the images folder,
    ''' using System.IO.Packaging.
    ''' </summary>
    Private Sub zipdatabase()
        Dim fso = My.Computer.FileSystem
        ' The old archive is removed first because OpenOrCreate would otherwise open it and add to
        ' its existing parts.
        If fso.FileExists(My.Settings.imagesFolder & "\" & My.Settings.serial & My.Settings.accesscode & "database.zip") = True Then
            Try
                My.Computer.FileSystem.DeleteFile(My.Settings.imagesFolder & "\" & My.Settings.serial & My.Settings.accesscode & "database.zip")
            Catch ex As Exception

            End Try

        End If

        Dim filename As String = My.Settings.imagesFolder & "\" & My.Settings.serial & My.Settings.accesscode & "database.zip"
        Dim zipPackage As System.IO.Packaging.Package = _
    System.IO.Packaging.Package.Open(filename, FileMode.OpenOrCreate, FileAccess.ReadWrite)

        Try
            ' Errors while adding the database are ignored, so the archive can lack it without any
            ' notice.
            AddToArchive(zipPackage, My.Settings.localdatabaselocation)
        Catch ex As Exception

        End Try


        Try
            ' Looks in the local application data folder under ZenleLia for per-executable
            ' settings folders.
            Dim strSrcDir As String = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)
            strSrcDir &= "\ZenleLia"

            Dim dir As New System.IO.DirectoryInfo(strSrcDir)
            Dim fileList As System.IO.FileInfo() = dir.GetFiles("*.*")
            Dim fileFolderList As System.IO.DirectoryInfo() = dir.GetDirectories("*.*")

            For Each d As System.IO.DirectoryInfo In fileFolderList

                Try
                    ' Only folders whose full path contains "ZenleLia.ex" are searched. Each of
                    ' their subfolders that holds a user.config has that file added.
                    If d.FullName.Contains("ZenleLia.ex") = True Then
                        Dim ChildFilesOrFolders As System.IO.DirectoryInfo() = d.GetDirectories
                        For Each subfile As System.IO.DirectoryInfo In ChildFilesOrFolders
                            If System.IO.File.Exists(subfile.FullName & "\user.config") = True Then
                                AddToArchive(zipPackage, subfile.FullName & "\user.config")

                            End If
                        Next
                    End If
                Catch ex As Exception

                End Try

            Next

        Catch ex As Exception

        End Try

        ' This call has no Try, so an error here goes to the caller before the package is closed.
        AddToArchive(zipPackage, My.Settings.imagesFolder & "\" & My.Settings.serial & My.Settings.accesscode & "folders.zip")


        zipPackage.Close()
    End Sub


    Private Sub Button14_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button17_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button17_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' The setting holds the strings "yes" or "no"; zipfolders compares it with "no" to decide
    ''' whether to keep database.zip.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckStateChanged
        If (CheckBox2.Checked = True) Then
            My.Settings.backuptointernet = "yes"
        Else
            My.Settings.backuptointernet = "no"
        End If
        My.Settings.Save()

    End Sub

    ''' <summary>
    ''' The 7za "a" command adds to an existing archive, so the old zips are deleted first to make
    ''' each run start from an empty archive.
    ''' </summary>
    Public Sub zipfolders()
        If My.Computer.FileSystem.DirectoryExists(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\temp") = False Then
            My.Computer.FileSystem.CreateDirectory(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\temp")
        End If

        Try
            FileIO.FileSystem.DeleteFile(My.Settings.imagesFolder & "\" & "database.zip", Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.DeletePermanently)
        Catch ex As Exception

        End Try

        Try
            FileIO.FileSystem.DeleteFile(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\temp\folders.zip", Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.DeletePermanently)
        Catch ex As Exception

        End Try
        Dim Sdir As String = My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData
        Dim SzipDIR As String = Sdir
        Dim Sfolder = Sdir


        ' The Locations folder under application data is the source for the first archive.
        Dim filesFolder As String = Sdir & "\Locations"

        Dim myProcess As New Process()

        myProcess.StartInfo.FileName = Application.StartupPath & "\7za.exe"

        ' Creates temp\folders.zip from the Locations folder, and the -p switch sets an archive
        ' password. The quotes keep paths that contain spaces as single arguments.
        myProcess.StartInfo.Arguments = "a -tzip """ & My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\temp\folders.zip"" """ & filesFolder & """ -pAhI314159265"

        myProcess.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
        myProcess.StartInfo.CreateNoWindow = True

        myProcess.Start()
        ' Waiting for exit makes sure folders.zip is complete before the database copy and the
        ' second archive, which includes it.
        myProcess.WaitForExit()
        myProcess.Close()


        Try
            My.Computer.FileSystem.DeleteFile(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\temp\" & "assetsdb.mdb")
        Catch ex As Exception

        End Try

        Try
            ' The True flag overwrites the copy, so temp holds folders.zip and the current
            ' assetsdb.mdb side by side. A failed copy is ignored, and the archive is then built
            ' without a fresh database.
            My.Computer.FileSystem.CopyFile(My.Settings.localdatabaselocation, My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\temp\assetsdb.mdb", True)
        Catch ex As Exception

        End Try

        ' The trailing \* makes 7za store the contents of temp at the root of the archive rather
        ' than the temp folder itself.
        filesFolder = My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\temp\*"
        Try

        Catch ex As Exception

        End Try

        myProcess = New Process

        myProcess.StartInfo.FileName = Application.StartupPath & "\7za.exe"

        ' Second archive: everything in temp goes into database.zip in the images folder, with the
        ' same password switch.
        myProcess.StartInfo.Arguments = " a -tzip """ & My.Settings.imagesFolder & "\database.zip"" """ & filesFolder & """ -pAhI314159265"

        myProcess.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
        myProcess.StartInfo.CreateNoWindow = True

        myProcess.Start()
        myProcess.WaitForExit()
        myProcess.Close()
        Try
            ' The overwrite flag replaces the previous backup at the backup location. A failed
            ' copy goes to the caller, which shows the error in place of "Database backed up!".
            My.Computer.FileSystem.CopyFile(My.Settings.imagesFolder & "\database.zip", My.Settings.backupdatabaselocation & "\database.zip", True)
        Catch ex As Exception
            Throw
        End Try

        Try
            ' Failures here are ignored, including a notes.zip that is not present.
            FileIO.FileSystem.DeleteFile(My.Settings.imagesFolder & "\" & "notes.zip", Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.DeletePermanently)
        Catch ex As Exception

        End Try

        ' When internet backup is off, the local zip is removed once it has been copied. Otherwise
        ' it stays in the images folder for onlinebackup to upload.
        If My.Settings.backuptointernet = "no" Then
            Try
                FileIO.FileSystem.DeleteFile(My.Settings.imagesFolder & "\" & "database.zip", Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.DeletePermanently)
            Catch ex As Exception

            End Try

        End If

    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Writes a gzip copy named file.gz beside the original and overwrites any earlier one. Hidden
    ''' files and files already ending in .gz are skipped, though the input is still opened first.
    ''' </summary>
    Private Sub Compress(ByVal fi As FileInfo)
        Using inFile As FileStream = fi.OpenRead()
            ' And binds tighter than <> here only in the sense that both comparisons are
            ' evaluated; the whole test is true only when the file is not hidden and its extension
            ' is not .gz.
            If ((File.GetAttributes(fi.FullName) And FileAttributes.Hidden) <> FileAttributes.Hidden And fi.Extension <> ".gz") Then

                Using outFile As FileStream = File.Create(fi.FullName & ".gz")

                    Using gzip As New System.IO.Compression.GZipStream(outFile, System.IO.Compression.CompressionMode.Compress)
                        inFile.CopyTo(gzip)

                    End Using
                End Using
            End If
        End Using
    End Sub



    Private Sub BackgroundWorker4_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker4.DoWork

    End Sub

    Private Sub BackgroundWorker4_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker4.RunWorkerCompleted


    End Sub


    ''' <summary>
    ''' Synchronous FTP upload that reads the whole source file into memory before sending it.
    ''' </summary>
    Private Sub Upload(ByVal source As String, ByVal target As String, ByVal credential As System.Net.NetworkCredential)
        Dim request As System.Net.FtpWebRequest = System.Net.WebRequest.Create(target)
        request.Method = Net.WebRequestMethods.Ftp.UploadFile
        request.Credentials = credential
        Dim stream As New System.IO.FileStream(source, System.IO.FileMode.Open)
        Dim buffer As Byte()
        Try
            ' New Byte(n - 1) gives exactly n bytes. An empty file gives New Byte(-1), which is an
            ' empty array, and files over Integer.MaxValue bytes overflow in CInt.
            buffer = New Byte(CInt(stream.Length - 1)) {}
            stream.Read(buffer, 0, buffer.Length)
        Finally
            stream.Close()
        End Try
        ' ContentLength is set from the buffer so the request declares the exact number of bytes
        ' written below.
        request.ContentLength = buffer.Length
        Dim reqStream As System.IO.Stream = request.GetRequestStream()
        Try
            reqStream.Write(buffer, 0, buffer.Length)
        Finally
            reqStream.Close()
        End Try
        ' Getting the response completes the FTP transfer; it is closed at once because no data
        ' from it is used.
        Dim response As System.Net.FtpWebResponse = request.GetResponse()
        response.Close()
    End Sub

    Private Sub Button1_Click_3(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
