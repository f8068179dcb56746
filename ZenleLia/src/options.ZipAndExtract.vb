' Backs up and restores the program's data with the bundled 7za.exe, and reacts to transfer
' progress events from the network client. ZipFiles gathers the notes folder, the Locations folder
' and a copy of the database into the images folder, then packs the whole images folder into
' backupall.zip and copies it to the backup location. When a download reaches 100%,
' UpdateProgressBar2 runs the reverse: it unpacks the outer archive, then the inner notes and
' folders archives, moves the database into place, restarts the program and deletes the staged
' files. When an upload reaches 100%, UpdateProgressBar deletes the staged files.
Imports System.Data.OleDb
Imports System.IO
Imports System.Security.Cryptography
Imports ZenleLia.iWave.Pro
Imports System.ComponentModel
Imports Microsoft.Win32
Imports System.IO.Compression
Imports System.Net
Imports System.Net.Mime
Partial Public Class options
    Inherits System.Windows.Forms.Form

    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    ''' <summary>
    ''' Both progress handlers drive this bar, and each one starts its follow-up work when the bar's
    ''' Value reads exactly 100.
    ''' </summary>
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar

    Public user As String
    ''' <summary>
    ''' Handles download progress; only on the 100% event does it restore the downloaded backup, so
    ''' all of the restore work runs on the UI thread and blocks the form until 7za finishes.
    ''' </summary>
    Public Sub UpdateProgressBar2(ByVal sender As Object, ByVal e As System.Net.DownloadProgressChangedEventArgs)
        If Me.ProgressBar1.InvokeRequired Then
            ' Invoke calls this same method again on the control's thread, where InvokeRequired is
            ' False and the Else branch does the work.
            Me.ProgressBar1.Invoke(New System.Net.DownloadProgressChangedEventHandler(AddressOf UpdateProgressBar2), sender, e)
        Else
            ' Scales the percentage into the bar's range, for example Minimum 0, Maximum 100 and
            ' 37% give 0 + 100 * 37 / 100 = 37; the division yields a Double that is rounded when
            ' stored in the Integer.
            Dim iNewValue As Integer = Me.ProgressBar1.Minimum + ((Me.ProgressBar1.Maximum - ProgressBar1.Minimum) * e.ProgressPercentage / 100)
            Me.ProgressBar1.Value = iNewValue
            If ProgressBar1.Value = 100 Then
                Label14.Text = ""
                Button13.Enabled = True


                Dim i As Integer

                For i = 0 To Int(2000 * 450)

                Next


                Dim unzipIt As New Process
                ' backupall.zip, as ZipFiles builds it, holds notes.zip, folders.zip and
                ' assetsdb.mdb, so unpacking it into the images folder stages the inner archives
                ' that the steps below extract; database.zip is the fallback when no full backup
                ' was downloaded.
                If My.Computer.FileSystem.FileExists(My.Settings.imagesFolder & "\backupall.zip") = True Then

                    Try
                        ' x extracts with stored paths, -y answers every overwrite prompt with
                        ' yes, and -o, written with no space, sets the output folder; Start throws
                        ' if 7za.exe is not in the startup folder, and the Catch reports it.
                        unzipIt.StartInfo.FileName = Application.StartupPath + "\7za.exe"
                        unzipIt.StartInfo.Arguments = " x -y " & Chr(34) & My.Settings.imagesFolder & "\backupall.zip" & Chr(34) & " -o" & Chr(34) & My.Settings.imagesFolder & Chr(34) & " -pAhI314159265"


                        unzipIt.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
                        unzipIt.StartInfo.CreateNoWindow = True
                        unzipIt.Start()
                        ' 7za is waited for until it has extracted the whole archive.
                        unzipIt.WaitForExit()
                        unzipIt.Close()
                    Catch ex As Exception
                        MsgBox("Unzip: " & ex.Message)
                    End Try
                Else
                    unzipIt = New Process
                    Try
                        unzipIt.StartInfo.FileName = Application.StartupPath + "\7za.exe"
                        unzipIt.StartInfo.Arguments = " x -y " & Chr(34) & My.Settings.imagesFolder & "\database.zip" & Chr(34) & " -o" & Chr(34) & My.Settings.imagesFolder & Chr(34) & " -pAhI314159265"




                        unzipIt.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
                        unzipIt.StartInfo.CreateNoWindow = True
                        unzipIt.Start()
                        unzipIt.WaitForExit()
                        unzipIt.Close()
                    Catch ex As Exception
                        MsgBox("Database unzip: " & ex.Message)

                    End Try


                End If

                Try


                Catch ex As Exception
                    MsgBox(ex.Message)

                End Try

                Try


                Catch ex As Exception
                    MsgBox(ex.Message)

                End Try
                unzipIt = New Process
                Try
                    unzipIt.StartInfo.FileName = Application.StartupPath + "\7za.exe"
                    ' folders.zip was made from the Locations directory itself, so extracting it
                    ' into the user's application data folder recreates the Locations folder
                    ' there.
                    unzipIt.StartInfo.Arguments = "x -y " & Chr(34) & My.Settings.imagesFolder & "\folders.zip" & Chr(34) & " -o" & Chr(34) & My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & Chr(34) & " -pAhI314159265"


                    unzipIt.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
                    unzipIt.StartInfo.CreateNoWindow = True
                    unzipIt.Start()
                    unzipIt.WaitForExit()

                    unzipIt.Close()
                Catch ex As Exception
                    MsgBox("Unzip Folder: " & ex.Message)

                End Try


                unzipIt = New Process

                ' notes.zip holds only the contents of the notes folder (it was zipped from
                ' notes\*), so the folder has to exist as the extraction target.
                If My.Computer.FileSystem.DirectoryExists(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\notes") = False Then
                    Try
                        My.Computer.FileSystem.CreateDirectory(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\notes")
                    Catch ex As Exception

                    End Try
                End If

                Try
                    unzipIt.StartInfo.FileName = Application.StartupPath + "\7za.exe"
                    unzipIt.StartInfo.Arguments = "x -y " & Chr(34) & My.Settings.imagesFolder & "\notes.zip" & Chr(34) & " -o" & Chr(34) & My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\notes" & Chr(34) & " -pAhI314159265"


                    unzipIt.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
                    unzipIt.StartInfo.CreateNoWindow = True
                    unzipIt.Start()
                    unzipIt.WaitForExit()

                    unzipIt.Close()
                Catch ex As Exception

                End Try
                Dim i2 As Integer = MsgBoxResult.Yes
                If i2 = MsgBoxResult.Yes Then





                    Try
                        ' The old backup copy is removed before the restored database replaces the
                        ' local one.
                        My.Computer.FileSystem.DeleteFile(My.Settings.backupdatabaselocation & "\assetsdb.mdb")
                    Catch ex As Exception

                    End Try
                    Try
                        ' Overwrite is True, so the live database file at localdatabaselocation is
                        ' replaced by the extracted assetsdb.mdb.
                        My.Computer.FileSystem.MoveFile(My.Settings.imagesFolder & "\assetsdb.mdb", My.Settings.localdatabaselocation, True)
                    Catch ex As Exception

                    End Try
                    Try
                        FileIO.FileSystem.DeleteFile(My.Settings.backupdatabaselocation & "\assetsdb.mdb", Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently)
                    Catch ex As Exception

                    End Try
                    ' Application.Exit closes the forms and then returns, so a new instance is
                    ' started that opens the restored database, and the cleanup below still runs
                    ' in this process.
                    Application.Exit()
                    Process.Start(Application.ExecutablePath, "")
                Else
                    Dim i4 As Integer
                    For i4 = 0 To Int(2000000 * 450)
                        'Wait then Reconnect

                    Next
                    Try
                        Application.Exit()
                        'Wait then Reconnect
                        Process.Start(Application.ExecutablePath, "")
                    Catch ex As Exception

                    End Try
                End If



                Try
                    ' Both deletions share one Try, so if folders.zip cannot be deleted,
                    ' backupall.zip is left in place as well.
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
                Try
                    FileIO.FileSystem.DeleteFile(My.Settings.imagesFolder & "\assetsdb.mdb", Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently)
                Catch ex As Exception

                End Try
                Try
                    ' Removes the folder in the images folder named by the serial followed by the
                    ' access code, along with everything in it.
                    My.Computer.FileSystem.DeleteDirectory(My.Settings.imagesFolder & "\" & My.Settings.serial & My.Settings.accesscode, FileIO.DeleteDirectoryOption.DeleteAllContents)
                Catch ex As Exception

                End Try
                Label14.Text = ""

            End If

        End If
    End Sub
    ''' <summary>
    ''' Handles upload progress and mirrors it onto the UploadProgress form's bar; at 100% it
    ''' deletes the staged archives, user.config and the database copy from the images folder.
    ''' </summary>
    Public Sub UpdateProgressBar(ByVal sender As Object, ByVal e As System.Net.UploadProgressChangedEventArgs)

        If Me.ProgressBar1.InvokeRequired Then
            Try
                ' Marshals the call to the UI thread; any exception here, such as one from a
                ' closed form, is swallowed.
                Me.ProgressBar1.Invoke(New System.Net.UploadProgressChangedEventHandler(AddressOf UpdateProgressBar), sender, e)
                UploadProgress.ProgressBar1.Invoke(New System.Net.UploadProgressChangedEventHandler(AddressOf UpdateProgressBar), sender, e)
            Catch ex As Exception

            End Try
        Else
            Dim iNewValue As Integer = Me.ProgressBar1.Minimum + ((Me.ProgressBar1.Maximum - ProgressBar1.Minimum) * e.ProgressPercentage / 100)
            Me.ProgressBar1.Value = iNewValue
            Dim iNewValue2 As Integer = Me.ProgressBar1.Minimum + ((Me.ProgressBar1.Maximum - ProgressBar1.Minimum) * e.ProgressPercentage / 100)
            ' The second bar is given a value computed from this form's bar range, so both bars
            ' need the same range for the values to match.
            UploadProgress.ProgressBar1.Value = iNewValue2
            If ProgressBar1.Value = 100 Then
                Label14.Text = ""
                Button12.Enabled = True
                If My.Computer.FileSystem.FileExists(My.Settings.imagesFolder & "\database.zip") = True Then
                    Try
                        My.Computer.FileSystem.DeleteFile(My.Settings.imagesFolder & "\database.zip")
                    Catch ex As Exception

                    End Try
                End If
                If My.Computer.FileSystem.FileExists(My.Settings.imagesFolder & "\backupall.zip") = True Then
                    Try
                        My.Computer.FileSystem.DeleteFile(My.Settings.imagesFolder & "\backupall.zip")
                    Catch ex As Exception

                    End Try
                End If

                If My.Computer.FileSystem.FileExists(My.Settings.imagesFolder & "\user.config") = True Then
                    Try
                        My.Computer.FileSystem.DeleteFile(My.Settings.imagesFolder & "\user.config")
                    Catch ex As Exception

                    End Try
                End If
                If My.Computer.FileSystem.FileExists(My.Settings.imagesFolder & "\folders.zip") = True Then
                    Try
                        My.Computer.FileSystem.DeleteFile(My.Settings.imagesFolder & "\folders.zip")
                    Catch ex As Exception

                    End Try
                End If
                Try
                    My.Computer.FileSystem.DeleteFile(My.Settings.imagesFolder & "\assetsdb.mdb")

                Catch ex As Exception

                End Try
            End If
            Try
                ' The progress window is closed only once its own bar shows 100.
                If UploadProgress.ProgressBar1.Value = 100 Then
                    UploadProgress.Close()
                End If
            Catch ex As Exception

            End Try
        End If
    End Sub
    ''' <summary>
    ''' Writes the current My.Settings values to the user's settings store.
    ''' </summary>
    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        My.Settings.Save()
        MsgBox("Saved!")
    End Sub
    Private Sub BackgroundWorker2_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker2.RunWorkerCompleted

    End Sub
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted

    End Sub
    ''' <summary>
    ''' Builds backupall.zip in three 7za runs, and the order matters: notes.zip and folders.zip
    ''' must exist in the images folder before the last run picks them up through the wildcard.
    ''' </summary>
    Private Sub ZipFiles()

        ' 7za's "a" command adds to an archive that already exists, so the old archive is deleted
        ' first to keep stale entries out of the new backup.
        If My.Computer.FileSystem.FileExists(My.Settings.imagesFolder & "\backupall.zip") = True Then
            Try
                My.Computer.FileSystem.DeleteFile(My.Settings.imagesFolder & "\backupall.zip")
            Catch ex As Exception

            End Try
        End If
        If My.Computer.FileSystem.FileExists(My.Settings.imagesFolder & "\backupdatabase.zip") = True Then
            Try
                FileIO.FileSystem.DeleteFile(My.Settings.imagesFolder & "\backupdatabase.zip", FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently)
            Catch ex As Exception

            End Try
        End If
        Try
            ' Overwrite is True, so a copy left in the images folder is replaced by the current database.
            My.Computer.FileSystem.CopyFile(My.Settings.localdatabaselocation, My.Settings.imagesFolder & "\assetsdb.mdb", True)
        Catch ex As Exception

        End Try
        Dim locations2 As String = My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData
        Dim locations As String = locations2
        ' Points at the Locations folder under the user's application data folder; the zip step
        ' below archives this folder.
        locations = locations2 & "\Locations"
        If My.Computer.FileSystem.FileExists(My.Settings.imagesFolder & "\folders.zip") = True Then
            Try
                FileIO.FileSystem.DeleteFile(My.Settings.imagesFolder & "\folders.zip", FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently)
            Catch ex As Exception

            End Try
        End If
        locations2 = My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData
        locations = locations2
        locations = locations2 & "\Locations"


        Try

        Catch ex As Exception

        End Try
        Dim zipIt As New Process
        zipIt.StartInfo.FileName = Application.StartupPath + "\7za.exe"
        ' -tzip writes a zip archive, and notes\* adds the folder's contents without the notes
        ' folder itself, which is why the restore extracts into a notes folder.
        zipIt.StartInfo.Arguments = "a -tzip " & Chr(34) & My.Settings.imagesFolder & "\notes.zip" & Chr(34) & " " & Chr(34) & locations2 & "\notes\*" & Chr(34) & " -pAhI314159265"


        zipIt.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
        zipIt.StartInfo.CreateNoWindow = True
        zipIt.Start()
        zipIt.WaitForExit()
        zipIt.Close()
        zipIt = New Process
        zipIt.StartInfo.FileName = Application.StartupPath + "\7za.exe"
        zipIt.StartInfo.Arguments = "a -tzip " & Chr(34) & My.Settings.imagesFolder & "\folders.zip" & Chr(34) & " " & Chr(34) & locations & Chr(34) & " -pAhI314159265" 'backup file



        zipIt.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
        zipIt.StartInfo.CreateNoWindow = True
        zipIt.Start()
        zipIt.WaitForExit()
        zipIt.Close()

        Try

        Catch ex As Exception

        End Try
        zipIt = New Process
        zipIt.StartInfo.FileName = Application.StartupPath + "\7za.exe"
        ' The wildcard takes everything in the images folder, including notes.zip, folders.zip and
        ' assetsdb.mdb made just above.
        zipIt.StartInfo.Arguments = "a -tzip " & Chr(34) & My.Settings.imagesFolder & "\backupall.zip" & Chr(34) & " " & Chr(34) & My.Settings.imagesFolder & "\*" & Chr(34) & " -pAhI314159265"


        zipIt.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
        zipIt.StartInfo.CreateNoWindow = True
        zipIt.Start()
        zipIt.WaitForExit()
        zipIt.Close()

        Try
            ' Overwrite is True, so the previous backup at backupdatabaselocation is replaced.
            My.Computer.FileSystem.CopyFile(My.Settings.imagesFolder & "\backupall.zip", My.Settings.backupdatabaselocation & "\backupall.zip", True)

        Catch ex As Exception
            ' The caller shows the error in place of its "Backed Up!!!".
            Throw
        End Try
        Try
            ' The intermediate files are removed from the images folder after they have been
            ' packed into backupall.zip.
            FileIO.FileSystem.DeleteFile(My.Settings.imagesFolder & "\notes.zip", FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently)
        Catch ex As Exception

        End Try
        Try
            FileIO.FileSystem.DeleteFile(My.Settings.imagesFolder & "\folders.zip", FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently)
        Catch ex As Exception

        End Try
        Try
            FileIO.FileSystem.DeleteFile(My.Settings.imagesFolder & "\assetsdb.mdb", FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently)

        Catch ex As Exception

        End Try
        ' The comparison is case sensitive, so only the exact value "no" removes the
        ' serial-and-access-code zip; any other value keeps it.
        If My.Settings.backuptointernet = "no" Then
            Try
                FileIO.FileSystem.DeleteFile(My.Settings.imagesFolder & "\" & My.Settings.serial & My.Settings.accesscode & ".zip", FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently)
            Catch ex As Exception

            End Try
        End If

    End Sub
    ''' <summary>
    ''' Adds one file to an open System.IO.Packaging package as a part at the package root, with
    ''' maximum compression; the whole file is read into memory first.
    ''' </summary>
    Private Sub AddToArchive(ByVal zip As System.IO.Packaging.Package, ByVal fileToAdd As String)
        ' Spaces are replaced across the whole path before the name is taken, so "C:\My Files\a
        ' b.mdb" becomes the part URI "/a_b.mdb"; two files whose names match after this
        ' replacement would map to the same part URI, and CreatePart throws for a part that
        ' already exists.
        Dim uriFileName As String = fileToAdd.Replace(" ", "_")
        Dim zipUri As String = "/" + IO.Path.GetFileName(uriFileName)

        Dim partUri As New Uri(zipUri, UriKind.Relative)
        Dim contentType As String = _
         MediaTypeNames.Application.Zip

        ' The Part represents the compressed file in  
        ' the zip package 
        Dim pkgPart As System.IO.Packaging. _
            PackagePart = zip.CreatePart(partUri, _
            contentType, _
            System.IO.Packaging. _
            CompressionOption.Maximum)

        ' Read the file into a byte array 
        Dim bites As Byte() = File.ReadAllBytes(fileToAdd)

        ' Compress and write the bytes to the zipPart 
        pkgPart.GetStream().Write(bites, _
                                  0, bites.Length)
    End Sub
    ''' <summary>
    ''' Runs the backup on the UI thread, so the form does not respond until every 7za run and file
    ''' copy has finished.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ZipFiles()

    End Sub
    Public Sub ExtractArchive(ByVal zipFilename As String, ByVal ExtractDir As String)

    End Sub


    Private Sub TabPage2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
