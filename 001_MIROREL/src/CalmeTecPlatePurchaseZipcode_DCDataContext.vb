#Region "Data Context"
' Database: BrivaNo_Test     BrivaNo
    
#Region "CalmeTecPlatePurchaseZipcode Data Context"
<System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")> _
Partial Public Class CalmeTecPlatePurchaseZipcode_DCDataContext
    Inherits System.Data.Linq.DataContext

    ''' <summary>
    ''' A single AttributeMappingSource is shared by every instance. The table and column mappings
    ''' read from the attributes are therefore built once and reused by each new context.
    ''' </summary>
    Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New System.Data.Linq.Mapping.AttributeMappingSource()

#Region "Extensibility Method Definitions"
    Partial Private Sub OnCreated()
    End Sub
#End Region

    Public Sub New()
        ' Uses BrivaNoConnectionString, which is a different setting from the one the macro context
        ' uses. The two contexts can therefore reach different databases, even though both
        ' attributes name BrivaNo_Test.
        MyBase.New(Global.MIROREL.My.MySettings.Default.BrivaNoConnectionString, mappingSource)
        OnCreated()
    End Sub

    Public Sub New(ByVal connection As String)
        MyBase.New(connection, mappingSource)
        OnCreated()
    End Sub

    Public Sub New(ByVal connection As System.Data.IDbConnection)
        MyBase.New(connection, mappingSource)
        OnCreated()
    End Sub

    ''' <summary>
    ''' The parameter named mappingSource hides the shared field. This overload and the next pass
    ''' the caller's mapping source to the base class instead of the attribute-based one.
    ''' </summary>
    Public Sub New(ByVal connection As String, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
        OnCreated()
    End Sub

    Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
        OnCreated()
    End Sub

    ''' <summary>
    ''' Each read calls GetTable, which returns the context's table object for this row type.
    ''' Queries built on it run against whatever connection the constructor received.
    ''' </summary>
    Public ReadOnly Property tblCalmeTecPlatePurchaseZipcode_ALLs() As System.Data.Linq.Table(Of tblCalmeTecPlatePurchaseZipcode_ALL)
        Get
            Return Me.GetTable(Of tblCalmeTecPlatePurchaseZipcode_ALL)
        End Get
    End Property
End Class
#End Region

#End Region
