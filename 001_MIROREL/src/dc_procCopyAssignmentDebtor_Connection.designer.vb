Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions
Imports System.Reflection


<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")>  _
Public Class procCopyAssignmentDebtor_DCDataContext
	Inherits System.Data.Linq.DataContext
	
	Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New AttributeMappingSource
	
	Public Sub New()
		MyBase.New(My.MySettings.Default.BrivaNo_TestConnectionString, mappingSource)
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
	
	<Global.System.Data.Linq.Mapping.FunctionAttribute(Name:="dbo.procCopyAssignmentDebtor")>  _
	Public Function procCopyAssignmentDebtor(<Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="AssignmentID", DbType:="Char(36)")> ByVal assignmentID As String, <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="RepoCo", DbType:="Int")> ByVal repoCo As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="RepoBranch", DbType:="Int")> ByVal repoBranch As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="ClientCo", DbType:="Int")> ByVal clientCo As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="ClientBranch", DbType:="Int")> ByVal clientBranch As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="PrimaryRep", DbType:="Int")> ByVal primaryRep As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="IntegrationPartnerID", DbType:="Int")> ByVal integrationPartnerID As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="SpecialInstructions", DbType:="VarChar(1024)")> ByVal specialInstructions As String, <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="LoginID", DbType:="VarChar(50)")> ByVal loginID As String, <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="ThirdParty", DbType:="Bit")> ByVal thirdParty As System.Nullable(Of Boolean), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="DebtorID", DbType:="Char(36)")> ByVal debtorID As String, <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="CoDebtorID", DbType:="Char(36)")> ByVal coDebtorID As String, <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="DebtorHomeAddressAdd", DbType:="TinyInt")> ByVal debtorHomeAddressAdd As System.Nullable(Of Byte), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="DebtorWorkAddressAdd", DbType:="TinyInt")> ByVal debtorWorkAddressAdd As System.Nullable(Of Byte), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="CoDebtorHomeAddressAdd", DbType:="TinyInt")> ByVal coDebtorHomeAddressAdd As System.Nullable(Of Byte), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="CoDebtorWorkAddressAdd", DbType:="TinyInt")> ByVal coDebtorWorkAddressAdd As System.Nullable(Of Byte), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="DebtorHomeAddress1", DbType:="VarChar(50)")> ByVal debtorHomeAddress1 As String, <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="DebtorHomeAddress2", DbType:="VarChar(50)")> ByVal debtorHomeAddress2 As String, <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="DebtorHomeCity", DbType:="VarChar(50)")> ByVal debtorHomeCity As String, <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="DebtorHomeStateID", DbType:="Int")> ByVal debtorHomeStateID As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="DebtorHomeZip", DbType:="Char(10)")> ByVal debtorHomeZip As String, <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="DebtorHomeCounty", DbType:="VarChar(50)")> ByVal debtorHomeCounty As String, <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="DebtorHomeCountry", DbType:="Int")> ByVal debtorHomeCountry As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="DebtorHomeAddressVerified", DbType:="TinyInt")> ByVal debtorHomeAddressVerified As System.Nullable(Of Byte), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="DebtorHomeNote", DbType:="VarChar(1024)")> ByVal debtorHomeNote As String, <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="DebtorWorkCompanyName", DbType:="VarChar(50)")> ByVal debtorWorkCompanyName As String, <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="DebtorWorkAddress1", DbType:="VarChar(50)")> ByVal debtorWorkAddress1 As String, <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="DebtorWorkAddress2", DbType:="VarChar(50)")> ByVal debtorWorkAddress2 As String, <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="DebtorWorkCity", DbType:="VarChar(50)")> ByVal debtorWorkCity As String, <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="DebtorWorkStateID", DbType:="Int")> ByVal debtorWorkStateID As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="DebtorWorkZip", DbType:="Char(10)")> ByVal debtorWorkZip As String, <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="DebtorWorkCounty", DbType:="VarChar(50)")> ByVal debtorWorkCounty As String, <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="DebtorWorkCountry", DbType:="Int")> ByVal debtorWorkCountry As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="DebtorWorkAddressVerified", DbType:="TinyInt")> ByVal debtorWorkAddressVerified As System.Nullable(Of Byte), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="DebtorWorkNote", DbType:="VarChar(1024)")> ByVal debtorWorkNote As String, <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="CoDebtorHomeAddress1", DbType:="VarChar(50)")> ByVal coDebtorHomeAddress1 As String, <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="CoDebtorHomeAddress2", DbType:="VarChar(50)")> ByVal coDebtorHomeAddress2 As String, <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="CoDebtorHomeCity", DbType:="VarChar(50)")> ByVal coDebtorHomeCity As String, <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="CoDebtorHomeStateID", DbType:="Int")> ByVal coDebtorHomeStateID As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="CoDebtorHomeZip", DbType:="Char(10)")> ByVal coDebtorHomeZip As String, <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="CoDebtorHomeCounty", DbType:="VarChar(50)")> ByVal coDebtorHomeCounty As String, <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="CoDebtorHomeCountry", DbType:="Int")> ByVal coDebtorHomeCountry As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="CoDebtorHomeAddressVerified", DbType:="TinyInt")> ByVal coDebtorHomeAddressVerified As System.Nullable(Of Byte), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="CoDebtorHomeNote", DbType:="VarChar(1024)")> ByVal coDebtorHomeNote As String, <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="CoDebtorWorkCompanyName", DbType:="VarChar(50)")> ByVal coDebtorWorkCompanyName As String, <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="CoDebtorWorkAddress1", DbType:="VarChar(50)")> ByVal coDebtorWorkAddress1 As String, <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="CoDebtorWorkAddress2", DbType:="VarChar(50)")> ByVal coDebtorWorkAddress2 As String, <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="CoDebtorWorkCity", DbType:="VarChar(50)")> ByVal coDebtorWorkCity As String, <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="CoDebtorWorkStateID", DbType:="Int")> ByVal coDebtorWorkStateID As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="CoDebtorWorkZip", DbType:="Char(10)")> ByVal coDebtorWorkZip As String, <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="CoDebtorWorkCounty", DbType:="VarChar(50)")> ByVal coDebtorWorkCounty As String, <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="CoDebtorWorkCountry", DbType:="Int")> ByVal coDebtorWorkCountry As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="CoDebtorWorkAddressVerified", DbType:="TinyInt")> ByVal coDebtorWorkAddressVerified As System.Nullable(Of Byte), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="CoDebtorWorkNote", DbType:="VarChar(1024)")> ByVal coDebtorWorkNote As String, <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="AssignmentIDOutput", DbType:="Char(36)")> ByRef assignmentIDOutput As String, <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="AssignmentIdentityOutput", DbType:="Int")> ByRef assignmentIdentityOutput As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="ErrorMessage", DbType:="VarChar(2174)")> ByRef errorMessage As String) As System.Data.Linq.ISingleResult(Of procCopyAssignmentDebtorResult)
		Dim result As IExecuteResult = Me.ExecuteMethodCall(Me, CType(MethodInfo.GetCurrentMethod,MethodInfo), assignmentID, repoCo, repoBranch, clientCo, clientBranch, primaryRep, integrationPartnerID, specialInstructions, loginID, thirdParty, debtorID, coDebtorID, debtorHomeAddressAdd, debtorWorkAddressAdd, coDebtorHomeAddressAdd, coDebtorWorkAddressAdd, debtorHomeAddress1, debtorHomeAddress2, debtorHomeCity, debtorHomeStateID, debtorHomeZip, debtorHomeCounty, debtorHomeCountry, debtorHomeAddressVerified, debtorHomeNote, debtorWorkCompanyName, debtorWorkAddress1, debtorWorkAddress2, debtorWorkCity, debtorWorkStateID, debtorWorkZip, debtorWorkCounty, debtorWorkCountry, debtorWorkAddressVerified, debtorWorkNote, coDebtorHomeAddress1, coDebtorHomeAddress2, coDebtorHomeCity, coDebtorHomeStateID, coDebtorHomeZip, coDebtorHomeCounty, coDebtorHomeCountry, coDebtorHomeAddressVerified, coDebtorHomeNote, coDebtorWorkCompanyName, coDebtorWorkAddress1, coDebtorWorkAddress2, coDebtorWorkCity, coDebtorWorkStateID, coDebtorWorkZip, coDebtorWorkCounty, coDebtorWorkCountry, coDebtorWorkAddressVerified, coDebtorWorkNote, assignmentIDOutput, assignmentIdentityOutput, errorMessage)
		assignmentIDOutput = CType(result.GetParameterValue(54),String)
		assignmentIdentityOutput = CType(result.GetParameterValue(55),System.Nullable(Of Integer))
		errorMessage = CType(result.GetParameterValue(56),String)
		Return CType(result.ReturnValue,System.Data.Linq.ISingleResult(Of procCopyAssignmentDebtorResult))
	End Function
End Class

Public Class procCopyAssignmentDebtorResult
	
	Private _lAssignmentRelationshipID As Integer
	
	Public Sub New()
		MyBase.New
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAssignmentRelationshipID", DbType:="Int NOT NULL")>  _
	Public Property lAssignmentRelationshipID() As Integer
		Get
			Return Me._lAssignmentRelationshipID
		End Get
		Set
			If ((Me._lAssignmentRelationshipID = value)  _
						= false) Then
				Me._lAssignmentRelationshipID = value
			End If
		End Set
	End Property
End Class
