''' <summary>
''' Saves the backup settings as an XML file in the user's application-data folder, then registers a
''' daily scheduled task that runs BackupScheduler.exe from the program's own folder. Loading the
''' form preselects the first backup kind, which the click handler writes out. The settings file is
''' written before the task is created, and a failure while writing it ends the click before
''' schtasks runs. The form closes only when schtasks reports success.
''' </summary>
Public Class scheduler

    Private Sub scheduler_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Preselecting the first entry gives ComboBox1.Text a value, so kindofbackup has one even
        ' if the user never opens the list.
        ComboBox1.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Writes bkpsettings.xml with every element BackupScheduler reads, the kind of backup taken
    ''' from ComboBox1, then registers a daily run of BackupScheduler.exe at the chosen time with the
    ''' system's task scheduler (schtasks.exe, found on the PATH). /f replaces an earlier schedule.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            Dim writer As New System.Xml.XmlTextWriter(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\bkpsettings.xml", Nothing)
            ' True writes standalone="yes" into the XML declaration.
            writer.WriteStartDocument(True)
            writer.WriteStartElement("settings")
            writer.WriteElementString("imagesFolder", My.Settings.imagesFolder)
            writer.WriteElementString("serial", My.Settings.serial)
            writer.WriteElementString("accesscode", My.Settings.accesscode)
            writer.WriteElementString("applicationdatapath", My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData)
            writer.WriteElementString("localdatabaselocation", My.Settings.localdatabaselocation)
            writer.WriteElementString("backupdatabaselocation", My.Settings.backupdatabaselocation)
            writer.WriteElementString("kindofbackup", ComboBox1.Text)
            writer.WriteElementString("ftpusername", My.Settings.ftpusername)
            writer.WriteElementString("ftpsite", My.Settings.ftpsite)
            writer.WriteElementString("ftpfolder", My.Settings.ftpfolder)
            writer.WriteElementString("ftppassword", My.Settings.ftppassword)
            writer.WriteEndElement()
            writer.WriteEndDocument()
            writer.Close()
        Catch ex As Exception
            MsgBox("Scheduler " & ex.Message)
            ' Stops here so no task is registered when its settings file could not be written.
            Return
        End Try

        Try
            Dim schtasks As New Process
            schtasks.StartInfo.FileName = "schtasks.exe"
            ' HH:mm gives the 24-hour time for /st, so 9:05 PM becomes 21:05; the \" pairs keep
            ' the program path quoted inside the /tr value, so a startup folder containing spaces
            ' stays one path.
            schtasks.StartInfo.Arguments = "/create /f /tn ""ZenleLia Backup"" /sc daily /st " & DateTimePicker1.Value.ToString("HH:mm") & " /tr ""\""" & Application.StartupPath & "\BackupScheduler.exe\"""""
            schtasks.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
            schtasks.StartInfo.CreateNoWindow = True
            schtasks.Start()
            ' ExitCode can only be read once the process has ended.
            schtasks.WaitForExit()
            If schtasks.ExitCode = 0 Then
                MsgBox("The backup is scheduled every day at " & DateTimePicker1.Value.ToString("HH:mm"))
                Me.Close()
            Else
                MsgBox("The backup could not be scheduled")
            End If
        Catch ex As Exception
            MsgBox("Scheduler " & ex.Message)
        End Try
    End Sub
End Class
