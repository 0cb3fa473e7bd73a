''' <summary>
''' Debian's FTP server (python3-pyftpdlib) on a free loopback port, in a folder of its own, standing in
''' for Splio's and the shop's FTP servers.
''' </summary>
Public Class FtpServer
    Implements IDisposable

    Public ReadOnly Root As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Public ReadOnly Port As Integer
    Private ReadOnly Server As Process

    Public Sub New()
        Directory.CreateDirectory(Path.Combine(Root, "upload"))
        ' Binding to port 0 lets the system pick a free loopback port; the listener is stopped at
        ' once so the FTP server can take that port.
        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        Port = DirectCast(listener.LocalEndpoint, IPEndPoint).Port
        listener.Stop()
        ' The server serves Root with one user, splio with password secret, and -w gives that user
        ' write access, which the upload test needs.
        Server = Process.Start(New ProcessStartInfo("/usr/bin/python3",
            String.Format("-m pyftpdlib -i 127.0.0.1 -p {0} -u splio -P secret -d ""{1}"" -w", Port, Root)) With {.UseShellExecute = False})
        ' Waits until the server accepts a TCP connection, trying up to 100 times 100 ms apart
        ' (about ten seconds), so the tests do not start before it listens.
        For tries = 1 To 100
            Try
                Using New TcpClient("127.0.0.1", Port)
                End Using
                Exit For
            Catch ex As SocketException
                Threading.Thread.Sleep(100)
            End Try
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The server is stopped and waited for before Root, with what the tests uploaded, is
        ' deleted.
        Server.Kill()
        Server.WaitForExit()
        Directory.Delete(Root, True)
    End Sub
End Class

''' <summary>
''' As a class fixture, one FtpServer is started for all tests of this class and disposed after the
''' last one, and xUnit passes it to the constructor.
''' </summary>
Public Class FtpTests
    Implements IClassFixture(Of FtpServer)

    Private ReadOnly Ftp As FtpServer

    Public Sub New(ByVal ftp As FtpServer)
        Me.Ftp = ftp
    End Sub

    Private Sub Fill(ByVal server As TextBox, ByVal port As TextBox, ByVal user As TextBox, ByVal pass As TextBox, ByVal password As String)
        server.Text = "127.0.0.1"
        port.Text = Ftp.Port.ToString
        user.Text = "splio"
        pass.Text = password
    End Sub

    <Fact>
    Public Sub SplioTestUploadsTestCsv()
        Using frm = Dialog.Open()
            Fill(frm.txtSplioFTPServer, frm.txtSplioFTPPort, frm.txtSplioFTPUser, frm.txtSplioFTPPass, "secret")
            ' Entered with a backslash; the dialog saves it as "/upload", as the configuration
            ' read back below shows, and the file lands in Root's upload folder.
            frm.txtSplioFTPUploadDirectory.Text = "\upload"
            Assert.Equal("[FTP] Configuration vérifiée", Dialog.Click(frm.btSplioFTPTest).Trim)
            Assert.Equal("test syvoza", File.ReadAllText(Path.Combine(Ftp.Root, "upload", "test.csv")))
            Assert.Equal("/upload", ConfigurationManager.ReadConfig().SplioFTPUploadDirectory)

            frm.txtSplioFTPPass.Text = "wrong"
            ' With a wrong password the server refuses the login with code 530, and the dialog
            ' shows the error's message after its own text.
            Assert.Matches("^\[FTP\] Erreur d'envoi de fichier: .*530 Authentication failed", Dialog.Click(frm.btSplioFTPTest))

            frm.txtSplioFTPPort.Text = ""
            Assert.Equal("[Erreur de saisie] Le numéro de port saisi est invalide", Dialog.Click(frm.btSplioFTPTest).Trim)
        End Using
    End Sub

    <Fact>
    Public Sub PrestaShopTestConnects()
        Using frm = Dialog.Open()
            Fill(frm.txtPrestaShopFTPServer, frm.txtPrestaShopFTPPort, frm.txtPrestaShopFTPUser, frm.txtPrestaShopFTPPass, "secret")
            frm.txtPrestaShopFTPDownloadDirectory.Text = "\"
            Assert.Equal("[FTP] Configuration vérifiée", Dialog.Click(frm.btPrestaShopFTPTest).Trim)

            frm.txtPrestaShopFTPPass.Text = "wrong"
            Assert.Matches("^\[FTP\] Erreur de connexion: .*530 Authentication failed", Dialog.Click(frm.btPrestaShopFTPTest))

            frm.txtPrestaShopFTPPort.Text = "2x"
            Assert.Equal("[Erreur de saisie] Le numéro de port saisi est invalide", Dialog.Click(frm.btPrestaShopFTPTest).Trim)
        End Using
    End Sub
End Class
