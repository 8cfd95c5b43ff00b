' Exposes rows of dbo.ViewPolice as ViewPolice_All and rows of tblPolice_All through a LINQ to SQL
' context whose mapping is read from the attributes on those classes; callers query the returned
' tables and LINQ to SQL turns those queries into SQL on the chosen connection.
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions

''' <summary>
''' The default constructor reads BrivaNo_TestConnectionString3, not the BrivaNoConnectionString used
''' by PlatePurchaseExclusion_DCDataContext. The two contexts can therefore point at different
''' databases, and they never share a connection or transaction.
''' </summary>
<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")>
Public Class Police_DCDataContext
	Inherits System.Data.Linq.DataContext
	
	''' <summary>
	''' One attribute-based mapping model is shared by every instance built with the first three
	''' constructors, so the attribute metadata is read once per type rather than once per context.
	''' </summary>
	Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New AttributeMappingSource()
	
	Public Sub New()
		MyBase.New(My.MySettings.Default.BrivaNo_TestConnectionString3, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As String)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As System.Data.IDbConnection)
		MyBase.New(connection, mappingSource)
	End Sub
	
	''' <summary>
	''' The parameter hides the shared field here, so the caller's mapping source replaces the
	''' attribute model for this instance.
	''' </summary>
	Public Sub New(ByVal connection As String, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public ReadOnly Property ViewPolice_Alls() As System.Data.Linq.Table(Of ViewPolice_All)
		Get
			Return Me.GetTable(Of ViewPolice_All)()
		End Get
	End Property
	
	Public ReadOnly Property tblPolice_Alls() As System.Data.Linq.Table(Of tblPolice_All)
		Get
			Return Me.GetTable(Of tblPolice_All)()
		End Get
	End Property
End Class
