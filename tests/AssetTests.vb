' Jobs: add, edit (with workbook), clone, delete and move assets, from the program's start.
Public Class AssetTests

    ''' <summary>
    ''' Makes a fresh 8×8 picture in the temp folder; the ticks in the name keep each call's file,
    ''' and its copy under imagesFolder, distinct, while the given part (an apostrophe, say) is kept
    ''' as typed.
    ''' </summary>
    Private Shared Function Picture(ByVal name As String) As String
        Dim file As String = Path.Combine(Path.GetTempPath(), name & Now.Ticks & ".png")
        Using b As New Bitmap(8, 8)
            b.Save(file)
        End Using
        Return file
    End Function

    <Fact>
    Public Sub AddAssetWithImagesAttachmentsAndUserFields()
        Dim main As ZenleLia.Form1 = MainWindow()
        Dim place As String = AddLocation("Den's" & Now.Ticks)
        ' Called with the number of assets the test adds next (two in the clone test, one per
        ' pass), ahead of any add; the demo-limit test shows that an add is refused once five
        ' assets exist.
        MakeRoom(1)
        ' An apostrophe in the location's, a picture's or attachment's name or a user field is stored as typed.
        Dim pics() As String = {Picture("a'"), Picture("b"), Picture("c")}
        Dim manual As String = Path.Combine(Path.GetTempPath(), "manual's" & Now.Ticks & ".txt")
        File.WriteAllText(manual, "manual")
        ClickNode(FindNode(main.TreeView1, place))
        Dialogs.Answering(AddressOf main.NewAssetToolStripMenuItem.PerformClick)
        Dim window As ZenleLia.NewAsset = Forms.NewAsset
        Pump(Function() window.Visible)
        ClickNode(FindNode(window.TreeView1, place))
        window.txtAssetname.Text = "Desk"
        window.cmbCategory.Text = "Furniture"
        window.cmbPurchasedfrom.Text = "Mill" & Now.Ticks
        window.txtPurchaseprice.Text = "80"
        window.TabControl1.SelectedTab = window.TabPage2
        window.txtColor.Text = "oak"
        ' TextBox4 on the second tab lands in the last column, row(60).
        window.TextBox4.Text = "100"
        window.TabControl1.SelectedTab = window.TabPage4
        Dialogs.Answering(AddressOf window.Button5.PerformClick, other:=Sub(f) ChooseFiles(f, pics))
        window.ListView1.SelectedItems.Clear()
        ' Removing the second of the three pictures ("b") leaves "c" as the second image: the
        ' checks below find pics(0) in column 1, pics(2) in column 13, an empty column 14, and the
        ' caption typed into txtImage2 in column 43.
        window.ListView1.Items(1).Selected = True
        window.Button9.PerformClick()
        window.txtImage2.Text = "top view"
        window.TabControl1.SelectedTab = window.TabPage3
        ' The attachments table keeps the file's full path, while the file itself is also copied
        ' into imagesFolder.
        Dialogs.Answering(AddressOf window.Button2.PerformClick, other:=Sub(f) ChooseFiles(f, manual))
        window.TabControl1.SelectedTab = window.TabPage5
        Assert.False(window.DataGridView1.Columns(0).Visible)
        ' The apostrophe in "3'" checks that a user field is stored as typed; the stored row is
        ' compared from its second column on.
        TypeRow(window.DataGridView1, "drawers", "3'")
        Dialogs.Answering(AddressOf window.Button14.PerformClick)

        Dim id As Integer = LastID()
        Dim row = Query("select * from assets where ID = " & id).Single()
        Assert.Equal(61, row.Length)
        ' Column positions of the fields typed above: name 2, price 4, category 17, color 26 and
        ' TextBox4 60.
        Assert.Equal({"Desk", "80", "oak", "Furniture", "100"}, {row(2), row(4), row(26), row(17), row(60)})
        Assert.Equal({Path.GetFileName(pics(0)), Path.GetFileName(pics(2)), "", "top view"}, {row(1), row(13), row(14), row(43)})
        Assert.Equal(manual, Query("select * from attachments where id = " & id).Single()(1))
        Assert.Equal({"drawers", "3'"}, Query("select * from userfields where assetID = " & id).Single().Skip(1).Take(2))
        ' row(5) holds the supplier typed into cmbPurchasedfrom, which must also appear in the
        ' purchasedFrom table.
        Assert.NotEmpty(Query("select * from purchasedFrom where purchasedFrom = '" & row(5) & "'"))
        For Each copied In {pics(0), pics(2), manual}
            ' pics(1) is left out because it was removed from the list before saving.
            Assert.True(File.Exists(Path.Combine(ZenleLia.My.Settings.imagesFolder, Path.GetFileName(copied))), copied)
        Next
        Assert.False(window.Visible)
        Assert.Contains(main.DataGridView1.Rows.Cast(Of DataGridViewRow), Function(r) CStr(r.Cells(1).Value) = CStr(id))
    End Sub

    <Fact>
    Public Sub AddAssetRefusesRootsNonNumbersAndTheDemoLimit()
        Dim main As ZenleLia.Form1 = MainWindow()
        Dim place As String = AddLocation("Attic" & Now.Ticks)
        MakeRoom(1)
        Dim before As Integer = LastID()
        Dialogs.Answering(AddressOf main.ToolStripButton1.PerformClick)
        Dim window As ZenleLia.NewAsset = Forms.NewAsset
        window.txtAssetname.Text = "Box"
        ' Both root nodes refuse the asset with one message each, and the ID check after the loop
        ' shows nothing was inserted.
        For Each root In {"Locations", "Trash"}
            ClickNode(FindNode(window.TreeView1, root))
            Dialogs.Messages.Clear()
            Dialogs.Answering(AddressOf window.Button1.PerformClick)
            Assert.StartsWith("You can not add an asset to this container", Dialogs.Messages.Single())
        Next
        Assert.Equal(before, LastID())
        window.TabControl1.SelectedTab = window.TabPage2
        For Each box In {window.txtPurchaseprice, window.txtCosttoreplace, window.TextBox4}
            Dialogs.Messages.Clear()
            Dialogs.Answering(Sub() box.Text &= ".") ' as a number starts, typed after what the box holds
            ' Exactly one message is expected per box: the "." typed before raised none, while
            ' "ten" raises one and leaves the box holding a single space.
            Dialogs.Answering(Sub() box.Text = "ten")
            Assert.Equal({"Please enter only numbers."}, Dialogs.Messages)
            Assert.Equal(" ", box.Text)
        Next
        window.Close()
        ' Assets are added until five exist; the sixth add through the window is then refused with
        ' the demo message and the count stays at five.
        While Query("select ID from assets").Length < 5
            AddAsset("Box", place)
        End While
        Dialogs.Answering(AddressOf main.ToolStripButton1.PerformClick)
        window = Forms.NewAsset
        ClickNode(FindNode(window.TreeView1, place))
        Dialogs.Messages.Clear()
        Dialogs.Answering(AddressOf window.Button1.PerformClick)
        Assert.StartsWith("You are in Demo mode", Dialogs.Messages.Single())
        Assert.Equal(5, Query("select ID from assets").Length)
        window.Close()
    End Sub

    <Fact>
    Public Sub EditAssetFieldsLocationAndWorkbook()
        Dim main As ZenleLia.Form1 = MainWindow()
        Dim place As String = AddLocation("Hall" & Now.Ticks), other As String = AddLocation("Loft" & Now.Ticks)
        Dim id As Integer = AddAsset("Chair", place)
        SelectAsset(place, id)
        main.ToolStripButton3.PerformClick()
        Dim edit As ZenleLia.editAsset = Forms.editAsset
        ' Pump returns whether its condition came true, so the test fails here if the editor never
        ' shows.
        Assert.True(Pump(Function() edit.Visible))
        Assert.Equal(CStr(id), edit.txtID.Text)
        edit.TabControl1.SelectedTab = edit.TabPage3
        Dialogs.Messages.Clear()
        ' Two workbook entries, 15 and 5, give a total label containing 20.
        For Each cost In {"15", "5"}
            edit.Button2.PerformClick()
            Forms.addtoWorkbook.TextBox2.Text = "polish"
            ' "-." is taken as the start of a number: the message list cleared above must still be
            ' empty at the check after the edit.
            Dialogs.Answering(Sub() Forms.addtoWorkbook.TextBox3.Text = "-.") ' as a number starts
            Forms.addtoWorkbook.TextBox3.Text = cost
            Forms.addtoWorkbook.Button1.PerformClick()
        Next
        Assert.Contains("20", edit.lblTotal.Text)
        ' Row 0 is the entry edited: after changing it to 25 the stored costs are 15 and 25, so it
        ' held the 5, and the total becomes 15 + 25 = 40.
        edit.DataGridView1.CurrentCell = edit.DataGridView1.Rows(0).Cells(0)
        edit.Button3.PerformClick()
        Dialogs.Answering(Sub() Forms.editWorkbook.txtValue.Text = ".")
        Forms.editWorkbook.txtValue.Text = "25"
        Assert.Empty(Dialogs.Messages)
        Forms.editWorkbook.Button1.PerformClick()
        Assert.Equal({"15", "25"}, Query("select cost from workbook where assetID = " & id & " order by cost").Select(Function(r) r(0)))
        Assert.Contains("40", edit.lblTotal.Text)
        edit.TabControl1.SelectedTab = edit.TabPage1
        edit.txtAssetname.Text = "Armchair"
        ClickNode(FindNode(edit.TreeView1, other))
        ' Closing the main window while the editor is open asks first; Button2 on that question
        ' keeps the main window open.
        main.Close()
        Assert.True(Pump(Function() Forms.AreyouSureForm1.Visible))
        Forms.AreyouSureForm1.Button2.PerformClick()
        Assert.True(main.Visible)
        edit.Button1.PerformClick()
        Dim row = Query("select * from assets where ID = " & id).Single()
        ' The location column, row(11), holds only the last backslash-separated part of the node
        ' path.
        Assert.Equal({"Armchair", other.Split("\"c).Last()}, {row(2), row(11)})
        Assert.False(edit.Visible)
        ' Unlike a move by dragging in MoveAssetsByDraggingRowsOntoANode, a move made in the
        ' editor takes the asset out of the main grid.
        Assert.DoesNotContain(main.DataGridView1.Rows.Cast(Of DataGridViewRow), Function(r) CStr(r.Cells(1).Value) = CStr(id))
    End Sub

    <Fact>
    Public Sub CloneAssetFromToolbarAndGridMenu()
        Dim main As ZenleLia.Form1 = MainWindow()
        Dim place As String = AddLocation("Shed" & Now.Ticks)
        Dim id As Integer = AddAsset("Saw", place, "Tools", "Hardware", "30")
        MakeRoom(2)
        ' Rows written straight into the database, a workbook entry and a seven-column userfields
        ' row keyed by the asset's ID, give the clone something to copy in each table.
        Query(String.Format("insert into workbook values (1, '1/1/2020', 'sharpen', '4', {0}); insert into userfields values ({0}, 'teeth', '24', '', '', '', '')", id))
        ' The toolbar button and the grid menu item are each tried; every pass reselects the
        ' original, so both clones copy the same source and each takes the next ID.
        For Each clone As ToolStripItem In {main.ToolStripButton16, main.CloneAssetToolStripMenuItem}
            SelectAsset(place, id)
            Dim before As Integer = LastID()
            Dialogs.Answering(AddressOf clone.PerformClick)
            Dim copy As Integer = LastID()
            Assert.Equal(before + 1, copy)
            ' Columns 1 to 56 must match; the ID in column 0 differs, and columns past 56 are left
            ' out of the comparison.
            Assert.Equal(Query("select * from assets where ID = " & id).Single().Skip(1).Take(56), Query("select * from assets where ID = " & copy).Single().Skip(1).Take(56))
            Assert.Single(Query("select * from attachments where id = " & copy))
            Assert.Equal("sharpen", Query("select description from workbook where assetID = " & copy).Single()(0))
            Assert.Equal("teeth", Query("select column1 from userfields where assetID = " & copy).Single()(0))
        Next
    End Sub

    <Fact>
    Public Sub DeleteAssetToTrashThenForGoodWithItsPictures()
        Dim main As ZenleLia.Form1 = MainWindow()
        Dim place As String = AddLocation("Cellar" & Now.Ticks)
        Dim photo As String = Picture("wine")
        Dim id As Integer = AddAsset("Wine", place, photo:=photo)
        Dim stored As String = Path.Combine(ZenleLia.My.Settings.imagesFolder, Path.GetFileName(photo))
        SelectAsset(place, id)
        ' The first delete only moves the asset: the question reads "Send to Trash?" and the
        ' location becomes "Trash".
        main.ToolStripButton2.PerformClick()
        Assert.Equal("Send to Trash?", Forms.deleteAsset.Label1.Text)
        Forms.deleteAsset.Button1.PerformClick()
        Assert.Equal("Trash", Query("select location from assets where ID = " & id).Single()(0))
        ' Found by a search, the trashed asset is only sent to Trash again, as the question says.
        main.ByIDToolStripMenuItem.PerformClick()
        ' With the ByID search mode chosen, the text in ToolStripButton4 is the ID looked up when
        ' the split button runs.
        main.ToolStripButton4.Text = CStr(id)
        main.ToolStripSplitButton1.PerformButtonClick()
        main.DataGridView1.ClearSelection()
        main.DataGridView1.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells(1).Value) = CStr(id)).Selected = True
        main.ToolStripButton2.PerformClick()
        Forms.deleteAsset.Button1.PerformClick()
        Assert.Equal("Trash", Query("select location from assets where ID = " & id).Single()(0))
        ' Selected under the Trash node, the delete offers CheckBox1; with it checked the asset's
        ' rows go from all four tables and its picture leaves imagesFolder.
        SelectAsset("Trash", id)
        main.DeleteAssetToolStripMenuItem.PerformClick()
        Assert.True(Forms.deleteAsset.CheckBox1.Visible)
        Forms.deleteAsset.CheckBox1.Checked = True
        Forms.deleteAsset.Button1.PerformClick()
        For Each table In {"assets where ID", "attachments where id", "userfields where assetID", "workbook where assetID"}
            Assert.Empty(Query("select * from " & table & " = " & id))
        Next
        Assert.False(File.Exists(stored))
    End Sub

    ' Drops the selected rows of the main window's grid onto the node at nodePath, as a drag from the
    ' grid (whose mouse down sets treedrag) ends.
    Private Shared Sub DropOn(ByVal main As ZenleLia.Form1, ByVal nodePath As String)
        main.treedrag = True
        Dim target As TreeNode = FindNode(main.TreeView1, nodePath)
        target.EnsureVisible()
        ' Two pixels inside the node's bounds, turned into screen coordinates because
        ' DragEventArgs carries X and Y in screen terms.
        Dim drop As Point = main.TreeView1.PointToScreen(New Point(target.Bounds.X + 2, target.Bounds.Y + 2))
        ' OnDragDrop is protected on Control, so reflection calls it on the tree view, raising the
        ' same DragDrop handlers a real drop would.
        Dim onDrop = GetType(Control).GetMethod("OnDragDrop", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        onDrop.Invoke(main.TreeView1, {New DragEventArgs(New DataObject(0), 0, drop.X, drop.Y, DragDropEffects.Move, DragDropEffects.Move)})
    End Sub

    <Fact>
    Public Sub MoveAssetsByDraggingRowsOntoANode()
        Dim main As ZenleLia.Form1 = MainWindow()
        Dim place As String = AddLocation("Porch" & Now.Ticks), other As String = AddLocation("Yard" & Now.Ticks)
        Dim id As Integer = AddAsset("Bench", place, "Seats" & Now.Ticks)
        Dim kind As String = "Garden" & Now.Ticks
        ' A second asset with a new category of its own gives the category tree a "Categories\"
        ' node for kind to drop onto.
        AddAsset("Hose", place, kind)
        SelectAsset(place, id)
        DropOn(main, other)
        ' Dropping on a location node sets location to the last part of its path and parentNode to
        ' "Locations", and the asset stays listed in the main grid.
        Assert.Equal({other.Split("\"c).Last(), "Locations"}, Query("select location, parentNode from assets where ID = " & id).Single())
        Assert.Contains(main.DataGridView1.Rows.Cast(Of DataGridViewRow), Function(r) CStr(r.Cells(1).Value) = CStr(id))
        ' Switches the tree to categories; Finally switches it back to locations, even when a
        ' check fails, so the main window is left in location view.
        main.CategoryToolStripMenuItem.PerformClick()
        Try
            SelectAsset("Categories\" & Query("select category from assets where ID = " & id).Single()(0), id)
            DropOn(main, "Categories\" & kind)
            ' The drop in category view sets the asset's category to kind.
            Assert.Equal(kind, Query("select category from assets where ID = " & id).Single()(0))
            Assert.Contains(main.DataGridView1.Rows.Cast(Of DataGridViewRow), Function(r) CStr(r.Cells(1).Value) = CStr(id))
        Finally
            main.LocationToolStripMenuItem.PerformClick()
        End Try
    End Sub
End Class
