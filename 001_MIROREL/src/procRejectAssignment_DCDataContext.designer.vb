Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions
Imports System.Reflection


<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")>  _
Public Class procRejectAssignment_DCDataContext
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
	
	<Global.System.Data.Linq.Mapping.FunctionAttribute(Name:="dbo.sp_RejectAssignment")>  _
	Public Function sp_RejectAssignment(<Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="Var_AssignmentID", DbType:="VarChar(36)")> ByVal var_AssignmentID As String, <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="Var_OCID", DbType:="Int")> ByVal var_OCID As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="Var_OLID", DbType:="Int")> ByVal var_OLID As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="Var_TransferFlag", DbType:="Int")> ByVal var_TransferFlag As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="Var_DispatchFlag", DbType:="Int")> ByVal var_DispatchFlag As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="Var_LoginID", DbType:="VarChar(50)")> ByVal var_LoginID As String, <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="Var_AssignmentActiveFlag", DbType:="Int")> ByVal var_AssignmentActiveFlag As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="Var_UsersID", DbType:="Int")> ByVal var_UsersID As System.Nullable(Of Integer)) As System.Data.Linq.ISingleResult(Of sp_RejectAssignmentResult)
		Dim result As IExecuteResult = Me.ExecuteMethodCall(Me, CType(MethodInfo.GetCurrentMethod,MethodInfo), var_AssignmentID, var_OCID, var_OLID, var_TransferFlag, var_DispatchFlag, var_LoginID, var_AssignmentActiveFlag, var_UsersID)
		Return CType(result.ReturnValue,System.Data.Linq.ISingleResult(Of sp_RejectAssignmentResult))
	End Function
End Class
