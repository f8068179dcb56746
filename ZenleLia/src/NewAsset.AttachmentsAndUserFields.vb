Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices

Partial Public Class NewAsset
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Reads up to fifteen attachment paths from ListView1's item Tags, then for each i from 0 to
    ''' 10000 inserts an asset row whose ID is i, followed by a category row and a vendor row built
    ''' from the same form fields.
    ''' </summary>
    Private Sub Button2_Click_3(ByVal sender As System.Object, ByVal e As System.EventArgs)
        sPath = initPath
        sConn = My.Settings.assetsdbConnectionString
        ' Fifteen slots, 0 to 14. An index past the end of ListView1 throws and leaves "" in that
        ' slot, so with 3 items, slots 3 to 14 are empty strings.
        Dim strAttachments(14) As String
        For i = 0 To 14
            Try
                strAttachments(i) = ListView1.Items(i).Tag
            Catch ex As Exception
                strAttachments(i) = ""
            End Try
        Next

        ''''start of fix loop for the new asset 

        For i = 0 To 10000

            Dim currentlocation As String
            Try
                ' With no node selected, or with a top-level node whose Parent is Nothing, this
                ' throws and the location becomes "blank".
                currentlocation = TreeView1.SelectedNode.Parent.Text
            Catch ex As Exception
                currentlocation = "blank"
            End Try

            ' Values are positional, so their order must follow the column order of the assets
            ' table: ID, attachment 0, the purchase fields, strNode, quantity, attachments 1 to 3,
            ' location, the sale and insurance fields, dateAdded, attachments 4 to 14, the fifteen
            ' image paths, then a single space.
            sqlstr = "INSERT INTO assets VALUES ('" & i & "', '" & strAttachments(0) & "', '" & txtAssetname.Text & "', '" & txtDate.Text & "', '" & txtPurchaseprice.Text & "', '" & cmbPurchasedfrom.Text & "', '" & txtManufacturer.Text & "', '" & txtModel.Text & "', '" & txtSerialnum.Text & "', '" & txtDescription.Text & "', '" & txtCondition.Text & "', '" & strNode & "', '" & txtQuantity.Text & "', '" & strAttachments(1) & "', '" & strAttachments(2) & "', '" & strAttachments(3) & "','" & currentlocation & "', '" & cmbCategory.Text & "', '" & txtStatus.Text & "', '" & txtCosttoreplace.Text & "', '" & txtDatesold.Text & "', '" & txtSoldto.Text & "', '" & txtInsurer.Text & "', '" & txtPolicynum.Text & "', '" & txtInvoicenum.Text & "', '" & txtSoldprice.Text & "', '" & txtColor.Text & "', '" & txtYear.Text & "', '" & txtNummade.Text & "', '" & txtSize.Text & "', '" & dateAdded.Text & "', '" & strAttachments(4) & "', '" & strAttachments(5) & "', '" & strAttachments(6) & "', '" & strAttachments(7) & "', '" & strAttachments(8) & "', '" & strAttachments(9) & "', '" & strAttachments(10) & "', '" & strAttachments(11) & "', '" & strAttachments(12) & "', '" & strAttachments(13) & "', '" & strAttachments(14) & "', '" & txtImage1.Text & "', '" & txtImage2.Text & "', '" & txtImage3.Text & "','" & txtImage4.Text & "','" & txtImage5.Text & "', '" & txtImage6.Text & "', '" & txtImage7.Text & "', '" & txtImage8.Text & "', '" & txtImage9.Text & "', '" & txtImage10.Text & "','" & txtImage11.Text & "', '" & txtImage12.Text & "', '" & txtImage13.Text & "', '" & txtImage14.Text & "', '" & txtImage15.Text & "', ' ')"

            ' The connection is closed before its ConnectionString is set, because the string
            ' cannot be changed on an open connection. Open acts on whatever connection cmd held
            ' before it is assigned conn, which is conn only when an earlier call has set it.
            cmd.Connection.Close()
            conn.ConnectionString = sConn
            cmd.Connection.Open()
            cmd.Connection = conn
            cmd.CommandType = CommandType.Text
            cmd.CommandText = sqlstr
            da.InsertCommand = cmd
            ' Fill runs da.SelectCommand, not InsertCommand. Where SelectCommand is this same cmd
            ' object, as saveAttachments and DataGridView1_UserAddedRow make it, the INSERT text
            ' just assigned is what executes.
            da.Fill(ds.Tables("assets"))


            Try
                ' Each lookup insert sits in its own Try, so any failure here is ignored and stops
                ' neither the vendor insert nor the next pass.
                sqlstr = "INSERT INTO categories VALUES ('" & cmbCategory.Text & "')"

                cmd.Connection.Close()
                conn.ConnectionString = sConn
                cmd.Connection.Open()
                cmd.Connection = conn
                cmd.CommandType = CommandType.Text
                cmd.CommandText = sqlstr
                da.InsertCommand = cmd
                da.Fill(ds.Tables("categories"))
            Catch ex As Exception

            End Try

            Try
                sqlstr = "INSERT INTO purchasedFrom VALUES ('" & cmbPurchasedfrom.Text & "')"
                cmd.Connection.Close()
                conn.ConnectionString = sConn
                cmd.Connection.Open()
                cmd.Connection = conn
                cmd.CommandType = CommandType.Text
                cmd.CommandText = sqlstr
                da.InsertCommand = cmd
                da.Fill(ds.Tables("purchasedFrom"))
            Catch ex As Exception

            End Try

        Next

    End Sub

    ''' <summary>
    ''' Lets the user pick one file and shows it in ListView2 with its shell icon. The item's Tag
    ''' keeps the full path so that saveAttachments can copy the file later.
    ''' </summary>
    Private Sub Button2_Click_4(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim fullpath As String
        Dim hImgSmall As IntPtr
        Dim IDirectory As SHFILEINFO = New SHFILEINFO()
        Dim openFileDialog1 As New OpenFileDialog()
        openFileDialog1.InitialDirectory = Application.StartupPath
        openFileDialog1.Filter = "All files (*.*)|*.*"
        openFileDialog1.FilterIndex = 2
        openFileDialog1.RestoreDirectory = True
        ListView2.SmallImageList = ImageList4
        ListView2.LargeImageList = ImageList4

        ' Both strings are filled with null characters, 260 and 80 long, before the structure is
        ' passed to SHGetFileInfo.
        IDirectory.szDisplayName = New String(vbNullChar, 260)
        IDirectory.szTypeName = New String(vbNullChar, 80)
        If openFileDialog1.ShowDialog() = DialogResult.OK Then
            fullpath = openFileDialog1.FileName
            hImgSmall = SHGetFileInfo(fullpath, 0, IDirectory, Marshal.SizeOf(IDirectory), 257)
            ' The icon handle is read from the structure that SHGetFileInfo filled in.
            Dim Icon As Icon = Icon.FromHandle(IDirectory.hIcon)
            ImageList4.Images.Add(Icon)
            ' nIndex is the image index of the icon just added, so it must stay equal to the
            ' number of icons already in ImageList4. It is raised after each add, and Button10
            ' removes items but never icons, so the two stay in step. The item text is the full
            ' path until the file name replaces it below.
            ListView2.Items.Add(fullpath, nIndex)
            ListView2.Items(ListView2.Items.Count - 1).Tag = fullpath

            Dim str As String = fullpath
            ' Keeps the text after the last separator. For C:\docs\a.pdf, pos is 7 and the text
            ' becomes a.pdf. With no separator, pos is -1 and the whole string is kept.
            Dim pos As Int32 = str.LastIndexOf(IO.Path.DirectorySeparatorChar)
            str = str.Substring(pos + 1)

            ListView2.Items(ListView2.Items.Count - 1).Text = str
            nIndex += 1
        End If
    End Sub

    ''' <summary>
    ''' After saving, Form1's tree is rebuilt. Nodes(0) must exist after filltreeview, or Expand
    ''' throws.
    ''' </summary>
    Private Sub Button12_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        saveNewAsset()

        Form1.TreeView1.Nodes.Clear()
        Form1.filltreeview()
        Form1.TreeView1.Nodes(0).Expand()

    End Sub

    ''' <summary>
    ''' Closes only on Yes. No leaves the form and its entries as they are.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        Dim canclebox As Integer
        canclebox = MsgBox("Are you sure you want to Cancel?", MsgBoxStyle.YesNo, "Cancel")

        If canclebox = MsgBoxResult.Yes Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Copies each attached file into the images folder and inserts one attachments row: the next
    ''' asset ID followed by fifteen attachment paths. It works through the same form-level conn,
    ''' cmd, da and ds that the other save routines use.
    ''' </summary>
    Public Sub saveAttachments()


        sPath = initPath
        sConn = My.Settings.assetsdbConnectionString

        Try
            conn.Close()
        Catch ex As Exception

        End Try
        conn.ConnectionString = sConn
        cmd.Connection = conn
        cmd.CommandType = CommandType.Text
        cmd.CommandText = "select ID from assets order by ID desc"
        da.SelectCommand = cmd
        conn.Open()
        da.SelectCommand.ExecuteNonQuery()
        ' Fill appends to ds.Tables("assets"), so Rows(0) is the highest ID from this query only
        ' when that table was empty beforehand.
        da.Fill(ds.Tables("assets"))
        conn.Close()
        Dim curAssetID As Integer
        Try
            ' The ID text converts to Integer, and an empty table throws and gives 0. With a
            ' highest ID of 41, the row below gets 42, which matches an asset only if that asset
            ' carries that ID.
            curAssetID = ds.Tables("assets").Rows(0)(0).ToString()
        Catch ex As Exception
            curAssetID = 0
        End Try
        Dim attachmentCount As Integer = ListView2.Items.Count
        Dim myds As New DataSet()

        Dim str As String
        Dim pos As Int32

        ' Runs to attachmentCount inclusive. That last index has no item, and its exception is
        ' caught with the rest. CopyFile does not overwrite, so a file of the same name already in
        ' imagesFolder makes the copy throw and is skipped silently, while its Tag still goes into
        ' the row.
        For i = 0 To attachmentCount
            Try
                str = ListView2.Items(i).Text
                ' Text already holds only the file name, so pos is normally -1 and Substring(0)
                ' keeps the name whole.
                pos = str.LastIndexOf("\")

                My.Computer.FileSystem.CopyFile(ListView2.Items(i).Tag, My.Settings.imagesFolder & "\" & str.Substring(pos + 1))
            Catch ex As Exception

            End Try
        Next

        ' Unused slots get a single space here, rather than the empty string used by the other
        ' insert routines. With 2 attachments, slots 2 to 14 hold a space.
        Dim strAttachments(14) As String
        Try
            strAttachments(0) = ListView2.Items(0).Tag
        Catch ex As Exception
            strAttachments(0) = " "
        End Try

        Try
            strAttachments(1) = ListView2.Items(1).Tag
        Catch ex As Exception
            strAttachments(1) = " "
        End Try

        Try
            strAttachments(2) = ListView2.Items(2).Tag
        Catch ex As Exception
            strAttachments(2) = " "
        End Try
        Try
            strAttachments(3) = ListView2.Items(3).Tag
        Catch ex As Exception
            strAttachments(3) = " "
        End Try
        Try
            strAttachments(4) = ListView2.Items(4).Tag
        Catch ex As Exception
            strAttachments(4) = " "
        End Try
        Try
            strAttachments(5) = ListView2.Items(5).Tag
        Catch ex As Exception
            strAttachments(5) = " "
        End Try
        Try
            strAttachments(6) = ListView2.Items(6).Tag
        Catch ex As Exception
            strAttachments(6) = " "
        End Try
        Try
            strAttachments(7) = ListView2.Items(7).Tag
        Catch ex As Exception
            strAttachments(7) = " "
        End Try
        Try
            strAttachments(8) = ListView2.Items(8).Tag
        Catch ex As Exception
            strAttachments(8) = " "
        End Try
        Try
            strAttachments(9) = ListView2.Items(9).Tag
        Catch ex As Exception
            strAttachments(9) = " "
        End Try
        Try
            strAttachments(10) = ListView2.Items(10).Tag
        Catch ex As Exception
            strAttachments(10) = " "
        End Try
        Try
            strAttachments(11) = ListView2.Items(11).Tag
        Catch ex As Exception
            strAttachments(11) = " "
        End Try
        Try
            strAttachments(12) = ListView2.Items(12).Tag
        Catch ex As Exception
            strAttachments(12) = " "
        End Try
        Try
            strAttachments(13) = ListView2.Items(13).Tag
        Catch ex As Exception
            strAttachments(13) = " "
        End Try
        Try
            strAttachments(14) = ListView2.Items(14).Tag
        Catch ex As Exception
            strAttachments(14) = " "
        End Try
        ' Sixteen placeholders: the asset ID, then fifteen attachment paths. Question-mark
        ' parameters bind by position, so the order of the adds below is the order of the columns.
        sqlstr = "INSERT INTO attachments VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        ' cmd is shared across routines, so any parameters left from an earlier command are
        ' cleared first.
        cmd.Parameters.Clear()
        cmd.Parameters.AddWithValue("?", CStr(curAssetID + 1))
        For Each attachment As String In strAttachments
            cmd.Parameters.AddWithValue("?", attachment)
        Next
        cmd.Connection.Close()
        conn.ConnectionString = sConn
        cmd.Connection.Open()
        cmd.Connection = conn
        cmd.CommandType = CommandType.Text
        cmd.CommandText = sqlstr

        da.InsertCommand = cmd
        Try
            ' Adding a table name that already exists throws. The Try lets the Fill below go ahead
            ' either way.
            myds.Tables.Add("attachments")
        Catch ex As Exception
        End Try
        ' da.SelectCommand was set to cmd earlier in this method, so the parameterised INSERT is
        ' what this Fill runs.
        da.Fill(myds.Tables("attachments"))


    End Sub

    Private Sub Button13_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Removes the first selected item. With none selected, Item(0) throws and nothing happens. The
    ''' item's icon stays in ImageList4.
    ''' </summary>
    Private Sub Button10_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        Try
            ListView2.SelectedItems.Item(0).Remove()
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Inserts one asset row for each z from 73 to 1000, using z as the ID, with the wait cursor
    ''' shown meanwhile. This statement appends TextBox3 and TextBox2 after the trailing space, two
    ''' values more than the insert in Button2_Click_3.
    ''' </summary>
    Private Sub Button13_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Cursor = Cursors.WaitCursor


        Dim strAttachments(14) As String
        For i = 0 To 14
            Try
                strAttachments(i) = ListView1.Items(i).Tag
            Catch ex As Exception
                strAttachments(i) = ""
            End Try
        Next
        For z = 73 To 1000

            Dim currentlocation As String
            Try
                currentlocation = TreeView1.SelectedNode.Parent.Text
            Catch ex As Exception
                currentlocation = "blank"
            End Try

            ' When useserver is "yes", the pass writes nothing. Only the local-database branch
            ' inserts.
            If My.Settings.useserver = "yes" Then

            Else
                sPath = initPath
                sConn = My.Settings.assetsdbConnectionString
                sqlstr = "INSERT INTO assets VALUES ('" & z & "', '" & strAttachments(0) & "', '" & txtAssetname.Text & "', '" & txtDate.Text & "', '" & txtPurchaseprice.Text & "', '" & cmbPurchasedfrom.Text & "', '" & txtManufacturer.Text & "', '" & txtModel.Text & "', '" & txtSerialnum.Text & "', '" & txtDescription.Text & "', '" & txtCondition.Text & "', '" & strNode & "', '" & txtQuantity.Text & "', '" & strAttachments(1) & "', '" & strAttachments(2) & "', '" & strAttachments(3) & "','" & currentlocation & "', '" & cmbCategory.Text & "', '" & txtStatus.Text & "', '" & txtCosttoreplace.Text & "', '" & txtDatesold.Text & "', '" & txtSoldto.Text & "', '" & txtInsurer.Text & "', '" & txtPolicynum.Text & "', '" & txtInvoicenum.Text & "', '" & txtSoldprice.Text & "', '" & txtColor.Text & "', '" & txtYear.Text & "', '" & txtNummade.Text & "', '" & txtSize.Text & "', '" & dateAdded.Text & "', '" & strAttachments(4) & "', '" & strAttachments(5) & "', '" & strAttachments(6) & "', '" & strAttachments(7) & "', '" & strAttachments(8) & "', '" & strAttachments(9) & "', '" & strAttachments(10) & "', '" & strAttachments(11) & "', '" & strAttachments(12) & "', '" & strAttachments(13) & "', '" & strAttachments(14) & "', '" & txtImage1.Text & "', '" & txtImage2.Text & "', '" & txtImage3.Text & "','" & txtImage4.Text & "','" & txtImage5.Text & "', '" & txtImage6.Text & "', '" & txtImage7.Text & "', '" & txtImage8.Text & "', '" & txtImage9.Text & "', '" & txtImage10.Text & "','" & txtImage11.Text & "', '" & txtImage12.Text & "', '" & txtImage13.Text & "', '" & txtImage14.Text & "', '" & txtImage15.Text & "', ' ', '" & TextBox3.Text & "', '" & TextBox2.Text & "')"

                cmd.Connection.Close()
                conn.ConnectionString = sConn
                cmd.Connection.Open()
                cmd.Connection = conn
                cmd.CommandType = CommandType.Text
                cmd.CommandText = sqlstr

                da.InsertCommand = cmd
                da.Fill(ds.Tables("assets"))
            End If
        Next
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub DataGridView1_RowsAdded(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles DataGridView1.RowsAdded

    End Sub

    Private Sub DataGridView1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGridView1.KeyDown

    End Sub

    Private Sub DataGridView1_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.RowEnter
        ' Stores the index of the row being entered in the form-level rowindex.
        rowindex = e.RowIndex
    End Sub


    ''' <summary>
    ''' Stamps the row being added with the next asset ID. e.Row is the new placeholder row, so the
    ''' row the user is filling sits just above it: with one row typed, the placeholder is at 1 and
    ''' row 0 gets the ID.
    ''' </summary>
    Private Sub DataGridView1_UserAddedRow(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowEventArgs) Handles DataGridView1.UserAddedRow

        sPath = initPath
        sConn = My.Settings.assetsdbConnectionString

        Try
            conn.Close()
        Catch ex As Exception

        End Try
        conn.ConnectionString = sConn
        cmd.Connection = conn
        cmd.CommandType = CommandType.Text
        cmd.CommandText = "select ID from assets order by ID desc"
        da.SelectCommand = cmd
        conn.Open()
        da.SelectCommand.ExecuteNonQuery()
        da.Fill(ds.Tables("assets"))
        conn.Close()
        Dim curID As Integer
        ' With no rows, curID stays 0, so the row gets 1. As in saveAttachments, Rows(0) is the
        ' highest ID only if the table was empty before this Fill.
        If ds.Tables("assets").Rows.Count > 0 Then curID = ds.Tables("assets").Rows(0)(0).ToString()
        Try
            ' Writing to a row that does not exist throws, and the error is ignored.
            DataGridView1.Rows(e.Row.Index - 1).Cells(0).Value = curID + 1
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same save-and-refresh sequence as Button12.
    ''' </summary>
    Private Sub Button14_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        saveNewAsset()

        Form1.TreeView1.Nodes.Clear()
        Form1.filltreeview()
        Form1.TreeView1.Nodes(0).Expand()
    End Sub

    ''' <summary>
    ''' Same cancel confirmation as Button11.
    ''' </summary>
    Private Sub Button13_Click_3(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        Dim canclebox As Integer
        canclebox = MsgBox("Are you sure you want to Cancel?", MsgBoxStyle.YesNo, "Cancel")

        If canclebox = MsgBoxResult.Yes Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Inserts one userfields row per filled grid row, made of the ID from column 0 and the text of
    ''' columns 1 to 6.
    ''' </summary>
    Private Sub saveuserfields()
        Dim userFieldCurId As Integer


        ' Count - 2 leaves out the last row, the new-row placeholder. With three filled rows plus
        ' the placeholder, i runs 0 to 2.
        For i = 0 To DataGridView1.Rows.Count - 2
            Try
                ' If column 0 cannot convert, the ID from the previous row is kept, because the
                ' variable is declared outside the loop. For the first row it is then 0.
                userFieldCurId = DataGridView1.Rows(i).Cells(0).Value
            Catch ex As Exception

            End Try

            sPath = initPath
            sConn = My.Settings.assetsdbConnectionString

            sqlstr = "INSERT INTO userfields VALUES (?, ?, ?, ?, ?, ?, ?)"
            cmd.Parameters.Clear()
            cmd.Parameters.AddWithValue("?", CStr(userFieldCurId))
            For c = 1 To 6
                ' Convert.ToString turns an empty cell's Nothing into an empty string, so every
                ' one of the seven placeholders gets a value.
                cmd.Parameters.AddWithValue("?", Convert.ToString(DataGridView1.Rows(i).Cells(c).Value))
            Next
            cmd.Connection.Close()
            conn.ConnectionString = sConn
            cmd.Connection.Open()
            cmd.Connection = conn
            cmd.CommandType = CommandType.Text
            cmd.CommandText = sqlstr

            da.InsertCommand = cmd
            ' Fill executes da.SelectCommand, so the INSERT runs here only while that is this cmd
            ' object, as saveAttachments and DataGridView1_UserAddedRow set it.
            da.Fill(ds.Tables("assets"))
        Next

    End Sub

End Class
