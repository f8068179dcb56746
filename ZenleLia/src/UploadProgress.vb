''' <summary>
''' Shows the online backup's upload. options.UpdateProgressBar moves ProgressBar1 (0 to 100) and
''' closes the window at 100.
''' </summary>
Public Class UploadProgress

End Class
