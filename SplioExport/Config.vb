''' <summary>
''' The export's configuration, kept in the module's configuration file by ConfigurationManager.
''' </summary>
Public Class Config
    Public DaysToGenerate As Integer
    Public GenerateAllFidel As Boolean
    Public idMagWeb As Integer
    Public idMagRefPV As Integer
    Public idArtSpeciaux As String
    Public FTPDoTransfer As Boolean
    Public SplioFTPServer As String
    Public SplioFTPPort As Integer
    Public SplioFTPUser As String
    Public SplioFTPPassword As String
    Public SplioFTPUploadDirectory As String
    Public SplioFTPOptOutDir As String
    Public CompressFile As Boolean
    Public notificationMail As String
    Public LastPhoneNormalization As Date
    Public headers As New List(Of FileHeaderConfig)
End Class

''' <summary>
''' For one output file: the Syvoza fields that fill its columns and the Splio header written for them.
''' </summary>
Public Class FileHeaderConfig
    Public OutputType As def.OutputFileType
    Public SyvozaFields As String
    Public FileHeader As String
End Class
