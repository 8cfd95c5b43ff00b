' Opens a LINQ to SQL session for the redemption tables. Each constructor passes a connection and
' a mapping source to DataContext, then runs the OnCreated hook. The connection comes from
' settings, a string or an open IDbConnection. The two table properties return query roots bound
' to this instance.
<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_test")> _
Partial Public Class AssetRedemption_DCDataContext
    Inherits Global.System.Data.Linq.DataContext

    ''' <summary>
    ''' Every instance built without an explicit mapping source shares this one, so the attribute
    ''' metadata is read once rather than once per context.
    ''' </summary>
    Private Shared mappingSource As Global.System.Data.Linq.Mapping.MappingSource = New Global.System.Data.Linq.Mapping.AttributeMappingSource()

#Region "Extensibility Method Definitions"
    Partial Private Sub OnCreated()
    End Sub
#End Region

    Public Sub New()
        ' Uses the BrivaNoConnectionString setting; the other constructors take the connection
        ' from the caller.
        MyBase.New(My.MySettings.Default.BrivaNoConnectionString, mappingSource)
        OnCreated()
    End Sub

    Public Sub New(ByVal connection As String)
        MyBase.New(connection, mappingSource)
        OnCreated()
    End Sub

    Public Sub New(ByVal connection As Global.System.Data.IDbConnection)
        MyBase.New(connection, mappingSource)
        OnCreated()
    End Sub

    ''' <summary>
    ''' The parameter shadows the shared field, so the caller's mapping source is the one passed to
    ''' the base.
    ''' </summary>
    Public Sub New(ByVal connection As String, ByVal mappingSource As Global.System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
        OnCreated()
    End Sub

    Public Sub New(ByVal connection As Global.System.Data.IDbConnection, ByVal mappingSource As Global.System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
        OnCreated()
    End Sub

    Public ReadOnly Property tblAssetRedemption_Alls() As Global.System.Data.Linq.Table(Of tblAssetRedemption_All)
        Get
            ' Queries through this table run on this context's connection, and rows read through
            ' it are change-tracked by this context.
            Return Me.GetTable(Of tblAssetRedemption_All)()
        End Get
    End Property
    Public ReadOnly Property tblAssetRedemption_Counts() As Global.System.Data.Linq.Table(Of tblAssetRedemption_Count)
        Get
            Return Me.GetTable(Of tblAssetRedemption_Count)()
        End Get
    End Property
End Class
