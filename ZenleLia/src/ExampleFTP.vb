''' <summary>
''' Shows an example of the FTP settings the online backup expects: options builds the address as
''' "ftp://" &amp; site &amp; "/" &amp; folder &amp; file name.
''' </summary>
Public Class ExampleFTP

End Class
