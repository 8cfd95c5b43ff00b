' Loads, saves and deletes per-user access restrictions of two kinds, date-range time restrictions
' and IP restrictions, for the company held in the injected authentication-token object. Each
' public fn_UAR_ method wraps a private worker in a Try block, so failures come back to the caller
' as a result object rather than an exception: StatusCode 1 on success, 0 when a delete finds no
' row, and 999 with the exception text when a step throws, which is also written to the event log.
' Save and delete pick the time or IP worker from a request field, write through LINQ to SQL data
' contexts built from the stored connection string, then re-query the matching view so the result
' carries the company's refreshed list. Load gathers the lookup lists a restriction editor needs
' and puts an ID-0 entry first in each.
Imports System.Collections.ObjectModel
Imports Common

Public Class Logic_UserAccessRestrictions
    ''' <summary>
    ''' Connection string for every data context the workers create; each call builds new contexts
    ''' instead of keeping one on the instance.
    ''' </summary>
    Dim mstrConnectionString As String
    ''' <summary>
    ''' Supplies intCompanyID, intLocationID and strLoginID; the company-specific queries filter on
    ''' intCompanyID, and inserts take company, location and login from here rather than from the
    ''' request.
    ''' </summary>
    Dim mobjLogic_VerifyAuthenticationToken As Logic_VerifyAuthenticationToken

    Public Sub New(ByVal pstrConnectionString As String, ByVal pobjLogic_VerifyAuthenticationToken As Logic_VerifyAuthenticationToken)
        mstrConnectionString = pstrConnectionString
        mobjLogic_VerifyAuthenticationToken = pobjLogic_VerifyAuthenticationToken
    End Sub

    ''' <summary>
    ''' Returns everything the restriction screen needs in one result; on any exception the result
    ''' carries StatusCode 999 and the error is logged.
    ''' </summary>
    Public Function fn_UAR_Load(ByVal pobjRequest_UserAccessRestrictions_Load As Request_UserAccessRestrictions_Load) As Result_UserAccessRestrictions_Load
        Dim lobjResult_UserAccessRestrictions_Load As New Result_UserAccessRestrictions_Load
        Try
            ' If the worker throws, this assignment never completes, so the catch writes 999 onto
            ' the empty result created above and the caller receives no lists at all.
            lobjResult_UserAccessRestrictions_Load = fn_LoadUserAccessRestrictions(pobjRequest_UserAccessRestrictions_Load)
        Catch ex As Exception
            With lobjResult_UserAccessRestrictions_Load
                .StatusCode = 999
                ' ex.ToString includes the exception type, message and stack trace, so the full
                ' trace goes back to the caller as well as to the event log.
                .StatusMessage = ex.ToString
            End With
            'log error
            HelperLibrary.Helper_EventLogger.CreateErrorLogEntry(Me.GetType.FullName, _
                                                            System.Reflection.MethodInfo.GetCurrentMethod().Name, _
                                                            "Logic_UserAccessRestrictions_Load", _
                                                            ex.StackTrace.ToString, _
                                                            ex.Message.ToString, _
                                                            EventLogEntryType.Error)
        End Try

        Return lobjResult_UserAccessRestrictions_Load
    End Function

    Public Function fn_UAR_Save(ByVal pobjRequest_UserAccessRestriction_Save As Request_UserAccessRestriction_Save) As Result_UserAccessRestriction_Save
        Dim lobjResult_User_Save As New Result_UserAccessRestriction_Save
        Try
            ' False routes to the time-restriction insert and True to the IP insert; each worker
            ' reads only the request fields for its own kind.
            If pobjRequest_UserAccessRestriction_Save.IsIPRestriction = False Then

                lobjResult_User_Save = fn_SaveUserAccessRestriction(pobjRequest_UserAccessRestriction_Save)
            Else
                lobjResult_User_Save = fn_SaveUserIPRestriction(pobjRequest_UserAccessRestriction_Save)

            End If
        Catch ex As Exception
            With lobjResult_User_Save
                .StatusCode = 999
                .StatusMessage = ex.ToString
            End With
            'log error
            HelperLibrary.Helper_EventLogger.CreateErrorLogEntry(Me.GetType.FullName, _
                                                            System.Reflection.MethodInfo.GetCurrentMethod().Name, _
                                                            "Logic_UserAccessRestrictions_Save", _
                                                            ex.StackTrace.ToString, _
                                                            ex.Message.ToString, _
                                                            EventLogEntryType.Error)
        End Try

        Return lobjResult_User_Save
    End Function

    Public Function fn_UAR_Delete(ByVal pobjRequest_UserAccessRestriction_Delete As Request_UserAccessRestriction_Delete) As Result_UserAccessRestriction_Delete
        Dim lobjResult_User_Delete As New Result_UserAccessRestriction_Delete
        Try
            ' A set time-restriction ID (for an Integer ID, any value but 0) selects the
            ' time-restriction delete; otherwise the IP delete runs and uses UserIPRestrictionID
            ' instead.
            If pobjRequest_UserAccessRestriction_Delete.UserAccessRestrictionID <> Nothing Then

                lobjResult_User_Delete = fn_DeleteUserAccessRestriction(pobjRequest_UserAccessRestriction_Delete)
            Else
                lobjResult_User_Delete = fn_DeleteUserIPRestriction(pobjRequest_UserAccessRestriction_Delete)
            End If

        Catch ex As Exception
            With lobjResult_User_Delete
                .StatusCode = 999
                .StatusMessage = ex.ToString
            End With
            'log error
            HelperLibrary.Helper_EventLogger.CreateErrorLogEntry(Me.GetType.FullName, _
                                                            System.Reflection.MethodInfo.GetCurrentMethod().Name, _
                                                            "Logic_UserAccessRestrictions_Delete", _
                                                            ex.StackTrace.ToString, _
                                                            ex.Message.ToString, _
                                                            EventLogEntryType.Error)
        End Try

        Return lobjResult_User_Delete
    End Function
    ''' <summary>
    ''' Runs one query per lookup list, each executed immediately by ToList, then prepends the
    ''' placeholder entries; the placeholders are inserted after sorting so they stay at index 0
    ''' whatever the names are.
    ''' </summary>
    Private Function fn_LoadUserAccessRestrictions(ByVal pobjRequest_UserAccessRestrictions_Load As Request_UserAccessRestrictions_Load) As Result_UserAccessRestrictions_Load
        Dim lobjDB_Users As New Users_DCDataContext(mstrConnectionString)
        Dim lobjDB_Company As New Company_DCDataContext(mstrConnectionString)
        Dim lobjDB_Feat_Modules As New Feat_Modules_DCDataContext(mstrConnectionString)
        Dim lobjResult_UserAccessRestrictions_Load As New Result_UserAccessRestrictions_Load
        Dim lobjDB_ValidUserType As New ValidUserType_DCDataContext(mstrConnectionString)
        Dim lobjDB_ValidAssignmentType As New ValidAssignmentTypeDataContext(mstrConnectionString)
        Dim lobjDB_ViewUserIPRestrictions As New ViewUserIPRestrictions_DCDataContext(mstrConnectionString)
        Dim lobjDB_ViewUserTimeRestrictions As New ViewUserTimeRestrictions_DCDataContext(mstrConnectionString)

        With lobjResult_UserAccessRestrictions_Load
            ' IP restriction rows for the caller's company only, in whatever order the view
            ' returns them.
            .Col_UserIPRestrictions = New ObservableCollection(Of ViewUserIPRestriction_List)((From Restriction In lobjDB_ViewUserIPRestrictions.ViewUserIPRestriction_Lists
                                                                                                   Where Restriction.lOCID = mobjLogic_VerifyAuthenticationToken.intCompanyID
                                                                                                   Select Restriction).ToList)

            ' Time restriction rows for the caller's company, unsorted, the same query the save
            ' and delete workers use to refresh their results.
            .Col_UserAccessRestrictions = New ObservableCollection(Of ViewUserTimeRestriction_All)((From Restriction In lobjDB_ViewUserTimeRestrictions.ViewUserTimeRestriction_Alls
                                                                                                   Where Restriction.lOCID = mobjLogic_VerifyAuthenticationToken.intCompanyID
                                                                                                   Select Restriction).ToList)
            ' Keeps users of this company whose bytUserDisabled is 0 or null, so a user with any
            ' other value there never appears in the list; sorted by full name.
            .Col_Users = New ObservableCollection(Of tblUsers_ListBox)((From Users In lobjDB_Users.tblUsers_ListBoxes
                                                                      Where (Users.lCompanyID = mobjLogic_VerifyAuthenticationToken.intCompanyID) And (Users.bytUserDisabled = 0 Or Users.bytUserDisabled Is Nothing)
                                                                      Order By Users.szFullName).ToList)

            ' User types are not filtered by company; every row in the view is returned.
            .Col_UserTypes = New ObservableCollection(Of tblValidUserType_ListBox)((From UserType In lobjDB_ValidUserType.tblValidUserType_ListBoxes
                                                               Select UserType).ToList)

            ' Only companies with lCompanyTypeID 2 under the caller's company, ordered by name.
            .Col_Companies = New ObservableCollection(Of tblCompany_ListBox)((From Company In lobjDB_Company.tblCompany_ListBoxes
                                                                      Where (Company.lCompanyTypeID = 2) And (Company.lOCID = mobjLogic_VerifyAuthenticationToken.intCompanyID)
                                                                      Order By Company.szCompanyName).ToList)

            ' Limits the module list to IDs 1 and 2; the Contains call on the local array becomes
            ' an IN test in the generated SQL.
            Dim lintModuleIDs() As Integer = {1, 2}
            .Col_Modules = New ObservableCollection(Of tblModule_All)((From ModuleApp In lobjDB_Feat_Modules.tblModule_Alls
                                                                   Where lintModuleIDs.Contains(ModuleApp.lModuleID)
                                                                   Select ModuleApp).ToList)

            .Col_RestrictionTypes = New ObservableCollection(Of Model_Validation)
            ' Builds one entry per enum member, with the member's integer value as the ID and the
            ' text from fn_HSF_GetEnumDescription, in the order Enum.GetValues returns them.
            For Each RestrictionType As Object In [Enum].GetValues(GetType(Enums_SoltaZo.UserAccessRestrictionType))
                Dim lobjValidation As New Model_Validation
                lobjValidation.ValidationID = CInt(RestrictionType)
                lobjValidation.ValidationDescription = Helper_SharedFunctions.fn_HSF_GetEnumDescription(CType(RestrictionType, [Enum]))
                .Col_RestrictionTypes.Add(lobjValidation)
            Next

            .Col_IPRestrictionTypes = New ObservableCollection(Of Model_Validation)
            ' Same conversion as above for the IP restriction type enum, so the IDs here match
            ' what fn_SaveUserIPRestriction later stores with CByte.
            For Each RestrictionType As Object In [Enum].GetValues(GetType(Enums_SoltaZo.IPRestrictionType))
                Dim lobjValidation As New Model_Validation
                lobjValidation.ValidationID = CInt(RestrictionType)
                lobjValidation.ValidationDescription = Helper_SharedFunctions.fn_HSF_GetEnumDescription(CType(RestrictionType, [Enum]))
                .Col_IPRestrictionTypes.Add(lobjValidation)
            Next

            ' The query is passed straight to the collection constructor, which enumerates it
            ' once; no company filter and no ordering are applied.
            .Col_AssignmentTypes = New ObservableCollection(Of tblValidAssignmentType_ListBox)(From AssignmentType In lobjDB_ValidAssignmentType.tblValidAssignmentType_ListBoxes
                                                               Select AssignmentType)

            'add 'All' item
            Dim lobjUsers_All As New tblUsers_ListBox
            With lobjUsers_All
                .lUsersID = 0
                .lUserTypeID = 0
                .szFullName = "All Users"
            End With
            ' ID 0 marks the "All Users" choice; a save sent with this entry selected stores
            ' UsersID 0.
            .Col_Users.Insert(0, lobjUsers_All)

            'add 'All' item
            Dim lobjUserTypes_All As New tblValidUserType_ListBox
            With lobjUserTypes_All
                .lUserTypeID = 0
                .szUserTypeName = "All User Types"
                .iSequence = 0
            End With
            ' Inserted at index 0 so the "All User Types" entry precedes the rows from the view.
            .Col_UserTypes.Insert(0, lobjUserTypes_All)

            'add 'All' item
            Dim lobjCompanies_All As New tblCompany_ListBox
            With lobjCompanies_All
                .lCompanyID = 0
                .lCompanyTypeID = 0
                .szCompanyName = "All Clients"
            End With
            ' Same index-0 placement for "All Clients", so it sits above the name-sorted
            ' companies.
            .Col_Companies.Insert(0, lobjCompanies_All)

            'add 'All' item
            Dim lobjModule_All As New tblModule_All
            lobjModule_All.lModuleID = 0
            lobjModule_All.szText = "Both"
            lobjModule_All.iSequence = 0
            ' Module ID 0 is shown as "Both", covering the two modules kept by the filter above.
            .Col_Modules.Insert(0, lobjModule_All)

            'add 'All' item
            Dim lobjValidation_All As New Model_Validation
            With lobjValidation_All
                .ValidationID = 0
                .ValidationDescription = "Select a type"
            End With
            ' One Model_Validation instance is inserted into both type lists, so a change to its
            ' properties through either list shows in the other.
            .Col_RestrictionTypes.Insert(0, lobjValidation_All)
            .Col_IPRestrictionTypes.Insert(0, lobjValidation_All)


            'add 'All' item
            Dim lobjAssignmentTypes_All As New tblValidAssignmentType_ListBox
            With lobjAssignmentTypes_All
                .lAssignmentTypeID = 0
                .szAssignmentTypeName = "All"
                .iSequence = 0
            End With
            .Col_AssignmentTypes.Insert(0, lobjAssignmentTypes_All)

            ' Status 1 is set only after every list is built; an exception earlier leaves the
            ' caller's 999 path in charge.
            .StatusCode = 1
            .StatusMessage = "Success"
        End With
        Return lobjResult_UserAccessRestrictions_Load
    End Function

    ''' <summary>
    ''' Inserts one time-restriction row built from the request and returns the company's full
    ''' time-restriction list, including the new row.
    ''' </summary>
    Private Function fn_SaveUserAccessRestriction(ByVal pobjRequest_UserAccessRestriction_Save As Request_UserAccessRestriction_Save) As Result_UserAccessRestriction_Save
        'This function saves User Time Restriction.
        Dim lobjResult_UserAccessRestriction_Save As New Result_UserAccessRestriction_Save
        Dim lobjDB_UserTimeRestrictions_All As tblUserTimeRestrictions_All
        Dim lobjDB_UserTimeRestrictions As New UserTimeRestriction_DCDataContext(mstrConnectionString)
        Dim lobjResults_UserTimeRestrictions As IQueryable(Of ViewUserTimeRestriction_All)
        Dim lobjDB_ViewUserTimeRestrictions As New ViewUserTimeRestrictions_DCDataContext(mstrConnectionString)

        lobjDB_UserTimeRestrictions_All = New tblUserTimeRestrictions_All
        With lobjDB_UserTimeRestrictions_All
            .lOCID = mobjLogic_VerifyAuthenticationToken.intCompanyID
            .lOLID = mobjLogic_VerifyAuthenticationToken.intLocationID
            .lUserID = pobjRequest_UserAccessRestriction_Save.UsersID
            .lUserTypeID = pobjRequest_UserAccessRestriction_Save.UserTypeID
            .lClientID = pobjRequest_UserAccessRestriction_Save.ClientID
            .lSystemID = pobjRequest_UserAccessRestriction_Save.ModuleID
            ' CDate throws if StartDate or EndDate cannot be converted, which ends the save before
            ' anything is written and surfaces as status 999.
            .dtStartDate = CDate(pobjRequest_UserAccessRestriction_Save.StartDate)
            .dtEndDate = CDate(pobjRequest_UserAccessRestriction_Save.EndDate)
            .lRestrictionTypeID = pobjRequest_UserAccessRestriction_Save.RestrictionTypeID
            .lAssignmentTypeID = pobjRequest_UserAccessRestriction_Save.AssignmentTypeID
            .lTimezoneID = pobjRequest_UserAccessRestriction_Save.TimezoneID
            ' Rows saved here carry day-of-week 0 and null start and end times, so they describe a
            ' date range only.
            .lDayofWeek = 0
            .tStartTime = Nothing
            .tEndTime = Nothing

            'All system related fields should be updated to match server when stored to Db table
            .dtInsertDate = Now.ToUniversalTime
            .dtLastSyncDate = Now.ToUniversalTime
            .dtLastUpdateDate = Now.ToUniversalTime
            .szInsertID = mobjLogic_VerifyAuthenticationToken.strLoginID
            .szLastUpdateID = mobjLogic_VerifyAuthenticationToken.strLoginID
            ' New rows start at concurrency value 1.
            .iConcurrencyID = 1
        End With
        lobjDB_UserTimeRestrictions.tblUserTimeRestrictions_Alls.InsertOnSubmit(lobjDB_UserTimeRestrictions_All)
        ' The row is committed before the view query below, so the separate view context sees it
        ' in the returned list; if SubmitChanges throws, no list is built.
        lobjDB_UserTimeRestrictions.SubmitChanges()

        ' The query is deferred and only runs at ToList when the result is filled.
        lobjResults_UserTimeRestrictions = (From Restriction In lobjDB_ViewUserTimeRestrictions.ViewUserTimeRestriction_Alls
                                            Where Restriction.lOCID = mobjLogic_VerifyAuthenticationToken.intCompanyID
                                            Select Restriction)

        With lobjResult_UserAccessRestriction_Save
            .Col_UserAccessRestrictions = New ObservableCollection(Of ViewUserTimeRestriction_All)(lobjResults_UserTimeRestrictions.ToList)
            .StatusCode = 1
            .StatusMessage = "Success"
        End With

        Return lobjResult_UserAccessRestriction_Save
    End Function

    ''' <summary>
    ''' Inserts one IP restriction row and returns the company's refreshed IP list, in the same
    ''' order of steps as the time-restriction save.
    ''' </summary>
    Private Function fn_SaveUserIPRestriction(ByVal pobjRequest_UserAccessRestriction_Save As Request_UserAccessRestriction_Save) As Result_UserAccessRestriction_Save
        'This function saves User IP Restriction.
        Dim lobjResult_UserAccessRestriction_Save As New Result_UserAccessRestriction_Save
        Dim lobjDB_UserIPRestrictions_All As tblUserIPRestriction_All
        Dim lobjDB_UserIPRestrictions As New UserIPRestrictions_DCDataContext(mstrConnectionString)
        Dim lobjResults_UserIPRestrictions As IQueryable(Of ViewUserIPRestriction_List)
        Dim lobjDB_ViewUserIPRestrictions As New ViewUserIPRestrictions_DCDataContext(mstrConnectionString)

        lobjDB_UserIPRestrictions_All = New tblUserIPRestriction_All
        With lobjDB_UserIPRestrictions_All
            .lOCID = mobjLogic_VerifyAuthenticationToken.intCompanyID
            .lOLID = mobjLogic_VerifyAuthenticationToken.intLocationID
            .lUserID = pobjRequest_UserAccessRestriction_Save.UsersID
            ' Start and end addresses are stored exactly as sent; no format or range check happens
            ' in this worker.
            .szIP = pobjRequest_UserAccessRestriction_Save.StartIPAddress
            .szIPEndRange = pobjRequest_UserAccessRestriction_Save.EndIPAddress
            ' CByte throws an OverflowException for a type ID outside 0 to 255, stopping the save
            ' before insert and producing status 999.
            .byIPRestrictionType = CByte(pobjRequest_UserAccessRestriction_Save.IPRestrictionTypeID)

            'All system related fields should be updated to match server when stored to Db table
            .dtInsertDate = Now.ToUniversalTime
            .dtLastSyncDate = Now.ToUniversalTime
            .dtLastUpdateDate = Now.ToUniversalTime
            .szInsertID = mobjLogic_VerifyAuthenticationToken.strLoginID
            .szLastUpdateID = mobjLogic_VerifyAuthenticationToken.strLoginID
            .iConcurrencyID = 1
        End With
        lobjDB_UserIPRestrictions.tblUserIPRestriction_Alls.InsertOnSubmit(lobjDB_UserIPRestrictions_All)
        ' Committed before the view is read so the new row is part of the list returned below.
        lobjDB_UserIPRestrictions.SubmitChanges()

        lobjResults_UserIPRestrictions = (From Restriction In lobjDB_ViewUserIPRestrictions.ViewUserIPRestriction_Lists
                                            Where Restriction.lOCID = mobjLogic_VerifyAuthenticationToken.intCompanyID
                                            Select Restriction)

        With lobjResult_UserAccessRestriction_Save
            .Col_UserIPRestrictions = New ObservableCollection(Of ViewUserIPRestriction_List)(lobjResults_UserIPRestrictions.ToList)
            .StatusCode = 1
            .StatusMessage = "Success"
        End With

        Return lobjResult_UserAccessRestriction_Save
    End Function

    ''' <summary>
    ''' Deletes a time restriction only when its ID belongs to the caller's company, then returns
    ''' the refreshed company list.
    ''' </summary>
    Private Function fn_DeleteUserAccessRestriction(ByVal pobjRequest_UserAccessRestriction_Delete As Request_UserAccessRestriction_Delete) As Result_UserAccessRestriction_Delete
        'This function Deletes User Time Restriction.
        Dim lobjResult_UserAccessRestriction_Delete As New Result_UserAccessRestriction_Delete
        Dim lobjDB_UserTimeRestrictions_All As tblUserTimeRestrictions_All
        Dim lobjDB_UserTimeRestrictions As New UserTimeRestriction_DCDataContext(mstrConnectionString)
        Dim lobjResults_UserTimeRestrictions As IQueryable(Of ViewUserTimeRestriction_All)
        Dim lobjDB_ViewUserTimeRestrictions As New ViewUserTimeRestrictions_DCDataContext(mstrConnectionString)

        ' Matching on both the ID and lOCID means an ID from another company finds nothing,
        ' exactly like an ID that does not exist.
        lobjDB_UserTimeRestrictions_All = (From UserRestriction In lobjDB_UserTimeRestrictions.tblUserTimeRestrictions_Alls
                                    Where (UserRestriction.lUserTimeRestrictionID = pobjRequest_UserAccessRestriction_Delete.UserAccessRestrictionID) And (UserRestriction.lOCID = mobjLogic_VerifyAuthenticationToken.intCompanyID)
                                    Select UserRestriction).FirstOrDefault
        If Not lobjDB_UserTimeRestrictions_All Is Nothing Then
            lobjDB_UserTimeRestrictions.tblUserTimeRestrictions_Alls.DeleteOnSubmit(lobjDB_UserTimeRestrictions_All)
            lobjDB_UserTimeRestrictions.SubmitChanges()
        Else
            ' Not found returns status 0 with the collection left unset, and the refresh query
            ' below is skipped.
            With lobjResult_UserAccessRestriction_Delete
                .StatusCode = 0
                .StatusMessage = "Failed to locate the User Access Restriction record."
            End With
            Return lobjResult_UserAccessRestriction_Delete
        End If

        ' Re-read after the delete has been committed, so the removed row is absent from the
        ' returned list.
        lobjResults_UserTimeRestrictions = (From Restriction In lobjDB_ViewUserTimeRestrictions.ViewUserTimeRestriction_Alls
                                            Where Restriction.lOCID = mobjLogic_VerifyAuthenticationToken.intCompanyID
                                            Select Restriction)

        With lobjResult_UserAccessRestriction_Delete
            .Col_UserAccessRestrictions = New ObservableCollection(Of ViewUserTimeRestriction_All)(lobjResults_UserTimeRestrictions.ToList)
            .StatusCode = 1
            .StatusMessage = "Success"
        End With

        Return lobjResult_UserAccessRestriction_Delete
    End Function


    ''' <summary>
    ''' Deletes an IP restriction, matching the request's UserIPRestrictionID to lIPRestrictID
    ''' within the caller's company.
    ''' </summary>
    Private Function fn_DeleteUserIPRestriction(ByVal pobjRequest_UserAccessRestriction_Delete As Request_UserAccessRestriction_Delete) As Result_UserAccessRestriction_Delete
        'This function Deletes User IP Restriction.
        Dim lobjResult_UserIPRestriction_Delete As New Result_UserAccessRestriction_Delete
        Dim lobjDB_UserIPRestrictions_All As tblUserIPRestriction_All
        Dim lobjDB_UserIPRestrictions As New UserIPRestrictions_DCDataContext(mstrConnectionString)
        Dim lobjResults_UserIPRestrictions As IQueryable(Of ViewUserIPRestriction_List)
        Dim lobjDB_ViewUserIPRestrictions As New ViewUserIPRestrictions_DCDataContext(mstrConnectionString)

        lobjDB_UserIPRestrictions_All = (From IPRestriction In lobjDB_UserIPRestrictions.tblUserIPRestriction_Alls
                                    Where (IPRestriction.lIPRestrictID = pobjRequest_UserAccessRestriction_Delete.UserIPRestrictionID) And (IPRestriction.lOCID = mobjLogic_VerifyAuthenticationToken.intCompanyID)
                                    Select IPRestriction).FirstOrDefault
        ' FirstOrDefault gives Nothing when no row matches, which takes the status 0 branch
        ' instead of deleting.
        If Not lobjDB_UserIPRestrictions_All Is Nothing Then
            lobjDB_UserIPRestrictions.tblUserIPRestriction_Alls.DeleteOnSubmit(lobjDB_UserIPRestrictions_All)
            lobjDB_UserIPRestrictions.SubmitChanges()
        Else
            With lobjResult_UserIPRestriction_Delete
                .StatusCode = 0
                .StatusMessage = "Failed to locate the IP Restriction record."
            End With
            Return lobjResult_UserIPRestriction_Delete
        End If

        ' Runs only after a successful delete; the list reflects the committed removal.
        lobjResults_UserIPRestrictions = (From Restriction In lobjDB_ViewUserIPRestrictions.ViewUserIPRestriction_Lists
                                            Where Restriction.lOCID = mobjLogic_VerifyAuthenticationToken.intCompanyID
                                            Select Restriction)

        With lobjResult_UserIPRestriction_Delete
            .Col_UserIPRestrictions = New ObservableCollection(Of ViewUserIPRestriction_List)(lobjResults_UserIPRestrictions.ToList)
            .StatusCode = 1
            .StatusMessage = "Success"
        End With

        Return lobjResult_UserIPRestriction_Delete
    End Function
End Class
