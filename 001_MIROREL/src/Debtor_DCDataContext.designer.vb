<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")>  _
Partial Public Class Debtor_DCDataContext
	Inherits Global.System.Data.Linq.DataContext
	
	Private Shared mappingSource As Global.System.Data.Linq.Mapping.MappingSource = New Global.System.Data.Linq.Mapping.AttributeMappingSource()
	
#Region "Extensibility Method Definitions"
	Partial Private Sub OnCreated()
	End Sub
#End Region
	
	Public Sub New()
		MyBase.New(My.MySettings.Default.BrivaNoConnectionString, mappingSource)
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
	
	Public Sub New(ByVal connection As String, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
		OnCreated
	End Sub
	
	Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
		OnCreated
	End Sub
	
	Public ReadOnly Property tblDebtor_ALLs() As System.Data.Linq.Table(Of tblDebtor_ALL)
		Get
			Return Me.GetTable(Of tblDebtor_ALL)
		End Get
	End Property
	
	Public ReadOnly Property tblDebtor_Lists() As System.Data.Linq.Table(Of tblDebtor_List)
		Get
			Return Me.GetTable(Of tblDebtor_List)
		End Get
	End Property
End Class
