' Opens a LINQ to SQL connection to the database named in the attribute and exposes two tables as
' queryable properties. Each constructor hands a connection and a mapping source to DataContext
' and then calls OnCreated, so setup can be added in another partial part without changing the
' constructors.
<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")>  _
Partial Public Class KeyCodeRequest_DCDataContext
    Inherits Global.System.Data.Linq.DataContext
    
    ''' <summary>
    ''' Built once from the mapping attributes and shared by every instance the first three
    ''' constructors create; the two constructors that take a mappingSource parameter use that
    ''' argument instead.
    ''' </summary>
    Private Shared mappingSource As Global.System.Data.Linq.Mapping.MappingSource = New Global.System.Data.Linq.Mapping.AttributeMappingSource()
    
    #Region "Extensibility Method Definitions"
    Partial Private Sub OnCreated
    End Sub
    #End Region
    
    Public Sub New()
        ' Uses the BrivaNoConnectionString setting. The other overloads take an explicit connection
        ' or mapping source instead.
        MyBase.New(My.MySettings.Default.BrivaNoConnectionString, mappingSource)
        OnCreated
    End Sub
    
    Public Sub New(ByVal connection As String)
        MyBase.New(connection, mappingSource)
        OnCreated
    End Sub
    
    Public Sub New(ByVal connection As Global.System.Data.IDbConnection)
        MyBase.New(connection, mappingSource)
        OnCreated
    End Sub
    
    Public Sub New(ByVal connection As String, ByVal mappingSource As Global.System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
        OnCreated
    End Sub
    
    Public Sub New(ByVal connection As Global.System.Data.IDbConnection, ByVal mappingSource As Global.System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
        OnCreated
    End Sub
    
    Public ReadOnly Property tblKeyCodeRequest_Alls() As Global.System.Data.Linq.Table(Of tblKeyCodeRequest_All)
        Get
            ' Rows queried through this table come back as objects tracked by this context, so
            ' changes to them are written by this context's SubmitChanges.
            Return Me.GetTable(Of tblKeyCodeRequest_All)
        End Get
    End Property
    
    Public ReadOnly Property tblKeyCodeRequest_Counts() As Global.System.Data.Linq.Table(Of tblKeyCodeRequest_Count)
        Get
            Return Me.GetTable(Of tblKeyCodeRequest_Count)
        End Get
    End Property
End Class
