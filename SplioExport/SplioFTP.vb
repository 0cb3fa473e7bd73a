''' <summary>
''' Sends the module's files to Splio's FTP server, as set in def.gConfig.
''' </summary>
Public Class SplioFTP
    ''' <summary>
    ''' Uploads the file into the upload directory. False, with the server's or the error's message
    ''' in errMsg, when the server has not stored it.
    ''' </summary>
    Public Shared Function Upload(ByVal file As String, ByRef errMsg As String) As Boolean
        Dim request = FtpRequest(gConfig.SplioFTPServer, gConfig.SplioFTPPort, gConfig.SplioFTPUploadDirectory, Path.GetFileName(file),
                                 gConfig.SplioFTPUser, gConfig.SplioFTPPassword)
        request.Method = WebRequestMethods.Ftp.UploadFile
        Try
            Dim content = System.IO.File.ReadAllBytes(file)
            Using stream = request.GetRequestStream()
                stream.Write(content, 0, content.Length)
            End Using
            request.GetResponse().Close()
            Return True
        Catch ex As Exception
            errMsg = ex.Message
            Return False
        End Try
    End Function

    ''' <summary>
    ''' A request for the file name in the directory of the server, logged in as the user.
    ''' </summary>
    Friend Shared Function FtpRequest(ByVal server As String, ByVal port As Integer, ByVal directory As String, ByVal name As String,
                                      ByVal user As String, ByVal password As String) As FtpWebRequest
        Dim parts = {String.Format("ftp://{0}:{1}", server, port), directory.Trim("/"c), name}
        Dim request = DirectCast(WebRequest.Create(String.Join("/", parts.Where(Function(p) p <> ""))), FtpWebRequest)
        request.Credentials = New NetworkCredential(user, password)
        Return request
    End Function
End Class
