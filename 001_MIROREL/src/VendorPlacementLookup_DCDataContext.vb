' Declares a LINQ to SQL data context for the vendor placement lookup rows, mapped from attributes
' through one shared AttributeMappingSource. It has no parameterless constructor, so each caller
' supplies a connection string or an IDbConnection; the overloads taking a mapping source use the
' caller's source instead. The table property hands out the queryable row table.
Imports System.Data.Linq.Mapping

Partial Public Class VendorPlacementLookup_DCDataContext
	Inherits System.Data.Linq.DataContext
	
	Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New AttributeMappingSource()
	
  #Region "Extensibility Method Definitions"
	Partial Private Sub OnCreated()
	End Sub
  #End Region
	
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
	
	Public ReadOnly Property tblVendorPlacementLookup_Alls() As System.Data.Linq.Table(Of tblVendorPlacementLookup_All)
		Get
			Return Me.GetTable(Of tblVendorPlacementLookup_All)
		End Get
	End Property
	
End Class
