''' <summary>
''' The module's settings, as stored by ConfigurationManager. The starting values are the dialog's.
''' </summary>
Public Class Configuration
    ''' <summary>Criterion IDs joined by ";".</summary>
    Public Property idCriteres As String = ""
    Public Property DaysToGenerate As Integer
    Public Property GenerateAllFidel As Boolean = True
    Public Property FTPDoTransfer As Boolean = True
    Public Property CompressFile As Boolean
    Public Property idMagWeb As Integer
    Public Property idMagRefPV As Integer
    Public Property idArtSpeciaux As String = ""
    Public Property notificationMail As String = ""
    Public Property SplioFTPServer As String = ""
    Public Property SplioFTPPort As Integer = 21
    Public Property SplioFTPUser As String = ""
    Public Property SplioFTPPassword As String = ""
    Public Property SplioFTPUploadDirectory As String = "\"
    Public Property SplioFTPOptOutDir As String = "\"
    Public Property PrestaShopFTPServer As String = ""
    Public Property PrestaShopFTPPort As Integer = 21
    Public Property PrestaShopFTPUser As String = ""
    Public Property PrestaShopFTPPassword As String = ""
    Public Property PrestaShopFTPDownloadDirectory As String = "\"
    Public Property LastPhoneNormalization As Date
    Public Property headers As New List(Of OutputHeader)
End Class

''' <summary>
''' The header line of one output file: the Syvoza fields it is made of and the header Splio reads.
''' </summary>
Public Class OutputHeader
    Public Property OutputType As def.OutputFileType
    Public Property SyvozaFields As String = ""
    Public Property FileHeader As String = ""
End Class
