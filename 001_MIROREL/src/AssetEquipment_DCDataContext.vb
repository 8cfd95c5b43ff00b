''' <summary>
''' Gives LINQ to SQL access to the asset equipment tables. Each constructor hands DataContext a
''' connection (the settings default, a connection string or an open IDbConnection) together with a
''' mapping source. The two read-only properties return typed tables that can be queried and whose
''' rows the context change-tracks.
''' </summary>
<System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")>  _
Public Class AssetEquipment_DCDataContext
    Inherits System.Data.Linq.DataContext
    
    ''' <summary>
    ''' Shared by every instance, so the attribute metadata for each entity type is read once and
    ''' reused by every context built without its own mapping source.
    ''' </summary>
    Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New System.Data.Linq.Mapping.AttributeMappingSource()
    
    Public Sub New()
        MyBase.New(My.MySettings.Default.BrivaNoConnectionString, mappingSource)
    End Sub
    
    Public Sub New(ByVal connection As String)
        MyBase.New(connection, mappingSource)
    End Sub
    
    Public Sub New(ByVal connection As System.Data.IDbConnection)
        MyBase.New(connection, mappingSource)
    End Sub
    
    Public Sub New(ByVal connection As String, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub
    
    Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub
    
    Public ReadOnly Property tblAssetEquipment_Alls() As System.Data.Linq.Table(Of tblAssetEquipment_All)
        Get
            ' GetTable hands back the same Table instance for this context on each call.
            Return Me.GetTable(Of tblAssetEquipment_All)()
        End Get
    End Property
    
    Public ReadOnly Property tblAssetEquipment_Datas() As System.Data.Linq.Table(Of tblAssetEquipment_Data)
        Get
            Return Me.GetTable(Of tblAssetEquipment_Data)()
        End Get
    End Property
End Class
