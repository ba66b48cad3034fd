Imports System.IO
Imports System.Net

''' <summary>
''' Sends files to the Splio FTP server named by def.gConfig.
''' </summary>
Public Class SplioFTP
    ''' <summary>
    ''' Uploads localFile into remoteDirectory ("/in/"). Returns False on failure, with the error
    ''' text in errorText.
    ''' </summary>
    Public Shared Function Upload(ByVal localFile As String, ByVal remoteDirectory As String, ByRef errorText As String) As Boolean
        Try
            Dim request = CType(WebRequest.Create(String.Format("ftp://{0}:{1}{2}{3}", def.gConfig.SplioFTPServer, def.gConfig.SplioFTPPort, remoteDirectory, Path.GetFileName(localFile))), FtpWebRequest)
            request.Method = WebRequestMethods.Ftp.UploadFile
            request.Credentials = New NetworkCredential(def.gConfig.SplioFTPUser, def.gConfig.SplioFTPPassword)
            Dim content = File.ReadAllBytes(localFile)
            ' Under Mono every FTP error (login, missing folder, refused connection) is thrown here.
            Using stream = request.GetRequestStream()
                stream.Write(content, 0, content.Length)
            End Using
            request.GetResponse().Close()
            Return True
        Catch ex As Exception
            errorText = ex.Message
            Return False
        End Try
    End Function
End Class
