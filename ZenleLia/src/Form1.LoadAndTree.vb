' Form1's load sequence and its navigation tree. On load the form lays out its picture boxes and
' tabs, writes a backup settings XML file to the user's application data folder if none exists,
' and builds the tree with filltreeview. It then selects the first node and fills DataGridView1
' from the assets table for that node's name, and sets labels and menu checks from
' My.Settings.viewby. filltreeview rebuilds the tree in one of three modes (location folders,
' distinct categories, distinct vendors) and reselects the earlier node with findNodeByPath. Both
' methods share the form-level conn, cmd, da, snode and rowindex fields, and filltreeview must run
' before the grid query because the query reads the selected node's text.
Option Explicit On
Imports System.Data
Imports System.Data.SqlClient
Imports System.Xml
Imports System.IO
Imports WIA
Imports System.Security.Cryptography
Imports System.Management
Imports System.Drawing.Drawing2D
Imports System.Runtime.InteropServices

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.DoubleBuffered = True


        ' After reparenting, each picture box keeps its Location numbers, but they are now
        ' measured inside PictureBox2, so it is drawn over PictureBox2 rather than beside it.
        PictureBox10.Parent = PictureBox2
        PictureBox11.Parent = PictureBox2

        ' The X values pin the two boxes 70 and 45 pixels in from PictureBox2's right edge, while
        ' Y, width and height stay as they were; a PictureBox2 that is 400 wide puts them at X 330
        ' and 355.
        PictureBox10.SetBounds(PictureBox2.Width - 70, PictureBox10.Location.Y, PictureBox10.Width, PictureBox10.Height)
        PictureBox11.SetBounds(PictureBox2.Width - 45, PictureBox11.Location.Y, PictureBox11.Width, PictureBox11.Height)

        ' With OwnerDrawFixed every tab has the same size, and the control raises DrawItem for
        ' each tab instead of drawing the headers itself.
        Me.TabControl1.DrawMode = TabDrawMode.OwnerDrawFixed

        ' The settings are compared as exact strings, so any value other than "yes" (including
        ' "Yes") skips the update check.
        If My.Settings.checkforupdates = "yes" Then
            checkforupdates()
        End If
        For Each tab As TabPage In TabControl1.TabPages
            tab.BackColor = Color.Gainsboro
        Next
        ' userfolder is set here to the same application data path that filltreeview uses for its
        ' tree roots, so its MkDir calls create folders inside that same root; this must happen
        ' before filltreeview runs.
        My.Settings.userfolder = My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData
        ' The backup settings file is written only when it is missing, so later changes to
        ' My.Settings are not copied into an existing file by this load.
        If Not My.Computer.FileSystem.FileExists(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\bkpsettings.xml") Then
            Try
                Using myxmlTextWriter As New XmlTextWriter(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\bkpsettings.xml", Nothing)

                    ' Start writing the documnet.
                    myxmlTextWriter.WriteStartDocument(True)
                    ' Write the root element.
                    myxmlTextWriter.WriteStartElement("settings")
                    ' Each child element holds one setting as text; only kindofbackup is written
                    ' as the fixed value "local all" instead of a setting.
                    myxmlTextWriter.WriteStartElement("imagesFolder")

                    ' Write text in the xml tag.
                    myxmlTextWriter.WriteString(My.Settings.imagesFolder)
                    myxmlTextWriter.WriteEndElement()

                    myxmlTextWriter.WriteStartElement("serial")

                    ' Write text in the xml tag.
                    myxmlTextWriter.WriteString(My.Settings.serial)
                    myxmlTextWriter.WriteEndElement()

                    myxmlTextWriter.WriteStartElement("accesscode")

                    ' Write text in the xml tag.
                    myxmlTextWriter.WriteString(My.Settings.accesscode)
                    myxmlTextWriter.WriteEndElement()

                    myxmlTextWriter.WriteStartElement("applicationdatapath")

                    ' Write text in the xml tag.
                    myxmlTextWriter.WriteString(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData)
                    myxmlTextWriter.WriteEndElement()

                    myxmlTextWriter.WriteStartElement("localdatabaselocation")

                    ' Write text in the xml tag.
                    myxmlTextWriter.WriteString(My.Settings.localdatabaselocation)
                    myxmlTextWriter.WriteEndElement()

                    myxmlTextWriter.WriteStartElement("backupdatabaselocation")

                    ' Write text in the xml tag.
                    myxmlTextWriter.WriteString(My.Settings.backupdatabaselocation)
                    myxmlTextWriter.WriteEndElement()

                    myxmlTextWriter.WriteStartElement("kindofbackup")

                    ' Write text in the xml tag.
                    myxmlTextWriter.WriteString("local all")
                    myxmlTextWriter.WriteEndElement()

                    myxmlTextWriter.WriteStartElement("ftpusername")

                    ' Write text in the xml tag.
                    myxmlTextWriter.WriteString(My.Settings.ftpusername)
                    myxmlTextWriter.WriteEndElement()

                    myxmlTextWriter.WriteStartElement("ftpsite")

                    ' Write text in the xml tag.
                    myxmlTextWriter.WriteString(My.Settings.ftpsite)
                    myxmlTextWriter.WriteEndElement()

                    myxmlTextWriter.WriteStartElement("ftpfolder")

                    ' Write text in the xml tag.
                    myxmlTextWriter.WriteString(My.Settings.ftpfolder)
                    myxmlTextWriter.WriteEndElement()

                    myxmlTextWriter.WriteStartElement("ftppassword")

                    ' Write text in the xml tag.
                    myxmlTextWriter.WriteString(My.Settings.ftppassword)
                    myxmlTextWriter.WriteEndElement()

                    ' Close root element.
                    myxmlTextWriter.WriteEndElement()

                    ' Ends the document.
                    myxmlTextWriter.WriteEndDocument()

                    ' close the Xml Writer.
                    myxmlTextWriter.Close()
                End Using

            Catch ex As Exception
                ' If writing fails, the partly written file is deleted so the FileExists check
                ' sees no file on the next load and tries again; a failed delete is ignored and
                ' only the first error is shown.
                Try
                    File.Delete(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\bkpsettings.xml")
                Catch
                End Try
                MsgBox("Form1 " + ex.Message)
            End Try
        End If


        If My.Settings.firstLoad = "yes" Then

        End If

        DataGridView1.DefaultCellStyle.WrapMode = DataGridViewTriState.True

        lblTitle1.Text = "Start Page"
        ' The tree starts in a non-drag state.
        treedrag = False

        hidepreviewpane(True)


        ' The picture counter starts at 1 on every load.
        pictureNumber = 1

        imageColumn.ImageLayout = DataGridViewImageCellLayout.Normal
        imageColumn.HeaderText = "Image"


        ' The tree must be filled before the first node can be selected and before the query below
        ' reads the selected node's text.
        filltreeview()


        ' An empty tree makes Nodes(0) throw, which is ignored; SelectedNode then stays Nothing,
        ' the query text below fails, and the grid-loading Try skips the fill.
        Try
            TreeView1.SelectedNode = TreeView1.Nodes(0)
        Catch ex As Exception

        End Try

        ' The image column goes in at index 0 before the table is bound, so the cell indexes used
        ' later (3, 4, 6, 12, 18) count it as column 0.
        DataGridView1.Columns.Insert(0, imageColumn)
        DataGridView1.Columns(0).Width = 96

        Try
            If My.Settings.useserver = "yes" Then

            Else
                sConn = My.Settings.assetsdbConnectionString

                conn.ConnectionString = sConn
                cmd.Connection = conn
                cmd.CommandType = CommandType.Text
                ' The LIKE pattern has a leading % only, so it matches locations that end with the
                ' node text; with node "Shelf A", both "Shelf A" and "Warehouse\Shelf A" match.
                ' Single quotes in the name are doubled so they stay inside the SQL literal.
                cmd.CommandText = "select * from assets where location like '%" & TreeView1.SelectedNode.Text.Replace("'", "''") & "' order by ID desc"
                da.SelectCommand = cmd
                ds.Tables.Add("assets")
                ds.Tables("assets").Clear()
                conn.Open()
                da.SelectCommand.ExecuteNonQuery()
                da.Fill(ds.Tables("assets"))
                conn.Close()
            End If
            DataGridView1.DataSource = ds.Tables("assets")
        Catch ex As Exception
        Finally
            ' The Finally closes the connection even when Open or Fill threw partway through.
            conn.Close()
        End Try

        iconViewbool = My.Settings.iconView

        FontDialog1.Font = My.Settings.datagridfont
        ' The grid headers are set up after the image column is inserted and the data is bound.
        initializeGridviewheaders()

        Try
            DataGridView1.Font = My.Settings.datagridfont
            DataGridView1.RowHeadersDefaultCellStyle.Font = My.Settings.datagridfont
            DataGridView1.RowsDefaultCellStyle.Font = My.Settings.datagridfont
        Catch ex As Exception
        End Try

        Try
            If My.Settings.viewby = "Location" Then
                ' The title shows the grouping value of the row at rowindex plus the row count,
                ' e.g. "Warehouse (12)". The column read depends on viewby: 12 for Location, 18
                ' for Category, 6 for Vendor. An empty grid throws and leaves "Start Page" in
                ' place.
                lblTitle1.Text = DataGridView1.Rows(rowindex).Cells(12).Value & " (" & DataGridView1.Rows.Count & ")"
            End If
            If My.Settings.viewby = "Category" Then
                lblTitle1.Text = DataGridView1.Rows(rowindex).Cells(18).Value & " (" & DataGridView1.Rows.Count & ")"
            End If
            If My.Settings.viewby = "Vendor" Then
                lblTitle1.Text = DataGridView1.Rows(rowindex).Cells(6).Value & " (" & DataGridView1.Rows.Count & ")"
            End If
        Catch ex As Exception

        End Try
        Try
            ' Label7 first gets column 4 of the current row and is overwritten with column 3
            ' further down once a current cell is set.
            Label7.Text = DataGridView1.Rows(rowindex).Cells(4).Value
            Label11.Text = "Items" & "(" & DataGridView1.Rows.Count & ")"
            ' The file named in column 3 is only opened and closed at once; if it is missing or
            ' unreadable, the exception ends this Try quietly.
            Dim fs As New FileStream(DataGridView1.Rows(rowindex).Cells(3).Value, FileMode.Open, FileAccess.Read)

            fs.Close()

        Catch ex As Exception

        End Try
        Try
            ' Setting the current cell throws when the grid has no rows, which also skips the
            ' Label7 update on the next line.
            DataGridView1.CurrentCell = DataGridView1.Rows(0).Cells(0)
            Label7.Text = DataGridView1.Rows(rowindex).Cells(3).Value
        Catch ex As Exception

        End Try
        ' Giving the title label PictureBox3 as parent makes its location (5, 5) relative to that
        ' picture box.
        lblTitle1.Parent = PictureBox3

        Dim titlePoint As Point
        titlePoint.X = 5
        titlePoint.Y = 5
        lblTitle1.Location = titlePoint
        titlePoint.X = 5
        Me.DoubleBuffered = True

        Dim i As Integer


        ' With no rows, GetFirstRow and GetLastRow both return -1; the single pass with i = -1
        ' then throws inside the Try and is ignored. Otherwise the image cell of every row is
        ' cleared.
        For i = DataGridView1.Rows.GetFirstRow(DataGridViewElementStates.None) To DataGridView1.Rows.GetLastRow(DataGridViewElementStates.None)

            Try

                DataGridView1.Rows(i).Cells(0).Value = Nothing
            Catch ex As Exception

            End Try
        Next


        ImageList3.Images.Clear()
        Label11.Visible = False


        ' A failure while filling the start page is ignored so the rest of the load still runs.
        Try
            fillstartpage()
        Catch
        End Try


        ' Only the menu item that matches viewby is checked, and the summary caption names the
        ' same grouping.
        If My.Settings.viewby = "Location" Then
            LocationToolStripMenuItem.Checked = True
            Label48.Text = "Summary by Location"
        End If
        If My.Settings.viewby = "Category" Then
            CategoryToolStripMenuItem.Checked = True
            Label48.Text = "Summary by Category"
        End If

        If My.Settings.viewby = "Vendor" Then
            VendorToolStripMenuItem.Checked = True
            Label48.Text = "Summary by Vendor"
        End If
        customlistviewicons()

    End Sub
    Sub fillgridpictures()

        Dim i As Integer

        Dim iil As New ImageList



        For i = DataGridView1.Rows.GetFirstRow(DataGridViewElementStates.None) To DataGridView1.Rows.GetLastRow(DataGridViewElementStates.None)
            Try


            Catch ex As Exception

            End Try
        Next i

    End Sub

    Private Sub DataGridView1_RowEnter(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs)
        ' rowindex keeps the last entered row; Form1_Load reads it for the title and Label7.
        rowindex = e.RowIndex
    End Sub
    ''' <summary>
    ''' Rebuilds TreeView1 from scratch for the current viewby mode and then tries to reselect the
    ''' node that was selected before the rebuild.
    ''' </summary>
    Sub filltreeview()

        Dim snodePath As String = Nothing
        Try
            ' The path is captured before Nodes.Clear detaches the old nodes; if snode is Nothing
            ' the exception is ignored and snodePath stays Nothing, so no reselection is tried.
            snodePath = snode.FullPath
        Catch ex As Exception
        End Try

        Try
            TreeView1.Nodes.Clear()
        Catch ex As Exception

        End Try

        If My.Settings.viewby = "Location" Then
            Try
                ' MkDir throws when the folder already exists, and that case is ignored, so every
                ' call leaves both Locations and Trash in place.
                MkDir(My.Settings.userfolder & "\Locations")
            Catch ex As Exception

            End Try
            Try
                MkDir(My.Settings.userfolder & "\" & "Trash")
            Catch ex As Exception

            End Try
            Try
                Dim userRoot As String = My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\Locations"


                ' Locations is always root 0 and Trash root 1, which is what the image index
                ' settings below rely on.
                TreeView1.Nodes.Add("Locations", "Locations")

                TreeView1.Nodes.Add("Trash")

                TreeView1.Nodes(0).ImageIndex = 0
                TreeView1.Nodes(0).SelectedImageIndex = 0
                TreeView1.Nodes(1).ImageIndex = 1
                TreeView1.Nodes(1).SelectedImageIndex = 1

                AddDirectory(TreeView1.Nodes(0), userRoot)
                AddDirectory(TreeView1.Nodes(1), My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\" & "Trash")



                ' Right after the rebuild, TopNode is the first root, so this expands Locations.
                TreeView1.TopNode.Expand()
            Catch ex As Exception
            End Try
        End If
        If My.Settings.viewby = "Category" Then

            ' A fresh local DataSet hides the form-level ds, so each rebuild starts with an empty
            ' table and the grid's bound table is left alone.
            Dim ds As New DataSet
            If My.Settings.useserver = "yes" Then

            Else
                sConn = My.Settings.assetsdbConnectionString
                conn.ConnectionString = sConn
                cmd.Connection = conn
                cmd.CommandType = CommandType.Text
                cmd.CommandText = "select category from assets order by category desc"
                da.SelectCommand = cmd
                Try
                    ds.Tables.Add("assets")
                Catch ex As Exception

                End Try
                ds.Tables("assets").Clear()
                conn.Open()
                da.SelectCommand.ExecuteNonQuery()
                da.Fill(ds.Tables("assets"))
                conn.Close()
                Dim rowcount As Integer = ds.Tables("assets").Rows.Count

                Try
                    TreeView1.Nodes.Add("Categories", "Categories")
                    Dim i As Integer
                    ' The query sorts categories in descending order, so equal values sit next to
                    ' each other, and a node is added only when a row differs from the row before
                    ' it. Rows "Tools", "Tools", "Chairs" give the nodes Tools and Chairs.
                    While i <= rowcount - 1
                        Dim a As String
                        Try
                            ' At i = 0, Rows(-1) throws and is caught, so the first row is
                            ' compared with Nothing instead of a previous value.
                            a = ds.Tables("assets").Rows(i - 1)(0).ToString
                        Catch ex As Exception

                        End Try
                        If ds.Tables("assets").Rows(i)(0).ToString = a Then
                        Else
                            ' The category text serves as both the node key and the node label.
                            TreeView1.Nodes(0).Nodes.Add(ds.Tables("assets").Rows(i)(0).ToString, ds.Tables("assets").Rows(i)(0).ToString)
                        End If

                        i += 1
                    End While
                    TreeView1.Nodes(0).ImageIndex = 0
                    TreeView1.Nodes(0).SelectedImageIndex = 0
                    TreeView1.TopNode.Expand()

                Catch ex As Exception

                End Try
            End If
        End If
        If My.Settings.viewby = "Vendor" Then

            Dim ds As New DataSet
            TreeView1.Nodes.Clear()
            ' Unlike the Category branch, the vendor list is read from the local database without
            ' checking useserver.
            sConn = My.Settings.assetsdbConnectionString
            conn.ConnectionString = sConn
            cmd.Connection = conn
            cmd.CommandType = CommandType.Text
            cmd.CommandText = "select purchasedFrom from assets order by purchasedFrom desc"
            da.SelectCommand = cmd
            Try
                ds.Tables.Add("assets")
            Catch ex As Exception

            End Try
            ds.Tables("assets").Clear()
            ' A database error here leaves the vendor list empty.
            Try
                conn.Open()
                da.SelectCommand.ExecuteNonQuery()
                da.Fill(ds.Tables("assets"))
            Catch ex As Exception
            Finally
                conn.Close()
            End Try
            Dim rowcount As Integer = ds.Tables("assets").Rows.Count

            TreeView1.Nodes.Add("Vendors", "Vendors")
            Try
                Dim i As Integer
                ' Vendors are deduplicated the same way as categories: sorted descending, and a
                ' node is added only when a value differs from the previous row.
                While i <= rowcount - 1
                    Dim a As String
                    Try
                        a = ds.Tables("assets").Rows(i - 1)(0).ToString
                    Catch ex As Exception

                    End Try
                    If ds.Tables("assets").Rows(i)(0).ToString = a Then
                    Else
                        TreeView1.Nodes(0).Nodes.Add(ds.Tables("assets").Rows(i)(0).ToString, ds.Tables("assets").Rows(i)(0).ToString)
                    End If

                    i += 1
                End While
                TreeView1.Nodes(0).ImageIndex = 0
                TreeView1.Nodes(0).SelectedImageIndex = 0
                TreeView1.TopNode.Expand()

            Catch ex As Exception

            End Try
        End If


        Try
            ' This restores the node at snode's path after the tree has been rebuilt.
            If snodePath IsNot Nothing Then
                ' If the old path no longer exists in the rebuilt tree, the selection and snode
                ' stay as they are after the rebuild.
                Dim restored As TreeNode = findNodeByPath(TreeView1.Nodes, snodePath)
                If restored IsNot Nothing Then
                    TreeView1.SelectedNode = restored
                    snode = restored
                End If
            End If
        Catch ex As Exception
        End Try
        checktrash()


    End Sub

    ''' <summary>
    ''' Searches depth-first and returns the first node whose FullPath equals path, or Nothing.
    ''' FullPath joins the labels with the tree's PathSeparator, e.g. "Locations\Warehouse\Shelf A",
    ''' so a match needs the same label at every level.
    ''' </summary>
    Private Function findNodeByPath(ByVal nodes As TreeNodeCollection, ByVal path As String) As TreeNode
        For Each n As TreeNode In nodes
            If n.FullPath = path Then Return n
            ' The recursion looks through a node's whole subtree before moving on to its next
            ' sibling.
            Dim found As TreeNode = findNodeByPath(n.Nodes, path)
            If found IsNot Nothing Then Return found
        Next
        Return Nothing
    End Function


End Class
