' Checks and cleans the asset form's input, and reports whether anything is in the trash. Three
' numeric boxes parse their text on every change and replace rejected input with a single space
' after a message. removeapostrophes and the grid's end-of-edit handler turn each apostrophe into
' a backtick, across the form's text fields and in edited cells. checktrash looks for database
' rows whose location is Trash, then for subfolders of a Trash folder under the user's application
' data. It records the result in the itemintrash setting and in the icon of the second root node
' of TreeView1.
Imports System.Net.Mail
Imports System.Drawing.Drawing2D
Imports System.IO
Imports System.Runtime.InteropServices
Partial Public Class NewAsset
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the connection string, which checktrash reads again from settings on every call.
    ''' </summary>
    Private sConn As String
    ''' <summary>
    ''' The connection, command and adapter are kept for the form's lifetime, and checktrash points
    ''' them at its query again on each call.
    ''' </summary>
    Private conn As New OleDb.OleDbConnection
    Private cmd As New OleDb.OleDbCommand
    Private da As New OleDb.OleDbDataAdapter

    Friend WithEvents txtAssetname As TextBox
    Friend WithEvents cmbCategory As ComboBox
    Friend WithEvents txtQuantity As TextBox
    Friend WithEvents txtCondition As TextBox
    Friend WithEvents txtPurchaseprice As TextBox
    Friend WithEvents txtSerialnum As TextBox
    Friend WithEvents txtModel As TextBox
    Friend WithEvents txtManufacturer As TextBox
    Friend WithEvents txtCosttoreplace As TextBox
    Friend WithEvents txtStatus As TextBox
    Friend WithEvents TreeView1 As TreeView
    Friend WithEvents txtPolicynum As TextBox
    Friend WithEvents txtInsurer As TextBox
    Friend WithEvents txtSoldto As TextBox
    Friend WithEvents txtInvoicenum As TextBox
    Friend WithEvents txtSoldprice As TextBox
    Friend WithEvents txtColor As TextBox
    Friend WithEvents txtDescription As TextBox
    Friend WithEvents txtNummade As TextBox
    Friend WithEvents txtYear As TextBox
    Friend WithEvents txtSize As TextBox
    Friend WithEvents cmbPurchasedfrom As ComboBox

    ''' <summary>
    ''' Mirrors a native structure, so its members must stay in this order: a VB Structure uses
    ''' sequential layout. ByValTStr embeds each string inline as a fixed buffer of 260 or 80
    ''' characters instead of a pointer.
    ''' </summary>
    Private Structure SHFILEINFO
        Dim hIcon As IntPtr

        ' : System.IntPtr icon handle
        Dim iIcon As Integer

        ' : System.Int32 icon index
        Dim dwAttributes As Integer

        ' : SFGAO_ flags
        <MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=260)> Public szDisplayName As String
        <MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=80)> Public szTypeName As String
    End Structure

    ''' <summary>
    ''' Parsing uses the current culture. "12.5" parses and is left alone. "12a" fails and is not
    ''' one of the allowed partial entries, so the message appears and the box is reset.
    ''' </summary>
    Private Sub txtPurchaseprice_TextChanged(sender As Object, e As EventArgs) Handles txtPurchaseprice.TextChanged
        Dim i As Double
        If Double.TryParse(txtPurchaseprice.Text, i) = True Then

        Else
            ' A single space is the value written back below. Setting Text raises this handler
            ' again, and this test keeps that second pass from showing the message twice. An
            ' emptied box, and a minus sign or decimal point that a number starts with (typed after
            ' that space too), pass as well.
            If {"", "-", ".", "-."}.Contains(txtPurchaseprice.Text.Trim()) Then

            Else
                MsgBox("Please enter only numbers.")
                ' Everything typed so far is discarded, not just the bad character: "12a" becomes
                ' a single space.
                txtPurchaseprice.Text = " "
            End If
        End If
    End Sub

    ''' <summary>
    ''' Follows the same accept, allow-partial and reset rules as the purchase price box.
    ''' </summary>
    Private Sub txtCosttoreplace_TextChanged(sender As Object, e As EventArgs) Handles txtCosttoreplace.TextChanged
        Dim i As Double
        If Double.TryParse(txtCosttoreplace.Text, i) = True Then

        Else
            If {"", "-", ".", "-."}.Contains(txtCosttoreplace.Text.Trim()) Then

            Else
                MsgBox("Please enter only numbers.")
                txtCosttoreplace.Text = " "
            End If
        End If
    End Sub

    ''' <summary>
    ''' Follows the same accept, allow-partial and reset rules as the purchase price box.
    ''' </summary>
    Private Sub TextBox4_TextChanged(sender As Object, e As EventArgs) Handles TextBox4.TextChanged
        Dim i As Double
        If Double.TryParse(TextBox4.Text, i) = True Then

        Else
            If {"", "-", ".", "-."}.Contains(TextBox4.Text.Trim()) Then

            Else
                MsgBox("Please enter only numbers.")
                TextBox4.Text = " "
            End If

        End If
    End Sub

    ''' <summary>
    ''' Replaces every apostrophe with a backtick in each listed field, so "O'Brien" becomes
    ''' "O`Brien". Text is assigned only when an apostrophe is present, which avoids raising
    ''' TextChanged on fields that are unchanged.
    ''' </summary>
    Public Sub removeapostrophes()
        If txtDescription.Text.Contains("'") Then
            txtDescription.Text = txtDescription.Text.Replace("'", "`")
        End If
        If txtAssetname.Text.Contains("'") Then
            txtAssetname.Text = txtAssetname.Text.Replace("'", "`")
        End If
        If cmbCategory.Text.Contains("'") Then
            cmbCategory.Text = cmbCategory.Text.Replace("'", "`")
        End If
        If txtInvoicenum.Text.Contains("'") Then
            txtInvoicenum.Text = txtInvoicenum.Text.Replace("'", "`")
        End If
        If cmbPurchasedfrom.Text.Contains("'") Then
            cmbPurchasedfrom.Text = cmbPurchasedfrom.Text.Replace("'", "`")
        End If
        If txtPurchaseprice.Text.Contains("'") Then
            txtPurchaseprice.Text = txtPurchaseprice.Text.Replace("'", "`")
        End If
        If txtCondition.Text.Contains("'") Then
            txtCondition.Text = txtCondition.Text.Replace("'", "`")
        End If
        If txtQuantity.Text.Contains("'") Then
            txtQuantity.Text = txtQuantity.Text.Replace("'", "`")
        End If
        If txtManufacturer.Text.Contains("'") Then
            txtManufacturer.Text = txtManufacturer.Text.Replace("'", "`")
        End If
        If txtModel.Text.Contains("'") Then
            txtModel.Text = txtModel.Text.Replace("'", "`")
        End If
        If txtSerialnum.Text.Contains("'") Then
            txtSerialnum.Text = txtSerialnum.Text.Replace("'", "`")
        End If
        If txtCosttoreplace.Text.Contains("'") Then
            txtCosttoreplace.Text = txtCosttoreplace.Text.Replace("'", "`")
        End If
        If txtStatus.Text.Contains("'") Then
            txtStatus.Text = txtStatus.Text.Replace("'", "`")
        End If
        If txtColor.Text.Contains("'") Then
            txtColor.Text = txtColor.Text.Replace("'", "`")
        End If
        If txtSize.Text.Contains("'") Then
            txtSize.Text = txtSize.Text.Replace("'", "`")
        End If
        If txtYear.Text.Contains("'") Then
            txtYear.Text = txtYear.Text.Replace("'", "`")
        End If
        If txtNummade.Text.Contains("'") Then
            txtNummade.Text = txtNummade.Text.Replace("'", "`")
        End If
        If txtInsurer.Text.Contains("'") Then
            txtInsurer.Text = txtInsurer.Text.Replace("'", "`")
        End If

        If txtPolicynum.Text.Contains("'") Then
            txtPolicynum.Text = txtPolicynum.Text.Replace("'", "`")
        End If
        If TextBox4.Text.Contains("'") Then
            TextBox4.Text = TextBox4.Text.Replace("'", "`")
        End If
        If TextBox3.Text.Contains("'") Then
            TextBox3.Text = TextBox3.Text.Replace("'", "`")
        End If
        If TextBox2.Text.Contains("'") Then
            TextBox2.Text = TextBox2.Text.Replace("'", "`")
        End If
        If txtSoldprice.Text.Contains("'") Then
            txtSoldprice.Text = txtSoldprice.Text.Replace("'", "`")
        End If
        If txtSoldto.Text.Contains("'") Then
            txtSoldto.Text = txtSoldto.Text.Replace("'", "`")
        End If
        If txtImage1.Text.Contains("'") Then
            txtImage1.Text = txtImage1.Text.Replace("'", "`")
        End If

        If txtImage2.Text.Contains("'") Then
            txtImage2.Text = txtImage2.Text.Replace("'", "`")
        End If
        If txtImage3.Text.Contains("'") Then
            txtImage3.Text = txtImage3.Text.Replace("'", "`")
        End If
        If txtImage4.Text.Contains("'") Then
            txtImage4.Text = txtImage4.Text.Replace("'", "`")
        End If
        If txtImage5.Text.Contains("'") Then
            txtImage5.Text = txtImage5.Text.Replace("'", "`")
        End If
        If txtImage6.Text.Contains("'") Then
            txtImage6.Text = txtImage6.Text.Replace("'", "`")
        End If
        If txtImage7.Text.Contains("'") Then
            txtImage7.Text = txtImage7.Text.Replace("'", "`")
        End If
        If txtImage8.Text.Contains("'") Then
            txtImage8.Text = txtImage8.Text.Replace("'", "`")
        End If
        If txtImage9.Text.Contains("'") Then
            txtImage9.Text = txtImage9.Text.Replace("'", "`")
        End If
        If txtImage10.Text.Contains("'") Then
            txtImage10.Text = txtImage10.Text.Replace("'", "`")
        End If
        If txtImage11.Text.Contains("'") Then
            txtImage11.Text = txtImage11.Text.Replace("'", "`")
        End If
        If txtImage12.Text.Contains("'") Then
            txtImage12.Text = txtImage12.Text.Replace("'", "`")
        End If
        If txtImage13.Text.Contains("'") Then
            txtImage13.Text = txtImage13.Text.Replace("'", "`")
        End If
        If txtImage14.Text.Contains("'") Then
            txtImage14.Text = txtImage14.Text.Replace("'", "`")
        End If
        If txtImage15.Text.Contains("'") Then
            txtImage15.Text = txtImage15.Text.Replace("'", "`")
        End If

    End Sub

    Private Sub txtAssetname_TextChanged(sender As Object, e As EventArgs)

    End Sub
    ''' <summary>
    ''' After a cell edit, its value is rewritten as a string with apostrophes replaced, so "5'"
    ''' becomes "5`". The stored value becomes a String even if it was a number before. A DBNull
    ''' value is not Nothing, so it passes the test and is written back as an empty string.
    ''' </summary>
    Private Sub DataGridView1_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellEndEdit
        If Me.DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex).Value Is Nothing Then
            Exit Sub
        End If
        Me.DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = Me.DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex).Value.ToString.Replace("'", "`")
    End Sub
    ''' <summary>
    ''' Runs two checks in order, the database first and then the folder. Both write the same
    ''' setting and node icons, so the folder check can overrule an empty database result.
    ''' </summary>
    Public Sub checktrash()
        Dim ds As New DataSet
        sConn = My.Settings.assetsdbConnectionString

        conn.ConnectionString = sConn
        cmd.Connection = conn
        cmd.CommandType = CommandType.Text
        ' With no wildcard, LIKE 'Trash' matches only location values equal to Trash under the
        ' database's comparison rules.
        cmd.CommandText = "select * from assets where location like 'Trash'"
        da.SelectCommand = cmd

        Try
            ' ds is created new on each call, so this add succeeds and the Clear below finds an
            ' already empty table.
            ds.Tables.Add("assets")
        Catch ex As Exception

        End Try

        ds.Tables("assets").Clear()

        ' The connection is opened explicitly, so Fill leaves it open. The Finally closes it even
        ' when the query fails, and the error still reaches the caller.
        conn.Open()
        Try
            ' The select runs twice: once here with its result discarded, then again inside Fill.
            da.SelectCommand.ExecuteNonQuery()
            da.Fill(ds.Tables("assets"))
        Finally
            conn.Close()
        End Try

        Try
            ' When no row matches, Rows(0) throws and the Catch marks the trash empty. When the
            ' first row's first column is an empty string, neither branch runs, and the setting
            ' and icon keep their earlier values. For example, one matching row with id 17 sets
            ' "yes" and image 2.
            If ds.Tables(0).Rows(0).Item(0).ToString <> "" Then
                My.Settings.itemintrash = "yes"
                ' This needs TreeView1 to have at least two root nodes. If Nodes(1) is missing,
                ' the same lookup in the Catch throws again and nothing handles it.
                TreeView1.Nodes(1).ImageIndex = 2
                TreeView1.Nodes(1).SelectedImageIndex = 2
            End If
        Catch ex As Exception
            My.Settings.itemintrash = "no"
            TreeView1.Nodes(1).ImageIndex = 1
            TreeView1.Nodes(1).SelectedImageIndex = 1
        End Try

        ' Runs after the database check, so a trashed folder can turn an empty result back to yes;
        ' this loop never sets no. A missing Trash folder is skipped, as it holds no items.
        Dim DirInfo As New DirectoryInfo(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\Trash")
        Dim Dir As DirectoryInfo
        If DirInfo.Exists Then
            ' Only subdirectories are counted, and a listed directory always has a non-empty name,
            ' so any one subfolder sets "yes". Files lying directly in Trash are not examined.
            For Each Dir In DirInfo.GetDirectories()
                If Dir.Name <> "" Then
                    My.Settings.itemintrash = "yes"
                    TreeView1.Nodes(1).ImageIndex = 2
                    TreeView1.Nodes(1).SelectedImageIndex = 2
                End If
            Next
        End If
    End Sub
End Class
