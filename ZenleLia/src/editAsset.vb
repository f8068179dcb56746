Imports System.Data.OleDb

''' <summary>
''' Edit Asset: the fields of the asset selected in the main window's grid, its location in the
''' location tree and its workbook entries. Each field box holds in its Tag the position of its
''' column in the assets table. Save is enabled once something changes.
''' </summary>
Public Class editAsset
    Public strNode As String
    Public rowindex As Integer
    Dim conn As New OleDbConnection
    Dim cmd As New OleDbCommand
    Dim da As New OleDbDataAdapter
    Dim asset As New DataTable

    Private Sub editAsset_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            txtID.Text = Form1.DataGridView1.Rows(Form1.rowindex).Cells(1).Value.ToString
        Catch ex As Exception
            ' No asset is selected in the main window.
            Me.Close()
            Exit Sub
        End Try
        conn.ConnectionString = My.Settings.assetsdbConnectionString
        cmd.Connection = conn
        da.SelectCommand = cmd
        conn.Open()
        fillCombo(cmbCategory, "categories")
        fillCombo(cmbPurchasedfrom, "purchasedFrom")
        cmd.CommandText = "select * from assets where ID like ?"
        cmd.Parameters.Clear()
        cmd.Parameters.AddWithValue("?", txtID.Text)
        da.Fill(asset)
        For Each box As Control In fieldBoxes()
            Try
                box.Text = asset.Rows(0).Item(CInt(box.Tag)).ToString
            Catch ex As Exception
            End Try
            AddHandler box.TextChanged, AddressOf fieldChanged
            If TypeOf box Is DateTimePicker Then AddHandler CType(box, DateTimePicker).ValueChanged, AddressOf fieldChanged
        Next
        cmd.CommandText = "select * from workbook where assetID like ? order by id desc"
        Dim workbook As New DataTable
        da.Fill(workbook)
        conn.Close()
        DataGridView1.DataSource = workbook
        addWorkbookTotals()

        strNode = asset.Rows(0).Item(11).ToString
        ' Another window may have filled the tree of this window already, before it was shown.
        TreeView1.Nodes.Clear()
        filltreeview()
        customlistviewicons()
        Button1.Enabled = False
    End Sub

    Private Sub fillCombo(ByVal combo As ComboBox, ByVal table As String)
        Dim names As New DataTable
        cmd.CommandText = "select * from " & table
        da.Fill(names)
        For Each row As DataRow In names.Rows
            combo.Items.Add(row.Item(0).ToString)
        Next
    End Sub

    Private Function fieldBoxes() As List(Of Control)
        Dim boxes As New List(Of Control)
        For Each box As Control In TabPage1.Controls.Cast(Of Control).Concat(TabPage2.Controls.Cast(Of Control))
            If box.Tag IsNot Nothing Then boxes.Add(box)
        Next
        Return boxes
    End Function

    Private Sub fieldChanged(ByVal sender As Object, ByVal e As EventArgs)
        Button1.Enabled = True
    End Sub

    ''' <summary>
    ''' The location tree is the one Add Asset builds (the folders under Locations and Trash with
    ''' their stored icons); the asset's location is selected in it.
    ''' </summary>
    Public Sub filltreeview()
        NewAsset.TreeView1.Nodes.Clear()
        NewAsset.filltreeview()
        For Each node As TreeNode In NewAsset.TreeView1.Nodes
            TreeView1.Nodes.Add(CType(node.Clone(), TreeNode))
        Next
        selectNode(TreeView1.Nodes)
    End Sub

    Private Sub selectNode(ByVal nodes As TreeNodeCollection)
        For Each node As TreeNode In nodes
            If node.Text = strNode Then TreeView1.SelectedNode = node
            selectNode(node.Nodes)
        Next
    End Sub

    ''' <summary>
    ''' The tree shows the main window's location icons: the stock ones, then the custom ones.
    ''' </summary>
    Public Sub customlistviewicons()
        Form1.customlistviewicons()
        TreeView1.ImageList = Form1.ImageList1
    End Sub

    Private Sub TreeView1_NodeMouseClick(ByVal sender As Object, ByVal e As TreeNodeMouseClickEventArgs) Handles TreeView1.NodeMouseClick
        TreeView1.SelectedNode = e.Node
        strNode = e.Node.Text
        Button1.Enabled = True
    End Sub

    Private Sub NewLocationToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles NewLocationToolStripMenuItem.Click
        NewLocation.Show()
        My.Settings.focusedWindow = "editAsset"
    End Sub

    Private Sub RenameLocationToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles RenameLocationToolStripMenuItem.Click
        ' The root node "Locations" cannot be renamed.
        If strNode <> "Locations" Then
            RenameEditAssetLocation.Show()
        End If
    End Sub

    Private Sub DataGridView1_RowEnter(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DataGridView1.RowEnter
        rowindex = e.RowIndex
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        addtoWorkbook.Show()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        editWorkbook.Show()
    End Sub

    ''' <summary>
    ''' Shows the sum of the workbook's cost column; costs that are not numbers count as 0.
    ''' </summary>
    Public Sub addWorkbookTotals()
        Dim total, cost As Double
        For Each row As DataGridViewRow In DataGridView1.Rows
            If Double.TryParse(Convert.ToString(row.Cells(3).Value), cost) Then total += cost
        Next
        lblTotal.Text = FormatCurrency(total, 2)
    End Sub

    ''' <summary>
    ''' Writes every field, the location and its parent to the asset's row, then reloads the main
    ''' window's grid and preview. As in Add Asset, Locations and Trash can not hold an asset.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If strNode = "Locations" Or strNode = "Trash" Then
            MessageBox.Show("You can not add an asset to this container. Please select another container.")
            Exit Sub
        End If
        Dim treeParent As String = asset.Rows(0).Item(16).ToString
        Try
            treeParent = TreeView1.SelectedNode.Parent.Text
        Catch ex As Exception
        End Try
        Dim columns As String = "location = ?, parentNode = ?"
        cmd.Parameters.Clear()
        cmd.Parameters.AddWithValue("?", strNode)
        cmd.Parameters.AddWithValue("?", treeParent)
        For Each box As Control In fieldBoxes()
            columns &= ", " & asset.Columns(CInt(box.Tag)).ColumnName & " = ?"
            cmd.Parameters.AddWithValue("?", box.Text)
        Next
        cmd.Parameters.AddWithValue("?", txtID.Text)
        cmd.CommandText = "update assets set " & columns & " where ID like ?"
        conn.Open()
        cmd.ExecuteNonQuery()
        conn.Close()
        Button1.Enabled = False
        Form1.fillgridview()
        Form1.fillPreviewPane()
        Me.Close()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Me.Close()
    End Sub
End Class
