' Test data maker: locations made through ZenleLia's own New Location window, as a user makes them.
Friend Module Locations

    ' The node at a path such as "Locations\Kitchen" in a tree, or Nothing.
    Public Function FindNode(ByVal tree As TreeView, ByVal nodePath As String) As TreeNode
        Dim nodes As TreeNodeCollection = tree.Nodes
        Dim found As TreeNode = Nothing
        For Each part As String In nodePath.Split("\"c)
            found = nodes.Cast(Of TreeNode)().FirstOrDefault(Function(n) n.Text = part)
            If found Is Nothing Then Return Nothing
            nodes = found.Nodes
        Next
        Return found
    End Function

    ' The folder on disk of a node path such as "Locations\Kitchen".
    Public Function Folder(ByVal nodePath As String) As String
        Return Path.Combine(DataFolder(), nodePath.Replace("\", "/"))
    End Function

    ' New Location opened by the given menu item: the name, the icon at that place of its list, then OK.
    Public Sub NewLocationWindow(ByVal opener As ToolStripItem, ByVal name As String, ByVal icon As Integer)
        opener.PerformClick()
        Pump(Function() Forms.NewLocation.Visible)
        Forms.NewLocation.TextBox1.Text = name
        Forms.NewLocation.ListView1.Items(icon).Selected = True
        Dialogs.Answering(AddressOf Forms.NewLocation.Button1.PerformClick)
    End Sub

    ' Creates the location name under parent (a node path of the main window's tree) with the given
    ' icon through the tree menu's New Location. Returns the new node's path once its folder and node exist.
    Public Function AddLocation(ByVal name As String, Optional ByVal parent As String = "Locations", Optional ByVal icon As Integer = 5) As String
        Dim main As ZenleLia.Form1 = MainWindow()
        main.TreeView1.SelectedNode = FindNode(main.TreeView1, parent)
        NewLocationWindow(main.NewContainerToolStripMenuItem, name, icon)
        Dim nodePath As String = parent & "\" & name
        Pump(Function() Directory.Exists(Folder(nodePath)) AndAlso FindNode(main.TreeView1, nodePath) IsNot Nothing)
        Return nodePath
    End Function
End Module
