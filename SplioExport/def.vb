''' <summary>
''' The module's globals: the database connection string and the configuration, both set by the host.
''' </summary>
Public Module def
    Public gCxString As String
    Public gConfig As Config

    Public Enum OutputFileType
        Contacts
        Stores
        Products
        Orders
        OrderItems
    End Enum
End Module
