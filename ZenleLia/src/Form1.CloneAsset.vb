' Clones the asset selected in the main grid into a new asset row, then copies its attachment,
' workbook and userfields rows under the new id; it also owner-draws the tab headers and re-runs
' the resize layout. Every database step reuses the form-level conn, cmd and da objects. Each step
' sets the connection string and command text again, then opens, executes and closes, so the steps
' must run strictly one after another. SQL is built as text, and copied values pass through
' QuoteSqlValue. The new id is worked out once, from the highest existing asset id, and reused for
' every child table.
Imports TaskScheduler
Imports AlexPilotti.FTPS.Client
Imports System.Threading.Thread
Imports System.Windows.Forms
Imports System.DBNull
Imports System.Data
Imports System.Data.OleDb
Imports System.Net.Mail
Imports WIA

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the whole clone in a fixed order: find the highest id, load the source row, insert the
    ''' new asset, then attachments, workbook and userfields, then refresh the grid. No transaction
    ''' wraps these statements, so rows inserted before a failure stay in the database.
    ''' </summary>
    Private Sub ToolStripButton16_Click(sender As Object, e As EventArgs) Handles ToolStripButton16.Click
        ' Choosing Cancel, or closing the box, skips both the clone and the grid refresh at the
        ' end.
        Dim result As DialogResult = MessageBox.Show("Are you sure to want to clone this asset?", "Clone?", MessageBoxButtons.OKCancel)
        If result = DialogResult.OK Then
            'clone asset workbook lines userfields
            Dim asset As New DataSet
            Try
                ' Cell 1 of the selected row (form-level rowindex) holds the source asset id. A
                ' non-numeric value throws here and lands in the outer handler before anything is
                ' written.
                Dim currasset As Integer = DataGridView1.Rows(rowindex).Cells.Item(1).Value

                Dim dsinstance As New DataSet
                ' Sorting descending puts the highest existing id in row 0, which becomes the base
                ' for the new id.
                SQLStr = "select * from assets order by id desc"
                sPath = initPath
                sConn = My.Settings.assetsdbConnectionString
                conn.ConnectionString = sConn
                cmd.Connection = conn
                cmd.CommandType = CommandType.Text
                cmd.CommandText = SQLStr
                da.SelectCommand = cmd

                Try
                    ' DataTableCollection.Add throws when a table of that name already exists. The
                    ' empty handler makes the add harmless on repeat, and Clear then empties
                    ' whatever is there.
                    dsinstance.Tables.Add("assets")
                Catch ex As Exception

                End Try

                dsinstance.Tables("assets").Clear()
                conn.Open()
                ' The select runs once here and again inside Fill; only the rows from Fill are
                ' kept.
                da.SelectCommand.ExecuteNonQuery()
                da.Fill(dsinstance.Tables("assets"))
                conn.Close()

                ' LIKE with no wildcard characters matches the id text exactly. This copy of the
                ' source row is read from the database because value 58 of the insert comes from
                ' it rather than from the grid.
                SQLStr = "select * from assets where id like '" & QuoteSqlValue(DataGridView1.Rows(rowindex).Cells.Item(1).Value) & "'"
                sPath = initPath
                sConn = My.Settings.assetsdbConnectionString
                conn.ConnectionString = sConn
                cmd.Connection = conn
                cmd.CommandType = CommandType.Text
                cmd.CommandText = SQLStr
                da.SelectCommand = cmd

                Try
                    asset.Tables.Add("assets")
                Catch ex As Exception

                End Try

                asset.Tables("assets").Clear()
                conn.Open()
                da.SelectCommand.ExecuteNonQuery()
                da.Fill(asset.Tables("assets"))
                conn.Close()

                'get new asset id 
                Dim newassetid As Integer = dsinstance.Tables("assets").Rows(0).Item(0).ToString

                ' The new id is the highest id plus one, e.g. 41 becomes 42, and an empty assets
                ' table makes Rows(0) throw into the outer handler. Grid cell indexes run one
                ' ahead of value positions: cell 1 is the id, so value k comes from cell k+1.
                ' Values 1–56 come from cells 2–57, value 57 is a single blank, value 58 is column
                ' 58 of the loaded row, and values 59–60 come from cells 60–61. That gives 61
                ' values, in table column order.
                SQLStr = "INSERT INTO assets VALUES ('" & newassetid + 1 & "', '" & QuoteSqlValue(DataGridView1.Rows(rowindex).Cells.Item(2).Value) & "', '" & QuoteSqlValue(DataGridView1.Rows(rowindex).Cells.Item(3).Value) & "', '" & QuoteSqlValue(DataGridView1.Rows(rowindex).Cells.Item(4).Value) & "', '" & QuoteSqlValue(DataGridView1.Rows(rowindex).Cells.Item(5).Value) & "', '" & QuoteSqlValue(DataGridView1.Rows(rowindex).Cells.Item(6).Value) & "', '" & QuoteSqlValue(DataGridView1.Rows(rowindex).Cells.Item(7).Value) & "', '" & QuoteSqlValue(DataGridView1.Rows(rowindex).Cells.Item(8).Value) & "', '" & QuoteSqlValue(DataGridView1.Rows(rowindex).Cells.Item(9).Value) & "', '" & QuoteSqlValue(DataGridView1.Rows(rowindex).Cells.Item(10).Value) & "', '" & QuoteSqlValue(DataGridView1.Rows(rowindex).Cells.Item(11).Value) & "', '" & QuoteSqlValue(DataGridView1.Rows(rowindex).Cells.Item(12).Value) & "', '" & QuoteSqlValue(DataGridView1.Rows(rowindex).Cells.Item(13).Value) & "', '" & QuoteSqlValue(DataGridView1.Rows(rowindex).Cells.Item(14).Value) & "', '" & QuoteSqlValue(DataGridView1.Rows(rowindex).Cells.Item(15).Value) & "', '" & QuoteSqlValue(DataGridView1.Rows(rowindex).Cells.Item(16).Value) & "','" & QuoteSqlValue(DataGridView1.Rows(rowindex).Cells.Item(17).Value) & "', '" & QuoteSqlValue(DataGridView1.Rows(rowindex).Cells.Item(18).Value) & "', '" & QuoteSqlValue(DataGridView1.Rows(rowindex).Cells.Item(19).Value) & "', '" & QuoteSqlValue(DataGridView1.Rows(rowindex).Cells.Item(20).Value) & "', '" & QuoteSqlValue(DataGridView1.Rows(rowindex).Cells.Item(21).Value) & "', '" & QuoteSqlValue(DataGridView1.Rows(rowindex).Cells.Item(22).Value) & "', '" & QuoteSqlValue(DataGridView1.Rows(rowindex).Cells.Item(23).Value) & "', '" & QuoteSqlValue(DataGridView1.Rows(rowindex).Cells.Item(24).Value) & "', '" & QuoteSqlValue(DataGridView1.Rows(rowindex).Cells.Item(25).Value) & "', '" & QuoteSqlValue(DataGridView1.Rows(rowindex).Cells.Item(26).Value) & "', '" & QuoteSqlValue(DataGridView1.Rows(rowindex).Cells.Item(27).Value) & "', '" & QuoteSqlValue(DataGridView1.Rows(rowindex).Cells.Item(28).Value) & "', '" & QuoteSqlValue(DataGridView1.Rows(rowindex).Cells.Item(29).Value) & "', '" & QuoteSqlValue(DataGridView1.Rows(rowindex).Cells.Item(30).Value) & "', '" & QuoteSqlValue(DataGridView1.Rows(rowindex).Cells.Item(31).Value) & "', '" & QuoteSqlValue(DataGridView1.Rows(rowindex).Cells.Item(32).Value) & "', '" & QuoteSqlValue(DataGridView1.Rows(rowindex).Cells.Item(33).Value) & "', '" & QuoteSqlValue(DataGridView1.Rows(rowindex).Cells.Item(34).Value) & "', '" & QuoteSqlValue(DataGridView1.Rows(rowindex).Cells.Item(35).Value) & "', '" & QuoteSqlValue(DataGridView1.Rows(rowindex).Cells.Item(36).Value) & "', '" & QuoteSqlValue(DataGridView1.Rows(rowindex).Cells.Item(37).Value) & "', '" & QuoteSqlValue(DataGridView1.Rows(rowindex).Cells.Item(38).Value) & "', '" & QuoteSqlValue(DataGridView1.Rows(rowindex).Cells.Item(39).Value) & "', '" & QuoteSqlValue(DataGridView1.Rows(rowindex).Cells.Item(40).Value) & "', '" & QuoteSqlValue(DataGridView1.Rows(rowindex).Cells.Item(41).Value) & "', '" & QuoteSqlValue(DataGridView1.Rows(rowindex).Cells.Item(42).Value) & "', '" & QuoteSqlValue(DataGridView1.Rows(rowindex).Cells.Item(43).Value) & "', '" & QuoteSqlValue(DataGridView1.Rows(rowindex).Cells.Item(44).Value) & "', '" & QuoteSqlValue(DataGridView1.Rows(rowindex).Cells.Item(45).Value) & "','" & QuoteSqlValue(DataGridView1.Rows(rowindex).Cells.Item(46).Value) & "','" & QuoteSqlValue(DataGridView1.Rows(rowindex).Cells.Item(47).Value) & "', '" & QuoteSqlValue(DataGridView1.Rows(rowindex).Cells.Item(48).Value) & "', '" & QuoteSqlValue(DataGridView1.Rows(rowindex).Cells.Item(49).Value) & "', '" & QuoteSqlValue(DataGridView1.Rows(rowindex).Cells.Item(50).Value) & "', '" & QuoteSqlValue(DataGridView1.Rows(rowindex).Cells.Item(51).Value) & "', '" & QuoteSqlValue(DataGridView1.Rows(rowindex).Cells.Item(52).Value) & "','" & QuoteSqlValue(DataGridView1.Rows(rowindex).Cells.Item(53).Value) & "', '" & QuoteSqlValue(DataGridView1.Rows(rowindex).Cells.Item(54).Value) & "', '" & QuoteSqlValue(DataGridView1.Rows(rowindex).Cells.Item(55).Value) & "', '" & QuoteSqlValue(DataGridView1.Rows(rowindex).Cells.Item(56).Value) & "', '" & QuoteSqlValue(DataGridView1.Rows(rowindex).Cells.Item(57).Value) & "', ' ', '" & QuoteSqlValue(asset.Tables("assets").Rows(0).Item(58).ToString) & "', '" & QuoteSqlValue(DataGridView1.Rows(rowindex).Cells.Item(60).Value) & "', '" & QuoteSqlValue(DataGridView1.Rows(rowindex).Cells.Item(61).Value) & "')"

                'clone asset 
                sPath = initPath
                sConn = My.Settings.assetsdbConnectionString
                conn.ConnectionString = sConn
                cmd.Connection = conn
                cmd.CommandType = CommandType.Text
                cmd.CommandText = SQLStr
                da.InsertCommand = cmd

                Try
                    dsinstance.Tables.Add("assets")
                Catch ex As Exception

                End Try

                dsinstance.Tables("assets").Clear()
                conn.Open()
                ' The statement is executed directly; da.InsertCommand only holds the command, and
                ' no adapter Update is involved.
                da.InsertCommand.ExecuteNonQuery()
                conn.Close()

                'clone attachments
                Try
                    ' currasset is an Integer, so it is concatenated as digits without going
                    ' through QuoteSqlValue.
                    SQLStr = "select * from attachments where id like '" & currasset & "'"
                    sPath = initPath
                    sConn = My.Settings.assetsdbConnectionString
                    conn.ConnectionString = sConn
                    cmd.Connection = conn
                    cmd.CommandType = CommandType.Text
                    cmd.CommandText = SQLStr
                    da.SelectCommand = cmd

                    Try
                        dsinstance.Tables.Add("attachments")
                    Catch ex As Exception

                    End Try

                    dsinstance.Tables("attachments").Clear()
                    conn.Open()
                    da.SelectCommand.ExecuteNonQuery()
                    da.Fill(dsinstance.Tables("attachments"))
                    conn.Close()

                    ' Only the first attachment row is copied, with the new id in place of column
                    ' 0 and columns 1–15 as loaded. With no attachments, Rows(0) throws and the
                    ' handler below silently skips this step.
                    SQLStr = "INSERT INTO attachments VALUES ('" & newassetid + 1 & "','" & QuoteSqlValue(dsinstance.Tables("attachments").Rows(0).Item(1).ToString) & "', '" & QuoteSqlValue(dsinstance.Tables("attachments").Rows(0).Item(2).ToString) & "', '" & QuoteSqlValue(dsinstance.Tables("attachments").Rows(0).Item(3).ToString) & "', '" & QuoteSqlValue(dsinstance.Tables("attachments").Rows(0).Item(4).ToString) & "', '" & QuoteSqlValue(dsinstance.Tables("attachments").Rows(0).Item(5).ToString) & "', '" & QuoteSqlValue(dsinstance.Tables("attachments").Rows(0).Item(6).ToString) & "', '" & QuoteSqlValue(dsinstance.Tables("attachments").Rows(0).Item(7).ToString) & "', '" & QuoteSqlValue(dsinstance.Tables("attachments").Rows(0).Item(8).ToString) & "', '" & QuoteSqlValue(dsinstance.Tables("attachments").Rows(0).Item(9).ToString) & "', '" & QuoteSqlValue(dsinstance.Tables("attachments").Rows(0).Item(10).ToString) & "', '" & QuoteSqlValue(dsinstance.Tables("attachments").Rows(0).Item(11).ToString) & "', '" & QuoteSqlValue(dsinstance.Tables("attachments").Rows(0).Item(12).ToString) & "', '" & QuoteSqlValue(dsinstance.Tables("attachments").Rows(0).Item(13).ToString) & "', '" & QuoteSqlValue(dsinstance.Tables("attachments").Rows(0).Item(14).ToString) & "', '" & QuoteSqlValue(dsinstance.Tables("attachments").Rows(0).Item(15).ToString) & "')"

                    sPath = initPath
                    sConn = My.Settings.assetsdbConnectionString
                    conn.ConnectionString = sConn
                    cmd.Connection = conn
                    cmd.CommandType = CommandType.Text
                    cmd.CommandText = SQLStr
                    da.InsertCommand = cmd

                    Try
                        dsinstance.Tables.Add("assets")
                    Catch ex As Exception

                    End Try

                    dsinstance.Tables("assets").Clear()
                    conn.Open()
                    da.InsertCommand.ExecuteNonQuery()
                    conn.Close()
                Catch ex As Exception
                    ' Closes the connection and lets the clone go on to the workbook rows without
                    ' showing a message.
                    conn.Close()
                End Try


                'asset workbook to be cloned update assetid accordingly
                Dim workbookds As New DataSet
                Try
                    sConn = My.Settings.assetsdbConnectionString
                    conn.ConnectionString = sConn
                    cmd.Connection = conn
                    cmd.CommandType = CommandType.Text
                    ' Workbook rows are matched on their assetID column, not on id, and come back
                    ' newest id first.
                    cmd.CommandText = "select * from workbook where assetID like '" & currasset & "' order by id desc"
                    da.SelectCommand = cmd

                    Try
                        workbookds.Tables.Add("workbook")
                    Catch ex As Exception

                    End Try

                    workbookds.Tables("workbook").Clear()
                    conn.Open()
                    da.SelectCommand.ExecuteNonQuery()
                    ' If this load fails, the empty handler below lets the loop run over whatever
                    ' the table holds, possibly no rows.
                    da.Fill(workbookds.Tables("workbook"))
                    conn.Close()

                Catch ex As Exception

                End Try


                ' Each workbook row is re-inserted with columns 0–3 copied as loaded, column 0
                ' included, and the new asset id as the fifth value. For example,
                ' ('7','a','b','c','41') is inserted as ('7','a','b','c','42'). A failed insert
                ' here is not caught in the loop: it jumps to the outer handler, and the
                ' userfields copy is skipped.
                For i As Integer = 0 To workbookds.Tables("workbook").Rows.Count - 1
                    sConn = My.Settings.assetsdbConnectionString
                    conn.ConnectionString = sConn
                    cmd.Connection = conn
                    cmd.CommandType = CommandType.Text
                    cmd.CommandText = "insert into workbook values ('" & QuoteSqlValue(workbookds.Tables("workbook").Rows(i).Item(0).ToString) & "', '" & QuoteSqlValue(workbookds.Tables("workbook").Rows(i).Item(1).ToString) & "', '" & QuoteSqlValue(workbookds.Tables("workbook").Rows(i).Item(2).ToString) & "', '" & QuoteSqlValue(workbookds.Tables("workbook").Rows(i).Item(3).ToString) & "', '" & newassetid + 1 & "')"
                    da.InsertCommand = cmd

                    Try
                        workbookds.Tables.Add("workbook")
                    Catch ex As Exception

                    End Try

                    conn.Open()
                    da.InsertCommand.ExecuteNonQuery()
                    conn.Close()
                Next

                'now for the user fields

                SQLStr = "select * from userfields where assetid like '" & QuoteSqlValue(DataGridView1.Rows(rowindex).Cells.Item(1).Value) & "'"
                ' Userfields are matched on the grid's cell 1 text, quoted this time, which is the
                ' same id held in currasset.
                sConn = My.Settings.assetsdbConnectionString
                conn.ConnectionString = sConn
                cmd.Connection = conn
                cmd.CommandType = CommandType.Text
                cmd.CommandText = SQLStr
                da.SelectCommand = cmd

                Try
                    asset.Tables.Add("userfields")
                Catch ex As Exception

                End Try

                asset.Tables("userfields").Clear()
                conn.Open()
                da.SelectCommand.ExecuteNonQuery()
                da.Fill(asset.Tables("userfields"))
                conn.Close()

                ' Each userfield row is copied with the new id replacing column 0 and columns 1–6
                ' kept. A failing row closes the connection, shows its message and lets the next
                ' row proceed.
                For i = 0 To asset.Tables("userfields").Rows.Count - 1
                    Try

                        SQLStr = "INSERT INTO userfields VALUES ('" & newassetid + 1 & "','" & QuoteSqlValue(asset.Tables("userfields").Rows(i).Item(1).ToString) & "', '" & QuoteSqlValue(asset.Tables("userfields").Rows(i).Item(2).ToString) & "', '" & QuoteSqlValue(asset.Tables("userfields").Rows(i).Item(3).ToString) & "', '" & QuoteSqlValue(asset.Tables("userfields").Rows(i).Item(4).ToString) & "', '" & QuoteSqlValue(asset.Tables("userfields").Rows(i).Item(5).ToString) & "', '" & QuoteSqlValue(asset.Tables("userfields").Rows(i).Item(6).ToString) & "')"

                        sPath = initPath
                        sConn = My.Settings.assetsdbConnectionString
                        conn.ConnectionString = sConn
                        cmd.Connection = conn
                        cmd.CommandType = CommandType.Text
                        cmd.CommandText = SQLStr
                        da.InsertCommand = cmd

                        Try
                            asset.Tables.Add("assets")
                        Catch ex As Exception

                        End Try

                        ' Clearing the loaded source asset row is harmless at this point, because
                        ' its column 58 was already baked into the asset insert text.
                        asset.Tables("assets").Clear()
                        conn.Open()
                        da.InsertCommand.ExecuteNonQuery()
                        conn.Close()
                    Catch ex As Exception
                        conn.Close()
                        MsgBox(ex.Message)
                    End Try
                Next

            Catch ex As Exception
                ' Any failure not caught by an inner handler ends the clone here. The grid refresh
                ' below still runs.
                MsgBox(ex.Message)
            End Try

            ' Selection goes back to the first grid row, because the reloaded grid holds one more
            ' asset and the old index may point elsewhere.
            rowindex = 0
            ' With an empty ToolStripButton4 caption the grid is reloaded through treeclick,
            ' called twice; otherwise the current filter is reapplied.
            If ToolStripButton4.Text = "" Then
                treeclick(Nothing)
                treeclick(Nothing)
            Else
                filterGridview()
            End If
        End If
    End Sub

    ''' <summary>
    ''' TabControl raises DrawItem only when its DrawMode is owner-draw. Every tab gets a WhiteSmoke
    ''' background and black centred text, and only the selected tab uses the larger underlined
    ''' font.
    ''' </summary>
    Private Sub TabControl1_DrawItem(sender As Object, e As DrawItemEventArgs) Handles TabControl1.DrawItem
        Dim currentTab As Graphics = e.Graphics

        Dim tp As TabPage = TabControl1.TabPages(e.Index)

        Dim tabfont As Font

        Dim stringF As New StringFormat
        ' The text rectangle is 12 px left of the tab and 25 px wider, so centred text sits about
        ' half a pixel right of the tab centre. For example, bounds X=100, W=80 gives a rectangle
        ' from 88 to 193, centred at 140.5 against the tab's 140. It also starts 2 px lower and is
        ' 2 px shorter.
        Dim rect As New RectangleF(e.Bounds.X - 12, e.Bounds.Y + 2, e.Bounds.Width + 25, e.Bounds.Height - 2)
        stringF.Alignment = StringAlignment.Center
        Dim str As String = tp.Text
        ' The font is created on every draw call and disposed at the end, even when the unselected
        ' branch never uses it.
        tabfont = New Font("Times New Roman", 12, FontStyle.Underline)

        Dim tabBrush As Brush
        If TabControl1.SelectedIndex = e.Index Then
            tabBrush = New SolidBrush(Color.WhiteSmoke)
            currentTab.FillRectangle(tabBrush, e.Bounds)
            ' The fill brush is disposed before the variable is reused for the text brush; the
            ' text brush is disposed after the If.
            tabBrush.Dispose()
            tabBrush = New SolidBrush(Color.Black)
            currentTab.DrawString(str, tabfont, tabBrush, rect, stringF)
        Else
            tabBrush = New SolidBrush(Color.WhiteSmoke)
            currentTab.FillRectangle(tabBrush, e.Bounds)
            tabBrush.Dispose()
            tabBrush = New SolidBrush(Color.Black)
            currentTab.DrawString(str, TabControl1.Font, tabBrush, rect, stringF)
        End If
        tabBrush.Dispose()
        tabfont.Dispose()
    End Sub

    Private Sub Form1_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        ' Re-runs the form's layout routine on every size change, including minimise and restore.
        initResizeComponents()
    End Sub

    ''' <summary>
    ''' Prepares a value for embedding between single quotes in built SQL text.
    ''' </summary>
    Private Function QuoteSqlValue(value As Object) As String
        ' A missing or database-null value becomes an empty string, so the SQL receives '' rather
        ' than NULL.
        If value Is Nothing OrElse IsDBNull(value) Then
            Return ""
        End If
        ' CStr converts non-strings using the current culture. Each embedded quote is doubled,
        ' e.g. it's becomes it''s, so the value cannot end its literal early.
        Return CStr(value).Replace("'", "''")
    End Function

End Class
