Imports System.Collections.ObjectModel
Imports HelperLibrary
Imports Infragistics.Documents.Excel
Imports System.Web.Hosting
Imports System.Runtime.Serialization

''' <summary>
''' Loads and saves per-company special-rule settings through LINQ to SQL data contexts built from a
''' connection string, and stamps the login ID from the authentication-token object on every row
''' that saving writes. The public fn_CSR_Load and fn_CSR_Save wrap the private fn_Load and fn_Save,
''' turning any exception into status 999 with the exception text and an event-log entry. Loading
''' works only for client companies and returns one row per rule type in a fixed pair of types, each
''' marked enabled from any existing rule record. Saving updates or inserts rule records and adds a
''' history row for each change it makes. Model_CompanySpecialRule is the serializable row passed in
''' both directions.
''' </summary>
Public Class Logic_CompanySpecialRules
    ''' <summary>
    ''' Each private method builds fresh data contexts from this string, so no context or change
    ''' tracking lasts beyond one call.
    ''' </summary>
    Protected mstrConnectionString As String
    ''' <summary>
    ''' Supplies strLoginID, which fn_Save records as the insert and update ID on rule and history
    ''' rows.
    ''' </summary>
    Protected mobjLogic_VerifyAuthenticationToken As Logic_VerifyAuthenticationToken
    Public Sub New(ByVal pstrConnectionString As String, ByVal pobjLogic_VerifyAuthenticationToken As Logic_VerifyAuthenticationToken)
        mstrConnectionString = pstrConnectionString
        mobjLogic_VerifyAuthenticationToken = pobjLogic_VerifyAuthenticationToken
    End Sub
    ''' <summary>
    ''' If fn_Load throws, the assignment never happens, so the caller gets the fresh default result
    ''' object carrying only the 999 status, not a partly filled one.
    ''' </summary>
    Public Function fn_CSR_Load(ByVal pobjRequest_CompanySpecialRules_Load As Request_CompanySpecialRules_Load) As Result_CompanySpecialRules_Load
        Dim objResult_CompanySpecialRules_Load As New Result_CompanySpecialRules_Load
        Try
            objResult_CompanySpecialRules_Load = fn_Load(pobjRequest_CompanySpecialRules_Load)
        Catch ex As Exception
            ' Status 999 marks an unexpected exception, apart from 0 (company not found) and 1
            ' (success), which fn_Load sets.
            objResult_CompanySpecialRules_Load.StatusCode = 999
            objResult_CompanySpecialRules_Load.StatusMessage = ex.ToString
            Helper_EventLogger.CreateErrorLogEntry(Me.GetType.FullName, System.Reflection.MethodBase.GetCurrentMethod.Name, "Logic_CompanySpecialRules_Load", ex.StackTrace.ToString, ex.Message.ToString, EventLogEntryType.Error)
        End Try
        Return objResult_CompanySpecialRules_Load
    End Function
    ''' <summary>
    ''' fn_Save commits each rule on its own, so an exception partway through returns 999 while
    ''' earlier rules and their history rows stay saved.
    ''' </summary>
    Public Function fn_CSR_Save(ByVal pobjRequest_CompanySpecialRules_Save As Request_CompanySpecialRules_Save) As Result_CompanySpecialRules_Save
        Dim objResult_CompanySpecialRules_Save As New Result_CompanySpecialRules_Save
        Try
            objResult_CompanySpecialRules_Save = fn_Save(pobjRequest_CompanySpecialRules_Save)
        Catch ex As Exception
            objResult_CompanySpecialRules_Save.StatusCode = 999
            objResult_CompanySpecialRules_Save.StatusMessage = ex.ToString
            Helper_EventLogger.CreateErrorLogEntry(Me.GetType.FullName, System.Reflection.MethodBase.GetCurrentMethod.Name, "Logic_CompanySpecialRules_Save", ex.StackTrace.ToString, ex.Message.ToString, EventLogEntryType.Error)
        End Try
        Return objResult_CompanySpecialRules_Save
    End Function
    Private Function fn_Load(ByVal pobjRequest_CompanySpecialRules_Load As Request_CompanySpecialRules_Load) As Result_CompanySpecialRules_Load
        Dim objCompanyDC As New Company_DCDataContext(mstrConnectionString)
        Dim objCompanySpecialRuleDC As New CompanySpecialRule_DCDataContext(mstrConnectionString)
        Dim objValidSpecialRuleTypeDC As New ValidSpecialRuleType_DCDataContext(mstrConnectionString)
        Dim objCompany As tblCompany_ListBox
        Dim objCompanySpecialRule_Alls As IQueryable(Of tblCompanySpecialRule_All)
        Dim objValidSpecialRuleTypes As ObservableCollection(Of tblValidSpecialRuleType_ListBox)
        Dim objCompanySpecialRules As ObservableCollection(Of tblCompanySpecialRule_All)
        Dim objResult_CompanySpecialRules_Load As New Result_CompanySpecialRules_Load
        ' Starts as True; only the non-client branch below sets it to False.
        objResult_CompanySpecialRules_Load.ShowCompanySpecialRules = True
        ' FirstOrDefault yields Nothing when no company has this ID, which leads to the status 0
        ' branch.
        objCompany = objCompanyDC.tblCompany_ListBoxes.Where(Function(Company) Company.lCompanyID = pobjRequest_CompanySpecialRules_Load.CompanyID).FirstOrDefault()
        If Not objCompany Is Nothing Then
            ' A non-client company returns success with ShowCompanySpecialRules False and no rule
            ' collection, so the caller can hide the section instead of reporting an error.
            If Not objCompany.lCompanyTypeID = Common.Enums_SoltaZo.CompanyType.Client Then
                objResult_CompanySpecialRules_Load.ShowCompanySpecialRules = False
                objResult_CompanySpecialRules_Load.StatusCode = 1
                objResult_CompanySpecialRules_Load.StatusMessage = "Success"
                Return objResult_CompanySpecialRules_Load
            End If
        Else
            objResult_CompanySpecialRules_Load.StatusCode = 0
            objResult_CompanySpecialRules_Load.StatusMessage = "Failed to locate information for the selected company."
            Return objResult_CompanySpecialRules_Load
        End If
        ' Keeps only the two enum rule types. ToList loads them into memory, so the join below
        ' runs in LINQ to Objects rather than in SQL.
        objValidSpecialRuleTypes = New ObservableCollection(Of tblValidSpecialRuleType_ListBox)(objValidSpecialRuleTypeDC.tblValidSpecialRuleType_ListBoxes.Where(Function(RuleType) (New Common.Enums_SoltaZo.SpecialRuleType() {Common.Enums_SoltaZo.SpecialRuleType.RCMAssignment, Common.Enums_SoltaZo.SpecialRuleType.RCForceRecovery}).Contains(RuleType.lSpecialRuleTypeID)).ToList)
        objCompanySpecialRule_Alls = objCompanySpecialRuleDC.tblCompanySpecialRule_Alls.Where(Function(SpecialRule) SpecialRule.lOCID = objCompany.lCompanyID)
        ' This second filter keeps type IDs 1 or 3. The join is driven from the type list, so any
        ' record whose type is not in that list is left out anyway.
        objCompanySpecialRule_Alls = objCompanySpecialRule_Alls.Where(Function(x) x.lSpecialRuleTypeID = 1 Or x.lSpecialRuleTypeID = 3)
        objCompanySpecialRules = New ObservableCollection(Of tblCompanySpecialRule_All)(objCompanySpecialRule_Alls.ToList)
        ' Left outer join: every valid type gives at least one row, and a type with no record gets
        ' Enabled from 0, which is False. For example, a record with bytAddOnCreation 1 for the
        ' first type and none for the second gives two models, True then False. Two records of the
        ' same type would give two rows for that type.
        Dim objResult = From SpecialRuleType In objValidSpecialRuleTypes
                        Group Join CompanySpecialRules In objCompanySpecialRules
                        On SpecialRuleType.lSpecialRuleTypeID Equals CompanySpecialRules.lSpecialRuleTypeID
                        Into Group
                        From CompanySpecialRule In Group.DefaultIfEmpty
                        Select New Model_CompanySpecialRule With {
                            .SpecialRuleTypeID = SpecialRuleType.lSpecialRuleTypeID,
                            .SpecialRuleTypeName = SpecialRuleType.szSpecialRuleTypeName,
                            .Enabled = If(CompanySpecialRule IsNot Nothing, CompanySpecialRule.bytAddOnCreation, 0)
                        }

        objResult_CompanySpecialRules_Load.Col_CompanySpecialRules = New ObservableCollection(Of Model_CompanySpecialRule)(objResult.ToList)
        objResult_CompanySpecialRules_Load.StatusCode = 1
        objResult_CompanySpecialRules_Load.StatusMessage = "Success"
        Return objResult_CompanySpecialRules_Load
    End Function
    Private Function fn_Save(ByVal pobjRequest_CompanySpecialRules_Save As Request_CompanySpecialRules_Save) As Result_CompanySpecialRules_Save
        Dim objCompanySpecialRuleDC As New CompanySpecialRule_DCDataContext(mstrConnectionString)
        Dim objCompanySpecialRuleHistoryDC As New CompanySpecialRuleHistory_DCDataContext(mstrConnectionString)
        Dim objResult_CompanySpecialRules_Save As New Result_CompanySpecialRules_Save
        Dim objCompanySpecialRule_Alls As IQueryable(Of tblCompanySpecialRule_All)
        Dim objCompanySpecialRule As tblCompanySpecialRule_All
        Dim objCompanySpecialRuleHistory As tblCompanySpecialRuleHistory_All
        For Each CompanySpecialRule In pobjRequest_CompanySpecialRules_Save.Col_CompanySpecialRules
            ' Matches on both company and rule type. Count and First below each run a query
            ' against this.
            objCompanySpecialRule_Alls = objCompanySpecialRuleDC.tblCompanySpecialRule_Alls.Where(Function(CompanySpecialRule_Alls) CompanySpecialRule_Alls.lOCID = pobjRequest_CompanySpecialRules_Save.CompanyID And CompanySpecialRule_Alls.lSpecialRuleTypeID = CompanySpecialRule.SpecialRuleTypeID)
            If objCompanySpecialRule_Alls.Count > 0 Then
                ' When several records match, only the first one is compared and updated.
                objCompanySpecialRule = objCompanySpecialRule_Alls.First
                ' Unchanged rules are skipped with no write and no history, so resubmitting the
                ' same state adds nothing.
                If objCompanySpecialRule.bytAddOnCreation <> If(CompanySpecialRule.Enabled, 1, 0) Then
                    With objCompanySpecialRule
                        .bytAddOnCreation = If(CompanySpecialRule.Enabled, 1, 0)
                        ' Timestamps here and in the history rows are stored as UTC.
                        .dtLastUpdateDate = Now.ToUniversalTime
                        .szLastUpdateID = mobjLogic_VerifyAuthenticationToken.strLoginID
                    End With
                    ' The rule is committed before the history row, which goes through a separate
                    ' context, so the two writes are not one transaction and a failed history
                    ' insert leaves the rule changed.
                    objCompanySpecialRuleDC.SubmitChanges()
                    ' The note records the new state, taken from the same Enabled flag used to set
                    ' the byte.
                    objCompanySpecialRuleHistory = New tblCompanySpecialRuleHistory_All With {
                        .lOCID = pobjRequest_CompanySpecialRules_Save.CompanyID,
                        .lSpecialRuleTypeID = CompanySpecialRule.SpecialRuleTypeID,
                        .szHistoryNote = If(CompanySpecialRule.Enabled, "Rule Enabled", "Rule Disabled"),
                        .dtInsertDate = Now.ToUniversalTime,
                        .dtLastSyncDate = Now.ToUniversalTime,
                        .dtLastUpdateDate = Now.ToUniversalTime,
                        .szInsertID = mobjLogic_VerifyAuthenticationToken.strLoginID,
                        .szLastUpdateID = mobjLogic_VerifyAuthenticationToken.strLoginID,
                        .iConcurrencyID = 1
                    }
                    objCompanySpecialRuleHistoryDC.tblCompanySpecialRuleHistory_Alls.InsertOnSubmit(objCompanySpecialRuleHistory)
                    objCompanySpecialRuleHistoryDC.SubmitChanges()
                End If
            Else
                ' A missing record with Enabled False writes nothing, since fn_Load already
                ' reports a missing record as disabled.
                If CompanySpecialRule.Enabled Then
                    objCompanySpecialRule = New tblCompanySpecialRule_All With {
                        .lOCID = pobjRequest_CompanySpecialRules_Save.CompanyID,
                        .lSpecialRuleTypeID = CompanySpecialRule.SpecialRuleTypeID,
                        .bytAddOnCreation = 1,
                        .dtInsertDate = Now.ToUniversalTime,
                        .dtLastSyncDate = Now.ToUniversalTime,
                        .dtLastUpdateDate = Now.ToUniversalTime,
                        .szInsertID = mobjLogic_VerifyAuthenticationToken.strLoginID,
                        .szLastUpdateID = mobjLogic_VerifyAuthenticationToken.strLoginID,
                        .iConcurrencyID = 1
                    }
                    objCompanySpecialRuleDC.tblCompanySpecialRule_Alls.InsertOnSubmit(objCompanySpecialRule)
                    ' Inserted with bytAddOnCreation 1, because this branch runs only for enabled
                    ' rules.
                    objCompanySpecialRuleDC.SubmitChanges()
                    objCompanySpecialRuleHistory = New tblCompanySpecialRuleHistory_All With {
                        .lOCID = pobjRequest_CompanySpecialRules_Save.CompanyID,
                        .lSpecialRuleTypeID = CompanySpecialRule.SpecialRuleTypeID,
                        .szHistoryNote = "Rule Enabled",
                        .dtInsertDate = Now.ToUniversalTime,
                        .dtLastSyncDate = Now.ToUniversalTime,
                        .dtLastUpdateDate = Now.ToUniversalTime,
                        .szInsertID = mobjLogic_VerifyAuthenticationToken.strLoginID,
                        .szLastUpdateID = mobjLogic_VerifyAuthenticationToken.strLoginID,
                        .iConcurrencyID = 1
                    }
                    objCompanySpecialRuleHistoryDC.tblCompanySpecialRuleHistory_Alls.InsertOnSubmit(objCompanySpecialRuleHistory)
                    objCompanySpecialRuleHistoryDC.SubmitChanges()
                End If
            End If
        Next
        ' Success is reported even when no rule changed or the collection is empty. A collection
        ' that is Nothing throws in the loop and ends up as 999 in fn_CSR_Save.
        With objResult_CompanySpecialRules_Save
            .StatusCode = 1
            .StatusMessage = "Success"
        End With
        Return objResult_CompanySpecialRules_Save
    End Function
End Class
''' <summary>
''' Marked as a data contract, so only the three DataMember properties are serialized between caller
''' and service.
''' </summary>
<DataContract>
Public Class Model_CompanySpecialRule
    Private intSpecialRuleTypeID As Integer
    Private strSpecialRuleTypeName As String
    Private boolEnabled As Boolean
    <DataMember>
    Public Property SpecialRuleTypeID As Integer
        Get
            Return intSpecialRuleTypeID
        End Get
        Set(value As Integer)
            intSpecialRuleTypeID = value
        End Set
    End Property
    <DataMember>
    Public Property SpecialRuleTypeName As String
        Get
            Return strSpecialRuleTypeName
        End Get
        Set(value As String)
            strSpecialRuleTypeName = value
        End Set
    End Property
    ''' <summary>
    ''' fn_Load fills this from the stored byte, where any nonzero value converts to True, and
    ''' fn_Save turns it back into 1 or 0.
    ''' </summary>
    <DataMember>
    Public Property Enabled As Boolean
        Get
            Return boolEnabled
        End Get
        Set(value As Boolean)
            boolEnabled = value
        End Set
    End Property
End Class
