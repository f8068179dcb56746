' Holds Form1's menu and timer handlers for backups, update checks and grid display. The grid's
' row height is fitted to the first visible row's content, saved in My.Settings and applied to
' every row. Backups need a passing login.authKey check. The update check compares the first line
' of a web file with the version element in version.xml. The detail-view handlers save the view
' choice and start tmrLVScroll so the rebuilt grid gets its row height again.
Imports System.IO
Imports System.Xml

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrLVScroll.Tick

        Try
            ' Fits the top visible row to its content and uses that height for all rows. For
            ' example, if that row grows to 44 pixels, 44 is saved and every row is set to 44.
            ' Nothing here stops the timer, so this repeats on each tick.
            DataGridView1.AutoResizeRow(DataGridView1.FirstDisplayedScrollingRowIndex)
            My.Settings.rowheight = DataGridView1.Rows(DataGridView1.FirstDisplayedScrollingRowIndex).Height
            My.Settings.Save()
            For i = 0 To DataGridView1.Rows.Count
                ' The per-row Try lets the loop go on to the next index when setting one row's
                ' height throws.
                Try
                    DataGridView1.Rows(i).Height = My.Settings.rowheight
                Catch ex As Exception

                End Try

            Next
        Catch ex As Exception

        End Try
    End Sub
    Private Sub PictureBox5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub GroupBox7_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' While editAsset's Button1 is enabled, the close is cancelled and AreyouSureForm1 is
        ' shown instead, so the form stays open.
        If editAsset.Button1.Enabled = True Then
            e.Cancel = True
            AreyouSureForm1.Show()
        Else
        End If

    End Sub

    Private Sub BackupNowToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackupNowToolStripMenuItem.Click
        ' The local zip backup runs only when the stored serial passes authKey. If zipfolders
        ' throws, the error text is shown instead of the success message.
        Dim ans As Boolean = login.authKey(My.Settings.serial, "<license-key-salt>")
        If ans = True Then
            Try
                options.zipfolders()
                MsgBox("Database backed up!")
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        Else
            MsgBox("Please enter your activation code")
        End If

        ' The online backup step runs regardless of how the local backup went. The setting must
        ' equal the exact string "yes", and the serial is checked again before uploading.
        ans = My.Settings.backuptointernet = "yes"
        If ans Then
            If login.authKey(My.Settings.serial, "<license-key-salt>") Then
                ' UploadProgress is brought to the front both before and after onlinebackup, so it
                ' stays on top once the upload call returns.
                UploadProgress.Show()
                UploadProgress.BringToFront()
                options.onlinebackup()
                UploadProgress.BringToFront()

            Else
                MsgBox("Please enter your activation code")
            End If
        End If
    End Sub

    Sub resizeGridrows()
    End Sub

    Private Sub ToolStripButton15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' Writes the paths, serial and access code into bkpsettings.xml under the user's
            ' application-data folder, then starts BackupScheduler.exe with the argument
            ' "database". The start sits outside the Try, so the scheduler launches even when
            ' writing the XML failed.
            Dim textwriter As New XmlTextWriter(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\bkpsettings.xml", Nothing)
            textwriter.WriteStartDocument(True)
            textwriter.WriteStartElement("settings")
            textwriter.WriteStartElement("imagesFolder")
            textwriter.WriteString(My.Settings.imagesFolder)
            textwriter.WriteEndElement()
            textwriter.WriteStartElement("serial")
            textwriter.WriteString(My.Settings.serial)
            textwriter.WriteEndElement()
            textwriter.WriteStartElement("accesscode")
            textwriter.WriteString(My.Settings.accesscode)
            textwriter.WriteEndElement()
            textwriter.WriteStartElement("applicationdatapath")
            textwriter.WriteString(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData)
            textwriter.WriteEndElement()
            textwriter.WriteStartElement("localdatabaselocation")
            textwriter.WriteString(My.Settings.localdatabaselocation)
            textwriter.WriteEndElement()
            textwriter.WriteStartElement("backupdatabaselocation")
            textwriter.WriteString(My.Settings.backupdatabaselocation)
            textwriter.WriteEndElement()
            textwriter.WriteEndElement()
            textwriter.WriteEndDocument()
            textwriter.Close()
        Catch ex As Exception
            MsgBox("Form1 " & ex.Message)
        End Try
        Process.Start(Application.StartupPath & "/BackupScheduler.exe", "database")
    End Sub

    Private Sub CheckForUpdatesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckForUpdatesToolStripMenuItem.Click
        ' The flag lets checkforupdates tell this manual check from other calls, so "No update
        ' available!" is only shown when the user asked.
        updateclicked = 1
        checkforupdates()
    End Sub


    Private Sub MoreDetailsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MoreDetailsToolStripMenuItem.Click
        ' The field and the saved setting are both set, so the choice applies now and after a
        ' restart. The timer is started again to resize the rebuilt rows.
        iconViewbool = "small"
        My.Settings.iconView = "small"
        My.Settings.Save()
        initializeGridviewheaders()
        tmrLVScroll.Start()
        treeclick(Nothing)
    End Sub
    Sub checkforupdates()
        Try
            Dim client As New Net.WebClient
            Dim str As String = ""
            Dim versionno As Integer = 1
            Dim webUrl As String = "http://updates.example/update.txt"
            Dim request As System.Net.WebRequest = System.Net.WebRequest.Create(webUrl)
            Dim response As Net.WebResponse = CType(request.GetResponse(), Net.HttpWebResponse)
            Dim reader As StreamReader = New StreamReader(response.GetResponseStream())
            ' Only the first line of the response is used as the server version.
            Dim UrlText As String = reader.ReadLine()
            response.Close() ' frees the connection: unclosed, a third check waits for one until it times out
            'UrlText now contains the first line of the webUrl file
            Dim xmlversion As String = ""
            Try
                Dim xmlreader As New XmlTextReader(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\version.xml")
                ' With no resolver, external resources referenced by version.xml are not fetched.
                xmlreader.XmlResolver = Nothing
                While xmlreader.Read()
                    If xmlreader.Name = "version" Then
                        xmlversion = xmlreader.ReadString
                    End If
                End While
            Catch ex As Exception
                ' If version.xml can't be read, xmlversion stays empty, so any non-empty server
                ' line counts as a new version.
                MsgBox(ex.Message)
            End Try


            ' The versions are compared as exact strings, so any difference offers an update. For
            ' example, server "1.2" against local "1.10" still prompts.
            If Not UrlText = xmlversion Then

                Dim result = MessageBox.Show("There is an update available. Do you want to download and install it?", "Update?", MessageBoxButtons.YesNo)

                If result = DialogResult.Yes Then
                    ' Me.Close raises FormClosing, which may cancel the close, but Updater.exe is
                    ' started either way.
                    Me.Close()
                    Process.Start(Application.StartupPath & "/Updater.exe")
                End If
            Else

                If updateclicked = 1 Then
                    MsgBox("No update available!")
                    updateclicked = 0
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub LessDetailsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LessDetailsToolStripMenuItem.Click
        iconViewbool = "large"
        My.Settings.iconView = "large"
        My.Settings.Save()
        initializeGridviewheaders()
        tmrLVScroll.Start()
        treeclick(Nothing)
    End Sub

    ''sorting values
    Private Sub ByCategoryToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ByCategoryToolStripMenuItem1.Click
        ' The five sort items act as a radio group: exactly one ends up checked. Only the check
        ' marks change here.
        ByIDToolStripMenuItem.Checked = False
        ByAssetNameToolStripMenuItem.Checked = False
        ByLocationToolStripMenuItem.Checked = False
        ByCategoryToolStripMenuItem1.Checked = True
        ByVendorToolStripMenuItem1.Checked = False


    End Sub

    Private Sub ByVendorToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ByVendorToolStripMenuItem1.Click
        ByIDToolStripMenuItem.Checked = False
        ByAssetNameToolStripMenuItem.Checked = False
        ByLocationToolStripMenuItem.Checked = False
        ByCategoryToolStripMenuItem1.Checked = False
        ByVendorToolStripMenuItem1.Checked = True
    End Sub
    Private Sub ToolStripButton15_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton15.Click
        ' This button only opens the options form.
        options.Show()
    End Sub
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork

    End Sub

    Private Sub GroupBox9_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

End Class
