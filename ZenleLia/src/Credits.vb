''' <summary>
''' The credits window (Help, Credits): the program and the components it uses.
''' </summary>
Public Class Credits

End Class
