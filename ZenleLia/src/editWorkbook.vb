' Edits one workbook entry belonging to the asset open in the editAsset form. All database work
' runs in the branch taken when useserver is not "yes". On load, the form reads that asset's
' workbook rows into a DataSet table kept across handlers, then fills its text boxes from the
' selected editAsset grid row. Saving runs a parameterized update, reloads the asset's rows into
' the same table, rebinds editAsset's grid, reselects the edited row and asks editAsset to
' recompute totals.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Public Class editWorkbook

    Dim lastrowindex As Integer
    Dim lastrowindexForm1 As Integer
    Dim constr, sqlstr As String
    Dim conn As New OleDbConnection
    Dim sqlconn As New SqlConnection
    Dim cmd As New OleDbCommand
    Dim sqlcmd As New SqlCommand
    Dim sqlda As New SqlDataAdapter
    Dim da As New OleDbDataAdapter
    Dim ds As New DataSet
    Dim spath, sconn As String
    Dim initPath As String
    Dim lastindex As Integer


    Private Sub editWorkbook_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.DoubleBuffered = True
        If My.Settings.useserver = "yes" Then

        Else
            sconn = My.Settings.assetsdbConnectionString
            conn.ConnectionString = sconn
            cmd.Connection = conn
            cmd.CommandType = CommandType.Text
            ' OleDb ignores parameter names and binds the ? placeholders by position, so the Add
            ' calls must follow their order in the SQL.
            cmd.CommandText = "select * from workbook where assetID like ? order by id desc"
            cmd.Parameters.Clear()
            cmd.Parameters.AddWithValue("@assetID", My.Forms.editAsset.txtID.Text)
            da.SelectCommand = cmd
            Try
                ' Add throws if a table named workbook already exists; the empty Catch lets later
                ' loads reuse the existing table.
                ds.Tables.Add("workbook")
            Catch ex As Exception

            End Try


            ' Clearing before Fill keeps rows from an earlier load from being appended a second
            ' time.
            ds.Tables("workbook").Clear()
            conn.Open()
            da.SelectCommand.ExecuteNonQuery()

            da.Fill(ds.Tables("workbook"))
            conn.Close()

            Dim index As Integer
            Try
                ' Rows are ordered by id descending, so row 0 is the highest id. With no rows the
                ' Catch leaves index at 0, so it becomes 1.
                index = ds.Tables("workbook").Rows(0).Item(0)
            Catch ex As Exception

            End Try

            index = index + 1


        End If


        'load text
        Dim txtDescr As String
        Try
            ' Cells 0 to 3 of the selected editAsset row are read here as id, date, description
            ' and cost. If the row is missing, txtDescr stays Nothing and the description box is
            ' cleared.
            txtDescr = My.Forms.editAsset.DataGridView1.Rows(My.Forms.editAsset.rowindex).Cells(2).Value
        Catch ex As Exception

        End Try

        txtdescription.Text = txtDescr

        Try
            Dim txtCost As String = Convert.ToString(My.Forms.editAsset.DataGridView1.Rows(My.Forms.editAsset.rowindex).Cells(3).Value)
            txtValue.Text = txtCost

            Dim txtdate1 As String = My.Forms.editAsset.DataGridView1.Rows(My.Forms.editAsset.rowindex).Cells(1).Value
            txtdate.Text = txtdate1

            Dim txtid1 As String = My.Forms.editAsset.DataGridView1.Rows(My.Forms.editAsset.rowindex).Cells(0).Value
            TextBox1.Text = txtid1


        Catch ex As Exception

        End Try

        'add workbook totals to main form
        My.Forms.editAsset.addWorkbookTotals()

    End Sub

    Private Sub editWorkbook_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown

    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        ' Captures the selected row index before the grid is rebound, so the same row can be
        ' reselected afterwards.
        Dim lastrowindex As Integer = My.Forms.editAsset.rowindex

        If My.Settings.useserver = "yes" Then

        Else
            sconn = My.Settings.assetsdbConnectionString
            Dim dateString As String = txtdate.Text
            ' ConnectionString cannot be changed while the connection is open, so any open
            ' connection is closed first.
            conn.Close()

            'update workbook row
            conn.ConnectionString = sconn
            cmd.Connection = conn
            cmd.CommandType = CommandType.Text
            ' The placeholder order is description, cost, date, id, assetID. date is bracketed so
            ' it is read as a column name.
            cmd.CommandText = "update workbook set description = ?, cost = ?, [date] = ? where id like ? and assetID like ?"
            cmd.Parameters.Clear()
            cmd.Parameters.AddWithValue("@description", txtdescription.Text)
            cmd.Parameters.AddWithValue("@cost", txtValue.Text)
            cmd.Parameters.AddWithValue("@date", dateString)
            ' The id comes from the editAsset grid row that is still selected, not from TextBox1.
            cmd.Parameters.AddWithValue("@id", Convert.ToString(My.Forms.editAsset.DataGridView1.Rows(My.Forms.editAsset.rowindex).Cells(0).Value))
            cmd.Parameters.AddWithValue("@assetID", My.Forms.editAsset.txtID.Text)
            da.UpdateCommand = cmd
            conn.Open()
            da.UpdateCommand.ExecuteNonQuery()
            conn.Close()

            da.Fill(ds.Tables("workbook"))

            Dim index As Integer
            Try
                index = ds.Tables("workbook").Rows(0).Item(0)
            Catch ex As Exception

            End Try

            index = index + 1


            'refresh grid
            'get workbookrows
            sconn = My.Settings.assetsdbConnectionString
            conn.ConnectionString = sconn
            cmd.Connection = conn
            cmd.CommandType = CommandType.Text
            cmd.CommandText = "select * from workbook where assetID like ? order by id desc"
            cmd.Parameters.Clear()
            cmd.Parameters.AddWithValue("@assetID", My.Forms.editAsset.txtID.Text)
            da.SelectCommand = cmd
            Try
                ds.Tables.Add("workbook")
            Catch ex As Exception

            End Try

            ' Clearing and refilling makes the rebound grid show the updated values rather than
            ' the rows loaded earlier.
            ds.Tables("workbook").Clear()
            conn.Open()
            da.SelectCommand.ExecuteNonQuery()
            da.Fill(ds.Tables("workbook"))
            conn.Close()

        End If
        My.Forms.editAsset.DataGridView1.DataSource = ds.Tables("workbook")
        ' This throws if the refreshed table has no row at the saved index.
        My.Forms.editAsset.DataGridView1.CurrentCell = My.Forms.editAsset.DataGridView1.Rows(lastrowindex).Cells(0)
        Me.Close()

        My.Forms.editAsset.addWorkbookTotals()
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Dim dia As Integer = MsgBox("Are You Sure", vbYesNo, "Cancel?")

        If dia = vbYes Then
            Me.Close()
        End If
    End Sub

    Private Sub txtValue_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtValue.TextChanged
        Dim stData As Double

        If Double.TryParse(txtValue.Text, stData) Then

        Else
            ' Partial entries such as "-" or "-." fail TryParse but are allowed, so typing "-5" is
            ' not rejected at its first character.
            If {"", "-", ".", "-."}.Contains(txtValue.Text.Trim()) Then


            Else
                MsgBox("Please enter only numbers.")
                ' The field is reset to one space. Because Trim turns that into "", the
                ' TextChanged event this reset raises passes without showing a second message.
                txtValue.Text = " "
            End If

        End If
    End Sub


End Class
