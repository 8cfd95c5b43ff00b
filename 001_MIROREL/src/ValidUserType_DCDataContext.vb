' Gives LINQ to SQL access to the tblValidUserType_All and tblValidUserType_ListBox entity types
' through one DataContext. Each constructor passes the shared attribute mapping source, or one the
' caller supplies, to the base class and then calls OnCreated.
Imports System
Imports System.Data
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<Database(Name:="BrivaNo_Test")>  _
Partial Public Class ValidUserType_DCDataContext
	Inherits System.Data.Linq.DataContext
	
	''' <summary>
	''' Shared, so all instances of this context reuse one attribute-based mapping model.
	''' </summary>
	Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New System.Data.Linq.Mapping.AttributeMappingSource()
	
	#Region "Extensibility Method Definitions"
	Partial Private Sub OnCreated()
	End Sub
	#End Region
	
	Public Sub New()
		' Uses the same BrivaNoConnectionString setting as the options type context.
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
	
	''' <summary>
	''' GetTable returns the context's table for the entity type. Callers use it to query and to
	''' queue inserts or deletes that SubmitChanges applies.
	''' </summary>
	Public ReadOnly Property tblValidUserType_Alls() As System.Data.Linq.Table(Of tblValidUserType_All)
		Get
			Return Me.GetTable(Of tblValidUserType_All)
		End Get
	End Property
	
	Public ReadOnly Property tblValidUserType_ListBoxes() As System.Data.Linq.Table(Of tblValidUserType_ListBox)
		Get
			Return Me.GetTable(Of tblValidUserType_ListBox)
		End Get
	End Property
End Class
