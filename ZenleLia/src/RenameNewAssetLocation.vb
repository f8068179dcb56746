' Lets the user rename the asset location selected in NewAsset's tree and choose the icon shown
' for it. On load, the icon list is built from NewLocation's built-in images plus each file in the
' Icons folder, and the location's current icon, read from the iconIndex table, is highlighted.
' Confirming updates the assets rows, replaces the location's iconIndex row, renames its folder
' under the user's application data, and refills the trees and icon lists of Form1, NewAsset and
' editAsset. Each database step goes either to SQL Server or to the OleDb database, chosen by the
' useserver setting. Icons can also be added, or sent to the recycle bin.
Imports System.IO
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports Microsoft.VisualBasic.FileIO


Public Class RenameNewAssetLocation
    'sql connection strings
    Dim initPath As String
    Dim sPath As String
    Dim sConn As String
    ''' <summary>
    ''' The OleDb connection, command and adapter are reused by every OleDb step, so each step
    ''' resets the connection string, text and parameters before it runs; the SQL Server connection
    ''' and command are replaced with new objects at each step.
    ''' </summary>
    Dim conn As New OleDb.OleDbConnection
    Dim sqlconn As New SqlClient.SqlConnection
    Dim cmd As New OleDb.OleDbCommand
    Dim sqlcmd As New SqlClient.SqlCommand
    Dim sqlda As New SqlClient.SqlDataAdapter
    Dim da As New OleDb.OleDbDataAdapter
    Dim ds As New DataSet

    'icons initial settings
    Dim picscount As Integer
    ''' <summary>
    ''' Maps an ImageList1 index to the file its image was loaded from. Built-in images leave their
    ''' entries unset, which is how Button4 tells them apart from deletable icons.
    ''' </summary>
    Dim imagename() As String

 
    Private Sub RenameNewAssetLocation_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        'add null icons
        For i As Integer = 0 To ImageList1.Images.Count - 1
            ' customlistviewicons below clears the list and adds its own items, replacing these.
            ListView1.Items.Add("", i)

        Next
        customlistviewicons()
        'get current selected location's icon
        Try
            If My.Settings.useserver = "yes" Then
                sqlconn = New SqlClient.SqlConnection(My.Settings.sqlserverconnectionstring)
                ' The leading "%" matches any location ending with the node text: with "Shelf",
                ' rows for both "Shelf" and "Top Shelf" match, and the first row filled decides
                ' the icon.
                sqlcmd = New SqlClient.SqlCommand("select * from iconIndex where location like @location", sqlconn)
                sqlcmd.Parameters.AddWithValue("@location", "%" & NewAsset.strNode)
                sqlda.SelectCommand = sqlcmd
                Try
                    ' Adding a table whose name already exists throws, so the catch lets a table
                    ' left from an earlier step be reused.
                    ds.Tables.Add("iconIndex")
                Catch ex As Exception

                End Try

                ds.Tables("iconIndex").Clear()
                sqlcmd.Connection.Open()

                sqlda.SelectCommand.ExecuteNonQuery()
                ' Fill uses the connection already opened, so it is left open and closed on the
                ' next line.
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
                ' OleDb parameters are positional, so the single "?" takes this value by order,
                ' not by name.
                cmd.Parameters.AddWithValue("?", "%" & NewAsset.strNode)
                da.SelectCommand = cmd
                ds.Tables.Add("iconIndex")
                ds.Tables("iconIndex").Clear()
                conn.Open()

                da.SelectCommand.ExecuteNonQuery()
                da.Fill(ds.Tables("iconIndex"))
                conn.Close()
            End If
           
            ' Column 1 holds the icon index, matching the insert order (id, icon index, location).
            ' A row of ("0.7", "5", "Kitchen") highlights item 5. With no row, Rows(0) throws and
            ' nothing is highlighted, but the text box is still filled.
            Dim index As Integer = ds.Tables("iconIndex").Rows(0).Item(1).ToString()
            ListView1.Items(index).Selected = True
            ListView1.Items(index).BackColor = Drawing.Color.Blue
        Catch ex As Exception

        End Try
        ' Outside the Try, so the current name is shown even when the icon lookup fails.
        TextBox1.Text = NewAsset.strNode
       


    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Dim newname As String = TextBox1.Text
        Dim sstr As String

        Try
            ' Nothing is renamed where the folder can't be: a root node (Trash) has no parent
            ' folder, and the parent may already hold a folder of the new name.
            If TextBox1.Text <> "" AndAlso My.Computer.FileSystem.DirectoryExists(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\" & NewAsset.TreeView1.SelectedNode.Parent.FullPath & "\" & TextBox1.Text) AndAlso TextBox1.Text <> NewAsset.strNode Then Exit Sub
        Catch ex As Exception
            Exit Sub
        End Try
        

        ' With an empty name no rows change, as the folder and the tree node keep their old names.
        If TextBox1.Text = "" Then

        ElseIf My.Settings.useserver = "yes" Then
            Try


                sqlconn = New SqlClient.SqlConnection(My.Settings.sqlserverconnectionstring)

                sstr = NewAsset.strnode
                sqlcmd = New SqlClient.SqlCommand("update assets set location = @newname, parentNode = @parentNode where location like @location", sqlconn)
                sqlcmd.Parameters.AddWithValue("@newname", newname)
                ' Only reached for nodes with a parent, because the check above exits for a root
                ' node whenever a name is given.
                sqlcmd.Parameters.AddWithValue("@parentNode", NewAsset.TreeView1.SelectedNode.Parent.Text)
                ' With no leading "%" this LIKE matches only the exact old name, while the
                ' iconIndex select matches any location ending with the node text.
                sqlcmd.Parameters.AddWithValue("@location", If(sstr, ""))
                sqlda.UpdateCommand = sqlcmd

                Try
                    ds.Tables.Add("iconIndex")
                Catch ex As Exception

                End Try

                ds.Tables("iconIndex").Clear()
                sqlcmd.Connection.Open()

                sqlda.UpdateCommand.ExecuteNonQuery()
                sqlcmd.Connection.Close()
            Catch ex As Exception
                ' The icon rows and the folder keep the old name, as the assets do.
                Exit Sub
            End Try

            '''''''''''''''
            sqlconn = New SqlClient.SqlConnection(My.Settings.sqlserverconnectionstring)
            ' The old location's icon rows are removed before one row for the new name is
            ' inserted, so the location keeps a single icon row.
            sqlcmd = New SqlClient.SqlCommand("DELETE FROM iconIndex WHERE location like @location", sqlconn)
            sqlcmd.Parameters.AddWithValue("@location", NewAsset.strNode)
            sqlda.DeleteCommand = sqlcmd

            Try
                ds.Tables.Add("iconIndex")
            Catch ex As Exception

            End Try

            ds.Tables("iconIndex").Clear()
            sqlcmd.Connection.Open()

            sqlda.DeleteCommand.ExecuteNonQuery()
            sqlcmd.Connection.Close()


            sqlconn = New SqlClient.SqlConnection(My.Settings.sqlserverconnectionstring)
            sqlcmd = New SqlClient.SqlCommand("INSERT INTO iconIndex VALUES (@id, @iconindex, @location)", sqlconn)
            ' The row id is a random number written as text; nothing in this form reads it back.
            sqlcmd.Parameters.AddWithValue("@id", CStr(Rnd() + (Rnd() / Rnd())))
            ' With no icon selected, the location gets icon 0.
            sqlcmd.Parameters.AddWithValue("@iconindex", If(ListView1.SelectedItems.Count = 0, "0", CStr(ListView1.SelectedItems(0).Index)))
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
            sPath = initPath
            sConn = My.Settings.assetsdbConnectionString
            conn.ConnectionString = sConn

            cmd.Connection = conn
            cmd.CommandType = CommandType.Text

            Try
                sstr = NewAsset.strnode
                cmd.Parameters.Clear()
                ' The three "?" values must be added in the order they appear in the update: new
                ' name, parent text, old name.
                cmd.Parameters.AddWithValue("?", newname)
                cmd.Parameters.AddWithValue("?", NewAsset.TreeView1.SelectedNode.Parent.Text)
                cmd.Parameters.AddWithValue("?", If(sstr, ""))
                cmd.CommandText = "update assets set location = ?, parentNode = ? where location like ?"
            Catch ex As Exception
                sstr = "*$#!"

            End Try


            da.UpdateCommand = cmd
            Try
                ds.Tables.Add("assets")
            Catch ex As Exception

            End Try

            ds.Tables("assets").Clear()
            ' Close comes first because Open throws on a connection that is already open, and this
            ' connection is shared with the earlier steps.
            conn.Close()
            conn.Open()

            da.UpdateCommand.ExecuteNonQuery()
            conn.Close()

            Dim dstr As String

            sPath = initPath
            sConn = My.Settings.assetsdbConnectionString
            dstr = "DELETE FROM iconIndex WHERE location like ?"
            cmd.Parameters.Clear()
            cmd.Parameters.AddWithValue("?", NewAsset.strNode)
            conn.ConnectionString = sConn

            cmd.Connection = conn
            cmd.CommandType = CommandType.Text
            cmd.CommandText = dstr
            da.DeleteCommand = cmd
            Try
                ds.Tables.Add("iconIndex")
            Catch ex As Exception

            End Try

            ds.Tables("iconIndex").Clear()
            conn.Open()

            da.DeleteCommand.ExecuteNonQuery()
            conn.Close()

            ' All tables are dropped here, so the Add below creates a fresh iconIndex table.
            ds.Tables.Clear()

            sPath = initPath
            sConn = My.Settings.assetsdbConnectionString
            dstr = "INSERT INTO iconIndex VALUES (?, ?, ?)"
            cmd.Parameters.Clear()
            ' Values follow the column order of iconIndex: id, icon index, location; with no icon
            ' selected the index is "0".
            cmd.Parameters.AddWithValue("?", CStr(Rnd() + (Rnd() / Rnd())))
            cmd.Parameters.AddWithValue("?", If(ListView1.SelectedItems.Count = 0, "0", CStr(ListView1.SelectedItems(0).Index)))
            cmd.Parameters.AddWithValue("?", TextBox1.Text)
            conn.ConnectionString = sConn
            cmd.Connection = conn
            cmd.CommandType = CommandType.Text
            cmd.CommandText = dstr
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

        newname = TextBox1.Text

        If TextBox1.Text <> "" Then
            Try
                ' The folder path is built from the NewAsset node's full path, which still holds
                ' the old name, and the folder is renamed in place. A missing folder or a rename
                ' that fails is ignored, so the database may hold the new name while the folder
                ' keeps the old one.
                My.Computer.FileSystem.RenameDirectory(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\" & NewAsset.TreeView1.SelectedNode.FullPath, newname)
            Catch ex As Exception

            End Try

            Try

                Form1.TreeView1.SelectedNode.Text = newname
            Catch ex As Exception

            End Try
        End If

        ' All three trees are rebuilt so each one shows the new name.
        Form1.TreeView1.Nodes.Clear()
        Form1.filltreeview()

        NewAsset.TreeView1.Nodes.Clear()
        NewAsset.filltreeview()

        editAsset.TreeView1.Nodes.Clear()
        editAsset.filltreeview()

        Me.Close()
        ' These run after Close returns, refreshing the other forms' icon lists with any icons
        ' added or removed here.
        Form1.customlistviewicons()
        editAsset.customlistviewicons()
        NewAsset.customlistviewicons()
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub ListView1_ItemSelectionChanged(sender As System.Object, e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles ListView1.ItemSelectionChanged
        Try
            ' When the selection is cleared, SelectedItems(0) throws and the preview keeps the
            ' last image.
            PictureBox1.Image = ImageList1.Images(ListView1.SelectedItems(0).Index)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        If Not My.Computer.FileSystem.DirectoryExists(My.Settings.imagesFolder & "\Icons") Then
            Try
                My.Computer.FileSystem.CreateDirectory(My.Settings.imagesFolder & "\Icons")
            Catch ex As Exception

            End Try

        End If
        ' Open the dialog box to search for and select your images.
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Counting the files gives the starting prefix for the copied file's name.
            Dim Files() As String = Directory.GetFiles(My.Settings.imagesFolder & "\Icons")

            Dim i As Integer
            For Each fileName In Files
                i = i + 1
            Next
            While My.Computer.FileSystem.FileExists(My.Settings.imagesFolder + "\Icons\" + CStr(i) + OpenFileDialog1.SafeFileName)
                i = i + 1
            End While

            Try
                ' The file-count prefix keeps two picks of the same file apart. With 3 files
                ' present, "cup.png" is copied as "3cup.png". If that name already exists, the
                ' count goes up until it is free.
                My.Computer.FileSystem.CopyFile(OpenFileDialog1.FileName, My.Settings.imagesFolder + "\Icons\" + CStr(i) + OpenFileDialog1.SafeFileName)

            Catch ex As Exception

            End Try


        End If
        customlistviewicons()

    End Sub

    Sub customlistviewicons()
        Dim imgarray() As String

        ' The map holds 100 entries (0 to 99). Once picscount reaches 100, the assignment below
        ' throws, the catch ends the loop, and the remaining files are not loaded.
        ReDim imagename(99)
        Try


            imgarray = Directory.GetFiles(My.Settings.imagesFolder + "\Icons")

            ImageList1.Images.Clear()

            ' Built-in images come first, so file icons start at the index equal to the built-in
            ' count; with 8 built-ins, the first file becomes index 8.
            For Each img As Image In NewLocation.OrginalList.Images
                ImageList1.Images.Add(img)

            Next
            picscount = ImageList1.Images.Count

            For Each imageFile In imgarray

                ' Create an Image object from the image file.
                Dim objFile As New System.IO.FileStream(imageFile, IO.FileMode.Open, IO.FileAccess.Read)
                Dim objImage As System.Drawing.Image = System.Drawing.Image.FromStream(objFile)

                ' Add the image to the ImageList.
                ImageList1.Images.Add(objImage)

                objFile.Close()


                ' Recorded under the index the image just got in ImageList1, so Button4 can find
                ' the file from a list item's image index.
                imagename(picscount) = imageFile

                picscount = picscount + 1


            Next
        Catch ex As Exception

        End Try

        ' Clear also removes columns; one unlabeled item per image is then added, with item index
        ' equal to image index.
        ListView1.Clear()
        For i As Integer = 0 To ImageList1.Images.Count - 1
            ListView1.Items.Add("", i)

        Next
    End Sub


    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        Dim imageindex As Integer
        Try
            ' With nothing selected the index stays 0, which points at the first built-in image
            ' whenever NewLocation supplies any.
            imageindex = ListView1.SelectedItems(0).ImageIndex
        Catch ex As Exception

        End Try

        Dim result As Integer = MsgBox("Are You Sure", vbYesNo, "DELETE")
        If result = DialogResult.Yes Then

            Try

                ' In Visual Basic, an unset (Nothing) string compares equal to "", so built-in
                ' icons are never deleted.
                If Not imagename(imageindex) = "" Then
                    Try
                        ' The file goes to the recycle bin, and only error dialogs are shown.
                        FileIO.FileSystem.DeleteFile(imagename(imageindex), UIOption.OnlyErrorDialogs, RecycleOption.SendToRecycleBin)
                        ListView1.SelectedItems(0).Remove()
                        ImageList1.Images.RemoveAt(imageindex)
                        PictureBox1.Image = Nothing
                        customlistviewicons()
                    Catch ex As Exception

                    End Try
                End If

            Catch ex As Exception

            End Try

        End If
        ' The other forms' icon lists are refreshed whether or not the deletion was confirmed.
        Form1.customlistviewicons()
        editAsset.customlistviewicons()
        NewAsset.customlistviewicons()

    End Sub

End Class
