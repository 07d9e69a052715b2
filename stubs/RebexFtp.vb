' Stand-in for the paid Rebex FTP client (Rebex.Net.Ftp): explicit FTPS downloads, handed on to
' the framework's FtpWebRequest with EnableSsl.
Imports System.IO
Imports System.Net

Namespace Rebex.Net
    Public Enum SslMode
        Explicit
    End Enum

    Public Class Ftp
        Private Host As String
        Private Credentials As NetworkCredential

        ''' <summary>
        ''' Unlike Rebex, which opens the session here, this stub only keeps the host and ignores
        ''' mode. Login likewise only stores the credentials.
        ''' </summary>
        Public Sub Connect(serverName As String, mode As SslMode)
            Host = serverName
            ' The lessons' server has a self-signed certificate.
            ServicePointManager.ServerCertificateValidationCallback = Function(s, c, ch, e) True
        End Sub

        Public Sub Login(userName As String, password As String)
            Credentials = New NetworkCredential(userName, password)
        End Sub

        Public Sub GetFile(remotePath As String, localPath As String)
            Dim Request As FtpWebRequest = WebRequest.Create(New Uri("ftp://" & Host & ":21/" & Uri.EscapeDataString(remotePath)))
            Request.Method = WebRequestMethods.Ftp.DownloadFile
            Request.Credentials = Credentials
            Request.EnableSsl = True
            Request.UseBinary = True
            Using Response As WebResponse = Request.GetResponse(), Source As Stream = Response.GetResponseStream(), Target As FileStream = File.Create(localPath)
                Source.CopyTo(Target)
            End Using
        End Sub

        Public Sub Disconnect()
            Host = Nothing
            Credentials = Nothing
        End Sub
    End Class
End Namespace
