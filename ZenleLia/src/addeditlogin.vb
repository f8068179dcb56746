Public Class addeditlogin

    ''' <summary>
    ''' My.Settings.uservar tells what options opened this window for: "add" inserts a users row
    ''' with the next id (as FirstRun.createUser does), "edit" renames the user options.user and sets
    ''' its password. The options user list is then reloaded.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If userid.Text = "" Then
            Return
        End If
        Dim conn As New OleDb.OleDbConnection
        Dim cmd As New OleDb.OleDbCommand
        conn.ConnectionString = My.Settings.assetsdbConnectionString
        cmd.Connection = conn
        cmd.CommandType = CommandType.Text
        If My.Settings.uservar = "add" Then
            Dim da As New OleDb.OleDbDataAdapter
            Dim users As New DataTable
            cmd.CommandText = "select * from users"
            da.SelectCommand = cmd
            da.Fill(users)
            cmd.CommandText = "insert into users values (?, ?, ?, '', '')"
            Dim checkcount As Integer = users.Rows.Count
            For Each r As DataRow In users.Rows
                If CInt(r(0)) > checkcount Then checkcount = CInt(r(0))
            Next
            cmd.Parameters.AddWithValue("@id", CStr(checkcount + 1))
            cmd.Parameters.AddWithValue("@userid", userid.Text)
            cmd.Parameters.AddWithValue("@password", password.Text)
        Else
            cmd.CommandText = "update users set username = ?, [password] = ? where username = ?"
            cmd.Parameters.AddWithValue("@userid", userid.Text)
            cmd.Parameters.AddWithValue("@password", password.Text)
            cmd.Parameters.AddWithValue("@user", options.user)
        End If
        conn.Open()
        cmd.ExecuteNonQuery()
        conn.Close()
        options.loadusers()
        Me.Close()
    End Sub

    ' As at the first run, "'" is typed as "`", so that the login window matches the name and password.
    Private Sub field_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles userid.TextChanged, password.TextChanged
        Dim box As TextBox = sender
        If box.Text.Contains("'") Then
            box.Text = box.Text.Replace("'", "`")
        End If
        box.SelectionStart = box.TextLength
    End Sub
End Class
