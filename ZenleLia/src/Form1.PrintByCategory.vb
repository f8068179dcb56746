' Prints asset records one per page from the shared printalldataset table, and loads that table
' with the assets bought from the vendor in the selected grid row. The page handler reads row page
' of the "assets" table and draws a framed sheet: the item name, up to six photos scaled to 100 by
' 100 tiles, and a banded list of labelled fields. It then advances page and asks for another page
' while page is below maxpage. The vendor menu handler resets page, fills the same table and sets
' maxpage to its row count before starting PrintDocument5. Every dataset read sits in its own Try
' block, so a missing row, column or image leaves only that spot blank.
Imports System.Drawing.Imaging
Imports System.Drawing.Printing
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws one asset per call, taken from row page of printalldataset's "assets" table, and
    ''' advances page by one on both the success path and the error path.
    ''' </summary>
    Private Sub PrintDocument4_PrintPage(sender As System.Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument4.PrintPage


        Try

            Dim printfont As New Font("Times New Roman", 22, FontStyle.Underline)
            e.Graphics.DrawString("ZenleLia", New Font(printfont, FontStyle.Underline), Brushes.Black, 280, 20)

            ' These fonts are bold only as templates; each draw below builds a Regular copy, with
            ' labels at 12 points, values at 11 and the image caption at 10.
            Dim reportfont As New Font("Microsoft San Serif", 12, FontStyle.Bold)
            Dim mediumfont As New Font("Microsoft San Serif", 11, FontStyle.Bold)
            Dim smallfont As New Font("Microsoft San Serif", 10, FontStyle.Bold)

            ' yValue walks down the ruled bands in 35 unit steps, and xValue counts the bands so
            ' that alternate ones can be shaded.
            Dim yValue As Integer
            Dim xValue As Integer


            ' Today's date is converted to text implicitly, so its format follows the current
            ' culture.
            e.Graphics.DrawString(Today.Date, New Font(mediumfont, FontStyle.Underline), Brushes.Black, 750, 30)
            ' The outer frame spans x 20 to 830 and y 80 to 1000. The second rectangle, offset by
            ' one unit and two units wider, thickens the border.
            Dim rectangle1 As New Rectangle(20, 80, 810, 920)
            e.Graphics.DrawRectangle(Pens.Silver, rectangle1)
            rectangle1 = New Rectangle(19, 81, 812, 920)
            e.Graphics.DrawRectangle(Pens.Silver, rectangle1)
            ' This rule closes the item name row, which runs from y 80 to 115.
            e.Graphics.DrawLine(Pens.Silver, 20, 115, 830, 115)
            e.Graphics.DrawString("Item name", New Font(reportfont, FontStyle.Regular), Brushes.Black, 30, 90)
            Try
                ' The item name comes from column 2. If the row or column is missing, only this
                ' value is skipped.
                e.Graphics.DrawString(printalldataset.Tables("assets").Rows(page).Item(2).ToString, New Font(mediumfont, FontStyle.Regular), Brushes.Black, 285, 90)
            Catch ex As Exception

            End Try
            ' The divider at x 270 splits the label column from the value column, which starts at
            ' x 285.
            e.Graphics.DrawLine(Pens.Silver, 270, 80, 270, 115)
            ' The image band runs from y 115 to 265 and is filled inside its one unit border so
            ' the silver outline stays visible.
            rectangle1 = New Rectangle(20, 115, 810, 150)
            e.Graphics.DrawRectangle(Pens.Silver, rectangle1)
            rectangle1 = New Rectangle(21, 116, 808, 148)
            e.Graphics.FillRectangle(Brushes.WhiteSmoke, rectangle1)
            e.Graphics.DrawString("Images", New Font(smallfont, FontStyle.Regular), Brushes.Black, 30, 120)
            Dim bmp As Bitmap
            Dim img As Image
            Try
                ' Photo columns are 1, 13, 14, 15, 31 and 32, drawn left to right at x 40, 170,
                ' 300, 430, 560 and 700. If a file name is empty or the file is missing, FromFile
                ' throws and that slot stays blank.
                img = Image.FromFile(My.Settings.imagesFolder & "/" & printalldataset.Tables("assets").Rows(page).Item(1).ToString)
                ' Copying into a new Bitmap and then disposing the loaded image releases the file,
                ' which Image.FromFile otherwise holds open until disposal.
                bmp = New Bitmap(img)
                img.Dispose()
                Dim oBmp As New Bitmap(100, 100)
                Dim g As Graphics
                g = Graphics.FromImage(oBmp)
                ' The photo is stretched to 101 by 101 inside a 100 by 100 bitmap so it fully
                ' covers the tile's right and bottom edges. The aspect ratio is not kept.
                g.DrawImage(bmp, 0, 0, oBmp.Width + 1, oBmp.Height + 1)
                img = oBmp
                ' The tiles sit at y 140, so each 100 unit tile ends at 240, inside the band that
                ' ends at 265.
                e.Graphics.DrawImage(img, 40, 140)
                ' The tile has already been drawn on the page, so the temporary graphics and
                ' bitmaps can be released here.
                g.Dispose() : oBmp.Dispose() : bmp.Dispose()
            Catch ex As Exception
            End Try
            Try
                ' Same steps as the first slot, for the photo in column 13 at x 170.
                img = Image.FromFile(My.Settings.imagesFolder & "/" & printalldataset.Tables("assets").Rows(page).Item(13).ToString)
                bmp = New Bitmap(img)
                img.Dispose()
                Dim oBmp As New Bitmap(100, 100)
                Dim g As Graphics
                g = Graphics.FromImage(oBmp)
                g.DrawImage(bmp, 0, 0, oBmp.Width + 1, oBmp.Height + 1)
                img = oBmp
                e.Graphics.DrawImage(img, 170, 140)
                g.Dispose() : oBmp.Dispose() : bmp.Dispose()
            Catch ex As Exception
            End Try
            Try
                img = Image.FromFile(My.Settings.imagesFolder & "/" & printalldataset.Tables("assets").Rows(page).Item(14).ToString)
                bmp = New Bitmap(img)
                img.Dispose()
                Dim oBmp As New Bitmap(100, 100)
                Dim g As Graphics
                g = Graphics.FromImage(oBmp)
                g.DrawImage(bmp, 0, 0, oBmp.Width + 1, oBmp.Height + 1)
                img = oBmp
                e.Graphics.DrawImage(img, 300, 140)
                g.Dispose() : oBmp.Dispose() : bmp.Dispose()
            Catch ex As Exception
            End Try
            Try
                img = Image.FromFile(My.Settings.imagesFolder & "/" & printalldataset.Tables("assets").Rows(page).Item(15).ToString)
                bmp = New Bitmap(img)
                img.Dispose()
                Dim oBmp As New Bitmap(100, 100)
                Dim g As Graphics
                g = Graphics.FromImage(oBmp)
                g.DrawImage(bmp, 0, 0, oBmp.Width + 1, oBmp.Height + 1)
                img = oBmp
                e.Graphics.DrawImage(img, 430, 140)
                g.Dispose() : oBmp.Dispose() : bmp.Dispose()
            Catch ex As Exception
            End Try
            Try
                img = Image.FromFile(My.Settings.imagesFolder & "/" & printalldataset.Tables("assets").Rows(page).Item(31).ToString)
                bmp = New Bitmap(img)
                img.Dispose()
                Dim oBmp As New Bitmap(100, 100)
                Dim g As Graphics
                g = Graphics.FromImage(oBmp)
                g.DrawImage(bmp, 0, 0, oBmp.Width + 1, oBmp.Height + 1)
                img = oBmp
                e.Graphics.DrawImage(img, 560, 140)
                g.Dispose() : oBmp.Dispose() : bmp.Dispose()
            Catch ex As Exception
            End Try
            Try
                img = Image.FromFile(My.Settings.imagesFolder & "/" & printalldataset.Tables("assets").Rows(page).Item(32).ToString)
                bmp = New Bitmap(img)
                img.Dispose()
                Dim oBmp As New Bitmap(100, 100)
                Dim g As Graphics
                g = Graphics.FromImage(oBmp)
                g.DrawImage(bmp, 0, 0, oBmp.Width + 1, oBmp.Height + 1)
                img = oBmp
                e.Graphics.DrawImage(img, 700, 140)
                g.Dispose() : oBmp.Dispose() : bmp.Dispose()
            Catch ex As Exception
            End Try

            ' Twenty rules are drawn from y 300 down in 35 unit steps, so the last rule falls at
            ' 300 + 19 × 35 = 965.
            yValue = 300
            xValue = 0
            For v As Integer = 0 To 19
                e.Graphics.DrawLine(Pens.Silver, 20, yValue, 830, yValue)
                ' Only even-numbered bands are shaded, giving fills that start at y 301, 371, 441
                ' and so on up to 931. Each fill is 35 units tall.
                If xValue Mod 2 = 0 Then
                    rectangle1 = New Rectangle(21, yValue + 1, 808, 35)
                    e.Graphics.FillRectangle(Brushes.WhiteSmoke, rectangle1)
                End If
                yValue = yValue + 35
                xValue = xValue + 1
            Next


            ' This divider continues the label and value split from the image band down to the
            ' frame bottom at 1000.
            e.Graphics.DrawLine(Pens.Silver, 270, 265, 270, 1000)
            e.Graphics.DrawString("ID", New Font(reportfont, FontStyle.Regular), Brushes.Black, 30, 275)
            Try
                ' The ID row at y 275 sits between the image band and the first rule at 300. Each
                ' later label is 35 units lower, which places one field in each band.
                e.Graphics.DrawString(printalldataset.Tables("assets").Rows(page).Item(0).ToString, New Font(mediumfont, FontStyle.Regular), Brushes.Black, 285, 275)
            Catch ex As Exception

            End Try
            e.Graphics.DrawString("Category", New Font(reportfont, FontStyle.Regular), Brushes.Black, 30, 310)
            Try
                e.Graphics.DrawString(printalldataset.Tables("assets").Rows(page).Item(17).ToString, New Font(mediumfont, FontStyle.Regular), Brushes.Black, 285, 310)
            Catch ex As Exception

            End Try
            e.Graphics.DrawString("Location", New Font(reportfont, FontStyle.Regular), Brushes.Black, 30, 345)
            Try
                e.Graphics.DrawString(printalldataset.Tables("assets").Rows(page).Item(11).ToString, New Font(mediumfont, FontStyle.Regular), Brushes.Black, 285, 345)
            Catch ex As Exception

            End Try
            e.Graphics.DrawString("Description", New Font(reportfont, FontStyle.Regular), Brushes.Black, 30, 380)
            Try
                ' The layout rectangle wraps the description within the frame and the band's 35
                ' units. Any longer text is clipped instead of running into the Receipt row.
                Dim rectangle As New Rectangle(285, 380, 545, 35)
                e.Graphics.DrawString(printalldataset.Tables("assets").Rows(page).Item(9).ToString, New Font(mediumfont, FontStyle.Regular), Brushes.Black, rectangle)
            Catch ex As Exception

            End Try
            e.Graphics.DrawString("Receipt / Invoice Number", New Font(reportfont, FontStyle.Regular), Brushes.Black, 30, 415)
            Try
                e.Graphics.DrawString(printalldataset.Tables("assets").Rows(page).Item(24).ToString, New Font(mediumfont, FontStyle.Regular), Brushes.Black, 285, 415)
            Catch ex As Exception

            End Try
            e.Graphics.DrawString("Purchased From", New Font(reportfont, FontStyle.Regular), Brushes.Black, 30, 450)
            Try
                e.Graphics.DrawString(printalldataset.Tables("assets").Rows(page).Item(5).ToString, New Font(mediumfont, FontStyle.Regular), Brushes.Black, 285, 450)
            Catch ex As Exception

            End Try
            e.Graphics.DrawString("Purchased Date", New Font(reportfont, FontStyle.Regular), Brushes.Black, 30, 485)
            Try
                e.Graphics.DrawString(printalldataset.Tables("assets").Rows(page).Item(3).ToString, New Font(mediumfont, FontStyle.Regular), Brushes.Black, 285, 485)
            Catch ex As Exception

            End Try
            e.Graphics.DrawString("Purchased Price", New Font(reportfont, FontStyle.Regular), Brushes.Black, 30, 520)
            Dim myCurrency As Decimal
            Try
                ' FormatCurrency turns the column 4 text into a two-decimal currency string, and
                ' the assignment converts that string back to Decimal. If either step throws,
                ' myCurrency keeps its starting value of 0, and 0 is printed.
                myCurrency = FormatCurrency(printalldataset.Tables("assets").Rows(page).Item(4).ToString, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
            Catch ex As Exception

            End Try
            Try
                ' The Decimal is converted to text implicitly when drawn, so the printed value
                ' carries no currency symbol.
                e.Graphics.DrawString(myCurrency, New Font(mediumfont, FontStyle.Regular), Brushes.Black, 285, 520)
            Catch ex As Exception

            End Try
            e.Graphics.DrawString("Replacement Cost", New Font(reportfont, FontStyle.Regular), Brushes.Black, 30, 555)
            Try
                ' myCurrency is reused here for the column 19 value.
                myCurrency = FormatCurrency(printalldataset.Tables("assets").Rows(page).Item(19).ToString, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
            Catch ex As Exception

            End Try
            Try
                e.Graphics.DrawString(myCurrency, New Font(mediumfont, FontStyle.Regular), Brushes.Black, 285, 555)
            Catch ex As Exception

            End Try
            e.Graphics.DrawString("Condition", New Font(reportfont, FontStyle.Regular), Brushes.Black, 30, 590)
            Try
                e.Graphics.DrawString(printalldataset.Tables("assets").Rows(page).Item(10).ToString, New Font(mediumfont, FontStyle.Regular), Brushes.Black, 285, 590)
            Catch ex As Exception

            End Try
            e.Graphics.DrawString("Quantity", New Font(reportfont, FontStyle.Regular), Brushes.Black, 30, 625)
            Try
                e.Graphics.DrawString(printalldataset.Tables("assets").Rows(page).Item(12).ToString, New Font(mediumfont, FontStyle.Regular), Brushes.Black, 285, 625)
            Catch ex As Exception

            End Try
            e.Graphics.DrawString("Manufacturer", New Font(reportfont, FontStyle.Regular), Brushes.Black, 30, 660)
            Try
                e.Graphics.DrawString(printalldataset.Tables("assets").Rows(page).Item(6).ToString, New Font(mediumfont, FontStyle.Regular), Brushes.Black, 285, 660)
            Catch ex As Exception

            End Try
            e.Graphics.DrawString("Model", New Font(reportfont, FontStyle.Regular), Brushes.Black, 30, 695)
            Try
                e.Graphics.DrawString(printalldataset.Tables("assets").Rows(page).Item(7).ToString, New Font(mediumfont, FontStyle.Regular), Brushes.Black, 285, 695)
            Catch ex As Exception

            End Try
            e.Graphics.DrawString("Serial Number", New Font(reportfont, FontStyle.Regular), Brushes.Black, 30, 730)
            Try
                e.Graphics.DrawString(printalldataset.Tables("assets").Rows(page).Item(8).ToString, New Font(mediumfont, FontStyle.Regular), Brushes.Black, 285, 730)
            Catch ex As Exception

            End Try
            e.Graphics.DrawString("Status", New Font(reportfont, FontStyle.Regular), Brushes.Black, 30, 765)
            Try
                e.Graphics.DrawString(printalldataset.Tables("assets").Rows(page).Item(18).ToString, New Font(mediumfont, FontStyle.Regular), Brushes.Black, 285, 765)
            Catch ex As Exception

            End Try
            e.Graphics.DrawString("Color", New Font(reportfont, FontStyle.Regular), Brushes.Black, 30, 800)
            Try
                e.Graphics.DrawString(printalldataset.Tables("assets").Rows(page).Item(26).ToString, New Font(mediumfont, FontStyle.Regular), Brushes.Black, 285, 800)
            Catch ex As Exception

            End Try
            e.Graphics.DrawString("Year", New Font(reportfont, FontStyle.Regular), Brushes.Black, 30, 835)
            Try
                e.Graphics.DrawString(printalldataset.Tables("assets").Rows(page).Item(27).ToString, New Font(mediumfont, FontStyle.Regular), Brushes.Black, 285, 835)
            Catch ex As Exception

            End Try
            e.Graphics.DrawString("Size", New Font(reportfont, FontStyle.Regular), Brushes.Black, 30, 870)
            Try
                e.Graphics.DrawString(printalldataset.Tables("assets").Rows(page).Item(29).ToString, New Font(mediumfont, FontStyle.Regular), Brushes.Black, 285, 870)
            Catch ex As Exception

            End Try
            e.Graphics.DrawString("Warranty", New Font(reportfont, FontStyle.Regular), Brushes.Black, 30, 905)
            Try
                Dim rectangle As New Rectangle(285, 905, 545, 35)
                ' Columns 58 and 59 are joined with a slash. The 545 unit wide rectangle ends at x
                ' 830, the frame's right edge, and wraps any longer text.
                e.Graphics.DrawString(printalldataset.Tables("assets").Rows(page).Item(58).ToString & "  /  " & printalldataset.Tables("assets").Rows(page).Item(59).ToString, New Font(mediumfont, FontStyle.Regular), Brushes.Black, rectangle)
            Catch ex As Exception

            End Try
            e.Graphics.DrawString("Insurance", New Font(reportfont, FontStyle.Regular), Brushes.Black, 30, 940)
            Try
                Dim rectangle As New Rectangle(285, 940, 545, 35)
                ' Columns 22, 23 and 60 are combined into one line with policy and coverage
                ' labels. The string is built inside the Try, so if any of the three columns is
                ' missing, the whole line is left blank.
                e.Graphics.DrawString(printalldataset.Tables("assets").Rows(page).Item(22).ToString & "  /  Policy #: " & printalldataset.Tables("assets").Rows(page).Item(23).ToString & " / Coverage: " & printalldataset.Tables("assets").Rows(page).Item(60).ToString, New Font(mediumfont, FontStyle.Regular), Brushes.Black, rectangle)
            Catch ex As Exception

            End Try
            e.Graphics.DrawString("Number Made", New Font(reportfont, FontStyle.Regular), Brushes.Black, 30, 975)
            Try
                ' This last field at y 975 sits below the final rule at 965 and inside the frame,
                ' which ends at 1000.
                e.Graphics.DrawString(printalldataset.Tables("assets").Rows(page).Item(28).ToString, New Font(mediumfont, FontStyle.Regular), Brushes.Black, 285, 975)
            Catch ex As Exception

            End Try
            ' Advancing page here moves the next PrintPage call on to the following row.
            page += 1

        Catch ex As Exception
            ' An unexpected failure still advances page, so a bad row cannot make printing repeat
            ' the same page without end.
            page += 1

        End Try
        ' With 3 rows, maxpage is 3. The calls leave page at 1, 2 and then 3, so HasMorePages is
        ' True, True and then False, and three pages print. With no rows, page becomes 1 and a
        ' single empty frame prints.
        If page < maxpage Then
            e.HasMorePages = True
        Else
            e.HasMorePages = False
        End If


    End Sub


    ''' <summary>
    ''' Loads every asset whose purchasedFrom matches the vendor cell of the current grid row, then
    ''' prints PrintDocument5 on the printer chosen in the dialog.
    ''' </summary>
    Private Sub ByVendorToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ByVendorToolStripMenuItem.Click
        Dim PrintDialog1 As New PrintDialog
        Dim result As DialogResult
        ' The counters are reset before the dialog so that every print run starts from the first
        ' row.
        rowpos = 0
        ycount = 0
        page = 0

        ' If the dialog is cancelled, nothing is queried or printed.
        result = PrintDialog1.ShowDialog()
        If result = System.Windows.Forms.DialogResult.OK Then

            sConn = My.Settings.assetsdbConnectionString
            conn.ConnectionString = sConn
            cmd.Connection = conn
            cmd.CommandType = CommandType.Text
            ' The "?" placeholder is bound by position, so the parameter name added below does not
            ' matter, but the order in which parameters are added does. Rows come back with the
            ' highest ID first, and pages follow that order.
            cmd.CommandText = "select * from assets where purchasedFrom like ? order by ID desc"
            cmd.Parameters.Clear()
            ' Convert.ToString turns an empty cell (Nothing or DBNull) into an empty string.
            ' Because the value carries no wildcards, LIKE then matches only rows whose
            ' purchasedFrom is also empty.
            cmd.Parameters.AddWithValue("@purchasedFrom", Convert.ToString(DataGridView1.Rows(rowindex).Cells(6).Value))

            da.SelectCommand = cmd
            Try
                ' On the second and later runs the table already exists, so Tables.Add throws and
                ' the existing table is reused.
                printalldataset.Tables.Add("assets")
            Catch ex As Exception
                'table already exists in dataset
            End Try
            ' Clearing the table first stops a reprint from appending to the rows of the previous
            ' run.
            printalldataset.Tables("assets").Clear()
            conn.Open()
            da.SelectCommand.ExecuteNonQuery()
            ' Fill loads the matching rows into the existing "assets" table, and conn is closed
            ' afterwards.
            da.Fill(printalldataset.Tables("assets"))
            conn.Close()
            cmd.Parameters.Clear()
            ' One page per row, so maxpage equals the number of rows fetched.
            pagecount = printalldataset.Tables("assets").Rows.Count
            maxpage = pagecount
            PrintDocument5.DefaultPageSettings.Margins.Right = 20000
            ' The printer, copies and range chosen in the dialog are applied to the document
            ' before Print starts raising its page events.
            PrintDocument5.PrinterSettings = PrintDialog1.PrinterSettings
            PrintDocument5.Print()
        End If

    End Sub

End Class
