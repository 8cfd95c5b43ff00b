Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")>  _
Partial Public Class ValidPersonalPropertyNew_DCDataContext
	Inherits System.Data.Linq.DataContext
	
	Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New System.Data.Linq.Mapping.AttributeMappingSource
	
  #Region "Extensibility Method Definitions"
	Partial Private Sub OnCreated()
	End Sub
  #End Region
	
	Public Sub New()
		MyBase.New(My.MySettings.Default.BrivaNo_TestConnectionString7, mappingSource)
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
	
	Public ReadOnly Property tblValidPersonalPropertyNew_Alls() As System.Data.Linq.Table(Of tblValidPersonalPropertyNew_All)
		Get
			Return Me.GetTable(Of tblValidPersonalPropertyNew_All)()
		End Get
	End Property
	
	Public ReadOnly Property tblValidPersonalPropertyNew_Lists() As System.Data.Linq.Table(Of tblValidPersonalPropertyNew_List)
		Get
			Return Me.GetTable(Of tblValidPersonalPropertyNew_List)()
		End Get
	End Property
End Class
