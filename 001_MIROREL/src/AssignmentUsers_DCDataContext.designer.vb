Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")>  _
Public Class AssignmentUsers_DCDataContext
	Inherits Global.System.Data.Linq.DataContext
	
	Private Shared mappingSource As Global.System.Data.Linq.Mapping.MappingSource = New Global.System.Data.Linq.Mapping.AttributeMappingSource
	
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
	
	Public ReadOnly Property tblAssignmentUser_Primaries() As Global.System.Data.Linq.Table(Of tblAssignmentUser_Primary)
		Get
			Return Me.GetTable(Of tblAssignmentUser_Primary)
		End Get
	End Property
	
	Public ReadOnly Property tblAssignmentUser_Alls() As Global.System.Data.Linq.Table(Of tblAssignmentUser_All)
		Get
			Return Me.GetTable(Of tblAssignmentUser_All)
		End Get
	End Property
	
	Public ReadOnly Property viewAssignmentUsers() As Global.System.Data.Linq.Table(Of viewAssignmentUser)
		Get
			Return Me.GetTable(Of viewAssignmentUser)
		End Get
	End Property
End Class
