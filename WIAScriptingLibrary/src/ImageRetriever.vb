Imports System.Drawing
Imports System.Runtime.InteropServices
''' <summary>
''' Retrieves images from a scanner bia the WIA API.
''' </summary>
''' <remarks></remarks>
Public Class ImageRetriever


    ''' <summary>
    ''' Raised in order to retrieve images from a connected scanner.
    ''' </summary>
    ''' <param name="selectionMode">indicates whether one or multiple images should be retrieved</param>
    ''' <returns>A list containing the retrieved images as bitmaps</returns>
    ''' <exception cref="AcquisitionException">This exception is raised if the image acquisition fails.</exception>
    ''' <remarks></remarks>
    Public Function RetriveImages(ByVal selectionMode As ImageSelectionMode) As List(Of Bitmap)
        ' keep track of all COM objects. They have to be destroyed explicitly in order to 
        ' avoid lingering processes.
        Dim disposeList As New List(Of Object)

        Dim manager As WIALib.WiaClass = Nothing
        Dim devices As WIALib.CollectionClass = Nothing
        Dim device As WIALib.ItemClass = Nothing
        Dim results As WIALib.CollectionClass = Nothing
        Dim tempImage As WIALib.ItemClass = Nothing

        ' provide a new instance of the WIA Manager
        manager = New WIALib.WiaClass()
        disposeList.Add(manager)

        ' retrieve a list of WIA objects available. 
        devices = TryCast(manager.Devices, WIALib.CollectionClass)
        disposeList.Add(devices)

        ' Checked before the selection dialog, so with no devices attached the user never sees
        ' it.
        If devices Is Nothing OrElse devices.Count = 0 Then
            DisposeComObjects(disposeList)
            Throw New AcquisitionException("No devices found.")
        End If

        ' Show the selection dialog and create an object of the selected device (scanner)
        device = DirectCast(manager.Create(), WIALib.ItemClass)
        disposeList.Add(device)
        If device Is Nothing Then
            DisposeComObjects(disposeList)
            Throw New AcquisitionException("No device selected.")
        End If


        ' Scan one or multiple items and give the single/multiple images as return value
        Dim wiaFlagScanOptions As WIALib.WiaFlag = WIALib.WiaFlag.SingleImage
        ' Only Multiple switches to the common dialog flag; One and any other value keep
        ' SingleImage.
        If selectionMode = ImageSelectionMode.Multiple Then
            wiaFlagScanOptions = WIALib.WiaFlag.UseCommonUI
        End If

        ' Color intent is requested; a result that is not a collection is treated as no
        ' pictures.
        results = TryCast(device.GetItemsFromUI(wiaFlagScanOptions, WIALib.WiaIntent.ImageTypeColor), WIALib.CollectionClass)
        disposeList.Add(results)
        If results Is Nothing Then
            DisposeComObjects(disposeList)
            Throw New AcquisitionException("No pictures selected.")
        End If


        ' at this point the scanning has finished. Now all one has to do 
        ' is copy all the received images to file and convert them to bitmaps.
        Dim images As New List(Of Bitmap)
        For Each result As Object In results
            ' GetTempFileName creates an empty, uniquely named file on each pass, so every
            ' result gets its own file.
            Dim fileName As String = System.IO.Path.GetTempFileName()
            tempImage = DirectCast(Marshal.CreateWrapperOfType(result, GetType(WIALib.ItemClass)), WIALib.ItemClass)
            disposeList.Add(tempImage)
            tempImage.Transfer(fileName, False)
            ' Image.FromFile keeps the file open until the image is disposed, so the pixels are
            ' copied into a new bitmap before the file is removed; the caller owns each returned bitmap.
            Using loaded As Image = Image.FromFile(fileName)
                images.Add(New Bitmap(loaded))
            End Using
            System.IO.File.Delete(fileName)
            ' Releases the wrapper for the raw result once its data has been copied to disk.
            Marshal.ReleaseComObject(result)
        Next result

        ' An empty result collection yields an empty list rather than an exception.
        DisposeComObjects(disposeList)
        Return images
    End Function

    ''' <summary>
    ''' Disposes all COM objects in a list by means of the .Net dispose mechanism.
    ''' </summary>
    ''' <param name="objects"></param>
    ''' <remarks></remarks>
    Private Sub DisposeComObjects(ByVal objects As List(Of Object))
        For Each obj As Object In objects
            ' ReleaseComObject rejects Nothing and objects that are not COM objects, so those are skipped.
            If obj IsNot Nothing AndAlso Marshal.IsComObject(obj) Then
                Marshal.ReleaseComObject(obj)
            End If
        Next obj
    End Sub
End Class
