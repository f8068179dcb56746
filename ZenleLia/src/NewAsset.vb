' A form for entering a new asset. On load it builds a two-root folder tree from the user's
' application-data folder. It also loads user-defined field rows from the database into a grid,
' and builds an icon list from built-in images plus image files on disk. NewAsset_Load fixes the
' order: the user folder setting is set before filltreeview builds paths from it, and the tree is
' filled before its first node is selected. The dataset ds and the objects conn, cmd and da are
' shared across methods, and most failures are caught and ignored so loading continues.
Imports System.IO

Partial Public Class NewAsset
    Inherits System.Windows.Forms.Form

    Friend WithEvents NewContainerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteContainerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RenameLocationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents NewAssetToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents PictureBox16 As System.Windows.Forms.PictureBox
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ImageList3 As System.Windows.Forms.ImageList
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtImage1 As System.Windows.Forms.TextBox
    Friend WithEvents txtImage15 As System.Windows.Forms.TextBox
    Friend WithEvents txtImage14 As System.Windows.Forms.TextBox
    Friend WithEvents txtImage13 As System.Windows.Forms.TextBox
    Friend WithEvents txtImage12 As System.Windows.Forms.TextBox
    Friend WithEvents txtImage11 As System.Windows.Forms.TextBox
    Friend WithEvents txtImage10 As System.Windows.Forms.TextBox
    Friend WithEvents txtImage9 As System.Windows.Forms.TextBox
    Friend WithEvents txtImage8 As System.Windows.Forms.TextBox
    Friend WithEvents txtImage7 As System.Windows.Forms.TextBox
    Friend WithEvents txtImage6 As System.Windows.Forms.TextBox
    Friend WithEvents txtImage5 As System.Windows.Forms.TextBox
    Friend WithEvents txtImage4 As System.Windows.Forms.TextBox
    Friend WithEvents txtImage3 As System.Windows.Forms.TextBox
    Friend WithEvents txtImage2 As System.Windows.Forms.TextBox
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents ImageList4 As System.Windows.Forms.ImageList
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button

    Private Sub NewAsset_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' filltreeview, called below, builds the Locations and Trash paths from this setting, so
        ' it must be set first.
        My.Settings.userfolder = My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData

        Try
            ' Clearing first keeps the two roots that filltreeview adds at indexes 0 and 1, which
            ' later code depends on.
            TreeView1.Nodes.Clear()
        Catch ex As Exception
        End Try

        filltreeview()
        clearComponentsText()
        ' A failure while binding either list is swallowed, so the tree, grid and icons still
        ' load.
        Try
            Me.bindCategoryCombobox()
            Me.bindPurchasedFrom()
        Catch ex As Exception
        End Try
        ds.Tables.Add("assets")
        ds.Tables("assets").Clear()
        ' After the alphabetical sort in filltreeview, "Locations" still comes before "Trash", so
        ' index 0 is the Locations root.
        TreeView1.SelectedNode = TreeView1.Nodes.Item(0)

        TextBox1.Text = "Locations"
        filluserfields()
        hidegridheaders()
        checktrash()
        customlistviewicons()
        ListView1.Clear()
    End Sub

    ''' <summary>
    ''' Built-in images from NewLocation.OrginalList come first, then one image per file in the
    ''' Icons folder. With 3 built-in images and 2 files, indexes 0 to 2 are built-in and 3 to 4 are
    ''' custom.
    ''' </summary>
    Sub customlistviewicons()
        Try
            Dim apath As String = My.Settings.imagesFolder & "\Icons"
            Dim countResults() As String = Directory.GetFiles(apath)

            ImageList1.Images.Clear()

            For Each img As Image In NewLocation.OrginalList.Images
                ImageList1.Images.Add(img)
            Next

            ' Any exception, such as a missing folder or a file that is not an image, skips the
            ' remaining files but keeps the images already added.
            For Each tmp As String In countResults
                ' Each file is opened read-only, and its stream is closed when the Using block
                ' ends.
                Using fs As New System.IO.FileStream(tmp, IO.FileMode.Open, IO.FileAccess.Read)
                    Dim imgPic As System.Drawing.Image = System.Drawing.Image.FromStream(fs)
                    ImageList1.Images.Add(imgPic)
                End Using
            Next
        Catch ex As Exception
        End Try
        ListView1.Clear()
        ' Runs after the Catch, so the rename form's list gets one untitled item per image, in
        ' ImageList1 order, even after a partial load.
        RenameNewAssetLocation.ListView1.Items.Clear()
        For i As Integer = 0 To ImageList1.Images.Count - 1
            RenameNewAssetLocation.ListView1.Items.Add("", i)
        Next
    End Sub

    ''' <summary>
    ''' Fills the shared "userfields" table and binds it to DataGridView1.
    ''' </summary>
    Sub filluserfields()
        Try
            sPath = initPath
            sConn = My.Settings.assetsdbConnectionString
            conn.ConnectionString = sConn
            cmd.Connection = conn
            cmd.CommandType = CommandType.Text
            ' LIKE with no wildcards matches assetID values equal to the text 'NULL', not SQL
            ' NULL.
            cmd.CommandText = "select * from userfields where assetID like 'NULL'"
            da.SelectCommand = cmd
            Try
                ' Adding a table that already exists throws, and that exception is swallowed, so
                ' repeated calls reuse the existing table.
                ds.Tables.Add("userfields")
            Catch ex As Exception
            End Try
            conn.Open()
            Try
                da.SelectCommand.ExecuteNonQuery()
                da.Fill(ds.Tables("userfields"))
            Finally
                ' Closes the connection even if the fill throws.
                conn.Close()
            End Try
            ' Setting the data source raises DataBindingComplete, which runs hidegridheaders.
            Me.DataGridView1.DataSource = ds.Tables("userfields")
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Hides column 0 and gives columns 1 to 6 generic headers. If the grid has fewer than seven
    ''' columns, the first missing index throws and the remaining headers are left unchanged.
    ''' </summary>
    Sub hidegridheaders() Handles DataGridView1.DataBindingComplete
        Try
            DataGridView1.Columns(0).Visible = False
            DataGridView1.Columns(1).HeaderText = "Column 1"
            DataGridView1.Columns(2).HeaderText = "Column 2"
            DataGridView1.Columns(3).HeaderText = "Column 3"
            DataGridView1.Columns(4).HeaderText = "Column 4"
            DataGridView1.Columns(5).HeaderText = "Column 5"
            DataGridView1.Columns(6).HeaderText = "Column 6"
        Catch ex As Exception
        End Try
    End Sub

    Sub filltreeview()

        ' Lets MkDir fail silently when the folder already exists.
        On Error Resume Next
        MkDir(My.Settings.userfolder & "\Locations")
        On Error Resume Next
        MkDir(My.Settings.userfolder & "\Trash")
        Dim strDirectory As String = My.Settings.userfolder & "\Locations"
        ' The two roots get image indexes 0 and 1 in both normal and selected states.
        TreeView1.Nodes.Add("Locations")
        TreeView1.Nodes.Add("Trash")
        TreeView1.Nodes(0).ImageIndex = 0
        TreeView1.Nodes(0).SelectedImageIndex = 0
        TreeView1.Nodes(1).ImageIndex = 1
        TreeView1.Nodes(1).SelectedImageIndex = 1
        AddDirectory(TreeView1.Nodes(0), strDirectory)
        AddDirectory(TreeView1.Nodes(1), My.Settings.userfolder & "\Trash")
        TreeView1.Sort()
        ' After sorting, the top node is the Locations root, so only that branch opens.
        TreeView1.TopNode.Expand()
        checktrash()
    End Sub
End Class
