' Manages the new-asset form's location tree, its photo list and the insert of a new asset row.
' Data methods choose SQL Server or the local database by comparing My.Settings.useserver with
' "yes", and reuse class-level connection, command, adapter and DataSet fields, so each call
' reassigns them before running a query. Location changes move or delete folders and then clear
' and refill both this form's tree and Form1's tree. Photos go from the file dialog into
' ImageList3 and ListView1, keyed by file path, while pictureNumber counts them. An item's
' position in the list picks its description box and its picture column in the insert.
Imports System.Data.SqlClient
Imports System.Drawing.Drawing2D
Partial Public Class NewAsset
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills ds's "purchasedFrom" table from whichever database is configured and binds it to
    ''' cmbPurchasedfrom. Any exception is swallowed, so on failure the combo box keeps its previous
    ''' data source.
    ''' </summary>
    Public Sub bindPurchasedFrom()
        Try
            If (My.Settings.useserver = "yes") Then
                sqlconn = New SqlClient.SqlConnection(My.Settings.sqlserverconnectionstring)
                sqlstr = "select * from purchasedFrom "
                sqlcmd = New SqlClient.SqlCommand(sqlstr, sqlconn)
                sqlda.SelectCommand = sqlcmd
                ' The Add throws if ds already holds a "purchasedFrom" table; the empty Catch lets
                ' repeat calls reuse it, and Clear empties it so Fill does not append duplicate
                ' rows.
                Try

                    ds.Tables.Add("purchasedFrom")
                Catch ex As Exception

                End Try

                ds.Tables("purchasedFrom").Clear()

                sqlcmd.Connection.Open()
                ' ExecuteNonQuery runs the text first, then Fill runs the adapter's SelectCommand
                ' to copy the rows into the table.
                sqlda.SelectCommand.ExecuteNonQuery()
                sqlda.Fill(ds.Tables("purchasedFrom"))
                sqlcmd.Connection.Close()
            Else
                sPath = Form1.initPath
                sConn = My.Settings.assetsdbConnectionString
                sqlstr = "select * from purchasedFrom"
                conn.ConnectionString = sConn
                cmd.Connection = conn
                cmd.CommandType = CommandType.Text
                cmd.CommandText = sqlstr
                da.SelectCommand = cmd
                ' This Add has no Try of its own, so if the table already exists the outer Catch
                ' ends the method before the combo box is rebound.
                ds.Tables.Add("purchasedFrom")
                conn.Open()
                da.SelectCommand.ExecuteNonQuery()
                da.Fill(ds.Tables("purchasedFrom"))
                conn.Close()
            End If
            cmbPurchasedfrom.DataSource = ds.Tables("purchasedFrom")
            ' Both the display text and the value come from the table's "purchasedFrom" column.
            cmbPurchasedfrom.ValueMember = "purchasedFrom"

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Takes one image from the WIA retriever and replaces the picture box image with a 224 by 224
    ''' copy. If no image comes back, indexing pictures(0) throws and the message box shows the
    ''' error.
    ''' </summary>
    Public Sub loadfromcamera(ByRef picturebox As PictureBox)
        Try
            Dim pictures As List(Of Bitmap) = retriever.RetriveImages(WIA_Scripting_Library.ImageSelectionMode.One)
            Dim height1 = 224
            Dim width = 224
            picturebox.Image = pictures(0)

            ' The copy is made while pictures(0) is still alive, so the source can be disposed
            ' later without breaking the drawing.
            Dim previousImage As New Bitmap(picturebox.Image)
            Dim image1 As New Bitmap(width, height1)
            Dim grph As Graphics = Graphics.FromImage(image1)

            ' The source is stretched to 225 by 225 on a 224-pixel canvas, so the extra pixel on
            ' the right and bottom falls outside it.
            grph.DrawImage(previousImage, 0, 0, image1.Width + 1, image1.Height + 1)
            grph.Dispose()
            previousImage.Dispose()

            picturebox.Image = image1
            ' The original bitmap is disposed only after the picture box points at image1, so the
            ' control never shows a disposed image.
            pictures(0).Dispose()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub Button9_Click(sender As Object, e As EventArgs)

    End Sub


    Private Sub Button7_Click(sender As Object, e As EventArgs)
        addtoWorkbook.Show()
    End Sub


    Private Sub PictureBox1_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub NewContainerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NewContainerToolStripMenuItem.Click
        NewLocation.Show()
        My.Settings.focusedWindow = "newAsset"
    End Sub

    ''' <summary>
    ''' Does nothing when the root "Locations" node is selected. checktrash runs at the end whether
    ''' the user confirms, declines or picks the root.
    ''' </summary>
    Private Sub DeleteContainerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteContainerToolStripMenuItem.Click
        If TreeView1.SelectedNode.Text <> "Locations" Then
            Dim dresult As New Integer
            Dim result As Integer = MsgBox("Are You Sure", MsgBoxStyle.YesNo, "DELETE")
            If result = MsgBoxResult.Yes Then
                Dim previousParent = ""
                ' A top-level node has no Parent, so the access throws and previousParent stays
                ' empty, which leads to the move-to-Trash branch below.
                Try
                    previousParent = TreeView1.SelectedNode.Parent.Text
                Catch ex As Exception

                End Try
                ' Deleting from Trash is final: the folder and its contents are removed, and so
                ' are the assets and iconIndex rows whose location equals the node text.
                If previousParent = "Trash" Then
                    My.Computer.FileSystem.DeleteDirectory(My.Settings.userfolder & "\Trash\" & TreeView1.SelectedNode.Text, FileIO.DeleteDirectoryOption.DeleteAllContents)
                    If My.Settings.useserver = "yes" Then
                        sqlconn = New SqlClient.SqlConnection(My.Settings.sqlserverconnectionstring)
                        ' Quotes in the node text are doubled to keep the SQL literal intact;
                        ' the match is exact, using =.
                        sqlstr = "DELETE FROM assets WHERE location = '" & Replace(TreeView1.SelectedNode.Text, "'", "''") & "'"
                        sqlcmd = New SqlClient.SqlCommand(sqlstr, sqlconn)
                        sqlda.DeleteCommand = sqlcmd
                        Try
                            ds.Tables.Add("assets")
                        Catch ex As Exception
                        End Try
                        ' Clear keeps the in-memory assets table from holding rows of a location
                        ' that no longer exists.
                        ds.Tables("assets").Clear()
                        sqlcmd.Connection.Open()
                        sqlda.DeleteCommand.ExecuteNonQuery()
                        sqlcmd.Connection.Close()
                    Else
                        sqlstr = "DELETE FROM assets WHERE location = '" & Replace(TreeView1.SelectedNode.Text, "'", "''") & "'"
                        sPath = initPath
                        sConn = My.Settings.assetsdbConnectionString
                        conn.ConnectionString = sConn
                        cmd.Connection = conn
                        cmd.CommandType = CommandType.Text
                        cmd.CommandText = sqlstr
                        da.DeleteCommand = cmd
                        Try
                            ds.Tables.Add("assets")
                        Catch ex As Exception

                        End Try
                        ds.Tables("assets").Clear()
                        conn.Open()
                        da.DeleteCommand.ExecuteNonQuery()
                        da.Fill(ds.Tables("assets"))
                        conn.Close()
                    End If
                    ' iconIndex rows are removed with the same location match, after the assets
                    ' rows.
                    If My.Settings.useserver = "yes" Then
                        sqlconn = New SqlClient.SqlConnection(My.Settings.sqlserverconnectionstring)
                        sqlstr = "DELETE FROM iconIndex WHERE location = '" & Replace(TreeView1.SelectedNode.Text, "'", "''") & "'"
                        sqlcmd = New SqlClient.SqlCommand(sqlstr, sqlconn)
                        sqlda.DeleteCommand = sqlcmd
                        Try
                            ds.Tables.Add("iconIndex")
                        Catch ex As Exception
                        End Try
                        ds.Tables("iconIndex").Clear()
                        sqlcmd.Connection.Open()
                        sqlda.DeleteCommand.ExecuteNonQuery()
                        sqlcmd.Connection.Close()
                    Else
                        sqlstr = "DELETE FROM iconIndex WHERE location = '" & Replace(TreeView1.SelectedNode.Text, "'", "''") & "'"
                        sPath = initPath
                        sConn = My.Settings.assetsdbConnectionString
                        conn.ConnectionString = sConn
                        cmd.Connection = conn
                        cmd.CommandType = CommandType.Text
                        cmd.CommandText = sqlstr
                        da.DeleteCommand = cmd
                        Try
                            ds.Tables.Add("iconIndex")
                        Catch ex As Exception

                        End Try
                        ds.Tables("iconIndex").Clear()
                        conn.Open()
                        da.DeleteCommand.ExecuteNonQuery()
                        da.Fill(ds.Tables("iconIndex"))
                        conn.Close()
                    End If

                    ' Both trees are cleared and refilled from scratch so they match the changed
                    ' folders.
                    TreeView1.Nodes.Clear()
                    filltreeview()
                    Form1.TreeView1.Nodes.Clear()
                    Form1.filltreeview()
                Else


                    ' A node outside Trash is moved, not deleted. Its folder goes from the
                    ' application-data path built from FullPath into the Trash folder, keeping
                    ' only the node text as the folder name.
                    My.Computer.FileSystem.MoveDirectory(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\" & TreeView1.SelectedNode.FullPath, My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\Trash\" & TreeView1.SelectedNode.Text)
                    TreeView1.Nodes.Clear()
                    filltreeview()
                    Form1.TreeView1.Nodes.Clear()
                    Form1.filltreeview()
                End If
            Else
            End If
        End If
        checktrash()
    End Sub

    ''' <summary>
    ''' Renaming the root is blocked; any other node opens the rename form.
    ''' </summary>
    Private Sub RenameLocationToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RenameLocationToolStripMenuItem.Click
        If TreeView1.SelectedNode.Text = "Locations" Then
            Exit Sub
        End If
        RenameNewAssetLocation.Show()
    End Sub

    Private Sub NewAssetToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NewAssetToolStripMenuItem.Click

    End Sub

    ''' <summary>
    ''' Shows TreeView1 as a 300 by 300 control in front of the other controls.
    ''' </summary>
    Private Sub Button2_Click_2(sender As Object, e As EventArgs)
        TreeView1.Visible = True
        Dim position As Point
        position.X = 10
        position.Y = 20
        TreeView1.Width = 300
        TreeView1.Height = 300
        TreeView1.BringToFront()
    End Sub


    ''' <summary>
    ''' The node being moved is the dragged item carried in the drag data, which is stored in
    ''' sourceNode before it is selected.
    ''' </summary>
    Private Sub TreeView1_DragDrop(sender As Object, e As DragEventArgs)
        ' Moves the dragged node's folder under the folder of the node it was dropped on, then
        ' rebuilds the tree.
        Dim point1 As Point
        Dim p As New Point(e.X, e.Y)

        ' Convert the drop point to a client point.
        point1 = CType(sender, TreeView).PointToClient(p)

        ' GetNodeAt returns Nothing when the drop lands on empty space.
        destinationnode = CType(sender, TreeView).GetNodeAt(point1)
        sourceNode = CType(e.Data.GetData(GetType(TreeNode)), TreeNode)
        TreeView1.Focus()
        TreeView1.SelectedNode = sourceNode
        Try
            src = My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\" & TreeView1.SelectedNode.FullPath
        Catch ex As Exception
        End Try
        Try
            ' When destinationnode is Nothing, FullPath throws and the handler exits without
            ' moving anything.
            dest = My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\" & destinationnode.FullPath & "\" & TreeView1.SelectedNode.Text
        Catch ex As Exception
            Exit Sub
        End Try
        Me.Refresh()
        ' The root and the Trash node are never moved. Move errors are ignored, but the tree is
        ' still rebuilt.
        If TreeView1.SelectedNode.Text <> "Locations" And TreeView1.SelectedNode.Text <> "Trash" Then
            Try
                My.Computer.FileSystem.MoveDirectory(src, dest)
            Catch ex As Exception
            End Try
            TreeView1.Nodes.Clear()
            filltreeview()
        Else

        End If

    End Sub

    ''' <summary>
    ''' Auto-scrolls the tree while dragging. The top band is half a font height, so a 16-pixel font
    ''' scrolls up when the pointer is within 8 pixels of the top.
    ''' </summary>
    Private Sub TreeView1_DragOver(sender As Object, e As DragEventArgs)
        TreeView1.Focus()
        Dim point1 As Point
        point1 = New Point(0, 0)
        ' Retrieves the x coordinate of the drop point.
        point1.X = e.X
        ' Retrieves the y coordinate of the drop point.
        point1.Y = e.Y

        ' Converts the drop point to client coordinates of the TreeView control.
        point1 = TreeView1.PointToClient(point1)
        ' mynode is Nothing over empty space; the Try blocks below then swallow the resulting
        ' exception.
        mynode = TreeView1.GetNodeAt(point1.X, point1.Y)

        ' Scrolls the TreeView if the drop position is the top or bottom edge of the control.
        If point1.Y <= TreeView1.Font.Height \ 2 Then
            ' Scroll up the length of one line.
            Try
                mynode.PrevVisibleNode.EnsureVisible()
            Catch ex As Exception
            End Try
        ElseIf point1.Y >= TreeView1.ClientRectangle.Y + 182 Then
            ' Scroll down the length of one line.
            Try
                mynode.NextVisibleNode.EnsureVisible()
            Catch ex As Exception
            End Try
        End If


    End Sub

    Private Sub TreeView1_ItemDrag(sender As Object, e As ItemDragEventArgs)

        ' The TreeNode itself is the drag data, which is why DragDrop reads it back with
        ' GetData(GetType(TreeNode)).
        TreeView1.DoDragDrop(e.Item, DragDropEffects.Move)

    End Sub

    Private Sub TreeView1_MouseDown(sender As Object, e As MouseEventArgs)
    End Sub

    Private Sub TreeView1_NodeMouseHover(sender As Object, e As TreeNodeMouseHoverEventArgs)
        ' Hovering records a node in sourceNode, but DragDrop overwrites it with the dragged node.
        sourceNode = e.Node

    End Sub

    ''' <summary>
    ''' Renumbering after loading keeps the item texts consecutive from Image 1.
    ''' </summary>
    Private Sub Button5_Click_1(sender As Object, e As EventArgs) Handles Button5.Click
        loadfromfile()
        renameListviewitems()
    End Sub
    ''' <summary>
    ''' Adds the chosen image files to ImageList3 and ListView1 until the list holds 15. Each item's
    ''' Tag and ToolTipText hold the full file path, and the image key is that same path.
    ''' </summary>
    Public Sub loadfromfile()
        ' The 15-photo limit is checked before the dialog opens and bounds how many files are added.
        If ListView1.Items.Count < 15 Then


            If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Try
                    Dim FileNames() As String = New [String](99) {}
                    Dim FileNamesAndPath() As String = New [String](99) {}
                    Dim lengthOfFileArray = OpenFileDialog1.FileNames.Length
                    Dim i As Integer
                    FileNames = OpenFileDialog1.FileNames
                    ' The loop reads only as many chosen files as the list has free slots of 15;
                    ' when fewer were picked, indexing past
                    ' the last name throws and the Catch ends the loop, so pictureNumber counts
                    ' only the images added.
                    For i = 0 To 14 - ListView1.Items.Count
                        If i <= 14 Then
                            Dim FileStream = New System.IO.FileStream( _
                            FileNames(i), IO.FileMode.Open, IO.FileAccess.Read)
                            Dim returnImage As Image
                            Try
                                returnImage = System.Drawing.Image.FromStream(FileStream)
                            Finally
                                ' The stream is closed in Finally, so a file that is not a valid
                                ' image still releases its handle before the Catch below takes
                                ' over.
                                FileStream.Close()
                            End Try

                            Dim lastitem = ListView1.Items.Count
                            ImageList3.Images.Add(FileNames(i), returnImage)
                            ' The text uses pictureNumber, not the item index, so it can drift
                            ' until renameListviewitems renumbers the items.
                            ListView1.Items.Add("Image " & pictureNumber + 1, ImageList3.Images.Count - 1)
                            Dim value = FileNames(i)
                            ListView1.Items(ListView1.Items.Count - 1).Tag = value
                            ListView1.Items(ListView1.Items.Count - 1).ToolTipText = value
                            Me.Refresh()
                        End If
                        pictureNumber += 1
                    Next
                Catch ex As Exception

                End Try
                Try
                    ' Selects the item at pictureNumber - 1. For example, if pictureNumber reaches
                    ' 5, item index 4 is selected. If that index is out of range, the first item
                    ' is selected instead, and an empty list leaves nothing selected.
                    ListView1.Items(pictureNumber - 1).Selected = True
                Catch ex As Exception
                    Try
                        ListView1.Items(0).Selected = True
                    Catch ex2 As Exception

                    End Try

                End Try
            Else

            End If
        End If
    End Sub

    ''' <summary>
    ''' Removes every selected photo and lowers pictureNumber once per removal. selectedIndex stays
    ''' 0, so the loop runs while any item is still selected. Each pass removes the last selected
    ''' item.
    ''' </summary>
    Private Sub Button9_Click_1(sender As Object, e As EventArgs) Handles Button9.Click
        If ListView1.SelectedItems.Count > 0 Then
            Dim selectedIndex As Integer
            Do While selectedIndex <= ListView1.SelectedItems.Count - 1
                pictureNumber = pictureNumber - 1
                Try
                    ListView1.SelectedItems(ListView1.SelectedItems.Count - 1).Remove()
                Catch ex As Exception

                End Try
            Loop
            ' The preview is cleared because the shown image may belong to a removed item.
            PictureBox16.BackgroundImage = Nothing
        End If
        renameListviewitems()
    End Sub
    ''' <summary>
    ''' Renumbers the items as Image 1, Image 2 and so on, in list order, so removing Image 2 of 3
    ''' turns the old Image 3 into Image 2. It also resets each ImageKey and Tag from the file path
    ''' kept in ToolTipText.
    ''' </summary>
    Public Sub renameListviewitems()
        Dim num As Integer = ListView1.Items.Count
        Dim i As Integer
        ' The loop goes one past the last index; that extra pass throws and the empty Catch
        ' absorbs it.
        For i = 0 To num

            Try
                ListView1.Items(i).Text = "Image " & i + 1
                ListView1.Items(i).ImageKey = ListView1.Items(i).ToolTipText
                ListView1.Items(i).Tag = ListView1.Items(i).ToolTipText
            Catch ex As Exception

            End Try


        Next i
    End Sub
    ''' <summary>
    ''' Shows the selected file in the preview and brings its description box to the front. This
    ''' event also fires when the selection empties; SelectedItems(0) then throws and the Catch
    ''' leaves everything as it was.
    ''' </summary>
    Private Sub ListView1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListView1.SelectedIndexChanged
        Try
            Dim FileStream = New System.IO.FileStream( _
           CStr(ListView1.SelectedItems(0).Tag), IO.FileMode.Open, IO.FileAccess.Read)

            Using sourceImage As Image = System.Drawing.Image.FromStream(FileStream)
                ' New Bitmap copies the pixels, so the preview stays valid after sourceImage is
                ' disposed and the stream is closed.
                PictureBox16.BackgroundImage = New Bitmap(sourceImage)
            End Using
            FileStream.Close()
            Label18.Text = "Image " & (ListView1.SelectedItems(0).Index + 1) & " Description"

            ' Index 0 to 14 maps to txtImage1 to txtImage15, matching the 15-photo limit. The
            ' label shows the index plus one.
            Select Case ListView1.SelectedItems(0).Index
                Case 0
                    txtImage1.BringToFront()
                Case 1
                    txtImage2.BringToFront()
                Case 2
                    txtImage3.BringToFront()
                Case 3
                    txtImage4.BringToFront()
                Case 4
                    txtImage5.BringToFront()
                Case 5
                    txtImage6.BringToFront()
                Case 6
                    txtImage7.BringToFront()
                Case 7
                    txtImage8.BringToFront()
                Case 8
                    txtImage9.BringToFront()
                Case 9
                    txtImage10.BringToFront()
                Case 10
                    txtImage11.BringToFront()
                Case 11
                    txtImage12.BringToFront()
                Case 12
                    txtImage13.BringToFront()
                Case 13
                    txtImage14.BringToFront()
                Case 14
                    txtImage15.BringToFront()
            End Select
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Saves the asset, then rebuilds Form1's tree and expands its first root node. Nodes(0)
    ''' requires filltreeview to add at least one root.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        saveNewAsset()
        Form1.TreeView1.Nodes.Clear()
        Form1.filltreeview()
        Form1.TreeView1.Nodes(0).Expand()
    End Sub

    ''' <summary>
    ''' Does the same as Button6: save, rebuild Form1's tree and expand its first root.
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        saveNewAsset()
        Form1.TreeView1.Nodes.Clear()
        Form1.filltreeview()
        Form1.TreeView1.Nodes(0).Expand()
    End Sub

    ''' <summary>
    ''' Closes the form only after the user confirms with Yes.
    ''' </summary>
    Private Sub Button7_Click_1(sender As Object, e As EventArgs) Handles Button7.Click
        Dim result As Integer = MsgBox("Are you sure you want to Cancel?", MsgBoxStyle.YesNo, "Cancel")
        If result = MsgBoxResult.Yes Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Builds one INSERT into assets from the form fields and then adds the category and purchase
    ''' source to their own tables, all on the local database connection string.
    ''' </summary>
    Private Sub Button2_Click_1(sender As Object, e As EventArgs)
        sPath = initPath
        sConn = My.Settings.assetsdbConnectionString
        Dim pictureImages(14) As String
        Dim i As Integer
        ' Photo paths come from each item's Tag in list order; positions with no item throw and
        ' are stored as empty strings.
        For i = 0 To 14
            Try
                pictureImages(i) = ListView1.Items(i).Tag
            Catch ex As Exception
                pictureImages(i) = ""
            End Try
        Next i
        Dim y As Integer = 0
        ' sqlText doubles single quotes inside each value, so a name like O'Neil becomes 'O''Neil'
        ' in the statement.
        Dim sqlText = Function(value As String) Replace(value, "'", "''")
        ' y is 0, so the body runs exactly once.
        For iCounter = 0 To y
            Dim previousParent As String
            Try
                previousParent = TreeView1.SelectedNode.Parent.Text
            Catch ex As Exception
                ' A top-level selection, or no selection at all, stores "blank" as the parent
                ' location.
                previousParent = "blank"
            End Try
            ' Values are positional, so their order must match the assets column order. The new id
            ' is lastrowvalue + 1; for example, 41 gives '42'. The order runs: id, picture 1, the
            ' detail fields with strNode as location, pictures 2 to 4, parent, more details,
            ' pictures 5 to 15, the fifteen descriptions and a final single space.
            sqlstr = "INSERT INTO assets VALUES ('" & (lastrowvalue + 1) & "', '" + sqlText(pictureImages(0)) _
                    & "', '" + sqlText(txtAssetname.Text) _
                    & "', '" + sqlText(txtDate.Text) _
                    & "', '" + sqlText(txtPurchaseprice.Text) _
                    & "', '" + sqlText(cmbPurchasedfrom.Text) _
                    & "', '" + sqlText(txtManufacturer.Text) _
                    & "', '" + sqlText(txtModel.Text) _
                    & "', '" + sqlText(txtSerialnum.Text) _
                    & "', '" + sqlText(txtDescription.Text) _
                    & "', '" + sqlText(txtCondition.Text) _
                    & "', '" + sqlText(strNode) _
                    & "', '" + sqlText(txtQuantity.Text) _
                    & "', '" + sqlText(pictureImages(1)) _
                    & "', '" + sqlText(pictureImages(2)) _
                    & "', '" + sqlText(pictureImages(3)) _
                    & "','" + sqlText(previousParent) _
                    & "', '" + sqlText(cmbCategory.Text) _
                    & "', '" + sqlText(txtStatus.Text) _
                    & "', '" + sqlText(txtCosttoreplace.Text) _
                    & "', '" + sqlText(txtDatesold.Text) _
                    & "', '" + sqlText(txtSoldto.Text) _
                    & "', '" + sqlText(txtInsurer.Text) _
                    & "', '" + sqlText(txtPolicynum.Text) _
                    & "', '" + sqlText(txtInvoicenum.Text) _
                    & "', '" + sqlText(txtSoldprice.Text) _
                    & "', '" + sqlText(txtColor.Text) _
                    & "', '" + sqlText(txtYear.Text) _
                    & "', '" + sqlText(txtNummade.Text) _
                    & "', '" + sqlText(txtSize.Text) _
                    & "', '" + sqlText(dateAdded.Text) _
                    & "', '" + sqlText(pictureImages(4)) _
                    & "', '" + sqlText(pictureImages(5)) _
                    & "', '" + sqlText(pictureImages(6)) _
                    & "', '" + sqlText(pictureImages(7)) _
                    & "', '" + sqlText(pictureImages(8)) _
                    & "', '" + sqlText(pictureImages(9)) _
                    & "', '" + sqlText(pictureImages(10)) _
                    & "', '" + sqlText(pictureImages(11)) _
                    & "', '" + sqlText(pictureImages(12)) _
                    & "', '" + sqlText(pictureImages(13)) _
                    & "', '" + sqlText(pictureImages(14)) _
                    & "', '" + sqlText(txtImage1.Text) _
                    & "', '" + sqlText(txtImage2.Text) _
                    & "', '" + sqlText(txtImage3.Text) _
                    & "','" + sqlText(txtImage4.Text) _
                    & "','" + sqlText(txtImage5.Text) _
                    & "', '" + sqlText(txtImage6.Text) _
                    & "', '" + sqlText(txtImage7.Text) _
                    & "', '" + sqlText(txtImage8.Text) _
                    & "', '" + sqlText(txtImage9.Text) _
                    & "', '" + sqlText(txtImage10.Text) _
                    & "','" + sqlText(txtImage11.Text) _
                    & "', '" + sqlText(txtImage12.Text) _
                    & "', '" + sqlText(txtImage13.Text) _
                    & "', '" + sqlText(txtImage14.Text) _
                    & "', '" + sqlText(txtImage15.Text) _
                    & "', ' ')"
            cmd.Connection.Close()
            conn.ConnectionString = sConn
            cmd.Connection.Open()

            cmd.Connection = conn
            cmd.CommandType = CommandType.Text
            cmd.CommandText = sqlstr
            da.InsertCommand = cmd
            da.Fill(ds.Tables("assets"))
            'add to categories table
            Try

                ' The categories insert has its own Try, so a failure here does not stop the
                ' purchasedFrom insert or the loop.
                sqlstr = "INSERT INTO categories VALUES ('" + sqlText(cmbCategory.Text) + "')"
                cmd.Connection.Close()
                conn.ConnectionString = sConn
                cmd.Connection.Open()
                cmd.Connection = conn
                cmd.CommandType = CommandType.Text
                cmd.CommandText = sqlstr
                da.InsertCommand = cmd
                da.Fill(ds.Tables("categories"))
            Catch ex As Exception

            End Try
            'add to purchasedFrom table
            Try

                ' The purchasedFrom insert is guarded the same way, independent of the category
                ' insert.
                sqlstr = "INSERT INTO purchasedFrom VALUES ('" + sqlText(cmbPurchasedfrom.Text) + "')"
                cmd.Connection.Close()
                conn.ConnectionString = sConn
                cmd.Connection.Open()
                cmd.Connection = conn
                cmd.CommandType = CommandType.Text
                cmd.CommandText = sqlstr
                da.InsertCommand = cmd
                da.Fill(ds.Tables("purchasedFrom"))
            Catch ex As Exception
            End Try

        Next iCounter
        ' The shared connection is closed once the loop ends.
        cmd.Connection.Close()
    End Sub

End Class
