''' <summary>
''' Contact (Help, Contact): the message is handed to the user's mail program as a mailto: link
''' addressed to support; the mail program sends it.
''' </summary>
Public Class EmailForm

    Private Const supportAddress As String = "support@zenlelia.example"

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Try
            Process.Start("mailto:" & supportAddress & "?subject=" & Uri.EscapeDataString(txtSubject.Text) & "&body=" & Uri.EscapeDataString(txtMessage.Text))
            Me.Close()
        Catch ex As Exception
            MsgBox("No mail program could be opened. Please write to " & supportAddress & ".")
        End Try
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

End Class
