' Renames an asset location and keeps its database rows, icon choice and folder in step. Button1
' changes the location and parent of matching asset rows, swaps the location's iconIndex row for
' one holding the chosen icon, renames the folder under the user's application data, and rebuilds
' the trees and icon lists on Form1, NewAsset and editAsset. It uses SQL Server when
' My.Settings.useserver is "yes" and the OLE DB database otherwise. Load preselects the stored
' icon. customlistviewicons rebuilds the icon list from built-in images plus files in the Icons
' folder, which Button3 adds to and Button4 deletes from.
Imports System.Data.SqlClient
Imports System.Data.OleDb

Public Class RenameEditAssetLocation
    Dim initPath, sPath, sConn As String
    Dim conn As New OleDbConnection
    Dim sqlconn As New SqlConnection
    Dim cmd As New OleDbCommand
    Dim sqlcmd As New SqlCommand
    Dim sqlda As New SqlDataAdapter
    Dim da As New OleDbDataAdapter
    ''' <summary>
    ''' Shared by every handler. Tables are added by name, and a second Add of the same name throws
    ''' and is swallowed, so later calls reuse the existing table and just clear it.
    ''' </summary>
    Dim ds As New DataSet
    Dim picscount As Integer
    ''' <summary>
    ''' Maps an ImageList1 index to the file it was loaded from. Only icons read from the Icons
    ''' folder get an entry, and it is sized to 100 slots by customlistviewicons.
    ''' </summary>
    Dim imagename() As String

    ''' <summary>
    ''' Order matters: database rows first, then the folder, then every tree is rebuilt, because the
    ''' folder path is built from editAsset's selected node while it still shows the old name.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim strRename As String
        Dim strNodeName As String
        Dim strCommand As String
        strRename = TextBox1.Text
        Try
            ' Nothing is renamed where the folder can't be: a root node (Trash) has no parent
            ' folder, and the parent may already hold a folder of the new name.
            If TextBox1.Text <> "" AndAlso My.Computer.FileSystem.DirectoryExists(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\" & editAsset.TreeView1.SelectedNode.Parent.FullPath & "\" & TextBox1.Text) AndAlso TextBox1.Text <> editAsset.strNode Then Exit Sub
        Catch ex As Exception
            Exit Sub
        End Try
        ' With an empty name no rows change, as the folder and the tree node keep their old names.
        If TextBox1.Text = "" Then

        ElseIf My.Settings.useserver = "yes" Then
            Try
                sqlconn = New SqlConnection(My.Settings.sqlserverconnectionstring)
                strNodeName = editAsset.strNode
                ' LIKE with the plain old name acts as an equality match, except that any % or _
                ' in the name work as wildcards.
                sqlcmd = New SqlCommand("update assets set location = @location, parentNode = @parentNode where location like @oldLocation", sqlconn)
                sqlcmd.Parameters.AddWithValue("@location", strRename)
                sqlcmd.Parameters.AddWithValue("@parentNode", editAsset.TreeView1.SelectedNode.Parent.Text)
                ' Substitutes an empty string when editAsset.strNode is Nothing.
                sqlcmd.Parameters.AddWithValue("@oldLocation", If(strNodeName, ""))
                sqlda.UpdateCommand = sqlcmd
                Try
                    ds.Tables.Add("iconIndex")
                Catch ex As Exception

                End Try
                ds.Tables("iconIndex").Clear()

                sqlcmd.Connection.Open()
                ' Runs the command directly. The adapter and the cleared table only hold it; no
                ' rows are filled or pushed from the DataSet.
                sqlda.UpdateCommand.ExecuteNonQuery()

                sqlcmd.Connection.Close()
            Catch ex As Exception
                ' The icon rows and the folder keep the old name, as the assets do.
                Exit Sub
            End Try

            ' Unlike the update, the delete and insert below are not in a Try, so a failure there
            ' escapes the handler and skips the folder rename and refresh.
            sqlconn = New SqlConnection(My.Settings.sqlserverconnectionstring)
            sqlcmd = New SqlCommand("DELETE FROM iconIndex WHERE location like @location", sqlconn)
            ' The old icon row is deleted under the old name before the new row is inserted under
            ' the new name.
            sqlcmd.Parameters.AddWithValue("@location", editAsset.strNode)
            sqlda.DeleteCommand = sqlcmd
            Try
                ds.Tables.Add("iconIndex")
            Catch ex As Exception

            End Try
            ds.Tables("iconIndex").Clear()

            sqlcmd.Connection.Open()
            sqlda.DeleteCommand.ExecuteNonQuery()

            sqlcmd.Connection.Close()

            sqlconn = New SqlConnection(My.Settings.sqlserverconnectionstring)
            sqlcmd = New SqlCommand("INSERT INTO iconIndex VALUES (@id, @iconIndex, @location)", sqlconn)
            ' A random value turned into text is used as the row id; a new one is drawn on each
            ' rename.
            sqlcmd.Parameters.AddWithValue("@id", CType(Rnd() + (Rnd() / Rnd()), String))
            ' The list position is stored as text; Load reads it back with CInt from column 1. With
            ' no icon selected, the location gets icon 0.
            sqlcmd.Parameters.AddWithValue("@iconIndex", If(ListView1.SelectedItems.Count = 0, "0", CType(ListView1.SelectedItems(0).Index, String)))
            sqlcmd.Parameters.AddWithValue("@location", TextBox1.Text)
            sqlda.InsertCommand = sqlcmd
            Try
                ds.Tables.Add("iconIndex")
            Catch ex As Exception

            End Try
            ds.Tables("iconIndex").Clear()

            sqlcmd.Connection.Open()
            sqlda.InsertCommand.ExecuteNonQuery()

            sqlcmd.Connection.Close()
        Else

            ' OLE DB parameters are positional "?" markers, so values must be added in the same
            ' order the markers appear in the SQL.
            sPath = initPath
            sConn = My.Settings.assetsdbConnectionString
            conn.ConnectionString = sConn
            cmd.Connection = conn
            cmd.CommandType = CommandType.Text
            Try
                strNodeName = editAsset.strNode
                ' Parent is read before the parameters are cleared, so a root node fails here and
                ' leaves cmd as it was.
                Dim parentText As String = editAsset.TreeView1.SelectedNode.Parent.Text
                cmd.CommandText = "update assets set location = ?, parentNode = ? where location like ?"
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("?", strRename)
                cmd.Parameters.AddWithValue("?", parentText)
                cmd.Parameters.AddWithValue("?", If(strNodeName, ""))

            Catch ex As Exception
                strNodeName = "*$#!"
            End Try
            da.UpdateCommand = cmd
            Try
                ds.Tables.Add("assets")
            Catch ex As Exception

            End Try
            ds.Tables("assets").Clear()

            ' Closing first means a connection left open by an earlier failure doesn't make Open
            ' throw; Close on a closed connection does nothing.
            conn.Close()
            conn.Open()
            da.UpdateCommand.ExecuteNonQuery()
            conn.Close()

            sPath = initPath
            sConn = My.Settings.assetsdbConnectionString
            strCommand = "DELETE FROM iconIndex WHERE location like ?"
            conn.ConnectionString = sConn
            cmd.Connection = conn
            cmd.CommandType = CommandType.Text
            cmd.CommandText = strCommand
            cmd.Parameters.Clear()
            cmd.Parameters.AddWithValue("?", editAsset.strNode)
            da.DeleteCommand = cmd
            Try
                ds.Tables.Add("iconIndex")
            Catch ex As Exception

            End Try
            ds.Tables("iconIndex").Clear()
            conn.Open()
            da.DeleteCommand.ExecuteNonQuery()
            conn.Close()
            ' Removes every table, so the Add of iconIndex below succeeds instead of hitting the
            ' duplicate-name error.
            ds.Tables.Clear()

            sPath = initPath
            sConn = My.Settings.assetsdbConnectionString
            Try
                Dim newId As String = CType(Rnd() + (Rnd() / Rnd()), String)
                Dim newIconIndex As String = If(ListView1.SelectedItems.Count = 0, "0", CType(ListView1.SelectedItems(0).Index, String))
                strCommand = "INSERT INTO iconIndex VALUES (?, ?, ?)"
                ' Parameters are filled before CommandText is switched to the insert further down;
                ' both must be set before ExecuteNonQuery.
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("?", newId)
                cmd.Parameters.AddWithValue("?", newIconIndex)
                cmd.Parameters.AddWithValue("?", TextBox1.Text)
            Catch ex As Exception

            End Try

            conn.ConnectionString = sConn
            cmd.Connection = conn
            cmd.CommandType = CommandType.Text
            cmd.CommandText = strCommand
            da.InsertCommand = cmd
            Try
                ds.Tables.Add("iconIndex")
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
            ds.Tables("iconIndex").Clear()
            conn.Open()
            da.InsertCommand.ExecuteNonQuery()
            conn.Close()
        End If

        strRename = TextBox1.Text
        If TextBox1.Text = "" Then

        Else
            Try
                ' RenameDirectory takes the full old path but only the new name, so the folder
                ' stays under the same parent.
                My.Computer.FileSystem.RenameDirectory(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\" & editAsset.TreeView1.SelectedNode.FullPath, strRename)
            Catch ex As Exception

            End Try

            Try
                ' Only Form1's node is renamed here; the Clear below discards it anyway when the
                ' tree is refilled.
                Form1.TreeView1.SelectedNode.Text = strRename
            Catch ex As Exception

            End Try

        End If
        ' Each form refills its tree from its own filltreeview, so all three show the new name.
        Form1.TreeView1.Nodes.Clear()
        Form1.filltreeview()
        NewAsset.TreeView1.Nodes.Clear()
        NewAsset.filltreeview()
        editAsset.TreeView1.Nodes.Clear()
        editAsset.filltreeview()
        ' Closing the form doesn't stop this handler; the icon lists below are still rebuilt.
        Me.Close()
        Form1.customlistviewicons()
        editAsset.customlistviewicons()
        NewAsset.customlistviewicons()
    End Sub

    Private Sub RenameEditAssetLocation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        For i = 0 To ImageList1.Images.Count - 1
            ' customlistviewicons below clears ListView1 and adds the same items again.
            ListView1.Items.Add("", i)
        Next
        customlistviewicons()
        Try
            If My.Settings.useserver = "yes" Then
                sqlconn = New SqlConnection(My.Settings.sqlserverconnectionstring)
                sqlcmd = New SqlCommand("select * from iconIndex where location like @location", sqlconn)
                ' The leading % matches any location ending in the name, e.g. "Lamps" also matches
                ' "Desk Lamps"; only the first row returned is used.
                sqlcmd.Parameters.AddWithValue("@location", "%" & editAsset.strNode)
                sqlda.SelectCommand = sqlcmd
                Try
                    ds.Tables.Add("iconIndex")
                Catch ex As Exception

                End Try
                ds.Tables("iconIndex").Clear()
                sqlcmd.Connection.Open()
                sqlda.SelectCommand.ExecuteNonQuery()
                sqlda.Fill(ds.Tables("iconIndex"))
                sqlcmd.Connection.Close()
            Else

                sPath = initPath
                sConn = My.Settings.assetsdbConnectionString
                conn.ConnectionString = sConn
                cmd.Connection = conn
                cmd.CommandType = CommandType.Text
                cmd.CommandText = "select * from iconIndex where location like ?"
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("?", "%" & editAsset.strNode)
                da.SelectCommand = cmd
                ' Not guarded like the server branch: if the table already existed, Add would
                ' throw to the outer Catch and no icon would be preselected.
                ds.Tables.Add("iconIndex")
                ds.Tables("iconIndex").Clear()
                conn.Open()
                da.SelectCommand.ExecuteNonQuery()
                da.Fill(ds.Tables("iconIndex"))
                conn.Close()
            End If

            Dim selection As Integer
            ' Column 1 is the icon index, as the insert stores id, iconIndex, location. With no
            ' matching row this throws, nothing is selected, and the text box is still filled
            ' below.
            selection = CInt(ds.Tables("iconIndex").Rows(0).Item(1).ToString)

            ListView1.Items(selection).Selected = True
            ListView1.Items(selection).BackColor = Color.Blue


        Catch ex As Exception

        End Try
        ' Outside the Try, so the current name appears even when the icon lookup fails.
        TextBox1.Text = editAsset.strNode
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged

    End Sub

    Private Sub ListView1_ItemSelectionChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles ListView1.ItemSelectionChanged
        Try
            ' Deselecting fires this with no item selected; SelectedItems(0) then throws and the
            ' preview keeps its last image.
            PictureBox1.Image = ImageList1.Images(ListView1.SelectedItems(0).Index)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Built-in images from NewLocation.OrginalList come first, then each file in the Icons folder.
    ''' E.g. 5 built-in images and 2 files give indices 5 and 6 to the files, recorded in
    ''' imagename(5) and imagename(6).
    ''' </summary>
    Sub customlistviewicons()
        ReDim imagename(99)
        Dim strFiles() As String
        Try
            ' Listed before ImageList1 is cleared, so a missing Icons folder leaves the current
            ' images in place.
            strFiles = System.IO.Directory.GetFiles(My.Settings.imagesFolder & "\Icons")
            ImageList1.Images.Clear()
            For Each img As Image In NewLocation.OrginalList.Images
                ImageList1.Images.Add(img)
            Next

            picscount = ImageList1.Images.Count
            For Each fil As String In strFiles

                Dim picfilestr As New System.IO.FileStream(fil, IO.FileMode.Open, IO.FileAccess.Read)
                Dim picimage As Image = Image.FromStream(picfilestr)

                ImageList1.Images.Add(picimage)
                picfilestr.Close()
                ' Filled after the image is added, so the slot matches that image's ImageList1
                ' index.
                imagename(picscount) = fil
                picscount = picscount + 1

            Next
        Catch ex As Exception

        End Try

        ' Runs even after a failure above, so the list shows whatever images did load.
        ListView1.Clear()
        Dim i As Integer
        For i = 0 To ImageList1.Images.Count - 1
            ListView1.Items.Add("", i)
        Next
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        ' The folder must exist before GetFiles below, which would throw otherwise.
        If My.Computer.FileSystem.DirectoryExists(My.Settings.imagesFolder & "\Icons") = False Then

            Try
                My.Computer.FileSystem.CreateDirectory(My.Settings.imagesFolder & "\Icons")
            Catch ex As Exception

            End Try

        End If
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim strFiles() As String = System.IO.Directory.GetFiles(My.Settings.imagesFolder & "\Icons")
            Dim filescount As Integer
            For Each btfil As String In strFiles

                ' The count of existing files becomes a name prefix, e.g. 3 files and "lamp.png"
                ' gives "3lamp.png". If that name already exists, the count goes up until it is free.
                filescount = filescount + 1

            Next
            While My.Computer.FileSystem.FileExists(My.Settings.imagesFolder & "\Icons\" & filescount & OpenFileDialog1.SafeFileName)
                filescount = filescount + 1
            End While
            Try
                My.Computer.FileSystem.CopyFile(OpenFileDialog1.FileName, My.Settings.imagesFolder & "\Icons\" & filescount & OpenFileDialog1.SafeFileName)
            Catch ex As Exception

            End Try

        End If
        ' Runs whether or not a file was chosen, so the list always reflects the folder.
        customlistviewicons()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim msgAnswer As Integer
        Dim index As Integer
        Try
            ' With nothing selected the index stays 0.
            index = ListView1.SelectedItems(0).ImageIndex
        Catch ex As Exception

        End Try

        msgAnswer = MsgBox("Are You Sure", vbYesNo, "DELETE")

        'if you clicked yes then delete
        If msgAnswer = vbYes Then
            Try
                ' Built-in images have no entry, and in VB Nothing = "" is True, so only icons
                ' loaded from the Icons folder can be deleted.
                If imagename(index) = "" Then

                Else
                    Try
                        ' The file goes to the recycle bin, and only error dialogs are shown.
                        FileIO.FileSystem.DeleteFile(imagename(index),
                     Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs,
                     Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin)

                        'REM Remove the image you deleted to reflect the change.'
                        ListView1.SelectedItems(0).Remove()
                        ImageList1.Images.RemoveAt(index)
                        PictureBox1.Image = Nothing
                        customlistviewicons()
                    Catch ex As Exception

                    End Try

                End If

            Catch ex As Exception

            End Try

        End If
        ' The other forms keep their own icon lists, so each rebuilds after a deletion or even
        ' after a cancelled prompt.
        Form1.customlistviewicons()
        editAsset.customlistviewicons()
        NewAsset.customlistviewicons()
    End Sub
End Class
