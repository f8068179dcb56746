' Fills a start page with the four newest assets and the last five suppliers, saves the grid's row
' colours, opens the image behind a double-clicked list item in a picture viewer, and deletes or
' trashes location folders along with their database rows. Most methods share form-level objects:
' conn, cmd and da for the OleDb database, and sqlconn, sqlcmd and sqlda for SQL Server, plus the
' dataset ds. Each query therefore sets its own connection string, command text and parameters
' first, and cannot rely on what a previous caller left behind. My.Settings.useserver equal to
' "yes" selects SQL Server for the supplier list and the location deletes, while every other value
' uses the OleDb connection string. After a delete or move, the tree is rebuilt by clearing its
' nodes and calling filltreeview, and the grid is refreshed through fillgridview.
Imports System.Drawing.Printing
Imports System.Data.OleDb
Imports System.IO
Imports System.Windows.Forms.VisualStyles
Partial Public Class Form1
    ''' <summary>
    ''' Fills four asset label pairs and five supplier labels on the start page. Each label group is
    ''' read from its own query result, so a short result blanks or skips only the labels it cannot
    ''' reach.
    ''' </summary>
    Public Sub fillstartpage()
        ' This is a fresh local DataSet, so the tables added below exist only for this call and
        ' never carry rows over from an earlier one.
        Dim ds As New DataSet
        If My.Settings.useserver = "yes" Then
        Else
            sConn = My.Settings.assetsdbConnectionString
            conn.ConnectionString = sConn
            cmd.Connection = conn
            cmd.CommandType = CommandType.Text
            ' Sorting by ID descending makes row 0 the asset with the highest ID, row 1 the next
            ' highest, and so on down to at most four rows.
            cmd.CommandText = "select top 4 * from assets order by ID desc"  'Set the Select Command to the DataAdapter
            da.SelectCommand = cmd
            Try
                ' Tables.Add throws when a table of that name already exists, and the empty Catch
                ' turns that case into "reuse the existing table".
                ds.Tables.Add("assets")
            Catch ex As Exception
            End Try
            ' Without Clear, Fill would append to any rows already in the table instead of
            ' replacing them.
            ds.Tables("assets").Clear()     'Clear the Table before filling with DataAdapter
            conn.Open()                     'Open the data Connection
            da.SelectCommand.ExecuteNonQuery() 'Executes the Select query
            da.Fill(ds.Tables("assets"))
            conn.Close()                    'Close the data Connection
        End If
        Try
            ' Each row fills two labels, one from column 2 and one from column 30. Every row is
            ' read in its own Try, so with only two assets, Rows(2) throws IndexOutOfRange and
            ' Label26 and Label25 are blanked, while the first two pairs keep their values.
            Label20.Text = ds.Tables("assets").Rows(0).Item(2).ToString
            Label21.Text = ds.Tables("assets").Rows(0).Item(30).ToString
        Catch ex As Exception
            Label20.Text = ""
            Label21.Text = ""
        End Try
        Try
            Label24.Text = ds.Tables("assets").Rows(1).Item(2).ToString
            Label22.Text = ds.Tables("assets").Rows(1).Item(30).ToString
        Catch ex As Exception
            Label24.Text = ""
            Label22.Text = ""
        End Try
        Try
            Label26.Text = ds.Tables("assets").Rows(2).Item(2).ToString
            Label25.Text = ds.Tables("assets").Rows(2).Item(30).ToString
        Catch ex As Exception
            Label26.Text = ""
            Label25.Text = ""
        End Try
        Try
            Label29.Text = ds.Tables("assets").Rows(3).Item(2).ToString
            Label28.Text = ds.Tables("assets").Rows(3).Item(30).ToString
        Catch ex As Exception
            Label29.Text = ""
            Label28.Text = ""
        End Try

        ' The supplier list is loaded from SQL Server or from the OleDb database, depending on the
        ' same setting.
        If My.Settings.useserver = "yes" Then
            ' A new SqlConnection is built from the stored connection string on each call, so a
            ' changed setting takes effect on the next refresh.
            sqlconn = New SqlClient.SqlConnection(My.Settings.sqlserverconnectionstring)
            sqlcmd = New SqlClient.SqlCommand("select * from purchasedFrom", sqlconn)
            sqlda.SelectCommand = sqlcmd
            Try

                ds.Tables.Add("purchasedFrom")

            Catch ex As Exception
            End Try

            ' Fill appends rows, so the table is cleared first, as in the assets query.
            ds.Tables("purchasedFrom").Clear()
            sqlcmd.Connection.Open()          'Open the data Connection
            sqlda.SelectCommand.ExecuteNonQuery()
            sqlda.Fill(ds.Tables("purchasedFrom"))
            sqlcmd.Connection.Close()         'Close the Connection
        Else
            sConn = My.Settings.assetsdbConnectionString
            conn.ConnectionString = sConn
            cmd.Connection = conn
            cmd.CommandType = CommandType.Text
            cmd.CommandText = "select * from purchasedFrom"  'Set the Select Command to the DataAdapter
            da.SelectCommand = cmd
            Try
                ds.Tables.Add("purchasedFrom")
            Catch ex As Exception
            End Try
            ds.Tables("purchasedFrom").Clear()     'Clear the Table before filling with DataAdapter
            conn.Open()                     'Open the data Connection
            da.SelectCommand.ExecuteNonQuery() 'Executes the Select query
            da.Fill(ds.Tables("purchasedFrom"))
            conn.Close()                    'Close the data Connection
        End If
        ' No ORDER BY is given, so "last" means the last rows in the order the database returns
        ' them.
        Try
            ' Counting back from Rows.Count - 1 fills the labels with the last five suppliers in
            ' reverse order. With 7 rows, they get rows 6, 5, 4, 3 and 2. With only 3 rows,
            ' Rows(-1) throws at Label31, so Label31 and Label33 keep whatever text they held
            ' before.
            Label23.Text = ds.Tables("purchasedFrom").Rows(ds.Tables("purchasedFrom").Rows.Count - 1).Item(0).ToString
            Label30.Text = ds.Tables("purchasedFrom").Rows(ds.Tables("purchasedFrom").Rows.Count - 2).Item(0).ToString
            Label32.Text = ds.Tables("purchasedFrom").Rows(ds.Tables("purchasedFrom").Rows.Count - 3).Item(0).ToString
            Label31.Text = ds.Tables("purchasedFrom").Rows(ds.Tables("purchasedFrom").Rows.Count - 4).Item(0).ToString
            Label33.Text = ds.Tables("purchasedFrom").Rows(ds.Tables("purchasedFrom").Rows.Count - 5).Item(0).ToString
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Stores the chosen row colour in settings before applying it, so the grid and the next
    ''' session read the same value. Cancelling the dialog changes nothing.
    ''' </summary>
    Private Sub RowBackcolorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RowBackcolorToolStripMenuItem.Click
        If ColorDialog1.ShowDialog = DialogResult.OK Then
            My.Settings.rowcolor = ColorDialog1.Color
            DataGridView1.RowsDefaultCellStyle.BackColor = My.Settings.rowcolor
            ' Save persists the colour to the user settings file. Without it the choice would last
            ' only until the program exits.
            My.Settings.Save()

            DataGridView1.Refresh()
        End If
    End Sub

    ''' <summary>
    ''' Handles the alternating-row colour the same way. AlternatingRowsDefaultCellStyle applies to
    ''' every second row and overrides the ordinary row colour there.
    ''' </summary>
    Private Sub AlternatingRowToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AlternatingRowToolStripMenuItem.Click
        If ColorDialog1.ShowDialog = DialogResult.OK Then
            My.Settings.alternatingrowcolor = ColorDialog1.Color
            DataGridView1.AlternatingRowsDefaultCellStyle.BackColor = My.Settings.alternatingrowcolor
            My.Settings.Save()
            DataGridView1.Refresh()
        End If
    End Sub

    ''' <summary>
    ''' The highlight colour goes into SelectionBackColor, so it shows only on selected cells.
    ''' </summary>
    Private Sub HighlightRowColorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HighlightRowColorToolStripMenuItem.Click
        If ColorDialog1.ShowDialog = DialogResult.OK Then
            My.Settings.highlightrowcolor = ColorDialog1.Color
            DataGridView1.RowsDefaultCellStyle.SelectionBackColor = My.Settings.highlightrowcolor
            My.Settings.Save()
            DataGridView1.Refresh()
        End If
    End Sub

    ''' <summary>
    ''' Maps the double-clicked list item to a grid column holding an image file name. Index 0 maps
    ''' to column 2, 1 to 14, 2 to 15 and 3 to 16, and 4 through 14 map to columns 32 through 42
    ''' (index + 28). The row used is the form-level rowindex.
    ''' </summary>
    Private Sub ListView1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseDoubleClick
        Dim fs As System.IO.FileStream
        Dim i As Integer
        ' SelectedItems(0) is read before the Try, so this handler needs an item to be selected
        ' when it runs.
        i = ListView1.SelectedItems(0).Index
        Try
            Select Case i
                Case 0
                    ' The path is the images folder, a backslash and the cell text; a cell holding
                    ' a.jpg opens imagesFolder\a.jpg for reading. The stream is left open, because
                    ' Image.FromStream needs its stream to stay open for as long as the image is
                    ' used.
                    fs = New System.IO.FileStream(My.Settings.imagesFolder & "\" & DataGridView1.Rows(rowindex).Cells(2).Value, IO.FileMode.Open, IO.FileAccess.Read)
                    PictureViewer.PictureBox1.BackgroundImage = System.Drawing.Image.FromStream(fs)
                Case 1
                    fs = New System.IO.FileStream(My.Settings.imagesFolder & "\" & DataGridView1.Rows(rowindex).Cells(14).Value, IO.FileMode.Open, IO.FileAccess.Read)
                    PictureViewer.PictureBox1.BackgroundImage = System.Drawing.Image.FromStream(fs)
                Case 2
                    fs = New System.IO.FileStream(My.Settings.imagesFolder & "\" & DataGridView1.Rows(rowindex).Cells(15).Value, IO.FileMode.Open, IO.FileAccess.Read)
                    PictureViewer.PictureBox1.BackgroundImage = System.Drawing.Image.FromStream(fs)
                Case 3
                    fs = New System.IO.FileStream(My.Settings.imagesFolder & "\" & DataGridView1.Rows(rowindex).Cells(16).Value, IO.FileMode.Open, IO.FileAccess.Read)
                    PictureViewer.PictureBox1.BackgroundImage = System.Drawing.Image.FromStream(fs)
                Case 4
                    fs = New System.IO.FileStream(My.Settings.imagesFolder & "\" & DataGridView1.Rows(rowindex).Cells(32).Value, IO.FileMode.Open, IO.FileAccess.Read)
                    PictureViewer.PictureBox1.BackgroundImage = System.Drawing.Image.FromStream(fs)
                Case 5
                    fs = New System.IO.FileStream(My.Settings.imagesFolder & "\" & DataGridView1.Rows(rowindex).Cells(33).Value, IO.FileMode.Open, IO.FileAccess.Read)
                    PictureViewer.PictureBox1.BackgroundImage = System.Drawing.Image.FromStream(fs)
                Case 6
                    fs = New System.IO.FileStream(My.Settings.imagesFolder & "\" & DataGridView1.Rows(rowindex).Cells(34).Value, IO.FileMode.Open, IO.FileAccess.Read)
                    PictureViewer.PictureBox1.BackgroundImage = System.Drawing.Image.FromStream(fs)
                Case 7
                    fs = New System.IO.FileStream(My.Settings.imagesFolder & "\" & DataGridView1.Rows(rowindex).Cells(35).Value, IO.FileMode.Open, IO.FileAccess.Read)
                    PictureViewer.PictureBox1.BackgroundImage = System.Drawing.Image.FromStream(fs)
                Case 8
                    fs = New System.IO.FileStream(My.Settings.imagesFolder & "\" & DataGridView1.Rows(rowindex).Cells(36).Value, IO.FileMode.Open, IO.FileAccess.Read)
                    PictureViewer.PictureBox1.BackgroundImage = System.Drawing.Image.FromStream(fs)
                Case 9
                    fs = New System.IO.FileStream(My.Settings.imagesFolder & "\" & DataGridView1.Rows(rowindex).Cells(37).Value, IO.FileMode.Open, IO.FileAccess.Read)
                    PictureViewer.PictureBox1.BackgroundImage = System.Drawing.Image.FromStream(fs)
                Case 10
                    fs = New System.IO.FileStream(My.Settings.imagesFolder & "\" & DataGridView1.Rows(rowindex).Cells(38).Value, IO.FileMode.Open, IO.FileAccess.Read)
                    PictureViewer.PictureBox1.BackgroundImage = System.Drawing.Image.FromStream(fs)
                Case 11
                    fs = New System.IO.FileStream(My.Settings.imagesFolder & "\" & DataGridView1.Rows(rowindex).Cells(39).Value, IO.FileMode.Open, IO.FileAccess.Read)
                    PictureViewer.PictureBox1.BackgroundImage = System.Drawing.Image.FromStream(fs)
                Case 12
                    fs = New System.IO.FileStream(My.Settings.imagesFolder & "\" & DataGridView1.Rows(rowindex).Cells(40).Value, IO.FileMode.Open, IO.FileAccess.Read)
                    PictureViewer.PictureBox1.BackgroundImage = System.Drawing.Image.FromStream(fs)
                Case 13
                    fs = New System.IO.FileStream(My.Settings.imagesFolder & "\" & DataGridView1.Rows(rowindex).Cells(41).Value, IO.FileMode.Open, IO.FileAccess.Read)
                    PictureViewer.PictureBox1.BackgroundImage = System.Drawing.Image.FromStream(fs)
                Case 14
                    fs = New System.IO.FileStream(My.Settings.imagesFolder & "\" & DataGridView1.Rows(rowindex).Cells(42).Value, IO.FileMode.Open, IO.FileAccess.Read)
                    PictureViewer.PictureBox1.BackgroundImage = System.Drawing.Image.FromStream(fs)
            End Select
            ' The viewer is shown only when the load succeeds. A missing file, an empty cell or an
            ' unreadable image throws, and the empty Catch means nothing is shown.
            PictureViewer.Show()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TreeView1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TreeView1.MouseClick


    End Sub

    Private Sub TreeView1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TreeView1.MouseDown

    End Sub

    ''' <summary>
    ''' Opens the new-location window and stores "form1" in the focusedWindow setting.
    ''' </summary>
    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
        NewLocation.Show()
        ' The marker is written after Show, so it is set whether or not NewLocation is already
        ' open.
        My.Settings.focusedWindow = "form1"
    End Sub

    ''' <summary>
    ''' Deletes the selected location after a confirmation. The root node "Locations" is ignored.
    ''' When the menu text reads "Empty Trash", the Trash folder and its asset rows are wiped first.
    ''' A node whose parent is "Trash" is then deleted for good, folder and database rows alike, and
    ''' any other node is moved into Trash. The outer Try swallows every failure, such as having no
    ''' node selected.
    ''' </summary>
    Private Sub ToolStripButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim splitStr() As String
        Dim result As Integer
        Dim parentname As String
        ' Starting from "" lets a top-level node, whose Parent lookup throws below, fall through
        ' to the move-to-Trash branch.
        parentname = ""

        Try

        If TreeView1.SelectedNode.Text <> "Locations" Then
            ' MsgBox returns a MsgBoxResult, which is compared as an Integer here.
            result = MsgBox("Are You Sure", MsgBoxStyle.YesNo, "DELETE")
            If result = MsgBoxResult.Yes Then

                If DeleteContainerToolStripMenuItem.Text = "Empty Trash" Then
                    Try
                        ' Errors such as a missing Trash folder are ignored, so the database
                        ' cleanup still runs.
                        My.Computer.FileSystem.DeleteDirectory(My.Settings.userfolder & "\Trash", FileIO.DeleteDirectoryOption.DeleteAllContents)
                    Catch ex As Exception

                    End Try

                    Dim trashds As New DataSet

                    ' LIKE with no wildcard characters acts as an equality test, so only rows
                    ' whose location is exactly Trash match.
                    SQLStr = "select * FROM assets WHERE location like 'Trash'"

                    sPath = initPath

                    sConn = My.Settings.assetsdbConnectionString
                    conn.ConnectionString = sConn
                    cmd.Connection = conn
                    cmd.CommandType = CommandType.Text
                    cmd.CommandText = SQLStr  'Set the Select Command to the DataAdapter
                    da.SelectCommand = cmd
                    Try

                        trashds.Tables.Add("assets")

                    Catch ex As Exception
                    End Try
                    ' The trashed rows are read into trashds before the DELETE below removes them.
                    conn.Open()                     'Open the data Connection
                    da.SelectCommand.ExecuteNonQuery() 'Executes the Select query
                    da.Fill(trashds.Tables("assets"))
                    conn.Close()
                    SQLStr = "DELETE FROM assets WHERE location like 'Trash'"

                    sPath = initPath

                    sConn = My.Settings.assetsdbConnectionString
                    conn.ConnectionString = sConn
                    cmd.Connection = conn
                    cmd.CommandType = CommandType.Text
                    ' The shared cmd object now holds the DELETE text, and da.DeleteCommand points
                    ' at the same object.
                    cmd.CommandText = SQLStr  'Set the Delete Command to the DataAdapter
                    da.DeleteCommand = cmd
                    Try

                        ds.Tables.Add("assets")

                    Catch ex As Exception
                    End Try
                    ' The shared ds is reused here, so the same Add-then-Clear pattern keeps an
                    ' existing assets table and empties it.
                    ds.Tables("assets").Clear()     'Clear the Table before filling with DataAdapter
                    conn.Open()                     'Open the data Connection
                    da.DeleteCommand.ExecuteNonQuery() 'Executes the Delete query
                    da.Fill(ds.Tables("assets"))
                    conn.Close()
                    Try
                        ' Recreating the empty Trash folder gives later moves into Trash a
                        ' destination.
                        My.Computer.FileSystem.CreateDirectory(My.Settings.userfolder & "\Trash")
                    Catch ex As Exception
                    End Try
                    ' Nodes are cleared before filltreeview, so the rebuilt tree doesn't duplicate
                    ' the old entries.
                    TreeView1.Nodes.Clear()
                    filltreeview()
                End If
                Try
                    ' Parent is Nothing for a top-level node, so .Text throws, and parentname
                    ' stays "".
                    parentname = TreeView1.SelectedNode.Parent.Text
                Catch ex As Exception

                End Try

                If parentname = "Trash" Then
                    ' Removes the trashed location's folder and all its contents from disk before
                    ' its database rows are deleted.
                    My.Computer.FileSystem.DeleteDirectory(My.Settings.userfolder & "\Trash\" & TreeView1.SelectedNode.Text, FileIO.DeleteDirectoryOption.DeleteAllContents)

                    Dim i As Integer
                    Dim num As Integer
                    ' The loop runs once per selected grid row, but every pass issues the same
                    ' delete keyed by the node text. The first pass removes the matching rows and
                    ' later passes match none, and with no rows selected no asset rows are
                    ' deleted. The local rowindex hides the form-level field of the same name.
                    num = DataGridView1.SelectedRows.Count
                    For i = 0 To num - 1
                        Dim rowindex As Integer
                        rowindex = DataGridView1.SelectedRows(i).Index

                        If My.Settings.useserver = "yes" Then
                            sqlconn = New SqlClient.SqlConnection(My.Settings.sqlserverconnectionstring)
                            SQLStr = "DELETE FROM assets WHERE location like @location"
                            sqlcmd = New SqlClient.SqlCommand(SQLStr, sqlconn)
                            ' SqlClient binds parameters by name, so @location in the SQL text
                            ' must match the name given here.
                            sqlcmd.Parameters.AddWithValue("@location", TreeView1.SelectedNode.Text)
                            sqlda.DeleteCommand = sqlcmd
                            Try
                                ds.Tables.Add("assets")
                            Catch ex As Exception
                            End Try
                            ds.Tables("assets").Clear()
                            sqlcmd.Connection.Open()          'Open the data Connection
                            sqlda.DeleteCommand.ExecuteNonQuery()
                            sqlda.Fill(ds.Tables("assets"))
                            sqlcmd.Connection.Close()         'Close the Connection
                        Else

                            ' OleDb binds ? placeholders by position, so the name passed to
                            ' AddWithValue is not used for matching, and the order of added
                            ' parameters is what counts.
                            SQLStr = "DELETE FROM assets WHERE location like ?"

                            sPath = initPath

                            sConn = My.Settings.assetsdbConnectionString
                            conn.ConnectionString = sConn
                            cmd.Connection = conn
                            cmd.CommandType = CommandType.Text
                            cmd.CommandText = SQLStr  'Set the Delete Command to the DataAdapter
                            ' cmd is shared across methods, so Clear removes any parameter left
                            ' from an earlier query. A stale parameter in first place would be
                            ' bound to the ? instead of the node text.
                            cmd.Parameters.Clear()
                            cmd.Parameters.AddWithValue("@location", TreeView1.SelectedNode.Text)
                            da.DeleteCommand = cmd
                            Try
                                ds.Tables.Add("assets")
                            Catch ex As Exception
                            End Try
                            ds.Tables("assets").Clear()     'Clear the Table before filling with DataAdapter
                            conn.Open()                     'Open the data Connection
                            da.DeleteCommand.ExecuteNonQuery() 'Executes the Delete query
                            da.Fill(ds.Tables("assets"))
                            conn.Close()                    'Close the data Connection

                        End If
                    Next

                    ' Removes the deleted location's iconIndex rows through the same server or
                    ' OleDb choice.
                    If My.Settings.useserver = "yes" Then
                        sqlconn = New SqlClient.SqlConnection(My.Settings.sqlserverconnectionstring)
                        SQLStr = "DELETE FROM iconIndex WHERE location like @location"
                        sqlcmd = New SqlClient.SqlCommand(SQLStr, sqlconn)
                        sqlcmd.Parameters.AddWithValue("@location", TreeView1.SelectedNode.Text)
                        sqlda.DeleteCommand = sqlcmd
                        Try
                            ds.Tables.Add("assets")
                        Catch ex As Exception
                        End Try
                        ds.Tables("assets").Clear()
                        sqlcmd.Connection.Open()          'Open the data Connection
                        sqlda.DeleteCommand.ExecuteNonQuery()
                        sqlda.Fill(ds.Tables("assets"))
                        sqlcmd.Connection.Close()         'Close the Connection
                    Else

                        SQLStr = "DELETE FROM iconIndex WHERE location like ?"


                        sPath = initPath

                        sConn = My.Settings.assetsdbConnectionString
                        conn.ConnectionString = sConn
                        cmd.Connection = conn
                        cmd.CommandType = CommandType.Text
                        cmd.CommandText = SQLStr  'Set the Delete Command to the DataAdapter
                        ' Clear is needed again because the loop above left its @location
                        ' parameter on the shared cmd.
                        cmd.Parameters.Clear()
                        cmd.Parameters.AddWithValue("@location", TreeView1.SelectedNode.Text)
                        da.DeleteCommand = cmd
                        Try
                            ds.Tables.Add("iconIndex")
                        Catch ex As Exception
                        End Try
                        ds.Tables("iconIndex").Clear()     'Clear the Table before filling with DataAdapter
                        conn.Open()                     'Open the data Connection
                        da.DeleteCommand.ExecuteNonQuery() 'Executes the Delete query
                        da.Fill(ds.Tables("iconIndex"))
                        conn.Close()                    'Close the data Connection
                    End If
                    ' The grid is bound to ds's assets table and then fillgridview runs, followed
                    ' by a tree rebuild that drops the deleted node.
                    DataGridView1.DataSource = ds.Tables("assets")
                    fillgridview()
                    TreeView1.Nodes.Clear()

                    filltreeview()
                Else

                    Try
                        ' TreeView FullPath joins node texts with PathSeparator, which defaults to
                        ' a backslash. A node Shelf under Locations moves AppData\Locations\Shelf
                        ' to userfolder\Trash\Shelf. If the move fails, for example because the
                        ' name already exists in Trash, the tree is not rebuilt.
                        My.Computer.FileSystem.MoveDirectory(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\" & TreeView1.SelectedNode.FullPath, _
                        My.Settings.userfolder & "\Trash\" & TreeView1.SelectedNode.Text)
                        TreeView1.Nodes.Clear()
                        filltreeview()
                    Catch ex As Exception
                    End Try
                End If
            Else

            End If
        End If
        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Opens the rename window for any node except the root "Locations". With no node selected,
    ''' SelectedNode is Nothing and the exception is swallowed, so nothing opens.
    ''' </summary>
    Private Sub ToolStripButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton7.Click
        Try
            If TreeView1.SelectedNode.Text = "Locations" Then
            Else
                RenameLocation.Show()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Form1_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Closing the main form also closes the login form.
        login.Close()
    End Sub

    Private Sub DataGridView1_MouseClick_1(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DataGridView1.MouseClick

    End Sub

    Private Sub DataGridView1_MouseUp_1(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DataGridView1.MouseUp

    End Sub

    ''' <summary>
    ''' Darkens the label while the pointer is over it. MouseLeave restores DodgerBlue, so both
    ''' handlers must agree on the resting colour.
    ''' </summary>
    Private Sub Label45_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label45.MouseEnter
        Label45.ForeColor = Color.DarkBlue
    End Sub

    Private Sub Label45_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label45.MouseLeave
        Label45.ForeColor = Color.DodgerBlue
    End Sub

    ''' <summary>
    ''' A click on the label shows the images through showimages.
    ''' </summary>
    Private Sub Label45_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label45.MouseClick
        showimages()
    End Sub
End Class
