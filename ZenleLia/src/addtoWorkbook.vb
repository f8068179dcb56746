' Adds a work-log entry for the asset currently open in editAsset to a workbook table, then
' reloads that asset's entries into editAsset's grid and has it recompute totals. Button1 chooses
' SQL Server or the OleDb database from My.Settings.useserver, reads the asset's rows
' newest-id-first to derive the next id, inserts the new row, and then queries again. The
' form-level DataSet, adapters and commands are shared by both branches and reused on every click.
' TextBox3 holds the cost and is checked as the user types.
Imports System.Data.OleDb
Public Class addtoWorkbook
    Dim lastrowindex As Integer
    Dim lastrowindexForm1 As Integer
    Dim constr As String
    Dim sqlstr As String
    Dim conn As OleDbConnection = New OleDbConnection
    Dim sqlconn As SqlClient.SqlConnection = New SqlClient.SqlConnection
    Dim cmd As OleDbCommand = New OleDbCommand
    Dim sqlcmd As SqlClient.SqlCommand = New SqlClient.SqlCommand
    Dim sqlda As SqlClient.SqlDataAdapter = New SqlClient.SqlDataAdapter
    Dim da As OleDbDataAdapter = New OleDbDataAdapter
    ''' <summary>
    ''' Its workbook table becomes editAsset's grid data source at the end of Button1_Click, so the
    ''' grid shows whatever the last fill loaded.
    ''' </summary>
    Dim ds As DataSet = New DataSet
    Dim spath As String
    Dim sconn As String
    Dim initPath As String
    Dim lastindex As Integer

    ''' <summary>
    ''' Double buffering reduces flicker when the form repaints.
    ''' </summary>
    Private Sub addtoWorkbook_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.DoubleBuffered = True

    End Sub
    ''' <summary>
    ''' Replaces apostrophes with backticks in the description and cost before they are saved, so
    ''' the stored text never contains a single quote.
    ''' </summary>
    Private Sub removequotes()
        TextBox2.Text = TextBox2.Text.Replace("'", "`")
        TextBox3.Text = TextBox3.Text.Replace("'", "`")

    End Sub
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Dim index As Integer
        removequotes()
        If My.Settings.useserver = "yes" Then
            sqlconn = New SqlClient.SqlConnection(My.Settings.sqlserverconnectionstring)
            ' The query matches the asset ID exactly.
            sqlstr = "select * from workbook where assetID = @assetID order by id desc"
            sqlcmd = New SqlClient.SqlCommand(sqlstr, sqlconn)
            sqlcmd.Parameters.AddWithValue("@assetID", editAsset.txtID.Text)
            sqlda.SelectCommand = sqlcmd
            ' Tables.Add throws once the table already exists, and the empty Catch turns this into
            ' add-if-missing. Clear then drops rows from any earlier fill, so only the new result
            ' remains.
            Try : ds.Tables.Add("workbook") : Catch ex As Exception : End Try
            ds.Tables("workbook").Clear()
            sqlcmd.Connection.Open()
            sqlda.SelectCommand.ExecuteNonQuery()
            sqlda.Fill(ds.Tables("workbook"))
            sqlcmd.Connection.Close()
            Try
                ' The query sorts by id descending, so the first cell of row 0 is the asset's
                ' highest id. For example, ids 7 and 3 give 7, and the new id becomes 8. With no
                ' rows, Rows(0) throws, index stays 0, and the new id is 1.
                index = ds.Tables("workbook").Rows(0).Item(0)
            Catch ex As Exception
            End Try
            index = index + 1
            sqlconn = New SqlClient.SqlConnection(My.Settings.sqlserverconnectionstring)
            ' No column list is given, so the values must follow the table's own column order: id,
            ' date, description, cost, assetID.
            sqlstr = "insert into workbook values (@id, @date, @description, @cost, @assetID)"
            sqlcmd = New SqlClient.SqlCommand(sqlstr, sqlconn)
            sqlcmd.Parameters.AddWithValue("@id", CStr(index))
            ' The date is sent as the picker's displayed text, so its format follows the picker's
            ' format setting.
            sqlcmd.Parameters.AddWithValue("@date", DateTimePicker1.Text)
            sqlcmd.Parameters.AddWithValue("@description", TextBox2.Text)
            sqlcmd.Parameters.AddWithValue("@cost", TextBox3.Text)
            sqlcmd.Parameters.AddWithValue("@assetID", editAsset.txtID.Text)
            sqlda.InsertCommand = sqlcmd
            Try : ds.Tables.Add("workbook") : Catch ex As Exception : End Try
            ds.Tables("workbook").Clear()
            sqlcmd.Connection.Open()
            Try
                sqlda.InsertCommand.ExecuteNonQuery()
                sqlda.Fill(ds.Tables("workbook"))
            Finally
                sqlcmd.Connection.Close()
            End Try
        Else
            sconn = My.Settings.assetsdbConnectionString
            conn.ConnectionString = CStr(sconn)
            cmd.Connection = conn
            cmd.CommandType = CommandType.Text
            cmd.CommandText = "select * from workbook where assetID like ? order by id desc"
            ' cmd is a shared field reused for every OleDb query, so without Clear each call would
            ' keep the parameters added by earlier ones.
            cmd.Parameters.Clear()
            ' OleDb binds parameters by position, so the "?" names don't matter and the order of
            ' the AddWithValue calls must match the placeholders.
            cmd.Parameters.AddWithValue("?", editAsset.txtID.Text)
            da.SelectCommand = cmd
            Try : ds.Tables.Add("workbook") : Catch ex As Exception : End Try
            ds.Tables("workbook").Clear()
            conn.Open()
            Try
                da.SelectCommand.ExecuteNonQuery()
                da.Fill(ds.Tables("workbook"))
            Finally
                conn.Close()
            End Try
            Try
                index = ds.Tables("workbook").Rows(0).Item(0)
            Catch ex As Exception
            End Try
            index = index + 1
            sconn = My.Settings.assetsdbConnectionString
            conn.ConnectionString = CStr(sconn)
            cmd.Connection = conn
            cmd.CommandType = CommandType.Text
            cmd.CommandText = "insert into workbook values (?, ?, ?, ?, ?)"
            cmd.Parameters.Clear()
            cmd.Parameters.AddWithValue("?", CStr(index))
            cmd.Parameters.AddWithValue("?", DateTimePicker1.Text)
            cmd.Parameters.AddWithValue("?", TextBox2.Text)
            cmd.Parameters.AddWithValue("?", TextBox3.Text)
            cmd.Parameters.AddWithValue("?", editAsset.txtID.Text)
            da.InsertCommand = cmd
            Try : ds.Tables.Add("workbook") : Catch ex As Exception : End Try
            ds.Tables("workbook").Clear()
            conn.Open()
            Try
                da.InsertCommand.ExecuteNonQuery()
            Finally
                conn.Close()
            End Try

        End If
        ' This query runs after the insert, so the table handed to the grid includes the row just
        ' added.
        If My.Settings.useserver = "yes" Then
            sqlconn = New SqlClient.SqlConnection(My.Settings.sqlserverconnectionstring)
            sqlcmd = New SqlClient.SqlCommand("select * from workbook where assetID like @assetID order by id desc", sqlconn)
            sqlcmd.Parameters.AddWithValue("@assetID", editAsset.txtID.Text)
            sqlda.SelectCommand = sqlcmd
            Try : ds.Tables.Add("workbook") : Catch ex As Exception : End Try
            ds.Tables("workbook").Clear()
            sqlcmd.Connection.Open()
            sqlda.SelectCommand.ExecuteNonQuery()
            sqlda.Fill(ds.Tables("workbook"))
            sqlcmd.Connection.Close()
        Else
            sconn = My.Settings.assetsdbConnectionString
            conn.ConnectionString = CStr(sconn)
            cmd.Connection = conn
            cmd.CommandType = CommandType.Text
            cmd.CommandText = "select * from workbook where assetID like ? order by id desc"
            cmd.Parameters.Clear()
            cmd.Parameters.AddWithValue("?", editAsset.txtID.Text)
            da.SelectCommand = cmd
            Try : ds.Tables.Add("workbook") : Catch ex As Exception : End Try
            ds.Tables("workbook").Clear()
            conn.Open()
            da.SelectCommand.ExecuteNonQuery()
            da.Fill(ds.Tables("workbook"))
            conn.Close()
        End If
        ' addWorkbookTotals runs after the data source is reassigned, so the totals include the
        ' new entry.
        editAsset.DataGridView1.DataSource = ds.Tables("workbook")
        Me.Close()
        editAsset.addWorkbookTotals()


    End Sub

    ''' <summary>
    ''' Closes without saving, but only if the user confirms with Yes.
    ''' </summary>
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Dim result As Int32 = MsgBox("Are You Sure", MsgBoxStyle.YesNo, "Cancel?")
        If result = MsgBoxResult.Yes Then
            Me.Close()
        End If

    End Sub

    Private Sub TextBox3_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox3.TextChanged
        Dim value As Double
        If Double.TryParse(TextBox3.Text, value) Then
            Exit Sub
        Else
            ' Partial inputs such as "-" or "-." fail TryParse but could still become a number, so
            ' they pass without a message.
            If {"", "-", ".", "-."}.Contains(TextBox3.Text.Trim()) Then
            Else
                MsgBox("Please enter only numbers.")
                ' A single space trims to "", so the TextChanged event this assignment raises
                ' passes the check above and doesn't show the message again.
                TextBox3.Text = " "
            End If
        End If

    End Sub
End Class
