''' <summary>
''' Sends the module's files to Splio's FTP server, as set in def.gConfig.
''' </summary>
Public Class SplioFTP
    ''' <summary>
    ''' Uploads the file into the upload directory. False, with the server's or the error's message
    ''' in errMsg, when the server has not stored it.
    ''' </summary>
    Public Shared Function Upload(ByVal file As String, ByRef errMsg As String) As Boolean
        Return Send(gConfig.SplioFTPServer, gConfig.SplioFTPPort, gConfig.SplioFTPUser, gConfig.SplioFTPPassword,
                    gConfig.SplioFTPUploadDirectory, WebRequestMethods.Ftp.UploadFile, errMsg, file)
    End Function

    ''' <summary>
    ''' Logs in to the server as the user and runs the FTP method on the directory, or on the file's
    ''' name in it, sending the file's content where one is given. False, with the server's or the
    ''' error's message in errMsg, when it did not go.
    ''' </summary>
    Friend Shared Function Send(ByVal server As String, ByVal port As Integer, ByVal user As String, ByVal password As String,
                                ByVal directory As String, ByVal method As String, ByRef errMsg As String,
                                Optional ByVal file As String = "") As Boolean
        Dim parts = {String.Format("ftp://{0}:{1}", server, port), directory.Trim("/"c), Path.GetFileName(file)}
        Try
            Dim request = DirectCast(WebRequest.Create(String.Join("/", parts.Where(Function(p) p <> ""))), FtpWebRequest)
            request.Credentials = New NetworkCredential(user, password)
            request.Method = method
            If file <> "" Then
                Dim content = System.IO.File.ReadAllBytes(file)
                Using stream = request.GetRequestStream()
                    stream.Write(content, 0, content.Length)
                End Using
            End If
            request.GetResponse().Close()
            Return True
        Catch ex As Exception
            errMsg = ex.Message
            Return False
        End Try
    End Function
End Class
