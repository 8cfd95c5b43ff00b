' Opens a LINQ to SQL context whose single table property exposes the rows mapped by
' tblAssignmentLenderLastUpdate_All. The constructors differ only in where the connection comes
' from. All of them share one attribute mapping unless given another, and all end by calling
' OnCreated.
Option Strict On
Option Explicit On

Imports System
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions

<Database(Name:="BrivaNo_Test")>  _
Partial Public Class AssignmentLenderLastUpdateDataContext
	Inherits System.Data.Linq.DataContext
	
	Private Shared mappingSource As MappingSource = New AttributeMappingSource()
	
	Partial Private Sub OnCreated()
	End Sub
	
	Public Sub New()
		' The parameterless form reads its connection string from the BrivaNoConnectionString
		' application setting.
		MyBase.New(My.MySettings.Default.BrivaNoConnectionString, mappingSource)
		OnCreated
	End Sub
	
	Public Sub New(ByVal connection As String)
		MyBase.New(connection, mappingSource)
		OnCreated
	End Sub
	
	Public Sub New(ByVal connection As IDbConnection)
		MyBase.New(connection, mappingSource)
		OnCreated
	End Sub
	
	''' <summary>
	''' Here the mappingSource parameter hides the shared field, so the caller's mapping is the one
	''' used.
	''' </summary>
	Public Sub New(ByVal connection As String, ByVal mappingSource As MappingSource)
		MyBase.New(connection, mappingSource)
		OnCreated
	End Sub
	
	Public Sub New(ByVal connection As IDbConnection, ByVal mappingSource As MappingSource)
		MyBase.New(connection, mappingSource)
		OnCreated
	End Sub
	
	Public ReadOnly Property tblAssignmentLenderLastUpdate_Alls() As System.Data.Linq.Table(Of tblAssignmentLenderLastUpdate_All)
		Get
			Return Me.GetTable(Of tblAssignmentLenderLastUpdate_All)
		End Get
	End Property
End Class
