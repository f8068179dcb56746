''' <summary>
''' A Panel that paints double-buffered, so the preview pane does not flicker while it is redrawn.
''' </summary>
Public Class DoubleBufferPanel
    Inherits Panel

    Public Sub New()
        Me.DoubleBuffered = True
    End Sub
End Class

''' <summary>
''' A GroupBox that paints double-buffered.
''' </summary>
Public Class DoubleBufferGroupbox
    Inherits GroupBox

    Public Sub New()
        Me.DoubleBuffered = True
    End Sub
End Class
