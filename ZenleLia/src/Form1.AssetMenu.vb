' Handles the asset grid's menu and toolbar actions: cloning the selected asset with its related
' records, opening the delete, help and credits forms, printing, and moving the grid selection up
' one row. Cloning runs a fixed sequence through the form's shared OleDb command, connection and
' adapter. It finds the highest asset id, reads the source asset, and inserts a copy under that id
' plus one. It then copies attachment, workbook and userfield rows keyed to the new id. Because
' one command object serves every statement, its parameters are cleared and refilled in the exact
' order of the "?" placeholders before each execution, and afterwards the grid is refreshed
' through treeclick or filterGridview.
Imports System.Data.OleDb

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' OleDb binds "?" placeholders by position, not by name, so each call fills the next
    ''' placeholder in order. Nothing and DBNull become an empty string, so a blank grid cell is
    ''' stored as "" rather than null. Every other value goes through CStr, so all cloned values are
    ''' bound as text.
    ''' </summary>
    Private Sub addTextParameter(ByVal value As Object)
        If value Is Nothing OrElse IsDBNull(value) Then
            cmd.Parameters.AddWithValue("?", "")
        Else
            cmd.Parameters.AddWithValue("?", CStr(value))
        End If
    End Sub

    ''' <summary>
    ''' Runs only after the user presses OK. Every insert is executed and closed on its own with no
    ''' transaction, so a failure partway leaves the rows already inserted in place.
    ''' </summary>
    Private Sub CloneAssetToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CloneAssetToolStripMenuItem.Click
        Dim result As DialogResult
        result = MessageBox.Show("Are you sure to want to clone this asset?", "Clone?", MessageBoxButtons.OKCancel)
        If result = DialogResult.OK Then
            Dim ds1 As DataSet
            ds1 = New DataSet

            Try
                Dim assetid_int As Integer
                ' The source asset id comes from cell 1 of the row at rowindex. The implicit
                ' conversion to Integer throws for a non-numeric cell, which lands in the outer
                ' handler.
                assetid_int = DataGridView1.Rows(rowindex).Cells(1).Value
                'get max index
                Dim indexds As New DataSet
                Dim maxIndex As Integer
                ' Descending order puts the highest id in the first row, which becomes maxIndex.
                ' If the table is empty, reading Rows(0) throws and the clone stops.
                SQLStr = "select * from assets order by id desc"
                cmd.Parameters.Clear()
                sPath = initPath
                sConn = My.Settings.assetsdbConnectionString
                conn.ConnectionString = sConn
                cmd.Connection = conn
                cmd.CommandType = CommandType.Text
                cmd.CommandText = SQLStr
                da.SelectCommand = cmd

                Try
                    ' Tables.Add throws when a table of that name already exists, and the empty
                    ' catch lets the existing table be reused. Clear then drops rows from any
                    ' earlier fill.
                    indexds.Tables.Add("assets")
                Catch ex As Exception
                End Try
                indexds.Tables("assets").Clear()
                conn.Open()
                da.SelectCommand.ExecuteNonQuery()
                da.Fill(indexds.Tables("assets"))
                conn.Close()
                SQLStr = "select * from assets where id like ?"
                cmd.Parameters.Clear()
                addTextParameter(DataGridView1.Rows(rowindex).Cells(1).Value)
                sPath = initPath
                sConn = My.Settings.assetsdbConnectionString
                conn.ConnectionString = sConn
                cmd.Connection = conn
                cmd.CommandType = CommandType.Text
                cmd.CommandText = SQLStr
                da.SelectCommand = cmd
                Try
                    ds1.Tables.Add("assets")
                Catch ex As Exception
                End Try

                ds1.Tables("assets").Clear()
                conn.Open()
                da.SelectCommand.ExecuteNonQuery()
                da.Fill(ds1.Tables("assets"))
                conn.Close()

                ' Column 0 of the top row is the highest id. For example, a top id of 41 gives the
                ' clone the id 42.
                maxIndex = indexds.Tables("assets").Rows(0)(0).ToString
                ' Builds 61 placeholders: the opening one plus one for each value of col from 2 to
                ' 61.
                SQLStr = "INSERT INTO assets VALUES (?"
                For col = 2 To 61
                    SQLStr = SQLStr & ", ?"
                Next
                SQLStr = SQLStr & ")"
                cmd.Parameters.Clear()
                ' Counting the values gives 1 new id, 56 grid cells, 1 space, 1 database value and
                ' 2 more cells, which is 61 and matches the placeholders. Cell k fills position k,
                ' so any change to the assets columns needs both loops and this count changed
                ' together.
                addTextParameter((maxIndex + 1).ToString)
                For col = 2 To 57
                    addTextParameter(DataGridView1.Rows(rowindex).Cells(col).Value)
                Next
                ' Positions 58 and 59 do not come from the grid. The 58th is a single space, and
                ' the 59th is zero-based column 58 of the source row as read from the database.
                ' Grid cells 58 and 59 are never read.
                addTextParameter(" ")
                addTextParameter(ds1.Tables("assets").Rows(0)(58).ToString)
                addTextParameter(DataGridView1.Rows(rowindex).Cells(60).Value)
                addTextParameter(DataGridView1.Rows(rowindex).Cells(61).Value)
                sPath = initPath
                sConn = My.Settings.assetsdbConnectionString
                conn.ConnectionString = sConn
                cmd.Connection = conn
                cmd.CommandType = CommandType.Text
                cmd.CommandText = SQLStr
                da.InsertCommand = cmd
                Try
                    indexds.Tables.Add("assets")
                Catch ex As Exception
                End Try
                indexds.Tables("assets").Clear()
                conn.Open()
                da.InsertCommand.ExecuteNonQuery()
                conn.Close()
                'attachments
                Try
                    ' Only the first matching attachment row is copied. When there is none,
                    ' Rows(0) throws, the inner catch closes the connection, and cloning continues
                    ' with the workbook.
                    SQLStr = "select * from attachments where id like ?"
                    cmd.Parameters.Clear()
                    addTextParameter(assetid_int.ToString)
                    sPath = initPath
                    sConn = My.Settings.assetsdbConnectionString
                    conn.ConnectionString = sConn
                    cmd.Connection = conn
                    cmd.CommandType = CommandType.Text
                    cmd.CommandText = SQLStr
                    da.SelectCommand = cmd
                    Try
                        indexds.Tables.Add("attachments")
                    Catch ex As Exception
                    End Try
                    indexds.Tables("attachments").Clear()
                    conn.Open()
                    da.SelectCommand.ExecuteNonQuery()
                    da.Fill(indexds.Tables("attachments"))
                    conn.Close()
                    ' Sixteen values are bound: the new asset id, then columns 1 to 15 of the
                    ' source attachment row.
                    SQLStr = "INSERT INTO attachments VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
                    cmd.Parameters.Clear()
                    addTextParameter((maxIndex + 1).ToString)
                    For col = 1 To 15
                        addTextParameter(indexds.Tables("attachments").Rows(0)(col).ToString)
                    Next
                    sPath = initPath
                    sConn = My.Settings.assetsdbConnectionString
                    conn.ConnectionString = sConn
                    cmd.Connection = conn
                    cmd.CommandType = CommandType.Text
                    cmd.CommandText = SQLStr
                    da.InsertCommand = cmd
                    Try
                        indexds.Tables.Add("assets")
                    Catch ex As Exception
                    End Try
                    indexds.Tables("assets").Clear()
                    conn.Open()
                    da.InsertCommand.ExecuteNonQuery()
                    conn.Close()
                Catch ex As Exception
                    conn.Close()
                End Try

                Dim ds_worbook As New DataSet
                'workbook
                Try
                    sConn = My.Settings.assetsdbConnectionString
                    conn.ConnectionString = sConn
                    cmd.Connection = conn
                    cmd.CommandType = CommandType.Text
                    cmd.Parameters.Clear()
                    addTextParameter(assetid_int.ToString)
                    ' If this select fails, the empty catch leaves the workbook table empty, and
                    ' the copy loop below then does nothing.
                    cmd.CommandText = "select * from workbook where assetID like ? order by id desc"
                    da.SelectCommand = cmd
                    Try
                        ds_worbook.Tables.Add("workbook")
                    Catch ex As Exception
                    End Try

                    ds_worbook.Tables("workbook").Clear()
                    conn.Open()
                    da.SelectCommand.ExecuteNonQuery()
                    da.Fill(ds_worbook.Tables("workbook"))
                    conn.Close()
                Catch ex As Exception
                End Try
                Dim workbook_index As Integer
                ' The row count is taken once before the loop, and the loop reads rows 0 to
                ' count-1 by index.
                workbook_index = ds_worbook.Tables("workbook").Rows.Count
                Dim x As Integer
                ' Each workbook row is reinserted with its first four columns unchanged and the
                ' new asset id as the fifth value. An insert failure here is not caught inside the
                ' loop, so it jumps to the outer handler and skips the userfields copy.
                Do While x < workbook_index

                    Try
                        Dim temp As Integer = ds_worbook.Tables("workbook").Rows.Count
                    Catch ex As Exception
                    End Try

                    sConn = My.Settings.assetsdbConnectionString
                    conn.ConnectionString = sConn
                    cmd.Connection = conn
                    cmd.CommandType = CommandType.Text
                    cmd.Parameters.Clear()
                    addTextParameter(ds_worbook.Tables("workbook").Rows(x)(0).ToString)
                    addTextParameter(ds_worbook.Tables("workbook").Rows(x)(1).ToString)
                    addTextParameter(ds_worbook.Tables("workbook").Rows(x)(2).ToString)
                    addTextParameter(ds_worbook.Tables("workbook").Rows(x)(3).ToString)
                    addTextParameter((maxIndex + 1).ToString)
                    cmd.CommandText = "insert into workbook values (?, ?, ?, ?, ?)"
                    da.InsertCommand = cmd
                    Try
                        ds_worbook.Tables.Add("workbook")
                    Catch ex As Exception
                    End Try
                    conn.Open()
                    da.InsertCommand.ExecuteNonQuery()
                    conn.Close()
                    x = x + 1
                Loop

                'get userfields
                SQLStr = "select * from userfields where assetid like ?"
                cmd.Parameters.Clear()
                ' The lookup key is the raw cell 1 value rather than assetid_int, so it is bound
                ' through CStr of the cell itself.
                addTextParameter(DataGridView1.Rows(rowindex).Cells(1).Value)
                sConn = My.Settings.assetsdbConnectionString
                conn.ConnectionString = sConn
                cmd.Connection = conn
                cmd.CommandType = CommandType.Text
                cmd.CommandText = SQLStr
                da.SelectCommand = cmd
                Try
                    ds1.Tables.Add("userfields")
                Catch ex As Exception
                End Try
                ds1.Tables("userfields").Clear()
                conn.Open()
                da.SelectCommand.ExecuteNonQuery()
                da.Fill(ds1.Tables("userfields"))
                conn.Close()
                Dim IndexArr As Integer
                IndexArr = ds1.Tables("userfields").Rows.Count
                ' Each userfield row is copied with column 0 replaced by the new asset id and
                ' columns 1 to 6 kept. A failing row shows its message and closes the connection,
                ' and the loop goes on to the next row.
                For i As Integer = 0 To IndexArr - 1
                    Try
                        SQLStr = "INSERT INTO userfields VALUES (?, ?, ?, ?, ?, ?, ?)"
                        cmd.Parameters.Clear()
                        addTextParameter((maxIndex + 1).ToString)
                        addTextParameter(ds1.Tables("userfields").Rows(i)(1).ToString)
                        addTextParameter(ds1.Tables("userfields").Rows(i)(2).ToString)
                        addTextParameter(ds1.Tables("userfields").Rows(i)(3).ToString)
                        addTextParameter(ds1.Tables("userfields").Rows(i)(4).ToString)
                        addTextParameter(ds1.Tables("userfields").Rows(i)(5).ToString)
                        addTextParameter(ds1.Tables("userfields").Rows(i)(6).ToString)
                        sPath = initPath
                        sConn = My.Settings.assetsdbConnectionString
                        conn.ConnectionString = sConn
                        cmd.Connection = conn
                        cmd.CommandType = CommandType.Text
                        cmd.CommandText = SQLStr
                        da.InsertCommand = cmd
                        Try
                            ds1.Tables.Add("assets")
                        Catch ex As Exception
                        End Try
                        ds1.Tables("assets").Clear()
                        conn.Open()
                        da.InsertCommand.ExecuteNonQuery()
                        conn.Close()
                    Catch ex As Exception
                        conn.Close()
                        MsgBox(ex.Message)
                    End Try

                Next
            Catch ex As Exception
                ' Any failure not handled by an inner catch ends the remaining steps here. The
                ' refresh below still runs.
                MsgBox(ex.Message)
            End Try
            ' Clears the shared parameters and resets rowindex to 0, so later actions start from
            ' the first row.
            cmd.Parameters.Clear()
            rowindex = 0
            ' The refresh path depends on ToolStripButton4's text. When it is empty, treeclick is
            ' called twice with e1, which is never assigned and so is Nothing. Otherwise
            ' filterGridview reapplies the grid filter.
            If ToolStripButton4.Text = "" Then
                Dim e1 As TreeNodeMouseClickEventArgs
                treeclick(e1)
                treeclick(e1)
            Else
                filterGridview()
            End If
        End If
    End Sub

    Private Sub DeleteAssetToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteAssetToolStripMenuItem.Click
        ' Opens the deleteAsset form without waiting for it to close.
        deleteAsset.Show()
    End Sub

    Private Sub ToolStripButton11_Click(sender As Object, e As EventArgs) Handles ToolStripButton11.Click
        Dim PrintDialog1 As New PrintDialog
        ' Cancelling the dialog prints nothing. On OK, the chosen printer settings are copied onto
        ' PrintDocument1 before Print is called.
        If PrintDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            PrintDocument1.DefaultPageSettings.Margins.Right = 20000
            PrintDocument1.PrinterSettings = PrintDialog1.PrinterSettings
            PrintDocument1.Print()
        End If
    End Sub

    Private Sub HelpContentsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HelpContentsToolStripMenuItem.Click
        Help.Show()
    End Sub

    Private Sub CreditsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CreditsToolStripMenuItem.Click
        Credits.Show()
    End Sub

    Private Sub PictureBox10_MouseDown(sender As Object, e As MouseEventArgs) Handles PictureBox10.MouseDown
        Try
            Dim ind As Integer
            ' On the first row, Rows(ind - 1) throws and the empty catch swallows it, so the
            ' selection stays put. The same happens when there is no current row. After a
            ' successful move, the preview pane, the component layout and the list view are
            ' refreshed in that order.
            ind = DataGridView1.CurrentRow.Index
            DataGridView1.CurrentCell = DataGridView1.Rows(ind - 1).Cells(0)
            fillPreviewPane()
            initResizeComponents()
            fillListview()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PictureBox10_MouseUp(sender As Object, e As MouseEventArgs) Handles PictureBox10.MouseUp
    End Sub
End Class
