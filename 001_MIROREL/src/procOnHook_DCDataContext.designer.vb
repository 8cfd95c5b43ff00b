Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions
Imports System.Reflection


<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")>  _
Public Class procOnHook_DCDataContext
	Inherits System.Data.Linq.DataContext
	
	Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New AttributeMappingSource
	
	Public Sub New()
		MyBase.New(My.MySettings.Default.BrivaNo_TestConnectionString3, mappingSource)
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
	
	<Global.System.Data.Linq.Mapping.FunctionAttribute(Name:="dbo.procOnHook")>  _
	Public Function procOnHook(<Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="CompanyID", DbType:="Int")> ByVal companyID As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="LocationID", DbType:="Int")> ByVal locationID As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="UserID", DbType:="Int")> ByVal userID As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="AssignmentID", DbType:="Char(36)")> ByVal assignmentID As String, <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="HoldReason", DbType:="VarChar(1024)")> ByVal holdReason As String, <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="Expiration", DbType:="DateTime")> ByVal expiration As System.Nullable(Of Date), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="Latitude", DbType:="VarChar(20)")> ByVal latitude As String, <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="Longitude", DbType:="VarChar(20)")> ByVal longitude As String, <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="TimeZone", DbType:="Int")> ByVal timeZone As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="LocationServices", DbType:="Int")> ByVal locationServices As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="PlatFormID", DbType:="Int")> ByVal platFormID As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="StatusCode", DbType:="Int")> ByRef statusCode As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="StatusMessage", DbType:="VarChar(1024)")> ByRef statusMessage As String) As Integer
		Dim result As IExecuteResult = Me.ExecuteMethodCall(Me, CType(MethodInfo.GetCurrentMethod,MethodInfo), companyID, locationID, userID, assignmentID, holdReason, expiration, latitude, longitude, timeZone, locationServices, platFormID, statusCode, statusMessage)
		statusCode = CType(result.GetParameterValue(11),System.Nullable(Of Integer))
		statusMessage = CType(result.GetParameterValue(12),String)
		Return CType(result.ReturnValue,Integer)
	End Function
End Class
