' Draws a printed asset sheet, one asset row from the "assets" table of printalldataset on each
' page, and adds two grid context-menu handlers. The form-level counter page selects the row for
' the current page, and each PrintPage call advances it. The counter is compared with maxpage to
' decide whether the print job continues, so page must hold the first row index before printing
' starts. Every field is read by column ordinal rather than by name, so reordering the query's
' columns changes what lands under each label.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Variables"

#End Region
#Region "Methods"


    ''' <summary>
    ''' Runs once per printed page; the printing system keeps calling it while HasMorePages is left
    ''' True. The layout uses fixed coordinates: a header, a bordered box from y 80 to 1000, a
    ''' 150-unit image band, and 20 label/value rows 35 units tall. Labels sit at x 30 and values at
    ''' x 285, on either side of a divider at x 270.
    ''' </summary>
    Private Sub PrintDocument5_PrintPage(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument5.PrintPage

        ' Each field has its own inner Try with an empty Catch, so a bad row, a missing column or
        ' a missing file only leaves that one field blank and the rest of the page still prints.
        Try

            'Print the Title name of the company in top page -above
            Dim titlefont As New Drawing.Font("Times New Roman", 22, FontStyle.Underline)
            ' The font already carries Underline, and the wrapping New Font sets Underline again,
            ' so the title prints underlined either way.
            e.Graphics.DrawString("ZenleLia", New Font(titlefont, FontStyle.Underline), Brushes.Black, 280, 20)
            Dim descfont As New Drawing.Font("Microsoft San Serif", 12, FontStyle.Bold)
            Dim desc1font As New Drawing.Font("Microsoft San Serif", 11, FontStyle.Bold)
            Dim desc2font As New Drawing.Font("Microsoft San Serif", 10, FontStyle.Bold)
            ' The Date is implicitly converted to a string in the current culture's short date
            ' format before drawing.
            e.Graphics.DrawString(Today.Date, New Font(desc1font, FontStyle.Underline), Brushes.Black, 750, 30)


            'Print Box border around the page
            Dim i As Integer
            ' Two silver rectangles offset by one unit draw a two-unit-thick border; rect1 spans x
            ' 20 to 830 and y 80 to 1000, and that bottom edge is where the row divider also ends.
            Dim rect1 = New Rectangle(20, 80, 810, 920)
            e.Graphics.DrawRectangle(Pens.Silver, rect1)
            Dim rect2 = New Rectangle(19, 81, 812, 920)
            e.Graphics.DrawRectangle(Pens.Silver, rect2)

            '-----Top Section-------
            e.Graphics.DrawLine(Pens.Silver, 20, 115, 830, 115)
            e.Graphics.DrawString("Item name", New Drawing.Font(descfont, FontStyle.Regular), Brushes.Black, 30, 90)
            Try
                ' Column 2 of the current row is the value shown beside "Item name".
                e.Graphics.DrawString(printalldataset.Tables("assets").Rows(page).Item(2).ToString(), New Font(desc1font, FontStyle.Regular), Brushes.Black, 285, 90)
            Catch ex As Exception

            End Try
            ' Short divider for the header row only (y 80 to 115); the full-height divider for the
            ' field rows is drawn separately further down.
            e.Graphics.DrawLine(Pens.Silver, 270, 80, 270, 115)
            'Draw box shadow
            Dim rect3 = New Rectangle(20, 115, 810, 150)
            ' The image band runs from y 115 to 265; the fill is inset one unit so it does not
            ' cover the silver outline.
            e.Graphics.DrawRectangle(Pens.Silver, rect3)
            Dim rect4 = New Rectangle(21, 116, 808, 148)
            e.Graphics.FillRectangle(Brushes.WhiteSmoke, rect4)
            e.Graphics.DrawString("Images", New Drawing.Font(desc2font, FontStyle.Regular), Brushes.Black, 30, 120)
            'draw images
            'declare image object to get location from the database output
            Dim image101, image102, image103, image104, image105, image106 As Image
            Dim sourceBitmap, sourceBitmap2, sourceBitmap3, sourceBitmap4, sourceBitmap5, sourceBitmap6 As Bitmap
            Dim destinationBitmap, destinationBitmap2, destinationBitmap3, destinationBitmap4, destinationBitmap5, destinationBitmap6 As Bitmap
            Dim newG, newG2, newG3, newG4, newG5, newG6 As Graphics


            'image1 ----------------------------------------------
            Try

                ' Builds the file path by joining the configured images folder and the filename
                ' stored in column 1. An empty or missing filename makes FromFile throw, which
                ' leaves this slot blank.
                image101 = Image.FromFile(My.Settings.imagesFolder + "/" + printalldataset.Tables("assets").Rows(page).Item(1).ToString())
                sourceBitmap = New Bitmap(image101)
                destinationBitmap = New Bitmap(100, 100)
                newG = Graphics.FromImage(destinationBitmap)
                ' Stretches the source to 101 by 101 into a 100 by 100 bitmap, so the thumbnail
                ' fills the whole square; the aspect ratio is not kept.
                newG.DrawImage(sourceBitmap, 0, 0, destinationBitmap.Width + 1, destinationBitmap.Height + 1)
                Dim newImage As Image = destinationBitmap
                ' Six 100-unit thumbnails sit at x 40, 170, 300, 430, 560 and 700, leaving 30
                ' units between them, all at y 140 inside the image band.
                e.Graphics.DrawImage(newImage, 40, 140)
                ' Disposes the per-image GDI+ objects once the thumbnail has been drawn to the
                ' page, so each slot releases its file and bitmaps before the next slot loads.
                newG.Dispose() : destinationBitmap.Dispose() : sourceBitmap.Dispose() : image101.Dispose()

            Catch ex As Exception


            End Try
            'image2 ------------------------------------
            Try

                ' Second image slot; it follows the same steps as the first but reads its filename
                ' from column 13 and draws at x 170.
                image102 = Image.FromFile(My.Settings.imagesFolder + "/" + printalldataset.Tables("assets").Rows(page).Item(13).ToString())
                sourceBitmap2 = New Bitmap(image102)
                destinationBitmap2 = New Bitmap(100, 100)
                newG2 = Graphics.FromImage(destinationBitmap2)
                newG2.DrawImage(sourceBitmap2, 0, 0, destinationBitmap2.Width + 1, destinationBitmap2.Height + 1)
                Dim newImage2 As Image = destinationBitmap2
                e.Graphics.DrawImage(newImage2, 170, 140)
                newG2.Dispose() : destinationBitmap2.Dispose() : sourceBitmap2.Dispose() : image102.Dispose()


            Catch ex As Exception


            End Try

            'image3
            Try

                ' Third slot, filename from column 14, drawn at x 300.
                image103 = Image.FromFile(My.Settings.imagesFolder + "/" + printalldataset.Tables("assets").Rows(page).Item(14).ToString())
                sourceBitmap3 = New Bitmap(image103)
                destinationBitmap3 = New Bitmap(100, 100)
                newG3 = Graphics.FromImage(destinationBitmap3)
                newG3.DrawImage(sourceBitmap3, 0, 0, destinationBitmap3.Width + 1, destinationBitmap3.Height + 1)
                Dim newImage3 As Image = destinationBitmap3
                e.Graphics.DrawImage(newImage3, 300, 140)
                newG3.Dispose() : destinationBitmap3.Dispose() : sourceBitmap3.Dispose() : image103.Dispose()
            Catch ex As Exception

            End Try

            'image4
            Try

                ' Fourth slot, filename from column 15, drawn at x 430.
                image104 = Image.FromFile(My.Settings.imagesFolder + "/" + printalldataset.Tables("assets").Rows(page).Item(15).ToString())
                sourceBitmap4 = New Bitmap(image104)
                destinationBitmap4 = New Bitmap(100, 100)
                newG4 = Graphics.FromImage(destinationBitmap4)
                newG4.DrawImage(sourceBitmap4, 0, 0, destinationBitmap4.Width + 1, destinationBitmap4.Height + 1)
                Dim newImage4 As Image = destinationBitmap4
                e.Graphics.DrawImage(newImage4, 430, 140)
                newG4.Dispose() : destinationBitmap4.Dispose() : sourceBitmap4.Dispose() : image104.Dispose()
            Catch ex As Exception

            End Try

            'image5
            Try

                ' Fifth slot, filename from column 31, drawn at x 560.
                image105 = Image.FromFile(My.Settings.imagesFolder + "/" + printalldataset.Tables("assets").Rows(page).Item(31).ToString())
                sourceBitmap5 = New Bitmap(image105)
                destinationBitmap5 = New Bitmap(100, 100)
                newG5 = Graphics.FromImage(destinationBitmap5)
                newG5.DrawImage(sourceBitmap5, 0, 0, destinationBitmap5.Width + 1, destinationBitmap5.Height + 1)
                Dim newImage5 As Image = destinationBitmap5
                e.Graphics.DrawImage(newImage5, 560, 140)
                newG5.Dispose() : destinationBitmap5.Dispose() : sourceBitmap5.Dispose() : image105.Dispose()
            Catch ex As Exception

            End Try

            'image6
            Try

                ' Sixth slot, filename from column 32, drawn at x 700.
                image106 = Image.FromFile(My.Settings.imagesFolder + "/" + printalldataset.Tables("assets").Rows(page).Item(32).ToString())
                sourceBitmap6 = New Bitmap(image106)
                destinationBitmap6 = New Bitmap(100, 100)
                newG6 = Graphics.FromImage(destinationBitmap6)
                newG6.DrawImage(sourceBitmap6, 0, 0, destinationBitmap6.Width + 1, destinationBitmap6.Height + 1)
                Dim newImage6 As Image = destinationBitmap6
                e.Graphics.DrawImage(newImage6, 700, 140)
                newG6.Dispose() : destinationBitmap6.Dispose() : sourceBitmap6.Dispose() : image106.Dispose()
            Catch ex As Exception

            End Try

            'End of images code

            Dim j As Integer = 300
            ' Draws 20 horizontal rules 35 units apart, starting at y 300: i=0 at 300, i=1 at 335,
            ' through i=19 at 965. j finishes at 1000, which is the bottom of the border.
            For i = 0 To 19
                e.Graphics.DrawLine(Pens.Silver, 20, j, 830, j)
                ' Even rows are shaded, giving alternating stripes: i=0 fills y 301–336, i=2 fills
                ' y 371–406, and so on.
                If i Mod 2 = 0 Then
                    Dim rectb4 = New Rectangle(21, j + 1, 808, 35)
                    e.Graphics.FillRectangle(Brushes.WhiteSmoke, rectb4)
                End If
                j = j + 35
            Next i
            ' Full-height column divider from the bottom of the image band (265) to the bottom of
            ' the border (1000).
            e.Graphics.DrawLine(Pens.Silver, 270, 265, 270, 1000)
            ' The first label at y 275 sits above the first rule at 300. Each later label is 35
            ' lower (310, 345, … 975), so each one falls inside its own stripe; keep that 35 step
            ' when adding rows.
            e.Graphics.DrawString("ID", New Drawing.Font(descfont, FontStyle.Regular), Brushes.Black, 30, 275)
            Try
                e.Graphics.DrawString(printalldataset.Tables("assets").Rows(page).Item(0).ToString(), New Font(desc1font, FontStyle.Regular), Brushes.Black, 285, 275)
            Catch ex As Exception

            End Try
            e.Graphics.DrawString("Category", New Drawing.Font(descfont, FontStyle.Regular), Brushes.Black, 30, 310)
            Try
                e.Graphics.DrawString(printalldataset.Tables("assets").Rows(page).Item(17).ToString(), New Font(desc1font, FontStyle.Regular), Brushes.Black, 285, 310)
            Catch ex As Exception

            End Try


            e.Graphics.DrawString("Location", New Drawing.Font(descfont, FontStyle.Regular), Brushes.Black, 30, 345)
            Try
                e.Graphics.DrawString(printalldataset.Tables("assets").Rows(page).Item(11).ToString(), New Font(desc1font, FontStyle.Regular), Brushes.Black, 285, 345)
            Catch ex As Exception

            End Try
            e.Graphics.DrawString("Description", New Drawing.Font(descfont, FontStyle.Regular), Brushes.Black, 30, 380)

            Try
                ' The band's 35 units tall, so the description wraps and is clipped after that.
                Dim rectdesc = New Rectangle(285, 380, 545, 35)
                e.Graphics.DrawString(printalldataset.Tables("assets").Rows(page).Item(9).ToString(), New Font(desc1font, FontStyle.Regular), Brushes.Black, rectdesc)
            Catch ex As Exception

            End Try

            e.Graphics.DrawString("Receipt / Invoice Number", New Drawing.Font(descfont, FontStyle.Regular), Brushes.Black, 30, 415)
            Try
                e.Graphics.DrawString(printalldataset.Tables("assets").Rows(page).Item(24).ToString(), New Font(desc1font, FontStyle.Regular), Brushes.Black, 285, 415)
            Catch ex As Exception

            End Try


            e.Graphics.DrawString("Purchased From", New Drawing.Font(descfont, FontStyle.Regular), Brushes.Black, 30, 450)
            Try
                e.Graphics.DrawString(printalldataset.Tables("assets").Rows(page).Item(5).ToString(), New Font(desc1font, FontStyle.Regular), Brushes.Black, 285, 450)
            Catch ex As Exception

            End Try
            e.Graphics.DrawString("Purchased Date", New Drawing.Font(descfont, FontStyle.Regular), Brushes.Black, 30, 485)
            Try
                e.Graphics.DrawString(printalldataset.Tables("assets").Rows(page).Item(3).ToString(), New Font(desc1font, FontStyle.Regular), Brushes.Black, 285, 485)
            Catch ex As Exception

            End Try
            e.Graphics.DrawString("Purchased Price", New Drawing.Font(descfont, FontStyle.Regular), Brushes.Black, 30, 520)
            Dim newprice As Decimal


            Try
                ' FormatCurrency turns the text into a currency string, which is then implicitly
                ' converted back to Decimal. A blank or non-numeric column throws here, so
                ' newprice keeps its default of 0 and 0 is printed.
                newprice = FormatCurrency(printalldataset.Tables("assets").Rows(page).Item(4).ToString(), 2)

            Catch ex As Exception

            End Try

            Try
                ' The Decimal is implicitly converted back to text for DrawString.
                e.Graphics.DrawString(newprice, New Font(desc1font, FontStyle.Regular), Brushes.Black, 285, 520)
            Catch ex As Exception

            End Try

            e.Graphics.DrawString("Replacement Cost", New Drawing.Font(descfont, FontStyle.Regular), Brushes.Black, 30, 555)
            Dim newrepcost As Decimal
            Try
                ' Same conversion as the purchase price, applied to column 19; a failure also
                ' leaves 0.
                newrepcost = FormatCurrency(printalldataset.Tables("assets").Rows(page).Item(19).ToString(), 2)

            Catch ex As Exception

            End Try

            Try
                e.Graphics.DrawString(newrepcost, New Font(desc1font, FontStyle.Regular), Brushes.Black, 285, 555)
            Catch ex As Exception

            End Try

            e.Graphics.DrawString("Condition", New Drawing.Font(descfont, FontStyle.Regular), Brushes.Black, 30, 590)
            Try
                e.Graphics.DrawString(printalldataset.Tables("assets").Rows(page).Item(10).ToString(), New Font(desc1font, FontStyle.Regular), Brushes.Black, 285, 590)
            Catch ex As Exception

            End Try
            e.Graphics.DrawString("Quantity", New Drawing.Font(descfont, FontStyle.Regular), Brushes.Black, 30, 625)
            Try
                e.Graphics.DrawString(printalldataset.Tables("assets").Rows(page).Item(12).ToString(), New Font(desc1font, FontStyle.Regular), Brushes.Black, 285, 625)
            Catch ex As Exception

            End Try
            e.Graphics.DrawString("Manufacturer", New Drawing.Font(descfont, FontStyle.Regular), Brushes.Black, 30, 660)
            Try
                e.Graphics.DrawString(printalldataset.Tables("assets").Rows(page).Item(6).ToString(), New Font(desc1font, FontStyle.Regular), Brushes.Black, 285, 660)
            Catch ex As Exception

            End Try
            e.Graphics.DrawString("Model", New Drawing.Font(descfont, FontStyle.Regular), Brushes.Black, 30, 695)
            Try
                e.Graphics.DrawString(printalldataset.Tables("assets").Rows(page).Item(7).ToString(), New Font(desc1font, FontStyle.Regular), Brushes.Black, 285, 695)
            Catch ex As Exception

            End Try
            e.Graphics.DrawString("Serial Number", New Drawing.Font(descfont, FontStyle.Regular), Brushes.Black, 30, 730)
            Try
                e.Graphics.DrawString(printalldataset.Tables("assets").Rows(page).Item(8).ToString(), New Font(desc1font, FontStyle.Regular), Brushes.Black, 285, 730)
            Catch ex As Exception

            End Try
            e.Graphics.DrawString("Status", New Drawing.Font(descfont, FontStyle.Regular), Brushes.Black, 30, 765)
            Try
                e.Graphics.DrawString(printalldataset.Tables("assets").Rows(page).Item(18).ToString(), New Font(desc1font, FontStyle.Regular), Brushes.Black, 285, 765)
            Catch ex As Exception

            End Try
            e.Graphics.DrawString("Color", New Drawing.Font(descfont, FontStyle.Regular), Brushes.Black, 30, 800)
            Try
                e.Graphics.DrawString(printalldataset.Tables("assets").Rows(page).Item(26).ToString(), New Font(desc1font, FontStyle.Regular), Brushes.Black, 285, 800)
            Catch ex As Exception

            End Try
            e.Graphics.DrawString("Year", New Drawing.Font(descfont, FontStyle.Regular), Brushes.Black, 30, 835)
            Try
                e.Graphics.DrawString(printalldataset.Tables("assets").Rows(page).Item(27).ToString(), New Font(desc1font, FontStyle.Regular), Brushes.Black, 285, 835)
            Catch ex As Exception

            End Try

            e.Graphics.DrawString("Size", New Drawing.Font(descfont, FontStyle.Regular), Brushes.Black, 30, 870)
            Try
                e.Graphics.DrawString(printalldataset.Tables("assets").Rows(page).Item(29).ToString(), New Font(desc1font, FontStyle.Regular), Brushes.Black, 285, 870)
            Catch ex As Exception

            End Try
            e.Graphics.DrawString("Warranty", New Drawing.Font(descfont, FontStyle.Regular), Brushes.Black, 30, 905)

            Try
                Dim rectwarr = New Rectangle(285, 905, 545, 35)
                ' Joins columns 58 and 59 with " / " into a 545 by 35 box, so long text wraps and
                ' anything past the 35-unit row is clipped.
                e.Graphics.DrawString(printalldataset.Tables("assets").Rows(page).Item(58).ToString + "  /  " + printalldataset.Tables("assets").Rows(page).Item(59).ToString, New Font(desc1font, FontStyle.Regular), Brushes.Black, rectwarr)
            Catch ex As Exception

            End Try

            e.Graphics.DrawString("Insurance", New Drawing.Font(descfont, FontStyle.Regular), Brushes.Black, 30, 940)
            Try
                Dim insrect = New Rectangle(285, 940, 545, 35)
                ' Joins columns 22, 23 and 60 with policy and coverage captions into a box ending
                ' at y 975, where the "Number Made" row begins, so overflow is clipped rather than
                ' overlapping it.
                e.Graphics.DrawString(printalldataset.Tables("assets").Rows(page).Item(22).ToString + "  /  Policy #: " + printalldataset.Tables("assets").Rows(page).Item(23).ToString + " / Coverage: " + printalldataset.Tables("assets").Rows(page).Item(60).ToString, New Font(desc1font, FontStyle.Regular), Brushes.Black, insrect)
            Catch ex As Exception

            End Try

            ' Last row, in the final 965–1000 band just above the border bottom.
            e.Graphics.DrawString("Number Made", New Drawing.Font(descfont, FontStyle.Regular), Brushes.Black, 30, 975)
            Try
                e.Graphics.DrawString(printalldataset.Tables("assets").Rows(page).Item(28).ToString(), New Font(desc1font, FontStyle.Regular), Brushes.Black, 285, 975)
            Catch ex As Exception

            End Try

            ' Advances to the next asset row for the following page; this increment is the only
            ' thing that moves the print job forward.
            page = page + 1



        Catch ex As Exception

            ' The counter is advanced even when the page fails partway, so an error on one row
            ' cannot make the job reprint that same row forever.
            page = page + 1

        End Try

        ' Continues while rows remain. For example, with page starting at 0 and maxpage 3, the
        ' flag stays True after the pages for rows 0 and 1 and turns False once the third page
        ' sets page to 3.
        If page < maxpage Then
            e.HasMorePages = True
        Else
            e.HasMorePages = False
        End If


    End Sub

    ''' <summary>
    ''' Selects every cell in DataGridView1 from the context menu.
    ''' </summary>
    Private Sub SelectAllToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SelectAllToolStripMenuItem.Click
        DataGridView1.SelectAll()
    End Sub

    ''' <summary>
    ''' Show opens editAsset modelessly, so this form stays usable while it is open.
    ''' </summary>
    Private Sub EditAssetToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles EditAssetToolStripMenuItem.Click
        editAsset.Show()
    End Sub
#End Region
End Class
