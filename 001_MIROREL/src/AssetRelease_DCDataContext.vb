' Typed LINQ to SQL context: each constructor hands DataContext a connection or connection string
' plus a mapping source, and the two table properties return tracked sets through which rows are
' queried and new or edited entities are written back when SubmitChanges runs on the same
' instance.
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions

<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_test")>  _
Public Class AssetRelease_DCDataContext
	Inherits System.Data.Linq.DataContext
	
	''' <summary>
	''' Shared, so every instance reuses one mapping built from the attributes on the entity classes
	''' instead of rebuilding it.
	''' </summary>
	Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New AttributeMappingSource()
	
	Public Sub New()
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
	
	Public ReadOnly Property tblAssetRelease_Alls() As System.Data.Linq.Table(Of tblAssetRelease_All)
		Get
			Return Me.GetTable(Of tblAssetRelease_All)
		End Get
	End Property
	
	Public ReadOnly Property tblAssetRelease_ReleaseStatus() As System.Data.Linq.Table(Of tblAssetRelease_ReleaseStatus)
		Get
			Return Me.GetTable(Of tblAssetRelease_ReleaseStatus)
		End Get
	End Property
End Class
