' These handlers on the main form refresh summary labels after a background job, sort the asset
' grid, switch how the tree groups assets, and print every asset. The completion handler copies
' strings and totals left in form-level fields into labels. It then reads cells of the grid row at
' rowindex to show the value for the grouping held in My.Settings.viewby. Sorting and grouping
' both rely on fixed column indices, so moving grid columns changes which field is used. Printing
' loads all asset rows into printalldataset and resets the paging counters before calling
' PrintDocument2.Print.
Imports System.Drawing.Printing
Imports System.Data.OleDb
Imports System.ComponentModel

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes its figures from form-level fields such as strQuantity, dblMostExpensive and
    ''' totalValue rather than from e.Result.
    ''' </summary>
    Private Sub BackgroundWorker2_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker2.RunWorkerCompleted
        Label54.Text = ""
        Label80.Text = ""
        Label51.Text = ""
        Label52.Text = ""

        Label65.Text = ""
        Label61.Text = ""
        Label56.Text = ""
        Label67.Text = ""
        Label63.Text = ""
        Label72.Text = ""
        Label74.Text = ""

        Label56.Text = strQuantity
        Label74.Text = strReplacecost
        Label72.Text = strPurchasedate
        Label67.Text = strDateadded
        Label63.Text = strInsurance
        Label54.Text = strMostExpensive
        ' FormatCurrency with two digits follows the current culture, so 1234.5 shows as $1,234.50
        ' under en-US.
        Label80.Text = FormatCurrency(dblMostExpensive, 2)
        Label65.Text = FormatCurrency(totalReplacecost, 2)
        Label61.Text = FormatCurrency(totalInsuranceCoverage, 2)
        Label51.Text = FormatCurrency(totalValue, 2)
        Label79.Text = CStr(totalCount)

        Label59.Text = ""
        Dim b, c, d, f As String
        ' Each cell read is wrapped in Try, so a rowindex outside the grid or a missing column
        ' gives an empty string instead of an exception. Location reads cell 12, Category reads
        ' cell 18 and Vendor reads cell 6.
        Try
            d = CStr(DataGridView1.Rows(rowindex).Cells(18).Value)
        Catch ex As Exception
            d = ""
        End Try

        Try
            c = CStr(DataGridView1.Rows(rowindex).Cells(12).Value)
        Catch ex As Exception
            c = ""
        End Try

        Try
            f = CStr(DataGridView1.Rows(rowindex).Cells(6).Value)
        Catch ex As Exception
            f = ""
        End Try

        Try
            b = CStr(DataGridView1.Rows(rowindex).Cells(18).Value)
        Catch ex As Exception
            b = ""
        End Try

        ' If viewby matches none of the three values, Label59 keeps the empty text set above.
        If My.Settings.viewby = "Location" Then
            Label59.Text = "Location:  " & c
        End If
        If My.Settings.viewby = "Category" Then
            Label59.Text = "Category:  " & b
        End If
        If My.Settings.viewby = "Vendor" Then
            Label59.Text = "Vendor:  " & f
        End If
    End Sub

    ''' <summary>
    ''' Maps the searchby text to a fixed column and sorts in the sortmode direction. For example,
    ''' "Date Added" sorts by column 31. Any text not listed leaves the grid order unchanged.
    ''' </summary>
    Public Sub sortDatagrid()
        If searchby = "ID" Then
            DataGridView1.Sort(DataGridView1.Columns(1), sortmode)
        End If
        If searchby = "Asset Name" Then
            DataGridView1.Sort(DataGridView1.Columns(3), sortmode)
        End If
        If searchby = "Date Added" Then
            DataGridView1.Sort(DataGridView1.Columns(31), sortmode)
        End If
        If searchby = "Purchase Date" Then
            DataGridView1.Sort(DataGridView1.Columns(4), sortmode)
        End If
        If searchby = "Purchase Price" Then
            DataGridView1.Sort(DataGridView1.Columns(5), sortmode)
        End If

    End Sub
    Private Sub ToolStripButton12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton12.Click
        newCategory.Show()
    End Sub

    ''' <summary>
    ''' Column 1 is the same column that sortDatagrid uses for "ID".
    ''' </summary>
    Private Sub AcendingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AcendingToolStripMenuItem.Click
        DataGridView1.Sort(DataGridView1.Columns(1), System.ComponentModel.ListSortDirection.Ascending)
    End Sub

    Private Sub LocationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LocationToolStripMenuItem.Click
        ' Saving at once keeps the chosen grouping across restarts.
        My.Settings.viewby = "Location"
        My.Settings.Save()
        Try
            CategoryToolStripMenuItem.Checked = False
            VendorToolStripMenuItem.Checked = False
            LocationToolStripMenuItem.Checked = True
        Catch ex As Exception

        End Try

        ' Clearing first means filltreeview builds the new grouping on an empty tree.
        TreeView1.Nodes.Clear()
        filltreeview()

        Try
            TreeView1.ExpandAll()
        Catch ex As Exception

        End Try


        Label48.Text = "Summary by Location"
    End Sub
    Private Sub CategoryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CategoryToolStripMenuItem.Click
        ' Same sequence as the Location handler: save the mode, update the checks, then rebuild
        ' and expand the tree.
        My.Settings.viewby = "Category"
        My.Settings.Save()
        Try
            LocationToolStripMenuItem.Checked = False
            VendorToolStripMenuItem.Checked = False
            CategoryToolStripMenuItem.Checked = True
        Catch ex As Exception

        End Try


        TreeView1.Nodes.Clear()
        filltreeview()
        Try
            TreeView1.ExpandAll()
        Catch ex As Exception

        End Try
        Label48.Text = "Summary by Category"
    End Sub
    Private Sub DecendingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DecendingToolStripMenuItem.Click
        DataGridView1.Sort(DataGridView1.Columns(1), System.ComponentModel.ListSortDirection.Descending)
    End Sub

    ''' <summary>
    ''' Column 3 matches the "Asset Name" mapping in sortDatagrid.
    ''' </summary>
    Private Sub AcendingToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AcendingToolStripMenuItem1.Click
        DataGridView1.Sort(DataGridView1.Columns(3), System.ComponentModel.ListSortDirection.Ascending)
    End Sub

    Private Sub DescendingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DescendingToolStripMenuItem.Click
        DataGridView1.Sort(DataGridView1.Columns(3), System.ComponentModel.ListSortDirection.Descending)
    End Sub

    ''' <summary>
    ''' Column 4 matches the "Purchase Date" mapping in sortDatagrid.
    ''' </summary>
    Private Sub AcendingToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AcendingToolStripMenuItem2.Click
        DataGridView1.Sort(DataGridView1.Columns(4), System.ComponentModel.ListSortDirection.Ascending)
    End Sub

    Private Sub DescendingToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DescendingToolStripMenuItem1.Click
        DataGridView1.Sort(DataGridView1.Columns(4), System.ComponentModel.ListSortDirection.Descending)
    End Sub

    Private Sub ToolStripSplitButton1_ButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripSplitButton1.ButtonClick
        filterGridview()
    End Sub

    Private Sub ToolStripButton13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton13.Click
        addVendor.Show()
    End Sub

    ''' <summary>
    ''' The print counters start at zero for each job, so a second print does not continue from
    ''' where the first one stopped.
    ''' </summary>
    Private Sub AssetListingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AssetListingToolStripMenuItem.Click
        Dim PrintDialog1 As New System.Windows.Forms.PrintDialog()
        rowpos = 0
        ycount = 0
        page = 0

        If PrintDialog1.ShowDialog = DialogResult.OK Then
            sConn = My.Settings.assetsdbConnectionString
            conn.ConnectionString = sConn
            cmd.Connection = conn
            cmd.CommandType = CommandType.Text
            cmd.CommandText = "select * from assets order by ID desc"
            da.SelectCommand = cmd
            Try
                ' Tables.Add throws if an "assets" table already exists, so a repeated print
                ' swallows the error and reuses the existing table.
                printalldataset.Tables.Add("assets")
            Catch ex As Exception

            End Try

            ' Clearing stops Fill from adding the rows a second time on top of the previous job's
            ' data.
            printalldataset.Tables("assets").Clear()
            conn.Open()
            Try
                da.SelectCommand.ExecuteNonQuery()
                da.Fill(printalldataset.Tables("assets"))
            Finally
                ' Finally closes the shared connection even when the query or Fill throws.
                conn.Close()
            End Try
            ' Both pagecount and maxpage are set to the number of rows, not to a page count.
            pagecount = printalldataset.Tables("assets").Rows.Count
            maxpage = pagecount
            PrintDocument2.DefaultPageSettings.Margins.Right = 20000
            ' Uses the printer the user picked in the dialog instead of the document's default
            ' printer.
            PrintDocument2.PrinterSettings = PrintDialog1.PrinterSettings

            PrintDocument2.Print()
        End If

    End Sub
End Class
