' Confirms removal of the assets selected in Form1's grid, carries it out, then reloads that grid.
' Opening the dialog sets its prompt from Form1.strNode. Clicking Button1 walks the selected rows
' and handles each one in one of two ways. It either moves the asset to Trash with an update, or,
' for a row already in Trash seen from the Trash node, deletes its rows from four tables and can
' also delete its image files. All database work goes through one shared OleDb connection, command
' and adapter, so each step resets the command before running it; afterwards the assets table is
' refilled for the current viewby setting and rebound.
Imports System.Data.SqlClient
Imports System.Data.OleDb

Public Class deleteAsset
    ''' <summary>
    ''' One connection, command and adapter are reused by every statement in the click handler, so
    ''' each step sets the connection string, command text and parameters again before it runs.
    ''' </summary>
    Dim conn As New OleDbConnection
    Dim sqlconn As New SqlConnection
    Dim cmd As New OleDbCommand
    Dim sqlcmd As New SqlCommand
    Dim sqlda As New SqlDataAdapter
    Dim da As New OleDbDataAdapter
    ''' <summary>
    ''' Holds the assets table that is bound to Form1's grid. Tables are added by name once and
    ''' cleared before each refill.
    ''' </summary>
    Dim ds As New DataSet
    Dim sPath As String
    Dim sConn As String
    Dim sqlstr As String
    Dim initpath As String

    ''' <summary>
    ''' The checkbox is read only when Button1 is clicked, where it decides whether image files are
    ''' deleted as well.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged

    End Sub

    ''' <summary>
    ''' Every selected row is handled before the grid's data source is replaced, so the indices read
    ''' from SelectedRows point at the same rows for the whole loop.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim count As Integer
        Me.Cursor = Cursors.WaitCursor
        For count = 0 To Form1.DataGridView1.SelectedRows.Count - 1
            ' Index turns the position in the selection into a row index, and cell 1 of that row
            ' supplies the asset ID used by every statement below.
            Dim value As Integer = Form1.DataGridView1.SelectedRows(count).Index
            Dim assetID As Integer = Form1.DataGridView1.Rows(value).Cells(1).Value
            ' This is decided per row from column 12 and the current node. A row already in Trash
            ' is deleted for good only from the Trash node, matching the dialog text there.
            If Form1.DataGridView1.Rows(value).Cells(12).Value = "Trash" AndAlso Form1.strNode = "Trash" Then
                ' When useserver is exactly "yes", nothing is removed from the database. Any other
                ' value, including an empty one, runs the four deletes below, and image files are
                ' handled after this If either way.
                If My.Settings.useserver = "yes" Then
                Else
                    Try
                        ' assetID is an Integer, so the quoted literal is just its digits, and
                        ' with no wildcard like matches only that ID; for example, 42 gives id
                        ' like '42'.
                        sqlstr = "DELETE FROM attachments WHERE id like '" & assetID & "'"
                        sPath = initpath
                        sConn = My.Settings.assetsdbConnectionString
                        conn.ConnectionString = sConn
                        cmd.Connection = conn
                        cmd.CommandType = CommandType.Text
                        cmd.CommandText = sqlstr

                        da.DeleteCommand = cmd
                        ' Tables.Add by name throws when the table already exists, so the empty
                        ' Catch lets this run again for the second and later rows.
                        Try
                            ds.Tables.Add("attachments")
                        Catch ex As Exception

                        End Try

                        ds.Tables("attachments").Clear()
                        conn.Open()
                        da.DeleteCommand.ExecuteNonQuery()
                        conn.Close()
                    Catch ex As Exception
                        ' A failure in the attachments or userfields delete is shown to the user
                        ' and the handler goes on to the next delete.
                        MsgBox(ex.Message)
                    Finally
                        conn.Close()
                    End Try
                    Try
                        sqlstr = "DELETE FROM userfields WHERE assetid like '" & assetID & "'"
                        sPath = initpath
                        sConn = My.Settings.assetsdbConnectionString
                        conn.ConnectionString = sConn
                        cmd.Connection = conn
                        cmd.CommandType = CommandType.Text
                        cmd.CommandText = sqlstr

                        da.DeleteCommand = cmd
                        Try
                            ds.Tables.Add("userfields")
                        Catch ex As Exception

                        End Try

                        ds.Tables("userfields").Clear()
                        conn.Open()
                        da.DeleteCommand.ExecuteNonQuery()
                        conn.Close()
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try

                    sqlstr = "DELETE FROM assets WHERE ID like '" & assetID & "'"
                    sPath = initpath
                    sConn = My.Settings.assetsdbConnectionString
                    conn.ConnectionString = sConn
                    cmd.Connection = conn
                    cmd.CommandType = CommandType.Text
                    cmd.CommandText = sqlstr
                    da.DeleteCommand = cmd

                    ' Unlike the two deletes above, this one has no Catch. An error removing the
                    ' assets row ends the handler once Finally has closed the connection, so later
                    ' rows and the reload are skipped.
                    Try
                        conn.Open()
                        da.DeleteCommand.ExecuteNonQuery()
                    Finally
                        conn.Close()
                    End Try

                    sqlstr = "DELETE FROM workbook WHERE assetId like '" & assetID & "'"
                    sPath = initpath
                    sConn = My.Settings.assetsdbConnectionString
                    conn.ConnectionString = sConn
                    cmd.Connection = conn
                    cmd.CommandType = CommandType.Text
                    cmd.CommandText = sqlstr
                    da.DeleteCommand = cmd

                    ' Reached only when the assets delete succeeded, and an error here also ends
                    ' the handler.
                    conn.Open()
                    da.DeleteCommand.ExecuteNonQuery()
                    conn.Close()
                End If
                ' Files are deleted only in this permanent-delete branch, whatever useserver says.
                ' The values of cells 2, 14 to 16 and 32 to 42 are each joined to imagesFolder as
                ' a file name.
                If CheckBox1.Checked = True Then
                    Try
                        ' Each file has its own Try with an empty Catch, so a missing file or an
                        ' unusable cell skips only that one file.
                        My.Computer.FileSystem.DeleteFile(My.Settings.imagesFolder & "\" & Form1.DataGridView1.Rows(value).Cells(2).Value)
                    Catch ex As Exception

                    End Try
                    Try
                        My.Computer.FileSystem.DeleteFile(My.Settings.imagesFolder & "\" & Form1.DataGridView1.Rows(value).Cells(14).Value)
                    Catch ex As Exception

                    End Try
                    Try
                        My.Computer.FileSystem.DeleteFile(My.Settings.imagesFolder & "\" & Form1.DataGridView1.Rows(value).Cells(15).Value)
                    Catch ex As Exception

                    End Try
                    Try
                        My.Computer.FileSystem.DeleteFile(My.Settings.imagesFolder & "\" & Form1.DataGridView1.Rows(value).Cells(16).Value)
                    Catch ex As Exception

                    End Try
                    Try
                        My.Computer.FileSystem.DeleteFile(My.Settings.imagesFolder & "\" & Form1.DataGridView1.Rows(value).Cells(32).Value)
                    Catch ex As Exception

                    End Try
                    Try
                        My.Computer.FileSystem.DeleteFile(My.Settings.imagesFolder & "\" & Form1.DataGridView1.Rows(value).Cells(33).Value)
                    Catch ex As Exception

                    End Try
                    Try
                        My.Computer.FileSystem.DeleteFile(My.Settings.imagesFolder & "\" & Form1.DataGridView1.Rows(value).Cells(34).Value)
                    Catch ex As Exception

                    End Try
                    Try
                        My.Computer.FileSystem.DeleteFile(My.Settings.imagesFolder & "\" & Form1.DataGridView1.Rows(value).Cells(35).Value)
                    Catch ex As Exception

                    End Try
                    Try
                        My.Computer.FileSystem.DeleteFile(My.Settings.imagesFolder & "\" & Form1.DataGridView1.Rows(value).Cells(36).Value)
                    Catch ex As Exception

                    End Try
                    Try
                        My.Computer.FileSystem.DeleteFile(My.Settings.imagesFolder & "\" & Form1.DataGridView1.Rows(value).Cells(37).Value)
                    Catch ex As Exception

                    End Try
                    Try
                        My.Computer.FileSystem.DeleteFile(My.Settings.imagesFolder & "\" & Form1.DataGridView1.Rows(value).Cells(38).Value)
                    Catch ex As Exception

                    End Try
                    Try
                        My.Computer.FileSystem.DeleteFile(My.Settings.imagesFolder & "\" & Form1.DataGridView1.Rows(value).Cells(39).Value)
                    Catch ex As Exception

                    End Try
                    Try
                        My.Computer.FileSystem.DeleteFile(My.Settings.imagesFolder & "\" & Form1.DataGridView1.Rows(value).Cells(40).Value)
                    Catch ex As Exception

                    End Try
                    Try
                        My.Computer.FileSystem.DeleteFile(My.Settings.imagesFolder & "\" & Form1.DataGridView1.Rows(value).Cells(41).Value)
                    Catch ex As Exception

                    End Try
                    Try
                        My.Computer.FileSystem.DeleteFile(My.Settings.imagesFolder & "\" & Form1.DataGridView1.Rows(value).Cells(42).Value)
                    Catch ex As Exception

                    End Try
                End If
            Else
                ' Moving to Trash happens only when useserver is exactly "no"; with "yes" or any
                ' other value the row is left unchanged.
                If My.Settings.useserver = "yes" Then
                End If

                If My.Settings.useserver = "no" Then
                    sPath = initpath
                    sConn = My.Settings.assetsdbConnectionString
                    conn.ConnectionString = sConn
                    cmd.Connection = conn
                    cmd.CommandType = CommandType.Text
                    ' Both location and parentNode become Trash. The Location-view query for the
                    ' Trash node matches on location, while the Category and Vendor queries below
                    ' leave these rows out.
                    cmd.CommandText = "update assets set location = 'Trash', parentNode = 'Trash' where ID like '" & Form1.DataGridView1.Rows(value).Cells(1).Value & "'"
                    da.UpdateCommand = cmd

                    conn.Open()
                    da.UpdateCommand.ExecuteNonQuery()
                    conn.Close()
                End If
            End If
        Next

        ' The reload picks its query from viewby. If it matches none of Location, Category or
        ' Vendor, nothing is filled here and the grid gets whatever ds holds under assets, or
        ' Nothing if that table was never added.
        If My.Settings.viewby = "Location" Then
            If Form1.strNode = "Locations" Then
                sConn = My.Settings.assetsdbConnectionString
                conn.ConnectionString = sConn
                cmd.Connection = conn
                cmd.CommandType = CommandType.Text
                ' Under the Locations root, every asset is listed with the newest ID first,
                ' trashed ones included.
                cmd.CommandText = "select * from assets order by ID desc"
                da.SelectCommand = cmd

                Try
                    ds.Tables.Add("assets")
                Catch ex As Exception

                End Try

                ds.Tables("assets").Clear()
                ' Fill leaves a connection that is already open still open, so it is closed
                ' explicitly after the fill.
                conn.Open()
                da.SelectCommand.ExecuteNonQuery()
                da.Fill(ds.Tables("assets"))

                conn.Close()
            Else

                sConn = My.Settings.assetsdbConnectionString
                conn.ConnectionString = sConn
                cmd.Connection = conn
                cmd.CommandType = CommandType.Text
                cmd.CommandText = "select * from assets where location like ? order by ID desc"
                ' The OleDb ? placeholder is positional. Parameters are cleared before and after,
                ' so the shared command brings exactly one value into this query and none into the
                ' next one.
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("?", Form1.strNode)
                da.SelectCommand = cmd

                Try
                    ds.Tables.Add("assets")
                Catch ex As Exception

                End Try

                ds.Tables("assets").Clear()
                conn.Open()
                da.SelectCommand.ExecuteNonQuery()
                da.Fill(ds.Tables("assets"))

                conn.Close()
                cmd.Parameters.Clear()
            End If

        End If
        If My.Settings.viewby = "Category" Then
            sConn = My.Settings.assetsdbConnectionString
            conn.ConnectionString = sConn
            cmd.Connection = conn
            cmd.CommandType = CommandType.Text
            ' Category and Vendor views filter on the node text and leave out trashed rows, so an
            ' asset just moved to Trash drops out of the grid.
            cmd.CommandText = "select * from assets where category like ? and location not like 'Trash' order by ID desc"
            cmd.Parameters.Clear()
            cmd.Parameters.AddWithValue("?", Form1.strNode)
            da.SelectCommand = cmd

            Try
                ds.Tables.Add("assets")
            Catch ex As Exception

            End Try

            ds.Tables("assets").Clear()
            conn.Open()
            da.SelectCommand.ExecuteNonQuery()
            da.Fill(ds.Tables("assets"))

            conn.Close()
            cmd.Parameters.Clear()
        End If
        If My.Settings.viewby = "Vendor" Then
            sConn = My.Settings.assetsdbConnectionString
            conn.ConnectionString = sConn
            cmd.Connection = conn
            cmd.CommandType = CommandType.Text
            cmd.CommandText = "select * from assets where purchasedFrom like ? and location not like 'Trash' order by ID desc"
            cmd.Parameters.Clear()
            cmd.Parameters.AddWithValue("?", Form1.strNode)
            da.SelectCommand = cmd

            Try
                ds.Tables.Add("assets")
            Catch ex As Exception

            End Try

            ds.Tables("assets").Clear()
            conn.Open()
            da.SelectCommand.ExecuteNonQuery()
            da.Fill(ds.Tables("assets"))

            conn.Close()
            cmd.Parameters.Clear()
        End If
        ' Rebinding replaces the grid contents, and Form1 then refreshes its preview pane and,
        ' after the dialog has closed, its trash state.
        Form1.DataGridView1.DataSource = ds.Tables("assets")
        Form1.fillPreviewPane()
        Me.Close()
        Me.Cursor = Cursors.Arrow
        Form1.checktrash()
    End Sub

    Private Sub deleteAsset_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The prompt and the checkbox follow the same node test as the click handler. The
        ' image-file option is offered only from the Trash node, the one place Button1 can delete
        ' for good.
        If Form1.strNode <> "Trash" Then
            CheckBox1.Visible = False
            Label1.Text = "Send to Trash?"
        Else
            CheckBox1.Visible = True
            Label1.Text = "Are you sure you want to delete?"
        End If
    End Sub

    ''' <summary>
    ''' Closes the dialog without touching the database or the grid.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
