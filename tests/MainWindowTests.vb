' Jobs: the main window (browse, preview, photos, search, sort, views, summary, help, exit), from the program's start.
Public Class MainWindowTests
    Implements IClassFixture(Of MainWindowTests.Data)

    ' One location with three assets (each with a photo) made through the program, shared by this class's
    ' tests, as the demo mode allows five assets in all; the assets are removed again afterwards.
    Public Class Data
        Implements IDisposable
        ''' <summary>
        ''' Mod binds tighter than &amp;, so only the last six digits of the tick count are
        ''' appended: ticks ending in 123456 give "Mw123456". Every name, category and vendor made
        ''' below carries this suffix, so the tests can pick their own rows out of the shared
        ''' database.
        ''' </summary>
        Public ReadOnly Tag As String = "Mw" & Now.Ticks Mod 1000000
        Public ReadOnly Place As String
        ''' <summary>
        ''' Asset ids in creation order, Chair, Desk and Box, so Ids(1) is always the Desk; Dispose
        ''' deletes by these ids.
        ''' </summary>
        Public ReadOnly Ids As New List(Of Integer)

        Public Sub New()
            ' Icon 6 is chosen here so the tree test can check the node's ImageIndex against it.
            Place = AddLocation(Tag, icon:=6)
            ' Each triple is name, category and purchase price. Chair and Box share the Seats
            ' category, so a category search or a category node lists exactly those two.
            For Each a In {({"Chair", "Seats", "20"}), ({"Desk", "Tables", "150"}), ({"Box", "Seats", "5"})}
                ' The photo is named after the asset plus Tag, so parallel or repeated runs never
                ' share a file.
                Dim photo As String = Path.Combine(Path.GetTempPath(), a(0) & Tag & ".png")
                ' A blank 40×30 bitmap; the viewer and summary tests check that size to prove this
                ' photo is the one they see.
                Using b As New Bitmap(40, 30)
                    b.Save(photo, Imaging.ImageFormat.Png)
                End Using
                ' The vendor is "Shop" plus the name and Tag, which gives each asset its own
                ' vendor for the vendor search and the start page.
                Ids.Add(AddAsset(a(0) & Tag, Place, a(1) & Tag, "Shop" & a(0) & Tag, a(2), photo))
            Next
            ' Values Edit Asset and the Add Asset user fields would give the desk, and its notes file.
            Query("update assets set replaceCost = '180', dateSold = '" & New Date(2021, 3, 4).ToShortDateString() & "', coverageAmount = '900', manufacturerWarranty = '2y' where ID = " & Ids(1))
            ' The third column holds the task text that the preview test reads from
            ' DataGridView2's cell 2.
            Query("insert into workbook values (1, '1/2/2022', 'Polish" & Tag & "', '7', '" & Ids(1) & "')")
            ' The second column "Drawers" is what the preview test reads from DataGridView3's cell
            ' 1.
            Query("insert into userfields values ('" & Ids(1) & "', 'Drawers', '3', '', '', '', '')")
            ' CreateDirectory does nothing if the notes folder already exists.
            Directory.CreateDirectory(Path.Combine(DataFolder(), "notes"))
            ' The notes file is found by asset name, and its RTF body carries "Oak" plus Tag,
            ' which the preview's notes box must contain.
            File.WriteAllText(Path.Combine(DataFolder(), "notes", "Desk" & Tag & ".rtf"), "{\rtf1 Oak" & Tag & "}")
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            ' One statement removes all three rows, for example "ID in (12,13,14)".
            Query("delete from assets where ID in (" & String.Join(",", Ids) & ")")
        End Sub
    End Class

    ''' <summary>
    ''' The same Data instance is passed by xUnit to every test of this class, so its assets are
    ''' made only once.
    ''' </summary>
    Private ReadOnly made As Data

    Public Sub New(ByVal data As Data)
        made = data
    End Sub

    ' Raises a control's event as Windows Forms does for the mouse or keyboard (its protected On... method).
    Private Shared Sub Raise(ByVal target As Object, ByVal method As String, ByVal args As EventArgs)
        ' The method is looked up by the exact runtime type of args, so a MouseEventArgs finds
        ' OnMouseDown(MouseEventArgs); if no protected overload takes that type, GetMethod returns
        ' Nothing and Invoke fails.
        target.GetType().GetMethod(method, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic, Nothing, {args.GetType()}, Nothing).Invoke(target, {args})
    End Sub

    Private Shared Function Mouse(Optional ByVal clicks As Integer = 1) As MouseEventArgs
        ' Left button with the given click count, at point (1,1), with no wheel movement; Mouse(2)
        ' stands for a double click.
        Return New MouseEventArgs(MouseButtons.Left, clicks, 1, 1, 0)
    End Function

    ' The main window's assets tab showing the made location's assets (a click on its node).
    Private Function Browse() As ZenleLia.Form1
        Dim main As ZenleLia.Form1 = MainWindow()
        ' The tab is switched before the node click, so the grid is filled on the tab that shows
        ' it.
        main.TabControl1.SelectedIndex = 1
        ClickNode(Locations.FindNode(main.TreeView1, made.Place))
        Return main
    End Function

    ' The grid's column of asset names, top to bottom.
    Private Shared Function Names(ByVal main As ZenleLia.Form1) As String()
        ' Column 3 holds the asset name, and rows are read in display order, so the sort tests
        ' compare order as well as membership.
        Return main.DataGridView1.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(3).Value)).ToArray()
    End Function

    <Fact>
    Public Sub StartPageShowsNewestAssetsAndLastVendors()
        Dim main As ZenleLia.Form1 = MainWindow()
        ' The newest assets come first: Box was added last, so it leads and Chair trails.
        Assert.Equal({"Box", "Desk", "Chair"}.Select(Function(n) n & made.Tag), {main.Label20.Text, main.Label24.Text, main.Label26.Text})
        ' The date label shows today, because the assets were made during this run.
        Assert.Equal(Today.ToShortDateString(), main.Label21.Text)
        Assert.Equal({"Box", "Desk", "Chair"}.Select(Function(n) "Shop" & n & made.Tag), {main.Label23.Text, main.Label30.Text, main.Label32.Text})
    End Sub

    <Fact>
    Public Sub TreeShowsLocationsWithIconsAndListsTheClickedNodesAssets()
        Dim main As ZenleLia.Form1 = Browse()
        ' In the location view the tree has exactly two roots.
        Assert.Equal({"Locations", "Trash"}, main.TreeView1.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
        ' The 6 matches icon:=6 given when the fixture made the location.
        Assert.Equal(6, Locations.FindNode(main.TreeView1, made.Place).ImageIndex)
        ' The title is the node text followed by its asset count in parentheses.
        Assert.Equal(made.Tag & " (3)", main.lblTitle1.Text)
        Assert.Equal({"Box", "Desk", "Chair"}.Select(Function(n) n & made.Tag), Names(main))
        ClickNode(main.TreeView1.Nodes(0))
        ' The root node lists every asset in the database, so the expected count is read from the
        ' database rather than fixed at 3.
        Assert.Equal("All Assets (" & AssetCount() & ")", main.lblTitle1.Text)
    End Sub

    Private Shared Function AssetCount() As Integer
        ' The first column of the first row holds the count.
        Return CInt(Query("select count(*) from assets")(0)(0))
    End Function

    <Fact>
    Public Sub PreviewPaneShowsTheRowMovesThroughRowsAndToggles()
        Dim main As ZenleLia.Form1 = Browse()
        ' PictureBox11 steps to the next row: from Box in row 0 to Desk in row 1, whose fields are
        ' all filled by the fixture.
        Raise(main.PictureBox11, "OnMouseDown", Mouse())
        Assert.Equal("Desk" & made.Tag, main.txtAssetname.Text)
        ' Location shows as Tag, 180 and 900 come from the fixture's update query, and 2y is the
        ' warranty.
        Assert.Equal({"150", "Tables" & made.Tag, made.Tag, "ShopDesk" & made.Tag, "180", "900", "2y"}, {main.txtPurchaseprice.Text, main.cmbCategory.Text, main.TextBox1.Text, main.cmbPurchasedfrom.Text, main.txtCosttoreplace.Text, main.TextBox4.Text, main.TextBox3.Text})
        ' Only the date part is compared, because the picker also carries a time.
        Assert.Equal(New Date(2021, 3, 4), main.txtDatesold.Value.Date)
        Assert.Equal("Polish" & made.Tag, main.DataGridView2.Rows(0).Cells(2).Value)
        Assert.Equal("Drawers", main.DataGridView3.Rows(0).Cells(1).Value)
        Assert.Contains("Oak" & made.Tag, main.txtnotes.Text)
        ' Only one image key is present, as the Desk has one photo.
        Assert.Equal({"pic1"}, main.ImageList4.Images.Keys.Cast(Of String))
        Raise(main.PictureBox10, "OnMouseDown", Mouse())
        ' Two steps back from Desk: the first reaches Box in row 0 and the second stays there, so
        ' moving never goes past the first row.
        Raise(main.PictureBox10, "OnMouseDown", Mouse())
        Assert.Equal("Box" & made.Tag, main.txtAssetname.Text)

        ' Each click flips Panel2's visibility and the button's caption between Hide and Show.
        main.Button1.PerformClick()
        Assert.True(main.SplitContainer1.Panel2.Visible)
        Assert.Equal("Hide Preview Pane", main.Button1.Text)
        main.Button1.PerformClick()
        Assert.False(main.SplitContainer1.Panel2.Visible)
        Assert.Equal("Show Preview Pane", main.Button1.Text)
    End Sub

    <Fact>
    Public Sub PhotoStripShowsPhotosAndOpensTheViewer()
        Dim main As ZenleLia.Form1 = Browse()
        ' A click on Label45 fills the photo strip for the current row; each asset has one photo,
        ' so one item is expected.
        Raise(main.Label45, "OnMouseClick", Mouse())
        Assert.Equal(1, main.ListView1.Items.Count)
        main.ListView1.Items(0).Selected = True
        ' A double click on the selected item opens the viewer, and the 40×30 size proves it shows
        ' the fixture's bitmap.
        Raise(main.ListView1, "OnMouseDoubleClick", Mouse(2))
        Assert.True(Forms.PictureViewer.Visible)
        Assert.Equal(New Size(40, 30), Forms.PictureViewer.PictureBox1.BackgroundImage.Size)
        ' The viewer is closed so later tests do not find it still open.
        Forms.PictureViewer.Close()
    End Sub

    <Fact>
    Public Sub MissingPhotoFileShowsThePlaceholder()
        Dim main As ZenleLia.Form1 = Browse()
        ' The program's copy in its images folder has the same file name as the temporary photo.
        File.Delete(Path.Combine(ZenleLia.My.Settings.imagesFolder, "Box" & made.Tag & ".png"))
        main.fillListview()
        ' With the file gone, the strip still lists the photo, but under the "Blank" placeholder
        ' key.
        Assert.Equal({"Blank"}, main.ImageList4.Images.Keys.Cast(Of String))
        Assert.Equal(1, main.ListView1.Items.Count)
    End Sub

    <Fact>
    Public Sub EmptyLocationOrEdgeRowsLeaveThePreviewBlankOrUnmoved()
        Dim main As ZenleLia.Form1 = Browse()
        ' Previous from the first row leaves the preview on Box.
        Raise(main.PictureBox10, "OnMouseDown", Mouse())
        Assert.Equal("Box" & made.Tag, main.txtAssetname.Text)
        ' A fresh location with no assets, made with the default parent and icon.
        ClickNode(Locations.FindNode(main.TreeView1, AddLocation("Empty" & made.Tag)))
        Assert.Equal(0, main.DataGridView1.Rows.Count)
        Assert.Equal("", main.txtAssetname.Text)
        ' For an empty location the title is blank, not "(0)".
        Assert.Equal("", main.lblTitle1.Text)
    End Sub

    <Fact>
    Public Sub SearchFindsByEachFieldAndClearReloads()
        Dim main As ZenleLia.Form1 = MainWindow()
        ' The search box is expected to be 180 pixels wide.
        Assert.Equal(180, main.ToolStripButton4.Bounds.Width)
        ' Each entry is the menu item that picks the search field, the text typed, and the
        ' expected names in display order before Tag is appended. The location search by Tag finds
        ' all three assets, and Seats finds two.
        Dim searches = {({main.ByIDToolStripMenuItem, made.Ids(1).ToString(), "Desk"}),
                        ({main.ByAssetNameToolStripMenuItem, "Chair" & made.Tag, "Chair"}),
                        ({main.ByLocationToolStripMenuItem, made.Tag, "Box Desk Chair"}),
                        ({main.ByCategoryToolStripMenuItem1, "Seats" & made.Tag, "Box Chair"}),
                        ({main.ByVendorToolStripMenuItem1, "ShopBox" & made.Tag, "Box"})}
        For Each s In searches
            CType(s(0), ToolStripMenuItem).PerformClick()
            main.ToolStripButton4.Text = CStr(s(1))
            Raise(main.ToolStripButton4.TextBox, "OnKeyDown", New KeyEventArgs(Keys.Enter))
            ' Only Tag-suffixed names are compared, as other assets in the shared database may
            ' also match, for example another id that contains the Desk's id.
            Assert.Equal(CStr(s(2)).Split(" "c).Select(Function(n) n & made.Tag), Names(main).Where(Function(n) n.EndsWith(made.Tag)))
            ' The title counts every listed row, including any rows from other data.
            Assert.Equal("Search Results (" & main.DataGridView1.Rows.Count & ")", main.lblTitle1.Text)
        Next
        ' The split button searches too; an empty search lists every asset.
        main.ToolStripButton4.Text = ""
        ' PerformButtonClick fires the split button's main part, not its drop-down.
        main.ToolStripSplitButton1.PerformButtonClick()
        Assert.Equal("Search Results (" & AssetCount() & ")", main.lblTitle1.Text)

        main.ToolStripButton4.Text = "Chair" & made.Tag
        ' ToolStripButton8 empties the search text and returns to the normal listing.
        main.ToolStripButton8.PerformClick()
        Assert.Equal("", main.ToolStripButton4.Text)
        Assert.DoesNotContain("Search Results", main.lblTitle1.Text)
    End Sub

    <Fact>
    Public Sub SortByIdNameAndPurchaseDate()
        Dim main As ZenleLia.Form1 = Browse()
        ' The first pair sorts by ID, where ascending is creation order and descending its
        ' reverse. The second pair sorts alphabetically by name.
        Dim sorts = {({main.AcendingToolStripMenuItem, "Chair Desk Box"}), ({main.DecendingToolStripMenuItem, "Box Desk Chair"}),
                     ({main.AcendingToolStripMenuItem1, "Box Chair Desk"}), ({main.DescendingToolStripMenuItem, "Desk Chair Box"})}
        For Each s In sorts
            CType(s(0), ToolStripMenuItem).PerformClick()
            Assert.Equal(CStr(s(1)).Split(" "c).Select(Function(n) n & made.Tag), Names(main))
        Next
        ' For the purchase-date items the grid's sort state is checked instead of names: column 4
        ' and the direction, with the SortOrder enum cast to Integer.
        For Each s In {({main.AcendingToolStripMenuItem2, SortOrder.Ascending}), ({main.DescendingToolStripMenuItem1, SortOrder.Descending})}
            CType(s(0), ToolStripMenuItem).PerformClick()
            Assert.Equal({4, CInt(s(1))}, {main.DataGridView1.SortedColumn.Index, CInt(main.DataGridView1.SortOrder)})
        Next
    End Sub

    <Fact>
    Public Sub ViewsRegroupTheTreeAndChoicesAreKept()
        Dim main As ZenleLia.Form1 = Browse()
        ' A location deleted to Trash gives the Trash folder a subfolder.
        main.TreeView1.SelectedNode = Locations.FindNode(main.TreeView1, AddLocation("Old" & made.Tag))
        ' The confirmation is answered Yes, which moves the location to Trash.
        Dialogs.Answering(AddressOf main.DeleteContainerToolStripMenuItem.PerformClick, DialogResult.Yes)
        ' Finally switches back to the location view even when an assertion fails, since the view
        ' choice is kept in the settings that other tests start from.
        Try
            main.CategoryToolStripMenuItem.PerformClick()
            ' The category view has a single root.
            Assert.Equal("Categories", main.TreeView1.Nodes.Cast(Of TreeNode).Single().Text)
            ClickNode(Locations.FindNode(main.TreeView1, "Categories\Seats" & made.Tag))
            Assert.Equal({"Box", "Chair"}.Select(Function(n) n & made.Tag), Names(main))
            main.VendorToolStripMenuItem.PerformClick()
            Assert.NotNull(Locations.FindNode(main.TreeView1, "Vendors\ShopDesk" & made.Tag))
            ' A new settings object reads the stored value, showing the vendor view choice was
            ' kept.
            Assert.Equal("Vendor", New ZenleLia.My.MySettings().viewby)
        Finally
            main.LocationToolStripMenuItem.PerformClick()
        End Try
        ' Back in the location view, Trash now holds the deleted location.
        Assert.NotNull(Locations.FindNode(main.TreeView1, "Trash\Old" & made.Tag))

        main.SmallIconsToolStripMenuItem.PerformClick()
        Assert.True(main.DataGridView1.ColumnHeadersVisible)
        main.LessDetailsToolStripMenuItem.PerformClick()
        ' Less Details hides the column headers; More Details below shows them again.
        Assert.False(main.DataGridView1.ColumnHeadersVisible)
        main.MoreDetailsToolStripMenuItem.PerformClick()
        ' The dialog is preset to Khaki and answered OK, so each of the three menu items applies
        ' Khaki to row, alternating-row and selection colour.
        main.ColorDialog1.Color = Color.Khaki
        For Each item In {main.RowBackcolorToolStripMenuItem, main.AlternatingRowToolStripMenuItem, main.HighlightRowColorToolStripMenuItem}
            Dialogs.Answering(AddressOf item.PerformClick, other:=Sub(f) f.DialogResult = DialogResult.OK)
        Next
        ' The grid is reloaded so it has rows whose height can be compared.
        Browse()
        main.FontDialog1.Font = New Font(FontFamily.GenericSerif, 14)
        Dialogs.Answering(AddressOf main.GridFontSizeToolStripMenuItem.PerformClick, other:=Sub(f) f.DialogResult = DialogResult.OK)
        Dim kept As New ZenleLia.My.MySettings()
        ' The kept row height must equal the height the grid actually gave its first row at 14
        ' points.
        Assert.Equal({"small", "14", main.DataGridView1.Rows(0).Height.ToString()}, {kept.iconView, CInt(kept.datagridfont.Size).ToString(), kept.rowheight.ToString()})

        ' After a restart the window comes back with the kept choices.
        main.Close()
        ' Browse gets the main window again after the close, so the checks below see the kept
        ' choices.
        main = Browse()
        Assert.True(main.LocationToolStripMenuItem.Checked AndAlso main.DataGridView1.ColumnHeadersVisible)
        ' Colours are compared by ToArgb, as Color equality also compares names and a named Khaki
        ' would not equal the same colour loaded from settings.
        Assert.Equal({Color.Khaki.ToArgb(), Color.Khaki.ToArgb(), Color.Khaki.ToArgb(), 14}, {main.DataGridView1.RowsDefaultCellStyle.BackColor.ToArgb(), main.DataGridView1.AlternatingRowsDefaultCellStyle.BackColor.ToArgb(), main.DataGridView1.RowsDefaultCellStyle.SelectionBackColor.ToArgb(), CInt(main.DataGridView1.RowsDefaultCellStyle.Font.Size)})

        ' With no rows in the grid a new font is kept all the same, and so is the row height.
        ClickNode(Locations.FindNode(main.TreeView1, AddLocation("Bare" & made.Tag)))
        main.FontDialog1.Font = New Font(FontFamily.GenericSerif, 12)
        ' With an empty grid the new font is still saved, and kept.rowheight still holds the value
        ' read at the earlier check, so the row height must be unchanged.
        Dialogs.Answering(AddressOf main.GridFontSizeToolStripMenuItem.PerformClick, other:=Sub(f) f.DialogResult = DialogResult.OK)
        Assert.Equal({12, kept.rowheight}, {CInt(New ZenleLia.My.MySettings().datagridfont.Size), New ZenleLia.My.MySettings().rowheight})
    End Sub

    <Fact>
    Public Sub TreeComesBackAfterTheSettingsAreSavedAndReloaded()
        Dim main As ZenleLia.Form1 = MainWindow()
        ' The settings make a full save and reload round trip before a new window opens.
        ZenleLia.My.Settings.Save()
        ZenleLia.My.Settings.Reload()
        main.Close()
        main = Browse()
        Assert.Equal({"Locations", "Trash"}, main.TreeView1.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
        ' The location view and the newest-first order survive the reload.
        Assert.Equal({"Box", "Desk", "Chair"}.Select(Function(n) n & made.Tag), Names(main))
    End Sub

    <Fact>
    Public Sub SummaryTotalsTheListedAssets()
        Dim main As ZenleLia.Form1 = Browse()
        ' Tab 2 is the summary, which fills later; Pump waits until Label59 has its "Location:"
        ' text.
        main.TabControl1.SelectedIndex = 2
        Assert.True(Pump(Function() main.Label59.Text.StartsWith("Location:")))
        ' 175 = 20 + 150 + 5 purchase prices; 180 and 900 are the Desk's replacement cost and
        ' coverage; 3 is the count; the Desk at 150 is named with its price.
        Assert.Equal({FormatCurrency(175, 2), FormatCurrency(180, 2), FormatCurrency(900, 2), "3", "Desk" & made.Tag, FormatCurrency(150, 2)},
                     {main.Label51.Text, main.Label65.Text, main.Label61.Text, main.Label79.Text, main.Label54.Text, main.Label80.Text})
        Assert.Equal(New Size(40, 30), main.PictureBox1.BackgroundImage.Size)
        ' The assets tab is selected again so later tests start from it.
        main.TabControl1.SelectedIndex = 1
    End Sub

    <Fact>
    Public Sub HelpCreditsAndContactOpenFromTheHelpMenu()
        Dim main As ZenleLia.Form1 = MainWindow()
        main.HelpContentsToolStripMenuItem.PerformClick()
        main.CreditsToolStripMenuItem.PerformClick()
        main.ContactToolStripMenuItem.PerformClick()
        ' The three help-menu items each open their own window, and all stay open together.
        Assert.True(Forms.Help.Visible AndAlso Forms.Credits.Visible AndAlso Forms.EmailForm.Visible)
        Forms.EmailForm.txtSubject.Text = "Hello"
        ' Mono finds no program for a mailto: link here, so the window says where to write instead.
        Dialogs.Messages.Clear()
        Dialogs.Answering(AddressOf Forms.EmailForm.Button1.PerformClick)
        Assert.StartsWith("No mail program could be opened", Dialogs.Messages.Single())
        Forms.Help.Close()
        Forms.Credits.Close()
    End Sub

    <Fact>
    Public Sub ExitAsksWhileEditAssetHasChangesThenEndsTheProgram()
        Dim main As ZenleLia.Form1 = Browse()
        ' The login form is kept to check that a declined exit does not dispose it.
        Dim start As ZenleLia.login = Forms.login
        main.ToolStripButton3.PerformClick()
        ' Changing the name gives Edit Asset unsaved changes, which makes exit ask first.
        Forms.editAsset.txtAssetname.Text &= "!"
        main.ExitToolStripMenuItem.PerformClick()
        Assert.True(Forms.AreyouSureForm1.Visible AndAlso main.Visible)
        ' Button2 declines, so neither the main window nor the login form goes away.
        Forms.AreyouSureForm1.Button2.PerformClick()
        Assert.True(main.Visible AndAlso Not start.IsDisposed)
        main.ExitToolStripMenuItem.PerformClick()
        ' Button1 confirms, which hides the main window without showing the login form.
        Forms.AreyouSureForm1.Button1.PerformClick()
        Assert.False(main.Visible OrElse Forms.login.Visible)

        ' A fresh main window with no pending edits closes straight away, again showing no login
        ' form.
        main = MainWindow()
        main.Close()
        Assert.False(main.Visible OrElse Forms.login.Visible)
    End Sub
End Class
