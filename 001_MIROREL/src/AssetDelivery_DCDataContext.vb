''' <summary>
''' Defines a LINQ to SQL DataContext over the tblAssetDelivery_All and tblAssetDelivery_Complete
''' entity types, each reached through a read-only Table property. The five constructors differ only
''' in where the connection and the mapping source come from.
''' </summary>
<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_test")> _
Public Class AssetDelivery_DCDataContext
    Inherits Global.System.Data.Linq.DataContext

    Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New Global.System.Data.Linq.Mapping.AttributeMappingSource()

    Public Sub New()
        ' This reads BrivaNoConnectionString, not the BrivaNo_TestConnectionString used by
        ' AssetDamage_DCDataContext, so the two default constructors can open different databases.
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

    ''' <summary>
    ''' GetTable returns the same Table object for a given type on one context. Queries, inserts and
    ''' deletes made through this property therefore join that context's change set and are written
    ''' when that context's SubmitChanges runs.
    ''' </summary>
    Public ReadOnly Property tblAssetDelivery_Alls() As System.Data.Linq.Table(Of tblAssetDelivery_All)
        Get
            Return Me.GetTable(Of tblAssetDelivery_All)()
        End Get
    End Property

    Public ReadOnly Property tblAssetDelivery_Completes() As System.Data.Linq.Table(Of tblAssetDelivery_Complete)
        Get
            Return Me.GetTable(Of tblAssetDelivery_Complete)()
        End Get
    End Property

End Class
