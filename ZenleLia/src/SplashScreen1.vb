''' <summary>
''' Shown by My.Application while the login window loads: the Splash picture with the product name
''' and version of the assembly.
''' </summary>
Public NotInheritable Class SplashScreen1

    Private Sub SplashScreen1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ApplicationTitle.Text = My.Application.Info.ProductName
        Version.Text = "Version " & My.Application.Info.Version.ToString
    End Sub

End Class
