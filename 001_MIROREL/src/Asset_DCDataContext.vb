''' <summary>
''' Name applies only when the connection string omits a database. The default constructor uses the
''' BrivaNoConnectionString setting.
''' </summary>
<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")>
Public Class Asset_DCDataContext
    Inherits System.Data.Linq.DataContext

    ''' <summary>
    ''' Created once for the class and shared by every instance, so the mapping model built from the
    ''' entity attributes is reused rather than rebuilt per context.
    ''' </summary>
    Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New System.Data.Linq.Mapping.AttributeMappingSource()

    Public Sub New()
        MyBase.New(My.MySettings.Default.BrivaNoConnectionString, mappingSource)
    End Sub

    Public Sub New(connection As String)
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(connection As System.Data.IDbConnection)
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(connection As String, mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(connection As System.Data.IDbConnection, mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub

    ''' <summary>
    ''' Each of the three table properties returns this context's table for its entity type. Queries
    ''' on them run only when enumerated, and inserts or deletes queued on them are written by
    ''' SubmitChanges on the same context.
    ''' </summary>
    Public ReadOnly Property tblAsset_Alls() As System.Data.Linq.Table(Of tblAsset_All)
        Get
            Return Me.GetTable(Of tblAsset_All)()
        End Get
    End Property

    Public ReadOnly Property tblAsset_Assets() As System.Data.Linq.Table(Of tblAsset_Asset)
        Get
            Return Me.GetTable(Of tblAsset_Asset)()
        End Get
    End Property

    Public ReadOnly Property tblAsset_VINs() As System.Data.Linq.Table(Of tblAsset_VIN)
        Get
            Return Me.GetTable(Of tblAsset_VIN)()
        End Get
    End Property
End Class
