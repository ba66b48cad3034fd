Imports MySqlConnector

''' <summary>
''' LINQ to SQL data context on the retail database (MariaDB, run in its SQL Server mode), through a
''' MySqlConnector connection.
''' </summary>
Public Class dcSplioDataContext
    Inherits DataContext

    Private Shared ReadOnly mappingSource As New AttributeMappingSource()

    Public Sub New(ByVal connection As String)
        MyBase.New(New MySqlConnection(connection), mappingSource)
    End Sub

    Public ReadOnly Property FournMags As Table(Of FournMag)
        Get
            Return GetTable(Of FournMag)()
        End Get
    End Property

    Public ReadOnly Property Clients As Table(Of Client)
        Get
            Return GetTable(Of Client)()
        End Get
    End Property
End Class

''' <summary>A supplier or a store; the stores are of type 2.</summary>
<Table(Name:="FournMag")>
Public Class FournMag
    <Column(IsPrimaryKey:=True)> Public id As Integer
    <Column()> Public type As Integer
    <Column()> Public raison_sociale As String
End Class

''' <summary>A customer, with the mobile number that NormalizeMobile10 rewrites.</summary>
<Table(Name:="Client")>
Public Class Client
    <Column(IsPrimaryKey:=True)> Public id As Integer
    <Column()> Public tel_portable As String
End Class
