Imports System.Data.SqlClient
Imports System.IO
Imports Microsoft

Partial Public Class NewAsset
    Inherits Form

    Private Sub AddDirectory(ByVal rootNode As TreeNode, ByVal dir As String)
        For Each child As IO.DirectoryInfo In New IO.DirectoryInfo(dir).GetDirectories()
            Dim newNode As New TreeNode(child.Name)
            ' Each child node's Name is set to its parent's text, so a node's Name records the
            ' folder it sits under rather than its own name.
            newNode.Name = rootNode.Text
            Try
                ' The setting must equal exactly "yes". Any other value, including "Yes", takes
                ' the local database branch instead.
                If My.Settings.useserver = "yes" Then
                    'getting image from sqlserver
                    sqlconn = New SqlConnection(My.Settings.sqlserverconnectionstring)
                    ' The pattern '%' + @location matches any stored location ending in the folder
                    ' name, so a folder "Shelf" matches both "Garage\Shelf" and "Bookshelf".
                    sqlcmd = New SqlCommand("select * from iconIndex where location like '%' + @location", sqlconn)
                    sqlcmd.Parameters.AddWithValue("@location", newNode.Text)
                    sqlda.SelectCommand = sqlcmd
                    Try
                        ' DataSet.Tables.Add throws when a table with that name already exists.
                        ' The empty catch lets the first call create the table and later calls
                        ' reuse it.
                        ds.Tables.Add("iconIndex")
                    Catch ex As Exception
                    End Try
                    ' Clearing before Fill stops rows from an earlier folder's lookup from staying
                    ' in the table, so Rows(0) below comes from this query only.
                    ds.Tables("iconIndex").Clear()
                    sqlcmd.Connection.Open()
                    sqlda.SelectCommand.ExecuteNonQuery()
                    sqlda.Fill(ds.Tables("iconIndex"))
                    sqlcmd.Connection.Close()
                Else
                    'local database is used
                    sPath = initPath
                    sConn = My.Settings.assetsdbConnectionString
                    conn.ConnectionString = sConn
                    cmd.Connection = conn
                    cmd.CommandType = CommandType.Text
                    cmd.CommandText = "select * from iconIndex where location like ?"
                    ' cmd is shared with the other methods of this form, so its parameters are
                    ' cleared before the single positional ? is bound.
                    cmd.Parameters.Clear()
                    ' The leading % goes into the parameter value rather than the SQL text, giving
                    ' the same ends-with match as the server branch.
                    cmd.Parameters.AddWithValue("?", "%" & newNode.Text)
                    da.SelectCommand = cmd
                    Try
                        ds.Tables.Add("iconIndex")
                    Catch ex As Exception
                    End Try
                    ds.Tables("iconIndex").Clear()
                    conn.Open()
                    da.SelectCommand.ExecuteNonQuery()
                    da.Fill(ds.Tables("iconIndex"))
                    conn.Close()
                End If
                ' Only the first matching row is used: column 2 is read as the location and column
                ' 1 as the image index. If nothing matched, Rows(0) throws and the outer catch
                ' leaves the node with its default images.
                Dim imageloc As String = ds.Tables("iconIndex").Rows(0).Item(2).ToString
                Dim imageID As Integer = CInt(ds.Tables("iconIndex").Rows(0).Item(1).ToString)
                ' LIKE only proves an ends-with match, so the icon is applied only when the stored
                ' location equals the folder name exactly.
                If imageloc = newNode.Text Then
                    newNode.SelectedImageIndex = imageID
                    newNode.ImageIndex = imageID
                End If
            Catch ex As Exception

            End Try


            ' The node is added whether or not the icon lookup succeeded.
            rootNode.Nodes.Add(newNode)
            ' rootNode.Tag is overwritten on every pass, so after the loop it holds the last
            ' child's name.
            rootNode.Tag = newNode.Text

            tnc = Form1.TreeView1.Nodes
            For i As Integer = 0 To Form1.TreeView1.Nodes.Count - 1
                If Me.Tag = newNode.Text Then
                End If
            Next
            Try
                ' GetDirectories can throw on an unreadable folder. The catch drops only that
                ' branch, and the loop carries on with the next sibling.
                If child.GetDirectories.Length > 0 Then
                    AddDirectory(newNode, child.FullName)
                End If
            Catch

            End Try
        Next
    End Sub
    ''' <summary>
    ''' After saving, the main form's tree is rebuilt from scratch. Nodes(0) assumes filltreeview
    ''' produced at least one root node.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        'save
        saveNewAsset()
        Form1.TreeView1.Nodes.Clear()
        Form1.filltreeview()
        Form1.TreeView1.Nodes(0).Expand()


    End Sub

    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' pictureNumber tells loadImage which image slot (0-based) to fill before it is shown.
        pictureNumber = 0
        loadImage.Show()
    End Sub
    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        pictureNumber = 3
        loadImage.Show()

    End Sub

    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'get image 5 to load
        pictureNumber = 4
        loadImage.Show()

    End Sub

    ''' <summary>
    ''' MsgBox returns a MsgBoxResult, held here as an Integer and compared with MsgBoxResult.Yes.
    ''' The form closes only when Yes is chosen.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim msg As String : Dim stl As MsgBoxStyle : Dim response As Integer

        msg = "Are you sure you want to Cancel?"            ' Define message.

        stl = MsgBoxStyle.YesNo   ' Define buttons.

        ' Display message.
        response = MsgBox(msg, stl, "Cancel")

        If response = MsgBoxResult.Yes Then    ' User chose Yes.

            Me.Close()

        End If
    End Sub


    ''' <summary>
    ''' Behaves the same as Button3: confirm, then close only on Yes.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim msg As String : Dim stl As MsgBoxStyle : Dim response As Integer

        msg = "Are you sure you want to Cancel?"            ' Define message.

        stl = MsgBoxStyle.YesNo   ' Define buttons.

        ' Display message.
        response = MsgBox(msg, stl, "Cancel")

        If response = MsgBoxResult.Yes Then    ' User chose Yes.

            Me.Close()

        End If
    End Sub


    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub NewAsset_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' Any key press enables the save button.
        Button1.Enabled = True
    End Sub


    Private Sub NewAsset_Resize(ByVal sender As Object, ByVal e As EventArgs)
        ' The size is reset to 695 x 700 on every resize, so the form snaps back to this size.
        Me.Width = 695
        Me.Height = 700

    End Sub

    ''' <summary>
    ''' Copies up to 15 images into the images folder, reads the highest asset ID, applies the demo
    ''' row limit, and inserts one row of 61 positional values. It then tries to add the category
    ''' and vendor, saves user fields, reloads the main grid, and closes the form.
    ''' </summary>
    Private Sub saveNewAsset()

        ' Runs before any form text is read into the insert values.
        removeapostrophes()
        Me.Cursor = Cursors.WaitCursor
        ' The array holds 16 slots (0 to 15), but only 0 to 14 are filled and used.
        Dim value2(15) As String
        For x = 0 To 14

            Try
                ' Each ListView item's Tag holds a full image path. An index past the item count
                ' throws and the catch stores "", so three images give three filenames followed by
                ' twelve empty strings.
                value2(x) = ListView1.Items(x).Tag
                Dim y As Integer = value2(x).LastIndexOf(Path.DirectorySeparatorChar)
                ' The filename is the text after the last separator: "C:\pics\a.jpg" gives
                ' "a.jpg".
                Dim filename As String = value2(x).Substring(y + 1)
                Dim fullpath As String = value2(x)
                Dim myimage As Image = Image.FromFile(value2(x))
                Try
                    ' A copy is written into imagesFolder. If that write fails, the slot still
                    ' receives the filename below.
                    myimage.Save(My.Settings.imagesFolder & "/" & filename)
                Catch ex As Exception


                End Try

                ' Only the bare filename is kept, so the record points at the copy in
                ' imagesFolder.
                value2(x) = filename
            Catch ex As Exception
                value2(x) = ""

            End Try

        Next
        If My.Settings.useserver = "yes" Then
            sqlconn = New SqlConnection(My.Settings.sqlserverconnectionstring)
            ' Descending order puts the highest ID in Rows(0), which is read later as
            ' lastrowvalue.
            sqlcmd = New SqlCommand("select ID from assets order by ID desc", sqlconn)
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
            sPath = initPath
            sConn = My.Settings.assetsdbConnectionString
            Try
                ' The shared conn may still be open from earlier work. Closing it first, ignoring
                ' any error, keeps Open below from failing on an already-open connection.
                conn.Close()
            Catch ex As Exception

            End Try
            conn.ConnectionString = sConn
            cmd.Connection = conn
            cmd.CommandType = CommandType.Text
            cmd.CommandText = "select ID from assets order by ID desc"
            da.SelectCommand = cmd
            conn.Open()
            da.SelectCommand.ExecuteNonQuery()
            ' This branch does not add the assets table first, so it must already exist in ds.
            ds.Tables("assets").Clear()
            da.Fill(ds.Tables("assets"))
            conn.Close()
            ' When login.authKey fails, five or more existing rows block the save. Control jumps
            ' to skip, which bypasses the insert and refresh but still restores the cursor.
            If login.authKey(My.Settings.serial, "assetmanagement314159265") = True Then
            Else
                If ds.Tables("assets").Rows.Count > 4 Then
                    MsgBox("You are in Demo mode and you have reached the limit of items in this mode")


                    GoTo skip
                End If
            End If
        End If

        'check to make sure node being added to is not a category node. Only location nodes can have items added to it.
        If TextBox1.Text = "Locations" Or TextBox1.Text = "Trash" Then
            ' The container name comes from TextBox1, which is set by a tree click. The two root
            ' containers are refused by name.
            MessageBox.Show("You can not add an asset to this container. Please select another container.")
        Else
            ' Attachments are saved before the asset row is inserted.
            saveAttachments()
            Try
                ' Example: if the highest ID is 41, the new row gets 42. An empty table makes
                ' Rows(0) throw, so the first asset gets ID 1.
                lastrowvalue = ds.Tables("assets").Rows(0).Item(0).ToString
            Catch ex As Exception
                lastrowvalue = 0
            End Try
            Dim treeParent As String
            Try
                ' A root node has no Parent, and with no selection SelectedNode is Nothing; either
                ' case throws and yields "blank".
                treeParent = TreeView1.SelectedNode.Parent.Text
            Catch ex As Exception ' at the highest level
                treeParent = "blank"
            End Try
            If My.Settings.useserver = "yes" Then
            Else
                If TextBox4.Text = "" Then
                    ' An empty TextBox4 is stored as a single space.
                    TextBox4.Text = " "
                End If
                sPath = initPath
                sConn = My.Settings.assetsdbConnectionString
                ' The INSERT names no columns, so these 61 values must follow the column order of
                ' the assets table exactly.
                Dim values() As String = {CStr(lastrowvalue + 1), value2(0), txtAssetname.Text, txtDate.Text, txtPurchaseprice.Text, cmbPurchasedfrom.Text, txtManufacturer.Text, txtModel.Text, txtSerialnum.Text, txtDescription.Text, txtCondition.Text, strNode, txtQuantity.Text, value2(1), value2(2), value2(3), treeParent, cmbCategory.Text, txtStatus.Text, txtCosttoreplace.Text, txtDatesold.Text, txtSoldto.Text, txtInsurer.Text, txtPolicynum.Text, txtInvoicenum.Text, txtSoldprice.Text, txtColor.Text, txtYear.Text, txtNummade.Text, txtSize.Text, dateAdded.Text, value2(4), value2(5), value2(6), value2(7), value2(8), value2(9), value2(10), value2(11), value2(12), value2(13), value2(14), txtImage1.Text, txtImage2.Text, txtImage3.Text, txtImage4.Text, txtImage5.Text, txtImage6.Text, txtImage7.Text, txtImage8.Text, txtImage9.Text, txtImage10.Text, txtImage11.Text, txtImage12.Text, txtImage13.Text, txtImage14.Text, txtImage15.Text, " ", TextBox3.Text, TextBox2.Text, TextBox4.Text}
                ' One ? is built per value, giving VALUES (?, ?, …) with 61 markers. The loop
                ' below binds the parameters in the same order.
                sqlstr = "INSERT INTO assets VALUES (" & String.Join(", ", values.Select(Function(v) "?")) & ")"
                cmd.Parameters.Clear()
                For Each value As String In values
                    cmd.Parameters.AddWithValue("?", value)
                Next
                cmd.Connection.Close()
                conn.ConnectionString = sConn
                ' The shared connection is closed and reopened before the command is repointed at
                ' the insert.
                cmd.Connection.Open()
                cmd.Connection = conn
                cmd.CommandType = CommandType.Text
                cmd.CommandText = sqlstr
                da.InsertCommand = cmd

                ' SelectCommand was set to this same cmd object earlier, and it now holds the
                ' INSERT text. Fill therefore executes the insert.
                da.Fill(ds.Tables("assets"))

                ' warning if combo also get the text to add to category and insert the record into category if combo text not in it
                Try
                    ' Any error from this category insert is swallowed, so the asset save still
                    ' carries on.
                    sqlstr = "INSERT INTO categories VALUES ('" & cmbCategory.Text & "')"
                    cmd.Connection.Close()
                    conn.ConnectionString = sConn
                    cmd.Connection.Open()
                    cmd.Connection = conn
                    cmd.CommandType = CommandType.Text
                    cmd.CommandText = sqlstr
                    da.InsertCommand = cmd
                    ' ds.Tables("categories") must already exist; bindCategoryCombobox is where it
                    ' is added.
                    da.Fill(ds.Tables("categories"))
                Catch ex As Exception
                End Try
                Try
                    ' The vendor is added the same way, with errors ignored.
                    sqlstr = "INSERT INTO purchasedFrom VALUES ('" & cmbPurchasedfrom.Text & "')"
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

                ' User fields are saved after the asset row exists.
                saveuserfields()



            End If
            ' Restores the tree selection held in selectedNode.
            TreeView1.SelectedNode = selectedNode
            If strNode <> "Locations" Then
                Form1.DataGridView1.DataMember = ""
                If My.Settings.useserver = "yes" Then
                Else
                    sPath = initPath
                    sConn = My.Settings.assetsdbConnectionString
                    cmd.Connection = conn
                    cmd.CommandType = CommandType.Text
                    ' viewby picks the filter: Location uses TextBox1, Category uses cmbCategory,
                    ' and Vendor uses cmbPurchasedfrom. Each is an ends-with match ordered by id
                    ' descending, so the newest row comes first.
                    If My.Settings.viewby = "Location" Then
                        strNode = TextBox1.Text
                        cmd.CommandText = "select * from assets where location like ? order by id desc"
                        cmd.Parameters.Clear()
                        cmd.Parameters.AddWithValue("?", "%" & strNode)
                    End If
                    If My.Settings.viewby = "Category" Then
                        strNode = cmbCategory.Text
                        cmd.CommandText = "select * from assets where category like '%" & strNode & "' order by id desc"
                    End If
                    If My.Settings.viewby = "Vendor" Then
                        strNode = cmbPurchasedfrom.Text
                        cmd.CommandText = "select * from assets where purchasedFrom like '%" & strNode & "' order by id desc"
                    End If
                    da.SelectCommand = cmd
                    ds.Tables("assets").Clear()
                    ' conn is not opened here. This relies on the connection left open by the
                    ' inserts above.
                    da.SelectCommand.ExecuteNonQuery()
                    da.Fill(ds.Tables("assets"))
                    conn.Close()
                End If
                ' Setting DataSource to Nothing first makes the grid rebind, even though it is the
                ' same table object.
                Form1.DataGridView1.DataSource = Nothing
                Form1.DataGridView1.DataSource = ds.Tables("assets")

            Else
                Form1.DataGridView1.DataMember = ""
                Form1.DataGridView1.DataSource = Nothing
                Form1.DataGridView1.DataSource = ds.Tables("assets")
                Form1.DataGridView1.Rows(0).Selected = False
                ' GetLastRow with DataGridViewElementStates.None returns the index of the last
                ' row, so the selection moves from the first row to the last.
                Form1.DataGridView1.Rows(Form1.DataGridView1.Rows.GetLastRow(DataGridViewElementStates.None)).Selected = True
                Me.Close()
            End If
            ' Close does not leave this method, so the refresh steps below still run after the
            ' form starts closing.
            Me.Close()
        End If
        conn.Close()
        Try
            Form1.fillPreviewPane()
            Form1.fillListview()
            ' The title shows the node and its row count, e.g. "Garage (12)". Any failure in these
            ' refresh calls is ignored.
            Form1.lblTitle1.Text = strNode & " (" & Form1.DataGridView1.Rows.Count & ")"
        Catch ex As Exception
        End Try
        Form1.ImageList3.Images.Clear()
skip:
        ' Both the normal path and the skip path reset the cursor here.
        Me.Cursor = Cursors.Arrow
        Try
            ' fillstartpage may throw; the error is ignored.
            Form1.fillstartpage()
        Catch ex As Exception
            'no dashboard is open so don't need to do it
        End Try
    End Sub
    Private Sub TextBox18_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub TreeView1_DragEnter(ByVal sender As Object, ByVal e As DragEventArgs)
        ' Every drag over the tree is shown with the Move effect.
        e.Effect = DragDropEffects.Move

    End Sub
    Private Sub TreeView1_NodeMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles TreeView1.NodeMouseClick

        ' The clicked node's text becomes the target container checked by saveNewAsset.
        strNode = e.Node.Text
        TextBox1.Text = e.Node.Text
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ContextMenuStrip1.SetBounds(e.X + 100, e.Y, ContextMenuStrip1.Width, ContextMenuStrip1.Height)
            Dim coords As New Point
            coords = e.Location
            coords.Y += 75
            coords.X += 25
            ' On a right click the node is selected, and the menu is shown at the click point
            ' offset by 25 to the right and 75 down, relative to this form.
            TreeView1.SelectedNode = e.Node
            ContextMenuStrip1.Show(Me, coords)
        End If

    End Sub
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    ''' <summary>
    ''' Each empty field or combo is set to one space, so an empty value is kept as " ".
    ''' </summary>
    Private Sub clearComponentsText()
        If txtAssetname.Text = "" Then
            txtAssetname.Text = " "
        End If

        If txtColor.Text = "" Then
            txtColor.Text = " "
        End If

        If txtCondition.Text = "" Then
            txtCondition.Text = " "
        End If

        If txtCosttoreplace.Text = "" Then
            txtCosttoreplace.Text = " "
        End If

        If txtDate.Text = "" Then
            txtDate.Text = " "
        End If

        If txtDescription.Text = "" Then
            txtDescription.Text = " "
        End If

        If txtInsurer.Text = "" Then
            txtInsurer.Text = " "
        End If

        If txtInvoicenum.Text = "" Then
            txtInvoicenum.Text = " "
        End If

        If txtManufacturer.Text = "" Then
            txtManufacturer.Text = " "
        End If

        If txtModel.Text = "" Then
            txtModel.Text = " "
        End If

        If txtNummade.Text = "" Then
            txtNummade.Text = " "
        End If

        If txtPolicynum.Text = "" Then
            txtPolicynum.Text = " "
        End If

        If txtPurchaseprice.Text = "" Then
            txtPurchaseprice.Text = " "
        End If

        If txtQuantity.Text = "" Then
            txtQuantity.Text = " "
        End If

        If txtSerialnum.Text = "" Then
            txtSerialnum.Text = " "
        End If

        If txtSize.Text = "" Then
            txtSize.Text = " "
        End If

        If txtSoldprice.Text = "" Then
            txtSoldprice.Text = " "
        End If

        If txtSoldto.Text = "" Then
            txtSoldto.Text = " "
        End If

        If txtStatus.Text = "" Then
            txtStatus.Text = " "
        End If

        If txtYear.Text = "" Then
            txtYear.Text = " "
        End If

        If cmbCategory.Text = "" Then
            cmbCategory.Text = " "
        End If

        If cmbPurchasedfrom.Text = "" Then
            cmbPurchasedfrom.Text = " "
        End If

    End Sub
    Private Sub PictureBox5_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)
    End Sub
    ''' <summary>
    ''' Walks the main form's tree depth-first and selects every node whose text matches
    ''' selectedNode.Text. With duplicate names, the last match in traversal order stays selected.
    ''' If the comparison throws, that node's children are skipped.
    ''' </summary>
    Private Sub RecurseNodes(ByVal col As TreeNodeCollection)
        For Each node As TreeNode In col
            Try
                If node.Text = selectedNode.Text Then
                    Form1.TreeView1.SelectedNode = node
                End If
                If node.Nodes.Count > 0 Then
                    RecurseNodes(node.Nodes)
                End If
            Catch ex As Exception
            End Try

        Next
    End Sub
    Private Sub NewAsset_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        ' Runs on every close, including cancel. It re-selects the saved node on the main form and
        ' rebuilds its grid headers and pictures.
        Dim nodeCol As System.Windows.Forms.TreeNodeCollection = Form1.TreeView1.Nodes
        RecurseNodes(nodeCol)
        Form1.initializeGridviewheaders()
        Form1.fillgridpictures()

    End Sub
    Public Sub bindCategoryCombobox()
        ' Loads the categories table into ds, then binds cmbCategory to it with categoryName as
        ' the value member.
        If My.Settings.useserver = "yes" Then
            sqlconn = New SqlConnection(My.Settings.sqlserverconnectionstring)
            sqlstr = "select * from categories "
            sqlcmd = New SqlCommand(sqlstr, sqlconn)
            sqlda.SelectCommand = sqlcmd
            Try
                ds.Tables.Add("categories")
            Catch ex As Exception

            End Try
            ds.Tables("categories").Clear()
            sqlcmd.Connection.Open()
            sqlda.SelectCommand.ExecuteNonQuery()
            sqlda.Fill(ds.Tables("categories"))
            sqlcmd.Connection.Close()
        Else
            ' loads combobox using msaccess data
            sPath = Form1.initPath
            sConn = My.Settings.assetsdbConnectionString
            sqlstr = "select * from categories"
            conn.ConnectionString = sConn
            cmd.Connection = conn
            cmd.CommandType = CommandType.Text
            cmd.CommandText = sqlstr
            da.SelectCommand = cmd
            ' Unlike the server branch, this Add is not guarded, so this branch expects no
            ' categories table in ds yet.
            ds.Tables.Add("categories")
            conn.Open()
            da.SelectCommand.ExecuteNonQuery()
            da.Fill(ds.Tables("categories"))
            conn.Close()
        End If
        ' The combo is bound to the shared table, so a later Clear and Fill of "categories"
        ' changes its items.
        cmbCategory.DataSource = ds.Tables("categories")
        cmbCategory.ValueMember = "categoryName"
    End Sub
End Class
