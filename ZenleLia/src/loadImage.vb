''' <summary>
''' Acquires a picture from a scanner through Add Asset's loadfromcamera for its picture slot
''' NewAsset.pictureNumber.
''' </summary>
Public Class loadImage

    Private Sub loadImage_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label1.Text = "Image " & NewAsset.pictureNumber + 1
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        NewAsset.loadfromcamera(PictureBox1)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
