' Jobs: locations (new, custom icons, rename, delete, Trash, move), categories and vendors, from the program's start.
Public Class LocationTests

    ''' <summary>
    ''' Appends the first six hex digits of a fresh GUID, so "Hall" becomes something like
    ''' "Hall3f9a1c". The tests share one program database and one folder tree, so each location,
    ''' asset, category and vendor they make gets a name that no other test uses.
    ''' </summary>
    Private Shared Function Unique(ByVal name As String) As String
        Return name & Guid.NewGuid().ToString("N").Substring(0, 6)
    End Function

    Private Shared Function Node(ByVal nodePath As String) As TreeNode
        Return FindNode(MainWindow().TreeView1, nodePath)
    End Function

    ''' <summary>
    ''' The iconIndex table is looked up by a location's bare name, not by its node path.
    ''' Apostrophes are doubled so a name such as "Mom's St. Loft" stays inside the SQL literal.
    ''' Each row gives one string, so an empty array means the location has no icon row.
    ''' </summary>
    Private Shared Function IconRows(ByVal name As String) As String()
        Return Query("select iconIndex from iconIndex where location = '" & name.Replace("'", "''") & "'").Select(Function(r) r(0)).ToArray()
    End Function

    ''' <summary>
    ''' Counts the rows that sqlite3 returns. Query drops empty entries, so a location with no
    ''' assets gives an empty array and a count of 0.
    ''' </summary>
    Private Shared Function AssetsIn(ByVal name As String) As Integer
        Return Query("select ID from assets where location = '" & name.Replace("'", "''") & "'").Length
    End Function

    ' A left click (the grid lists the node's assets), then a right click (the tree menu) and item, answering Yes.
    Private Shared Sub UseMenu(ByVal nodePath As String, ByVal item As ToolStripItem)
        ' The left click comes first so the grid lists the node's assets, as it would for a user.
        ' The right click then opens the tree menu on the same node.
        ClickNode(Node(nodePath))
        ClickNode(Node(nodePath), MouseButtons.Right)
        Dialogs.Answering(AddressOf item.PerformClick, DialogResult.Yes)
    End Sub

    ' The location goes to Trash and from there for good, through the tree menu.
    Private Shared Sub Discard(ByVal nodePath As String)
        ' The first delete moves the node under the Trash root, keeping only its last name. For
        ' example, "Locations\Shed1a2b3c" becomes "Trash\Shed1a2b3c", and the second delete
        ' removes it for good.
        UseMenu(nodePath, MainWindow().DeleteContainerToolStripMenuItem)
        UseMenu("Trash\" & nodePath.Substring(nodePath.LastIndexOf("\") + 1), MainWindow().DeleteContainerToolStripMenuItem)
    End Sub

    Private Shared Function OpenAddAsset() As ZenleLia.NewAsset
        ' The toolbar click runs inside Answering so that any message box it raises is answered
        ' and the click does not block. Pump is handed the window's visibility before the window
        ' is returned.
        Dialogs.Answering(AddressOf MainWindow().ToolStripButton1.PerformClick)
        Pump(Function() Forms.NewAsset.Visible)
        Return Forms.NewAsset
    End Function

    <Fact>
    Public Sub NewLocationFromMainWindowAndAddAssetHasFolderIconRowAndNode()
        ' AddLocation returns a node path starting with "Locations\", which is 10 characters long.
        ' This is why the tests use Substring(10) to get the bare name stored in the database.
        Dim place As String = AddLocation(Unique("Hall"), icon:=7)
        Dim inner As String = AddLocation(Unique("Shelf"), place, 3)
        Assert.True(Directory.Exists(Folder(inner)))
        Assert.Equal({"7"}, IconRows(place.Substring(10)))
        ' The chosen icon must show in the tree of the main window, of Add Asset and of Edit
        ' Asset.
        For Each tree In {MainWindow().TreeView1, Forms.NewAsset.TreeView1, Forms.editAsset.TreeView1}
            Assert.Equal(3, FindNode(tree, inner).ImageIndex)
        Next

        Dim window As ZenleLia.NewAsset = OpenAddAsset()
        ClickNode(FindNode(window.TreeView1, place))
        Dim box As String = Unique("Box")
        ' Here the location is made from Add Asset's own tree menu, under the node clicked just
        ' before. This checks that the new location reaches the folder tree, the main tree and the
        ' icon table.
        NewLocationWindow(window.NewContainerToolStripMenuItem, box, 4)
        Assert.True(Directory.Exists(Folder(place & "\" & box)))
        Assert.Equal(4, FindNode(window.TreeView1, place & "\" & box).ImageIndex)
        Assert.Equal(4, Node(place & "\" & box).ImageIndex)
        Assert.Equal({"4"}, IconRows(box))
        ' Closing goes through Answering in case the window asks something on close.
        Dialogs.Answering(AddressOf window.Close)
    End Sub

    <Fact>
    Public Sub CustomIconIsAddedToIconsFolderAndDeleted()
        ' A blank 16×16 PNG in the temp folder is enough to be taken as an icon picture.
        Dim picture As String = Path.Combine(Path.GetTempPath(), Unique("star") & ".png")
        Using b As New Bitmap(16, 16)
            b.Save(picture)
        End Using
        MainWindow().NewContainerToolStripMenuItem.PerformClick()
        Dim window As ZenleLia.NewLocation = Forms.NewLocation
        Pump(Function() window.Visible)
        Dim count As Integer = window.ListView1.Items.Count
        ' Button3 opens the open-file dialog, which ChooseFiles answers with the picture. Single
        ' then proves that exactly one copy landed in the images folder's Icons subfolder.
        Dialogs.Answering(AddressOf window.Button3.PerformClick, other:=Sub(f) ChooseFiles(f, picture))
        Dim copy As String = Directory.GetFiles(Path.Combine(ZenleLia.My.Settings.imagesFolder, "Icons")).Single(Function(f) f.EndsWith(Path.GetFileName(picture)))
        Assert.Equal(count + 1, window.ListView1.Items.Count)

        ' The new icon is appended last, so it sits at the old item count.
        window.ListView1.Items(count).Selected = True
        Dialogs.Answering(AddressOf window.Button4.PerformClick, DialogResult.Yes)
        Assert.False(File.Exists(copy))
        Assert.Equal(count, window.ListView1.Items.Count)
        window.Close()
    End Sub

    <Fact>
    Public Sub RenameLocationFromEachWindowRenamesFolderAssetsAndIcon()
        Dim main As ZenleLia.Form1 = MainWindow()
        Dim place As String = AddLocation(Unique("Attic"), icon:=7)
        AddAsset(Unique("Trunk"), place)
        ' A location whose name ends with the renamed one's (listed with it, its asset first) keeps
        ' its asset and icon through each rename.
        Dim big0 As String = AddLocation("Big" & place.Substring(10), icon:=3).Substring(10)
        AddAsset(Unique("Crate"), "Locations\" & big0)

        ' Main window: new name (an apostrophe and a period in it), icon kept.
        Dim name1 As String = Unique("Mom's St. Loft")
        ' Renaming through the main window's tree menu must move the folder, the asset rows and
        ' the icon row to the new name.
        UseMenu(place, main.RenameLocationToolStripMenuItem)
        Forms.RenameLocation.TextBox1.Text = name1
        Forms.RenameLocation.Button1.PerformClick()
        Assert.True(Directory.Exists(Folder("Locations\" & name1)))
        Assert.False(Directory.Exists(Folder(place)))
        Assert.Equal(1, AssetsIn(name1))
        Assert.Equal({"7"}, IconRows(name1))
        ' The location whose name ends with the old name still has its one asset and its one icon
        ' row.
        Assert.Equal({1, 1}, {AssetsIn(big0), IconRows(big0).Length})
        ' A name that another location's folder has, or a root node (Trash), renames nothing.
        UseMenu("Locations\" & big0, main.RenameLocationToolStripMenuItem)
        ' This name already belongs to another location's folder. The counts checked next must
        ' stay at one each, which shows that nothing was renamed.
        Forms.RenameLocation.TextBox1.Text = name1
        Forms.RenameLocation.Button1.PerformClick()
        Forms.RenameLocation.Close()
        Assert.Equal({1, 1, 1}, {AssetsIn(big0), AssetsIn(name1), IconRows(name1).Length})
        Dim bin0 As String = Unique("Bin")
        ' The Trash root cannot be renamed, so no folder and no icon row appear under the new
        ' name.
        UseMenu("Trash", main.RenameLocationToolStripMenuItem)
        Forms.RenameLocation.TextBox1.Text = bin0
        Forms.RenameLocation.Button1.PerformClick()
        Forms.RenameLocation.Close()
        Assert.False(Directory.Exists(Folder(bin0)))
        Assert.Empty(IconRows(bin0))
        ' A fresh "Big" location ends with the current name, for the next rename to be checked
        ' against.
        Dim big1 As String = AddLocation("Big" & name1, icon:=3).Substring(10)

        ' Add Asset: new name and icon.
        Dim window As ZenleLia.NewAsset = OpenAddAsset()
        ClickNode(FindNode(window.TreeView1, "Locations\" & name1), MouseButtons.Right)
        window.RenameLocationToolStripMenuItem.PerformClick()
        Dim name2 As String = Unique("Garret")
        Forms.RenameNewAssetLocation.TextBox1.Text = name2
        ' Choosing item 9 in the icon list must show up as icon row "9" and as the node's
        ' ImageIndex.
        Forms.RenameNewAssetLocation.ListView1.Items(9).Selected = True
        Forms.RenameNewAssetLocation.Button1.PerformClick()
        Dialogs.Answering(AddressOf window.Close)
        Assert.True(Directory.Exists(Folder("Locations\" & name2)))
        Assert.Equal(1, AssetsIn(name2))
        Assert.Equal({"9"}, IconRows(name2))
        Assert.Equal(9, Node("Locations\" & name2).ImageIndex)
        Assert.Equal({"3"}, IconRows(big1))
        Dim big2 As String = AddLocation("Big" & name2, icon:=3).Substring(10)

        ' Edit Asset of the asset there: a new location in its tree, then a rename with the icon kept.
        ClickNode(Node("Locations\" & name2))
        main.ToolStripButton3.PerformClick()
        Dim edit As ZenleLia.editAsset = Forms.editAsset
        Pump(Function() edit.Visible)
        Dim box As String = Unique("Box")
        NewLocationWindow(edit.NewLocationToolStripMenuItem, box, 2)
        Assert.True(Directory.Exists(Folder("Locations\" & name2 & "\" & box)))
        Assert.Equal({"2"}, IconRows(box))
        Assert.Equal(2, FindNode(edit.TreeView1, "Locations\" & name2 & "\" & box).ImageIndex)
        ' An empty name changes nothing.
        ClickNode(FindNode(edit.TreeView1, "Locations\" & name2), MouseButtons.Right)
        edit.RenameLocationToolStripMenuItem.PerformClick()
        Forms.RenameEditAssetLocation.TextBox1.Text = ""
        Forms.RenameEditAssetLocation.Button1.PerformClick()
        Assert.Equal({1, 1}, {AssetsIn(name2), IconRows(name2).Length})
        ClickNode(FindNode(edit.TreeView1, "Locations\" & name2), MouseButtons.Right)
        edit.RenameLocationToolStripMenuItem.PerformClick()
        Dim name3 As String = Unique("Eaves")
        Forms.RenameEditAssetLocation.TextBox1.Text = name3
        Forms.RenameEditAssetLocation.Button1.PerformClick()
        Assert.True(Directory.Exists(Folder("Locations\" & name3 & "\" & box)))
        Assert.Equal(1, AssetsIn(name3))
        ' This rename keeps the icon, so the location still has the 9 that the Add Asset rename
        ' chose.
        Assert.Equal({"9"}, IconRows(name3))
        Assert.Equal({"3"}, IconRows(big2))
        edit.Close()

        ' Refusals: the Locations root is not renamed; an empty name leaves the folder.
        ClickNode(Node("Locations"), MouseButtons.Right)
        main.RenameLocationToolStripMenuItem.PerformClick()
        ' For the Locations root, the rename menu item does not open the rename window at all.
        Assert.False(Forms.RenameLocation.Visible)
        UseMenu("Locations\" & name3 & "\" & box, main.RenameLocationToolStripMenuItem)
        Forms.RenameLocation.TextBox1.Text = ""
        Forms.RenameLocation.Button1.PerformClick()
        Assert.True(Directory.Exists(Folder("Locations\" & name3 & "\" & box)))
        Assert.Equal({"2"}, IconRows(box))

        ' Add Asset's rename window: deleting a custom icon shows the next one in its place; with no
        ' icon chosen the location gets the first.
        window = OpenAddAsset()
        ClickNode(FindNode(window.TreeView1, "Locations\" & name3 & "\" & box), MouseButtons.Right)
        window.RenameLocationToolStripMenuItem.PerformClick()
        Dim rename As ZenleLia.RenameNewAssetLocation = Forms.RenameNewAssetLocation
        Dim count As Integer = rename.ListView1.Items.Count
        ' Two pictures are added, so the rename window's list gains items at indexes count and
        ' count + 1.
        For Each star In {Unique("star"), Unique("star")}
            Dim picture As String = Path.Combine(Path.GetTempPath(), star & ".png")
            Using b As New Bitmap(16, 16)
                b.Save(picture)
            End Using
            Dialogs.Answering(AddressOf rename.Button3.PerformClick, other:=Sub(f) ChooseFiles(f, picture))
            File.Delete(picture)
        Next
        rename.ListView1.Items(count).Selected = True
        Dialogs.Answering(AddressOf rename.Button4.PerformClick, DialogResult.Yes)
        ' After the first added icon is deleted, the second moves into its place at index count.
        Assert.Equal(count, rename.ListView1.Items(count).ImageIndex)
        rename.ListView1.Items(count).Selected = True
        Dialogs.Answering(AddressOf rename.Button4.PerformClick, DialogResult.Yes)
        Assert.Equal(count, rename.ListView1.Items.Count)
        ' With no icon selected, the rename gives the location icon row "0".
        rename.ListView1.SelectedItems.Clear()
        Dim bin As String = Unique("Bin")
        rename.TextBox1.Text = bin
        rename.Button1.PerformClick()
        Dialogs.Answering(AddressOf window.Close)
        Assert.Equal({"0"}, IconRows(bin))
        ' The location is removed along with the renamed box inside it, so later tests do not see
        ' it.
        Discard("Locations\" & name3)
    End Sub

    <Fact>
    Public Sub DeleteLocationMovesItToTrashThenDeletesItForGood()
        Dim main As ZenleLia.Form1 = MainWindow()
        Dim first As String = AddLocation(Unique("Shed"), icon:=6)
        Dim second As String = AddLocation(Unique("Barn"))
        AddAsset(Unique("Rake"), first)
        Dim name1 As String = first.Substring(10), name2 As String = second.Substring(10)

        ' One location is deleted through the tree menu, and the other through toolbar button 6
        ' with its node selected. Both must end up in Trash.
        UseMenu(first, main.DeleteContainerToolStripMenuItem)
        ClickNode(Node(second))
        Dialogs.Answering(AddressOf main.ToolStripButton6.PerformClick, DialogResult.Yes)
        Assert.False(Directory.Exists(Folder(first)))
        Assert.True(Directory.Exists(Folder("Trash\" & name1)))
        Assert.True(Directory.Exists(Folder("Trash\" & name2)))
        ' Nodes(1) is the Trash root, which takes image 2 while it holds anything. In the next
        ' test it goes back to 1 once the Trash is emptied.
        Assert.Equal(2, main.TreeView1.Nodes(1).ImageIndex)

        ' With no row of the grid chosen, the location's assets go all the same.
        ClickNode(Node("Trash\" & name1))
        ClickNode(Node("Trash\" & name1), MouseButtons.Right)
        ' Even with no grid row selected, deleting for good must still remove every asset of the
        ' location.
        main.DataGridView1.ClearSelection()
        Dialogs.Answering(AddressOf main.DeleteContainerToolStripMenuItem.PerformClick, DialogResult.Yes)
        ClickNode(Node("Trash\" & name2))
        Dialogs.Answering(AddressOf main.ToolStripButton6.PerformClick, DialogResult.Yes)
        Assert.False(Directory.Exists(Folder("Trash\" & name1)))
        Assert.False(Directory.Exists(Folder("Trash\" & name2)))
        Assert.Equal(0, AssetsIn(name1))
        Assert.Empty(IconRows(name1))

        ' The Locations root is not deleted: no question is asked.
        Dialogs.Messages.Clear()
        ' Clearing the message list first lets the test prove that deleting the root asks no
        ' question.
        UseMenu("Locations", main.DeleteContainerToolStripMenuItem)
        Assert.Empty(Dialogs.Messages)
        Assert.True(Directory.Exists(Folder("Locations")))
    End Sub

    <Fact>
    Public Sub EmptyTrashRemovesEverythingInTrash()
        Dim main As ZenleLia.Form1 = MainWindow()
        Dim place As String = AddLocation(Unique("Cellar"), icon:=5)
        Dim inner As String = AddLocation(Unique("Rack"), place, 8)
        AddAsset(Unique("Wine"), place)
        UseMenu(place, main.DeleteContainerToolStripMenuItem)
        Assert.Equal(2, main.TreeView1.Nodes(1).ImageIndex)

        ' Deleting the Trash node empties all of it. That includes the icon rows of nested
        ' locations, which are looked up by their last name.
        UseMenu("Trash", main.DeleteContainerToolStripMenuItem)
        Assert.Empty(Directory.GetFileSystemEntries(Folder("Trash")))
        Assert.Equal(0, AssetsIn(place.Substring(10)))
        Assert.Empty(IconRows(place.Substring(10)))
        Assert.Empty(IconRows(inner.Substring(inner.LastIndexOf("\") + 1)))
        Assert.Equal(1, main.TreeView1.Nodes(1).ImageIndex)

        ' The toolbar button with the Trash node chosen in the tree menu.
        Dim porch As String = AddLocation(Unique("Porch"))
        AddAsset(Unique("Chair"), porch)
        UseMenu(porch, main.DeleteContainerToolStripMenuItem)
        ' Only a right click is made here, so the toolbar's delete works on the node chosen
        ' through the tree menu.
        ClickNode(Node("Trash"), MouseButtons.Right)
        Dialogs.Answering(AddressOf main.ToolStripButton6.PerformClick, DialogResult.Yes)
        Assert.Empty(Directory.GetFileSystemEntries(Folder("Trash")))
        Assert.Equal(0, AssetsIn(porch.Substring(10)))
        Assert.Empty(IconRows(porch.Substring(10)))
        Assert.Equal(1, main.TreeView1.Nodes(1).ImageIndex)
    End Sub

    <Fact>
    Public Sub DraggingLocationNodeOntoAnotherMovesItsFolder()
        Dim main As ZenleLia.Form1 = MainWindow()
        ' Node Bounds are only meaningful while the tree is shown, and the drop point is worked
        ' out from them.
        main.TabControl1.SelectedIndex = 1 ' the tree shows, so the drop point finds its node
        Dim moved As String = AddLocation(Unique("Desk"))
        Dim target As String = AddLocation(Unique("Study"))
        ' This finds Control's protected handler by name with the exact argument type of e, and
        ' runs it on the main tree.
        Dim invoke = Sub(name As String, e As EventArgs) GetType(Control).GetMethod(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic, Nothing, {e.GetType()}, Nothing).Invoke(main.TreeView1, {e})
        Node(target).EnsureVisible()
        Dim bounds As Rectangle = Node(target).Bounds
        ' The point is 5 pixels in from the target node's left edge, at half its height. It is
        ' turned into screen coordinates, which DragEventArgs carries.
        Dim drop As Point = main.TreeView1.PointToScreen(New Point(bounds.X + 5, bounds.Y + bounds.Height \ 2))
        ' The mouse rests on the node (hover), then drags it onto the target node; Mono raises a hover
        ' over the target during the drag.
        For Each hovered In {moved, target}
            GetType(TreeView).GetMethod("OnNodeMouseHover", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(main.TreeView1, {New TreeNodeMouseHoverEventArgs(Node(hovered))})
        Next
        ' The dragged data is the moved node itself, with Move allowed and chosen, as a real drag
        ' would give.
        invoke("OnDragDrop", New DragEventArgs(New DataObject(Node(moved)), 0, drop.X, drop.Y, DragDropEffects.Move, DragDropEffects.Move))
        ' The moved location keeps its bare name under the target node's path.
        Dim now As String = target & "\" & moved.Substring(10)
        Assert.True(Directory.Exists(Folder(now)))
        Assert.False(Directory.Exists(Folder(moved)))
        Assert.NotNull(Node(now))
    End Sub

    <Fact>
    Public Sub CategoriesAndVendorsAreAddedListedAndRemoved()
        Dim main As ZenleLia.Form1 = MainWindow()
        Dim category As String = Unique("Tools"), vendor As String = Unique("Hardware")
        main.ToolStripButton12.PerformClick()
        Dim categories As ZenleLia.NewCategory = Forms.NewCategory
        Pump(Function() categories.Visible)
        categories.TextBox1.Text = category
        categories.Button2.PerformClick()
        ' The second category's name contains the first. This lets the later checks make sure that
        ' the exact-name query matches one row, and that removing one category leaves the other.
        categories.TextBox1.Text = "Power " & category
        categories.Button2.PerformClick()
        Assert.Contains(category, categories.ListBox1.Items.Cast(Of String))
        Assert.Single(Query("select * from categories where categoryName = '" & category & "'"))

        main.ToolStripButton13.PerformClick()
        Pump(Function() Forms.addVendor.Visible)
        Forms.addVendor.TextBox1.Text = vendor
        Forms.addVendor.Button1.PerformClick()
        Assert.Single(Query("select * from purchasedFrom where purchasedFrom = '" & vendor & "'"))

        Dim window As ZenleLia.NewAsset = OpenAddAsset()
        Assert.Contains(category, window.cmbCategory.Items.Cast(Of Object).Select(Function(i) window.cmbCategory.GetItemText(i)))
        Assert.Contains(vendor, window.cmbPurchasedfrom.Items.Cast(Of Object).Select(Function(i) window.cmbPurchasedfrom.GetItemText(i)))
        Dialogs.Answering(AddressOf window.Close)

        Dim place As String = AddLocation(Unique("Garage"))
        AddAsset(Unique("Drill"), place, category, vendor)
        ' Switching the tree to the vendor view, and then to the category view, lists the new
        ' asset's vendor and category as nodes under those roots.
        main.VendorToolStripMenuItem.PerformClick()
        Assert.NotNull(Node("Vendors\" & vendor))
        main.CategoryToolStripMenuItem.PerformClick()
        Assert.NotNull(Node("Categories\" & category))
        ' The tree goes back to the location view so that Discard can find the location node.
        main.LocationToolStripMenuItem.PerformClick()
        Discard(place)

        ' The category window opened at the start of the test is still open. Removing the selected
        ' category must delete it from both the list and the table.
        categories.ListBox1.SelectedItem = category
        categories.Button1.PerformClick()
        Assert.DoesNotContain(category, categories.ListBox1.Items.Cast(Of String))
        Assert.Contains("Power " & category, categories.ListBox1.Items.Cast(Of String)) ' only the chosen one goes
        Assert.Empty(Query("select * from categories where categoryName = '" & category & "'"))
        categories.Close()
    End Sub
End Class
