Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions
Imports System.Reflection


<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo")>  _
Public Class procPRIProcessCompletedConditionReport_DCDataContext
	Inherits System.Data.Linq.DataContext
	
	Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New AttributeMappingSource
	
	Public Sub New()
		MyBase.New(My.MySettings.Default.BrivaNoConnectionString2, mappingSource)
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
	
	<Global.System.Data.Linq.Mapping.FunctionAttribute(Name:="dbo.procPRIProcessCompletedConditionReport")>  _
	Public Function procPRIProcessCompletedConditionReport(<Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="AssignmentID", DbType:="Char(36)")> ByVal assignmentID As String, <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="AttachmentID", DbType:="Char(36)")> ByVal attachmentID As String, <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="InsertID", DbType:="VarChar(50)")> ByVal insertID As String) As Integer
		Dim result As IExecuteResult = Me.ExecuteMethodCall(Me, CType(MethodInfo.GetCurrentMethod,MethodInfo), assignmentID, attachmentID, insertID)
		Return CType(result.ReturnValue,Integer)
	End Function
End Class
