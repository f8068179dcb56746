Imports System.IO
Imports System.Net
Imports System.Xml


''' <summary>
''' Downloads the installer into the application-data folder with progress shown. After a successful
''' download it records the latest version number in version.xml and starts the installer.
''' </summary>
Public Class Form1
    Dim formHeight As Integer
    Dim formWidth As Integer
    ''' <summary>
    ''' Guards Process.Start so this form launches the installer at most once.
    ''' </summary>
    Dim runonce As Boolean = True
    Dim appdatapath As String
    Dim currentspeed As Double = -1
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BringToFront()

        ' declare variables appdata path and filename
        Dim update_filename As String
        ' The installer is saved in the same application-data folder that the backup scheduler
        ' uses.
        appdatapath = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData) & "\ZenleLia\ZenleLia\1.0.2.0"
        update_filename = "setup.exe"

        ' The download is asynchronous; everything after it happens in DownloadCompleted.
        DownloadFile("http://updates.example/ahi_update/setup.exe", appdatapath & "\" & update_filename)
    End Sub
    Sub UpdateProgressBar(ByVal sender As System.Object, ByVal e As System.Net.DownloadProgressChangedEventArgs)
        If Me.ProgressBar1.InvokeRequired Then
            ' When the event arrives on another thread, this is called again on the UI thread with
            ' the same arguments.
            Me.ProgressBar1.Invoke(New System.Net.DownloadProgressChangedEventHandler(AddressOf UpdateProgressBar), sender, e)
        Else
            ' Set the progress bar value to the ProgressPercentage.
            ' The formula below accounts for any difference between 0 and the ProgressBar Minimum: the range (Maximum - Minimum)
            ' is multiplied by the current percentage to get the current progress amount, then the minimum value is added back.
            ProgressBar1.Value = CInt(ProgressBar1.Minimum + ((ProgressBar1.Maximum - ProgressBar1.Minimum) * e.ProgressPercentage / 100))
            ' The label shows the bar value, which equals the percentage when the bar's range is 0
            ' to 100.
            Label1.Text = CStr(ProgressBar1.Value) & "%"
        End If
    End Sub
    Private Sub DownloadCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
        If Me.InvokeRequired Then
            Me.Invoke(New System.ComponentModel.AsyncCompletedEventHandler(AddressOf DownloadCompleted), sender, e)
        Else
            ' An error is only reported, and a cancelled download does nothing; in both cases the
            ' form stays open and the installer is not run.
            If e.Error IsNot Nothing Then
                MsgBox("Form1 " & e.Error.Message)
            ElseIf Not e.Cancelled Then
                Dim ver As String = ""
                Dim latestver As String = "http://updates.example/update.txt"
                Try
                    Dim request As WebRequest
                    Dim response As WebResponse
                    request = WebRequest.Create(latestver)
                    ' Only the first line of the response is used as the version string, and any
                    ' failure leaves it empty.
                    response = CType(request.GetResponse, HttpWebResponse)
                    Using sReader As New StreamReader(response.GetResponseStream)
                        ver = sReader.ReadLine
                    End Using
                    response.Close()
                Catch ex As Exception
                    ver = ""
                End Try
                appdatapath = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData) & "\ZenleLia\ZenleLia\1.0.2.0"
                Try
                    ' With no version string, version.xml is left as it was and only the install
                    ' step runs.
                    If String.IsNullOrEmpty(ver) Then Exit Try
                    ' Writes settings/version with a standalone declaration, replacing any earlier
                    ' version.xml.
                    Dim writer As New XmlTextWriter(appdatapath & "\version.xml", Nothing)
                    writer.WriteStartDocument(True)
                    writer.WriteStartElement("settings")
                    writer.WriteStartElement("version")
                    writer.WriteString(ver)
                    writer.WriteEndElement()
                    writer.WriteEndElement()
                    writer.WriteEndDocument()
                    writer.Close()
                Catch ex As Exception
                    MsgBox("Form1 " & ex.Message)
                End Try

                ' The form is closed before the installer starts, but the rest of this handler
                ' still runs.
                Me.Close()
                If runonce = True Then
                    Process.Start(appdatapath & "\setup.exe")
                    runonce = False
                End If
            End If
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub Form1_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
    End Sub

    'Downloads a file from the specified URL and saves it with the specified file path.
    '...url: i.e. http://www.myserver.com/files/document.doc
    '...destFile:  i.e. c:\temp\document.doc
    ' Optional username and password for basic authentication

    Public Sub DownloadFile(ByVal uri As String, ByVal destFile As String, Optional ByVal username As String = Nothing, Optional ByVal pwd As String = Nothing)
        Dim wc As New WebClient
        ' Credentials are set only when both the user name and the password are given.
        If username IsNot Nothing AndAlso pwd IsNot Nothing Then
            wc.Credentials = New NetworkCredential(username, pwd)
        End If

        ' Both handlers are attached to the client created here, so each call reports through this
        ' form's UpdateProgressBar and DownloadCompleted.
        AddHandler wc.DownloadFileCompleted, AddressOf DownloadCompleted
        wc.DownloadFileAsync(New Uri(uri), destFile)

        AddHandler wc.DownloadProgressChanged, AddressOf UpdateProgressBar
    End Sub

    Private Sub Button1_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim dia As DialogResult = MessageBox.Show("Are you sure you want to restart the download?", "Restart?", MessageBoxButtons.YesNo)
        If dia = Windows.Forms.DialogResult.Yes Then
            Me.Close()
            ' Starts a fresh copy of the updater, which repeats the whole download from the
            ' beginning.
            Process.Start(Application.StartupPath & "/Updater.exe")
        End If
    End Sub

End Class
