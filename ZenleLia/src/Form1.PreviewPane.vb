' Fills the asset preview pane on Form1 and loads the main asset grid. fillgridview loads the
' assets table into DataGridView1, filtered by the selected tree node (strNode). fillPreviewPane
' reads row rowindex of that grid into the edit controls, then queries the workbook and userfields
' tables by the asset's ID. It also loads an RTF notes file named after the asset. Both methods
' share form-level OleDb objects (conn, cmd, da) and the DataSet ds, so the connection must be
' closed between uses, and fillgridview must run before fillPreviewPane so the row exists to read.
Imports System.Drawing.Printing
Imports System.IO
Imports System.Data.SqlClient
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices
Imports System.ComponentModel
Imports System.Data.OleDb


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each field is copied inside its own Try. A missing row, an out-of-range column or a value
    ''' that can't convert to String then blanks only that control instead of stopping the method.
    ''' Column positions are fixed, so they must match the column order of the assets table bound by
    ''' fillgridview.
    ''' </summary>
    Public Sub fillPreviewPane()

        TextBox3.Text = ""
        TextBox2.Text = ""
        Dim userDs As DataSet
        Dim notedir As String

        Try
            ' txtID is later passed as the assetID parameter of both queries, so it must be set
            ' before them. It carries no wildcard, so LIKE acts as an exact match on this text.
            txtID.Text = DataGridView1.Rows(rowindex).Cells(1).Value
        Catch ex As Exception
            txtID.Text = ""
        End Try
        Try
            txtAssetname.Text = DataGridView1.Rows(rowindex).Cells(3).Value
        Catch ex As Exception
            txtAssetname.Text = ""
        End Try
        Try
            cmbCategory.Text = DataGridView1.Rows(rowindex).Cells(18).Value
        Catch ex As Exception
            cmbCategory.Text = ""
        End Try
        Try
            dateAdded.Text = DataGridView1.Rows(rowindex).Cells(31).Value
        Catch ex As Exception
            dateAdded.Text = ""
        End Try
        Try
            TextBox1.Text = DataGridView1.Rows(rowindex).Cells(12).Value
        Catch ex As Exception
            TextBox1.Text = ""
        End Try
        Try
            txtDescription.Text = DataGridView1.Rows(rowindex).Cells(10).Value
        Catch ex As Exception
            txtDescription.Text = ""
        End Try
        Try
            txtInvoicenum.Text = DataGridView1.Rows(rowindex).Cells(25).Value
        Catch ex As Exception
            txtInvoicenum.Text = ""
        End Try
        Try
            cmbPurchasedfrom.Text = DataGridView1.Rows(rowindex).Cells(6).Value
        Catch ex As Exception
            cmbPurchasedfrom.Text = ""
        End Try
        Try
            txtDate.Text = DataGridView1.Rows(rowindex).Cells(4).Value
        Catch ex As Exception
            txtDate.Text = ""
        End Try
        Try
            txtCondition.Text = DataGridView1.Rows(rowindex).Cells(11).Value
        Catch ex As Exception
            txtCondition.Text = ""
        End Try
        Try
            txtPurchaseprice.Text = DataGridView1.Rows(rowindex).Cells(5).Value
        Catch ex As Exception
            txtPurchaseprice.Text = ""
        End Try
        Try
            txtQuantity.Text = DataGridView1.Rows(rowindex).Cells(13).Value
        Catch ex As Exception
            txtQuantity.Text = ""
        End Try
        Try
            txtManufacturer.Text = DataGridView1.Rows(rowindex).Cells(7).Value
        Catch ex As Exception
            txtManufacturer.Text = ""
        End Try
        Try
            txtModel.Text = DataGridView1.Rows(rowindex).Cells(8).Value
        Catch ex As Exception
            txtModel.Text = ""
        End Try
        Try
            txtSerialnum.Text = DataGridView1.Rows(rowindex).Cells(9).Value
        Catch ex As Exception
            txtSerialnum.Text = ""
        End Try
        Try
            txtCosttoreplace.Text = DataGridView1.Rows(rowindex).Cells(20).Value
        Catch ex As Exception
            txtCosttoreplace.Text = ""
        End Try
        Try
            txtStatus.Text = DataGridView1.Rows(rowindex).Cells(19).Value
        Catch ex As Exception
            txtStatus.Text = ""
        End Try
        Try
            txtColor.Text = DataGridView1.Rows(rowindex).Cells(27).Value
        Catch ex As Exception
            txtColor.Text = ""
        End Try
        Try
            txtSize.Text = DataGridView1.Rows(rowindex).Cells(30).Value
        Catch ex As Exception
            txtSize.Text = ""
        End Try
        Try
            txtYear.Text = DataGridView1.Rows(rowindex).Cells(28).Value
        Catch ex As Exception
            txtYear.Text = ""
        End Try
        Try
            txtNummade.Text = DataGridView1.Rows(rowindex).Cells(29).Value
        Catch ex As Exception
            txtNummade.Text = ""
        End Try
        Try
            txtInsurer.Text = DataGridView1.Rows(rowindex).Cells(23).Value
        Catch ex As Exception
            txtInsurer.Text = ""
        End Try
        Try
            txtPolicynum.Text = DataGridView1.Rows(rowindex).Cells(24).Value
        Catch ex As Exception
            txtPolicynum.Text = ""
        End Try
        Try
            txtSoldto.Text = DataGridView1.Rows(rowindex).Cells(22).Value
        Catch ex As Exception
            txtSoldto.Text = ""
        End Try
        Try
            txtSoldprice.Text = DataGridView1.Rows(rowindex).Cells(26).Value
        Catch ex As Exception
            txtSoldprice.Text = ""
        End Try
        Try
            txtDatesold.Text = DataGridView1.Rows(rowindex).Cells(21).Value
        Catch ex As Exception
            txtDatesold.Text = ""
        End Try
        Try
            ' Columns 59 to 61 are the highest positions read, so the grid needs at least 62
            ' columns to fill these three; with fewer, they fall back to "".
            TextBox3.Text = DataGridView1.Rows(rowindex).Cells(59).Value
        Catch ex As Exception
            TextBox3.Text = ""
        End Try
        Try
            TextBox2.Text = DataGridView1.Rows(rowindex).Cells(60).Value
        Catch ex As Exception
            TextBox2.Text = ""
        End Try
        Try
            TextBox4.Text = DataGridView1.Rows(rowindex).Cells(61).Value
        Catch ex As Exception
            TextBox4.Text = ""
        End Try

        Try
            Label7.Text = DataGridView1.Rows(rowindex).Cells(3).Value
            ' The count is the grid's whole row count, not the position of the selected row: with
            ' 12 rows loaded, Label11 shows "Items(12)".
            Label11.Text = "Items(" & DataGridView1.Rows.Count & ")"
        Catch ex As Exception
            lblTitle1.Text = ""
        End Try
        Try
            txtInvoicenum.Text = DataGridView1.Rows(rowindex).Cells(25).Value
        Catch ex As Exception
            txtInvoicenum.Text = ""
        End Try


        ' The title names the group the selected row belongs to, followed by the row count. The
        ' viewby setting picks the column: Location uses 12, Category 18 and Vendor 6. For
        ' example, Category with 5 rows gives "Tools (5)". When the node is "Locations", or viewby
        ' holds any other value, lblTitle1 keeps its previous text.
        If strNode <> "Locations" Then
            Try
                If My.Settings.viewby = "Location" Then
                    lblTitle1.Text = DataGridView1.Rows(rowindex).Cells(12).Value & " (" & DataGridView1.Rows.Count & ")"
                End If
                If My.Settings.viewby = "Category" Then
                    lblTitle1.Text = DataGridView1.Rows(rowindex).Cells(18).Value & " (" & DataGridView1.Rows.Count & ")"
                End If
                If My.Settings.viewby = "Vendor" Then
                    lblTitle1.Text = DataGridView1.Rows(rowindex).Cells(6).Value & " (" & DataGridView1.Rows.Count & ")"
                End If
            Catch ex As Exception

            End Try
        End If


        ' The "?" placeholder is positional. OleDb binds parameters by the order they are added,
        ' so the name "@assetID" plays no part in matching.
        sPath = initPath
        sConn = My.Settings.assetsdbConnectionString
        conn.ConnectionString = sConn
        cmd.Connection = conn
        cmd.CommandType = CommandType.Text
        cmd.CommandText = "select * from workbook where assetID like ? order by id desc"
        cmd.Parameters.Clear()
        cmd.Parameters.AddWithValue("@assetID", txtID.Text)
        da.SelectCommand = cmd

        ' Tables.Add throws if a "workbook" table already exists in ds, so the empty Catch makes
        ' this create-once. Clear then removes the previous asset's rows, because Fill appends to
        ' a table that already holds rows.
        Try
            ds.Tables.Add("workbook")
        Catch ex As Exception
        End Try
        ds.Tables("workbook").Clear()

        ' The Finally closes the shared connection even if the fill throws. Without it, the next
        ' conn.Open or ConnectionString assignment on the still-open connection would throw.
        conn.Open()
        Try
            da.SelectCommand.ExecuteNonQuery()
            da.Fill(ds.Tables("workbook"))
        Finally
            conn.Close()
        End Try

        Try
            ' hideGridViewHeaders addresses columns by position. If the workbook table has fewer
            ' than five columns it throws, and this Catch leaves the headers only partly set.
            DataGridView2.DataSource = ds.Tables("workbook")
            hideGridViewHeaders()
        Catch ex As Exception

        End Try

        txtnotes.Clear()


        ' Notes are keyed by asset name, not ID. Asset "Piano" maps to
        ' "<userfolder>\notes\Piano.rtf", so two assets with the same name share one file. If the
        ' file can't be loaded, txtnotes stays empty because it was cleared just above.
        notedir = My.Settings.userfolder & "\notes\" & txtAssetname.Text & ".rtf"

        Try
            txtnotes.LoadFile(notedir)
        Catch ex As Exception
        End Try


        ' A fresh DataSet is built on every call, so "userfields" never already exists here. No
        ' earlier rows need clearing, unlike the workbook table.
        userDs = New DataSet

        sPath = initPath
        sConn = My.Settings.assetsdbConnectionString
        conn.ConnectionString = sConn
        cmd.Connection = conn
        cmd.CommandType = CommandType.Text
        cmd.CommandText = "select * from userfields where assetID like ?"
        cmd.Parameters.Clear()
        cmd.Parameters.AddWithValue("@assetID", txtID.Text)
        da.SelectCommand = cmd

        Try
            userDs.Tables.Add("userfields")
        Catch ex As Exception
        End Try

        ' These calls have no Try, so a failure to open or fill is raised to whoever called
        ' fillPreviewPane.
        conn.Open()
        da.SelectCommand.ExecuteNonQuery()
        da.Fill(userDs.Tables("userfields"))
        conn.Close()
        DataGridView3.DataSource = userDs.Tables("userfields")
        hideusergridheaders()
    End Sub

    ''' <summary>
    ''' Hides the first userfields column and gives the next six generic headers. The table must
    ''' have at least seven columns, or indexing throws.
    ''' </summary>
    Sub hideusergridheaders()

        DataGridView3.Columns(0).Visible = False
        DataGridView3.Columns(1).HeaderText = "Column 1"
        DataGridView3.Columns(2).HeaderText = "Column 2"
        DataGridView3.Columns(3).HeaderText = "Column 3"
        DataGridView3.Columns(4).HeaderText = "Column 4"
        DataGridView3.Columns(5).HeaderText = "Column 5"
        DataGridView3.Columns(6).HeaderText = "Column 6"
    End Sub

    ''' <summary>
    ''' Labels the workbook columns by position and hides column 4. The positions must match the
    ''' column order returned by "select * from workbook".
    ''' </summary>
    Public Sub hideGridViewHeaders()
        DataGridView2.Columns(0).HeaderText = "ID"
        DataGridView2.Columns(1).HeaderText = "Date"
        DataGridView2.Columns(2).HeaderText = "Description"
        DataGridView2.Columns(2).Width = 350
        DataGridView2.Columns(3).HeaderText = "Cost"
        DataGridView2.Columns(4).Visible = False
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, _
       ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        deleteAsset.Show()
    End Sub

    ''' <summary>
    ''' Reloads DataGridView1 with assets whose location ends with strNode, using the pattern "%"
    ''' &amp; strNode. For example, "Garage" matches "Home\Garage" and "Garage" but not "Garage 2".
    ''' When strNode is not "Locations", only the local OleDb database is queried; when it is, the
    ''' useserver setting chooses SQL Server or OleDb. Each branch then binds ds's "assets" table
    ''' and calls fillgridpictures, so that call sees the new rows.
    ''' </summary>
    Public Sub fillgridview()


        ImageList3.Images.Clear()

        TreeView1.Focus()

        Try
        Catch ex As Exception

        End Try


        If strNode <> "Locations" Then

            ' Clearing DataMember makes the grid bind to the DataTable itself once DataSource is
            ' set below.
            DataGridView1.DataMember = ""

            If My.Settings.useserver = "yes" Then

            Else


                sPath = initPath
                sConn = My.Settings.assetsdbConnectionString
                ' Closing first matters because assigning ConnectionString to an open
                ' OleDbConnection throws. The Try ignores errors from a connection that is not
                ' open or not set up.
                Try
                    conn.Close()
                Catch ex As Exception

                End Try

                conn.ConnectionString = sConn
                cmd.Connection = conn

                cmd.CommandType = CommandType.Text
                cmd.CommandText = "select * from assets where location like ? order by ID desc"
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@location", "%" & strNode)
                da.SelectCommand = cmd

                ' This branch never creates the "assets" table, so the table must already exist in
                ' ds. The Catch only hides the error from clearing a missing table.
                Try
                    ds.Tables("assets").Clear()
                Catch ex As Exception

                End Try


                conn.Open()
                da.SelectCommand.ExecuteNonQuery()
                da.Fill(ds.Tables("assets"))
                conn.Close()

            End If

            DataGridView1.DataSource = ds.Tables("assets")
            fillgridpictures()

        Else
            DataGridView1.DataMember = ""

            If My.Settings.useserver = "yes" Then 'retrieves items from the server database
                ' A new SqlConnection is made for each call. SqlClient matches "@location" by
                ' name, and the same "%" & strNode suffix pattern applies.
                sqlconn = New SqlClient.SqlConnection(My.Settings.sqlserverconnectionstring)
                SQLStr = "select * from assets where location like @location order by ID desc"
                sqlcmd = New SqlCommand(SQLStr, sqlconn)
                sqlcmd.Parameters.AddWithValue("@location", "%" & strNode)
                sqlda.SelectCommand = sqlcmd
                Try
                    ' Creates the table once; a later Add throws on the duplicate name and is
                    ' ignored, and Clear then drops the old rows so Fill does not append.
                    ds.Tables.Add("assets")
                Catch ex As Exception

                End Try
                ds.Tables("assets").Clear()
                ' The Finally closes the connection even when the fill fails.
                sqlcmd.Connection.Open()
                Try
                    sqlda.SelectCommand.ExecuteNonQuery()
                    sqlda.Fill(ds.Tables("assets"))
                Finally
                    sqlcmd.Connection.Close()
                End Try
            Else

                ' Unlike the branch above, this path does not close conn first, so conn must
                ' already be closed or the ConnectionString assignment throws.
                sPath = initPath
                sConn = My.Settings.assetsdbConnectionString
                conn.ConnectionString = sConn
                cmd.Connection = conn

                cmd.CommandType = CommandType.Text
                cmd.CommandText = "select * from assets where location like ? order by ID desc"
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@location", "%" & strNode)
                da.SelectCommand = cmd
                ' This Clear is not guarded, so the "assets" table must already exist in ds.
                ds.Tables("assets").Clear()
                conn.Open()
                da.SelectCommand.ExecuteNonQuery()
                da.Fill(ds.Tables("assets"))
                conn.Close()

            End If

            DataGridView1.DataSource = ds.Tables("assets")
            fillgridpictures()

        End If

    End Sub

    Private Sub DataGridView1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Try


            ' Opening the stream succeeds only if column 1 of the current row holds a path to a
            ' readable file. Any failure is swallowed by the Catch below.
            Dim fs As New System.IO.FileStream(DataGridView1.Rows(rowindex).Cells(1).Value, System.IO.FileMode.Open, System.IO.FileAccess.Read)
            fs.Close()


            Dim tbottom As Integer = TextBox1.Bottom - 70
            Dim lefttextpoint As Integer = Label5.Location.X - 20


        Catch ex As Exception

        End Try

    End Sub

    Private Sub Button1_Click_3(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button1_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

End Class
