' Creates a new location as a folder under the user's data folders and records it, with a chosen
' icon index, in the iconIndex table, either on SQL Server or through OLE DB depending on the
' useserver setting. customlistviewicons builds the icon list from the built-in OrginalList images
' followed by each readable image in the Icons folder, so a ListView item's index equals its
' ImageList1 index. Button3 copies a picked image into that folder and Button4 deletes one, and
' each rebuilds the list. Saving or deleting then refreshes the tree views and icon lists of
' Form1, NewAsset and editAsset.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Public Class NewLocation
    Dim initPath As String
    Private sPath As String
    Private sConn As String
    Private picscount As Integer
    ''' <summary>
    ''' Maps an ImageList1 index to the file the image was loaded from; slots for built-in images
    ''' hold no path, which Button4 relies on to leave them alone.
    ''' </summary>
    Dim imagename() As String

    Private Sub NewLocation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        customlistviewicons()

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim cn As New OleDbConnection
        Dim cn1 As New SqlConnection
        Dim cmd As New OleDbCommand
        Dim cmd1 As New SqlCommand
        Dim da1 As New SqlDataAdapter
        Dim objDataAdapter As New OleDbDataAdapter
        Dim objDataSet As New DataSet
        Dim ic As Integer
        ' This local hides the field of the same name; it stays empty if focusedWindow matches
        ' none of the three form names below.
        Dim initPath As String = ""

        If My.Settings.focusedWindow = "form1" Then
            ' With no selected node SelectedNode is Nothing and FullPath throws, so the catch
            ' falls back to Locations; this branch uses application data, while the two below use
            ' the userfolder setting.
            Try
                initPath = My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData + "\" + Form1.TreeView1.SelectedNode.FullPath

            Catch ex As Exception
                initPath = My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData + "\" + "Locations"
            End Try
        End If
        If My.Settings.focusedWindow = "editAsset" Then
            Try
                initPath = My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData + "\" + editAsset.TreeView1.SelectedNode.FullPath

            Catch ex As Exception
                initPath = My.Settings.userfolder + "\" + "Locations"
            End Try

        End If
        If My.Settings.focusedWindow = "newAsset" Then
            Try
                initPath = My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData + "\" + NewAsset.TreeView1.SelectedNode.FullPath

            Catch ex As Exception
                initPath = My.Settings.userfolder + "\" + "Locations"
            End Try
        End If
        Try
            If initPath = "Locations" Then
                initPath = My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData + "\" + "Locations"
            End If
            ' FullPath joins node texts with the tree's separator, so node Locations\Office and
            ' TextBox1 text Lab give ...\Locations\Office\Lab. A failure here is only shown, and
            ' the database insert still runs.
            My.Computer.FileSystem.CreateDirectory(initPath + "\" + TextBox1.Text)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Try
            ' With no icon selected SelectedItems(0) throws, and index 0, the first image in the
            ' list, is stored.
            ic = ListView1.SelectedItems(0).Index
        Catch ex As Exception
            ic = 0
        End Try
        If My.Settings.useserver = "yes" Then
            cn1 = New SqlConnection(My.Settings.sqlserverconnectionstring)
            ' The insert is positional, so the values must follow the table's column order. The
            ' location name is a parameter; the first value is CInt(Rnd() + Rnd()), a sum in [0,
            ' 2) that rounds to 0, 1 or 2.
            cmd1 = New SqlCommand("INSERT INTO iconIndex VALUES ('" & CInt(Rnd() + Rnd()) & "', '" & ic & "', @location)", cn1)
            cmd1.Parameters.AddWithValue("@location", TextBox1.Text)
            da1.InsertCommand = cmd1
            Try
                objDataSet.Tables.Add("iconIndex")
            Catch ex As Exception

            End Try
            objDataSet.Tables("iconIndex").Clear()
            Try
                ' Finally closes the connection even if the insert throws, but the exception still
                ' leaves this handler, so the refresh and Close below are skipped.
                cmd1.Connection.Open()
                da1.InsertCommand.ExecuteNonQuery()
            Finally
                cmd1.Connection.Close()
            End Try
        Else
            Dim strSQL As String
            sPath = Me.initPath
            sConn = My.Settings.assetsdbConnectionString
            ' Division binds first, so this is Rnd() + (Rnd() / Rnd()). OLE DB matches ?
            ' placeholders by position, so only the parameter's order matters, not its name.
            strSQL = "INSERT INTO iconIndex VALUES ('" & Rnd() + Rnd() / Rnd() & "', '" & ic & "', ?)"
            cn.ConnectionString = sConn
            cmd.Connection = cn
            cmd.CommandType = CommandType.Text
            cmd.CommandText = strSQL
            cmd.Parameters.AddWithValue("?", TextBox1.Text)
            objDataAdapter.InsertCommand = cmd

            Try
                objDataSet.Tables.Add("iconIndex")
            Catch ex As Exception

            End Try
            objDataSet.Tables("iconIndex").Clear()
            Try
                cn.Open()
                objDataAdapter.InsertCommand.ExecuteNonQuery()
            Finally
                cn.Close()
            End Try
        End If

        ' Each tree is emptied before filltreeview so the rebuild starts clean and shows the new
        ' folder.
        Form1.TreeView1.Nodes.Clear()
        Form1.filltreeview()
        NewAsset.TreeView1.Nodes.Clear()
        NewAsset.filltreeview()
        editAsset.TreeView1.Nodes.Clear()
        editAsset.filltreeview()
        Me.Close()
        ' These calls still run after Close because they follow it in the same handler.
        Form1.customlistviewicons()
        NewAsset.customlistviewicons()
        editAsset.customlistviewicons()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged


    End Sub

    Private Sub ListView1_ItemSelectionChanged(sender As Object, e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles ListView1.ItemSelectionChanged
        Try
            ' When the selection is cleared SelectedItems is empty, the index throws, and the
            ' preview keeps its last image.
            PictureBox1.Image = ImageList1.Images(ListView1.SelectedItems(0).Index)
        Catch ex As Exception

        End Try

    End Sub

    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click

        If Not My.Computer.FileSystem.DirectoryExists((My.Settings.imagesFolder + "\Icons")) Then
            Try
                My.Computer.FileSystem.CreateDirectory((My.Settings.imagesFolder + "\Icons"))
            Catch ex As Exception
            End Try
        End If

        If OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then

            Dim sa As String()
            sa = System.IO.Directory.GetFiles((My.Settings.imagesFolder + "\Icons"))
            Dim val As Integer
            For Each s As String In sa
                val += 1
            Next
            ' The copy is named with a number prefix, starting at the folder's file count: with 3
            ' files present, pic.png becomes 3pic.png, or 4pic.png if 3pic.png exists.
            While My.Computer.FileSystem.FileExists(My.Settings.imagesFolder + "\Icons" + "\" & val & OpenFileDialog1.SafeFileName)
                val += 1
            End While
            Try
                My.Computer.FileSystem.CopyFile(OpenFileDialog1.FileName, (My.Settings.imagesFolder + "\Icons" + "\" & val & OpenFileDialog1.SafeFileName))
            Catch ex As Exception

            End Try
        End If

        customlistviewicons()

    End Sub
    ''' <summary>
    ''' Built-in images go first, so custom icons start at picscount, the built-in count. Each file
    ''' that decodes is added and its path stored at the same index in imagename. A file that fails
    ''' to load is skipped without advancing picscount, which keeps the two aligned.
    ''' </summary>
    Sub customlistviewicons()
        Dim x As Integer
        ReDim imagename(99)

        Try

            Dim filescount As String()
            filescount = System.IO.Directory.GetFiles(My.Settings.imagesFolder + "\Icons")
            ImageList1.Images.Clear()

            For Each img As Image In OrginalList.Images
                ImageList1.Images.Add(img)
            Next img
            picscount = ImageList1.Images.Count
            Dim strle As String
            For Each strle In filescount
                Dim fs As New System.IO.FileStream(strle, IO.FileMode.Open, IO.FileAccess.Read)
                Try
                    Dim img As Image = Image.FromStream(fs)

                    ImageList1.Images.Add(img)
                    imagename(picscount) = strle
                    picscount = picscount + 1
                Catch ex As Exception
                Finally
                    fs.Close()
                End Try

            Next
        Catch ex As Exception

        End Try

        ListView1.Clear()

        For x = 0 To ImageList1.Images.Count - 1

            ' Blank text and image index x make each item's index match its image's index.
            ListView1.Items.Add("", x)

        Next x
    End Sub

    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        Dim img As Integer
        Dim ques As Integer
        Try

            ' With nothing selected img stays 0; when OrginalList has images, that slot has no
            ' path, so nothing is deleted.
            img = ListView1.SelectedItems(0).ImageIndex


        Catch ex As Exception

        End Try


        ques = MsgBox("Are You Sure", MsgBoxStyle.YesNo, "DELETE")

        If ques = vbYes Then
            Try

                If imagename(img) <> "" Then

                    Try
                        FileIO.FileSystem.DeleteFile(imagename(img), Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin)
                        ListView1.SelectedItems(0).Remove()
                        ImageList1.Images.RemoveAt(img)
                        PictureBox1.Image = Nothing
                        ' Rebuilding from disk re-indexes the custom icons that followed the
                        ' deleted one.
                        customlistviewicons()
                    Catch ex As Exception

                    End Try

                End If


            Catch ex As Exception

            End Try

        End If
        ' The other forms' icon lists refresh whether or not a file was deleted.
        Form1.customlistviewicons()
        editAsset.customlistviewicons()
        NewAsset.customlistviewicons()
    End Sub
End Class
