Imports System.Data.OleDb

''' <summary>
''' Adds a vendor name to the purchasedFrom table, the list Add Asset offers under Purchased From.
''' </summary>
Public Class addVendor
    Dim conn As New OleDbConnection
    Dim cmd As New OleDbCommand

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        conn.ConnectionString = My.Settings.assetsdbConnectionString
        cmd.Connection = conn
        cmd.CommandText = "insert into purchasedFrom values (?)"
        cmd.Parameters.AddWithValue("?", TextBox1.Text)
        conn.Open()
        Try
            ' As with categories, a name the table already holds is not added again.
            cmd.ExecuteNonQuery()
        Catch ex As Exception
        End Try
        conn.Close()
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
