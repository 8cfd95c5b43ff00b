Imports System.Collections.ObjectModel
Imports System.Runtime.Serialization
Imports HelperLibrary

Public Class Logic_CompanyMaintenanceOptions

    Protected mstrConnectionString As String

    Public Sub New(ByVal pstrConnectionString As String)

        mstrConnectionString = pstrConnectionString

    End Sub

    ''' <summary>
    ''' Every failure is reported inside the returned result rather than thrown: any exception sets
    ''' StatusCode 999, puts the full exception text in StatusMessage and writes an error log entry.
    ''' OptionsTitle is set before the Try, so the caller gets a title even when loading the options
    ''' fails.
    ''' </summary>
    Public Function fn_Co_CompanyMaintenanceOptions_Load(pobjRequest_CompanyMaintenanceOptions_Load As Request_CompanyInfoOptions_Load) As Result_CompanyMaintenanceOptions_Load

        Dim objResult_CompanyMaintenanceOptions_Load As New Result_CompanyMaintenanceOptions_Load

        ' A CompanyTypeID of 6 gives "Client Options" and every other value gives "Outsource
        ' Options". fn_LoadCompanyServicesOptions makes the same test to pick its option type IDs,
        ' so the title and the option list only stay consistent if both checks are changed
        ' together.
        If pobjRequest_CompanyMaintenanceOptions_Load.CompanyTypeID = 6 Then

            objResult_CompanyMaintenanceOptions_Load.OptionsTitle = "Client Options"

        Else

            objResult_CompanyMaintenanceOptions_Load.OptionsTitle = "Outsource Options"

        End If


        Try

            With objResult_CompanyMaintenanceOptions_Load

                .Col_CompanyMaintenanceOptions = fn_LoadCompanyServicesOptions(pobjRequest_CompanyMaintenanceOptions_Load)

                ' StatusCode 1 is reached only when fn_LoadCompanyServicesOptions returns without
                ' throwing.
                .StatusCode = 1
                .StatusMessage = "Success"

            End With

        Catch ex As Exception

            objResult_CompanyMaintenanceOptions_Load.StatusCode = 999
            objResult_CompanyMaintenanceOptions_Load.StatusMessage = ex.ToString

            Helper_EventLogger.CreateErrorLogEntry(Me.GetType.FullName, System.Reflection.MethodBase.GetCurrentMethod.Name, "Logic_CompanyMaintenanceOptions_ServiceOptions_Load", ex.StackTrace.ToString, ex.Message.ToString, EventLogEntryType.Error)

        End Try

        Return objResult_CompanyMaintenanceOptions_Load

    End Function

    ''' <summary>
    ''' The work is delegated to fn_SaveCompanyServicesOptions, which sets StatusCode 1 itself. If
    ''' that call throws, nothing is assigned, so the locally created result carries StatusCode 999
    ''' and the exception text instead.
    ''' </summary>
    Public Function fn_Co_CompanyMaintenanceOptions_Save(objAuthenticationToken As Logic_VerifyAuthenticationToken,
                                                          pobjRequest_CompanyMaintenanceOptions_Save As Request_CompanyMaintenanceOptions_Save) As Result_CompanyMaintenanceOptions_Save

        Dim objResult_CompanyMaintenanceOptions_Save As New Result_CompanyMaintenanceOptions_Save

        Try

            objResult_CompanyMaintenanceOptions_Save = fn_SaveCompanyServicesOptions(objAuthenticationToken, pobjRequest_CompanyMaintenanceOptions_Save)

        Catch ex As Exception

            objResult_CompanyMaintenanceOptions_Save.StatusCode = 999
            objResult_CompanyMaintenanceOptions_Save.StatusMessage = ex.ToString

            Helper_EventLogger.CreateErrorLogEntry(Me.GetType.FullName, System.Reflection.MethodBase.GetCurrentMethod.Name, "Logic_CompanyMaintenanceOptions_ServiceOptions_Save", ex.StackTrace.ToString, ex.Message.ToString, EventLogEntryType.Error)

        End Try

        Return objResult_CompanyMaintenanceOptions_Save

    End Function

    ''' <summary>
    ''' Builds one Model_UserOptionsCompany for each valid option type in the chosen ID set and
    ''' marks whether this company has that option enabled. Value is never filled here, so it stays
    ''' Nothing in every returned entry.
    ''' </summary>
    Private Function fn_LoadCompanyServicesOptions(pobjRequest_CompanyMaintenanceOptions_Load As Request_CompanyInfoOptions_Load) As ObservableCollection(Of Model_UserOptionsCompany)

        Dim objViewUserOptionsCompany_DCDataContext As New ViewUserOptionsCompany_DCDataContext(mstrConnectionString)
        Dim objValidUserOptionsType_DCDataContext As New ValidUserOptionsType_DCDataContext(mstrConnectionString)

        Dim objCol_tblValidUserOptionType As ObservableCollection(Of tblValidUserOptionsType_All)
        Dim objCol_ViewUserOptionCompany As ObservableCollection(Of viewUserOptionsCompany_List)

        Dim UserOptionsTypeJoin As IEnumerable(Of Model_UserOptionsCompany)

        Dim objCustomerOptionTypeQuery As IQueryable(Of viewUserOptionsCompany_List)
        Dim objUserOptionTypeQuery As IQueryable(Of tblValidUserOptionsType_All)

        Dim objCol_UserOptions As ObservableCollection(Of Model_UserOptionsCompany)

        Dim intOptionTypeIDs() As Integer

        'Client Options
        If 6 = pobjRequest_CompanyMaintenanceOptions_Load.CompanyTypeID Then

            ' These IDs are used when CompanyTypeID is 6. Type 70 appears in both lists, so it is
            ' offered to both kinds of company.
            intOptionTypeIDs = {23, 24, 25, 26, 27, 70, 71, 72}

        Else

            intOptionTypeIDs = {18, 19, 20, 21, 31, 32, 22, 70, 73}

        End If

        'User Options Types
        objUserOptionTypeQuery = From UserOptionType In objValidUserOptionsType_DCDataContext.tblValidUserOptionsType_Alls
                                 Where intOptionTypeIDs.Contains(UserOptionType.lUserOptionsTypeID)


        ' ToList runs the query against the database now. The join below therefore works on
        ' in-memory collections that come from two separate data contexts.
        objCol_tblValidUserOptionType = New ObservableCollection(Of tblValidUserOptionsType_All)(objUserOptionTypeQuery.ToList)

        'User Options
        objCustomerOptionTypeQuery = From UserOptionsCompany In objViewUserOptionsCompany_DCDataContext.viewUserOptionsCompany_Lists
                                     Where UserOptionsCompany.lOCID = pobjRequest_CompanyMaintenanceOptions_Load.CompanyID

        ' The ObservableCollection constructor enumerates the query, which loads every option row
        ' for this company before the join runs.
        objCol_ViewUserOptionCompany = New ObservableCollection(Of viewUserOptionsCompany_List)(objCustomerOptionTypeQuery)

        ' Group Join followed by DefaultIfEmpty is a left outer join, so every option type in the
        ' list appears even when the company has no row for it. For example, a type with no
        ' company row gets Enabled False, and a row with bytOptionEnabled 1 gets True. If the
        ' company has two rows for one type, that type appears twice.
        UserOptionsTypeJoin = From UserOptionType In objCol_tblValidUserOptionType
                              Group Join UserOptionCompany In objCol_ViewUserOptionCompany
                              On UserOptionType.lUserOptionsTypeID Equals UserOptionCompany.lUserOptionsTypeID
                              Into Group
                              From UserOption In Group.DefaultIfEmpty()
                              Select Result = New Model_UserOptionsCompany With {
                              .UserOptionsTypeName = UserOptionType.szUserOptionsTypeName,
                              .UserOptionsTypeID = UserOptionType.lUserOptionsTypeID,
                                  .Enabled = If(UserOption Is Nothing, False, CBool(UserOption.bytOptionEnabled))}
        objCol_UserOptions = New ObservableCollection(Of Model_UserOptionsCompany)(UserOptionsTypeJoin.ToList)

        Return objCol_UserOptions

    End Function
    ''' <summary>
    ''' Makes sure a company-wide master row (lUsersID 0) exists for the company. Then, for each
    ''' submitted option, it updates the existing detail row or inserts a new one linked to that
    ''' master row, committing each change separately.
    ''' </summary>
    Private Function fn_SaveCompanyServicesOptions(pobjLogic_VerifyAuthentication As Logic_VerifyAuthenticationToken, pobjRequest_CompanyMaintenanceOptions_Save As Request_CompanyMaintenanceOptions_Save) As Result_CompanyMaintenanceOptions_Save

        Dim objResult_CompanyMaintenanceOptions_Save As New Result_CompanyMaintenanceOptions_Save

        Dim objViewUserOptionsCompany_DCDataContext As New ViewUserOptionsCompany_DCDataContext(mstrConnectionString)
        Dim objUserOptionsDetail_DCDataContext As New UserOptionsDetail_DCDataContext(mstrConnectionString)
        Dim objUserOptionsMaster_DCDataContext As New UserOptionsMaster_DCDataContext(mstrConnectionString)

        Dim objtblUserOptionsMaster As New tblUserOptionsMaster_All

        ' The query is deferred, so every later Count or First runs it again. That is how the
        ' detail inserts below find a master row that was created during this same call.
        Dim TestList As IQueryable(Of tblUserOptionsMaster_All) = From UserOptions In objUserOptionsMaster_DCDataContext.tblUserOptionsMaster_Alls
                                                                  Where UserOptions.lOCID = pobjRequest_CompanyMaintenanceOptions_Save.CompanyID And UserOptions.lUsersID = 0


        ' Count runs the query. A zero result means this company has no company-wide master row
        ' yet.
        If TestList.Count = 0 Then

            Dim objPDSA_DCDataContext As New PDSA_DCDataContext(mstrConnectionString)

            Dim intNextID As Integer

            ' The key is taken from procPDSANextID for the named table rather than generated by
            ' the database.
            intNextID = objPDSA_DCDataContext.procPDSANextID("tblUserOptionsMaster")

            With objtblUserOptionsMaster

                .lUserOptionsMasterID = intNextID
                .lOCID = pobjRequest_CompanyMaintenanceOptions_Save.CompanyID
                ' Zero in lORID, lOLID and lUsersID marks the row as applying to the whole
                ' company. The TestList filter relies on lUsersID being 0.
                .lORID = 0
                .lOLID = 0
                .lUsersID = 0

                .szInsertID = pobjLogic_VerifyAuthentication.strLoginID
                .szLastUpdateID = pobjLogic_VerifyAuthentication.strLoginID

                .dtInsertDate = Now.ToUniversalTime
                .dtLastUpdateDate = Now.ToUniversalTime
                .dtLastSyncDate = Now.ToUniversalTime

                .iConcurrencyID = 1

            End With

            objUserOptionsMaster_DCDataContext.tblUserOptionsMaster_Alls.InsertOnSubmit(objtblUserOptionsMaster)
            ' The row is committed immediately so that TestList, when it runs again during the
            ' detail inserts, returns it.
            objUserOptionsMaster_DCDataContext.SubmitChanges()

        End If


        ' Each option is handled and committed on its own. If an exception occurs partway, options
        ' handled earlier stay saved while the caller reports 999. A Nothing collection throws
        ' here, and that exception also surfaces as 999.
        For Each UserOption As Model_UserOptionsCompany In pobjRequest_CompanyMaintenanceOptions_Save.Col_CompanyMaintenanceOptions

            'User Options
            Dim CustomerOptionTypeQuery As IQueryable(Of viewUserOptionsCompany_ALL) = From UserOptionsCompany In objViewUserOptionsCompany_DCDataContext.viewUserOptionsCompany_ALLs
                                                                                       Where UserOptionsCompany.lOCID = pobjRequest_CompanyMaintenanceOptions_Save.CompanyID And
                                                                                       UserOptionsCompany.lUserOptionsTypeID = UserOption.UserOptionsTypeID And
                                                                                       UserOptionsCompany.lUsersID = 0


            'If the option exists, update the option
            If CustomerOptionTypeQuery.Count > 0 Then

                ' The preceding query looks up this company's company-wide detail row for the
                ' option type through the view; a nonzero count means the row already exists.
                Dim objtblUserOptionsDetail As New tblUserOptionsDetail_All
                Dim objtblUserOptionsDetail_Existing As tblUserOptionsDetail_All

                ' The view row supplies the detail key, and the tracked table row is loaded by
                ' that key so the changes below can be submitted. First throws if the key is not
                ' found in the table.
                objtblUserOptionsDetail_Existing = (From UserOptions In objUserOptionsDetail_DCDataContext.tblUserOptionsDetail_Alls
                                                    Where UserOptions.lUserOptionsDetailID = CustomerOptionTypeQuery.First.lUserOptionsDetailID).First

                With objtblUserOptionsDetail_Existing

                    ' Value and Enabled replace whatever was stored. Enabled False is written as 0
                    ' and True as 1, and iConcurrencyID is left unchanged.
                    .szValue = UserOption.Value
                    .bytOptionEnabled = If(UserOption.Enabled = False, 0, 1)

                    .szLastUpdateID = pobjLogic_VerifyAuthentication.strLoginID
                    .dtLastUpdateDate = Now.ToUniversalTime

                End With

                objUserOptionsDetail_DCDataContext.SubmitChanges()

            Else

                Dim objtblUserOptionsDetail As New tblUserOptionsDetail_All

                Dim objPDSA_DCDataContext As New PDSA_DCDataContext(mstrConnectionString)

                Dim intNextID As Integer

                ' A new detail key comes from the same ID procedure, this time for the detail
                ' table.
                intNextID = objPDSA_DCDataContext.procPDSANextID("tblUserOptionsDetail")

                With objtblUserOptionsDetail

                    If TestList IsNot Nothing Then

                        ' Running TestList again returns either the master row that already
                        ' existed or the one inserted above, and the new detail row is linked to
                        ' its key.
                        .lUserOptionsMasterID = TestList.First.lUserOptionsMasterID

                    Else

                        .lUserOptionsMasterID = objtblUserOptionsMaster.lUserOptionsMasterID

                    End If

                    .lUserOptionsDetailID = intNextID
                    .lOCID = pobjRequest_CompanyMaintenanceOptions_Save.CompanyID
                    ' As on the master row, zero location and role IDs keep the detail row
                    ' company-wide.
                    .lOLID = 0
                    .lORID = 0
                    .szValue = UserOption.Value
                    .lUserOptionsTypeID = UserOption.UserOptionsTypeID
                    .bytOptionEnabled = If(UserOption.Enabled = False, 0, 1)

                    .szInsertID = pobjLogic_VerifyAuthentication.strLoginID
                    .szLastUpdateID = pobjLogic_VerifyAuthentication.strLoginID

                    .dtInsertDate = Now.ToUniversalTime
                    .dtLastUpdateDate = Now.ToUniversalTime

                    .iConcurrencyID = 1

                End With

                objUserOptionsDetail_DCDataContext.tblUserOptionsDetail_Alls.InsertOnSubmit(objtblUserOptionsDetail)
                ' Each insert is submitted inside the loop, so a later option of the same type in
                ' this request would find this row through the view and take the update path.
                objUserOptionsDetail_DCDataContext.SubmitChanges()

            End If

            If UserOption.UserOptionsTypeID = 73 Then
                'Update Special Rules
                Dim objLogic_CompanySpecialRules As Logic_CompanySpecialRules
                Dim objRequest_CompanySpecialRules_Save As Request_CompanySpecialRules_Save
                Dim objSpecialRule As Model_CompanySpecialRule

                objLogic_CompanySpecialRules = New Logic_CompanySpecialRules(mstrConnectionString, pobjLogic_VerifyAuthentication)

                objRequest_CompanySpecialRules_Save = New Request_CompanySpecialRules_Save
                objRequest_CompanySpecialRules_Save.CompanyID = pobjRequest_CompanyMaintenanceOptions_Save.CompanyID
                objRequest_CompanySpecialRules_Save.Col_CompanySpecialRules = New ObservableCollection(Of Model_CompanySpecialRule)

                objSpecialRule = New Model_CompanySpecialRule

                objSpecialRule.SpecialRuleTypeID = 6
                objSpecialRule.Enabled = UserOption.Enabled


            End If


        Next

        'Default Success Status
        With objResult_CompanyMaintenanceOptions_Save
            ' StatusCode 1 is set only after every submitted option has been written.
            .StatusCode = 1
            .StatusMessage = "Success"
        End With

        Return objResult_CompanyMaintenanceOptions_Save
    End Function

End Class

''' <summary>
''' Carries one option, both in load results and in save requests. Each property is a DataMember, so
''' all four values take part in serialization.
''' </summary>
<DataContract()>
Public Class Model_UserOptionsCompany

    Private intUserOptionsTypeID As Integer
    Private strUserOptionsTypeName As String
    Private boolEnabled As Boolean
    ''' <summary>
    ''' Value is written to szValue on save, but the load path never sets it.
    ''' </summary>
    Private strValue As String

    <DataMember()>
    Public Property UserOptionsTypeID() As Integer
        Get
            Return Me.intUserOptionsTypeID
        End Get
        Set(ByVal value As Integer)
            Me.intUserOptionsTypeID = value
        End Set
    End Property

    <DataMember()>
    Public Property UserOptionsTypeName() As String
        Get
            Return Me.strUserOptionsTypeName
        End Get
        Set(ByVal value As String)
            Me.strUserOptionsTypeName = value
        End Set
    End Property

    <DataMember()>
    Public Property Enabled() As Boolean
        Get
            Return Me.boolEnabled
        End Get
        Set(ByVal value As Boolean)
            Me.boolEnabled = value
        End Set
    End Property

    <DataMember()>
    Public Property Value() As String
        Get
            Return Me.strValue
        End Get
        Set(ByVal value As String)
            Me.strValue = value
        End Set
    End Property


End Class
