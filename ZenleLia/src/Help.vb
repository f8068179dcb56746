''' <summary>
''' The help window (Help, Help Contents): the program's jobs in short.
''' </summary>
Public Class Help

End Class
