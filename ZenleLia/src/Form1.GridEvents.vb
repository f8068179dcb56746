' Lays out and drives a form's asset grid, its tree of locations and its split panes.
' initializeGridviewheaders shows, hides, titles and sizes the grid's columns by position,
' according to the iconView and viewby settings. Mouse handlers on the grid open the context menu
' or the asset editor, set the current row and start a drag carrying the row index. The tree's
' DragOver handler scrolls the tree when the pointer nears its edges. The handlers share
' form-level fields such as treedrag, currentindex, Index, counter, shiftbool and hidecount.
' RecurseNodes walks tree nodes and writes location changes through SQL Server or OleDb, chosen by
' the useserver setting.
Imports System.Data.OleDb
Imports System.Data.SqlClient

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each If block below is independent, but the iconView/viewby pairs never overlap, so at most
    ''' one runs; any other pair leaves the columns as they were. Columns are addressed by position
    ''' 0 to 61, so the grid must already hold at least 62 columns; a smaller grid throws partway,
    ''' the empty Catch swallows it, and the layout is left half applied.
    ''' </summary>
    Public Sub initializeGridviewheaders()

        Try
            'Details view 
            If My.Settings.iconView = "small" And My.Settings.viewby = "Location" Then

                DataGridView1.ColumnHeadersVisible = True

                ' RowTemplate only shapes rows created after this point, so the height applies to
                ' rows added later.
                DataGridView1.RowTemplate.Height = My.Settings.rowheight

                DataGridView1.Columns(0).HeaderText = "Image"
                ' The image column is 100 wide in this view but 55 in the Category and Vendor
                ' detail views.
                DataGridView1.Columns(0).Width = 100

                DataGridView1.Columns(1).Visible = True
              
                DataGridView1.Columns(2).Visible = False

                DataGridView1.Columns(3).HeaderText = "Asset Name"

                DataGridView1.Columns(3).DefaultCellStyle.Font = New Font("arial", 1, GraphicsUnit.Point)

                DataGridView1.Columns(3).Visible = True

                DataGridView1.Columns(2).Width = 150

                DataGridView1.Columns(4).HeaderText = "Purchase Date"
                DataGridView1.Columns(4).Visible = True
                DataGridView1.Columns(4).Width = 145

                DataGridView1.Columns(5).HeaderText = "Value"
                DataGridView1.Columns(5).Visible = True

                DataGridView1.Columns(6).HeaderText = "Purchased From"
                DataGridView1.Columns(6).Visible = True
                DataGridView1.Columns(6).Width = 150

                DataGridView1.Columns(7).HeaderText = "Manufacturer"
                DataGridView1.Columns(7).Visible = True

                ' Every column between the shown ones is hidden explicitly. A column left visible
                ' by an earlier large-icon layout would otherwise stay on screen after switching
                ' to details.
                DataGridView1.Columns(8).Visible = False
                DataGridView1.Columns(9).Visible = False

                DataGridView1.Columns(10).HeaderText = "Description"
                DataGridView1.Columns(10).Visible = True
                DataGridView1.Columns(10).Width = 200

                DataGridView1.Columns(11).Visible = False
                DataGridView1.Columns(12).HeaderText = "Location"
                DataGridView1.Columns(12).Visible = True

                DataGridView1.Columns(13).Visible = False
                DataGridView1.Columns(14).Visible = False
                DataGridView1.Columns(15).Visible = False
                DataGridView1.Columns(16).Visible = False
                DataGridView1.Columns(17).Visible = False
                DataGridView1.Columns(18).HeaderText = "Category"
                DataGridView1.Columns(18).Visible = True

                DataGridView1.Columns(19).Visible = False
                DataGridView1.Columns(20).Visible = False
                DataGridView1.Columns(21).Visible = False
                DataGridView1.Columns(22).Visible = False
                DataGridView1.Columns(23).Visible = False
                DataGridView1.Columns(24).Visible = False
                DataGridView1.Columns(25).Visible = False
                DataGridView1.Columns(26).Visible = False
                DataGridView1.Columns(27).Visible = False
                DataGridView1.Columns(28).Visible = False
                DataGridView1.Columns(29).Visible = False
                DataGridView1.Columns(30).Visible = False

                ' DisplayIndex moves Date Added to the fourth on-screen position without changing
                ' its index, so code that reads Columns(31) is unaffected.
                DataGridView1.Columns(31).DisplayIndex = 3
                DataGridView1.Columns(31).HeaderText = "Date Added"
                DataGridView1.Columns(31).Visible = True
                DataGridView1.Columns(31).Width = 125

                DataGridView1.Columns(32).Visible = False
                DataGridView1.Columns(33).Visible = False
                DataGridView1.Columns(34).Visible = False
                DataGridView1.Columns(35).Visible = False
                DataGridView1.Columns(36).Visible = False
                DataGridView1.Columns(37).Visible = False
                DataGridView1.Columns(38).Visible = False
                DataGridView1.Columns(39).Visible = False
                DataGridView1.Columns(40).Visible = False
                DataGridView1.Columns(41).Visible = False
                DataGridView1.Columns(42).Visible = False
                DataGridView1.Columns(43).Visible = False
                DataGridView1.Columns(44).Visible = False
                DataGridView1.Columns(45).Visible = False
                DataGridView1.Columns(46).Visible = False
                DataGridView1.Columns(47).Visible = False
                DataGridView1.Columns(48).Visible = False
                DataGridView1.Columns(49).Visible = False
                DataGridView1.Columns(50).Visible = False
                DataGridView1.Columns(51).Visible = False
                DataGridView1.Columns(52).Visible = False
                DataGridView1.Columns(53).Visible = False
                DataGridView1.Columns(54).Visible = False
                DataGridView1.Columns(55).Visible = False
                DataGridView1.Columns(56).Visible = False
                DataGridView1.Columns(57).Visible = False

                ' Columns 58 and 59 are the ones the large-icon layouts show; hiding them here
                ' undoes that layout when switching back to details.
                DataGridView1.Columns(58).Visible = False
                DataGridView1.Columns(59).Visible = False
                DataGridView1.Columns(60).Visible = False
                DataGridView1.Columns(61).Visible = False


            End If

            'Large icons gridview
            If My.Settings.iconView = "large" And My.Settings.viewby = "Location" Then
                DataGridView1.RowTemplate.Height = My.Settings.rowheight
                ' Column headers are turned off in every large-icon layout and back on in every
                ' details layout.
                DataGridView1.ColumnHeadersVisible = False
                ' Hides columns 1 through 58 inclusive and leaves column 0, the image, visible.
                ' Column 58 is hidden here only to be shown again just below.
                For c = 1 To 58
                    DataGridView1.Columns(c).Visible = False
                Next
                DataGridView1.Columns(0).HeaderText = "Image"
                DataGridView1.Columns(0).Width = 130

                DataGridView1.Columns(58).Visible = True
                ' Column 59 is as wide as the whole form. With the image column (130) and column
                ' 58 (150), each row is 280 pixels wider than the form.
                DataGridView1.Columns(59).Width = Me.Width
                DataGridView1.Columns(59).Visible = True
                DataGridView1.Columns(58).Width = 150

                ' Cleared here so they do not stay visible if an earlier layout turned them on.
                DataGridView1.Columns(60).Visible = False
                DataGridView1.Columns(61).Visible = False
            End If


            ' Same layout as the large Location view; only the viewby value that selects it
            ' differs.
            If My.Settings.iconView = "large" And My.Settings.viewby = "Category" Then
                DataGridView1.RowTemplate.Height = My.Settings.rowheight
                DataGridView1.ColumnHeadersVisible = False
                For c = 1 To 58
                    DataGridView1.Columns(c).Visible = False
                Next
                DataGridView1.Columns(0).HeaderText = "Image"
                DataGridView1.Columns(0).Width = 130

                DataGridView1.Columns(58).Visible = True
                DataGridView1.Columns(59).Width = Me.Width
                DataGridView1.Columns(59).Visible = True
                DataGridView1.Columns(58).Width = 150


                DataGridView1.Columns(60).Visible = False
                DataGridView1.Columns(61).Visible = False

            End If


            ' Same layout as the other two large-icon views.
            If My.Settings.iconView = "large" And My.Settings.viewby = "Vendor" Then
                DataGridView1.RowTemplate.Height = My.Settings.rowheight
                DataGridView1.ColumnHeadersVisible = False
                For c = 1 To 58
                    DataGridView1.Columns(c).Visible = False
                Next
                DataGridView1.Columns(0).HeaderText = "Image"
                DataGridView1.Columns(0).Width = 130

                DataGridView1.Columns(58).Visible = True
                DataGridView1.Columns(59).Width = Me.Width
                DataGridView1.Columns(59).Visible = True
                DataGridView1.Columns(58).Width = 150

                DataGridView1.Columns(60).Visible = False
                DataGridView1.Columns(61).Visible = False
            End If


            'details view by Category
            If My.Settings.iconView = "small" And My.Settings.viewby = "Category" Then
                ' Same column set as the Location details view, except that the image column is 55
                ' wide instead of 100.
                DataGridView1.ColumnHeadersVisible = True

                DataGridView1.RowTemplate.Height = My.Settings.rowheight

                DataGridView1.Columns(0).HeaderText = "Image"
                DataGridView1.Columns(0).Width = 55

                DataGridView1.Columns(1).Visible = True

                DataGridView1.Columns(2).Visible = False

                DataGridView1.Columns(3).HeaderText = "Asset Name"

                DataGridView1.Columns(3).DefaultCellStyle.Font = New Font("arial", 1, GraphicsUnit.Point)

                DataGridView1.Columns(3).Visible = True

                DataGridView1.Columns(2).Width = 150

                DataGridView1.Columns(4).HeaderText = "Purchase Date"
                DataGridView1.Columns(4).Visible = True
                DataGridView1.Columns(4).Width = 145

                DataGridView1.Columns(5).HeaderText = "Value"
                DataGridView1.Columns(5).Visible = True

                DataGridView1.Columns(6).HeaderText = "Purchased From"
                DataGridView1.Columns(6).Width = 150
                DataGridView1.Columns(6).Visible = True

                DataGridView1.Columns(7).HeaderText = "Manufacturer"
                DataGridView1.Columns(7).Visible = True

                DataGridView1.Columns(8).Visible = False
                DataGridView1.Columns(9).Visible = False

                DataGridView1.Columns(10).HeaderText = "Description"
                DataGridView1.Columns(10).Visible = True
                DataGridView1.Columns(10).Width = 200

                DataGridView1.Columns(11).Visible = False
                DataGridView1.Columns(12).HeaderText = "Location"
                DataGridView1.Columns(12).Visible = True

                DataGridView1.Columns(13).Visible = False
                DataGridView1.Columns(14).Visible = False
                DataGridView1.Columns(15).Visible = False
                DataGridView1.Columns(16).Visible = False
                DataGridView1.Columns(17).Visible = False
                DataGridView1.Columns(18).HeaderText = "Category"
                DataGridView1.Columns(18).Visible = True

                DataGridView1.Columns(19).Visible = False
                DataGridView1.Columns(20).Visible = False
                DataGridView1.Columns(21).Visible = False
                DataGridView1.Columns(22).Visible = False
                DataGridView1.Columns(23).Visible = False
                DataGridView1.Columns(24).Visible = False
                DataGridView1.Columns(25).Visible = False
                DataGridView1.Columns(26).Visible = False
                DataGridView1.Columns(27).Visible = False
                DataGridView1.Columns(28).Visible = False
                DataGridView1.Columns(29).Visible = False
                DataGridView1.Columns(30).Visible = False

                DataGridView1.Columns(31).DisplayIndex = 3
                DataGridView1.Columns(31).HeaderText = "Date Added"
                DataGridView1.Columns(31).Visible = True
                DataGridView1.Columns(31).Width = 125

                DataGridView1.Columns(32).Visible = False
                DataGridView1.Columns(33).Visible = False
                DataGridView1.Columns(34).Visible = False
                DataGridView1.Columns(35).Visible = False
                DataGridView1.Columns(36).Visible = False
                DataGridView1.Columns(37).Visible = False
                DataGridView1.Columns(38).Visible = False
                DataGridView1.Columns(39).Visible = False
                DataGridView1.Columns(40).Visible = False
                DataGridView1.Columns(41).Visible = False
                DataGridView1.Columns(42).Visible = False
                DataGridView1.Columns(43).Visible = False
                DataGridView1.Columns(44).Visible = False
                DataGridView1.Columns(45).Visible = False
                DataGridView1.Columns(46).Visible = False
                DataGridView1.Columns(47).Visible = False
                DataGridView1.Columns(48).Visible = False
                DataGridView1.Columns(49).Visible = False
                DataGridView1.Columns(50).Visible = False
                DataGridView1.Columns(51).Visible = False
                DataGridView1.Columns(52).Visible = False
                DataGridView1.Columns(53).Visible = False
                DataGridView1.Columns(54).Visible = False
                DataGridView1.Columns(55).Visible = False
                DataGridView1.Columns(56).Visible = False
                DataGridView1.Columns(57).Visible = False

                DataGridView1.Columns(58).Visible = False
                DataGridView1.Columns(59).Visible = False
                DataGridView1.Columns(60).Visible = False
                DataGridView1.Columns(61).Visible = False

            End If

            'Details view by Vendor

            If My.Settings.iconView = "small" And My.Settings.viewby = "Vendor" Then
                ' Identical to the Category details layout, including the 55-pixel image column.
                DataGridView1.ColumnHeadersVisible = True
                DataGridView1.RowTemplate.Height = My.Settings.rowheight

                DataGridView1.Columns(0).HeaderText = "Image"
                DataGridView1.Columns(0).Width = 55

                DataGridView1.Columns(1).Visible = True

                DataGridView1.Columns(2).Visible = False

                DataGridView1.Columns(3).HeaderText = "Asset Name"

                DataGridView1.Columns(3).DefaultCellStyle.Font = New Font("arial", 1, GraphicsUnit.Point)

                DataGridView1.Columns(3).Visible = True

                DataGridView1.Columns(2).Width = 150

                DataGridView1.Columns(4).HeaderText = "Purchase Date"
                DataGridView1.Columns(4).Visible = True
                DataGridView1.Columns(4).Width = 145

                DataGridView1.Columns(5).HeaderText = "Value"
                DataGridView1.Columns(5).Visible = True

                DataGridView1.Columns(6).HeaderText = "Purchased From"
                DataGridView1.Columns(6).Width = 150
                DataGridView1.Columns(6).Visible = True

                DataGridView1.Columns(7).HeaderText = "Manufacturer"
                DataGridView1.Columns(7).Visible = True

                DataGridView1.Columns(8).Visible = False
                DataGridView1.Columns(9).Visible = False

                DataGridView1.Columns(10).HeaderText = "Description"
                DataGridView1.Columns(10).Visible = True
                DataGridView1.Columns(10).Width = 200

                DataGridView1.Columns(11).Visible = False
                DataGridView1.Columns(12).HeaderText = "Location"
                DataGridView1.Columns(12).Visible = True

                DataGridView1.Columns(13).Visible = False
                DataGridView1.Columns(14).Visible = False
                DataGridView1.Columns(15).Visible = False
                DataGridView1.Columns(16).Visible = False
                DataGridView1.Columns(17).Visible = False
                DataGridView1.Columns(18).HeaderText = "Category"
                DataGridView1.Columns(18).Visible = True

                DataGridView1.Columns(19).Visible = False
                DataGridView1.Columns(20).Visible = False
                DataGridView1.Columns(21).Visible = False
                DataGridView1.Columns(22).Visible = False
                DataGridView1.Columns(23).Visible = False
                DataGridView1.Columns(24).Visible = False
                DataGridView1.Columns(25).Visible = False
                DataGridView1.Columns(26).Visible = False
                DataGridView1.Columns(27).Visible = False
                DataGridView1.Columns(28).Visible = False
                DataGridView1.Columns(29).Visible = False
                DataGridView1.Columns(30).Visible = False

                DataGridView1.Columns(31).DisplayIndex = 3
                DataGridView1.Columns(31).HeaderText = "Date Added"
                DataGridView1.Columns(31).Visible = True
                DataGridView1.Columns(31).Width = 125

                DataGridView1.Columns(32).Visible = False
                DataGridView1.Columns(33).Visible = False
                DataGridView1.Columns(34).Visible = False
                DataGridView1.Columns(35).Visible = False
                DataGridView1.Columns(36).Visible = False
                DataGridView1.Columns(37).Visible = False
                DataGridView1.Columns(38).Visible = False
                DataGridView1.Columns(39).Visible = False
                DataGridView1.Columns(40).Visible = False
                DataGridView1.Columns(41).Visible = False
                DataGridView1.Columns(42).Visible = False
                DataGridView1.Columns(43).Visible = False
                DataGridView1.Columns(44).Visible = False
                DataGridView1.Columns(45).Visible = False
                DataGridView1.Columns(46).Visible = False
                DataGridView1.Columns(47).Visible = False
                DataGridView1.Columns(48).Visible = False
                DataGridView1.Columns(49).Visible = False
                DataGridView1.Columns(50).Visible = False
                DataGridView1.Columns(51).Visible = False
                DataGridView1.Columns(52).Visible = False
                DataGridView1.Columns(53).Visible = False
                DataGridView1.Columns(54).Visible = False
                DataGridView1.Columns(55).Visible = False
                DataGridView1.Columns(56).Visible = False
                DataGridView1.Columns(57).Visible = False

                DataGridView1.Columns(58).Visible = False
                DataGridView1.Columns(59).Visible = False
                DataGridView1.Columns(60).Visible = False
                DataGridView1.Columns(61).Visible = False
            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub DataGridView1_SelectionChanged(sender As Object, e As System.EventArgs)

    End Sub

    Private Sub DataGridView1_ColumnSortModeChanged(sender As Object, e As System.Windows.Forms.DataGridViewColumnEventArgs)
        Dim s As DataGridViewColumnSortMode
        s = e.Column.SortMode


    End Sub

    Private Sub DataGridView1_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView1.ColumnHeaderMouseClick
        ' Empties ImageList3 before fillgridpictures runs, so each header click starts that image
        ' list from zero entries.
        ImageList3.Images.Clear()
        fillgridpictures()
    End Sub

    Private Sub OptionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptionsToolStripMenuItem.Click
        options.Show()
    End Sub

    Private Sub DataGridView1_DragEnter(sender As Object, ByVal e As System.Windows.Forms.DragEventArgs)
        ' Offers a Copy effect to whatever is dragged over the grid and raises treedrag, which
        ' MouseUp and the tree's MouseHover lower again.
        e.Effect = DragDropEffects.Copy
        treedrag = True

    End Sub
    Private Sub DataGridView1_DragDrop(sender As Object, ByVal e As System.Windows.Forms.DragEventArgs)

    End Sub

    ''' <summary>
    ''' Handles every mouse press on the grid: it places the context menu on a right click, records
    ''' the row under the pointer, opens the editor on a double click and, on a single click over a
    ''' row, sets the current row and starts a drag.
    ''' </summary>
    Private Sub DataGridView1_MouseDown(sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DataGridView1.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then

            ' The menu position is the click point shifted 25 right and 75 down, passed to
            ' Show(Me, p) and so taken in form coordinates, while e.Location is in grid
            ' coordinates. For example, a click at (10, 20) in the grid opens the menu at (35, 95)
            ' on the form.
            ContextMenuStrip2.SetBounds(e.X + 100, e.Y, ContextMenuStrip2.Width, ContextMenuStrip2.Height)

            Dim p As Point
            p = e.Location
            p.Y = p.Y + 75
            p.X = p.X + 25

            ContextMenuStrip2.Show(Me, p)
        End If
        ' HitTest gives a RowIndex of -1 when the point is not on a data row (header or empty
        ' area), so currentindex can be -1.
        currentindex = DataGridView1.HitTest(e.X, e.Y).RowIndex
        treedrag = True
        ' A double click opens the asset editor; the block below needs e.Clicks = 1, so no drag
        ' starts on a double click.
        If e.Clicks = 2 Then

            editAsset.Show()

        End If
        Index = DataGridView1.HitTest(e.X, e.Y).RowIndex

        ' Index repeats the hit test. The -1 check keeps header and empty-area clicks from setting
        ' a current cell or starting a drag.
        If Index > -1 And e.Clicks = 1 Then

            ' shiftbool is reset only when counter is odd before it is incremented. Starting at 0:
            ' the first click leaves shiftbool alone and counter becomes 1; the second click
            ' clears it and counter becomes 2. Holding Shift on a click sets it again.
            If Not counter Mod 2 = 0 Then
                shiftbool = False
            End If

            counter = counter + 1

            ' Bit test: true whenever the Shift flag is among the modifier keys currently held.
            If (Control.ModifierKeys And Keys.Shift) > 0 Then
                shiftbool = True
            End If

            ' Without Shift, the clicked row's first cell becomes current, which moves selection
            ' to that row; with Shift, the current cell is left unchanged. A failure while setting
            ' the cell is swallowed.
            If Not shiftbool Then


                Try
                    DataGridView1.CurrentCell = DataGridView1.Rows(Index).Cells(0)
                Catch ex As Exception
                End Try

            End If
            ' DoDragDrop does not return until the drag ends. The drag data is the row index as an
            ' Integer, and only a Move effect is offered.
            DataGridView1.DoDragDrop(Index, DragDropEffects.Move)


        End If

    End Sub

    Private Sub DataGridView1_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs)

    End Sub

    ''' <summary>
    ''' Called repeatedly while something is dragged over the tree. It focuses the tree, finds the
    ''' node under the pointer and scrolls a neighbouring node into view when the pointer is near
    ''' the top or bottom.
    ''' </summary>
    Private Sub TreeView1_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TreeView1.DragOver
        TreeView1.Focus()

        Dim pt As Point = New Point(0, 0)
        pt.X = e.X
        pt.Y = e.Y
        ' DragEventArgs carries screen coordinates, so they are converted to tree client
        ' coordinates before the node lookup.
        pt = TreeView1.PointToClient(pt)

        ' mynode is Nothing when the pointer is over empty tree space; the EnsureVisible calls
        ' below then throw and the empty Catches ignore it, as they do when there is no previous
        ' or next visible node.
        mynode = TreeView1.GetNodeAt(pt.X, pt.Y)

        ' The top zone is half the font height, using integer division: with a font height of 15,
        ' 15 \ 2 = 7, so client Y values 0 to 7 scroll up.
        If (pt.Y <= (TreeView1.Font.Height \ 2)) Then
            Try
                mynode.PrevVisibleNode.EnsureVisible()
            Catch ex As Exception

            End Try
        ElseIf (pt.Y >= (TreeView1.Bottom - 40)) Then
            ' The lower zone compares the client Y with TreeView1.Bottom less 40. Bottom is
            ' measured in the parent's coordinates, so with the tree at Top 0 and Height 300 the
            ' zone starts at client Y 260.
            Try
                mynode.NextVisibleNode.EnsureVisible()
            Catch ex As Exception

            End Try
        End If

    End Sub

    ''' <summary>
    ''' Sends message &amp;H115 to the control's window handle through SendMessage, with
    ''' intDirection as the first message parameter and vbNull as the second. Neither ByRef argument
    ''' is changed.
    ''' </summary>
    Private Sub ScrollControl(ByRef objControl As Control, _
                                       ByRef intDirection As Integer)
        SendMessage(objControl.Handle.ToInt32, &H115, intDirection, vbNull)

    End Sub


    ''' <summary>
    ''' Sets every item to black text on a white background. An empty list makes the loop run zero
    ''' times (0 To -1).
    ''' </summary>
    Private Sub ClearLVHighlight(ByVal objLV As ListView)
        ' You'll want to set the colour to your original
        Dim intCount As Integer

        For intCount = 0 To objLV.Items.Count - 1
            objLV.Items(intCount).ForeColor = Color.Black
            objLV.Items(intCount).BackColor = Color.White
        Next
    End Sub

    Private Sub DataGridView1_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub TreeView1_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
        TreeView1.SelectedNode = e.Node
    End Sub

    Private Sub DataGridView1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' Ends the drag state that DragEnter and MouseDown set, and sets cancelDrag to 1 for code
        ' that reads it.
        treedrag = False
        cancelDrag = 1


    End Sub

    Private Sub TreeView1_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles TreeView1.MouseHover
        ' Hovering over the tree also clears treedrag, so a pause over the tree ends the drag
        ' state.
        treedrag = False
    End Sub

    Private Sub Button1_Click_4(ByVal sender As System.Object, ByVal e As System.EventArgs)
        initResizeComponents()


    End Sub

    Private Sub TreeView1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TreeView1.MouseMove
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        editAsset.Show()
    End Sub

    Private Sub DataGridView1_CellContentDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
    End Sub

    ''' <summary>
    ''' Runs on each mouse press over a cell, in addition to the grid's MouseDown handler. It
    ''' refreshes the preview pane, then the layout, then the list view, in that order.
    ''' </summary>
    Private Sub DataGridView1_CellMouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView1.CellMouseDown

        fillPreviewPane()
        initResizeComponents()
        fillListview()
    End Sub

    Private Sub DataGridView1_CellMouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs)

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        initResizeComponents()
    End Sub

    Private Sub RenameLocationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RenameLocationToolStripMenuItem.Click
        ' The node whose text is "Locations" cannot be renamed; any other selected node opens the
        ' rename form.
        If TreeView1.SelectedNode.Text = "Locations" Then
            Exit Sub
        End If
        RenameLocation.Show()
    End Sub

    ''' <summary>
    ''' Walks the collection depth first and processes each node before its children. For each node
    ''' it appends the grid's row count to the text, runs an update on the assets table, refills
    ''' ds.Tables("assets") and selects the node if its text matches renStr. Any exception jumps to
    ''' the single outer Catch, which abandons the rest of the walk.
    ''' </summary>
    Private Sub RecurseNodes(ByVal col As TreeNodeCollection)
        Try
            For Each n As TreeNode In col
                ' The suffix uses the current grid row count, not a count per node: with 12 rows,
                ' "Garage" becomes "Garage (12)", and a second pass would give "Garage (12) (12)".
                n.Text = n.Text + " (" & DataGridView1.Rows.Count & ")"

                'update database with new location name
                If My.Settings.useserver = "yes" Then
                    ' A new SqlConnection is built for every node visited and closed again at the
                    ' end of that node's update.
                    sqlconn = New SqlClient.SqlConnection(My.Settings.sqlserverconnectionstring)

                    ' LIKE compares parentNode with the text of rowID; when that text has no
                    ' wildcard characters, the match is exact.
                    SQLStr = "update assets set location = @location, parentNode = @parentNode where parentNode like @rowID"
                    sqlcmd = New SqlCommand(SQLStr, sqlconn)
                    sqlcmd.Parameters.AddWithValue("@location", TreeView1.SelectedNode.Text)
                    ' n.Parent is Nothing for a root-level node, so this line throws for such a
                    ' node and the outer Catch stops the walk.
                    sqlcmd.Parameters.AddWithValue("@parentNode", n.Parent.Text)
                    sqlcmd.Parameters.AddWithValue("@rowID", CStr(rowID))
                    sqlda.UpdateCommand = sqlcmd
                    ' Tables.Add throws when a table named "assets" already exists, so the empty
                    ' Catch turns this into create-if-missing.
                    Try
                        ds.Tables.Add("assets")
                    Catch ex As Exception
                    End Try
                    ds.Tables("assets").Clear()
                    sqlcmd.Connection.Open()
                    sqlda.UpdateCommand.ExecuteNonQuery()
                    ' Fill reloads the table through the adapter's select command after the
                    ' update, so ds reflects the changed rows before the connection is closed.
                    sqlda.Fill(ds.Tables("assets"))
                    sqlcmd.Connection.Close()
                Else

                    ' OleDb binds ? markers by position and ignores the parameter names, so the
                    ' three values must be added in the order location, parentNode, rowID.
                    cmd.CommandText = "update assets set location = ?, parentNode = ? where parentNode like ?"
                    cmd.Parameters.Clear()
                    cmd.Parameters.AddWithValue("@location", TreeView1.SelectedNode.Text)
                    cmd.Parameters.AddWithValue("@parentNode", n.Parent.Text)
                    cmd.Parameters.AddWithValue("@rowID", CStr(rowID))
                    da.UpdateCommand = cmd
                    ' Unlike the server path, this path does not create the "assets" table; if it
                    ' is missing the call throws and the outer Catch ends the walk.
                    ds.Tables("assets").Clear()
                    conn.Open()
                    da.UpdateCommand.ExecuteNonQuery()
                    da.Fill(ds.Tables("assets"))
                    ' cmd is shared with other code, so its parameters are cleared before use and
                    ' again after it, leaving it empty for the next caller.
                    cmd.Parameters.Clear()
                    conn.Close()
                End If

                ' n.Text already carries the count suffix at this point, so renStr must include it
                ' to match.
                If n.Text = renStr Then
                    TreeView1.SelectedNode = n


                End If


                ' Children are updated with their own parent's text as parentNode, so each level
                ' writes its immediate parent's name.
                If n.Nodes.Count > 0 Then

                    RecurseNodes(n.Nodes)
                End If

            Next

        Catch ex As Exception
        End Try

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Hiding sets SplitterDistance to the form height, giving the space to Panel1; showing sets it
    ''' to 0, giving the space to Panel2. The ElseIf branch runs for every False argument.
    ''' </summary>
    Public Sub hidepreviewpane(hideBool As Boolean)
        If hideBool Then
            Me.SplitContainer1.Panel2.Hide()
            PictureBox2.Visible = False
            SplitContainer1.SplitterDistance = Me.Height
        ElseIf Not hideBool Then
            SplitContainer1.Panel2.Show()
            PictureBox2.Visible = True
            SplitContainer1.SplitterDistance = 0
        End If
    End Sub

    Private Sub Button3_Click_1(sender As Object, e As EventArgs)
    End Sub

    Private Sub SplitContainer2_SplitterMoved(sender As Object, e As SplitterEventArgs) Handles SplitContainer2.SplitterMoved
        Dim loc As Point
        loc.X = TreeView1.Location.X
        loc.Y = TreeView1.Bottom - 41

    End Sub

    Private Sub DataGridView1_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs)

    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MsgBox(DataGridView1.RowCount)
    End Sub

    Public Sub formRefresh()
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Flips useserver between "yes" and "no", and any value other than "yes" becomes "yes". Save
    ''' persists it, and RecurseNodes picks the new path the next time it reads the setting.
    ''' </summary>
    Private Sub Button4_Click_1(sender As Object, e As EventArgs)

        If My.Settings.useserver = "yes" Then
            My.Settings.useserver = "no"
            My.Settings.Save()
        Else
            My.Settings.useserver = "yes"
            My.Settings.Save()
        End If
    End Sub

    Private Sub SplitContainer1_Panel2_Scroll(sender As Object, e As ScrollEventArgs) Handles SplitContainer1.Scroll
        ' Repaints Panel2 on each scroll event of SplitContainer1.
        Me.SplitContainer1.Panel2.Refresh()
    End Sub

    ''' <summary>
    ''' True hides the tree, the grid and SplitContainer2 and puts SplitContainer1's splitter at 0;
    ''' False shows them again and puts the splitter at half the form height.
    ''' </summary>
    Public Sub hidegridviewpane(bool As Boolean)
        If bool = True Then
            Me.TreeView1.Visible = False
            Me.DataGridView1.Visible = False
            Me.SplitContainer2.Visible = False
            Me.SplitContainer1.SplitterDistance = 0


        Else
            Me.TreeView1.Visible = True
            Me.DataGridView1.Visible = True
            Me.SplitContainer2.Visible = True
            ' Me.Height / 2 is a Double converted to the Integer property with banker's rounding,
            ' so a height of 601 gives 300.5, which becomes 300.
            Me.SplitContainer1.SplitterDistance = Me.Height / 2
        End If

    End Sub

    ''' <summary>
    ''' Cycles hidecount through 1 and 2: 1 hides the grid pane, 2 shows it, then the count wraps
    ''' from 3 back to 1. Starting from 0, the first click only moves the count to 1, so nothing
    ''' changes until the second click.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs)
        If hidecount = 1 Then
            Me.hidegridviewpane(True)
        ElseIf hidecount = 2 Then
            Me.hidegridviewpane(False)
        Else
        End If
        hidecount = hidecount + 1
        If hidecount = 3 Then hidecount = 1
    End Sub


End Class
