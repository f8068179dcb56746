' Test helper: under Mono a modal dialog (MsgBox, ShowDialog) blocks the test's thread, so tests
' answer each dialog that opens while their call runs, as a user would.
Friend Module Dialogs

    ' Texts of the message boxes answered so far.
    Public ReadOnly Messages As New List(Of String)

    ' Runs action; every message box that opens meanwhile is answered with answer, and every other
    ' modal window is handed to other (or closed with Cancel when there is none).
    Public Sub Answering(ByVal action As Action, Optional ByVal answer As DialogResult = DialogResult.OK, Optional ByVal other As Action(Of Form) = Nothing)
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                       If Not f.Modal OrElse Not f.Visible Then Continue For
                                       If f.GetType().Name = "MessageBoxForm" Then
                                           Dim field = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
                                           Messages.Add(If(field Is Nothing, f.Text, CStr(field.GetValue(f))))
                                           f.DialogResult = answer
                                       ElseIf other IsNot Nothing Then
                                           other(f)
                                       Else
                                           f.DialogResult = DialogResult.Cancel
                                       End If
                                   Next
                               End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Stop()
            timer.Dispose()
        End Try
    End Sub
End Module
