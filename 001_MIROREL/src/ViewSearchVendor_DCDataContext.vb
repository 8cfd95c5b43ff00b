' A LINQ to SQL data context for the BrivaNo_Test database, with its mapping read from attributes.
' Callers build it with one of the constructors and query vendor rows through
' ViewSearchVendor_Alls.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")>  _
Public Class ViewSearchVendor_DCDataContext
	Inherits Global.System.Data.Linq.DataContext
	
	''' <summary>
	''' Built once and shared by every instance whose constructor does not take a mapping source.
	''' </summary>
	Private Shared mappingSource As MappingSource = New AttributeMappingSource()
	
	Public Sub New()
		' Uses the BrivaNo_TestConnectionString6 setting. The other constructors take a connection
		' from the caller instead.
		MyBase.New(My.MySettings.Default.BrivaNo_TestConnectionString6, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As String)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As System.Data.IDbConnection)
		MyBase.New(connection, mappingSource)
	End Sub
	
	''' <summary>
	''' The parameter shadows the shared field, so the caller's mapping is used instead.
	''' </summary>
	Public Sub New(ByVal connection As String, ByVal mappingSource As MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public ReadOnly Property ViewSearchVendor_Alls() As Global.System.Data.Linq.Table(Of ViewSearchVendor_All)
		Get
			' Queries on this table run as SQL when enumerated.
			Return Me.GetTable(Of ViewSearchVendor_All)
		End Get
	End Property
End Class
