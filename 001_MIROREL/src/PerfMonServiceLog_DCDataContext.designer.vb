Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="DataSource")>  _
Public Class PerfMonServiceLog_DCDataContext
	Inherits Global.System.Data.Linq.DataContext
	
	Private Shared mappingSource As Global.System.Data.Linq.Mapping.MappingSource = New Global.System.Data.Linq.Mapping.AttributeMappingSource
	
  <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
	Public Sub New()
		MyBase.New(My.MySettings.Default.DataSourceConnectionString, mappingSource)
	End Sub
	
  <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
	Public Sub New(ByVal connection As String)
		MyBase.New(connection, mappingSource)
	End Sub
	
  <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
	Public Sub New(ByVal connection As Global.System.Data.IDbConnection)
		MyBase.New(connection, mappingSource)
	End Sub
	
  <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
	Public Sub New(ByVal connection As String, ByVal mappingSource As Global.System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub
	
  <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
	Public Sub New(ByVal connection As Global.System.Data.IDbConnection, ByVal mappingSource As Global.System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub
	
  <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
	Public ReadOnly Property tblServiceLog_Alls() As Global.System.Data.Linq.Table(Of tblServiceLog_All)
		Get
			Return Me.GetTable(Of tblServiceLog_All)
		End Get
	End Property
	
  <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
	Public ReadOnly Property tblValidServiceTypes() As Global.System.Data.Linq.Table(Of tblValidServiceType)
		Get
			Return Me.GetTable(Of tblValidServiceType)
		End Get
	End Property
End Class
