' Provides a LINQ to SQL context with two query shapes, viewUsers_RC_List and viewUsers_RC_All,
' over one attribute-based mapping model that all instances share. Queries on either Table
' property run only when enumerated, over the connection the chosen constructor supplies.
Imports System.Data.Linq.Mapping

<Database(Name:="BrivaNo_Test")>  _
Public Class ViewUsers_RC_DCDataContext
    Inherits System.Data.Linq.DataContext

    ''' <summary>
    ''' Built once and shared, so every new context reuses the same mapping model.
    ''' </summary>
    Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New AttributeMappingSource

    Public Sub New()
        ' Reads the connectionStrings entry named exactly BrivaNoConnectionString, not through
        ' My.Settings. If that entry is missing, the indexer returns Nothing and this line throws
        ' NullReferenceException.
        MyBase.New(System.Configuration.ConfigurationManager.ConnectionStrings("BrivaNoConnectionString").ConnectionString, mappingSource)
    End Sub

    Public Sub New(ByVal connection As String)
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(ByVal connection As System.Data.IDbConnection)
        MyBase.New(connection, mappingSource)
    End Sub

    ''' <summary>
    ''' The mappingSource parameter shadows the shared field, so this overload and the next use the
    ''' caller's mapping.
    ''' </summary>
    Public Sub New(ByVal connection As String, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub

    Public ReadOnly Property viewUsers_RC_Lists() As System.Data.Linq.Table(Of viewUsers_RC_List)
        Get
            Return Me.GetTable(Of viewUsers_RC_List)()
        End Get
    End Property

    Public ReadOnly Property viewUsers_RC_Alls() As System.Data.Linq.Table(Of viewUsers_RC_All)
        Get
            Return Me.GetTable(Of viewUsers_RC_All)()
        End Get
    End Property


End Class
