''' <summary>
''' Asked when the main window is closed while Edit Asset has unsaved changes. Yes leaves Edit Asset
''' without saving and closes the main window; No keeps the program open.
''' </summary>
Public Class AreyouSureForm1

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        editAsset.Close()
        Me.Close()
        Form1.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
