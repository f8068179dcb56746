Imports System.Net
Imports System.Data.OleDb
Imports System.IO
Imports System.Text
Imports System.Drawing.Imaging
Imports System.Xml

Partial Public Class options
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents so handlers can bind to its events with Handles clauses; Button13 starts
    ''' it for the online full restore, after first disabling the button.
    ''' </summary>
    Friend WithEvents BackgroundWorker2 As System.ComponentModel.BackgroundWorker

    ''' <summary>
    ''' Unpacks a full local backup in three 7-Zip passes, each waiting for the previous one to
    ''' exit. First backupall.zip is extracted from the backup folder into the images folder. That
    ''' yields folders.zip and notes.zip, which are then unpacked into the user's application data
    ''' folder and its notes subfolder. Only the first pass is wrapped in Try, so if the second or
    ''' third pass fails, for example because 7za.exe is missing, the exception goes back to the
    ''' caller.
    ''' </summary>
    Sub restorefulllocalbackup()
        Dim myProcess As New Process()
        Try
            myProcess.StartInfo.FileName = Application.StartupPath & "\7za.exe"
            ' 7-Zip command line: "x" extracts with full paths, "-y" answers yes to every
            ' overwrite prompt, "-o" sets the output folder and "-p" supplies the archive
            ' password. Chr(34) quotes each path so folders with spaces survive.
            myProcess.StartInfo.Arguments = " x -y " & Chr(34) & My.Settings.backupdatabaselocation & "\backupall.zip" & Chr(34) & " -o" & Chr(34) & My.Settings.imagesFolder & Chr(34) & " -pAhI314159265"
            myProcess.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
            myProcess.StartInfo.CreateNoWindow = True
            myProcess.Start()
            myProcess.WaitForExit()
            myProcess.Close()
        Catch ex As Exception

        End Try

        ' Reads folders.zip from the images folder, so it relies on the previous extraction having
        ' placed it there.
        myProcess = New Process()
        myProcess.StartInfo.FileName = Application.StartupPath & "\7za.exe"
        myProcess.StartInfo.Arguments = "x -y " & Chr(34) & My.Settings.imagesFolder & "\folders.zip" & Chr(34) & " -o" & Chr(34) & My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & Chr(34) & " -pAhI314159265"
        myProcess.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
        myProcess.StartInfo.CreateNoWindow = True
        myProcess.Start()
        myProcess.WaitForExit()
        myProcess.Close()

        myProcess = New Process()
        myProcess.StartInfo.FileName = Application.StartupPath & "\7za.exe"
        myProcess.StartInfo.Arguments = "x -y " & Chr(34) & My.Settings.imagesFolder & "\notes.zip" & Chr(34) & " -o" & Chr(34) & My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\notes" & Chr(34) & " -pAhI314159265"
        myProcess.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
        myProcess.StartInfo.CreateNoWindow = True
        myProcess.Start()
        myProcess.WaitForExit()
        myProcess.Close()

        Dim buttonPressed As Integer

        buttonPressed = MsgBoxResult.Yes

        If buttonPressed = MsgBoxResult.Yes Then
            Try
                ' Removes any database copy left in the backup folder before the extracted one is
                ' moved into place.
                My.Computer.FileSystem.DeleteFile(My.Settings.backupdatabaselocation & "\assetsdb.mdb")

            Catch ex As Exception

            End Try
            Try
                ' Overwrite is True, so the current local database is replaced. On failure the
                ' message is shown and the Sub exits before the restart and the archive cleanup,
                ' which leaves the extracted zips in the images folder.
                My.Computer.FileSystem.MoveFile(My.Settings.imagesFolder & "\assetsdb.mdb", My.Settings.localdatabaselocation, True)
            Catch ex As Exception
                MsgBox(ex.Message)
                Exit Sub
            End Try
            ' Application.Exit returns to its caller, so a new instance is launched with no
            ' arguments and the zip cleanup after End If still runs.
            Application.Exit()
            System.Diagnostics.Process.Start(Application.ExecutablePath, "")
        Else
            Try
                My.Computer.FileSystem.MoveFile(My.Settings.imagesFolder & "\assetsdb.mdb", My.Settings.localdatabaselocation, True)
            Catch ex As Exception

            End Try

            Dim i As Integer
            i = 0
            While i <= 900000000
                i = i + 1
            End While
            Try
                My.Computer.FileSystem.DeleteFile(My.Settings.imagesFolder & "\folders.zip")
                My.Computer.FileSystem.DeleteFile(My.Settings.imagesFolder & "\backupall.zip")
            Catch ex As Exception

            End Try
            Try
                My.Computer.FileSystem.DeleteFile(My.Settings.imagesFolder & "\database.zip")
            Catch ex As Exception

            End Try
            Try
                My.Computer.FileSystem.DeleteFile(My.Settings.imagesFolder & "\notes.zip")
            Catch ex As Exception

            End Try
            Application.Exit()
            System.Diagnostics.Process.Start(Application.ExecutablePath, "")
        End If
        ' Removes the intermediate archives from the images folder. Each deletion has its own Try
        ' so that one missing file does not stop the others, except that a failure on folders.zip
        ' also skips backupall.zip.
        Try
            My.Computer.FileSystem.DeleteFile(My.Settings.imagesFolder & "\folders.zip")
            My.Computer.FileSystem.DeleteFile(My.Settings.imagesFolder & "\backupall.zip")
        Catch ex As Exception

        End Try
        Try
            My.Computer.FileSystem.DeleteFile(My.Settings.imagesFolder & "\database.zip")
        Catch ex As Exception

        End Try
        Try
            My.Computer.FileSystem.DeleteFile(My.Settings.imagesFolder & "\notes.zip")
        Catch ex As Exception

        End Try


    End Sub

    Private Sub Button5_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' Both folder settings are required because every restore path reads from one folder and
        ' extracts into the other.
        If My.Settings.imagesFolder = "" Or My.Settings.backupdatabaselocation = "" Then
            MsgBox("Either the 'Backup Database Folder' or the 'Images / Attachments Folder' is empty... Please fill in the information")
        Else

            ' Drops the last 13 characters, which is exactly the length of "\assetsdb.mdb". So
            ' "C:\data\assetsdb.mdb" becomes "C:\data". A path shorter than 13 characters throws
            ' here.
            Dim databasename = My.Settings.localdatabaselocation.Remove(My.Settings.localdatabaselocation.Count - 13, 13)

            ' Every restore is gated on the stored serial passing login.authKey, and the user gets
            ' an activation prompt otherwise.
            If login.authKey(My.Settings.serial, "assetmanagement314159265") = True Then
                ' RadioButton4 selects a restore from the local backup folder; otherwise the
                ' database archive is fetched from the configured FTP site.
                If RadioButton4.Checked Then
                    Dim buttonPressed As Integer = MsgBox("Are you sure you want to restore the database from local backup?", MsgBoxStyle.YesNo, "Overwrite")
                    If buttonPressed = MsgBoxResult.Yes Then
                        Try
                            Dim myProcess As New Process()
                            myProcess.StartInfo.FileName = Application.StartupPath & "\7za.exe"
                            ' Extracts only database.zip into the images folder, which yields
                            ' assetsdb.mdb and folders.zip for the next steps.
                            myProcess.StartInfo.Arguments = " x -y " & Chr(34) & My.Settings.backupdatabaselocation & "\database.zip" & Chr(34) & " -o" & Chr(34) & My.Settings.imagesFolder & Chr(34) & " -pAhI314159265"
                            myProcess.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
                            myProcess.StartInfo.CreateNoWindow = True
                            myProcess.Start()
                            myProcess.WaitForExit()
                            myProcess.Close()
                        Catch ex As Exception

                        End Try

                        Try
                            Dim myProcess As New Process()
                            myProcess.StartInfo.FileName = Application.StartupPath & "\7za.exe"
                            myProcess.StartInfo.Arguments = "x -y " & Chr(34) & My.Settings.imagesFolder & "\folders.zip" & Chr(34) & " -o" & Chr(34) & My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & Chr(34) & " -pAhI314159265"
                            myProcess.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
                            myProcess.StartInfo.CreateNoWindow = True
                            myProcess.Start()
                            myProcess.WaitForExit()
                            myProcess.Close()
                        Catch ex As Exception

                        End Try
                        ' Application.Exit does not stop this method, so the extracted database is
                        ' still copied over the local one and a fresh instance is started. The
                        ' copy overwrites, and any failure is swallowed.
                        Try
                            Application.Exit()
                            My.Computer.FileSystem.CopyFile(My.Settings.imagesFolder & "\assetsdb.mdb", My.Settings.localdatabaselocation, True)
                            System.Diagnostics.Process.Start(Application.ExecutablePath, "")
                        Catch ex As Exception

                        End Try
                        Try
                            ' Deletes permanently instead of using the Recycle Bin, and only error
                            ' dialogs are shown. The extracted assetsdb.mdb is removed afterwards,
                            ' because the copy above has already placed it.
                            FileIO.FileSystem.DeleteFile(My.Settings.imagesFolder & "\folders.zip", Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.DeletePermanently)

                        Catch ex As Exception

                        End Try
                        Try
                            FileIO.FileSystem.DeleteFile(My.Settings.imagesFolder & "\assetsdb.mdb", Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.DeletePermanently)


                        Catch ex As Exception

                        End Try
                    End If
                Else
                    Dim buttonPressed As Integer = MsgBox("Are you sure you want to restore the database from the online backup site?", MsgBoxStyle.YesNo, "Overwrite")
                    If buttonPressed = MsgBoxResult.Yes Then
                        Label14.Text = "Downloading... Please Wait"
                        ' Progress events from the download drive UpdateProgressBar2, and the
                        ' label tells the user the transfer is running.
                        Dim client As New WebClient()
                        AddHandler client.DownloadProgressChanged, AddressOf UpdateProgressBar2

                        Try
                            ' The FTP password is kept in settings in the form produced by Encrypt
                            ' and is turned back into plain text with Decrypt just before use.
                            client.Credentials = New NetworkCredential(My.Settings.ftpusername, Decrypt(My.Settings.ftppassword))
                            client.DownloadFileAsync(New Uri("ftp://" & My.Settings.ftpsite & "/" & My.Settings.ftpfolder & "database.zip"), My.Settings.imagesFolder & "\database.zip")


                        Catch ex As WebException

                        End Try
                    End If
                End If
            Else
                MsgBox("Please enter your activation code")
            End If

        End If

    End Sub


    Private Sub Button13_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        If My.Settings.imagesFolder = "" Or My.Settings.backupdatabaselocation = "" Then
            MsgBox("Either the 'Backup Database Folder' or the 'Images / Attachments Folder' is empty... Please fill in the information")
        Else
            If login.authKey(My.Settings.serial, "assetmanagement314159265") = True Then
                If RadioButton4.Checked Then
                    Dim buttonPressed As Integer = MsgBox("Are you sure you want to restore the everything from local backup?", MsgBoxStyle.YesNo, "Overwrite")
                    If buttonPressed = MsgBoxResult.Yes Then
                        ' A local full restore runs synchronously on the UI thread, and the form
                        ' stays unresponsive until all 7-Zip passes finish.
                        restorefulllocalbackup()
                    End If
                Else
                    Dim buttonPressed As Integer = MsgBox("Are you sure you want to restore the database from the online backup site?", MsgBoxStyle.YesNo, "Overwrite")
                    If buttonPressed = MsgBoxResult.Yes Then
                        If login.authKey(My.Settings.serial, "assetmanagement314159265") = True Then
                            Label14.Text = "Downloading..."
                            ' Disabling the button prevents a second click from calling
                            ' RunWorkerAsync while the worker is still busy, which would throw.
                            Button13.Enabled = False
                            BackgroundWorker2.RunWorkerAsync()
                        Else
                            MsgBox("Please enter your internet access code")
                        End If

                    End If
                End If
            Else
                MsgBox("Please enter your activation code")
            End If
        End If

    End Sub


    Private Sub Button3_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If login.authKey(My.Settings.serial, "assetmanagement314159265") = True Then
            scheduler.Show()
        Else
            MsgBox("Please enter your activation code")
        End If
    End Sub


    Private Sub CheckBox2_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If CheckBox2.Checked Then
            ' Settings are stored as the strings "yes" and "no" rather than Booleans, and they are
            ' saved immediately so the choice persists without closing the form.
            My.Settings.backuptointernet = "yes"
        Else
            My.Settings.backuptointernet = "no"
        End If
        My.Settings.Save()
    End Sub

    Private Sub Button14_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked Then
            My.Settings.checkforupdates = "yes"
        Else
            My.Settings.checkforupdates = "no"
        End If
        My.Settings.Save()
    End Sub

    Private Sub Button1_Click_4(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Try
            ' Passing Nothing for the encoding makes the writer use its default UTF-8. Any
            ' existing version.xml is overwritten.
            Dim test As New XmlTextWriter(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\version.xml", Nothing)
            ' The True argument writes standalone="yes" in the declaration. The result is
            ' <settings><version>1.0</version></settings>.
            test.WriteStartDocument(True)
            test.WriteStartElement("settings")
            test.WriteStartElement("version")
            test.WriteString("1.0")
            test.WriteEndElement()
            test.WriteEndElement()
            test.WriteEndDocument()
            test.Close()
        Catch ex As Exception
            MsgBox("Form1 " + ex.Message)
        End Try



    End Sub

    Private Sub Button2_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Form1.checkforupdates()
    End Sub
    ''' <summary>
    ''' Despite its name, this sends an FTP DELETE for the given URI and reports the server's status
    ''' text. An invalid URI throws from the Uri constructor, which sits outside the Try.
    ''' </summary>
    Public Sub UploadFile(ByVal Login As String, ByVal Password As String, ByVal urifile As String)
        Dim fileInfo As Uri = New Uri(urifile)

        Try
            Dim request As FtpWebRequest = _
             WebRequest.Create(urifile)
            request.Method = WebRequestMethods.Ftp.DeleteFile

            ' With an empty login, the request goes out without credentials and without SSL. Only
            ' a non-empty login turns on both.
            If Login.Length <> 0 Then

                Dim myCredential As New NetworkCredential(Login, Password)
                request.Credentials = myCredential
                request.EnableSsl = True

            End If

            Dim response As FtpWebResponse = request.GetResponse()
            MessageBox.Show("Result : " + response.StatusDescription)
            response.Close()


        Catch ex As Exception

            MsgBox(ex.Message)

        End Try
    End Sub
    Private Sub Button4_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The wait cursor is restored in the Finally block, so it resets even when the connect or
        ' the upload throws. The exception still propagates afterwards.
        Me.Cursor = Cursors.WaitCursor
        ' Create FTPS client object.
        Dim oFTPSClient As New AlexPilotti.FTPS.Client.FTPSClient()

        Try
            ' Connect to the remote server over TLS.
            oFTPSClient.Connect("ftp.backupserver.example", New NetworkCredential("ftpuser", "FTP_PASSWORD_PLACEHOLDER"), AlexPilotti.FTPS.Client.ESSLSupportMode.ExplicitAndDataChannelRequirement, AddressOf ValidateTestServerCertificate)

            ' Uploads a fixed local file under the same remote name, reporting progress through
            ' TransferCallback.
            oFTPSClient.PutFile("C:\Users\user\Documents\backupall.zip", "backupall.zip", AddressOf TransferCallback)
        Finally
            oFTPSClient.Dispose()
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

    Private Function ValidateTestServerCertificate( _
  ByVal sender As Object, _
  ByVal certificate As System.Security.Cryptography. _
  X509Certificates.X509Certificate, ByVal chain As System. _
  Security.Cryptography.X509Certificates.X509Chain, ByVal _
  sslPolicyErrors As System.Net.Security.SslPolicyErrors)
        ' Accepts the server certificate only when the TLS stack reported no policy errors at all.
        Return sslPolicyErrors = System.Net.Security.SslPolicyErrors.None
    End Function


    Private Function updateprogress()
        ' Throws if transsize lies outside the progress bar's Minimum to Maximum range. The return
        ' value is always Nothing.
        ProgressBar1.Value = transsize
        Return Nothing
    End Function

    Private transsize As Integer
    ''' <summary>
    ''' Scratch character shared by Encrypt and Decrypt, so the two must not run at the same time on
    ''' different threads.
    ''' </summary>
    Private icchar As String

    Private Sub TransferCallback(ByVal sender As AlexPilotti.FTPS.Client.FTPSClient, ByVal action As AlexPilotti.FTPS.Client.ETransferActions, ByVal localObjectName As String, ByVal remoteObjectName As String, ByVal fileTransmittedBytes As ULong, ByVal fileTransferSize As ULong?, ByRef cancel As Boolean)
        ' Transfer callbacks can arrive on a worker thread. In that case the call is re-posted to
        ' the UI thread with Invoke, because the progress bar may only be touched from the thread
        ' that created it.
        If Me.ProgressBar1.InvokeRequired Then
            Dim d As New SetTextCallback(AddressOf TransferCallback)
            Me.Invoke(d, New Object() {sender, action, localObjectName, remoteObjectName, fileTransmittedBytes, fileTransferSize, cancel})

        Else
            ' Only action value 3 changes the progress bar; the other listed values are accepted
            ' and ignored.
            Select Case action
                Case 2
                Case 3
                    ' Maximum is set before Value, so the byte count stays inside the range. A
                    ' size above Integer.MaxValue overflows on conversion and throws.
                    ProgressBar1.Maximum = fileTransferSize
                    ProgressBar1.Minimum = 0
                    ProgressBar1.Value = fileTransmittedBytes
                Case 4
                Case 14
            End Select
        End If
    End Sub


    Private Function TruncateHash( _
        ByVal key As String, _
        ByVal length As Integer) As Byte()

        ' Hashes the UTF-16 bytes of the key with SHA-1, which gives 20 bytes, and then resizes
        ' the result to the requested length.
        Dim sha1 As New System.Security.Cryptography.SHA1CryptoServiceProvider

        ' Convert the secret string to a byte array 
        Dim keyBytes() As Byte = _
            System.Text.Encoding.Unicode.GetBytes(key)

        ' Use the secret to fetch the SHA1 hash of the string 
        Dim hash() As Byte = sha1.ComputeHash(keyBytes)

        ' Allocate the array to hold the return value
        ReDim Preserve hash(length - 1)

        Return hash
    End Function


    ''' <summary>
    ''' Substitutes each character by range. A–Z (65–90) adds 127 and lands in 192–217. a–z (97–122)
    ''' adds 121 and lands in 218–243. 0–9 (48–57) adds 196 and lands in 244–253. Every other
    ''' character passes through unchanged. For example, "Ab1" becomes the characters 192, 219 and
    ''' 245. An empty input returns Nothing, because icText1 is never assigned.
    ''' </summary>
    Function Encrypt(ByVal icText As String) As String
        Dim i As Integer, i1 As Integer
        Dim icText1 As String
        icchar = ""
        For i = 1 To Len(icText)
            icchar = Mid(icText, i, 1)
            i1 = Asc(icchar)
            If i1 >= 65 And i1 <= 90 Then
                icchar = Chr(Asc(icchar) + 127)
            ElseIf i1 >= 97 And i1 <= 122 Then
                icchar = Chr(Asc(icchar) + 121)
            ElseIf i1 >= 48 And i1 <= 57 Then
                icchar = Chr(Asc(icchar) + 196)
            ElseIf i1 = 32 Then
                icchar = " "
            End If
            icText1 = icText1 & icchar

        Next i
        Encrypt = icText1
        Exit Function


    End Function

    ''' <summary>
    ''' Inverts Encrypt range by range. For example, 219 minus 121 gives 98, which is "b". Plain
    ''' text that already contains characters 192–253 does not come back unchanged, because those
    ''' characters are shifted here too. Asc and Chr use the current ANSI code page, so encoding and
    ''' decoding must happen under the same one.
    ''' </summary>
    Function Decrypt(ByVal icText As String) As String
        Dim i As Integer, i1 As Integer
        Dim icText1 As String
        icchar = ""
        For i = 1 To Len(icText)
            icchar = Mid(icText, i, 1)
            i1 = Asc(icchar)
            If i1 >= 192 And i1 <= 217 Then
                icchar = Chr(Asc(icchar) - 127)
            ElseIf i1 >= 218 And i1 <= 243 Then
                icchar = Chr(Asc(icchar) - 121)
            ElseIf i1 >= 244 And i1 <= 253 Then
                icchar = Chr(Asc(icchar) - 196)
            ElseIf i1 = 32 Then
                icchar = " "
            End If
            icText1 = icText1 & icchar
        Next i
        Decrypt = icText1
        Exit Function

    End Function


    Private Sub BackgroundWorker5_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker5.DoWork

    End Sub


    Private Sub BackgroundWorker1_ProgressChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorker1.ProgressChanged

    End Sub


End Class
