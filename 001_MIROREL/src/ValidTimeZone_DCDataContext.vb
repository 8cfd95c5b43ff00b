''' <summary>
''' Gives LINQ to SQL access to the BrivaNo_Test database through two time-zone tables. Each
''' instance opens on a connection string or a connection. It reads its mapping from attributes on
''' the entity classes, and the two read-only properties return those tables for querying.
''' </summary>
<System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")> _
Public Class ValidTimeZone_DCDataContext
    Inherits System.Data.Linq.DataContext

    ''' <summary>
    ''' One instance is shared by every constructor that takes no mapping source of its own, so the
    ''' attribute model is built once for the type.
    ''' </summary>
    Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New System.Data.Linq.Mapping.AttributeMappingSource

#Region "Extensibility Method Definitions"
    Public Sub New()
        ' Uses the BrivaNoConnectionString setting, the same one as the service unit context.
        MyBase.New(My.MySettings.Default.BrivaNoConnectionString, mappingSource)
    End Sub

    Public Sub New(ByVal connection As String)
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(ByVal connection As System.Data.IDbConnection)
        MyBase.New(connection, mappingSource)
    End Sub

    ''' <summary>
    ''' Here mappingSource is the parameter, which hides the shared field, so the caller's mapping
    ''' is used instead.
    ''' </summary>
    Public Sub New(ByVal connection As String, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub
#End Region

    Public ReadOnly Property tblValidTimeZone_ALLs() As System.Data.Linq.Table(Of tblValidTimeZone_ALL)
        Get
            Return Me.GetTable(Of tblValidTimeZone_ALL)()
        End Get
    End Property

    Public ReadOnly Property tblValidTimeZone_Lists() As System.Data.Linq.Table(Of tblValidTimeZone_List)
        Get
            Return Me.GetTable(Of tblValidTimeZone_List)()
        End Get
    End Property
End Class
