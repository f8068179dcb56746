' Handles drag and drop inside the asset tree, places controls when the form is resized or its
' splitter moves, and loads the entered row's picture into ListView1. A drop reads the node under
' the cursor. Then, according to My.Settings.viewby, it either rewrites the location, category or
' purchasedFrom column of the grid's selected rows or moves a location folder on disk. Finally it
' reloads the grid, filtered by the drop target. Every query here reuses the form's conn, cmd, da
' and ds objects, so each path resets the connection string and command first. The treedrag flag
' chooses between the row-update and folder-move paths, and it is cleared at the end of each drop.
Imports System.IO
Imports Microsoft.VisualBasic
Imports System.Data
Imports System.Data.DataTable
Imports System.Data.OleDb
Imports System.ComponentModel
Imports AlexPilotti.FTPS.Client
Imports System.Drawing.Imaging
Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    'NEW DRAG AND DROP


    Private Sub TreeView1_DragDrop(ByVal sender As Object, ByVal e As DragEventArgs) Handles TreeView1.DragDrop

        ' The TreeView that will receive the drag 
        Dim TargetTreeView As TreeView = CType(sender, TreeView)
        ' For a node dragged inside the tree, the dragged TreeNode replaces sourceNode; any other
        ' drag payload leaves sourceNode as the hover handler last set it.
        If e.Data.GetDataPresent(GetType(TreeNode)) Then sourceNode = e.Data.GetData(GetType(TreeNode))
        ' The screen coordinates of the drop (x,y) 
        Dim pt As Point = New Point(e.X, e.Y)
        ' Now change the drop screen coordinates to TreeView coordinates 
        Dim tvpt As Point = TargetTreeView.PointToClient(pt)
        ' Get the TreeNode under the TreeView's coordinate 
        DestinationNode = CType(sender, TreeView).GetNodeAt(tvpt)

        ' Everything in the Location and Trash path sits in one Try with an empty Catch, so any
        ' failure there ends that path silently and the method goes on to the Category and Vendor
        ' checks.
        Try
            ' Or evaluates both sides, so DestinationNode.Text is read even in Location view; a
            ' drop on empty space raises here and the outer Catch skips the whole branch.
            If My.Settings.viewby = "Location" Or DestinationNode.Text = "Trash" Then

                TreeView1.Focus()


                TreeView1.SelectedNode = DestinationNode
                ' Selecting the destination and then the source leaves the source selected, so src
                ' and dest below take their FullPath and Text from the dragged node.
                TreeView1.SelectedNode = sourceNode
                Try
                    ' The tree's node paths mirror folders under the user's application data
                    ' directory, and src is the dragged node's folder there.
                    src = My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\" & TreeView1.SelectedNode.FullPath
                Catch ex As Exception
                End Try

                Try
                    ' dest nests the dragged folder inside the destination node's folder; for
                    ' example, "Shed" dropped on "Home\Garage" gives ...\Home\Garage\Shed.
                    dest = My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\" & DestinationNode.FullPath & "\" & TreeView1.SelectedNode.Text
                Catch ex As Exception
                End Try

                Me.Refresh()

                Dim theNodeName As String, theNodeParentName As String
                ' When treedrag is set, grid rows were dragged onto the tree and their records are
                ' updated; otherwise a tree node was dragged and its folder is moved.
                If treedrag = True Then
                    'update single record
                    Dim s As Integer = DataGridView1.SelectedRows.Count
                    ' i2 keeps the grid index of the last processed row after the loop, so the
                    ' current cell can be restored once the grid is reloaded.
                    Dim i, i2 As Integer
                    ' One UPDATE runs per selected row; with no selected rows the loop is skipped
                    ' and i2 stays 0.
                    While i < s
                        If i = 0 Then
                            Me.Cursor = Cursors.WaitCursor
                        End If
                        i2 = DataGridView1.SelectedRows.Item(i).Index

                        sPath = initPath
                        sConn = My.Settings.assetsdbConnectionString

                        conn.ConnectionString = sConn
                        cmd.Connection = conn
                        cmd.CommandType = CommandType.Text


                        'find the columns to update
                        Try
                            theNodeName = DestinationNode.Text
                        Catch ex As Exception
                            theNodeName = ""
                        End Try

                        Try
                            theNodeParentName = DestinationNode.Parent.Text
                        Catch ex As Exception
                            theNodeParentName = ""
                        End Try

                        Try
                            ' Doubling single quotes keeps a name such as Owner's Room inside the
                            ' SQL literal as Owner''s Room. LIKE without wildcards matches the ID
                            ' text exactly, and parentNode gets the target's parent text, which is
                            ' empty for a root node.
                            cmd.CommandText = "update assets set location = '" & Replace(theNodeName, "'", "''") & "', " & _
                            "parentNode = '" & Replace(theNodeParentName, "'", "''") & "' where ID like '" & Replace(Convert.ToString(DataGridView1.Rows(i2).Cells(1).Value), "'", "''") & "'"
                        Catch ex As Exception
                            MsgBox(ex.Message)
                        End Try


                        ' The connection is opened and closed around each single statement rather
                        ' than held open across the loop.
                        da.UpdateCommand = cmd
                        conn.Open()
                        da.UpdateCommand.ExecuteNonQuery()
                        conn.Close()

                        i += 1
                    End While
                    Me.Cursor = Cursors.Arrow

                    ' Reloading the grid changes its rows, so the saved index may point elsewhere
                    ' or past the end, hence the guarded CurrentCell assignment.
                    Call fillgridview()
                    TreeView1.SelectedNode = DestinationNode
                    Try
                        DataGridView1.CurrentCell = DataGridView1.Rows(i2).Cells(1)
                    Catch ex As Exception
                    End Try
                    Call fillgridpictures()
                    Call initializeGridviewheaders()

                Else
                    ' The root "Locations" node and the "Trash" node are never moved as folders.
                    If TreeView1.SelectedNode.Text <> "Locations" And TreeView1.SelectedNode.Text <> "Trash" Then
                        Console.Write(TreeView1.SelectedNode.Text)
                        Try
                            ' A failed move, such as one onto an existing folder at dest, is
                            ' ignored, and the tree is rebuilt from whatever is on disk.
                            My.Computer.FileSystem.MoveDirectory(src, dest)
                        Catch ex As Exception
                        End Try
                        ' Clearing before filltreeview keeps the rebuild from duplicating nodes.
                        TreeView1.Nodes.Clear()
                        Call filltreeview()
                        treedrag = False

                    End If
                End If

                sPath = initPath
                sConn = My.Settings.assetsdbConnectionString

                conn.ConnectionString = sConn
                cmd.Connection = conn
                cmd.CommandType = CommandType.Text

                Try
                    theNodeName = DestinationNode.Text
                Catch ex As Exception
                    theNodeName = ""
                End Try
                ' After either path, the grid shows the assets whose location equals the drop
                ' target's text.
                cmd.CommandText = "select * from assets where location like '" & Replace(theNodeName, "'", "''") & "'"

                da.SelectCommand = cmd

                ' Adding the "assets" table fails once ds already holds it; the empty Catch lets
                ' later drops reuse the existing table.
                Try
                    ds.Tables.Add("assets")
                Catch ex As Exception
                End Try


                conn.Open()
                da.SelectCommand.ExecuteNonQuery()

                ' Clearing before Fill stops rows from earlier queries piling up; Fill runs the
                ' select and loads its rows.
                ds.Tables("assets").Clear()
                da.Fill(ds.Tables("assets"))
                conn.Close()

                ' Setting DataSource to Nothing first makes the grid rebind even though the same
                ' table object is assigned again.
                DataGridView1.DataSource = Nothing
                DataGridView1.DataSource = ds.Tables("assets")
                Call initializeGridviewheaders()

                Try
                    ' In the Trash view the title shows the row count, for example "Trash (3)".
                    If DestinationNode.Text = "Trash" Then
                        lblTitle1.Text = "Trash" & " (" & DataGridView1.Rows.Count & ")"
                    End If
                Catch ex As Exception
                End Try
            End If
        Catch ex As Exception
        End Try




        ' AndAlso short-circuits, so a drop on empty space skips this branch without raising;
        ' Trash drops reach only the Location branch above.
        If My.Settings.viewby = "Category" AndAlso DestinationNode IsNot Nothing AndAlso DestinationNode.Text <> "Trash" Then

            DestinationNode = CType(sender, TreeView).GetNodeAt(tvpt)

            TreeView1.Focus()

            TreeView1.SelectedNode = DestinationNode
            TreeView1.SelectedNode = sourceNode


            Me.Refresh()
            Dim theNodeName As String, theNodeParentName As String
            ' This is the same row-update loop as the Location path, but it writes only the
            ' category column with the destination node's text.
            If treedrag = True Then
                'update single record
                Dim s As Integer = DataGridView1.SelectedRows.Count
                Dim i, i2 As Integer
                While i < s
                    If i = 0 Then
                        Me.Cursor = Cursors.WaitCursor
                    End If
                    i2 = DataGridView1.SelectedRows.Item(i).Index

                    sPath = initPath
                    sConn = My.Settings.assetsdbConnectionString

                    conn.ConnectionString = sConn
                    cmd.Connection = conn
                    cmd.CommandType = CommandType.Text


                    'find the columns to update
                    Try
                        theNodeName = DestinationNode.Text
                    Catch ex As Exception
                        theNodeName = ""
                    End Try

                    Try
                        theNodeParentName = DestinationNode.Parent.Text
                    Catch ex As Exception
                        theNodeParentName = ""
                    End Try

                    Try
                        cmd.CommandText = "update assets set category = '" & Replace(DestinationNode.Text, "'", "''") & "' where ID like '" & Replace(Convert.ToString(DataGridView1.Rows(i2).Cells(1).Value), "'", "''") & "'"
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try


                    da.UpdateCommand = cmd
                    conn.Open()
                    da.UpdateCommand.ExecuteNonQuery()
                    conn.Close()

                    i += 1
                End While
                Me.Cursor = Cursors.Arrow

                Call fillgridview()
                TreeView1.SelectedNode = DestinationNode
                Try
                    DataGridView1.CurrentCell = DataGridView1.Rows(i2).Cells(1)
                Catch ex As Exception
                End Try
                Call fillgridpictures()
                Call initializeGridviewheaders()

                ' Category nodes are rebuilt and fully expanded so the updated records appear
                ' under their new category.
                TreeView1.Nodes.Clear()
                Call filltreeview()

                TreeView1.ExpandAll()

            Else
                If TreeView1.SelectedNode.Text <> "Locations" And TreeView1.SelectedNode.Text <> "Trash" Then

                End If
            End If

            sPath = initPath
            sConn = My.Settings.assetsdbConnectionString

            conn.ConnectionString = sConn
            cmd.Connection = conn
            cmd.CommandType = CommandType.Text


            Try
                theNodeName = DestinationNode.Text
            Catch ex As Exception
                theNodeName = ""
            End Try
            ' The grid is then filtered to the drop target's category.
            cmd.CommandText = "select * from assets where category like '" & Replace(theNodeName, "'", "''") & "'"

            da.SelectCommand = cmd

            Try
                ds.Tables.Add("assets")
            Catch ex As Exception
            End Try


            conn.Open()
            da.SelectCommand.ExecuteNonQuery()

            ds.Tables("assets").Clear()
            da.Fill(ds.Tables("assets"))
            conn.Close()

            DataGridView1.DataSource = Nothing
            DataGridView1.DataSource = ds.Tables("assets")
            Call initializeGridviewheaders()

        End If


        ' Vendor view follows the Category path, but it writes and filters on the purchasedFrom
        ' column.
        If My.Settings.viewby = "Vendor" AndAlso DestinationNode IsNot Nothing AndAlso DestinationNode.Text <> "Trash" Then

            DestinationNode = CType(sender, TreeView).GetNodeAt(tvpt)

            TreeView1.Focus()

            TreeView1.SelectedNode = DestinationNode
            TreeView1.SelectedNode = sourceNode


            Me.Refresh()
            Dim theNodeName As String, theNodeParentName As String
            If treedrag = True Then
                'update single record
                Dim s As Integer = DataGridView1.SelectedRows.Count
                Dim i, i2 As Integer
                While i < s
                    If i = 0 Then
                        Me.Cursor = Cursors.WaitCursor
                    End If
                    i2 = DataGridView1.SelectedRows.Item(i).Index

                    sPath = initPath
                    sConn = My.Settings.assetsdbConnectionString

                    conn.ConnectionString = sConn
                    cmd.Connection = conn
                    cmd.CommandType = CommandType.Text


                    'find the columns to update
                    Try
                        theNodeName = DestinationNode.Text
                    Catch ex As Exception
                        theNodeName = ""
                    End Try

                    Try
                        theNodeParentName = DestinationNode.Parent.Text
                    Catch ex As Exception
                        theNodeParentName = ""
                    End Try

                    Try
                        cmd.CommandText = "update assets set purchasedFrom = '" & Replace(DestinationNode.Text, "'", "''") & "' where ID like '" & Replace(Convert.ToString(DataGridView1.Rows(i2).Cells(1).Value), "'", "''") & "'"
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try


                    da.UpdateCommand = cmd
                    conn.Open()
                    da.UpdateCommand.ExecuteNonQuery()
                    conn.Close()

                    i += 1
                End While
                Me.Cursor = Cursors.Arrow

                Call fillgridview()
                TreeView1.SelectedNode = DestinationNode
                Try
                    DataGridView1.CurrentCell = DataGridView1.Rows(i2).Cells(1)
                Catch ex As Exception
                End Try
                Call fillgridpictures()
                Call initializeGridviewheaders()

                TreeView1.Nodes.Clear()
                Call filltreeview()

                TreeView1.ExpandAll()

            Else
                If TreeView1.SelectedNode.Text <> "Locations" And TreeView1.SelectedNode.Text <> "Trash" Then

                End If
            End If

            sPath = initPath
            sConn = My.Settings.assetsdbConnectionString

            conn.ConnectionString = sConn
            cmd.Connection = conn
            cmd.CommandType = CommandType.Text


            Try
                theNodeName = DestinationNode.Text
            Catch ex As Exception
                theNodeName = ""
            End Try
            cmd.CommandText = "select * from assets where purchasedFrom like '" & Replace(theNodeName, "'", "''") & "'"

            da.SelectCommand = cmd

            Try
                ds.Tables.Add("assets")
            Catch ex As Exception
            End Try


            conn.Open()
            da.SelectCommand.ExecuteNonQuery()

            ds.Tables("assets").Clear()
            da.Fill(ds.Tables("assets"))
            conn.Close()

            DataGridView1.DataSource = Nothing
            DataGridView1.DataSource = ds.Tables("assets")
            Call initializeGridviewheaders()

        End If

        lblTitle1.Text = ""
        ' Resetting treedrag makes a later tree drag that does not set it again take the
        ' folder-move path.
        treedrag = False

        ' checktrash runs after every drop, whichever view is active.
        Call checktrash()

    End Sub


    Private Sub TreeView1_ItemDrag(ByVal sender As Object, ByVal e As ItemDragEventArgs) Handles TreeView1.ItemDrag

        ' The payload is the node itself, which the drop handler recognises through
        ' GetDataPresent(GetType(TreeNode)).
        Me.TreeView1.DoDragDrop(e.Item, DragDropEffects.Move)

    End Sub


    Private Sub TreeView1_NodeMouseHover(ByVal sender As Object, ByVal e As TreeNodeMouseHoverEventArgs) Handles TreeView1.NodeMouseHover

        ' The drag source is the node last hovered over; a drop of a dragged node takes that node
        ' instead, as Mono also raises hovers during the drag.
        sourceNode = e.Node

    End Sub


    Private Sub NewContainerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewContainerToolStripMenuItem.Click

        NewLocation.Show()
        ' Opening the location form also records this form in the focusedWindow setting.
        My.Settings.focusedWindow = "form1"


    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Form1_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

        ' Every resize repeats the layout pass.
        initResizeComponents()

    End Sub


    ''' <summary>
    ''' Places controls at fixed pixel offsets from other controls that move with the layout.
    ''' </summary>
    Public Sub initResizeComponents()
        Dim point As Point

        point.X = 5
        point.Y = 5
        ' With PictureBox2 as parent, the 5,5 location is measured from the picture box's corner,
        ' so the label overlays the image.
        Label7.Parent = PictureBox2
        Label7.Location = point

        point.X = 1
        ' Button1 sits 26 pixels above the tree's bottom edge.
        point.Y = TreeView1.Bottom - 26

        Button1.Location = point

        ' Label45 stays 125 pixels left of the first panel's right edge and 40 pixels below the
        ' picture box's top.
        point.X = SplitContainer3.Panel1.Right - 125
        point.Y = PictureBox2.Location.Y + 40

        Label45.Location = point

        ' Both small picture boxes keep their Y and size but follow PictureBox2's right edge, at
        ' 70 and 45 pixels in from it.
        PictureBox10.SetBounds(PictureBox2.Right - 70, PictureBox10.Location.Y, PictureBox10.Width, PictureBox10.Height)
        PictureBox11.SetBounds(PictureBox2.Right - 45, PictureBox11.Location.Y, PictureBox11.Width, PictureBox11.Height)

        Dim point2 As Point

    End Sub


    Private Sub Form1_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        ' The saved selection is applied again once the form is visible, and Refresh repaints
        ' straight away.
        TreeView1.SelectedNode = selectedTreeNode

        Me.Refresh()

    End Sub

    Private Sub SplitContainer1_SplitterMoved(ByVal sender As Object, ByVal e As SplitterEventArgs) Handles SplitContainer1.SplitterMoved

        ' Moving the splitter resizes the panels, so the same layout pass as on resize runs.
        initResizeComponents()

        Dim point As Point

        point.X = TreeView1.Location.X
        point.Y = TreeView1.Bottom - 41

        point.X = Me.Width - 85
        point.Y = SplitContainer1.SplitterDistance + 149


    End Sub

    Private Sub NewAssetToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewAssetToolStripMenuItem.Click

        NewAsset.Show()


    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click

        ' The toolbar button opens the same NewAsset form as the menu item.
        NewAsset.Show()

    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' selectedImage steps down and wraps: 10 becomes 9, 9 becomes 8, and 8 becomes 12 then 11,
        ' so the values cycle through 11, 10, 9 and 8.
        If selectedImage < 9 Then selectedImage = 12
        selectedImage = selectedImage - 1

        Try

        Catch ex As Exception
        End Try

        Dim textboxHeight As Integer
        textboxHeight = TextBox1.Bottom - 70

        Dim textboxWidth As Integer
        textboxWidth = Label5.Location.X - 20


        ' The Bitmap constructor raises an ArgumentException if either computed size is zero or
        ' negative, for example when TextBox1.Bottom is 70 or less.
        Dim bitArray As New Bitmap(textboxWidth, textboxHeight)

        Dim graph As Graphics = Graphics.FromImage(bitArray)

    End Sub


    Private Sub DataGridView1_RowEnter_1(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.RowEnter

        Try
            Label7.Text = txtAssetname.Text
        Catch ex As Exception
        End Try

        ' A newly entered row starts again at its first picture.
        pictureNumber = 1

        rowindex = e.RowIndex

        Try
            ' Cell 1 holds the record's ID, the same cell the drop updates match on; if the read
            ' fails, the previous rowID stays.
            rowID = DataGridView1.Rows(rowindex).Cells(1).Value
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Builds ListView1 for the row at rowindex, placing its picture, or a stock image if loading
    ''' fails, at index 0 of ImageList4 for the item in TempNode slot 0.
    ''' </summary>
    Public Sub fillListview()

        Try

            Me.ImageList4.Images.Clear()
            Me.ListView1.Items.Clear()


        Catch ex As Exception
        End Try

        Dim imageFile As String, i As Integer

        ' TempNode must hold at least indices 0 to 16.
        For i = 1 To 16
            TempNode(i) = New ListViewItem("Blank")
        Next

        ' Cell 2 is a file name relative to My.Settings.imagesFolder; a missing file or empty cell
        ' throws, and the stock image below is used instead.
        Try

            'Add images from text field
            Dim fs As New FileStream(My.Settings.imagesFolder & "\" & DataGridView1.Rows(rowindex).Cells(2).Value, FileMode.Open, FileAccess.Read)
            Me.ImageList4.Images.Add("pic1", Image.FromStream(fs))


            ' Cell 43 supplies the item's caption and its Tag.
            imageFile = DataGridView1.Rows(rowindex).Cells(43).Value

            TempNode(0) = New ListViewItem(imageFile, 0)
            TempNode(0).Tag = imageFile


            fs.Close()
        Catch ex As Exception

            Try

                imageFile = DataGridView1.Rows(rowindex).Cells(43).Value
                ' The fallback puts ImageList1's image 4 at index 0 under the key "Blank", so the
                ' item still uses image index 0.
                Me.ImageList4.Images.Add("Blank", ImageList1.Images(4))

                TempNode(0) = New ListViewItem(imageFile, 0)
            Catch ex1 As Exception
            End Try

        End Try


        Try
            ' All 17 slots are added. Slot 0 holds the photo and slots 1 to 16 are "Blank" items.
            Me.ListView1.Items.AddRange(Me.TempNode)

            For i = 0 To 16
                Try
                    ' Removing every item whose text is "Blank" leaves only the slot 0 item; a
                    ' caption from cell 43 that reads "Blank" is removed as well.
                    If TempNode(i).Text = "Blank" Then
                        TempNode(i).Remove()
                    End If
                Catch ex As Exception
                End Try
            Next

        Catch ex As Exception
        End Try

    End Sub
End Class
