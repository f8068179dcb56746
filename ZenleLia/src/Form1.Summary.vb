' Fills the asset summary parts of the form from the data grid and the assets database. showimages
' looks up the record matching the ID text box through the form-level connection, command and
' adapter. It then loads up to fifteen picture files for the grid row held in rowindex into
' ImageList4 and shows them as captioned items in ListView1. totalSummary walks every grid row to
' rebuild the form-level totals and find the highest-value item, whose picture it shows in
' PictureBox1. Both read grid cells by fixed column index, so the grid's column order must match
' those indexes, and most failures are caught and ignored.
Imports System.IO
Imports System.Data.OleDb
Imports Microsoft.Win32
Imports System.Data.SqlClient

Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Builds the picture gallery for one asset. Picture file names come from columns 2, 14, 15, 16
    ''' and 32 to 42 of the grid row at rowindex, and captions come from columns 43 to 56, so slot k
    ''' takes its caption from column 43 plus k. Each slot adds exactly one image to ImageList4,
    ''' either the loaded picture or the blank image from ImageList1 index 4. Because of that, slot
    ''' k's image index is always k.
    ''' </summary>
    Public Sub showimages()
        Dim dset As New DataSet()
        Dim img As String
        ' conn, cmd and da are shared form-level objects, so the connection string and command
        ' text are reset on every call instead of trusting what an earlier caller left.
        sConn = My.Settings.assetsdbConnectionString
        conn.ConnectionString = sConn
        cmd.Connection = conn
        cmd.CommandType = System.Data.CommandType.Text
        cmd.CommandText = "select * from assets where ID like ?"
        ' OleDb parameters are positional, so the "?" name does not matter. Clearing first keeps
        ' any parameter left on the shared command from binding ahead of this one.
        cmd.Parameters.Clear()
        ' The ID text is passed as the LIKE pattern unchanged, so it matches more than one ID only
        ' if the user types wildcard characters.
        cmd.Parameters.AddWithValue("?", txtID.Text)
        da.SelectCommand = cmd

        Try
            dset.Tables.Add("assets")
        Catch ex As Exception
        End Try
        ' Emptying the table before the fill keeps rows from an earlier lookup from mixing with
        ' this one.
        dset.Tables("assets").Clear()
        conn.Open()
        Try
            da.SelectCommand.ExecuteNonQuery()
            da.Fill(dset.Tables("assets"))
        Finally
            ' Finally closes the shared connection even when the query or fill throws. The
            ' exception still leaves the method, because this block has no Catch.
            conn.Close()
        End Try
        ' Clears the parameter again so the shared command holds no leftover ID for the next
        ' caller.
        cmd.Parameters.Clear()


        Try
            Try

                ' Both collections are emptied together because the list items point into
                ' ImageList4 by index. Stale images would shift those indexes.
                ImageList4.Images.Clear()
                ListView1.Items.Clear()

            Catch ex As Exception

            End Try


            ' Refills all fifteen slots with empty items, so no item from the previous asset
            ' survives if a later step fails.
            For i = 0 To 14
                TempNode(i) = New ListViewItem
            Next


            Try
                ' The path is the settings images folder plus a backslash plus the file name from
                ' the cell. A missing file, an empty cell or an unreadable image all fall through
                ' to the Catch.
                Using fs As New FileStream(My.Settings.imagesFolder & "\" & DataGridView1.Rows(rowindex).Cells(2).Value, FileMode.Open, FileAccess.Read)
                    ImageList4.Images.Add("pic1", Image.FromStream(fs))
                    img = DataGridView1.Rows(rowindex).Cells(43).Value
                    TempNode(0) = New ListViewItem(img, 0)
                    TempNode(0).Tag = img
                    fs.Close()
                End Using

            Catch ex As Exception
                ' Unlike the other slots, the first slot's fallback keeps the caption from column
                ' 43 instead of "Blank". The removal pass at the end therefore leaves it in the
                ' list with the blank image.
                img = DataGridView1.Rows(rowindex).Cells(43).Value
                ImageList4.Images.Add("Blank", ImageList1.Images.Item(4))
                TempNode(0) = New ListViewItem(img, 0)
            End Try


            Try
                Using fs As New FileStream(My.Settings.imagesFolder & "\" & DataGridView1.Rows(rowindex).Cells(14).Value, FileMode.Open, FileAccess.Read)
                    ImageList4.Images.Add("pic2", Image.FromStream(fs))
                    img = DataGridView1.Rows(rowindex).Cells(44).Value
                    TempNode(1) = New ListViewItem(img, 1)
                    TempNode(1).Tag = img
                    fs.Close()
                End Using
            Catch ex As Exception
                img = DataGridView1.Rows(rowindex).Cells(44).Value
                ImageList4.Images.Add("Blank", ImageList1.Images.Item(4))
                ' Setting the text to "Blank" is what marks this slot for removal once all items
                ' are in the list.
                TempNode(1) = New ListViewItem("Blank", 1)
            End Try

            Try
                Using fs As New FileStream(My.Settings.imagesFolder & "\" & DataGridView1.Rows(rowindex).Cells(15).Value, FileMode.Open, FileAccess.Read)
                    ImageList4.Images.Add("pic3", Image.FromStream(fs))
                    img = DataGridView1.Rows(rowindex).Cells(45).Value
                    TempNode(2) = New ListViewItem(img, 2)
                    TempNode(2).Tag = img
                    fs.Close()
                End Using
            Catch ex As Exception
                ImageList4.Images.Add("Blank", ImageList1.Images.Item(4))
                TempNode(2) = New ListViewItem("Blank", 2)
            End Try


            Try
                Using fs As New FileStream(My.Settings.imagesFolder & "\" & DataGridView1.Rows(rowindex).Cells(16).Value, FileMode.Open, FileAccess.Read)
                    ImageList4.Images.Add("pic4", Image.FromStream(fs))
                    img = DataGridView1.Rows(rowindex).Cells(46).Value
                    TempNode(3) = New ListViewItem(img, 3)
                    TempNode(3).Tag = img
                    fs.Close()
                End Using
            Catch ex As Exception
                img = DataGridView1.Rows(rowindex).Cells(46).Value
                ImageList4.Images.Add("Blank", ImageList1.Images.Item(4))
                TempNode(3) = New ListViewItem("Blank", 3)
            End Try

            Try
                ' Slots 5 to 15 set no Tag. Only the first four carry their caption in Tag as well
                ' as in Text.
                Using fs As New FileStream(My.Settings.imagesFolder & "\" & DataGridView1.Rows(rowindex).Cells(32).Value, FileMode.Open, FileAccess.Read)
                    ImageList4.Images.Add("pic5", Image.FromStream(fs))
                    img = DataGridView1.Rows(rowindex).Cells(47).Value
                    TempNode(4) = New ListViewItem(img, 4)
                    fs.Close()
                End Using
            Catch ex As Exception

                ImageList4.Images.Add("Blank", ImageList1.Images.Item(4))
                TempNode(4) = New ListViewItem("Blank", 4)
            End Try




            Try
                Using fs As New FileStream(My.Settings.imagesFolder & "\" & DataGridView1.Rows(rowindex).Cells(33).Value, FileMode.Open, FileAccess.Read)
                    ImageList4.Images.Add("pic6", Image.FromStream(fs))
                    img = DataGridView1.Rows(rowindex).Cells(48).Value
                    TempNode(5) = New ListViewItem(img, 5)
                    fs.Close()
                End Using

            Catch ex As Exception

                ImageList4.Images.Add("Blank", ImageList1.Images.Item(4))
                TempNode(5) = New ListViewItem("Blank", 5)
            End Try

            Try
                Using fs As New FileStream(My.Settings.imagesFolder & "\" & DataGridView1.Rows(rowindex).Cells(34).Value, FileMode.Open, FileAccess.Read)
                    ImageList4.Images.Add("pic7", Image.FromStream(fs))
                    img = DataGridView1.Rows(rowindex).Cells(49).Value
                    TempNode(6) = New ListViewItem(img, 6)
                    fs.Close()
                End Using

            Catch ex As Exception

                ImageList4.Images.Add("Blank", ImageList1.Images.Item(4))
                TempNode(6) = New ListViewItem("Blank", 6)
            End Try

            Try
                Using fs As New FileStream(My.Settings.imagesFolder & "\" & DataGridView1.Rows(rowindex).Cells(35).Value, FileMode.Open, FileAccess.Read)
                    ImageList4.Images.Add("pic8", Image.FromStream(fs))
                    img = DataGridView1.Rows(rowindex).Cells(50).Value
                    TempNode(7) = New ListViewItem(img, 7)
                    fs.Close()
                End Using

            Catch ex As Exception

                ImageList4.Images.Add("Blank", ImageList1.Images.Item(4))
                TempNode(7) = New ListViewItem("Blank", 7)
            End Try

            Try
                Using fs As New FileStream(My.Settings.imagesFolder & "\" & DataGridView1.Rows(rowindex).Cells(36).Value, FileMode.Open, FileAccess.Read)
                    ImageList4.Images.Add("pic9", Image.FromStream(fs))
                    img = DataGridView1.Rows(rowindex).Cells(51).Value
                    TempNode(8) = New ListViewItem(img, 8)
                    fs.Close()
                End Using

            Catch ex As Exception

                ImageList4.Images.Add("Blank", ImageList1.Images.Item(4))
                TempNode(8) = New ListViewItem("Blank", 8)
            End Try

            Try
                Using fs As New FileStream(My.Settings.imagesFolder & "\" & DataGridView1.Rows(rowindex).Cells(37).Value, FileMode.Open, FileAccess.Read)
                    ImageList4.Images.Add("pic10", Image.FromStream(fs))
                    img = DataGridView1.Rows(rowindex).Cells(52).Value
                    TempNode(9) = New ListViewItem(img, 9)
                    fs.Close()
                End Using

            Catch ex As Exception

                ImageList4.Images.Add("Blank", ImageList1.Images.Item(4))
                TempNode(9) = New ListViewItem("Blank", 9)
            End Try

            Try
                Using fs As New FileStream(My.Settings.imagesFolder & "\" & DataGridView1.Rows(rowindex).Cells(38).Value, FileMode.Open, FileAccess.Read)
                    ImageList4.Images.Add("pic11", Image.FromStream(fs))
                    img = DataGridView1.Rows(rowindex).Cells(53).Value
                    TempNode(10) = New ListViewItem(img, 10)
                    fs.Close()
                End Using

            Catch ex As Exception

                ImageList4.Images.Add("Blank", ImageList1.Images.Item(4))
                TempNode(10) = New ListViewItem("Blank", 10)
            End Try

            Try
                Using fs As New FileStream(My.Settings.imagesFolder & "\" & DataGridView1.Rows(rowindex).Cells(39).Value, FileMode.Open, FileAccess.Read)
                    ImageList4.Images.Add("pic12", Image.FromStream(fs))
                    img = DataGridView1.Rows(rowindex).Cells(54).Value
                    TempNode(11) = New ListViewItem(img, 11)
                    fs.Close()
                End Using

            Catch ex As Exception

                ImageList4.Images.Add("Blank", ImageList1.Images.Item(4))
                TempNode(11) = New ListViewItem("Blank", 11)
            End Try

            Try
                Using fs As New FileStream(My.Settings.imagesFolder & "\" & DataGridView1.Rows(rowindex).Cells(40).Value, FileMode.Open, FileAccess.Read)
                    ImageList4.Images.Add("pic13", Image.FromStream(fs))
                    img = DataGridView1.Rows(rowindex).Cells(55).Value
                    TempNode(12) = New ListViewItem(img, 12)
                    fs.Close()
                End Using

            Catch ex As Exception

                ImageList4.Images.Add("Blank", ImageList1.Images.Item(4))
                TempNode(12) = New ListViewItem("Blank", 12)
            End Try

            Try
                Using fs As New FileStream(My.Settings.imagesFolder & "\" & DataGridView1.Rows(rowindex).Cells(41).Value, FileMode.Open, FileAccess.Read)
                    ImageList4.Images.Add("pic14", Image.FromStream(fs))
                    img = DataGridView1.Rows(rowindex).Cells(56).Value
                    TempNode(13) = New ListViewItem(img, 13)
                    fs.Close()
                End Using

            Catch ex As Exception

                ImageList4.Images.Add("Blank", ImageList1.Images.Item(4))
                TempNode(13) = New ListViewItem("Blank", 13)
            End Try

            Try
                ' The last slot takes its file name from grid column 42 but its caption from
                ' column 56 of the first row of the database result. An empty lookup result
                ' therefore throws here and gives a blank slot.
                Using fs As New FileStream(My.Settings.imagesFolder & "\" & DataGridView1.Rows(rowindex).Cells(42).Value, FileMode.Open, FileAccess.Read)
                    ImageList4.Images.Add("pic15", Image.FromStream(fs))
                    img = dset.Tables("assets").Rows(0).Item(56).ToString
                    TempNode(14) = New ListViewItem(img, 14)
                    fs.Close()
                End Using

            Catch ex As Exception

                ImageList4.Images.Add("Blank", ImageList1.Images.Item(4))
                TempNode(14) = New ListViewItem("Blank", 14)
            End Try


            Try
                ' All fifteen items are added first and blank ones removed afterwards. Remove only
                ' works on an item that already belongs to a ListView, and removing later leaves
                ' each kept item's image index intact.
                ListView1.Items.AddRange(TempNode)

                ' Each index is tried on its own, so a failure on one slot does not stop the check
                ' of the others.
                For i = 0 To 16
                    Try
                        If TempNode(i).Text = "Blank" Then
                            TempNode(i).Remove()
                        End If
                    Catch ex As Exception

                    End Try
                Next
            Catch

            End Try
        Catch ex As Exception

        End Try


    End Sub

    Private Sub Label47_MouseClick(sender As System.Object, e As System.Windows.Forms.MouseEventArgs)

    End Sub

    Private Sub Label48_MouseClick(sender As System.Object, e As System.Windows.Forms.MouseEventArgs)

    End Sub

    ''' <summary>
    ''' Recomputes the form-level summary fields from scratch on each call by zeroing them first and
    ''' then adding one pass over every grid row. Column 5 is the item value, 13 the quantity, 3 the
    ''' name, 20 the replacement cost, 31 the date added, 4 the purchase date and 61 the insurance
    ''' coverage.
    ''' </summary>
    Public Sub totalSummary()
        Dim i As Integer

        totalValue = 0
        dblMostExpensive = 0
        strMostExpensive = ""
        totalCount = 0
        totalReplacecost = 0
        totalInsuranceCoverage = 0

        Dim rowNum As Integer = DataGridView1.Rows.Count

        For i = 0 To rowNum - 1


            Try

                ' Row value is value times quantity, converted through Decimal. For example, value
                ' 12.5 and quantity 4 add 50. An empty or non-numeric cell makes the conversion
                ' throw and sends the row to the Catch.
                Dim rowValue As Double = Convert.ToDouble(CDec(DataGridView1.Rows(i).Cells(5).Value) * CDec(DataGridView1.Rows(i).Cells(13).Value))
                totalValue += rowValue

                ' Runs when value times quantity is zero for this row. For example, a row with
                ' value 200 and quantity 0 adds 200, wherever it sits in the grid.
                If rowValue = 0 Then
                    totalValue += DataGridView1.Rows(i).Cells(5).Value
                End If

            Catch ex As Exception
                Try
                    ' Fallback when the product cannot be computed, for example when the quantity
                    ' cell is empty: the bare value is added instead. If that also fails, the row
                    ' adds nothing.
                    totalValue += DataGridView1.Rows(i).Cells(5).Value
                Catch

                End Try
            End Try

            Try
                ' A value that cannot be read as Double counts as 0. Since the leader starts at 0,
                ' such a row can never become the most expensive item.
                value = CDbl(DataGridView1.Rows(i).Cells(5).Value)
            Catch
                value = 0
            End Try

            ' Strict greater-than means that among rows with equal top value, the first one in
            ' grid order stays the leader.
            If value > dblMostExpensive Then
                Try
                    ' The leader's name and value are set before the other fields and the picture.
                    ' If a later cell or the image file fails, the new leader is kept and only the
                    ' remaining steps are skipped.
                    strMostExpensive = DataGridView1.Rows(i).Cells(3).Value 'assign mostexpensive to the name
                    dblMostExpensive = value 'assign dblMostExpensive with the value
                    strQuantity = DataGridView1.Rows(i).Cells(13).Value
                    strInsurance = DataGridView1.Rows(i).Cells(61).Value
                    strDateadded = DataGridView1.Rows(i).Cells(31).Value
                    strPurchasedate = DataGridView1.Rows(i).Cells(4).Value
                    strReplacecost = DataGridView1.Rows(i).Cells(20).Value

                    Using fs As New FileStream(My.Settings.imagesFolder & "\" & DataGridView1.Rows(i).Cells(2).Value, FileMode.Open, FileAccess.Read)
                        Using src As Image = Image.FromStream(fs)
                            ' The old background image is disposed before being replaced, so
                            ' repeated summaries do not pile up undisposed bitmaps.
                            If PictureBox1.BackgroundImage IsNot Nothing Then PictureBox1.BackgroundImage.Dispose()
                            ' Copying into a new Bitmap lets the file stream and source image be
                            ' closed here while the picture box keeps its own copy.
                            PictureBox1.BackgroundImage = New Bitmap(src)
                        End Using
                    End Using
                    PictureBox1.BackgroundImageLayout = ImageLayout.Stretch
                Catch
                    ' Any failure while taking over the leader clears the picture. A missing image
                    ' file shows no picture rather than the previous leader's picture.
                    PictureBox1.BackgroundImage = Nothing
                End Try
            End If
            'END Get Most Expensive Item


            Try
                ' A replacement cost that cannot be added is skipped for this row. The same rule
                ' applies to insurance coverage below.
                totalReplacecost += DataGridView1.Rows(i).Cells(20).Value
            Catch

            End Try

            Try
                totalInsuranceCoverage += DataGridView1.Rows(i).Cells(61).Value

            Catch

            End Try

            ' Counts every row visited, whether or not its values could be read.
            totalCount = totalCount + 1


        Next

    End Sub

    Private Sub ExitToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        ' Form1_FormClosed closes login once this form really closes; errors from closing are ignored.
        Try
            Me.Close()
        Catch ex As Exception

        End Try

    End Sub

End Class
