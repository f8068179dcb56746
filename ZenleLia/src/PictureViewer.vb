''' <summary>
''' Each time the form is resized, sets the picture box's background image to stretch across the
''' whole box.
''' </summary>
Public Class PictureViewer

    Private Sub PictureViewer_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        PictureBox1.BackgroundImageLayout = ImageLayout.Stretch
    End Sub
End Class
