' Gives LINQ to SQL access to assignment history rows through one typed table property. Each
' constructor hands the base DataContext a connection and a mapping source, then calls the
' OnCreated partial hook, which does nothing unless another part of the class implements it.
Option Strict On
Option Explicit On

Imports System
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions

<Database(Name:="BrivaNo_Test")>  _
Partial Public Class AssignmentHistory_DCDataContext
	Inherits System.Data.Linq.DataContext
	
	Private Shared mappingSource As MappingSource = New AttributeMappingSource()
	
	Partial Private Sub OnCreated()
	End Sub
	
	Public Sub New()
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
	''' The parameter shadows the shared field, so the caller's mapping replaces the attribute
	''' mapping.
	''' </summary>
	Public Sub New(ByVal connection As String, ByVal mappingSource As MappingSource)
		MyBase.New(connection, mappingSource)
		OnCreated
	End Sub
	
	Public Sub New(ByVal connection As IDbConnection, ByVal mappingSource As MappingSource)
		MyBase.New(connection, mappingSource)
		OnCreated
	End Sub
	
	Public ReadOnly Property tblAssignmentHistory_Alls() As System.Data.Linq.Table(Of tblAssignmentHistory_All)
		Get
			Return Me.GetTable(Of tblAssignmentHistory_All)
		End Get
	End Property
End Class
