' Prints the rows of printalldataset's "assets" table one row per page, and handles a few menu
' actions and the grid font change. Each PrintPage call reads the shared page index and draws a
' fixed layout for that row: a header, six image thumbnails and a striped table of labels and
' values. It then advances page and compares it with maxpage to decide whether another page
' follows. Every field is drawn inside its own Try block, so a missing column, row or image file
' blanks only that field. The menu handlers save their choices to My.Settings before refreshing
' the tree or grid that shows them.
Imports System
Imports System.Data.OleDb
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws row number page of the assets table onto one printed page; the frame spans x 20 to 830
    ''' and y 80 to 1000. With maxpage 3 and page starting at 0, rows 0, 1 and 2 print, and the
    ''' third call leaves page at 3, which ends the job. Nothing in this method resets page.
    ''' </summary>
    Private Sub PrintDocument2_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument2.PrintPage
        Try
            Dim ftext As Font = New Font("Times New Roman", 22, FontStyle.Underline)
            e.Graphics.DrawString("ZenleLia", New Font(ftext, FontStyle.Underline), Brushes.Black, 280, 20)

            Dim fstd As Font = New Font("Microsoft San Serif", 12, FontStyle.Bold)
            Dim fLG As Font = New Font("Microsoft San Serif", 11, FontStyle.Bold)
            Dim fSM As Font = New Font("Microsoft San Serif", 10, FontStyle.Bold)

            ' The date is turned into text implicitly, so it appears in the current culture's
            ' short date format.
            e.Graphics.DrawString(Today.Date, New Font(fLG, FontStyle.Underline), Brushes.Black, 750, 30)

            ' Two silver rectangles offset by one unit give the outer frame a doubled edge; its
            ' bottom at 80 + 920 = 1000 is where the value-column divider ends.
            Dim a As Drawing.Rectangle = New Drawing.Rectangle(20, 80, 810, 920)
            e.Graphics.DrawRectangle(Pens.Silver, a)
            a = New Drawing.Rectangle(19, 81, 812, 920)
            e.Graphics.DrawRectangle(Pens.Silver, a)

            ' The item-name row spans y 80 to 115, closed by this line and split at x 270 into
            ' label and value cells.
            e.Graphics.DrawLine(Pens.Silver, 20, 115, 830, 115)
            e.Graphics.DrawString("Item name", New Font(fstd, FontStyle.Regular), Brushes.Black, 30, 90)
            Try
                e.Graphics.DrawString(printalldataset.Tables("assets").Rows(page).Item(2).ToString, New Font(fLG, FontStyle.Regular), Brushes.Black, 285, 90)
            Catch ex As Exception

            End Try

            e.Graphics.DrawLine(Pens.Silver, 270, 80, 270, 115)

            ' The image band runs from y 115 to 265; the fill is inset by one unit on every side
            ' so the silver border stays visible.
            a = New Drawing.Rectangle(20, 115, 810, 150)
            e.Graphics.DrawRectangle(Pens.Silver, a)
            a = New Drawing.Rectangle(21, 116, 808, 148)
            e.Graphics.FillRectangle(Brushes.WhiteSmoke, a)

            e.Graphics.DrawString("Images", New Font(fSM, FontStyle.Regular), Brushes.Black, 30, 120)
            Try
                ' Columns 1, 13, 14, 15, 31 and 32 hold image file names relative to imagesFolder.
                ' A missing or unreadable file throws and leaves that slot empty.
                Dim img As Image = Image.FromFile(My.Settings.imagesFolder & "/" & printalldataset.Tables("assets").Rows(page).Item(1).ToString)

                ' The source image is scaled, without keeping its aspect ratio, onto a fresh
                ' 100-by-100 bitmap, and the other five slots repeat this at x 170, 300, 430, 560
                ' and 700. The destination is one unit larger than the bitmap so the picture
                ' reaches its right and bottom edges.
                Dim b As Bitmap = New Bitmap(img)
                Dim bmp As Bitmap = New Bitmap(100, 100)

                Dim graphic As Graphics = Graphics.FromImage(bmp)
                graphic.DrawImage(b, 0, 0, bmp.Width + 1, bmp.Height + 1)

                Dim image1 As Image = bmp
                e.Graphics.DrawImage(image1, 40, 140)
                ' The thumbnail is disposed only after DrawImage has rendered it onto the page.
                graphic.Dispose() : bmp.Dispose() : b.Dispose() : img.Dispose()
            Catch ex As Exception

            End Try
            Try
                Dim img1 As Image = Image.FromFile(My.Settings.imagesFolder & "/" & printalldataset.Tables("assets").Rows(page).Item(13).ToString)

                Dim b1 As Bitmap = New Bitmap(img1)
                Dim bmp1 As Bitmap = New Bitmap(100, 100)

                Dim graphic1 As Graphics = Graphics.FromImage(bmp1)
                graphic1.DrawImage(b1, 0, 0, bmp1.Width + 1, bmp1.Height + 1)

                Dim image12 As Image = bmp1
                e.Graphics.DrawImage(image12, 170, 140)
                graphic1.Dispose() : bmp1.Dispose() : b1.Dispose() : img1.Dispose()
            Catch ex As Exception

            End Try
            Try
                Dim img2 As Image = Image.FromFile(My.Settings.imagesFolder & "/" & printalldataset.Tables("assets").Rows(page).Item(14).ToString)

                Dim b2 As Bitmap = New Bitmap(img2)
                Dim bmp2 As Bitmap = New Bitmap(100, 100)

                Dim graphic2 As Graphics = Graphics.FromImage(bmp2)
                graphic2.DrawImage(b2, 0, 0, bmp2.Width + 1, bmp2.Height + 1)

                Dim image13 As Image = bmp2
                e.Graphics.DrawImage(image13, 300, 140)
                graphic2.Dispose() : bmp2.Dispose() : b2.Dispose() : img2.Dispose()
            Catch ex As Exception

            End Try
            Try
                Dim img3 As Image = Image.FromFile(My.Settings.imagesFolder & "/" & printalldataset.Tables("assets").Rows(page).Item(15).ToString)

                Dim b3 As Bitmap = New Bitmap(img3)
                Dim bmp3 As Bitmap = New Bitmap(100, 100)

                Dim graphic3 As Graphics = Graphics.FromImage(bmp3)
                graphic3.DrawImage(b3, 0, 0, bmp3.Width + 1, bmp3.Height + 1)

                Dim image14 As Image = bmp3
                e.Graphics.DrawImage(image14, 430, 140)
                graphic3.Dispose() : bmp3.Dispose() : b3.Dispose() : img3.Dispose()
            Catch ex As Exception

            End Try
            Try
                Dim img4 As Image = Image.FromFile(My.Settings.imagesFolder & "/" & printalldataset.Tables("assets").Rows(page).Item(31).ToString)

                Dim b4 As Bitmap = New Bitmap(img4)
                Dim bmp4 As Bitmap = New Bitmap(100, 100)

                Dim graphic4 As Graphics = Graphics.FromImage(bmp4)
                graphic4.DrawImage(b4, 0, 0, bmp4.Width + 1, bmp4.Height + 1)

                Dim image15 As Image = bmp4
                e.Graphics.DrawImage(image15, 560, 140)
                graphic4.Dispose() : bmp4.Dispose() : b4.Dispose() : img4.Dispose()
            Catch ex As Exception

            End Try
            Try
                Dim img5 As Image = Image.FromFile(My.Settings.imagesFolder & "/" & printalldataset.Tables("assets").Rows(page).Item(32).ToString)

                Dim b5 As Bitmap = New Bitmap(img5)
                Dim bmp5 As Bitmap = New Bitmap(100, 100)

                Dim graphic5 As Graphics = Graphics.FromImage(bmp5)
                graphic5.DrawImage(b5, 0, 0, bmp5.Width + 1, bmp5.Height + 1)

                Dim image16 As Image = bmp5
                ' The last slot spans x 700 to 800, inside the frame's right edge at 830.
                e.Graphics.DrawImage(image16, 700, 140)
                graphic5.Dispose() : bmp5.Dispose() : b5.Dispose() : img5.Dispose()
            Catch ex As Exception

            End Try

            ' Twenty bands of 35 units start at y 300, so lines fall at 300, 335 … 965, and every
            ' even-numbered band (300–335, 370–405 …) is shaded. Labels sit at 275 + 35·n, so ID
            ' lies just above the first band and the later rows alternate between shaded and plain
            ' bands.
            Dim y As Integer = 300
            For x As Integer = 0 To 19
                e.Graphics.DrawLine(Pens.Silver, 20, y, 830, y)
                If x Mod 2 = 0 Then
                    a = New Drawing.Rectangle(21, y + 1, 808, 35)
                    e.Graphics.FillRectangle(Brushes.WhiteSmoke, a)
                End If
                y = y + 35
            Next
            ' The divider separates labels at x 30 from values at x 285 and runs from the image
            ' band down to the frame bottom.
            e.Graphics.DrawLine(Pens.Silver, 270, 265, 270, 1000)

            ' Column indexes are fixed positions in the assets table, so reordering its columns
            ' changes which value prints beside each label.
            e.Graphics.DrawString("ID", New Font(fstd, FontStyle.Regular), Brushes.Black, 30, 275)
            Try
                e.Graphics.DrawString(printalldataset.Tables("assets").Rows(page).Item(0).ToString, New Font(fLG, FontStyle.Regular), Brushes.Black, 285, 275)
            Catch ex As Exception

            End Try
            e.Graphics.DrawString("Category", New Font(fstd, FontStyle.Regular), Brushes.Black, 30, 310)
            Try
                e.Graphics.DrawString(printalldataset.Tables("assets").Rows(page).Item(17).ToString, New Font(fLG, FontStyle.Regular), Brushes.Black, 285, 310)
            Catch ex As Exception

            End Try
            e.Graphics.DrawString("Location", New Font(fstd, FontStyle.Regular), Brushes.Black, 30, 345)
            Try
                e.Graphics.DrawString(printalldataset.Tables("assets").Rows(page).Item(11).ToString, New Font(fLG, FontStyle.Regular), Brushes.Black, 285, 345)
            Catch ex As Exception

            End Try
            e.Graphics.DrawString("Description", New Font(fstd, FontStyle.Regular), Brushes.Black, 30, 380)
            Try
                ' A layout rectangle makes the text wrap within the frame, in the band's 35 units,
                ' instead of running off the page.
                a = New Drawing.Rectangle(285, 380, 545, 35)
                e.Graphics.DrawString(printalldataset.Tables("assets").Rows(page).Item(9).ToString, New Font(fLG, FontStyle.Regular), Brushes.Black, a)
            Catch ex As Exception

            End Try
            e.Graphics.DrawString("Receipt / Invoice Number", New Font(fstd, FontStyle.Regular), Brushes.Black, 30, 415)
            Try
                e.Graphics.DrawString(printalldataset.Tables("assets").Rows(page).Item(24).ToString, New Font(fLG, FontStyle.Regular), Brushes.Black, 285, 415)
            Catch ex As Exception

            End Try
            e.Graphics.DrawString("Purchased From", New Font(fstd, FontStyle.Regular), Brushes.Black, 30, 450)
            Try
                e.Graphics.DrawString(printalldataset.Tables("assets").Rows(page).Item(5).ToString, New Font(fLG, FontStyle.Regular), Brushes.Black, 285, 450)
            Catch ex As Exception

            End Try
            e.Graphics.DrawString("Purchased Date", New Font(fstd, FontStyle.Regular), Brushes.Black, 30, 485)
            Try
                e.Graphics.DrawString(printalldataset.Tables("assets").Rows(page).Item(3).ToString, New Font(fLG, FontStyle.Regular), Brushes.Black, 285, 485)
            Catch ex As Exception

            End Try
            e.Graphics.DrawString("Purchased Price", New Font(fstd, FontStyle.Regular), Brushes.Black, 30, 520)
            Dim x2 As Decimal
            Try
                ' FormatCurrency rounds the stored text to two decimals in the current culture's
                ' currency format, and CDec parses that back. For example, "1234.5" becomes
                ' 1234.50, which is drawn without a currency symbol or grouping. A non-numeric
                ' value throws here, and x2 keeps whatever it held before.
                x2 = CDec(FormatCurrency(printalldataset.Tables("assets").Rows(page).Item(4).ToString, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault))
            Catch ex As Exception

            End Try
            Try
                e.Graphics.DrawString(x2, New Font(fLG, FontStyle.Regular), Brushes.Black, 285, 520)
            Catch ex As Exception

            End Try
            e.Graphics.DrawString("Replacement Cost", New Font(fstd, FontStyle.Regular), Brushes.Black, 30, 555)
            Try
                ' The replacement cost goes through the same round-trip into the same x2 variable.
                x2 = CDec(FormatCurrency(printalldataset.Tables("assets").Rows(page).Item(19).ToString, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault))
            Catch ex As Exception

            End Try
            Try
                e.Graphics.DrawString(x2, New Font(fLG, FontStyle.Regular), Brushes.Black, 285, 555)
            Catch ex As Exception

            End Try
            e.Graphics.DrawString("Condition", New Font(fstd, FontStyle.Regular), Brushes.Black, 30, 590)
            Try
                e.Graphics.DrawString(printalldataset.Tables("assets").Rows(page).Item(10).ToString, New Font(fLG, FontStyle.Regular), Brushes.Black, 285, 590)
            Catch ex As Exception

            End Try
            e.Graphics.DrawString("Quantity", New Font(fstd, FontStyle.Regular), Brushes.Black, 30, 625)
            Try
                e.Graphics.DrawString(printalldataset.Tables("assets").Rows(page).Item(12).ToString, New Font(fLG, FontStyle.Regular), Brushes.Black, 285, 625)
            Catch ex As Exception

            End Try
            e.Graphics.DrawString("Manufacturer", New Font(fstd, FontStyle.Regular), Brushes.Black, 30, 660)
            Try
                e.Graphics.DrawString(printalldataset.Tables("assets").Rows(page).Item(6).ToString, New Font(fLG, FontStyle.Regular), Brushes.Black, 285, 660)
            Catch ex As Exception

            End Try
            e.Graphics.DrawString("Model", New Font(fstd, FontStyle.Regular), Brushes.Black, 30, 695)
            Try
                e.Graphics.DrawString(printalldataset.Tables("assets").Rows(page).Item(7).ToString, New Font(fLG, FontStyle.Regular), Brushes.Black, 285, 695)
            Catch ex As Exception

            End Try
            e.Graphics.DrawString("Serial Number", New Font(fstd, FontStyle.Regular), Brushes.Black, 30, 730)
            Try
                e.Graphics.DrawString(printalldataset.Tables("assets").Rows(page).Item(8).ToString, New Font(fLG, FontStyle.Regular), Brushes.Black, 285, 730)
            Catch ex As Exception

            End Try
            e.Graphics.DrawString("Status", New Font(fstd, FontStyle.Regular), Brushes.Black, 30, 765)
            Try
                e.Graphics.DrawString(printalldataset.Tables("assets").Rows(page).Item(18).ToString, New Font(fLG, FontStyle.Regular), Brushes.Black, 285, 765)
            Catch ex As Exception

            End Try
            e.Graphics.DrawString("Color", New Font(fstd, FontStyle.Regular), Brushes.Black, 30, 800)
            Try
                e.Graphics.DrawString(printalldataset.Tables("assets").Rows(page).Item(26).ToString, New Font(fLG, FontStyle.Regular), Brushes.Black, 285, 800)
            Catch ex As Exception

            End Try
            e.Graphics.DrawString("Year", New Font(fstd, FontStyle.Regular), Brushes.Black, 30, 835)
            Try
                e.Graphics.DrawString(printalldataset.Tables("assets").Rows(page).Item(27).ToString, New Font(fLG, FontStyle.Regular), Brushes.Black, 285, 835)
            Catch ex As Exception

            End Try
            e.Graphics.DrawString("Size", New Font(fstd, FontStyle.Regular), Brushes.Black, 30, 870)
            Try
                e.Graphics.DrawString(printalldataset.Tables("assets").Rows(page).Item(29).ToString, New Font(fLG, FontStyle.Regular), Brushes.Black, 285, 870)
            Catch ex As Exception

            End Try
            e.Graphics.DrawString("Warranty", New Font(fstd, FontStyle.Regular), Brushes.Black, 30, 905)
            Try
                Dim r As Drawing.Rectangle = New Drawing.Rectangle(285, 905, 545, 35)
                ' The warranty row joins columns 58 and 59 with " / " and, like the description,
                ' wraps inside a 545-by-35 rectangle.
                e.Graphics.DrawString(printalldataset.Tables("assets").Rows(page).Item(58).ToString & "  /  " & printalldataset.Tables("assets").Rows(page).Item(59).ToString, New Font(fLG, FontStyle.Regular), Brushes.Black, r)
            Catch ex As Exception

            End Try
            e.Graphics.DrawString("Insurance", New Font(fstd, FontStyle.Regular), Brushes.Black, 30, 940)
            Try
                Dim r As Drawing.Rectangle = New Drawing.Rectangle(285, 940, 545, 35)
                ' The insurance row joins columns 22, 23 and 60 with "Policy #:" and "Coverage:"
                ' prefixes; if any one of the three reads fails, the whole row stays blank.
                e.Graphics.DrawString(printalldataset.Tables("assets").Rows(page).Item(22).ToString & "  /  Policy #: " & printalldataset.Tables("assets").Rows(page).Item(23).ToString & " / Coverage: " & printalldataset.Tables("assets").Rows(page).Item(60).ToString, New Font(fLG, FontStyle.Regular), Brushes.Black, r)

            Catch ex As Exception

            End Try
            e.Graphics.DrawString("Number Made", New Font(fstd, FontStyle.Regular), Brushes.Black, 30, 975)
            Try
                e.Graphics.DrawString(printalldataset.Tables("assets").Rows(page).Item(28).ToString, New Font(fLG, FontStyle.Regular), Brushes.Black, 285, 975)
            Catch ex As Exception

            End Try

            ' page advances on success and also in the outer Catch. A row that throws partway
            ' through the layout is therefore skipped rather than requested again on every call.
            page = page + 1
        Catch ex As Exception
            page = page + 1
        End Try
        ' HasMorePages makes the print system raise PrintPage again; once page reaches maxpage the
        ' job ends.
        If page < maxpage Then
            e.HasMorePages = True
        Else
            e.HasMorePages = False
        End If
    End Sub
    Private Sub ScheduleABackupToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ScheduleABackupToolStripMenuItem.Click

        ' The scheduler window opens only when login.authKey returns True for the saved serial and
        ' the given key; otherwise the user is asked for an activation code.
        If login.authKey(My.Settings.serial, "ACTIVATION_KEY_PLACEHOLDER") Then
            scheduler.Show()
        Else
            MsgBox("Please enter your activation code")
        End If

    End Sub
    Private Sub VendorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VendorToolStripMenuItem.Click

        ' The view mode is saved to user settings before the tree is rebuilt.
        My.Settings.viewby = "Vendor"
        My.Settings.Save()
        Try

            ' The three view-mode items are set so only one stays checked, which makes them behave
            ' as a radio group.
            LocationToolStripMenuItem.Checked = False
            CategoryToolStripMenuItem.Checked = False
            VendorToolStripMenuItem.Checked = True


        Catch ex As Exception

        End Try
        ' Clearing first means the tree shows only the nodes filltreeview adds for the new view.
        TreeView1.Nodes.Clear()
        filltreeview()

        Try
            TreeView1.ExpandAll()
        Catch ex As Exception

        End Try

        Label48.Text = "Summary by Vendor"

    End Sub
    Private Sub ActivationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ActivationToolStripMenuItem.Click

        Activation.Show()

    End Sub

    Private Sub GridFontSizeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridFontSizeToolStripMenuItem.Click
        ' Cancelling the dialog leaves the grid font and the saved settings untouched, and the
        ' timer is not started.
        If FontDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            changefont()
            ' tmrLVScroll starts only after changefont has applied and saved the new font.
            tmrLVScroll.Start()
        End If
    End Sub

    ''' <summary>
    ''' Applies FontDialog1's font to DataGridView1 and stores it and the first row's height in
    ''' My.Settings. It acts only when iconView is "small" or "large"; any other value leaves the
    ''' grid and settings unchanged. Both branches finish by calling initializeGridviewheaders.
    ''' </summary>
    Sub changefont()
        If My.Settings.iconView = "small" Then
            Dim textboxHeight As Integer
            Dim inc As Integer
            Dim y As Integer
            ' Only the small branch shows a wait cursor, and it is reset to the arrow before the
            ' headers are rebuilt.
            Me.Cursor = Cursors.WaitCursor
            ' The font is set on the grid, its row headers and its default row style so that every
            ' cell picks it up.
            DataGridView1.Font = FontDialog1.Font
            DataGridView1.RowHeadersDefaultCellStyle.Font = FontDialog1.Font
            DataGridView1.RowsDefaultCellStyle.Font = FontDialog1.Font

            y = DataGridView1.Rows.Count - 1
            ' With an empty grid this read fails, and the saved row height keeps its previous
            ' value.
            Try
                ' The height is read after the font is assigned, so the saved height is whatever
                ' the grid reports under the new font.
                textboxHeight = DataGridView1.Rows(0).Height
            Catch ex As Exception
                textboxHeight = My.Settings.rowheight
            End Try
            My.Settings.datagridfont = FontDialog1.Font
            My.Settings.rowheight = textboxHeight
            My.Settings.Save()
            Me.Cursor = Cursors.Arrow
            initializeGridviewheaders()
        End If

        If My.Settings.iconView = "large" Then
            ' Only this branch sets iconViewbool and forces black text; the small branch leaves
            ' both as they were.
            iconViewbool = "large"
            DataGridView1.Font = FontDialog1.Font
            DataGridView1.RowHeadersDefaultCellStyle.Font = FontDialog1.Font
            DataGridView1.RowsDefaultCellStyle.Font = FontDialog1.Font

            DataGridView1.ForeColor = Color.Black
            Dim y As Integer

            y = DataGridView1.Rows.Count - 1

            Try
                ' With an empty grid this read fails, and the saved row height is simply not
                ' updated before the font is stored.
                My.Settings.rowheight = DataGridView1.Rows(0).Height
            Catch ex As Exception

            End Try
            My.Settings.datagridfont = FontDialog1.Font
            My.Settings.Save()
            initializeGridviewheaders()
        End If

    End Sub

End Class
