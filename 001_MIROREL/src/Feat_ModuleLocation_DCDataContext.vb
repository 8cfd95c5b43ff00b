' Connects LINQ to SQL to the database and exposes six queryable tables, one per mapped entity
' type, each fetched through GetTable when its property is read. Every constructor passes the base
' class a connection and a mapping source. Unless the caller supplies its own, the shared
' attribute-based source is used, so entities are mapped from their Table and Column attributes.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Database(Name:="BrivaNo_Test")> _
Public Class Feat_ModuleLocation_DCDataContext
    Inherits System.Data.Linq.DataContext

    ''' <summary>
    ''' Shared by all instances, so the attribute model is built once and reused instead of being
    ''' rebuilt for each context.
    ''' </summary>
    Private Shared mappingSource As MappingSource = New AttributeMappingSource

    Public Sub New()
        ' Takes the connection string from the application settings, so changing that setting
        ' redirects every context built with this constructor.
        MyBase.New(My.MySettings.Default.BrivaNoConnectionString, mappingSource)
    End Sub

    Public Sub New(ByVal connection As String)
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(ByVal connection As System.Data.IDbConnection)
        MyBase.New(connection, mappingSource)
    End Sub

    ''' <summary>
    ''' This parameter shadows the shared field, so the caller's mapping source replaces the
    ''' attribute-based one for this instance.
    ''' </summary>
    Public Sub New(ByVal connection As String, ByVal mappingSource As MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub

    Public ReadOnly Property tblModuleLocation_Lists() As System.Data.Linq.Table(Of tblModuleLocation_List)
        Get
            Return Me.GetTable(Of tblModuleLocation_List)()
        End Get
    End Property


    Public ReadOnly Property tblModuleLocationAccess_Lists() As System.Data.Linq.Table(Of tblModuleLocationAccess_List)
        Get
            Return Me.GetTable(Of tblModuleLocationAccess_List)()
        End Get
    End Property


    Public ReadOnly Property ViewModuleLocationAccess_Alls() As System.Data.Linq.Table(Of ViewModuleLocationAccess_All)
        Get
            Return Me.GetTable(Of ViewModuleLocationAccess_All)()
        End Get
    End Property

    Public ReadOnly Property tblModuleLocationAccess_Alls() As System.Data.Linq.Table(Of tblModuleLocationAccess_All)
        Get
            Return Me.GetTable(Of tblModuleLocationAccess_All)()
        End Get
    End Property

    Public ReadOnly Property viewModuleLocation_Alls() As System.Data.Linq.Table(Of viewModuleLocation_All)
        Get
            Return Me.GetTable(Of viewModuleLocation_All)()
        End Get
    End Property
    Public ReadOnly Property tblModuleLocation_Alls() As System.Data.Linq.Table(Of tblModuleLocation_All)
        Get
            Return Me.GetTable(Of tblModuleLocation_All)()
        End Get
    End Property
End Class
