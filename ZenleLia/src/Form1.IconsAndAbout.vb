' Handles several Form1 UI events: stepping the grid selection down one row and refreshing the
' preview and list view, opening the contact and about forms, and rebuilding ImageList1 from
' NewLocation.OrginalList followed by every file in the Icons subfolder of the configured images
' folder. Errors in the row step and icon load end the handler silently.
Imports System.IO
Imports System.Data.OleDb
Imports System.Drawing.Imaging
Imports System.Environment
Imports System.Security.Cryptography
Imports System.Net.Mail
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports TaskScheduler
Imports System.Runtime.InteropServices

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub PictureBox11_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox11.MouseDown
        Try
            Dim curRow = DataGridView1.CurrentRow.Index

            ' On the last row, or with no current row, this throws, and the Catch returns before
            ' the refresh calls run.
            DataGridView1.CurrentCell = DataGridView1.Rows(curRow + 1).Cells(0)
            fillPreviewPane()
            initResizeComponents()
            fillListview()
        Catch ex As Exception
            Return
        End Try
    End Sub

    Private Sub PictureBox11_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox11.MouseUp

    End Sub

    Private Sub ContactToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ContactToolStripMenuItem.Click

        EmailForm.Show()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(sender As Object, e As EventArgs)

        about.Show()
    End Sub

    Private Sub SplitContainer4_Panel1_Paint(sender As Object, e As PaintEventArgs) Handles SplitContainer4.Paint

    End Sub
    Public Sub customlistviewicons()

        Dim a As String()

        Try

            a = Directory.GetFiles(My.Settings.imagesFolder + "\" + "Icons")

            ' Clearing first stops repeated calls from piling up; the built-in images go in first,
            ' so custom icons always follow them.
            ImageList1.Images.Clear()

            For Each file As Image In (NewLocation.OrginalList.Images)
                ImageList1.Images.Add(file)
            Next

            For Each dir As String In a

                Using fs As New FileStream(dir, FileMode.Open, FileAccess.Read)
                    Dim img As Image
                    ' A file that is not an image throws here, so the loop stops and only the
                    ' icons added so far remain.
                    img = System.Drawing.Image.FromStream(fs)
                    ImageList1.Images.Add(img)
                    fs.Close()
                End Using
            Next

        Catch ex As Exception
            Return

        End Try

    End Sub

    Private Sub Button2_Click_1(sender As Object, e As EventArgs)

        Dim c As Integer

        For Each file As Image In (ImageList1.Images)
            ' c starts at 0, so files are named 0.jpg, 1.jpg and so on in list order.
            file.Save("c:\pics\" & c & ".jpg")

            c = c + 1
        Next

    End Sub

    Private Sub Label48_Click(sender As Object, e As EventArgs) Handles Label48.Click

    End Sub

    Private Sub Button2_Click_2(sender As Object, e As EventArgs)

    End Sub
End Class
