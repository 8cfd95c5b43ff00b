<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")>  _
Public Class ViewDebtorAddress_New1DataContext
	Inherits Global.System.Data.Linq.DataContext
	
	Private Shared mappingSource As Global.System.Data.Linq.Mapping.MappingSource = New Global.System.Data.Linq.Mapping.AttributeMappingSource()
	
	Public Sub New()
		MyBase.New(My.MySettings.Default.BrivaNoConnectionString, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As String)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As System.Data.IDbConnection)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As String, ByVal mappingSource As Global.System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As Global.System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public ReadOnly Property ViewDebtorAddress_New1_Alls() As Global.System.Data.Linq.Table(Of ViewDebtorAddress_New1_All)
		Get
			Return Me.GetTable(Of ViewDebtorAddress_New1_All)
		End Get
	End Property
	
	Public ReadOnly Property ViewDebtorAddress_New1_Lists() As Global.System.Data.Linq.Table(Of ViewDebtorAddress_New1_List)
		Get
			Return Me.GetTable(Of ViewDebtorAddress_New1_List)
		End Get
	End Property
End Class
