Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel


<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")>  _
Public Class ViewAssignmentNotes_RC_DCDataContext
	Inherits Global.System.Data.Linq.DataContext
	
	Private Shared mappingSource As Global.System.Data.Linq.Mapping.MappingSource = New AttributeMappingSource
	
	Public Sub New()
		MyBase.New(My.MySettings.Default.BrivaNo_TestConnectionString4, mappingSource)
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
	
	Public ReadOnly Property ViewAssignmentNotes_RC_Alls() As Global.System.Data.Linq.Table(Of ViewAssignmentNotes_RC_All)
		Get
			Return Me.GetTable(Of ViewAssignmentNotes_RC_All)
		End Get
	End Property
End Class
