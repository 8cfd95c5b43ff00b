Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions
Imports System.Reflection


<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")>  _
Public Class procAcceptCloseRequest_DCDataContext
	Inherits System.Data.Linq.DataContext
	
	Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New AttributeMappingSource
	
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
	
	<Global.System.Data.Linq.Mapping.FunctionAttribute(Name:="dbo.procAcceptCloseRequest")>  _
	Public Function procAcceptCloseRequest(<Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="AssignmentID", DbType:="Char(36)")> ByVal assignmentID As String, <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="LoginID", DbType:="VarChar(50)")> ByVal loginID As String, <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="OCID", DbType:="Int")> ByVal oCID As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="OLID", DbType:="Int")> ByVal oLID As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="Note", DbType:="VarChar(1024)")> ByVal note As String) As Integer
		Dim result As IExecuteResult = Me.ExecuteMethodCall(Me, CType(MethodInfo.GetCurrentMethod,MethodInfo), assignmentID, loginID, oCID, oLID, note)
		Return CType(result.ReturnValue,Integer)
	End Function
End Class
