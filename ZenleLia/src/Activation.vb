Public Class Activation

    Private Sub Activation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TextBox1.Text = My.Settings.serial
        TextBox2.Text = My.Settings.accesscode
    End Sub

    ''' <summary>
    ''' The serial and the access code are kept only when login.authKey accepts them with the salts
    ''' the backup and restore checks use. An empty access code is allowed: it only unlocks the
    ''' online backup.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If login.authKey(TextBox1.Text, "assetmanagement314159265") = False Then
            MsgBox("The serial number is invalid")
        ElseIf TextBox2.Text <> "" And login.authKey(TextBox2.Text, "accesscode314159265") = False Then
            MsgBox("The internet access code is invalid")
        Else
            My.Settings.serial = TextBox1.Text
            My.Settings.accesscode = TextBox2.Text
            My.Settings.Save()
            MsgBox("Thank you, the program is activated")
            Me.Close()
        End If
    End Sub
End Class
