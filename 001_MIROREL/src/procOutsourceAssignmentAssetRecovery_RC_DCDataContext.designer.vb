Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions
Imports System.Reflection


<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")>  _
Public Class procOutsourceAssignmentAssetRecovery_RC_DCDataContext
	Inherits System.Data.Linq.DataContext
	
	Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New AttributeMappingSource
	
	Private Sub OnCreated()
        Me.CommandTimeout = 300
    End Sub
	
	Public Sub New()
		MyBase.New(My.MySettings.Default.BrivaNo_TestConnectionString3, mappingSource)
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
	
	<Global.System.Data.Linq.Mapping.FunctionAttribute(Name:="dbo.sp_OutsourceAssignmentAssetRecovery_RC")>  _
	Public Function sp_OutsourceAssignmentAssetRecovery_RC(<Global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="VarChar(36)")> ByVal strAssignmentID As String, <Global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="Char(36)")> ByVal strAssetRecoveryID As String, <Global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="Char(36)")> ByVal strAssetID As String, <Global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="VarChar(70)")> ByVal strInsertID As String) As Integer
		Dim result As IExecuteResult = Me.ExecuteMethodCall(Me, CType(MethodInfo.GetCurrentMethod,MethodInfo), strAssignmentID, strAssetRecoveryID, strAssetID, strInsertID)
		Return CType(result.ReturnValue,Integer)
	End Function
End Class
