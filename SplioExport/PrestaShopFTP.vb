''' <summary>
''' Reaches the PrestaShop shop's FTP server, as set in def.gConfig.
''' </summary>
Public Class PrestaShopFTP
    ''' <summary>
    ''' Logs in and lists the download directory. False, with the server's or the error's message in
    ''' errMsg, when it did not go.
    ''' </summary>
    Public Shared Function Connect(ByRef errMsg As String) As Boolean
        Return SplioFTP.Send(gConfig.PrestaShopFTPServer, gConfig.PrestaShopFTPPort, gConfig.PrestaShopFTPUser, gConfig.PrestaShopFTPPassword,
                             gConfig.PrestaShopFTPDownloadDirectory, WebRequestMethods.Ftp.ListDirectory, errMsg)
    End Function
End Class
