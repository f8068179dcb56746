' Stand-in for System.Data.OleDb with the Jet (Access) provider, which Mono does not have. Compiled
' into ZenleLia, these types take the place of System.Data's for the program's own code. They declare
' only the members the program calls and hand the work to Mono.Data.Sqlite: the ".mdb" file named by
' Data Source in the Jet connection string is a SQLite database (the build makes the template from
' assetsdb.sql). The Jet habits the program relies on are kept: "?" marks bound by position (names
' ignored, surplus values ignored), ExecuteNonQuery on a SELECT, Fill on a command that returns no
' rows, "delete * from", "select top N", and no database file made where none is.
Imports System.Linq
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Friend ReadOnly Sqlite As New SqliteConnection
        Private jet As String = ""

        ' Only Data Source is taken from the Jet string; "\" in its path becomes "/".
        ' Setting it while open throws, as OleDb does.
        Public Property ConnectionString() As String
            Get
                Return jet
            End Get
            Set(ByVal value As String)
                Dim path As String = ""
                For Each part As String In (value & "").Split(";"c)
                    Dim pair() As String = part.Split(New Char() {"="c}, 2)
                    If pair.Length = 2 AndAlso String.Equals(pair(0).Trim(), "Data Source", StringComparison.OrdinalIgnoreCase) Then path = pair(1).Trim().Replace("\", "/")
                Next
                Sqlite.ConnectionString = "Data Source=" & path & ";FailIfMissing=True"
                jet = value
            End Set
        End Property

        Public Sub Open()
            Sqlite.Open()
        End Sub

        Public Sub Close()
            Sqlite.Close()
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Friend ReadOnly Values As New List(Of Object)

        Public Sub Clear()
            Values.Clear()
        End Sub

        ' The name plays no part: values are bound to the "?" marks in the order they were added.
        Public Sub AddWithValue(ByVal parameterName As String, ByVal value As Object)
            Values.Add(value)
        End Sub
    End Class

    Public Class OleDbCommand
        Public Property Connection() As OleDbConnection
        Public Property CommandType() As CommandType = CommandType.Text
        Public Property CommandText() As String = ""
        Public ReadOnly Property Parameters() As New OleDbParameterCollection

        Public Function ExecuteNonQuery() As Integer
            Using command As SqliteCommand = ToSqlite()
                Return command.ExecuteNonQuery()
            End Using
        End Function

        ' The statement in SQLite's words, with as many values as it has "?" marks outside quotes.
        Friend Function ToSqlite() As SqliteCommand
            Dim sql As String = Regex.Replace(CommandText, "^\s*delete\s+\*\s+from\b", "delete from", RegexOptions.IgnoreCase)
            sql = Regex.Replace(sql, "^\s*select\s+top\s+(\d+)\s+(.*)$", "select $2 limit $1", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            Dim command As New SqliteCommand(sql, Connection.Sqlite)
            Dim marks As Integer = Regex.Replace(sql, "'[^']*'|\[[^\]]*\]", "").Count(Function(c) c = "?"c)
            For Each value As Object In Parameters.Values.Take(marks)
                command.Parameters.Add(New SqliteParameter With {.Value = value})
            Next
            Return command
        End Function
    End Class

    Public Class OleDbDataAdapter
        Public Property SelectCommand() As OleDbCommand
        Public Property InsertCommand() As OleDbCommand
        Public Property UpdateCommand() As OleDbCommand
        Public Property DeleteCommand() As OleDbCommand

        ' Runs SelectCommand, whatever statement it holds now, and adds its rows (if any) to the table;
        ' a closed connection is opened for it and closed again.
        Public Function Fill(ByVal dataTable As DataTable) As Integer
            Using command As SqliteCommand = SelectCommand.ToSqlite(), adapter As New SqliteDataAdapter(command)
                Return adapter.Fill(dataTable)
            End Using
        End Function
    End Class

End Namespace
