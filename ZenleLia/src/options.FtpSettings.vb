' Saves the FTP connection details typed into the options form and writes a backup snapshot of
' those and other application settings to an XML file in the current user's application data
' folder. The values are first stored in My.Settings and saved, and the XML is then built by
' reading them back from My.Settings, so the file holds the same values, including the encrypted
' password. A link on the form opens the ExampleFTP form. The delegate's parameters describe one
' FTPS transfer step: client, action, local and remote names, bytes sent, optional total size and
' a ByRef cancel flag.
Imports AlexPilotti.FTPS.Client

Partial Public Class options
    Inherits System.Windows.Forms.Form

        'set up to allow update of the access to the FTP site through another thread to deal with visual studio updates preventing other updates
    Public Delegate Sub SetTextCallback(ByVal sender As FTPSClient, ByVal action As ETransferActions, ByVal localObjectName As String, ByVal remoteObjectName As String, ByVal fileTransmittedBytes As ULong, ByVal fileTransferSize As Nullable(Of ULong), ByRef cancel As Boolean)



    ''' <summary>
    ''' Settings must be assigned and saved before the XML is written, because the XML is filled
    ''' from My.Settings rather than from the text boxes.
    ''' </summary>
    Private Sub Button4_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        My.Settings.ftpusername = txtUsername.Text
        My.Settings.ftpsite = txtFtpsite.Text
        My.Settings.ftpfolder = txtFolder.Text
        ' Only the value returned by Encrypt is kept, so the plain text from the password box is
        ' never written to settings or to the XML.
        My.Settings.ftppassword = Encrypt(txtPassword.Text)
        My.Settings.Save()


        'save bkpsettings for next entry
        Try
            ' A Nothing encoding makes the writer use UTF-8, and opening by path replaces any
            ' earlier bkpsettings.xml with this snapshot.
            Dim writer As New System.Xml.XmlTextWriter(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\bkpsettings.xml", Nothing)
            ' The True argument writes standalone="yes" in the XML declaration.
            writer.WriteStartDocument(True)
            writer.WriteStartElement("settings")
            writer.WriteStartElement("imagesFolder")
            writer.WriteString(My.Settings.imagesFolder)
            writer.WriteEndElement()
            writer.WriteStartElement("serial")
            writer.WriteString(My.Settings.serial)
            writer.WriteEndElement()
            writer.WriteStartElement("accesscode")
            writer.WriteString(My.Settings.accesscode)
            writer.WriteEndElement()
            writer.WriteStartElement("applicationdatapath")
            ' Records the real folder path at save time instead of a stored setting.
            writer.WriteString(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData)
            writer.WriteEndElement()
            writer.WriteStartElement("localdatabaselocation")
            writer.WriteString(My.Settings.localdatabaselocation)
            writer.WriteEndElement()
            writer.WriteStartElement("backupdatabaselocation")
            writer.WriteString(My.Settings.backupdatabaselocation)
            writer.WriteEndElement()
            writer.WriteStartElement("kindofbackup")
            ' The backup kind comes from the checkbox state at the moment of the click, "online
            ' all" when checked and "local all" otherwise, not from any saved setting.
            If CheckBox2.Checked Then
                writer.WriteString("online all")
            Else
                writer.WriteString("local all")
            End If
            writer.WriteEndElement()
            writer.WriteStartElement("ftpusername")
            writer.WriteString(My.Settings.ftpusername)
            writer.WriteEndElement()
            writer.WriteStartElement("ftpsite")
            writer.WriteString(My.Settings.ftpsite)
            writer.WriteEndElement()
            writer.WriteStartElement("ftpfolder")
            writer.WriteString(My.Settings.ftpfolder)
            writer.WriteEndElement()
            writer.WriteStartElement("ftppassword")
            writer.WriteString(My.Settings.ftppassword)
            writer.WriteEndElement()
            ' Closes the root settings element opened before imagesFolder.
            writer.WriteEndElement()
            writer.WriteEndDocument()
            writer.Close()
        Catch ex As Exception
            ' A failure here only shows a message box; the settings saved above stay saved.
            MsgBox("Form1 " & ex.Message)
        End Try


    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)

    End Sub

    Private Sub LinkLabel1_LinkClicked_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Show opens the form without blocking, so this form stays usable.
        ExampleFTP.Show()
    End Sub
End Class
