' Lists category names and lets the user add or delete one. fillListview loads the categories
' table from SQL Server when the useserver setting is "yes", and through OLE DB otherwise. It then
' fills ListBox1 with each row's first column. With the server setting off, the two buttons insert
' TextBox1's text or delete the selected name through the shared OLE DB command, then reload the
' list.
Imports System.Data.SqlClient
Public Class newCategory
    Dim SQLAdapter As New SqlDataAdapter
    Public pictureNumber As Integer
    Dim selectedNode As TreeNode
    Dim sqlstr As String
    Dim constr As String
    Dim initPath As String
    Dim sConn As String
    Dim sPath As String
    Dim conn As New OleDb.OleDbConnection
    Dim sqlconn As New SqlConnection
    Dim cmd As New OleDb.OleDbCommand
    Dim sqlcmd As New SqlCommand
    Dim sqlda As New SqlDataAdapter
    Dim da As New OleDb.OleDbDataAdapter
    ''' <summary>
    ''' The dataset is shared for the form's lifetime. From the second load on, adding the
    ''' "categories" table throws because the name exists, and the empty Catch absorbs this so the
    ''' existing table is reused.
    ''' </summary>
    Dim ds As New DataSet
    Dim lastrow As Integer
    Dim lastrowvalue As Integer

    Private Sub newCategory_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        fillListview()
    End Sub
    Sub fillListview()
        Dim i As Integer

        Try
            ' ds.Clear removes the rows of every table but keeps the tables, so a reload does not
            ' duplicate entries.
            ds.Clear()
            ListBox1.Items.Clear()
        Catch ex As Exception

        End Try


        ' The comparison is exact, so any other value, including an empty one, selects the local
        ' OLE DB database.
        If My.Settings.useserver = "yes" Then
            sqlconn = New SqlConnection(My.Settings.sqlserverconnectionstring)
            sqlstr = "select * from categories "
            sqlcmd = New SqlCommand(sqlstr, sqlconn)
            sqlda.SelectCommand = sqlcmd

            Try
                ds.Tables.Add("categories")
            Catch ex As Exception

            End Try

            ds.Tables("categories").Clear()

            sqlcmd.Connection.Open()
            sqlda.SelectCommand.ExecuteNonQuery()
            sqlda.Fill(ds.Tables("categories"))
            sqlcmd.Connection.Close()
        Else
            sPath = Form1.initPath
            sConn = My.Settings.assetsdbConnectionString
            sqlstr = "select * from categories"
            conn.ConnectionString = sConn
            cmd.Connection = conn
            cmd.CommandType = CommandType.Text
            cmd.CommandText = sqlstr
            da.SelectCommand = cmd


            Try
                ds.Tables.Add("categories")
            Catch ex As Exception

            End Try


            conn.Open()
            da.SelectCommand.ExecuteNonQuery()
            da.Fill(ds.Tables("categories"))
            conn.Close()
        End If


        ' The first column of each row is shown, in row order. A table holding Tools and Vehicles
        ' lists those two names.
        For i = 0 To ds.Tables("categories").Rows.Count - 1
            Try
                ListBox1.Items.Add(ds.Tables("categories").Rows(i).Item(0).ToString)
            Catch ex As Exception

            End Try

        Next

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If My.Settings.useserver = "yes" Then
            sqlconn = New SqlConnection(My.Settings.sqlserverconnectionstring)
            sqlstr = "select * from categories "
            sqlcmd = New SqlCommand(sqlstr, sqlconn)
            sqlda.SelectCommand = sqlcmd

            Try
                ds.Tables.Add("categories")
            Catch ex As Exception

            End Try

            ds.Tables("categories").Clear()

            sqlcmd.Connection.Open()
            sqlda.SelectCommand.ExecuteNonQuery()
            sqlda.Fill(ds.Tables("categories"))
            sqlcmd.Connection.Close()
        Else
            sPath = Form1.initPath
            sConn = My.Settings.assetsdbConnectionString
            ' An insert with no column list must supply a value for every column, so this succeeds
            ' only while categories has exactly one column.
            sqlstr = "insert into categories values (?)"
            conn.ConnectionString = sConn
            cmd.Connection = conn
            cmd.CommandType = CommandType.Text
            cmd.CommandText = sqlstr
            cmd.Parameters.Clear()
            cmd.Parameters.AddWithValue("@categoryName", TextBox1.Text)
            da.InsertCommand = cmd

            Try
                ds.Tables.Add("categories")
            Catch ex As Exception

            End Try

            conn.Open()

            Try
                ' Any insert error is swallowed. The list still reloads, and the name simply does
                ' not appear.
                da.InsertCommand.ExecuteNonQuery()
            Catch ex As Exception

            End Try

            conn.Close()
            ' Clearing here means the shared cmd starts its next use without a leftover value.
            cmd.Parameters.Clear()

        End If
        fillListview()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If My.Settings.useserver = "yes" Then
            sqlconn = New SqlConnection(My.Settings.sqlserverconnectionstring)
            sqlstr = "select * from categories "
            sqlcmd = New SqlCommand(sqlstr, sqlconn)
            sqlda.SelectCommand = sqlcmd

            Try
                ds.Tables.Add("categories")
            Catch ex As Exception

            End Try

            ds.Tables("categories").Clear()

            sqlcmd.Connection.Open()
            sqlda.SelectCommand.ExecuteNonQuery()
            sqlda.Fill(ds.Tables("categories"))
            sqlcmd.Connection.Close()
        Else
            ' With nothing selected, the click does nothing, and the list is not reloaded either.
            If ListBox1.SelectedItem Is Nothing Then
                Exit Sub
            End If
            sPath = Form1.initPath
            sConn = My.Settings.assetsdbConnectionString
            ' Every row whose categoryName equals the selected text is removed, not only the first
            ' one.
            sqlstr = "delete * from categories where categoryName = ?"
            conn.ConnectionString = sConn
            cmd.Connection = conn
            cmd.CommandType = CommandType.Text
            cmd.CommandText = sqlstr
            cmd.Parameters.Clear()
            ' Selecting "Tools" binds the name "Tools".
            cmd.Parameters.AddWithValue("@categoryName", ListBox1.SelectedItem.ToString())
            da.DeleteCommand = cmd

            Try
                ds.Tables.Add("categories")
            Catch ex As Exception

            End Try

            conn.Open()
            ' Unlike the insert, a delete error is not caught here, but the connection is still closed.
            Try
                da.DeleteCommand.ExecuteNonQuery()
            Finally
                conn.Close()
            End Try
            cmd.Parameters.Clear()
        End If
        fillListview()
    End Sub
End Class
