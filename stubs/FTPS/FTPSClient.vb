' Stand-in for AlexPilotti.FTPS.Client, an FTPS (FTP over TLS) client library that no package
' registry here serves. It declares only the members ZenleLia calls and does the transfer with the
' framework's FtpWebRequest: explicit TLS (AUTH TLS) on the control and the data channel, the
' server's certificate judged by the caller's callback.
Imports System.IO
Imports System.Net
Imports System.Net.Security

Namespace Global.AlexPilotti.FTPS.Client

    Public Enum ESSLSupportMode
        ExplicitAndDataChannelRequirement
    End Enum

    ' Numbered as the callers' Select Case reads them: 3 carries the progress of an upload.
    Public Enum ETransferActions
        FileUploadingStatus = 3
        FileUploaded = 4
    End Enum

    Public Delegate Sub FileTransferCallback(ByVal sender As FTPSClient, ByVal action As ETransferActions, ByVal localObjectName As String, ByVal remoteObjectName As String, ByVal fileTransmittedBytes As ULong, ByVal fileTransferSize As ULong?, ByRef cancel As Boolean)

    Public Class FTPSClient
        Private hostname As String
        Private credential As NetworkCredential

        ' Logs in once (asking for the working folder) so that a wrong host or login fails here.
        Public Sub Connect(ByVal hostname As String, ByVal credential As NetworkCredential, ByVal sslSupportMode As ESSLSupportMode, ByVal userValidateServerCertificate As RemoteCertificateValidationCallback)
            Me.hostname = hostname
            Me.credential = credential
            ServicePointManager.ServerCertificateValidationCallback = userValidateServerCertificate
            Request("", WebRequestMethods.Ftp.PrintWorkingDirectory).GetResponse().Close()
        End Sub

        ' Uploads the file into the login folder, telling the callback after each block; the
        ' callback may cancel. Returns the bytes sent.
        Public Function PutFile(ByVal localFileName As String, ByVal remoteFileName As String, ByVal transferCallback As FileTransferCallback) As ULong
            Dim upload As FtpWebRequest = Request(remoteFileName, WebRequestMethods.Ftp.UploadFile)
            Dim size As ULong = CULng(New FileInfo(localFileName).Length)
            Dim sent As ULong = 0
            Dim cancel As Boolean = False
            Using source As FileStream = File.OpenRead(localFileName), target As Stream = upload.GetRequestStream()
                Dim buffer(65535) As Byte
                Dim count As Integer = source.Read(buffer, 0, buffer.Length)
                While count > 0 And Not cancel
                    target.Write(buffer, 0, count)
                    sent += CULng(count)
                    transferCallback?.Invoke(Me, ETransferActions.FileUploadingStatus, localFileName, remoteFileName, sent, size, cancel)
                    count = source.Read(buffer, 0, buffer.Length)
                End While
            End Using
            upload.GetResponse().Close()
            transferCallback?.Invoke(Me, ETransferActions.FileUploaded, localFileName, remoteFileName, sent, size, cancel)
            Return sent
        End Function

        ' Each request above closes its own connection, so nothing is held to release.
        Public Sub Dispose()
        End Sub

        Private Function Request(ByVal path As String, ByVal method As String) As FtpWebRequest
            Dim r As FtpWebRequest = CType(WebRequest.Create("ftp://" & hostname & "/" & path), FtpWebRequest)
            r.Method = method
            r.Credentials = credential
            r.EnableSsl = True
            Return r
        End Function
    End Class

End Namespace
