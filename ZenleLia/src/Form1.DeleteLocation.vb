' Handles deleting a location folder from the tree, either by moving it into the Trash or, if it
' is already under Trash, by deleting it from disk and the database. It also empties the whole
' Trash, along with the records and image files tied to it. Each database step reuses the form's
' shared connection, command, adapter and dataset fields: it sets them, opens the connection, runs
' one statement and closes it, so statements run strictly one after another. After any delete, the
' tree is rebuilt from filltreeview, and checktrash decides which icon the second root node shows
' and sets the itemintrash setting. The remaining handlers make a drag over the tree show a Move
' effect.
Imports System.IO

Imports System.ComponentModel
Imports System.Data.OleDb
Imports Microsoft.VisualBasic.FileIO
Imports System.Drawing.Printing
Imports System.Drawing.Image
Imports System.Drawing.Drawing2D

Imports System.Math

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles both the menu item and toolbar button 6. What it does depends on the menu item's
    ''' current text ("Empty Trash" or not) and on whether the selected node's parent is the Trash
    ''' node. fillPreviewPane and checktrash run at the end on every path, even when the user
    ''' answers No.
    ''' </summary>
    Private Sub DeleteContainerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteContainerToolStripMenuItem.Click, ToolStripButton6.Click

        'if the node they chose to delete is the Locations node then do nothing

        If TreeView1.SelectedNode.Text <> "Locations" Then

            'first check to see if the user actually wants to delete this folder/container

            Dim msg As Integer
            ' MsgBox returns a MsgBoxResult value, which is stored here as an Integer and compared
            ' with MsgBoxResult.Yes below.
            msg = MsgBox("Are You Sure", MsgBoxStyle.YesNo, "DELETE")

            If msg = MsgBoxResult.Yes Then

                ' The Empty Trash mode is chosen by the menu item's caption, not by which node is
                ' selected, so the same click can also go on to the single-node delete below.
                If DeleteContainerToolStripMenuItem.Text = "Empty Trash" Then
                    loopthroughdirectories(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\Trash")
                    ' Requires "Imports System.IO"
                    Dim currentDirectories() As String
                    ' Only the direct subfolders of the application-data Trash folder are read,
                    ' and each folder's name is treated as a location value in the assets table.
                    currentDirectories = Directory.GetDirectories(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\Trash")

                    ' Process each directory.
                    Dim currentDirectory As String
                    For Each currentDirectory In currentDirectories

                        Try
                            ' Delete Record 
                            'get the last portion of the currentDirectory which is the folder name. this is what gets deleted from the database 
                            currentDirectory = currentDirectory.Substring(currentDirectory.LastIndexOf(Path.DirectorySeparatorChar) + 1)
                            ' Single quotes are doubled so a name like A'B becomes A''B inside the
                            ' SQL literal. LIKE with no wildcard matches the whole value, though a
                            ' % or _ in a folder name would act as a wildcard.
                            SQLStr = "DELETE FROM assets WHERE location like '" & Replace(currentDirectory, "'", "''") & "'"
                            sPath = initPath
                            sConn = My.Settings.assetsdbConnectionString


                            ' conn, cmd, da and ds are shared form fields, so each block points
                            ' them at the current statement before running it.
                            conn.ConnectionString = sConn
                            cmd.Connection = conn
                            cmd.CommandType = CommandType.Text
                            cmd.CommandText = SQLStr
                            da.DeleteCommand = cmd
                            Try
                                ' Tables.Add throws when a table of that name already exists from
                                ' an earlier call; the empty Catch lets the existing table be
                                ' cleared and reused.
                                ds.Tables.Add("assets")
                            Catch ex As Exception

                            End Try

                            ds.Tables("assets").Clear()
                            conn.Open()
                            da.DeleteCommand.ExecuteNonQuery()
                            da.Fill(ds.Tables("assets"))
                            conn.Close()

                        Catch ex As Exception
                            ' Closing here on error lets the next folder's iteration open the
                            ' connection again.
                            conn.Close()

                        End Try


                    Next

                    ' The user-folder Trash directory is removed with all its contents and
                    ' recreated empty further down, after the database rows are gone.
                    Try
                        'delete everything in the trashcan directory on the user folder
                        My.Computer.FileSystem.DeleteDirectory(My.Settings.userfolder & "\Trash", FileIO.DeleteDirectoryOption.DeleteAllContents)
                    Catch ex As Exception

                    End Try


                    ' A fresh local dataset keeps the Trash rows read here apart from ds, which
                    ' the delete blocks below keep clearing and refilling.
                    Dim ds8 As New DataSet()


                    ' These rows drive every later step: image files, userfields, attachments and
                    ' workbook rows are removed by the ids read here, and only then are the asset
                    ' rows themselves deleted.
                    SQLStr = "select * from assets where location like 'Trash'"
                    sPath = initPath
                    sConn = My.Settings.assetsdbConnectionString




                    conn.ConnectionString = sConn
                    cmd.Connection = conn
                    cmd.CommandType = CommandType.Text
                    cmd.CommandText = SQLStr
                    da.SelectCommand = cmd
                    Try
                        ds8.Tables.Add("assets")
                    Catch ex As Exception

                    End Try

                    ds8.Tables("assets").Clear()
                    conn.Open()
                    da.SelectCommand.ExecuteNonQuery()
                    da.Fill(ds8.Tables("assets"))
                    conn.Close()

                    ' With zero Trash rows, both loops below run no iterations, but the image
                    ' question is still asked.
                    Dim i As Integer = ds8.Tables("assets").Rows.Count

                    ' Asked once for the whole batch; the answer applies to every row.
                    Dim ans As Integer = MsgBox("Do you want to also delete the associated images?", MsgBoxStyle.YesNo, "DELETE")

                    For rowIndex As Integer = 0 To i - 1
                        If ans = vbYes Then
                            'delete the images from the imagesfolder
                            Try
                                ' Columns 1, 13 to 15 and 31 to 41 are treated as file names
                                ' inside imagesFolder. Each delete has its own Try, so a missing
                                ' file or an empty name (which gives the path imagesFolder & "\")
                                ' does not stop the remaining deletes.
                                My.Computer.FileSystem.DeleteFile(My.Settings.imagesFolder & "\" & ds8.Tables("assets").Rows(rowIndex).Item(1).ToString)
                            Catch ex As Exception

                            End Try


                            Try
                                My.Computer.FileSystem.DeleteFile(My.Settings.imagesFolder & "\" & ds8.Tables("assets").Rows(rowIndex).Item(13).ToString)
                            Catch ex As Exception

                            End Try


                            Try
                                My.Computer.FileSystem.DeleteFile(My.Settings.imagesFolder & "\" & ds8.Tables("assets").Rows(rowIndex).Item(14).ToString)
                            Catch ex As Exception

                            End Try

                            Try
                                My.Computer.FileSystem.DeleteFile(My.Settings.imagesFolder & "\" & ds8.Tables("assets").Rows(rowIndex).Item(15).ToString)
                            Catch ex As Exception

                            End Try


                            Try
                                My.Computer.FileSystem.DeleteFile(My.Settings.imagesFolder & "\" & ds8.Tables("assets").Rows(rowIndex).Item(31).ToString)
                            Catch ex As Exception

                            End Try


                            Try
                                My.Computer.FileSystem.DeleteFile(My.Settings.imagesFolder & "\" & ds8.Tables("assets").Rows(rowIndex).Item(32).ToString)
                            Catch ex As Exception

                            End Try

                            Try
                                My.Computer.FileSystem.DeleteFile(My.Settings.imagesFolder & "\" & ds8.Tables("assets").Rows(rowIndex).Item(33).ToString)
                            Catch ex As Exception

                            End Try


                            Try
                                My.Computer.FileSystem.DeleteFile(My.Settings.imagesFolder & "\" & ds8.Tables("assets").Rows(rowIndex).Item(34).ToString)
                            Catch ex As Exception

                            End Try

                            Try
                                My.Computer.FileSystem.DeleteFile(My.Settings.imagesFolder & "\" & ds8.Tables("assets").Rows(rowIndex).Item(35).ToString)
                            Catch ex As Exception

                            End Try

                            Try
                                My.Computer.FileSystem.DeleteFile(My.Settings.imagesFolder & "\" & ds8.Tables("assets").Rows(rowIndex).Item(36).ToString)
                            Catch ex As Exception

                            End Try


                            Try
                                My.Computer.FileSystem.DeleteFile(My.Settings.imagesFolder & "\" & ds8.Tables("assets").Rows(rowIndex).Item(37).ToString)
                            Catch ex As Exception

                            End Try

                            Try
                                My.Computer.FileSystem.DeleteFile(My.Settings.imagesFolder & "\" & ds8.Tables("assets").Rows(rowIndex).Item(38).ToString)
                            Catch ex As Exception

                            End Try



                            Try
                                My.Computer.FileSystem.DeleteFile(My.Settings.imagesFolder & "\" & ds8.Tables("assets").Rows(rowIndex).Item(39).ToString)
                            Catch ex As Exception

                            End Try


                            Try
                                My.Computer.FileSystem.DeleteFile(My.Settings.imagesFolder & "\" & ds8.Tables("assets").Rows(rowIndex).Item(40).ToString)
                            Catch ex As Exception

                            End Try


                            Try
                                My.Computer.FileSystem.DeleteFile(My.Settings.imagesFolder & "\" & ds8.Tables("assets").Rows(rowIndex).Item(41).ToString)
                            Catch ex As Exception

                            End Try

                        End If

                        'delete the entries for that items userfields
                        Try
                            ' Userfields rows are deleted for every Trash row, whatever the answer
                            ' about images was.
                            SQLStr = "DELETE FROM userfields WHERE assetid like '" + Replace(ds8.Tables("assets").Rows(rowIndex).Item(0).ToString, "'", "''") + "'"
                            sPath = initPath
                            sConn = My.Settings.assetsdbConnectionString


                            conn.ConnectionString = sConn
                            cmd.Connection = conn
                            cmd.CommandType = CommandType.Text
                            cmd.CommandText = SQLStr
                            da.DeleteCommand = cmd
                            Try
                                ds.Tables.Add("userfields")
                            Catch ex As Exception

                            End Try

                            ds.Tables("userfields").Clear()
                            conn.Open()
                            da.DeleteCommand.ExecuteNonQuery()
                            da.Fill(ds.Tables("userfields"))
                            conn.Close()

                        Catch ex As Exception

                        End Try

                    Next

                    ' rec equals the earlier row count i, because ds8 is not refilled in between.
                    Dim rec As Integer = (ds8.Tables("assets").Rows.Count())
                    Dim nameinlist As Integer
                    ' assetid2 is an Integer, so the id text read at the top of the loop is
                    ' converted to a number. In this loop, errors are shown to the user instead of
                    ' being swallowed.
                    Dim assetid2 As Integer
                    For nameinlist = 0 To rec - 1

                        Try
                            assetid2 = ds8.Tables("assets").Rows(nameinlist).Item(0).ToString()
                            SQLStr = "DELETE FROM attachments WHERE id like '" & assetid2 & "'"

                            sPath = initPath
                            sConn = My.Settings.assetsdbConnectionString


                            conn.ConnectionString = sConn
                            cmd.Connection = conn
                            cmd.CommandType = CommandType.Text
                            cmd.CommandText = SQLStr

                            da.DeleteCommand = cmd
                            Try
                                ds.Tables.Add("attachments")
                            Catch ex As Exception

                            End Try

                            ds.Tables("attachments").Clear()
                            conn.Open()
                            da.DeleteCommand.ExecuteNonQuery()
                            da.Fill(ds.Tables("attachments"))
                            conn.Close()
                        Catch ex As Exception
                            MsgBox(ex.Message)
                        End Try
                        Try
                            ' Uses the same assetid2 set in the attachments block above to remove
                            ' the asset's workbook rows.
                            SQLStr = "DELETE FROM workbook WHERE assetId like '" & assetid2 & "'"

                            sPath = initPath
                            sConn = My.Settings.assetsdbConnectionString


                            conn.ConnectionString = sConn
                            cmd.Connection = conn
                            cmd.CommandType = CommandType.Text
                            cmd.CommandText = SQLStr

                            da.DeleteCommand = cmd
                            Try
                                ds.Tables.Add("workbook")
                            Catch ex As Exception

                            End Try

                            ds.Tables("workbook").Clear()
                            conn.Open()
                            da.DeleteCommand.ExecuteNonQuery()
                            da.Fill(ds.Tables("workbook"))
                            conn.Close()
                        Catch ex As Exception
                            MsgBox(ex.Message)
                        End Try
                    Next nameinlist

                    ' The asset rows go last, once their dependent rows are removed. This block
                    ' has no surrounding Try, so an error here leaves the handler.
                    SQLStr = "DELETE FROM assets WHERE location like 'Trash'"
                    sPath = initPath
                    sConn = My.Settings.assetsdbConnectionString


                    conn.ConnectionString = sConn
                    cmd.Connection = conn
                    cmd.CommandType = CommandType.Text
                    cmd.CommandText = SQLStr
                    da.DeleteCommand = cmd
                    Try
                        ds.Tables.Add("assets")
                    Catch ex As Exception

                    End Try

                    ds.Tables("assets").Clear()
                    conn.Open()
                    da.DeleteCommand.ExecuteNonQuery()
                    da.Fill(ds.Tables("assets"))
                    conn.Close()

                    'add back in the trashcan folder
                    Try
                        ' Recreates the empty trash folder that was deleted wholesale above.
                        My.Computer.FileSystem.CreateDirectory(My.Settings.userfolder & "\Trash")
                    Catch ex As Exception

                    End Try

                    ' After rebuilding the tree, the trash flag is reset and the second root node
                    ' gets image 1, which checktrash also uses for the empty state.
                    TreeView1.Nodes.Clear()
                    filltreeview()
                    My.Settings.itemintrash = "no"
                    TreeView1.Nodes(1).ImageIndex = 1
                Else
                End If

                ' A root node has no Parent, so reading Parent.Text throws and the empty Catch
                ' leaves the text as "", which routes the node to the move-to-Trash branch.
                Dim parentNodeText As String = ""
                Try
                    parentNodeText = TreeView1.SelectedNode.Parent.Text
                Catch ex As Exception

                End Try

                ' Only nodes directly under the Trash node are deleted permanently; any other node
                ' is moved into Trash instead.
                If (parentNodeText = "Trash") Then

                    ' The folder is removed from the user-folder Trash with all contents before
                    ' its database rows, and this call is not wrapped in a Try.
                    My.Computer.FileSystem.DeleteDirectory(My.Settings.userfolder & "\Trash\" & TreeView1.SelectedNode.Text, FileIO.DeleteDirectoryOption.DeleteAllContents)


                    ' When useserver is "yes" the database rows are left in place; only the local
                    ' database path deletes them.
                    If My.Settings.useserver = "yes" Then
                    Else
                        ' Uses = rather than LIKE, so only locations exactly equal to the node
                        ' text (after quote doubling) are removed.
                        SQLStr = "DELETE FROM assets WHERE location = '" & Replace(TreeView1.SelectedNode.Text, "'", "''") & "'"

                        sPath = initPath
                        sConn = My.Settings.assetsdbConnectionString


                        conn.ConnectionString = sConn
                        cmd.Connection = conn
                        cmd.CommandType = CommandType.Text
                        cmd.CommandText = SQLStr

                        da.DeleteCommand = cmd
                        Try
                            ds.Tables.Add("assets")
                        Catch ex As Exception

                        End Try

                        ds.Tables("assets").Clear()
                        conn.Open()
                        da.DeleteCommand.ExecuteNonQuery()
                        da.Fill(ds.Tables("assets"))
                        conn.Close()
                    End If




                    If My.Settings.useserver = "yes" Then
                    Else
                        ' Removes the icon entries stored for the same location name.
                        SQLStr = "DELETE FROM iconIndex WHERE location = '" & Replace(TreeView1.SelectedNode.Text, "'", "''") & "'"

                        sPath = initPath
                        sConn = My.Settings.assetsdbConnectionString


                        conn.ConnectionString = sConn
                        cmd.Connection = conn
                        cmd.CommandType = CommandType.Text
                        cmd.CommandText = SQLStr

                        da.DeleteCommand = cmd
                        Try
                            ds.Tables.Add("iconIndex")
                        Catch ex As Exception

                        End Try

                        ds.Tables("iconIndex").Clear()
                        conn.Open()
                        da.DeleteCommand.ExecuteNonQuery()
                        da.Fill(ds.Tables("iconIndex"))
                        conn.Close()
                    End If

                    ' Rebinds the grid to the shared assets table before fillgridview and the tree
                    ' rebuild.
                    DataGridView1.DataSource = ds.Tables("assets")
                    fillgridview()
                    TreeView1.Nodes.Clear()
                    filltreeview()




                Else


                    Try
                        'move the files to the trash folder of the user folder
                        My.Computer.FileSystem.MoveDirectory(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\" & TreeView1.SelectedNode.FullPath, My.Settings.userfolder & "\Trash\" & TreeView1.SelectedNode.Text)
                        TreeView1.Nodes.Clear()
                        filltreeview()

                    Catch ex As Exception

                    End Try


                End If



            Else

            End If

        End If

        ' Runs even when the delete was cancelled or the Locations node was chosen.
        fillPreviewPane()

        checktrash()
    End Sub

    ''' <summary>
    ''' Sets My.Settings.itemintrash and the second root node's images from two sources: asset rows
    ''' whose location is Trash, then subfolders of the application-data Trash folder. The folder
    ''' scan can only set "yes", so folders left on disk override a "no" from the query.
    ''' </summary>
    Sub checktrash()

        Dim ds4 As New DataSet 'set up dataset

        sConn = My.Settings.assetsdbConnectionString


        conn.ConnectionString = sConn

        cmd.Connection = conn
        cmd.CommandType = CommandType.Text
        ' LIKE 'Trash' without wildcards matches only rows whose location is exactly Trash.
        cmd.CommandText = "select * from assets where location like 'Trash'"
        da.SelectCommand = cmd
        Try
            ds4.Tables.Add("assets")
        Catch ex As Exception

        End Try

        ds4.Tables("assets").Clear()
        conn.Open()
        da.SelectCommand.ExecuteNonQuery()
        da.Fill(ds4.Tables("assets"))
        conn.Close()

        Try
            ' With no rows, Rows(0) throws and the Catch sets the empty state. If the first row's
            ' id is an empty string, neither branch changes the flag or icons.
            If ds4.Tables(0).Rows(0).Item(0).ToString <> "" Then
                My.Settings.itemintrash = "yes"
                TreeView1.Nodes(1).ImageIndex = 2
                TreeView1.Nodes(1).SelectedImageIndex = 2
            End If

        Catch ex As Exception
            ' The inner Try covers trees with fewer than two root nodes, where Nodes(1) throws.
            Try
                My.Settings.itemintrash = "no"
                TreeView1.Nodes(1).ImageIndex = 1
                TreeView1.Nodes(1).SelectedImageIndex = 1
            Catch ex1 As Exception

            End Try
        End Try

        'item in the trash
        Dim dirInfo As New IO.DirectoryInfo(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\Trash")
        Dim dirs() As System.IO.DirectoryInfo = dirInfo.GetDirectories

        Dim d As System.IO.DirectoryInfo
        ' Any subfolder found marks the trash as non-empty; an empty or absent list leaves the
        ' state chosen by the query.
        For Each d In dirs

            If d.Name <> "" Then

                My.Settings.itemintrash = "yes"
                Try
                    TreeView1.Nodes(1).ImageIndex = 2
                    TreeView1.Nodes(1).SelectedImageIndex = 2
                Catch ex As Exception
                End Try
            Else
            End If

        Next d

    End Sub

    Private Sub TreeView1_DragEnter(ByVal sender As Object, ByVal e As DragEventArgs) Handles TreeView1.DragEnter

        ' Every drag entering the tree is offered Move, whatever data it carries.
        e.Effect = DragDropEffects.Move

    End Sub


    ''' <summary>
    ''' Attaches the drag handlers by hand. DragEnter is also wired by its Handles clause, so
    ''' calling this adds a second subscription, and both set the same effect.
    ''' </summary>
    Private Sub RegisterEvents()

        AddHandler TreeView1.DragDrop, AddressOf TreeView1_DragDrop
        AddHandler TreeView1.DragEnter, AddressOf TreeView1_DragEnter
        AddHandler TreeView1.ItemDrag, AddressOf TreeView1_ItemDrag

    End Sub

End Class
