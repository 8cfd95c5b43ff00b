#Region "Data Context"
' Database: BrivaNo_Test     BrivaNo
#Region "Macro Data Context"
<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")>  _
Partial Public Class Macro_DCDataContext
    Inherits Global.System.Data.Linq.DataContext
    
    ''' <summary>
    ''' Shared by all instances, so the mappings read from the attributes on tblMacro_All and
    ''' ViewMacro_All are built once per process.
    ''' </summary>
    Private Shared mappingSource As Global.System.Data.Linq.Mapping.MappingSource = New Global.System.Data.Linq.Mapping.AttributeMappingSource()
    
    #Region "Extensibility Method Definitions"
    Partial Private Sub OnCreated()
    End Sub
    #End Region
    
    Public Sub New()
        ' Reads the BrivaNo_TestConnectionString3 setting, so the database reached depends on that
        ' setting and not on the name in the attribute above.
        MyBase.New(Global.MIROREL.My.MySettings.Default.BrivaNo_TestConnectionString3, mappingSource)
        OnCreated
    End Sub
    
    Public Sub New(ByVal connection As String)
        MyBase.New(connection, mappingSource)
        OnCreated
    End Sub
    
    Public Sub New(ByVal connection As System.Data.IDbConnection)
        MyBase.New(connection, mappingSource)
        OnCreated
    End Sub
    
    ''' <summary>
    ''' Here the mappingSource parameter hides the shared field, so the caller's mapping source is
    ''' the one handed to the base class.
    ''' </summary>
    Public Sub New(ByVal connection As String, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
        OnCreated
    End Sub
    
    Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
        OnCreated
    End Sub
    
    ''' <summary>
    ''' tblMacro_All has a database-generated primary key and raises change notifications, so rows
    ''' read through this table can be edited and submitted.
    ''' </summary>
    Public ReadOnly Property tblMacro_Alls() As System.Data.Linq.Table(Of tblMacro_All)
        Get
            Return Me.GetTable(Of tblMacro_All)
        End Get
    End Property
    
    ''' <summary>
    ''' ViewMacro_All declares no primary key, so LINQ to SQL does not track its objects and refuses
    ''' inserts, updates and deletes through this table. Use it for reading only.
    ''' </summary>
    Public ReadOnly Property ViewMacro_Alls() As System.Data.Linq.Table(Of ViewMacro_All)
        Get
            Return Me.GetTable(Of ViewMacro_All)
        End Get
    End Property
End Class
#End Region

#End Region
