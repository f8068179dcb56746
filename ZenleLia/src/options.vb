Imports AlexPilotti.FTPS.Client
Imports System.IO
Partial Public Class options
    Inherits System.Windows.Forms.Form

    Dim conn As New OleDb.OleDbConnection
    Dim cmd As New OleDb.OleDbCommand
    Dim da As New OleDb.OleDbDataAdapter
    Dim ds As New DataSet
    Dim sConn As String

    Private updateprogmethod As Action

    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents txtPassword As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtUsername As System.Windows.Forms.TextBox
    Friend WithEvents txtFolder As System.Windows.Forms.TextBox
    Friend WithEvents txtFtpsite As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox


    ''' <summary>
    ''' Settings hold "yes" or another string, and only the exact value "yes" checks a box. When
    ''' useserver is "yes", the path boxes and CheckBox2 keep their designer values.
    ''' </summary>
    Private Sub options_Load_1(sender As Object, e As EventArgs) Handles MyBase.Load
        If My.MySettings.Default.checkforupdates = "yes" Then
            CheckBox1.Checked = True
        Else
            CheckBox1.Checked = False
        End If
        Label14.Text = ""
        If My.MySettings.Default.useserver = "yes" Then

        Else
            TextBox2.Text = My.MySettings.Default.localdatabaselocation
            TextBox4.Text = My.MySettings.Default.localdatabaselocation
            TextBox5.Text = My.MySettings.Default.backupdatabaselocation
            TextBox6.Text = My.MySettings.Default.imagesFolder
            If My.MySettings.Default.backuptointernet = "yes" Then
                CheckBox2.Checked = True
            Else
                CheckBox2.Checked = False
            End If
        End If
        ' Any value other than "yes", including an empty string, selects RadioButton4.
        Try
            If My.MySettings.Default.restorefrominternet = "yes" Then
                RadioButton3.Checked = True
                RadioButton4.Checked = False
            Else
                RadioButton3.Checked = False
                RadioButton4.Checked = True
            End If

        Catch ex As Exception

        End Try

        txtFtpsite.Text = My.MySettings.Default.ftpsite
        txtFolder.Text = My.MySettings.Default.ftpfolder
        txtUsername.Text = My.MySettings.Default.ftpusername
        ' The stored FTP password goes through Decrypt before it is shown. The upload and download
        ' workers decrypt the same setting for their credentials.
        txtPassword.Text = Decrypt(My.MySettings.Default.ftppassword)

        loadusers()
        ' Runs last, after loadusers, so an exception thrown by updateprogress comes after the
        ' list is filled.
        updateprogmethod = CType(updateprogress(), Action)
    End Sub

    ''' <summary>
    ''' Lists the second column of every users row in ListBox1. It reuses the form's shared
    ''' connection, command, adapter and DataSet on each call.
    ''' </summary>
    Public Sub loadusers()
        Try
            ListBox1.Items.Clear()
            sConn = My.MySettings.Default.assetsdbConnectionString
            conn.ConnectionString = sConn
            cmd.Connection = conn
            cmd.CommandType = CommandType.Text
            cmd.CommandText = "select * from users"

            da.SelectCommand = cmd
            Try
                ' Tables.Add throws on the second call because the table already exists. The empty
                ' Catch lets repeated calls reuse that table.
                ds.Tables.Add("users")
            Catch ex As Exception

            End Try

            ' Clearing first stops a second call from appending a duplicate set of rows.
            ds.Tables("users").Clear()
            Try
                conn.Open()
                ' The select runs once here and again inside Fill. The connection is opened
                ' beforehand, so Fill leaves it open and the Finally closes it even when Fill
                ' throws.
                da.SelectCommand.ExecuteNonQuery()
                da.Fill(ds.Tables("users"))
            Finally
                conn.Close()
            End Try

            Dim counter As Integer
            Dim UpperBound As Integer
            ' Tables(0) is the users table, because it is the only table this DataSet is given.
            ' Item(1) throws if users has a single column, and the outer Catch shows that message.
            UpperBound = ds.Tables(0).Rows.Count
            For counter = 0 To UpperBound - 1
                ListBox1.Items.Add(ds.Tables(0).Rows(counter).Item(1).ToString)
            Next counter
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs)

    End Sub


    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' IndexOf returns -1 when there is no ";", and Substring then throws. For "Data
    ''' Source=SRV;Initial Catalog=x", str_finder is 15, so str1 is "SRV" and str2 is "Initial Ca".
    ''' str2 throws when fewer than 10 characters follow the ";".
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs)
        'local db changed
        Dim str_finder As Integer = My.MySettings.Default.sqlserverconnectionstring.IndexOf(";")
        Dim str1 = My.MySettings.Default.sqlserverconnectionstring.Substring(12, str_finder - 12)
        Dim str2 = My.MySettings.Default.sqlserverconnectionstring.Substring(str_finder + 1, 10)
    End Sub

    Private Sub RadioButton3_CheckedChanged(sender As Object, e As EventArgs)
    End Sub

    Private Sub WebBrowser1_Navigated(sender As Object, e As WebBrowserNavigatedEventArgs)
    End Sub

    Private Sub WebBrowser1_ProgressChanged(sender As Object, e As WebBrowserProgressChangedEventArgs)
    End Sub

    Private Sub WebBrowser1_NewWindow(sender As Object, e As System.ComponentModel.CancelEventArgs)

    End Sub

    Private Sub WebBrowser1_Navigating(sender As Object, e As WebBrowserNavigatingEventArgs)
    End Sub

    ''' <summary>
    ''' Only the backup folder comes from the dialog. TextBox4 and TextBox6 are saved as they stand,
    ''' and Cancel saves nothing.
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        'backup db

        If FolderBrowserDialog1.ShowDialog() = DialogResult.OK Then
            TextBox5.Text = FolderBrowserDialog1.SelectedPath
            My.MySettings.Default.localdatabaselocation = TextBox4.Text
            My.MySettings.Default.backupdatabaselocation = TextBox5.Text
            My.MySettings.Default.imagesFolder = TextBox6.Text
            My.MySettings.Default.Save()
        End If


    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs)
        My.MySettings.Default.localdatabaselocation = TextBox4.Text
        My.MySettings.Default.backupdatabaselocation = TextBox5.Text
        My.MySettings.Default.Save()
        MsgBox("Saved!")
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        'backup db now
        If login.authKey(My.MySettings.Default.serial, "LICENSE_KEY_PLACEHOLDER") Then
            Dim result As DialogResult = MessageBox.Show("Are you sure you want to backup your database?", "Backup", MessageBoxButtons.YesNo)
            If result = DialogResult.Yes Then
                ' Or evaluates both sides. The check reads the saved settings before TextBox4 and
                ' TextBox5 are saved below, so paths just typed are not what gets checked.
                If My.MySettings.Default.imagesFolder = "" Or My.MySettings.Default.backupdatabaselocation = "" Then
                    MsgBox("Either the 'Backup Database Folder' or the 'Images / Attachments Folder' is empty... Please fill in the information")
                Else
                    Try
                        My.MySettings.Default.localdatabaselocation = TextBox4.Text
                        My.MySettings.Default.backupdatabaselocation = TextBox5.Text
                        My.MySettings.Default.Save()
                    Catch ex As Exception

                    End Try
                    Try
                        ' A throw from zipfolders shows its message in place of the success box.
                        ' onlinebackup still runs afterwards when backuptointernet is "yes".
                        zipfolders()
                        MsgBox("Database backed up!")
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try

                    If My.MySettings.Default.backuptointernet = "yes" Then
                        onlinebackup()
                    End If
                End If
            End If
        Else
            MsgBox("Please enter your activation code")
        End If

    End Sub
    Private Sub Button5_Click(sender As Object, e As EventArgs)
        'toolbar - commandline works
        Dim cmdstr As String = " at \\" + My.Computer.Name + " 12:00 /every:M,T,W,Th,F " + " cmd /c copy " + My.MySettings.Default.localdatabaselocation + "  " + My.MySettings.Default.backupdatabaselocation + " "
        SendKeys.Send("")
        Shell("cmd.exe " + cmdstr, AppWinStyle.MinimizedFocus, False)
    End Sub

    Private Sub options_Shown(sender As Object, e As EventArgs) Handles Me.Shown

    End Sub

    Private Sub Button9_Click(sender As Object, e As EventArgs)
        My.MySettings.Default.firstLoad = "yes"
        My.MySettings.Default.Save()
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs)
    End Sub

    Private Sub Button10_Click(sender As Object, e As EventArgs)
    End Sub

    Private Sub Button11_Click(sender As Object, e As EventArgs)
        My.MySettings.Default.dayoflastlogin = 0
        My.MySettings.Default.Save()
    End Sub

    ''' <summary>
    ''' ZipFiles builds backupall.zip and copies it to the backup location. When backuptointernet is
    ''' "yes", BackgroundWorker1 then uploads it. UpdateProgressBar deletes the temporary files and
    ''' re-enables Button12 when the upload reaches 100.
    ''' </summary>
    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        If login.authKey(My.MySettings.Default.serial, "LICENSE_KEY_PLACEHOLDER") Then
            Dim result As DialogResult = MessageBox.Show("Are you sure you want to backup everything?", "Backup", MessageBoxButtons.YesNo)
            If result = DialogResult.Yes Then
                If My.MySettings.Default.imagesFolder = "" Or My.MySettings.Default.backupdatabaselocation = "" Then
                    MsgBox("Either the 'Backup Database Folder' or the 'Images / Attachments Folder' is empty... Please fill in the information")
                Else
                    ' These repeat the outer authKey call with the same arguments, so their Else
                    ' messages appear only if authKey answers differently between calls.
                    If login.authKey(My.MySettings.Default.serial, "LICENSE_KEY_PLACEHOLDER") Then
                        If login.authKey(My.MySettings.Default.serial, "LICENSE_KEY_PLACEHOLDER") Then
                            If My.MySettings.Default.backuptointernet = "yes" Then

                            Else

                            End If
                            'zip db
                            Try
                                ZipFiles()
                                ' "Backed Up!!!" appears only for the exact value "no". Any other
                                ' value other than "yes" shows neither this box nor the upload
                                ' label.
                                If My.MySettings.Default.backuptointernet = "no" Then
                                    MsgBox("Backed Up!!!")
                                End If
                                Dim i As Integer
                                ' The empty loop runs 500,000,001 iterations on the UI thread, and
                                ' the form does not respond until it ends.
                                For i = 0 To 500000000

                                Next
                            Catch ex As Exception
                                MsgBox("Zipping Error: " & ex.Message)
                            End Try
                            If My.MySettings.Default.backuptointernet = "yes" Then
                                Label14.Text = "Uploading... Please Wait..."
                                ' While an upload is still running, another click only resets the
                                ' label and starts nothing.
                                If BackgroundWorker1.IsBusy Then

                                Else
                                    BackgroundWorker1.RunWorkerAsync()
                                End If
                            End If
                        Else
                            MsgBox("Please enter your internet access code")
                        End If
                    Else
                        MsgBox("Please enter your activation code")
                    End If
                End If
            End If

        Else
            MsgBox("Please enter your activation code")
        End If

    End Sub

    Private Sub Button13_Click(sender As Object, e As EventArgs)

    End Sub



    ''' <summary>
    ''' DoWork starts the upload and returns, so RunWorkerCompleted fires before the transfer ends.
    ''' Progress arrives through WebClient events, which UpdateProgressBar marshals to the UI
    ''' thread.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork

        'upload everything
        Try
            Dim currentClient As New Net.WebClient()
            AddHandler currentClient.UploadProgressChanged, AddressOf UpdateProgressBar
            AddHandler currentClient.UploadFileCompleted, AddressOf UploadCompleted

            Dim i As Integer
            ' The empty loop spins 900,000,001 iterations on the worker thread before the upload
            ' begins.
            For i = 0 To 900000000

            Next

            With currentClient
                .Credentials = New System.Net.NetworkCredential(My.MySettings.Default.ftpusername, Decrypt(My.MySettings.Default.ftppassword))
                Try
                    .UploadFileAsync(New Uri("ftp://" + My.MySettings.Default.ftpsite + "/" + My.MySettings.Default.ftpfolder + "backupall.zip"), My.MySettings.Default.imagesFolder + "\backupall.zip")
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try

            End With

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Only failures are reported here. Success is handled in UpdateProgressBar when the bar
    ''' reaches 100.
    ''' </summary>
    Private Sub UploadCompleted(sender As Object, e As Net.UploadFileCompletedEventArgs)
        If e.Error IsNot Nothing Then
            MsgBox(e.Error.Message)
        End If
    End Sub
    ''' <summary>
    ''' Credentials are set only when both username and pwd are given. Progress goes to
    ''' UpdateProgressBar2, which runs the full restore and restart once the bar reaches 100.
    ''' </summary>
    Public Sub DownloadFile(uri As String, destFile As String, Optional username As String = Nothing, Optional pwd As String = Nothing)
        Dim client As New Net.WebClient

        If username IsNot Nothing AndAlso pwd IsNot Nothing Then
            client.Credentials = New Net.NetworkCredential(username, pwd)
        End If

        client.DownloadFileAsync(New Uri(uri), destFile)
        ' The progress handler is attached after DownloadFileAsync has already been called.
        AddHandler client.DownloadProgressChanged, AddressOf UpdateProgressBar2
    End Sub
    ''' <summary>
    ''' The archive is downloaded over the copy in the images folder, where UpdateProgressBar2 later
    ''' extracts it.
    ''' </summary>
    Private Sub BackgroundWorker2_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker2.DoWork
        'download zip file
        Dim client As New Net.WebClient
        AddHandler client.DownloadProgressChanged, AddressOf UpdateProgressBar2
        ' Only a WebException is caught here. Any other exception ends DoWork and reaches the
        ' empty RunWorkerCompleted handler through its Error property.
        Try
            With client
                .Credentials = New System.Net.NetworkCredential(My.MySettings.Default.ftpusername, Decrypt(My.MySettings.Default.ftppassword))
                .DownloadFileAsync(New Uri("ftp://" + My.MySettings.Default.ftpsite + "/" + My.MySettings.Default.ftpfolder + "backupall.zip"), My.MySettings.Default.imagesFolder + "\backupall.zip")
            End With


        Catch ex As Net.WebException
            MsgBox("Download Error: " & ex.Message)
            Exit Sub
        End Try
    End Sub
End Class
