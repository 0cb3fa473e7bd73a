''' <summary>
''' The module's globals.
''' </summary>
Public Module def
    ''' <summary>Connection string of the host's database, set by the host.</summary>
    Public gCxString As String
    ''' <summary>The module's configuration, read from its file on first use.</summary>
    Public gConfig As Configuration = ConfigurationManager.ReadConfig()

    Public Enum OutputFileType
        Contact
        Store
        Products
        Orders
        OrderItems
    End Enum
End Module
