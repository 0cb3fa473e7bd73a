''' <summary>
''' Reaches the PrestaShop shop's FTP server, as set in def.gConfig.
''' </summary>
Public Class PrestaShopFTP
    ''' <summary>
    ''' Logs in and lists the download directory. False, with the message in errMsg, when the server
    ''' does not answer so.
    ''' </summary>
    Public Shared Function Connect(ByRef errMsg As String) As Boolean
        Dim request = SplioFTP.FtpRequest(gConfig.PrestaShopFTPServer, gConfig.PrestaShopFTPPort, gConfig.PrestaShopFTPDownloadDirectory, "",
                                          gConfig.PrestaShopFTPUser, gConfig.PrestaShopFTPPassword)
        request.Method = WebRequestMethods.Ftp.ListDirectory
        Try
            request.GetResponse().Close()
            Return True
        Catch ex As Exception
            errMsg = ex.Message
            Return False
        End Try
    End Function
End Class
