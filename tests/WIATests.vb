Imports WIA_Scripting_Library

' Tests of 004 WIAScriptingLibrary against the WIALib stand-in (the scanner is the folder named by
' WIA_STUB_FOLDER).
Public Class WIATests

    <Fact>
    Public Sub NoFolderMeansNoDevices()
        Environment.SetEnvironmentVariable("WIA_STUB_FOLDER", Nothing)
        Dim ex = Assert.Throws(Of AcquisitionException)(Function() New ImageRetriever().RetriveImages(ImageSelectionMode.One))
        Assert.Equal("No devices found.", ex.Message)
    End Sub

    ' With pictures in the folder the library gets past the device and the selection and enters the
    ' transfer loop, where Mono's Marshal.CreateWrapperOfType refuses the stand-in's items (not COM objects).
    <Fact>
    Public Sub WithFolderReachesTransferLoop()
        Dim folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        Using picture As New Bitmap(2, 2)
            picture.Save(Path.Combine(folder, "page1.png"), Imaging.ImageFormat.Png)
        End Using
        Environment.SetEnvironmentVariable("WIA_STUB_FOLDER", folder)
        Try
            Dim ex = Assert.Throws(Of ArgumentException)(Function() New ImageRetriever().RetriveImages(ImageSelectionMode.Multiple))
            Assert.Equal("o", ex.ParamName)
            Assert.Contains("Marshal.CreateWrapperOfType", ex.StackTrace)
            Assert.Contains("ImageRetriever.RetriveImages", ex.StackTrace)
        Finally
            Environment.SetEnvironmentVariable("WIA_STUB_FOLDER", Nothing)
            Directory.Delete(folder, True)
        End Try
    End Sub
End Class
