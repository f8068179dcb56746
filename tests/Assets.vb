' Test helper: adds assets through ZenleLia's own Add Asset window (NewAsset), as a user would.
Friend Module Assets

    ' A click on node (selects it and raises NodeMouseClick, as the mouse does).
    Public Sub ClickNode(ByVal node As TreeNode, Optional ByVal button As MouseButtons = MouseButtons.Left)
        node.TreeView.SelectedNode = node
        Dim onClick = GetType(TreeView).GetMethod("OnNodeMouseClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        onClick.Invoke(node.TreeView, {New TreeNodeMouseClickEventArgs(node, button, 1, 0, 0)})
    End Sub

    ' Answers an open-file dialog (the form Mono shows for it) with the given files.
    Public Sub ChooseFiles(ByVal dialog As Form, ByVal ParamArray files() As String)
        Dim all = New List(Of Control)
        Dim walk As Action(Of Control) = Sub(c)
                                              all.Add(c)
                                              For Each child As Control In c.Controls
                                                  walk(child)
                                              Next
                                          End Sub
        walk(dialog)
        Dim name As ComboBox = all.OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown AndAlso c.GetType() Is GetType(ComboBox))
        name.Text = If(files.Length = 1, files(0), String.Join(" ", files.Select(Function(f) """" & f & """")))
        ' Mono's file view draws picture thumbnails on a thread that waits for this one while it holds a
        ' lock that Open's own Stop takes: Stop runs first on another thread while the windows work, and
        ' a thumbnail already begun is let finish.
        Dim view As Control = all.First(Function(c) c.GetType().Name = "MWFFileView")
        Dim creator = view.GetType().GetField("thumbCreator", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(view)
        If creator IsNot Nothing Then
            Dim stopping = Threading.Tasks.Task.Run(Sub() creator.GetType().GetMethod("Stop").Invoke(creator, Nothing))
            Pump(Function() stopping.IsCompleted)
            Pump(Function() False, 1)
        End If
        all.OfType(Of Button).First(Function(b) b.Text = "Open" OrElse b.Text = "&Open").PerformClick()
    End Sub

    ' Adds an asset named name in location (a node path as AddLocation returns, e.g. "Locations\Den")
    ' through Add Asset (toolbar button) and returns its ID. The oldest assets make room (MakeRoom).
    Public Function AddAsset(ByVal name As String, ByVal location As String, Optional ByVal category As String = "", Optional ByVal vendor As String = "", Optional ByVal price As String = "", Optional ByVal photo As String = Nothing) As Integer
        Dim main As ZenleLia.Form1 = MainWindow()
        MakeRoom(1)
        Dialogs.Answering(AddressOf main.ToolStripButton1.PerformClick)
        Dim window As ZenleLia.NewAsset = Forms.NewAsset
        Pump(Function() window.Visible)
        ClickNode(FindNode(window.TreeView1, location))
        window.txtAssetname.Text = name
        window.cmbCategory.Text = category
        window.cmbPurchasedfrom.Text = vendor
        If price <> "" Then window.txtPurchaseprice.Text = price
        If photo IsNot Nothing Then
            window.TabControl1.SelectedTab = window.TabPage4
            Dialogs.Answering(AddressOf window.Button5.PerformClick, other:=Sub(f) ChooseFiles(f, photo))
            window.TabControl1.SelectedTab = window.TabPage1
        End If
        Dialogs.Answering(AddressOf window.Button1.PerformClick)
        Return LastID()
    End Function

    ' Shows the assets of the node at nodePath in the main window (a click on the node) and selects the
    ' row of asset id, as a click on it does; returns the row.
    Public Function SelectAsset(ByVal nodePath As String, ByVal id As Integer) As DataGridViewRow
        Dim main As ZenleLia.Form1 = MainWindow()
        ClickNode(FindNode(main.TreeView1, nodePath))
        Dim row As DataGridViewRow = main.DataGridView1.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells(1).Value) = CStr(id))
        main.DataGridView1.ClearSelection()
        main.DataGridView1.CurrentCell = row.Cells(1)
        row.Selected = True
        Return row
    End Function

    ' Enters values into a new row of grid from its second column on, as a user does: entering the
    ' new-row line makes the program number the row (UserAddedRow). Under Mono that entry shows a
    ' second row below the bound one, and the program numbers that one: the values go there (the
    ' blank bound row is then saved too, with asset ID 0).
    Public Sub TypeRow(ByVal grid As DataGridView, ByVal ParamArray values() As String)
        grid.CurrentCell = grid.Rows(grid.NewRowIndex).Cells(1)
        For i = 0 To values.Length - 1
            grid.Rows(grid.NewRowIndex - 1).Cells(i + 1).Value = values(i)
        Next
    End Sub

    ' The program refuses a new asset once 5 exist (no licence key is made, so it runs in demo mode).
    ' So that tests adding assets stay within that limit, the oldest assets (with their attachments,
    ' user fields and workbook rows) are removed from the database file until room rows are free.
    Public Sub MakeRoom(ByVal room As Integer)
        Dim ids = Query("select ID from assets order by ID").Select(Function(r) r(0)).ToList()
        For Each id In ids.Take(ids.Count - (5 - room))
            Query(String.Format("delete from assets where ID = {0}; delete from attachments where id = {0}; delete from userfields where assetID = {0}; delete from workbook where assetID = {0}", id))
        Next
    End Sub

    ' The highest asset ID in the program's database file.
    Public Function LastID() As Integer
        Return CInt(Query("select ifnull(max(ID), 0) from assets")(0)(0))
    End Function

    ' Rows of sql run by sqlite3 on a database file, by default the program's (the file its connection string names).
    Public Function Query(ByVal sql As String, Optional ByVal file As String = Nothing) As String()()
        If file Is Nothing Then file = Text.RegularExpressions.Regex.Match(ZenleLia.My.Settings.assetsdbConnectionString, "Data Source=([^;]*)").Groups(1).Value.Replace("\", "/")
        Dim run As New ProcessStartInfo("sqlite3", String.Format("-batch -separator ""{0}"" -newline ""{1}"" ""{2}"" ""{3}""", ChrW(31), ChrW(30), file, sql.Replace("""", "\""")))
        run.UseShellExecute = False
        run.RedirectStandardOutput = True
        Using p As Process = Process.Start(run)
            Dim text As String = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Return text.Split({ChrW(30)}, StringSplitOptions.RemoveEmptyEntries).Select(Function(r) r.Split(ChrW(31))).ToArray()
        End Using
    End Function
End Module
