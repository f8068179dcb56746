' Prints a one-page record sheet for the asset in grid row rowindex of DataGridView1. The print
' handler reads that row's cell 1, looks up the matching record in the assets table through the
' shared conn, cmd and da objects, and then draws a framed form: a title and date, the item name,
' a strip of up to six thumbnail images, and a two-column list of labelled fields. Most values
' come straight from the grid row, while the images, description, receipt number, warranty and
' insurance come from the first fetched database row. Each value and image is drawn inside its own
' Try with an empty Catch, so a missing value or file leaves that spot blank instead of stopping
' the page. The selection-change handler copies txtAssetname into Label7, and the background
' worker runs totalSummary.
Imports System.Data.OleDb
Imports System.IO
Imports System.IO.Directory
Imports System.Data.SqlClient
Imports System.Drawing.Color
Imports System.Drawing.Printing
Imports WIA
Imports System.Text.Encoding
Imports System.Drawing.Imaging
Imports TaskScheduler
Imports System.ComponentModel
Imports System.Data.SqlTypes

Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Raised once per printed page; e.HasMorePages is never set, so output ends after this single
    ''' page. Coordinates are in the print Graphics' default unit, hundredths of an inch, so the
    ''' 810-wide frame is a little over eight inches across.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage


        ' purchasecost starts at 0 and is reused by both the purchase price and the replacement
        ' cost fields below.
        Dim itemname As String
        Dim purchasecost As Decimal
        Dim myRec = New DataSet

        Try
            ' itemname holds grid cell 1, the same cell printed under ID, and is matched against
            ' the ID column; if the row or cell cannot be read it falls back to an empty string.
            itemname = DataGridView1.Rows(rowindex).Cells(1).Value

        Catch ex As Exception
            itemname = ""

        End Try

        ' conn, cmd and da are shared with other code in the class, so the connection string,
        ' command text and parameters are set again here before each use.
        sConn = My.Settings.assetsdbConnectionString
        conn.ConnectionString = sConn
        cmd.Connection = conn
        cmd.CommandType = CommandType.Text

        cmd.Parameters.Clear()
        ' The single ? placeholder is bound by position to the one parameter added next. With no
        ' wildcard characters in the value, LIKE behaves as an exact match.
        cmd.CommandText = "select * from assets where ID like ?"
        cmd.Parameters.AddWithValue("@ID", itemname)

        da.SelectCommand = cmd
        Try
            myRec.Tables.Add("assets")
        Catch ex As Exception
        End Try

        ' The connection is opened explicitly, so Fill leaves it open and conn.Close below is what
        ' releases it.
        conn.Open()

        da.SelectCommand.ExecuteNonQuery()


        ' Only Rows(0) of this table is read later. When no record matches, the table is empty and
        ' every later Rows(0) access throws into its empty Catch, leaving the images, description,
        ' receipt, warranty and insurance blank while the grid-based fields still print.
        da.Fill(myRec.Tables("assets"))

        conn.Close()
        cmd.Parameters.Clear()


        ' Each DrawString call below builds a new Font from these base fonts with the style it
        ' needs; _Font1 draws the left-hand labels and _TitleFont the values.
        Dim _Font As Font = New Font("Times New Roman", 22, FontStyle.Underline)

        e.Graphics.DrawString("ZenleLia", New Drawing.Font(_Font, FontStyle.Underline), Brushes.Black, 280, 20)




        Dim _Font1 As Font = New Font("Microsoft San Serif", 12, FontStyle.Bold)
        Dim _TitleFont As Font = New Font("Microsoft San Serif", 11, FontStyle.Bold)
        Dim _SubTitleFont As Font = New Font("Microsoft San Serif", 10, FontStyle.Bold)

        ' Today.Date is converted to text implicitly and printed near the top right, level with
        ' the title.
        e.Graphics.DrawString(Today.Date, New Drawing.Font(_TitleFont, FontStyle.Underline), Brushes.Black, 750, 30)


        ' Two silver outlines offset by one unit read as a thicker frame spanning x 20 to 830 and
        ' y 80 to 1000; the lines and stripes below stay inside it.
        Dim rectangleF As New Rectangle(20, 80, 810, 920)
        e.Graphics.DrawRectangle(Pens.Silver, rectangleF)

        rectangleF = New Rectangle(19, 81, 812, 920)
        e.Graphics.DrawRectangle(Pens.Silver, rectangleF)



        ' Closes the item-name band between y 80 and 115.
        e.Graphics.DrawLine(Pens.Silver, 20, 115, 830, 115)


        '***************Item Name ******************

        e.Graphics.DrawString("Item name", New Drawing.Font(_Font1, FontStyle.Regular), Brushes.Black, 30, 90)
        Try
            e.Graphics.DrawString(DataGridView1.Rows(rowindex).Cells(3).Value, New Drawing.Font(_TitleFont, FontStyle.Regular), Brushes.Black, 285, 90)
        Catch ex As Exception
        End Try

        ' This divider at x 270 separates the label column from the values, which all start at x
        ' 285.
        e.Graphics.DrawLine(Pens.Silver, 270, 80, 270, 115)

        '****************Image Box******************

        rectangleF = New Rectangle(20, 115, 810, 150)
        ' The image box covers y 115 to 265, from the band line down to where the field area
        ' begins.
        e.Graphics.DrawRectangle(Pens.Silver, rectangleF)

        ' Inset by one unit on each side so the shading does not paint over the box outline.
        rectangleF = New Rectangle(21, 116, 808, 148)
        e.Graphics.FillRectangle(Brushes.WhiteSmoke, rectangleF)

        e.Graphics.DrawString("Images", New Drawing.Font(_SubTitleFont, FontStyle.Regular), Brushes.Black, 30, 120)

        Try
            ' Each thumbnail block reads a file name from one column of the fetched record, loads
            ' it from My.Settings.imagesFolder, and draws it at y 140; slots sit 130 units apart
            ' at x 40, 170, 300, 430, 560 and 700. An empty column, a missing file or an
            ' unreadable image throws into the Catch and leaves that slot empty.
            Dim fs As New FileStream(My.Settings.imagesFolder & "\" & myRec.Tables("assets").Rows(0).Item(1).ToString, FileMode.Open, FileAccess.Read)
            Dim myImage As System.Drawing.Image
            myImage = System.Drawing.Image.FromStream(fs)
            Dim myBitmapI1 As New System.Drawing.Bitmap(myImage)
            ' The source is squeezed into a fixed 100 by 100 bitmap, so its aspect ratio is not
            ' kept.
            Dim resizedBmpI1 As New System.Drawing.Bitmap(100, 100)
            Dim myGraphicsI1 As Graphics = Graphics.FromImage(resizedBmpI1)
            ' Drawing to 101 by 101 stretches the source one unit past the bitmap's right and
            ' bottom edges, so those edges are fully covered.
            myGraphicsI1.DrawImage(myBitmapI1, 0, 0, resizedBmpI1.Width + 1, resizedBmpI1.Height + 1)
            Dim icnImage As Icon
            Dim newImage As System.Drawing.Image = resizedBmpI1
            e.Graphics.DrawImage(newImage, 40, 140)
            myGraphicsI1.Dispose() : resizedBmpI1.Dispose() : myBitmapI1.Dispose() : myImage.Dispose() : fs.Close()

        Catch ex As Exception
        End Try
        Try
            ' Columns 13, 14 and 15 go through the same steps for the second to fourth slots.
            Dim fs3 As New FileStream(My.Settings.imagesFolder & "\" & myRec.Tables("assets").Rows(0).Item(13).ToString, FileMode.Open, FileAccess.Read)
            Dim myImage3 As System.Drawing.Image
            myImage3 = System.Drawing.Image.FromStream(fs3)
            Dim myBitmapI13 As New System.Drawing.Bitmap(myImage3)
            Dim resizedBmpI13 As New System.Drawing.Bitmap(100, 100)
            Dim myGraphicsI13 As Graphics = Graphics.FromImage(resizedBmpI13)
            myGraphicsI13.DrawImage(myBitmapI13, 0, 0, resizedBmpI13.Width + 1, resizedBmpI13.Height + 1)
            Dim icnImage As Icon
            Dim newImage As System.Drawing.Image = resizedBmpI13
            e.Graphics.DrawImage(newImage, 170, 140)
            myGraphicsI13.Dispose() : resizedBmpI13.Dispose() : myBitmapI13.Dispose() : myImage3.Dispose() : fs3.Close()

        Catch ex As Exception
        End Try
        Try
            Dim fs3 As New FileStream(My.Settings.imagesFolder & "\" & myRec.Tables("assets").Rows(0).Item(14).ToString, FileMode.Open, FileAccess.Read)
            Dim myImage3 As System.Drawing.Image
            myImage3 = System.Drawing.Image.FromStream(fs3)
            Dim myBitmapI13 As New System.Drawing.Bitmap(myImage3)
            Dim resizedBmpI13 As New System.Drawing.Bitmap(100, 100)
            Dim myGraphicsI13 As Graphics = Graphics.FromImage(resizedBmpI13)
            myGraphicsI13.DrawImage(myBitmapI13, 0, 0, resizedBmpI13.Width + 1, resizedBmpI13.Height + 1)
            Dim icnImage As Icon
            Dim newImage As System.Drawing.Image = resizedBmpI13
            e.Graphics.DrawImage(newImage, 300, 140)
            myGraphicsI13.Dispose() : resizedBmpI13.Dispose() : myBitmapI13.Dispose() : myImage3.Dispose() : fs3.Close()

        Catch ex As Exception
        End Try
        Try
            Dim fs3 As New FileStream(My.Settings.imagesFolder & "\" & myRec.Tables("assets").Rows(0).Item(15).ToString, FileMode.Open, FileAccess.Read)
            Dim myImage3 As System.Drawing.Image
            myImage3 = System.Drawing.Image.FromStream(fs3)
            Dim myBitmapI13 As New System.Drawing.Bitmap(myImage3)
            Dim resizedBmpI13 As New System.Drawing.Bitmap(100, 100)
            Dim myGraphicsI13 As Graphics = Graphics.FromImage(resizedBmpI13)
            myGraphicsI13.DrawImage(myBitmapI13, 0, 0, resizedBmpI13.Width + 1, resizedBmpI13.Height + 1)
            Dim icnImage As Icon
            Dim newImage As System.Drawing.Image = resizedBmpI13
            e.Graphics.DrawImage(newImage, 430, 140)
            myGraphicsI13.Dispose() : resizedBmpI13.Dispose() : myBitmapI13.Dispose() : myImage3.Dispose() : fs3.Close()

        Catch ex As Exception
        End Try
        ' The last two slots, from columns 31 and 32, load with Image.FromFile and a forward-slash
        ' separator instead of a FileStream; FromFile keeps the file open until the image is
        ' disposed at the end of the block.
        Try
            Dim myImage3 As System.Drawing.Image
            myImage3 = System.Drawing.Image.FromFile(My.Settings.imagesFolder & "/" & myRec.Tables("assets").Rows(0).Item(31).ToString)
            Dim myBitmapI13 As New System.Drawing.Bitmap(myImage3)
            Dim resizedBmpI13 As New System.Drawing.Bitmap(100, 100)
            Dim myGraphicsI13 As Graphics = Graphics.FromImage(resizedBmpI13)
            myGraphicsI13.DrawImage(myBitmapI13, 0, 0, resizedBmpI13.Width + 1, resizedBmpI13.Height + 1)
            Dim icnImage As Icon
            Dim newImage As System.Drawing.Image = resizedBmpI13
            e.Graphics.DrawImage(newImage, 560, 140)
            myGraphicsI13.Dispose() : resizedBmpI13.Dispose() : myBitmapI13.Dispose() : myImage3.Dispose()

        Catch ex As Exception
        End Try
        Try
            Dim myImage3 As System.Drawing.Image
            myImage3 = System.Drawing.Image.FromFile(My.Settings.imagesFolder & "/" & myRec.Tables("assets").Rows(0).Item(32).ToString)
            Dim myBitmapI13 As New System.Drawing.Bitmap(myImage3)
            Dim resizedBmpI13 As New System.Drawing.Bitmap(100, 100)
            Dim myGraphicsI13 As Graphics = Graphics.FromImage(resizedBmpI13)
            myGraphicsI13.DrawImage(myBitmapI13, 0, 0, resizedBmpI13.Width + 1, resizedBmpI13.Height + 1)
            Dim icnImage As Icon
            Dim newImage As System.Drawing.Image = resizedBmpI13
            e.Graphics.DrawImage(newImage, 700, 140)
            myGraphicsI13.Dispose() : resizedBmpI13.Dispose() : myBitmapI13.Dispose() : myImage3.Dispose()

        Catch ex As Exception
        End Try


        ' Draws 20 field rows, each 35 units high, starting at y 300; lines fall at 300, 335, up
        ' to 965, and positionr ends at 1000, the bottom of the frame.
        Dim positionr As Integer
        positionr = 300
        Dim rowcount As Integer
        rowcount = 0

        For x As Integer = 0 To 19
            e.Graphics.DrawLine(Pens.Silver, 20, positionr, 830, positionr)
            ' Every other row is shaded: rowcount 0, 2, up to 18 gives stripes starting at y 300,
            ' 370, up to 930, so the Category row (text at 310) is shaded and Location (345) is
            ' not.
            If rowcount Mod 2 = 0 Then

                ' Starts one unit below the row line and one unit inside the frame so the stripe
                ' leaves the silver lines visible.
                rectangleF = New Rectangle(21, positionr + 1, 808, 35)
                e.Graphics.FillRectangle(Brushes.WhiteSmoke, rectangleF)
            End If

            positionr = positionr + 35
            rowcount = rowcount + 1


        Next
        ' Continues the label/value divider from the bottom of the image box to the bottom of the
        ' frame.
        e.Graphics.DrawLine(Pens.Silver, 270, 265, 270, 1000)

        '***************ID ******************
        e.Graphics.DrawString("ID", New Drawing.Font(_Font1, FontStyle.Regular), Brushes.Black, 30, 275)
        Try
            ' ID sits at y 275, between the image box and the first row line at 300, outside the
            ' striped rows. Grid values are passed as Object and converted to text late-bound; a
            ' cell that cannot be converted, such as DBNull, throws into the Catch and its value
            ' stays blank.
            e.Graphics.DrawString(DataGridView1.Rows(rowindex).Cells(1).Value, New Drawing.Font(_TitleFont, FontStyle.Regular), Brushes.Black, 285, 275)
        Catch ex As Exception
        End Try

        '***************** Category ************************
        e.Graphics.DrawString("Category", New Drawing.Font(_Font1, FontStyle.Regular), Brushes.Black, 30, 310)
        Try
            e.Graphics.DrawString(DataGridView1.Rows(rowindex).Cells(18).Value, New Drawing.Font(_TitleFont, FontStyle.Regular), Brushes.Black, 285, 310)
        Catch ex As Exception
        End Try

        '*****************Location ********************
        e.Graphics.DrawString("Location", New Drawing.Font(_Font1, FontStyle.Regular), Brushes.Black, 30, 345)

        Try
            e.Graphics.DrawString(DataGridView1.Rows(rowindex).Cells(12).Value, New Drawing.Font(_TitleFont, FontStyle.Regular), Brushes.Black, 285, 345)
        Catch ex As Exception
        End Try

        '****************** Description *********************
        e.Graphics.DrawString("Description", New Drawing.Font(_Font1, FontStyle.Regular), Brushes.Black, 30, 380)
        Try
            ' A layout rectangle wraps the text, and anything beyond its 35-unit height is
            ' clipped.
            Dim rectangleF1 As New Rectangle(285, 380, 545, 35)
            ' Description comes from column 9 of the fetched record rather than from the grid.
            e.Graphics.DrawString(myRec.Tables("assets").Rows(0)(9).ToString, New Drawing.Font(_TitleFont, FontStyle.Regular), Brushes.Black, rectangleF1)
        Catch ex As Exception
        End Try

        '**************** Reciept / invoice number *****************
        e.Graphics.DrawString("Receipt / Invoice Number", New Drawing.Font(_Font1, FontStyle.Regular), Brushes.Black, 30, 415)
        Try
            e.Graphics.DrawString(myRec.Tables("assets").Rows(0).Item(24).ToString, New Drawing.Font(_TitleFont, FontStyle.Regular), Brushes.Black, 285, 415)
        Catch ex As Exception
        End Try

        '******************* Purchased From ************************
        e.Graphics.DrawString("Purchased From", New Drawing.Font(_Font1, FontStyle.Regular), Brushes.Black, 30, 450)

        Try
            e.Graphics.DrawString(DataGridView1.Rows(rowindex).Cells(6).Value, New Drawing.Font(_TitleFont, FontStyle.Regular), Brushes.Black, 285, 450)
        Catch ex As Exception
        End Try

        '************************* Purch date ************************
        e.Graphics.DrawString("Purchased Date", New Drawing.Font(_Font1, FontStyle.Regular), Brushes.Black, 30, 485)
        Try
            e.Graphics.DrawString(DataGridView1.Rows(rowindex).Cells(4).Value, New Drawing.Font(_TitleFont, FontStyle.Regular), Brushes.Black, 285, 485)
        Catch ex As Exception
        End Try

        '********************** Purch price *************************
        e.Graphics.DrawString("Purchased Price", New Drawing.Font(_Font1, FontStyle.Regular), Brushes.Black, 30, 520)
        Try
            ' FormatCurrency gives text with two decimals, which is then stored in the Decimal
            ' purchasecost. If the cell cannot be read or the result cannot be stored,
            ' purchasecost keeps its previous value, 0 at this point, and that is what prints.
            purchasecost = FormatCurrency(DataGridView1.Rows(rowindex).Cells(5).Value, 2)
        Catch ex As Exception

        End Try
        Try

            e.Graphics.DrawString(purchasecost, New Drawing.Font(_TitleFont, FontStyle.Regular), Brushes.Black, 285, 520)

        Catch ex As Exception
        End Try


        '****************** replacement cost ************************
        e.Graphics.DrawString("Replacement Cost", New Drawing.Font(_Font1, FontStyle.Regular), Brushes.Black, 30, 555)

        Try

            ' Same pattern for cell 20; on failure purchasecost still holds the purchase price
            ' from above, and that value prints in this row.
            purchasecost = FormatCurrency(DataGridView1.Rows(rowindex).Cells(20).Value, 2)
        Catch ex As Exception
        End Try
        Try

            e.Graphics.DrawString(purchasecost, New Drawing.Font(_TitleFont, FontStyle.Regular), Brushes.Black, 285, 555)

        Catch ex As Exception
        End Try


        '*************** condition ******************
        e.Graphics.DrawString("Condition", New Drawing.Font(_Font1, FontStyle.Regular), Brushes.Black, 30, 590)
        Try
            e.Graphics.DrawString(DataGridView1.Rows(rowindex).Cells(11).Value, New Drawing.Font(_TitleFont, FontStyle.Regular), Brushes.Black, 285, 590)
        Catch ex As Exception
        End Try

        '*******************  quantity *****************
        e.Graphics.DrawString("Quantity", New Drawing.Font(_Font1, FontStyle.Regular), Brushes.Black, 30, 625)
        Try
            e.Graphics.DrawString(DataGridView1.Rows(rowindex).Cells(13).Value, New Drawing.Font(_TitleFont, FontStyle.Regular), Brushes.Black, 285, 625)
        Catch ex As Exception
        End Try

        '******************* manufacturer ***************************
        e.Graphics.DrawString("Manufacturer", New Drawing.Font(_Font1, FontStyle.Regular), Brushes.Black, 30, 660)
        Try
            e.Graphics.DrawString(DataGridView1.Rows(rowindex).Cells(7).Value, New Drawing.Font(_TitleFont, FontStyle.Regular), Brushes.Black, 285, 660)
        Catch ex As Exception
        End Try

        '******************** model ********************
        e.Graphics.DrawString("Model", New Drawing.Font(_Font1, FontStyle.Regular), Brushes.Black, 30, 695)
        Try
            e.Graphics.DrawString(DataGridView1.Rows(rowindex).Cells(8).Value, New Drawing.Font(_TitleFont, FontStyle.Regular), Brushes.Black, 285, 695)
        Catch ex As Exception
        End Try

        '****************** serial number ************************
        e.Graphics.DrawString("Serial Number", New Drawing.Font(_Font1, FontStyle.Regular), Brushes.Black, 30, 730)
        Try
            e.Graphics.DrawString(DataGridView1.Rows(rowindex).Cells(9).Value, New Drawing.Font(_TitleFont, FontStyle.Regular), Brushes.Black, 285, 730)
        Catch ex As Exception
        End Try

        '******************** Status *************************
        e.Graphics.DrawString("Status", New Drawing.Font(_Font1, FontStyle.Regular), Brushes.Black, 30, 765)
        Try
            e.Graphics.DrawString(DataGridView1.Rows(rowindex).Cells(19).Value, New Drawing.Font(_TitleFont, FontStyle.Regular), Brushes.Black, 285, 765)
        Catch ex As Exception
        End Try


        '******************* Color **********************
        e.Graphics.DrawString("Color", New Drawing.Font(_Font1, FontStyle.Regular), Brushes.Black, 30, 800)
        Try
            e.Graphics.DrawString(DataGridView1.Rows(rowindex).Cells(27).Value, New Drawing.Font(_TitleFont, FontStyle.Regular), Brushes.Black, 285, 800)
        Catch ex As Exception
        End Try

        '**************** Year ***************************
        e.Graphics.DrawString("Year", New Drawing.Font(_Font1, FontStyle.Regular), Brushes.Black, 30, 835)
        Try
            e.Graphics.DrawString(DataGridView1.Rows(rowindex).Cells(28).Value, New Drawing.Font(_TitleFont, FontStyle.Regular), Brushes.Black, 285, 835)
        Catch ex As Exception
        End Try


        '*************** Size ***************************
        e.Graphics.DrawString("Size", New Drawing.Font(_Font1, FontStyle.Regular), Brushes.Black, 30, 870)
        Try
            e.Graphics.DrawString(DataGridView1.Rows(rowindex).Cells(30).Value, New Drawing.Font(_TitleFont, FontStyle.Regular), Brushes.Black, 285, 870)
        Catch ex As Exception
        End Try


        '*************** Warranty ***************************
        e.Graphics.DrawString("Warranty", New Drawing.Font(_Font1, FontStyle.Regular), Brushes.Black, 30, 905)
        Try
            Dim rectangleF2 As New Rectangle(285, 905, 545, 35)
            ' Warranty joins record columns 58 and 59 with a slash and, like Description, wraps
            ' inside a 35-unit-high box.
            e.Graphics.DrawString(myRec.Tables("assets").Rows(0)(58).ToString & "  /  " & myRec.Tables("assets").Rows(0)(59).ToString, New Drawing.Font(_TitleFont, FontStyle.Regular), Brushes.Black, rectangleF2)
        Catch ex As Exception
        End Try

        '*************** Insurance ***************************
        e.Graphics.DrawString("Insurance", New Drawing.Font(_Font1, FontStyle.Regular), Brushes.Black, 30, 940)
        Try
            Dim rectangleF5 As New Rectangle(285, 940, 545, 35)
            ' Insurance joins record columns 22, 23 and 60 into one string with Policy # and
            ' Coverage labels; longer text wraps and is clipped to the 35-unit box.
            e.Graphics.DrawString(myRec.Tables("assets").Rows(0).Item(22).ToString & "  /  Policy #: " & myRec.Tables("assets").Rows(0)(23).ToString & " / Coverage: " & myRec.Tables("assets").Rows(0)(60).ToString, New Drawing.Font(_TitleFont, FontStyle.Regular), Brushes.Black, rectangleF5)
        Catch ex As Exception
        End Try

        '*************** Number Made ***************************
        e.Graphics.DrawString("Number Made", New Drawing.Font(_Font1, FontStyle.Regular), Brushes.Black, 30, 975)
        Try
            ' Number Made at y 975 fills the last row, 965 to 1000, just inside the bottom of the
            ' frame.
            e.Graphics.DrawString(DataGridView1.Rows(rowindex).Cells(29).Value, New Drawing.Font(_TitleFont, FontStyle.Regular), Brushes.Black, 285, 975)
        Catch ex As Exception
        End Try
    End Sub



    ''' <summary>
    ''' Fires on every selection change in the grid and copies whatever txtAssetname holds at that
    ''' moment into Label7.
    ''' </summary>
    Private Sub DataGridView1_SelectionChanged_1(sender As Object, e As EventArgs) Handles DataGridView1.SelectionChanged

        Label7.Text = txtAssetname.Text

        If BackgroundWorker2.IsBusy <> True Then

        End If
    End Sub


    ''' <summary>
    ''' DoWork runs on a background thread rather than the form's UI thread, so totalSummary
    ''' executes off the UI thread whenever BackgroundWorker2 is started.
    ''' </summary>
    Private Sub BackgroundWorker2_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker2.DoWork

        totalSummary()

    End Sub

End Class
