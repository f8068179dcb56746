' Searches, reloads and redisplays the asset list that this part of the form shows in
' DataGridView1, and toggles the panes around it. filterGridview reads the toolbar search text and
' the checked "By…" menu item, runs a LIKE query against either the local assets database or the
' SQL Server database chosen by My.Settings.useserver, and binds the shared DataSet table "assets"
' to the grid. As rows paint, RowPostPaint loads each asset picture from the images folder and, in
' large icon mode, fills two text columns with a summary. The form-level fields x, hidecount,
' iconViewbool, the connection, command, adapter and DataSet objects are shared state reused by
' every query here.
Imports System.IO
Imports AlexPilotti.FTPS.Client
Imports Microsoft.Win32
Imports System.ComponentModel

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Steps the shared counter x through 1 and 2: at 1 the preview pane is hidden, at 2 it is
    ''' shown, and 3 wraps back to 1. Any other starting value, such as 0, only increments, so the
    ''' first click does nothing and the next one hides the pane.
    ''' </summary>
    Private Sub ShowPreviewPaneToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If x = 1 Then
            hidepreviewpane(True)
        ElseIf x = 2 Then
            hidepreviewpane(False)
        Else
        End If
        x = x + 1
        If x = 3 Then
            x = 1
        End If
    End Sub
    ''' <summary>
    ''' Same two-step toggle as the preview pane handler, but for the grid pane, driven by
    ''' hidecount; Button3_Click_2 and Button5_Click_1 repeat it, so all three controls move the
    ''' same counter.
    ''' </summary>
    Private Sub ShowDataViewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If hidecount = 1 Then
            hidegridviewpane(True)
        ElseIf hidecount = 2 Then
            hidegridviewpane(False)
        Else
        End If
        hidecount = hidecount + 1
        If hidecount = 3 Then
            hidecount = 1
        End If
    End Sub


    Private Sub DataGridView1_CellPainting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs)


    End Sub
    ''' <summary>
    ''' Runs after each grid row is drawn, and uses that moment to fill the row's picture cell
    ''' lazily. Only a row whose first cell is still empty is processed, so a row already given a
    ''' picture or a blank bitmap is skipped on later repaints. Every exception is swallowed so a
    ''' bad row never interrupts painting.
    ''' </summary>
    Private Sub DataGridView1_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles DataGridView1.RowPostPaint
        Try

            If DataGridView1.Rows(e.RowIndex).Cells(0).Value = Nothing Then
                Try

                    ' The image list is emptied first so it holds at most the one picture being
                    ' loaded, keyed by the row index as text.
                    ImageList3.Images.Clear()
                    ' The picture file name comes from the third cell and is joined to the images
                    ' folder setting with a backslash.
                    Using fs As New FileStream(My.Settings.imagesFolder & "\" & DataGridView1.Rows(e.RowIndex).Cells(2).Value, FileMode.Open, FileAccess.Read)
                        ImageList3.ImageSize = New Size(96, 96)
                        ImageList3.Images.Add(e.RowIndex, Image.FromStream(fs))
                        ' The image is read back from the list, which has been set to 96×96
                        ' pixels, so the cell receives a scaled copy rather than the full-size
                        ' file image.
                        DataGridView1.Rows(e.RowIndex).Cells(0).Value = ImageList3.Images(ImageList3.Images.IndexOfKey(e.RowIndex))
                        fs.Close()
                    End Using

                Catch ex As Exception
                    ' A missing or unreadable file still fills the cell, with an empty 96×96
                    ' bitmap, which also stops the row from being retried on the next paint.
                    DataGridView1.Rows(e.RowIndex).Cells(0).Value = New Bitmap(96, 96)

                End Try
                ' The summary text columns are filled only in large icon mode, which the icon menu
                ' handlers below set.
                If iconViewbool = "large" Then
                    Dim totalvalue As Decimal
                    Dim tot As String
                    Try
                        ' Total value is the sixth cell times the fourteenth, e.g. 250 × 4 = 1000.
                        ' If the multiplication fails, for instance on an empty cell, the sixth
                        ' cell alone is used; if that fails too, the total stays 0.
                        totalvalue = DataGridView1.Rows(e.RowIndex).Cells(5).Value * DataGridView1.Rows(e.RowIndex).Cells(13).Value
                    Catch ex As Exception
                        Try
                            totalvalue = DataGridView1.Rows(e.RowIndex).Cells(5).Value
                        Catch ex1 As Exception
                        End Try
                    End Try
                    tot = totalvalue
                    ' A total of zero or less is shown as the bare number, while a positive one
                    ' gets a dollar sign, so 1000 becomes "$1000".
                    If totalvalue <= 0 Then
                    Else
                        tot = "$" & tot
                    End If
                    ' Cells 58 and 59 form a label column and a value column whose lines pair up:
                    ' ID, asset name, total and category, separated by blank lines.
                    DataGridView1.Rows(e.RowIndex).Cells(58).Value = "ID:" & vbNewLine & vbNewLine & "Asset Name:" & vbNewLine & vbNewLine & "Total Value:" & vbNewLine & vbNewLine & "Category:"
                    DataGridView1.Rows(e.RowIndex).Cells(59).Value = DataGridView1.Rows(e.RowIndex).Cells(1).Value & vbNewLine & vbNewLine & DataGridView1.Rows(e.RowIndex).Cells(3).Value & vbNewLine & vbNewLine & tot & vbNewLine & vbNewLine & DataGridView1.Rows(e.RowIndex).Cells(18).Value
                End If
            Else
            End If
        Catch ex As Exception

        End Try
    End Sub
    Public Sub paintRowpictures()

    End Sub
    Private Sub DataGridView1_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs)


    End Sub
    ''' <summary>
    ''' Records the code of the key currently held down in the form-level key field; KeyUp resets it
    ''' to 0, so a nonzero value means a key is pressed.
    ''' </summary>
    Private Sub DataGridView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        key = e.KeyValue

    End Sub
    Private Sub DataGridView1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        key = 0

    End Sub
    Private Sub PictureBox1_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub


    Private Sub Button3_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If hidecount = 1 Then
            hidegridviewpane(True)
        ElseIf hidecount = 2 Then
            hidegridviewpane(False)
        Else
        End If
        hidecount = hidecount + 1
        If hidecount = 3 Then
            hidecount = 1
        End If
    End Sub

    Private Sub Button5_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If hidecount = 1 Then
            hidegridviewpane(True)
        ElseIf hidecount = 2 Then
            hidegridviewpane(False)
        Else
        End If
        hidecount = hidecount + 1
        If hidecount = 3 Then
            hidecount = 1
        End If
    End Sub


    ''' <summary>
    ''' The five "By…" search items act as a radio group: each click handler checks its own item and
    ''' unchecks the other four, which decides the column filterGridview searches.
    ''' </summary>
    Private Sub ByLocationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ByLocationToolStripMenuItem.Click
        ByIDToolStripMenuItem.Checked = False
        ByAssetNameToolStripMenuItem.Checked = False
        ByLocationToolStripMenuItem.Checked = True
        ByCategoryToolStripMenuItem1.Checked = False
        ByVendorToolStripMenuItem1.Checked = False
    End Sub
    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click


    End Sub
    ''' <summary>
    ''' Pressing Enter in the toolbar search box runs the search.
    ''' </summary>
    Private Sub ToolStripButton4_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ToolStripButton4.KeyDown
        If e.KeyValue = Keys.Enter Then
            filterGridview()
        End If

    End Sub
    ''' <summary>
    ''' Each search mode is tested separately; because the menu handlers keep one item checked,
    ''' normally only one query runs. Every branch reuses the form-level DataSet table "assets",
    ''' clears its rows, refills it and rebinds it to the grid, then the grid headers and result
    ''' count are refreshed.
    ''' </summary>
    Public Sub filterGridview()
        ' The search text is wrapped as %text% below, so "desk" matches any location such as
        ' "Front desk 2"; an empty box matches every row that has a value in that column.
        searchstr = ToolStripButton4.TextBox.Text
        If ByLocationToolStripMenuItem.Checked = True Then
            Try

                If My.Settings.useserver = "yes" Then

                Else
                    sConn = My.Settings.assetsdbConnectionString
                    conn.ConnectionString = sConn

                    cmd.Connection = conn
                    cmd.CommandType = CommandType.Text
                    ' The ? is a positional parameter, so the text is passed as a value rather
                    ' than pasted into the SQL.
                    cmd.CommandText = "select * from assets where location like ? order by ID desc"
                    cmd.Parameters.Clear()
                    cmd.Parameters.AddWithValue("?", "%" & searchstr & "%")
                    da.SelectCommand = cmd
                    Try
                        ' Adding a second table named "assets" throws, and the empty Catch ignores
                        ' that, so the table is created on the first search and reused afterwards.
                        ds.Tables.Add("assets")
                    Catch ex As Exception
                    End Try
                    ' Clearing before Fill matters because Fill appends; without it the new
                    ' results would be added to the previous ones.
                    ds.Tables("assets").Clear()
                    ' The connection is opened by hand, so Fill leaves it open until the Close
                    ' below. The Close runs in a Finally, so the connection is closed even when
                    ' an exception is reported by the MsgBox.
                    conn.Open()
                    Try
                        da.SelectCommand.ExecuteNonQuery()
                        da.Fill(ds.Tables("assets"))
                    Finally
                        conn.Close()
                    End Try
                    cmd.Parameters.Clear()
                End If
                DataGridView1.DataSource = ds.Tables("assets")
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try

        End If


        If ByAssetNameToolStripMenuItem.Checked = True Then

            Try



                If My.Settings.useserver = "yes" Then

                    ' In server mode a new SqlConnection and SqlCommand are built for each search,
                    ' using an @search named parameter instead of the positional ?.
                    sqlconn = New SqlClient.SqlConnection(My.Settings.sqlserverconnectionstring)
                    sqlcmd = New SqlClient.SqlCommand("select * from assets where assetName like @search order by ID desc", sqlconn)
                    sqlcmd.Parameters.AddWithValue("@search", "%" & searchstr & "%")
                    sqlda.SelectCommand = sqlcmd
                    Try
                        ds.Tables.Add("assets")
                    Catch ex As Exception
                    End Try
                    ds.Tables("assets").Clear()
                    sqlcmd.Connection.Open()
                    Try
                        sqlda.SelectCommand.ExecuteNonQuery()
                        ' The Finally closes the server connection even when Fill throws, before
                        ' the outer Catch shows the message.
                        sqlda.Fill(ds.Tables("assets"))
                    Finally
                        sqlcmd.Connection.Close()
                    End Try
                Else

                    sConn = My.Settings.assetsdbConnectionString
                    conn.ConnectionString = sConn

                    cmd.Connection = conn
                    cmd.CommandType = CommandType.Text
                    cmd.CommandText = "select * from assets where assetName like ? order by ID desc"
                    cmd.Parameters.Clear()
                    cmd.Parameters.AddWithValue("?", "%" & searchstr & "%")
                    da.SelectCommand = cmd
                    Try
                        ds.Tables.Add("assets")
                    Catch ex As Exception
                    End Try
                    ds.Tables("assets").Clear()
                    conn.Open()

                    da.SelectCommand.ExecuteNonQuery()
                    da.Fill(ds.Tables("assets"))
                    conn.Close()
                    cmd.Parameters.Clear()
                End If
                DataGridView1.DataSource = ds.Tables("assets")
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If
        If ByIDToolStripMenuItem.Checked = True Then
            Try


                If My.Settings.useserver = "yes" Then
                    sqlconn = New SqlClient.SqlConnection(My.Settings.sqlserverconnectionstring)
                    ' ID is matched with LIKE as text, so a search for "12" also returns IDs 112
                    ' and 1203, not only 12.
                    sqlcmd = New SqlClient.SqlCommand("select * from assets where ID like @search order by ID desc", sqlconn)
                    sqlcmd.Parameters.AddWithValue("@search", "%" & searchstr & "%")
                    sqlda.SelectCommand = sqlcmd
                    Try
                        ds.Tables.Add("assets")
                    Catch ex As Exception
                    End Try
                    ds.Tables("assets").Clear()
                    sqlcmd.Connection.Open()

                    sqlda.SelectCommand.ExecuteNonQuery()
                    sqlda.Fill(ds.Tables("assets"))
                    sqlcmd.Connection.Close()

                Else
                    ' The local branches all share the same conn, cmd and da objects, so the
                    ' connection string, command text and parameters are reset on every search.
                    sConn = My.Settings.assetsdbConnectionString
                    conn.ConnectionString = sConn

                    cmd.Connection = conn
                    cmd.CommandType = CommandType.Text
                    cmd.CommandText = "select * from assets where ID like ? order by ID desc"
                    cmd.Parameters.Clear()
                    cmd.Parameters.AddWithValue("?", "%" & searchstr & "%")
                    da.SelectCommand = cmd
                    Try
                        ds.Tables.Add("assets")
                    Catch ex As Exception
                    End Try
                    ds.Tables("assets").Clear()
                    conn.Open()

                    da.SelectCommand.ExecuteNonQuery()
                    da.Fill(ds.Tables("assets"))
                    conn.Close()
                    cmd.Parameters.Clear()
                End If
                DataGridView1.DataSource = ds.Tables("assets")
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If
        If ByCategoryToolStripMenuItem1.Checked = True Then

            Try

                If My.Settings.useserver = "yes" Then

                Else
                    sConn = My.Settings.assetsdbConnectionString
                    conn.ConnectionString = sConn

                    cmd.Connection = conn
                    cmd.CommandType = CommandType.Text
                    cmd.CommandText = "select * from assets where category like ? order by ID desc"
                    cmd.Parameters.Clear()
                    cmd.Parameters.AddWithValue("?", "%" & searchstr & "%")
                    da.SelectCommand = cmd
                    Try
                        ds.Tables.Add("assets")
                    Catch ex As Exception
                    End Try
                    ds.Tables("assets").Clear()
                    conn.Open()

                    da.SelectCommand.ExecuteNonQuery()
                    da.Fill(ds.Tables("assets"))
                    conn.Close()
                    cmd.Parameters.Clear()
                End If
                DataGridView1.DataSource = ds.Tables("assets")
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If
        If ByVendorToolStripMenuItem1.Checked = True Then

            Try


                If My.Settings.useserver = "yes" Then

                Else
                    sConn = My.Settings.assetsdbConnectionString
                    conn.ConnectionString = sConn

                    cmd.Connection = conn
                    cmd.CommandType = CommandType.Text
                    cmd.CommandText = "select * from assets where purchasedFrom like ? order by ID desc"
                    cmd.Parameters.Clear()
                    cmd.Parameters.AddWithValue("?", "%" & searchstr & "%")
                    da.SelectCommand = cmd
                    Try
                        ds.Tables.Add("assets")
                    Catch ex As Exception
                    End Try
                    ds.Tables("assets").Clear()
                    conn.Open()

                    da.SelectCommand.ExecuteNonQuery()
                    da.Fill(ds.Tables("assets"))
                    conn.Close()
                    cmd.Parameters.Clear()
                End If
                DataGridView1.DataSource = ds.Tables("assets")
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If
        ' After binding, the image list is emptied and the headers rebuilt before the result count
        ' is shown in the title.
        paintRowpictures()
        ImageList3.Images.Clear()
        initializeGridviewheaders()
        Dim count As Integer
        Try

            count = DataGridView1.Rows.Count
        Catch ex As Exception
        End Try
        ' The title uses DataGridView1.Rows.Count read directly, not the count variable filled
        ' just above.
        lblTitle1.Text = "Search Results (" & DataGridView1.Rows.Count & ")"

    End Sub

    ''' <summary>
    ''' Selects asset name as the search column, unchecking the other four modes.
    ''' </summary>
    Private Sub ByAssetNameToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ByAssetNameToolStripMenuItem.Click
        ByIDToolStripMenuItem.Checked = False
        ByAssetNameToolStripMenuItem.Checked = True
        ByLocationToolStripMenuItem.Checked = False
        ByCategoryToolStripMenuItem1.Checked = False
        ByVendorToolStripMenuItem1.Checked = False
    End Sub

    ''' <summary>
    ''' Clears the search box and tree selection, then reloads the grid from the first visible node
    ''' under the tree's first root, filtered by the column matching the viewby setting.
    ''' </summary>
    Private Sub ToolStripButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton8.Click
        ToolStripButton4.TextBox.Text = ""
        TreeView1.SelectedNode = Nothing
        Try

            If My.Settings.useserver = "yes" Then

            Else
                sConn = My.Settings.assetsdbConnectionString
                conn.ConnectionString = sConn

                cmd.Connection = conn
                cmd.CommandType = CommandType.Text
                cmd.Parameters.Clear()
                If My.Settings.viewby = "Location" Then
                    strNode = (TreeView1.Nodes(0).NextVisibleNode).Text
                    cmd.CommandText = "select * from assets where location like ? order by id desc"
                    ' Only a leading % is added, so this matches values that end with the node
                    ' text, e.g. node "Office" matches "Main Office" but not "Office 2".
                    cmd.Parameters.AddWithValue("?", "%" & strNode)
                End If
                If My.Settings.viewby = "Category" Then
                    strNode = (TreeView1.Nodes(0).NextVisibleNode).Text
                    cmd.CommandText = "select * from assets where category like ? order by id desc"
                    cmd.Parameters.AddWithValue("?", "%" & strNode)
                End If
                If My.Settings.viewby = "Vendor" Then
                    strNode = (TreeView1.Nodes(0).NextVisibleNode).Text
                    cmd.CommandText = "select * from assets where purchasedFrom like ? order by id desc"
                    cmd.Parameters.AddWithValue("?", "%" & strNode)
                End If
                da.SelectCommand = cmd
                Try
                    ds.Tables.Add("assets")
                Catch ex As Exception
                End Try
                ds.Tables("assets").Clear()
                conn.Open()

                da.SelectCommand.ExecuteNonQuery()
                da.Fill(ds.Tables("assets"))
                conn.Close()
                cmd.Parameters.Clear()
            End If
            ' The grid is rebound even if viewby matched none of the three cases, in which case
            ' the command keeps its previous text.
            DataGridView1.DataSource = ds.Tables("assets")

        Catch ex As Exception

            MsgBox(ex.Message)

        End Try
        initializeGridviewheaders()
        ' treeclick is called with Nothing after the grid reload, and the icon-view handlers below
        ' call it the same way.
        treeclick(Nothing)
    End Sub

    Private Sub ByIDToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ByIDToolStripMenuItem.Click
        ByIDToolStripMenuItem.Checked = True
        ByAssetNameToolStripMenuItem.Checked = False
        ByLocationToolStripMenuItem.Checked = False
        ByCategoryToolStripMenuItem1.Checked = False
        ByVendorToolStripMenuItem1.Checked = False
    End Sub



    Private Sub TextBox4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub
    ''' <summary>
    ''' Reacts to the chosen tab: index 0 is the start page, index 1 the asset grid, index 2 a
    ''' summary page.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        If TabControl1.SelectedIndex = 0 Then
            Label11.Visible = False
            lblTitle1.Text = "Start Page"
            initResizeComponents()
        End If
        If TabControl1.SelectedIndex = 1 Then
            lblTitle1.Text = ""
            TreeView1.ExpandAll()
            Try
                If My.Settings.viewby = "Location" Then
                    ' The title shows the grouping value from the row at rowindex, taken from cell
                    ' 12, 18 or 6 depending on viewby, plus the grid's row count; if rowindex is
                    ' out of range the exception is swallowed and the title stays empty.
                    lblTitle1.Text = DataGridView1.Rows(rowindex).Cells(12).Value & " (" & DataGridView1.Rows.Count & ")"
                End If
                If My.Settings.viewby = "Category" Then
                    lblTitle1.Text = DataGridView1.Rows(rowindex).Cells(18).Value & " (" & DataGridView1.Rows.Count & ")"
                End If
                If My.Settings.viewby = "Vendor" Then
                    lblTitle1.Text = DataGridView1.Rows(rowindex).Cells(6).Value & " (" & DataGridView1.Rows.Count & ")"
                End If
            Catch ex As Exception
            End Try
            ' Row colours are reapplied from the settings each time the grid tab is shown.
            DataGridView1.AlternatingRowsDefaultCellStyle.BackColor = My.Settings.alternatingrowcolor
            DataGridView1.RowsDefaultCellStyle.SelectionBackColor = My.Settings.highlightrowcolor
            DataGridView1.RowsDefaultCellStyle.BackColor = My.Settings.rowcolor
        End If
        If TabControl1.SelectedIndex = 2 Then
            Label59.Text = "Calculating..."
            ' RunWorkerAsync throws InvalidOperationException while the worker is still running,
            ' so a second visit during a calculation leaves the running job alone and keeps the
            ' "Calculating..." text.
            If BackgroundWorker2.IsBusy Then
            Else
                BackgroundWorker2.RunWorkerAsync()
            End If

            Label11.Visible = False
            Try
                ' When no tree node is selected, SelectedNode is Nothing and reading Text throws;
                ' the empty Catch then leaves the summary heading and title unchanged.
                If TreeView1.SelectedNode.Text = "Locations" Then
                Else
                    If My.Settings.viewby = "Location" Then
                        If TreeView1.SelectedNode.Text <> "Locations" Then
                            Label48.Text = "Summary by Location"
                        End If
                    End If
                    If My.Settings.viewby = "Category" Then
                        If TreeView1.SelectedNode.Text <> "Categories" Then
                            Label48.Text = "Summary by Category"
                        End If
                    End If
                    If My.Settings.viewby = "Vendor" Then
                        If TreeView1.SelectedNode.Text <> "Vendors" Then
                            Label48.Text = "Summary by Vendor"
                        End If
                    End If
                    lblTitle1.Text = ""
                End If
            Catch ex As Exception
            End Try
        End If


    End Sub

    ''' <summary>
    ''' Saves small icon mode both in iconViewbool, which RowPostPaint reads, and in the persisted
    ''' settings, then rebuilds headers, reloads through treeclick and starts the scroll timer.
    ''' </summary>
    Private Sub SmallIconsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SmallIconsToolStripMenuItem.Click
        iconViewbool = "small"

        My.Settings.iconView = "small"
        My.Settings.Save()
        initializeGridviewheaders()
        treeclick(Nothing)
        tmrLVScroll.Start()

    End Sub

    ''' <summary>
    ''' Large icon mode follows the same order; with iconViewbool set to "large", rows repainted
    ''' afterwards get the summary text columns.
    ''' </summary>
    Private Sub LargeIconsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LargeIconsToolStripMenuItem.Click
        iconViewbool = "large"
        My.Settings.iconView = "large"
        My.Settings.Save()
        initializeGridviewheaders()
        treeclick(Nothing)
        tmrLVScroll.Start()
    End Sub

    ''' <summary>
    ''' Also cycles x, but with the opposite mapping to the menu handler: at 1 the preview pane is
    ''' shown and the button offers to hide it, at 2 it is hidden and the button offers to show it.
    ''' Because both handlers share x, a click on one shifts the next action of the other.
    ''' </summary>
    Private Sub Button1_Click_5(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If x = 2 Then
            hidepreviewpane(True)
            Button1.Text = "Show Preview Pane"
        ElseIf x = 1 Then
            hidepreviewpane(False)
            Button1.Text = "Hide Preview Pane"
        Else
        End If
        x = x + 1
        If x = 3 Then
            x = 1
        End If



    End Sub

    ''' <summary>
    ''' Hovering moves keyboard focus to Button1, taking it from whichever control held it.
    ''' </summary>
    Private Sub Button1_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.MouseHover
        Button1.Focus()
    End Sub

End Class
