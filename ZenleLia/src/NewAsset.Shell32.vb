Partial Public Class NewAsset

    ''' <summary>
    ''' Stands in for the Windows shell call of the same name, which Add Attachment uses for the
    ''' file's icon and which is not available here. It fills the structure with the file's
    ''' associated icon (a new icon handle, as the shell gives) and its display name through
    ''' System.Drawing, and returns the icon handle.
    ''' </summary>
    Private Function SHGetFileInfo(ByVal pszPath As String, ByVal dwFileAttributes As Integer, ByRef psfi As SHFILEINFO, ByVal cbFileInfo As Integer, ByVal uFlags As Integer) As IntPtr
        psfi.hIcon = Icon.ExtractAssociatedIcon(pszPath).ToBitmap().GetHicon()
        psfi.szDisplayName = IO.Path.GetFileName(pszPath)
        Return psfi.hIcon
    End Function
End Class
