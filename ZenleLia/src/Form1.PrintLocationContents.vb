' Prints asset records from the assets database table, one record per page, after the user picks a
' printer. The location and category handlers reset the shared paging fields, fill the form-level
' printalldataset "assets" table through the shared conn, cmd and da objects, and set maxpage to
' the row count before starting a print job. PrintDocument3_PrintPage then draws the row at index
' page and advances page until it reaches maxpage. Each field and image is drawn inside its own
' Try block, so a missing column, null row or unreadable file leaves only that spot blank.
Imports System.Data.OleDb
Imports Microsoft.Win32
Imports System.Drawing.Printing
Imports System.ComponentModel

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Prints PrintDocument1 on the printer chosen in the dialog; nothing is queried here, and
    ''' cancelling the dialog prints nothing.
    ''' </summary>
    Private Sub SelectedAssetToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectedAssetToolStripMenuItem.Click
        Dim pd As PrintDialog = New PrintDialog()
        If pd.ShowDialog() = DialogResult.OK Then
            PrintDocument1.DefaultPageSettings.Margins.Right = 20000
            PrintDocument1.PrinterSettings = pd.PrinterSettings
            PrintDocument1.Print()
        End If
    End Sub

    ''' <summary>
    ''' Prints every asset whose location matches TextBox1's text, one asset per page, through
    ''' PrintDocument3.
    ''' </summary>
    Private Sub ContentsOfSelectedLocationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContentsOfSelectedLocationToolStripMenuItem.Click
        Dim pd As PrintDialog = New PrintDialog()
        ' Paging state is reset before the dialog opens, so each job starts from the first row
        ' even if an earlier job stopped part way.
        rowpos = 0
        ycount = 0
        page = 0
        Dim strSQL As String
        If pd.ShowDialog() = DialogResult.OK Then
            sConn = My.Settings.assetsdbConnectionString
            conn.ConnectionString = sConn
            cmd.Connection = conn
            cmd.CommandType = CommandType.Text
            ' OleDb binds parameters by position, so the "?" name is only a placeholder. No
            ' wildcards are added around the text, so LIKE matches the exact text unless the user
            ' types wildcards themselves. Rows come highest ID first, which sets the page order.
            strSQL = "select * from assets where location like ? order by ID desc"
            cmd.CommandText = strSQL
            ' cmd is shared with other handlers, and a leftover parameter would shift the
            ' positional binding, so parameters are cleared before the new value is added.
            cmd.Parameters.Clear()
            cmd.Parameters.AddWithValue("?", TextBox1.Text)
            da.SelectCommand = cmd
            Try
                ' Adding a second table named "assets" throws on every run after the first. The
                ' empty Catch swallows that, so the table is created once and then reused.
                printalldataset.Tables.Add("assets")
            Catch ex As Exception
            End Try
            ' Clearing drops the rows of the previous job so that two queries never mix in one
            ' printout.
            printalldataset.Tables("assets").Clear()
            conn.Open()
            da.SelectCommand.ExecuteNonQuery()
            ' The connection is already open, so Fill uses it as is and loads the matched rows
            ' into the reused table.
            da.Fill(printalldataset.Tables("assets"))
            conn.Close()
            cmd.Parameters.Clear()
            ' One page per row: with 3 matching rows, maxpage is 3 and the page handler prints
            ' indices 0, 1 and 2.
            pagecount = printalldataset.Tables("assets").Rows.Count
            maxpage = pagecount
            PrintDocument3.DefaultPageSettings.Margins.Right = 20000
            PrintDocument3.PrinterSettings = pd.PrinterSettings
            ' Print raises PrintPage once per page until the handler sets HasMorePages to False.
            PrintDocument3.Print()
        End If
    End Sub

    ''' <summary>
    ''' Draws one asset record, the row at index page, as a bordered form with a title, today's
    ''' date, a strip of up to six thumbnails and a table of labelled fields. It then advances page
    ''' and tells the print system whether another page follows.
    ''' </summary>
    Private Sub PrintDocument3_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument3.PrintPage
        Dim priceconvert As Decimal
        Try
            Dim titleFont As Font = New Font("Times New Roman", 22, FontStyle.Underline)
            ' New Font(titleFont, FontStyle.Underline) builds a copy with the same face and size.
            ' The title sits at x 280, y 20 in page units.
            e.Graphics.DrawString("ZenleLia", New Font(titleFont, FontStyle.Underline), Brushes.Black, 280, 20)
            Dim font1 As Font = New Font("Microsoft San Serif", 12, FontStyle.Bold)
            Dim font2 As Font = New Font("Microsoft San Serif", 11, FontStyle.Bold)
            Dim font3 As Font = New Font("Microsoft San Serif", 10, FontStyle.Bold)
            e.Graphics.DrawString(Today.Date, New Font(font2, FontStyle.Underline), Brushes.Black, 750, 30)
            ' Two rectangles offset by one unit draw a doubled outer border around the form from y
            ' 80 to about 1000.
            Dim rect1 As Rectangle = New Rectangle(20, 80, 810, 920)
            e.Graphics.DrawRectangle(Pens.Silver, rect1)
            rect1 = New Rectangle(19, 81, 812, 920)
            e.Graphics.DrawRectangle(Pens.Silver, rect1)
            e.Graphics.DrawLine(Pens.Silver, 20, 115, 830, 115)
            e.Graphics.DrawString("Item name", New Font(font1, FontStyle.Regular), Brushes.Black, 30, 90)
            Try
                ' Column 2 of the row prints as the item name. Every column number in this handler
                ' is a position in the select * result, so it follows the table's column order.
                e.Graphics.DrawString(printalldataset.Tables("assets").Rows(page).Item(2).ToString, New Font(font2, FontStyle.Regular), Brushes.Black, 285, 90)
            Catch ex As Exception
            End Try
            e.Graphics.DrawLine(Pens.Silver, 270, 80, 270, 115)
            ' This shaded band from y 115 to 265 holds the image strip.
            Dim rectangle2 As Rectangle = New Rectangle(20, 115, 810, 150)
            e.Graphics.DrawRectangle(Pens.Silver, rectangle2)
            Dim rectangle1 As Rectangle = New Rectangle(21, 116, 808, 148)
            e.Graphics.FillRectangle(Brushes.WhiteSmoke, rectangle1)
            e.Graphics.DrawString("Images", New Font(font3, FontStyle.Regular), Brushes.Black, 30, 120)
            Try
                ' Each thumbnail path is the imagesFolder setting, a slash and the file name
                ' stored in the row. An empty column or a missing file makes FromFile throw, and
                ' that slot is left blank.
                Dim Img As System.Drawing.Image = Image.FromFile(My.Settings.imagesFolder & "/" & printalldataset.Tables("assets").Rows(page).Item(1).ToString())
                Dim bmp As Bitmap = New Bitmap(Img)
                Dim img2 As Bitmap = New Bitmap(100, 100)
                Dim gr As Graphics = Graphics.FromImage(img2)
                ' The source is stretched onto a 101 by 101 area of a 100 by 100 bitmap, so every
                ' thumbnail prints at the same fixed size whatever the source dimensions.
                gr.DrawImage(bmp, 0, 0, img2.Width + 1, img2.Height + 1)
                Dim imageDisp As Image = img2
                e.Graphics.DrawImage(imageDisp, 40, 140)
                ' The Graphics object and all three images are disposed after each thumbnail is
                ' drawn, so file handles and GDI memory do not build up over a long job.
                gr.Dispose() : img2.Dispose() : bmp.Dispose() : Img.Dispose()
            Catch ex As Exception
            End Try
            Try
                ' Same thumbnail steps for column 13, placed 130 units to the right of the first
                ' slot.
                Dim Img2 As System.Drawing.Image = Image.FromFile(My.Settings.imagesFolder & "/" & printalldataset.Tables("assets").Rows(page).Item(13).ToString())
                Dim bmp2 As Bitmap = New Bitmap(Img2)
                Dim img22 As Bitmap = New Bitmap(100, 100)
                Dim gr2 As Graphics = Graphics.FromImage(img22)
                gr2.DrawImage(bmp2, 0, 0, img22.Width + 1, img22.Height + 1)
                Dim imageDisp2 As Image = img22
                e.Graphics.DrawImage(imageDisp2, 170, 140)
                gr2.Dispose() : img22.Dispose() : bmp2.Dispose() : Img2.Dispose()
            Catch ex As Exception
            End Try
            Try
                ' Column 14, in the slot at x 300.
                Dim Img3 As System.Drawing.Image = Image.FromFile(My.Settings.imagesFolder & "/" & printalldataset.Tables("assets").Rows(page).Item(14).ToString())
                Dim bmp3 As Bitmap = New Bitmap(Img3)
                Dim img23 As Bitmap = New Bitmap(100, 100)
                Dim gr3 As Graphics = Graphics.FromImage(img23)
                gr3.DrawImage(bmp3, 0, 0, img23.Width + 1, img23.Height + 1)
                Dim imageDisp3 As Image = img23
                e.Graphics.DrawImage(imageDisp3, 300, 140)
                gr3.Dispose() : img23.Dispose() : bmp3.Dispose() : Img3.Dispose()
            Catch ex As Exception
            End Try
            Try
                ' Column 15, in the slot at x 430.
                Dim Img4 As System.Drawing.Image = Image.FromFile(My.Settings.imagesFolder & "/" & printalldataset.Tables("assets").Rows(page).Item(15).ToString())
                Dim bmp4 As Bitmap = New Bitmap(Img4)
                Dim img24 As Bitmap = New Bitmap(100, 100)
                Dim gr4 As Graphics = Graphics.FromImage(img24)
                gr4.DrawImage(bmp4, 0, 0, img24.Width + 1, img24.Height + 1)
                Dim imageDisp4 As Image = img24
                e.Graphics.DrawImage(imageDisp4, 430, 140)
                gr4.Dispose() : img24.Dispose() : bmp4.Dispose() : Img4.Dispose()
            Catch ex As Exception
            End Try
            Try
                ' Column 31, in the slot at x 560.
                Dim Img5 As System.Drawing.Image = Image.FromFile(My.Settings.imagesFolder & "/" & printalldataset.Tables("assets").Rows(page).Item(31).ToString())
                Dim bmp5 As Bitmap = New Bitmap(Img5)
                Dim img25 As Bitmap = New Bitmap(100, 100)
                Dim gr5 As Graphics = Graphics.FromImage(img25)
                gr5.DrawImage(bmp5, 0, 0, img25.Width + 1, img25.Height + 1)
                Dim imageDisp5 As Image = img25
                e.Graphics.DrawImage(imageDisp5, 560, 140)
                gr5.Dispose() : img25.Dispose() : bmp5.Dispose() : Img5.Dispose()
            Catch ex As Exception
            End Try
            Try
                ' Column 32 fills the last slot at x 700, so the six thumbnails span x 40 to 800.
                Dim Img6 As System.Drawing.Image = Image.FromFile(My.Settings.imagesFolder & "/" & printalldataset.Tables("assets").Rows(page).Item(32).ToString())
                Dim bmp6 As Bitmap = New Bitmap(Img6)
                Dim img26 As Bitmap = New Bitmap(100, 100)
                Dim gr6 As Graphics = Graphics.FromImage(img26)
                gr6.DrawImage(bmp6, 0, 0, img26.Width + 1, img26.Height + 1)
                Dim imageDisp6 As Image = img26
                e.Graphics.DrawImage(imageDisp6, 700, 140)
                gr6.Dispose() : img26.Dispose() : bmp6.Dispose() : Img6.Dispose()
            Catch ex As Exception
            End Try
            ' Draws 20 horizontal rules 35 units apart, from y 300 to y 965, behind the field
            ' table.
            Dim incr As Integer = 300
            For rowcount = 0 To 19
                e.Graphics.DrawLine(Pens.Silver, 20, incr, 830, incr)
                ' Only even-numbered bands are shaded. For example, rowcount 0 draws the rule at
                ' 300 and fills y 301 to 336, while rowcount 1 draws the rule at 335 and leaves
                ' its band white, which gives alternating stripes.
                If rowcount Mod 2 = 0 Then
                    Dim rectangleRow As Rectangle = New Rectangle(21, incr + 1, 808, 35)
                    e.Graphics.FillRectangle(Brushes.WhiteSmoke, rectangleRow)
                End If
                incr = incr + 35
            Next
            ' This vertical divider separates the labels at x 30 from the values at x 285, from
            ' below the image strip to the bottom border.
            e.Graphics.DrawLine(Pens.Silver, 270, 265, 270, 1000)
            ' Field labels start at y 275 and each later one sits 35 units lower, matching the
            ' band spacing above.
            e.Graphics.DrawString("ID", New Font(font1, FontStyle.Regular), Brushes.Black, 30, 275)
            Try
                e.Graphics.DrawString(printalldataset.Tables("assets").Rows(page).Item(0).ToString, New Font(font2, FontStyle.Regular), Brushes.Black, 285, 275)
            Catch ex As Exception
            End Try
            e.Graphics.DrawString("Category", New Font(font1, FontStyle.Regular), Brushes.Black, 30, 310)
            Try
                e.Graphics.DrawString(printalldataset.Tables("assets").Rows(page).Item(17).ToString, New Font(font2, FontStyle.Regular), Brushes.Black, 285, 310)
            Catch ex As Exception
            End Try
            e.Graphics.DrawString("Location", New Font(font1, FontStyle.Regular), Brushes.Black, 30, 345)
            Try
                e.Graphics.DrawString(printalldataset.Tables("assets").Rows(page).Item(11).ToString, New Font(font2, FontStyle.Regular), Brushes.Black, 285, 345)
            Catch ex As Exception
            End Try
            e.Graphics.DrawString("Description", New Font(font1, FontStyle.Regular), Brushes.Black, 30, 380)
            Try
                ' The description wraps inside a rectangle of the band's 35 units, so text that
                ' does not fit is cut off.
                Dim rect12 As Rectangle = New Rectangle(285, 380, 545, 35)
                e.Graphics.DrawString(printalldataset.Tables("assets").Rows(page).Item(9).ToString, New Font(font2, FontStyle.Regular), Brushes.Black, rect12)
            Catch ex As Exception
            End Try
            e.Graphics.DrawString("Receipt / Invoice Number", New Font(font1, FontStyle.Regular), Brushes.Black, 30, 415)
            Try
                e.Graphics.DrawString(printalldataset.Tables("assets").Rows(page).Item(24).ToString, New Font(font2, FontStyle.Regular), Brushes.Black, 285, 415)
            Catch ex As Exception
            End Try
            e.Graphics.DrawString("Purchased From", New Font(font1, FontStyle.Regular), Brushes.Black, 30, 450)
            Try
                e.Graphics.DrawString(printalldataset.Tables("assets").Rows(page).Item(5).ToString, New Font(font2, FontStyle.Regular), Brushes.Black, 285, 450)
            Catch ex As Exception
            End Try
            e.Graphics.DrawString("Purchased Date", New Font(font1, FontStyle.Regular), Brushes.Black, 30, 485)
            Try
                e.Graphics.DrawString(printalldataset.Tables("assets").Rows(page).Item(3).ToString, New Font(font2, FontStyle.Regular), Brushes.Black, 285, 485)
            Catch ex As Exception
            End Try
            e.Graphics.DrawString("Purchased Price", New Font(font1, FontStyle.Regular), Brushes.Black, 30, 520)
            Try
                ' FormatCurrency turns the column text into a currency string with two decimals,
                ' which is converted to Decimal on assignment before drawing. A non-numeric value
                ' throws, and the exception is swallowed.
                priceconvert = FormatCurrency(printalldataset.Tables("assets").Rows(page).Item(4).ToString, 2)
            Catch ex As Exception
            End Try
            Try
                e.Graphics.DrawString(priceconvert, New Font(font2, FontStyle.Regular), Brushes.Black, 285, 520)
            Catch ex As Exception
            End Try
            e.Graphics.DrawString("Replacement Cost", New Font(font1, FontStyle.Regular), Brushes.Black, 30, 555)
            Try
                ' The replacement cost in column 19 goes through the same conversion and reuses
                ' priceconvert.
                priceconvert = FormatCurrency(printalldataset.Tables("assets").Rows(page).Item(19).ToString, 2)
            Catch ex As Exception
            End Try
            Try
                e.Graphics.DrawString(priceconvert, New Font(font2, FontStyle.Regular), Brushes.Black, 285, 555)
            Catch ex As Exception
            End Try
            e.Graphics.DrawString("Condition", New Font(font1, FontStyle.Regular), Brushes.Black, 30, 590)
            Try
                e.Graphics.DrawString(printalldataset.Tables("assets").Rows(page).Item(10).ToString, New Font(font2, FontStyle.Regular), Brushes.Black, 285, 590)
            Catch ex As Exception
            End Try
            e.Graphics.DrawString("Quantity", New Font(font1, FontStyle.Regular), Brushes.Black, 30, 625)
            Try
                e.Graphics.DrawString(printalldataset.Tables("assets").Rows(page).Item(12).ToString, New Font(font2, FontStyle.Regular), Brushes.Black, 285, 625)
            Catch ex As Exception
            End Try
            e.Graphics.DrawString("Manufacturer", New Font(font1, FontStyle.Regular), Brushes.Black, 30, 660)
            Try
                e.Graphics.DrawString(printalldataset.Tables("assets").Rows(page).Item(6).ToString, New Font(font2, FontStyle.Regular), Brushes.Black, 285, 660)
            Catch ex As Exception
            End Try
            e.Graphics.DrawString("Model", New Font(font1, FontStyle.Regular), Brushes.Black, 30, 695)
            Try
                e.Graphics.DrawString(printalldataset.Tables("assets").Rows(page).Item(7).ToString, New Font(font2, FontStyle.Regular), Brushes.Black, 285, 695)
            Catch ex As Exception
            End Try
            e.Graphics.DrawString("Serial Number", New Font(font1, FontStyle.Regular), Brushes.Black, 30, 730)
            Try
                e.Graphics.DrawString(printalldataset.Tables("assets").Rows(page).Item(8).ToString, New Font(font2, FontStyle.Regular), Brushes.Black, 285, 730)
            Catch ex As Exception
            End Try
            e.Graphics.DrawString("Status", New Font(font1, FontStyle.Regular), Brushes.Black, 30, 765)
            Try
                e.Graphics.DrawString(printalldataset.Tables("assets").Rows(page).Item(18).ToString, New Font(font2, FontStyle.Regular), Brushes.Black, 285, 765)
            Catch ex As Exception
            End Try
            e.Graphics.DrawString("Color", New Font(font1, FontStyle.Regular), Brushes.Black, 30, 800)
            Try
                e.Graphics.DrawString(printalldataset.Tables("assets").Rows(page).Item(26).ToString, New Font(font2, FontStyle.Regular), Brushes.Black, 285, 800)
            Catch ex As Exception
            End Try
            e.Graphics.DrawString("Year", New Font(font1, FontStyle.Regular), Brushes.Black, 30, 835)
            Try
                e.Graphics.DrawString(printalldataset.Tables("assets").Rows(page).Item(27).ToString, New Font(font2, FontStyle.Regular), Brushes.Black, 285, 835)
            Catch ex As Exception
            End Try
            e.Graphics.DrawString("Size", New Font(font1, FontStyle.Regular), Brushes.Black, 30, 870)
            Try
                e.Graphics.DrawString(printalldataset.Tables("assets").Rows(page).Item(29).ToString, New Font(font2, FontStyle.Regular), Brushes.Black, 285, 870)
            Catch ex As Exception
            End Try
            e.Graphics.DrawString("Warranty", New Font(font1, FontStyle.Regular), Brushes.Black, 30, 905)
            Try
                ' The warranty line joins columns 58 and 59 with a slash inside a 35-unit
                ' rectangle, so long text wraps and is cut off like the description.
                Dim rect2 = New Rectangle(285, 905, 545, 35)
                e.Graphics.DrawString(printalldataset.Tables("assets").Rows(page).Item(58).ToString & "  /  " & printalldataset.Tables("assets").Rows(page).Item(59).ToString, New Font(font2, FontStyle.Regular), Brushes.Black, rect2)
            Catch ex As Exception
            End Try
            e.Graphics.DrawString("Insurance", New Font(font1, FontStyle.Regular), Brushes.Black, 30, 940)
            Try
                Dim rect3 = New Rectangle(285, 940, 545, 35)
                ' The insurance line joins columns 22, 23 and 60 with fixed captions into one
                ' wrapped string.
                e.Graphics.DrawString(printalldataset.Tables("assets").Rows(page).Item(22).ToString & "  /  Policy #: " & printalldataset.Tables("assets").Rows(page).Item(23).ToString & " / Coverage: " & printalldataset.Tables("assets").Rows(page).Item(60).ToString, New Font(font2, FontStyle.Regular), Brushes.Black, rect3)
            Catch ex As Exception
            End Try
            e.Graphics.DrawString("Number Made", New Font(font1, FontStyle.Regular), Brushes.Black, 30, 975)
            Try
                ' Number Made at y 975 is the last field, just inside the border that ends near y
                ' 1000.
                e.Graphics.DrawString(printalldataset.Tables("assets").Rows(page).Item(28).ToString, New Font(font2, FontStyle.Regular), Brushes.Black, 285, 975)
            Catch ex As Exception
            End Try
            ' page advances only after the whole record has been drawn.
            page = page + 1
        Catch ex As Exception
            ' Any failure outside the inner blocks still advances page, so the next call moves to
            ' the next row rather than drawing the same one again.
            page = page + 1
        End Try
        ' For example, with maxpage 3 the value of page is 3 after the third page and printing
        ' stops. With no matching rows, maxpage is 0, so the first page prints the empty frame and
        ' labels, page becomes 1, and the job ends.
        If page < maxpage Then
            e.HasMorePages = True
        Else
            e.HasMorePages = False
        End If
    End Sub

    ''' <summary>
    ''' Prints assets that share a category with the grid row at rowindex, through PrintDocument4,
    ''' using the same query and fill steps as the location print.
    ''' </summary>
    Private Sub ByCategoryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ByCategoryToolStripMenuItem.Click
        Dim pd As PrintDialog = New PrintDialog()
        rowpos = 0
        ycount = 0
        page = 0
        Dim strSQL As String
        If pd.ShowDialog() = DialogResult.OK Then
            sConn = My.Settings.assetsdbConnectionString
            conn.ConnectionString = sConn
            cmd.Connection = conn
            cmd.CommandType = CommandType.Text
            strSQL = "select * from assets where category like ? order by ID desc"
            cmd.CommandText = strSQL
            cmd.Parameters.Clear()
            ' The category comes from cell 18 of DataGridView1's row at rowindex. Convert.ToString
            ' turns a null or DBNull cell into an empty string.
            cmd.Parameters.AddWithValue("?", Convert.ToString(DataGridView1.Rows(rowindex).Cells(18).Value))
            da.SelectCommand = cmd
            Try
                printalldataset.Tables.Add("assets")
            Catch ex As Exception
            End Try
            printalldataset.Tables("assets").Clear()
            conn.Open()
            da.SelectCommand.ExecuteNonQuery()
            da.Fill(printalldataset.Tables("assets"))
            conn.Close()
            cmd.Parameters.Clear()
            pagecount = printalldataset.Tables("assets").Rows.Count
            ' maxpage again equals the number of matched rows, one page per asset.
            maxpage = pagecount
            PrintDocument4.DefaultPageSettings.Margins.Right = 20000
            PrintDocument4.PrinterSettings = pd.PrinterSettings
            ' Starts the job on the printer chosen in the dialog.
            PrintDocument4.Print()
        End If
    End Sub

End Class
