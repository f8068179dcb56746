' Example program for WIA_Scripting_Library: acquires pictures from the scanner and says how many
' came back, or why none did.
Module Example

    Sub Main()
        Try
            Dim images As List(Of Bitmap) = New WIA_Scripting_Library.ImageRetriever().RetriveImages(WIA_Scripting_Library.ImageSelectionMode.Multiple)
            Console.WriteLine(images.Count & " picture(s) acquired.")
        Catch ex As WIA_Scripting_Library.AcquisitionException
            Console.WriteLine("Acquisition failed: " & ex.Message)
        End Try
    End Sub

End Module
