''' <summary>
''' Opens a LINQ to SQL connection to the BrivaNo_Test database and hands out queryable tables for
''' three view row classes. Each constructor passes a connection to the base DataContext, either as
''' a string or as an IDbConnection, together with a mapping source. The table properties then build
''' their queries against that connection.
''' </summary>
<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")> _
Public Class ViewCompanyLocation_DCDataContext
	Inherits Global.System.Data.Linq.DataContext
	
	''' <summary>
	''' Built once and shared, so every context created without an explicit mapping source reads the
	''' attribute mapping from the same model.
	''' </summary>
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
	
	''' <summary>
	''' The parameter has the same name as the shared field and hides it here, so the caller's
	''' mapping source is the one used.
	''' </summary>
	Public Sub New(ByVal connection As String, ByVal mappingSource As Global.System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As Global.System.Data.IDbConnection, ByVal mappingSource As Global.System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public ReadOnly Property ViewCompanyLocation_Alls() As Global.System.Data.Linq.Table(Of ViewCompanyLocation_All)
		Get
			Return Me.GetTable(Of ViewCompanyLocation_All)
		End Get
	End Property
	
	Public ReadOnly Property ViewCompanyLocation_Lists() As Global.System.Data.Linq.Table(Of ViewCompanyLocation_List)
		Get
			Return Me.GetTable(Of ViewCompanyLocation_List)
		End Get
	End Property
	
	Public ReadOnly Property ViewCompanyLocation_New_Lists() As Global.System.Data.Linq.Table(Of ViewCompanyLocation_New_List)
		Get
			Return Me.GetTable(Of ViewCompanyLocation_New_List)
		End Get
	End Property
End Class
