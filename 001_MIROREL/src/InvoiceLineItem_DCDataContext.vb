' A LINQ to SQL data context for the BrivaNo_Test database that reads its mapping from attributes
' on the entity classes and exposes three tables as queryable properties.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")>  _
Public Class InvoiceLineItem_DCDataContext
	Inherits Global.System.Data.Linq.DataContext
	
	''' <summary>
	''' Shared, so contexts built by the first three constructors reuse one mapping that is read
	''' once.
	''' </summary>
	Private Shared mappingSource As MappingSource = New AttributeMappingSource
	
	Public Sub New()
		' Uses the BrivaNoConnectionString application setting. The other constructors let the
		' caller supply the connection.
		MyBase.New(My.MySettings.Default.BrivaNoConnectionString, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As String)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As System.Data.IDbConnection)
		MyBase.New(connection, mappingSource)
	End Sub
	
	''' <summary>
	''' The parameter shadows the shared field, so the caller's mapping source replaces the
	''' attribute mapping.
	''' </summary>
	Public Sub New(ByVal connection As String, ByVal mappingSource As MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public ReadOnly Property tblInvoiceLineItem_Alls() As Global.System.Data.Linq.Table(Of tblInvoiceLineItem_All)
		Get
			' Queries on the returned table run only when enumerated; inserts and deletes through
			' it reach the database on SubmitChanges.
			Return Me.GetTable(Of tblInvoiceLineItem_All)
		End Get
	End Property
	
	Public ReadOnly Property tblInvoiceLineItem_Grids() As Global.System.Data.Linq.Table(Of tblInvoiceLineItem_Grid)
		Get
			Return Me.GetTable(Of tblInvoiceLineItem_Grid)
		End Get
	End Property
	
	Public ReadOnly Property tblInvoice_Cons() As Global.System.Data.Linq.Table(Of tblInvoice_Con)
		Get
			Return Me.GetTable(Of tblInvoice_Con)
		End Get
	End Property
	
End Class
