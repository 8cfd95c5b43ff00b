<Global.System.Data.Linq.Mapping.DatabaseAttribute([Name]:="BrivaNo_Test")> _
Public Class ProximityUpdate_DCDataContext
    Inherits Global.System.Data.Linq.DataContext

    Private Shared mappingSource As Global.System.Data.Linq.Mapping.MappingSource = New Global.System.Data.Linq.Mapping.AttributeMappingSource

    Public Sub New()
        MyBase.New(My.MySettings.Default.BrivaNoConnectionString, mappingSource)

    End Sub

    Public Sub New(ByVal connection As String)
        MyBase.New(connection, mappingSource)

    End Sub

    Public Sub New(ByVal connection As Global.System.Data.IDbConnection)
        MyBase.New(connection, mappingSource)

    End Sub

    Public Sub New(ByVal connection As String, ByVal mappingSource As Global.System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)

    End Sub

    Public Sub New(ByVal connection As Global.System.Data.IDbConnection, ByVal mappingSource As Global.System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)

    End Sub

    Public ReadOnly Property tblProximityUpdates() As Global.System.Data.Linq.Table(Of tblProximityUpdate)
        Get
            Return Me.GetTable(Of tblProximityUpdate)()
        End Get
    End Property

End Class
