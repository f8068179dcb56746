''' <summary>
''' Exception that is thrown by the Image Retriever when the image acquisition fails.
''' </summary>
''' <remarks></remarks>
Public Class AcquisitionException
    Inherits Exception

    ''' <summary>
    ''' Creates a new instance of the Acquisition Exception.
    ''' </summary>
    ''' <param name="message">the message.</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal message As String)
        ' The message becomes the exception's Message and says which step failed, such as no
        ' devices found.
        MyBase.New(message)
    End Sub

End Class
