' Builds a folder tree and an asset grid from an OLE DB database, using connection, command,
' adapter and dataset objects held at form level. Because conn, cmd, da and ds are shared, each
' routine sets a new connection string and command text before it opens the connection.
' AddDirectory walks a directory hierarchy, adds one node per folder and takes its icon from the
' iconIndex table. TreeView1_NodeMouseClick records the clicked node and then either shows the
' context menu or calls treeclick. treeclick refills the assets table by location, category or
' vendor, depending on My.Settings.viewby. loopthroughdirectories walks a directory hierarchy and
' deletes the iconIndex rows for each folder name.
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Drawing.Printing
Imports System.Security.AccessControl
Imports System.Security.Principal
Imports System.Data.OleDb
Imports AlexPilotti.FTPS.Client
Imports WIA

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Adds one child under rootNode for each immediate subdirectory of dir, then recurses
    ''' depth-first into any child that has subfolders of its own. The icon lookup runs only when
    ''' useserver is not "yes"; otherwise every node keeps the TreeView default image.
    ''' </summary>
    Private Sub AddDirectory(ByVal rootNode As TreeNode, ByVal dir As String)
        Dim currentNode As TreeNode
        For Each di As DirectoryInfo In New DirectoryInfo(dir).GetDirectories()

            Dim foldername As String
            Dim imageindex As Integer
            Try
                currentNode = New TreeNode(di.Name)
                ' Name holds the parent node's text, so a node can be matched to the folder that
                ' contains it.
                currentNode.Name = rootNode.Text

                If My.Settings.useserver = "yes" Then

                Else
                    sPath = initPath
                    sConn = My.Settings.assetsdbConnectionString

                    conn.ConnectionString = sConn

                    cmd.Connection = conn
                    cmd.CommandType = CommandType.Text
                    ' Doubling quotes keeps an apostrophe in a folder name inside the SQL literal.
                    ' The leading % matches any location that ends with the name, so "Office" also
                    ' matches "Main Office".
                    cmd.CommandText = String.Concat("select * from iconIndex where location like '%", Replace(currentNode.Text, "'", "''"), "'")
                    da.SelectCommand = cmd

                    ' Tables.Add throws once the table exists, so swallowing the error creates the
                    ' table only on the first call.
                    Try
                        ds.Tables.Add("iconIndex")
                    Catch ex As Exception
                    End Try

                    ' Clearing is required because Rows(0) below must come from this folder's
                    ' query and not from the previous folder's.
                    ds.Tables("iconIndex").Clear()
                    conn.Open()
                    da.SelectCommand.ExecuteNonQuery()
                    ' The lower-case name still finds "iconIndex", because DataSet table lookup
                    ' falls back to a case-insensitive match.
                    da.Fill(ds.Tables("iconindex"))

                    conn.Close()
                    ' When no row matches, Rows(0) throws and the outer Catch swallows it, so the
                    ' node keeps its default image.
                    foldername = ds.Tables("iconIndex").Rows(0).Item(2).ToString
                    imageindex = CInt(ds.Tables("iconIndex").Rows(0).Item(1).ToString)

                    ' Needed because the suffix match can return a longer name first: for the
                    ' query "Office", a first row of "Main Office" fails this test and no icon is
                    ' set.
                    If foldername = currentNode.Text Then
                        currentNode.SelectedImageIndex = imageindex
                        currentNode.ImageIndex = imageindex
                    End If

                End If

            Catch ex As Exception

            End Try
            ' Sits outside the Try, so the node is added even when the icon lookup fails.
            rootNode.Nodes.Add(currentNode)



            rootNode.Tag = currentNode.Text
            tnc = TreeView1.Nodes


            For i As Integer = 0 To TreeView1.Nodes.Count - 1


                If Me.Tag = DirectCast(tnc.Item(i).Tag, String) Then

                End If
            Next

            ' An unreadable folder throws from GetDirectories, and the exception is swallowed so
            ' the remaining siblings are still listed.
            Try
                ' Recurse!
                If di.GetDirectories().Length > 0 Then
                    AddDirectory(currentNode, di.FullName)
                End If
            Catch ex As Exception

            End Try

        Next

    End Sub

    ''' <summary>
    ''' Refreshes the grid and labels for the clicked node according to viewby. Location view, or a
    ''' selected Trash node, filters assets by exact location, and the "Locations" root loads every
    ''' asset. Category and Vendor views filter by suffix and leave out trashed items.
    ''' </summary>
    Public Sub treeclick(ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs)
        Me.Cursor = Cursors.WaitCursor


        Dim height As Integer
        Dim width As Integer

        If My.Settings.viewby = "Location" Or selectednode = "Trash" Then


            DataGridView1.DataMember = ""
            ListView1.Items.Clear()
            ImageList3.Images.Clear()
            Try
                strNode = e.Node.Text
            Catch ex As Exception

            End Try


            ' Overrides the value just read from e.Node, so this path works from the node recorded
            ' by TreeView1_NodeMouseClick.
            strNode = selectednode

            If strNode <> "Locations" Then


                DataGridView1.DataMember = ""
                Dim parent As String
                ' A root node has no Parent, so reading .Text throws and "blank" is used instead.
                Try
                    parent = e.Node.Parent.Text
                Catch ex As Exception
                    parent = "blank"
                End Try


                DataGridView1.DataSource = Nothing
                If My.Settings.useserver = "yes" Then

                Else
                    Try
                        sPath = initPath
                        sConn = My.Settings.assetsdbConnectionString

                        conn.Close()
                        conn.ConnectionString = sConn
                        conn.Open()

                        cmd.Connection = conn
                        cmd.CommandType = CommandType.Text
                        ' Without a wildcard, LIKE matches the location exactly unless the node
                        ' text itself contains % or _.
                        cmd.CommandText = "select * from assets where location like '" & Replace(strNode, "'", "''") & "' order by id desc"
                        da.SelectCommand = cmd


                        ' This branch does not create the assets table. If the table is missing,
                        ' the exception lands in the Catch and no rows are loaded.
                        ds.Tables("assets").Clear()
                        da.SelectCommand.ExecuteNonQuery()
                        da.Fill(ds.Tables("assets"))
                        conn.Close()

                    Catch ex As Exception
                    End Try
                End If

                DataGridView1.DataSource = ds.Tables("assets")

                Try

                    If My.Settings.viewby = "Location" Then

                        ' The title column depends on the view: 12 for location, 18 for category,
                        ' 6 for vendor. If rowindex is past the last row, the exception is ignored
                        ' and the title stays as it was.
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

                    Label7.Text = DataGridView1.Rows(rowindex).Cells(3).Value
                    Label11.Text = "Items(" & DataGridView1.Rows.Count & ")"
                Catch ex As Exception
                    lblTitle1.Text = ""
                End Try


            Else
                ' Unlike the filtered branch, this query has no Try, so a database error here
                ' reaches the caller.
                If My.Settings.useserver = "yes" Then

                Else

                    sPath = initPath
                    sConn = My.Settings.assetsdbConnectionString

                    conn.Close()
                    conn.ConnectionString = sConn
                    conn.Open()

                    cmd.Connection = conn
                    cmd.CommandType = CommandType.Text
                    cmd.CommandText = "select * from assets order by id desc"
                    da.SelectCommand = cmd


                    ds.Tables("assets").Clear()
                    da.SelectCommand.ExecuteNonQuery()
                    da.Fill(ds.Tables("assets"))

                    conn.Close()
                End If

                ' Setting the DataSource to Nothing first forces the grid to rebind, even though
                ' ds.Tables("assets") is the same table instance each time.
                DataGridView1.DataSource = Nothing
                DataGridView1.DataSource = ds.Tables("assets")

                fillgridpictures()


                ' Counts the table's rows, not the grid's rows, for the "All Assets" total.
                lblTitle1.Text = "All Assets (" & ds.Tables("assets").Rows.Count & ")"

            End If


            Try
                ' e.Location is relative to the tree, but the menu is shown relative to the form,
                ' hence the fixed (25, 75) offset. Item 1's caption switches between "Empty Trash"
                ' and "Delete Location".
                If e.Button = Windows.Forms.MouseButtons.Right Then

                    If e.Node.Text = "Trash" Then
                        ContextMenuStrip1.SetBounds(e.X + 100, e.Y, ContextMenuStrip1.Width, ContextMenuStrip1.Height)
                        Dim pnt As Point = e.Location
                        pnt.Y += 75
                        pnt.X += 25
                        TreeView1.SelectedNode = e.Node

                        ContextMenuStrip1.Items(1).Text = "Empty Trash"
                        ContextMenuStrip1.Show(Me, pnt)
                    Else
                        ContextMenuStrip1.SetBounds(e.X + 100, e.Y, ContextMenuStrip1.Width, ContextMenuStrip1.Height)

                        ContextMenuStrip1.Items(1).Text = "Delete Location"

                        Dim pnt As Point = e.Location
                        pnt.Y += 75
                        pnt.X += 25
                        TreeView1.SelectedNode = e.Node
                        ContextMenuStrip1.Show(Me, pnt)

                    End If

                End If
            Catch ex As Exception

            End Try
            Try
                ' Opening the file path in column 2 read-only and closing it at once tests whether
                ' the file can be opened; if it cannot, Label7 is cleared.
                Dim pip As New FileStream(CStr(DataGridView1.Rows(rowindex).Cells(2).Value), FileMode.Open, FileAccess.Read)
                pip.Close()
            Catch ex As Exception
                Label7.Text = ""

            End Try
            height = TextBox1.Bottom - 70
            width = Label5.Location.X - 20
            Try

            Catch ex As Exception

            End Try

            ' paintRowpictures runs after initializeGridviewheaders, so pictures are painted on
            ' the configured columns.
            fillPreviewPane()
            fillListview()
            initResizeComponents()
            initializeGridviewheaders()
            If strNode = "Locations" Then

            End If
            paintRowpictures()
            ImageList3.Images.Clear()

        Else

            If My.Settings.viewby = "Category" Then

                If My.Settings.useserver = "yes" Then

                Else

                    Try
                        strNode = e.Node.Text
                        sPath = initPath
                        sConn = My.Settings.assetsdbConnectionString

                        conn.Close()
                        conn.ConnectionString = sConn
                        conn.Open()

                        cmd.Connection = conn
                        cmd.CommandType = CommandType.Text
                        ' The % on the left only matches categories that end with the node text,
                        ' and "not like 'Trash'" leaves out assets whose location is Trash.
                        cmd.CommandText = "select * from assets where category like '%" & Replace(strNode, "'", "''") & "' and location not like 'Trash' order by id desc"
                        ds.Tables("assets").Clear()
                        da.SelectCommand = cmd

                        Try
                            ds.Tables.Add("assets")
                        Catch ex As Exception

                        End Try


                        ' Cleared again after the Add, so Fill starts from an empty table.
                        ds.Tables("assets").Clear()
                        da.SelectCommand.ExecuteNonQuery()
                        da.Fill(ds.Tables("assets"))


                        conn.Close()

                    Catch ex As Exception
                    End Try

                    Try

                        Label7.Text = DataGridView1.Rows(rowindex).Cells(3).Value
                        Label11.Text = "Items(" & DataGridView1.Rows.Count & ")"
                    Catch ex As Exception
                        lblTitle1.Text = ""
                    End Try

                End If
            Else
                ' This branch does not check useserver and always queries the local database.
                If My.Settings.viewby = "Vendor" Then


                        Try
                            strNode = e.Node.Text
                            sPath = initPath
                            sConn = My.Settings.assetsdbConnectionString

                            conn.Close()
                            conn.ConnectionString = sConn
                            conn.Open()

                            cmd.Connection = conn
                            cmd.CommandType = CommandType.Text
                            cmd.CommandText = "select * from assets where purchasedFrom like '%" & Replace(strNode, "'", "''") & "' and location not like 'Trash' order by id desc"
                            ds.Tables("assets").Clear()
                            da.SelectCommand = cmd

                            Try
                                ds.Tables.Add("assets")
                            Catch ex As Exception

                            End Try


                            ds.Tables("assets").Clear()
                            da.SelectCommand.ExecuteNonQuery()
                            da.Fill(ds.Tables("assets"))


                            conn.Close()

                        Catch ex As Exception
                        End Try

                        Try

                            Label7.Text = DataGridView1.Rows(rowindex).Cells(3).Value
                            Label11.Text = "Items(" & DataGridView1.Rows.Count & ")"
                        Catch ex As Exception
                            lblTitle1.Text = ""
                        End Try



                End If
            End If

        End If
        ' The common rebind after all branches is the point where Category and Vendor results
        ' first reach the grid.
        DataGridView1.DataSource = Nothing
        DataGridView1.DataSource = ds.Tables("assets")
        initializeGridviewheaders()

        Me.Cursor = Cursors.Arrow
        ' The title is recomputed after the rebind so that the label reflects the rows now shown.
        If strNode <> "Locations" Then
            Try

                If My.Settings.viewby = "Location" Then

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
        End If

    End Sub
    ''' <summary>
    ''' Records selectednode and snode before anything else, because treeclick reads selectednode. A
    ''' right-click only selects the node and shows the menu; it does not reload data.
    ''' </summary>
    Private Sub TreeView1_NodeMouseClick(ByVal sender As Object, _
ByVal e As TreeNodeMouseClickEventArgs) Handles TreeView1.NodeMouseClick

        selectednode = e.Node.Text
        snode = e.Node
        ' Reset on every click, so a previous right-click on Trash does not leave "Empty Trash" on
        ' another node's menu.
        DeleteContainerToolStripMenuItem.Text = "Delete Location"


        If e.Button = Windows.Forms.MouseButtons.Right Then
            TreeView1.SelectedNode = e.Node
            strNode = e.Node.Text

            If e.Node.Text = "Trash" Then
                DeleteContainerToolStripMenuItem.Text = "Empty Trash"
            End If

            ContextMenuStrip1.SetBounds(e.X + 100, e.Y, ContextMenuStrip1.Width, ContextMenuStrip1.Height)
            Dim pnt As Point = e.Location
            pnt.Y += 75
            pnt.X += 25
            ContextMenuStrip1.Show(Me, pnt)


        Else

            ' The Category and Vendor paths of treeclick do not refresh the preview pane or list
            ' view, so both are refreshed here after every left-click.
            treeclick(e)
            fillPreviewPane()
            fillListview()
        End If


    End Sub

    ''' <summary>
    ''' Deletes the iconIndex rows whose location equals each subfolder's name, recursing
    ''' depth-first through the whole hierarchy. Unlike AddDirectory, it does not check useserver.
    ''' </summary>
    Private Sub loopthroughdirectories(ByVal dir As String)
        For Each di As DirectoryInfo In New DirectoryInfo(dir).GetDirectories()


            Try
                sPath = initPath
                sConn = My.Settings.assetsdbConnectionString

                conn.ConnectionString = sConn

                cmd.Connection = conn
                    cmd.CommandType = CommandType.Text
                    ' No wildcard is used, so only exact folder-name locations are removed, apart
                    ' from any % or _ in the name.
                    cmd.CommandText = String.Concat("delete from iconIndex where location like '", Replace(di.Name, "'", "''"), "'")
                    da.DeleteCommand = cmd

                    Try
                    ds.Tables.Add("iconIndex")
                Catch ex As Exception

                End Try

                ds.Tables("iconIndex").Clear()
                conn.Open()
                da.DeleteCommand.ExecuteNonQuery()
                da.Fill(ds.Tables("iconindex"))

                conn.Close()


            Catch ex As Exception
                ' Closing in the Catch matters because the next folder calls conn.Open, and
                ' OleDbConnection.Open throws when the connection is already open.
                conn.Close()
            End Try

            Try
                ' Recurse!
                If di.GetDirectories().Length > 0 Then

                    loopthroughdirectories(di.FullName)
                End If

            Catch ex As Exception

            End Try

        Next

    End Sub

End Class
