<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")> _
Public Class ValidLotDispositionStatus_DCDataContext
	Inherits System.Data.Linq.DataContext
	
	Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New System.Data.Linq.Mapping.AttributeMappingSource()
	
	Public Sub New()
		MyBase.New(My.MySettings.Default.BrivaNo_TestConnectionString3, mappingSource)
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
	
	Public ReadOnly Property tblValidLotDispositionStatus_Alls() As System.Data.Linq.Table(Of tblValidLotDispositionStatus_All)
		Get
			Return Me.GetTable(Of tblValidLotDispositionStatus_All)
		End Get
	End Property
	
	Public ReadOnly Property tblValidLotDispositionStatus_Lists() As System.Data.Linq.Table(Of tblValidLotDispositionStatus_List)
		Get
			Return Me.GetTable(Of tblValidLotDispositionStatus_List)
		End Get
	End Property
End Class
