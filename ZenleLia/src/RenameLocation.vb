' Lets the user rename the location selected in Form1's tree and choose an icon for it. On load it
' fills ImageList1 with the built-in icons from NewLocation.OrginalList plus the image files in
' the Icons folder under the images folder. It then looks up the location's row in iconIndex and
' highlights the stored icon. Button1 updates assets, replaces the location's iconIndex row in the
' local database, renames the folder under the user's application data directory and rebuilds the
' trees, grids and icon lists of Form1, NewAsset and editAsset. Button3 and Button4 add or recycle
' icon files, relying on imagename matching ImageList1's indexes.
Imports System.Data.OleDb
Imports System.Data
Imports System.IO
Partial Class RenameLocation
    Dim initPath As String
    Dim sPath, sConn As String
    Dim conn As New OleDb.OleDbConnection
    Dim sqlconn As New SqlClient.SqlConnection
    Dim cmd As New OleDb.OleDbCommand
    Dim sqlcmd As New SqlClient.SqlCommand
    Dim sqlda As New SqlClient.SqlDataAdapter
    ''' <summary>
    ''' One DataSet is shared by all handlers and tables are added by name; adding a name that
    ''' already exists throws, which is why most Tables.Add calls sit in their own Try.
    ''' </summary>
    Dim da As New OleDb.OleDbDataAdapter, ds As New DataSet
    ''' <summary>
    ''' Next free ImageList1 index while icon files are loaded, and the slot in imagename for that
    ''' file.
    ''' </summary>
    Dim picscount As Integer
    ''' <summary>
    ''' File path for each ImageList1 index loaded from the Icons folder; indexes of built-in icons
    ''' stay Nothing.
    ''' </summary>
    Dim imagename() As String
    Private Sub RenameLocation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Form1.fillgridview()
        Dim i As Integer
        For i = 0 To ImageList1.Images.Count - 1
            ListView1.Items.Add("", i)
        Next

        customlistviewicons()
        Try
            If My.Settings.useserver = "yes" Then 'server mode
                sqlconn = New SqlClient.SqlConnection(My.Settings.sqlserverconnectionstring)
                sqlcmd = New SqlClient.SqlCommand("select * from iconIndex where location like @location", sqlconn)
                ' Only a leading wildcard is used, so any location ending with the node text
                ' matches; "Office" also matches "Main Office".
                sqlcmd.Parameters.AddWithValue("@location", "%" & Form1.strNode)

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

            Else ' local mode
                sPath = initPath
                sConn = My.Settings.assetsdbConnectionString
                conn.ConnectionString = sConn
                cmd.Connection = conn
                cmd.CommandType = CommandType.Text
                cmd.CommandText = "select * from iconIndex where location like ?"
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@location", "%" & Form1.strNode)
                da.SelectCommand = cmd
                ds.Tables.Add("iconIndex")
                ds.Tables("iconIndex").Clear()
                conn.Open()

                da.SelectCommand.ExecuteNonQuery()
                da.Fill(ds.Tables("iconIndex"))
                conn.Close()
            End If

            ' Column 1 holds the icon number, in the same id, icon, location order Button1
            ' inserts. A row ("x", "3", "Office") selects item 3. With no row, Rows(0) throws, the
            ' outer Catch swallows it and nothing is highlighted.
            Dim j As Integer = ds.Tables("iconIndex").Rows(0).Item(1).ToString
            ListView1.Items(j).Selected = True
            ListView1.Items(j).BackColor = Drawing.Color.Blue


        Catch ex As Exception

        End Try

        ' The text box starts with the old name, so an unchanged name is allowed by the existence
        ' check below.
        TextBox1.Text = Form1.strNode

    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim node = TextBox1.Text
        Dim cmdText As String
        Dim str As String = TextBox1.Text
        Try
            ' Nothing is renamed where the folder can't be: a root node (Trash) has no parent
            ' folder, and the parent may already hold a folder of the new name.
            If TextBox1.Text <> "" AndAlso My.Computer.FileSystem.DirectoryExists(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\" & Form1.TreeView1.SelectedNode.Parent.FullPath & "\" & TextBox1.Text) AndAlso TextBox1.Text <> Form1.strNode Then Exit Sub
        Catch ex As Exception
            ' Any failure in the check, such as no selected node, cancels the whole rename.
            Exit Sub
        End Try

        ' With an empty name, or in server mode, no database rows change here. The folder rename
        ' and window refreshes below still run.
        If TextBox1.Text = "" Then

        ElseIf My.Settings.useserver = "yes" Then 'server mode

        Else

            sPath = initPath
            sConn = My.Settings.assetsdbConnectionString
            conn.ConnectionString = sConn
            cmd.Connection = conn
            cmd.CommandType = CommandType.Text
            Dim th As String
            Try
                ' Form1.strNode holds the old location. It is matched without wildcards.
                th = Form1.strNode
                ' Uses Parent.Text rather than FullPath, so only the immediate parent's name
                ' follows the application data path: for Root\Building\Office the value ends in
                ' "\Building".
                Dim parentFolder As String = My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\" & Form1.TreeView1.SelectedNode.Parent.Text
                cmd.Parameters.Clear()
                ' OleDb binds "?" markers by position, so the AddWithValue order below decides the
                ' binding, not the names.
                cmd.CommandText = "update assets set location = ?, parentNode = ? where location like ?"
                cmd.Parameters.AddWithValue("@location", str)
                cmd.Parameters.AddWithValue("@parentNode", parentFolder)
                cmd.Parameters.AddWithValue("@oldLocation", If(th, ""))

            Catch ex As Exception
                th = "*$#!"
            End Try

            da.UpdateCommand = cmd
            Try
                ds.Tables.Add("assets")
            Catch ex As Exception

            End Try

            ds.Tables("assets").Clear()
            ' Closing first keeps Open from throwing if the connection was left open.
            conn.Close()
            conn.Open()

            da.UpdateCommand.ExecuteNonQuery()
            conn.Close()

            sPath = initPath
            sConn = My.Settings.assetsdbConnectionString
            ' Removes the old location's icon row so the insert below leaves one row for the new
            ' name.
            cmdText = "DELETE FROM iconIndex WHERE location like ?"
            conn.ConnectionString = sConn
            cmd.Connection = conn
            cmd.CommandType = CommandType.Text
            cmd.CommandText = cmdText
            cmd.Parameters.Clear()
            cmd.Parameters.AddWithValue("@location", Form1.strNode)
            da.DeleteCommand = cmd
            Try
                ds.Tables.Add("iconIndex")
            Catch ex As Exception

            End Try

            ds.Tables("iconIndex").Clear()
            conn.Open()
            da.DeleteCommand.ExecuteNonQuery()
            conn.Close()
            ds.Tables.Clear()

            sPath = initPath
            sConn = My.Settings.assetsdbConnectionString
            Dim iconNumber As String
            cmdText = "INSERT INTO iconIndex VALUES (?, ?, ?)"
            Try
                ' An item's Index equals its ImageList1 index because customlistviewicons adds
                ' item i with image i.
                iconNumber = ListView1.SelectedItems(0).Index
            Catch ex As Exception
                'if there is an error with adding an icon, simply add the location and icon = 0
                iconNumber = " 0 "
            End Try
            conn.ConnectionString = sConn
            cmd.Connection = conn
            cmd.CommandType = CommandType.Text
            cmd.CommandText = cmdText
            cmd.Parameters.Clear()
            ' The id is text built from three Rnd draws; the division lets it exceed 1.
            cmd.Parameters.AddWithValue("@id", CStr(Rnd() + Rnd() / Rnd()))
            cmd.Parameters.AddWithValue("@icon", iconNumber)
            cmd.Parameters.AddWithValue("@location", TextBox1.Text)
            da.InsertCommand = cmd
            Try
                ds.Tables.Add("iconIndex")
            Catch ex As Exception
                ' ds.Tables.Clear above removed every table, so this add normally succeeds.
                MsgBox(ex.Message)
            End Try

            ds.Tables("iconIndex").Clear()
            conn.Open()
            da.InsertCommand.ExecuteNonQuery()
            conn.Close()
        End If

        'rename and update folder in file system
        node = TextBox1.Text
        If TextBox1.Text = "" Then

        Else
            Try

                ' RenameDirectory takes only the new name, so the folder stays under its parent:
                ' Building\Office renamed to "Lobby" becomes Building\Lobby. A failure here is
                ' ignored, after the database rows have already been changed.
                My.Computer.FileSystem.RenameDirectory(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\" & Form1.TreeView1.SelectedNode.FullPath, node)

            Catch ex As Exception

            End Try
        End If

        ' Rebuilding the trees drops the old nodes, including the one this form renamed.
        Form1.TreeView1.Nodes.Clear()
        Form1.filltreeview()
        NewAsset.TreeView1.Nodes.Clear()
        NewAsset.filltreeview()
        editAsset.TreeView1.Nodes.Clear()
        editAsset.filltreeview()
        ' Close does not end this method; the remaining lines still run.
        Me.Close()

        ' strNode must hold the new name before fillgridview so the grid and title follow the
        ' renamed location.
        Form1.strNode = str

        Form1.fillgridview()

        Try
            ' Each of the three view modes gives the same title, the new name and the row count,
            ' such as "Lobby (4)".
            If My.Settings.viewby = "Location" Then Form1.lblTitle1.Text = str & " (" & Form1.DataGridView1.Rows.Count & ")"
            If My.Settings.viewby = "Category" Then Form1.lblTitle1.Text = str & " (" & Form1.DataGridView1.Rows.Count & ")"
            If My.Settings.viewby = "Vendor" Then Form1.lblTitle1.Text = (str) & " (" & Form1.DataGridView1.Rows.Count & ")"
        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
        Form1.TreeView1.SelectedNode = Nothing

        Form1.customlistviewicons()
        editAsset.customlistviewicons()
        NewAsset.customlistviewicons()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub ListView1_ItemSelectionChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles ListView1.ItemSelectionChanged
        Try
            ' Deselection also raises this event; SelectedItems(0) then throws and the preview
            ' keeps its image.
            PictureBox1.Image = ImageList1.Images(ListView1.SelectedItems(0).Index)
        Catch ex As Exception

        End Try

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        If My.Computer.FileSystem.DirectoryExists(My.Settings.imagesFolder & "\Icons") = False Then
            Try
                My.Computer.FileSystem.CreateDirectory(My.Settings.imagesFolder & "\Icons")
            Catch ex As Exception

            End Try
        End If

        If (OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK) Then
            Dim x2 As Integer
            ' The file count becomes a numeric prefix, raised until the name is free: with 3
            ' files, "star.png" is copied as "3star.png", or "4star.png" if that exists.
            Dim dirInfo As String() = Directory.GetFiles(My.Settings.imagesFolder & "\Icons")

            For Each f As String In dirInfo
                x2 = x2 + 1
            Next
            While My.Computer.FileSystem.FileExists(My.Settings.imagesFolder & "\Icons\" & x2 & OpenFileDialog1.SafeFileName)
                x2 = x2 + 1
            End While

            Try
                My.Computer.FileSystem.CopyFile(OpenFileDialog1.FileName, My.Settings.imagesFolder & "\Icons\" & x2 & OpenFileDialog1.SafeFileName)

            Catch ex As Exception

            End Try
        End If

        ' Reloads so the new file appears in the list.
        customlistviewicons()
    End Sub

    Sub customlistviewicons()
        ' Reallocating clears the previous paths and gives indexes 0 to 99.
        ReDim imagename(99)
        'images
        Try

            Dim dirInfo As String() = Directory.GetFiles(My.Settings.imagesFolder & "\Icons")

            ImageList1.Images.Clear()
            ' Built-in icons come first, so file icons start at the index equal to OrginalList's
            ' count.
            For Each pic As Image In NewLocation.OrginalList.Images
                ImageList1.Images.Add(pic)
            Next
            picscount = ImageList1.Images.Count


            For Each f As String In dirInfo
                Dim strRetVal As FileStream = New FileStream(f, FileMode.Open, FileAccess.Read)
                Dim i2 As Image = Image.FromStream(strRetVal)
                ImageList1.Images.Add(i2)
                strRetVal.Close()
                imagename(picscount) = f
                picscount = picscount + 1
            Next
        Catch ex As Exception
            'File not found,image file does not exist.
        End Try

        ' Clear removes every item, so the list is rebuilt with item i showing image i.
        ListView1.Clear()
        Dim i As Integer
        For i = 0 To ImageList1.Images.Count - 1
            ListView1.Items.Add("", i)
        Next


    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        'Delete Picture 
        Dim whichpic As Integer
        Try
            ' With nothing selected whichpic stays 0.
            whichpic = ListView1.SelectedItems(0).ImageIndex
        Catch ex As Exception

        End Try

        Dim result As Integer = MsgBox("Are You Sure", MsgBoxStyle.YesNo, "DELETE")
        If result = MsgBoxResult.Yes Then
            Try

                ' Built-in icons have a Nothing path, which VB's string comparison treats as equal
                ' to "", so they are never deleted.
                If imagename(whichpic) = "" Then

                Else
                    Try

                        FileIO.FileSystem.DeleteFile(imagename(whichpic), Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin)
                        ListView1.SelectedItems(0).Remove()
                        ImageList1.Images.RemoveAt(whichpic)
                        PictureBox1.Image = Nothing
                        ' Rebuilding reindexes the images, so each file icon after the deleted one
                        ' moves down one position.
                        customlistviewicons()

                    Catch ex As Exception

                    End Try
                End If

            Catch ex As Exception

            End Try


        End If

        ' The other forms reload their icon lists from the Icons folder.
        Form1.customlistviewicons()
        editAsset.customlistviewicons()
        NewAsset.customlistviewicons()
    End Sub
End Class
