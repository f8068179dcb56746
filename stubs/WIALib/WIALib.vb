' Stand-in for the WIA 1.0 scripting interop (Interop.WIALib over wiascr.dll), which exists only on
' old Windows. It declares the members WIA_Scripting_Library calls. The scanner is a plain stand-in
' device: the image files of the folder named by the environment variable WIA_STUB_FOLDER are its
' pictures. Without that folder there are no devices.
Imports System.IO

Namespace WIALib

    Public Enum WiaFlag
        SingleImage = 2
        UseCommonUI = 4
    End Enum

    Public Enum WiaIntent
        ImageTypeColor = 1
    End Enum

    Public Class CollectionClass
        Implements IEnumerable

        Private ReadOnly items As List(Of Object)

        Friend Sub New(ByVal items As List(Of Object))
            Me.items = items
        End Sub

        Public ReadOnly Property Count() As Integer
            Get
                Return items.Count
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return items.GetEnumerator()
        End Function
    End Class

    Public Class WiaClass

        Private Shared Function Folder() As String
            Dim path As String = Environment.GetEnvironmentVariable("WIA_STUB_FOLDER")
            If String.IsNullOrEmpty(path) OrElse Not Directory.Exists(path) Then Return Nothing
            Return path
        End Function

        Public ReadOnly Property Devices() As Object
            Get
                Dim found As New List(Of Object)
                If Folder() IsNot Nothing Then found.Add(Folder())
                Return New CollectionClass(found)
            End Get
        End Property

        ' With no device named the real call lets the user choose one; the stand-in has only one.
        Public Function Create(Optional ByVal Device As Object = Nothing) As Object
            If Folder() Is Nothing Then Return Nothing
            Return New ItemClass(Folder())
        End Function
    End Class

    Public Class ItemClass

        Private ReadOnly path As String

        Friend Sub New(ByVal path As String)
            Me.path = path
        End Sub

        Public Function GetItemsFromUI(Optional ByVal Flags As WiaFlag = WiaFlag.UseCommonUI, Optional ByVal Intent As WiaIntent = WiaIntent.ImageTypeColor) As Object
            Dim pictures As New List(Of Object)
            For Each file As String In Directory.GetFiles(path)
                Select Case IO.Path.GetExtension(file).ToLowerInvariant()
                    Case ".bmp", ".jpg", ".jpeg", ".png", ".gif", ".tif", ".tiff"
                        pictures.Add(New ItemClass(file))
                End Select
            Next
            pictures.Sort(Function(a, b) String.CompareOrdinal(CType(a, ItemClass).path, CType(b, ItemClass).path))
            If pictures.Count = 0 Then Return Nothing
            If Flags = WiaFlag.SingleImage Then pictures.RemoveRange(1, pictures.Count - 1)
            Return New CollectionClass(pictures)
        End Function

        Public Sub Transfer(ByVal Filename As String, Optional ByVal AsyncTransfer As Boolean = False)
            File.Copy(path, Filename, True)
        End Sub
    End Class

End Namespace
