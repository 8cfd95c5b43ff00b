Imports System.Collections.ObjectModel
Imports HelperLibrary

Partial Public Class Logic_UserSettings

#Region "Variables"
    ''' <summary>
    ''' Connection string handed to every data context this class creates; each public call opens
    ''' its own contexts with it rather than sharing one across calls.
    ''' </summary>
    Protected mstrConnectionString As String
    ''' <summary>
    ''' Supplies the caller's user, company, location and login IDs. It stays Nothing when the
    ''' one-argument constructor is used. Only fn_Load checks for that; every other path reads it
    ''' directly, so it throws there, and the public wrappers catch that as status 999.
    ''' </summary>
    Protected mobjLogic_VerifyAuthenticationToken As Logic_VerifyAuthenticationToken
#End Region

#Region "New"

    ''' <summary>
    ''' Builds the logic without an authentication token, so only fn_Load can run to completion: it
    ''' then needs an explicit user ID and skips the company-membership check.
    ''' </summary>
    Public Sub New(ByVal pstrConnectionString As String)
        mstrConnectionString = pstrConnectionString
    End Sub

    ''' <summary>
    ''' Builds the logic with a token, which the save, reset and default-only load paths need for
    ''' company, location, user and login IDs.
    ''' </summary>
    Public Sub New(ByVal pobjLogic_VerifyAuthenticationToken As Logic_VerifyAuthenticationToken, ByVal pstrConnectionString As String)
        mstrConnectionString = pstrConnectionString
        mobjLogic_VerifyAuthenticationToken = pobjLogic_VerifyAuthenticationToken
    End Sub

#End Region

#Region "fn_UserSettings"
    ''' <summary>
    ''' Chooses between two load paths. With LoadDefaultOnly set, the result comes from
    ''' fn_LoadDefaults(True) only when the requested CompanyID equals the token's company. Any
    ''' other company gets an empty result with ShowUserSettings False and status 1. Without the
    ''' flag, fn_Load builds the full per-user view from UsersID.
    ''' </summary>
    Public Function fn_US_Load(ByVal pobjRequest_UserSettings_Load As Request_UserSettings_Load) As Result_UserSettings_Load
        Dim objResults_UserSettings_Load As New Result_UserSettings_Load

        Try
            If pobjRequest_UserSettings_Load.LoadDefaultOnly = True Then
                If pobjRequest_UserSettings_Load.CompanyID = mobjLogic_VerifyAuthenticationToken.intCompanyID Then
                    objResults_UserSettings_Load = fn_LoadDefaults(True)
                Else
                    ' A company mismatch still reports success (1, "Success"). Callers must read
                    ' ShowUserSettings, not StatusCode, to know whether any settings came back.
                    With objResults_UserSettings_Load
                        .ShowUserSettings = False
                        .StatusCode = 1
                        .StatusMessage = "Success"
                    End With
                End If
            Else
                objResults_UserSettings_Load = fn_Load(pobjRequest_UserSettings_Load.UsersID)
            End If
        Catch ex As Exception
            ' Status 999 carries the full exception text, stack included, back to the caller.
            ' Because the result variable is only replaced when the inner call returns, a failure
            ' always lands on the locally created result object.
            objResults_UserSettings_Load.StatusCode = 999
            objResults_UserSettings_Load.StatusMessage = ex.ToString()
            Helper_EventLogger.CreateErrorLogEntry(Me.GetType().FullName, System.Reflection.MethodBase.GetCurrentMethod().Name, "Logic_UserSettings_Load", ex.StackTrace.ToString(), ex.Message.ToString(), EventLogEntryType.Error)
        End Try

        Return objResults_UserSettings_Load
    End Function

    ''' <summary>
    ''' Saves one setting group for one user through fn_SaveUserSettings. The wrapper turns any
    ''' exception into status 999 and writes an error log entry.
    ''' </summary>
    Public Function fn_US_Save(ByVal pobjRequest_UserSettings_Save As Request_UserSettings_Save) As Result_UserSettings_Save
        Dim objResult_UserSettings_Save As New Result_UserSettings_Save
        Try
            objResult_UserSettings_Save = fn_SaveUserSettings(pobjRequest_UserSettings_Save)
        Catch ex As Exception
            objResult_UserSettings_Save.StatusCode = 999
            objResult_UserSettings_Save.StatusMessage = ex.ToString()
            Helper_EventLogger.CreateErrorLogEntry(Me.GetType().FullName, System.Reflection.MethodBase.GetCurrentMethod().Name, "Logic User Settings", ex.StackTrace.ToString(), ex.Message.ToString(), EventLogEntryType.Error)
        End Try
        Return objResult_UserSettings_Save
    End Function

    ''' <summary>
    ''' Applies one set of settings to a group of users in the token's company through
    ''' fn_SaveGlobalSettings. Failures become status 999 and are logged.
    ''' </summary>
    Public Function fn_US_SaveCompanySettings(ByVal pobjRequest_UserSettingsCompany_Save As Request_UserSettingsCompany_Save) As Result_UserSettingsCompany_Save
        Dim objResults_UserSettings_Save As New Result_UserSettingsCompany_Save
        Try
            objResults_UserSettings_Save = fn_SaveGlobalSettings(pobjRequest_UserSettingsCompany_Save)
        Catch ex As Exception
            objResults_UserSettings_Save.StatusCode = 999
            objResults_UserSettings_Save.StatusMessage = ex.ToString()
            Helper_EventLogger.CreateErrorLogEntry(Me.GetType().FullName, System.Reflection.MethodBase.GetCurrentMethod().Name, "Logic User Settings", ex.StackTrace.ToString(), ex.Message.ToString(), EventLogEntryType.Error)
        End Try
        Return objResults_UserSettings_Save
    End Function

    ''' <summary>
    ''' DeleteAll removes every settings row in the token's company and ignores UserID. Otherwise
    ''' only the given user's rows are disabled (kept, not deleted) and default option lists are
    ''' returned.
    ''' </summary>
    Public Function fn_US_Reset(ByVal pobjRequest_UserSettings_Reset As Request_UserSettings_Reset) As Result_UserSettings_Reset
        Dim objResult_UserSettings_Reset As New Result_UserSettings_Reset
        Try
            If pobjRequest_UserSettings_Reset.DeleteAll = True Then
                ' The company ID passed comes from the token, not from the request, so this path
                ' can only clear the caller's own company.
                objResult_UserSettings_Reset = fn_ResetAllUserSettings(mobjLogic_VerifyAuthenticationToken.intCompanyID)
            Else
                objResult_UserSettings_Reset = fn_ResetUserSettings(pobjRequest_UserSettings_Reset.UserID)
            End If

        Catch ex As Exception
            objResult_UserSettings_Reset.StatusCode = 999
            objResult_UserSettings_Reset.StatusMessage = ex.ToString()
            Helper_EventLogger.CreateErrorLogEntry(Me.GetType().FullName, System.Reflection.MethodBase.GetCurrentMethod().Name, "Logic User Settings", ex.StackTrace.ToString(), ex.Message.ToString(), EventLogEntryType.Error)
        End Try
        Return objResult_UserSettings_Reset
    End Function
#End Region

#Region "fn_Load"
    ''' <summary>
    ''' Builds the settings screen for one user from three sources: the valid master list, the valid
    ''' child (option) list and that user's stored rows. It returns option lists per master setting,
    ''' the user's current choices, and the assignment-detail checkboxes. Status 16 is returned only
    ''' when no user ID is given and no token exists.
    ''' </summary>
    Protected Friend Function fn_Load(ByVal pintUserID As Integer) As Result_UserSettings_Load

        Dim objResults_UserSettings_Load As New Result_UserSettings_Load
        ' User ID 0 means "the caller". With a token it resolves to the token's user; without one
        ' there is nobody to load, so the method stops with status 16.
        If pintUserID = 0 Then
            If mobjLogic_VerifyAuthenticationToken Is Nothing Then
                With objResults_UserSettings_Load
                    .StatusCode = 16
                    .StatusMessage = "You must specify a user."
                End With
                Return objResults_UserSettings_Load
            Else
                pintUserID = mobjLogic_VerifyAuthenticationToken.intUserID
            End If
        Else
            ' Only an explicit user ID turns on the reset prompt. A caller loading their own
            ' settings through ID 0 never gets ShowResetOptions.
            objResults_UserSettings_Load.ResetOptionsMessage = "This will reset all options for this user. This cannot be undone! Would you like to continue?"
            objResults_UserSettings_Load.ShowResetOptions = True
        End If

        Dim objRCSettings_DCDataContext As New RCSettings_DCDataContext(mstrConnectionString)
        Dim objValidMasterSettings_DCDataContext As New ValidMasterSettings_DCDataContext(mstrConnectionString)
        Dim objValidChildSettings_DCDataContext As New ValidChildSettings_DCDataContext(mstrConnectionString)

        ' The master list is read here but does not feed any of the result collections below.
        Dim obctblValidMasterSettings_List As New ObservableCollection(Of tblValidMasterSetting_List)((From Master In objValidMasterSettings_DCDataContext.tblValidMasterSetting_Lists Select Master).ToList)
        Dim obctblValidChildSettings_List As New ObservableCollection(Of tblValidChildSetting_List)((From Child In objValidChildSettings_DCDataContext.tblValidChildSetting_Lists Select Child).ToList)
        ' With no token there is no company to check against, so the user counts as allowed. With
        ' a token, the user must exist in the token's company, or the settings query below yields
        ' nothing.
        Dim blnCompanyUser As Boolean = mobjLogic_VerifyAuthenticationToken Is Nothing OrElse fn_IsCompanyUser(pintUserID)
        ' The flag sits inside the Where clause, so a user outside the company gets an empty
        ' collection rather than an error. For example, user 57 in company 9 with a token for
        ' company 4 gives zero rows, and every option list below falls back to its "not set" form.
        ' The collection constructor enumerates the query once here.
        Dim obctblRCSettings_List As New ObservableCollection(Of tblRCSetting_List)((From Setting In objRCSettings_DCDataContext.tblRCSetting_Lists Where Setting.lUsersID = pintUserID And blnCompanyUser))

        ' Placeholder option with master ID 0 and child ID 0. The window, private update and
        ' private note lists include it only when the user has no enabled choice, by also
        ' selecting master ID 0.
        Dim objtblValidChildSetting_List_Blank As New tblValidChildSetting_List
        With objtblValidChildSetting_List_Blank
            .lChildSettingID = 0
            .lMasterSettingID = 0
            .szChildSetting = "Select an option"
            .szKey = ""
        End With
        ' Inserting at index 0 makes the placeholder the first item of every list that includes
        ' it.
        obctblValidChildSettings_List.Insert(0, objtblValidChildSetting_List_Blank)

        ' Left outer join of every valid child option against the user's rows. It keeps only
        ' master 2 (assignment details), minus child IDs 200 and 207, in iSequence order. Enabled
        ' is 1 only when a user row exists for that child and its bytEnabled is 1. A missing row
        ' or any other byte value gives 0. The placeholder has master 0, so it never appears here.
        objResults_UserSettings_Load.Col_AssignmentDetailOptions = New ObservableCollection(Of Model_AssignmentDetailOptions)((From ChildSetting In obctblValidChildSettings_List
                                                                                                                                 Group Join UserSetting In obctblRCSettings_List On ChildSetting.lChildSettingID Equals UserSetting.lChildSettingID Into Group
                                                                                                                                 From UserSetting In Group.DefaultIfEmpty
                                                                                                                                 Where ChildSetting.lMasterSettingID = 2 And ChildSetting.lChildSettingID <> 207 And ChildSetting.lChildSettingID <> 200
                                                                                                                                 Order By ChildSetting.iSequence
                                                                                                                                 Select New Model_AssignmentDetailOptions With {.AssignmentDetailName = ChildSetting.szChildSetting,
                                                                                                                                 .ChildSettingID = ChildSetting.lChildSettingID, .Enabled = If(UserSetting IsNot Nothing, If(UserSetting.bytEnabled = 1, 1, 0), 0)}).ToList)


        ' Masters 1, 3 and 4 each hold a single choice per user. FirstOrDefault takes the first
        ' matching row and ignores any further ones. Nothing means the user has never saved that
        ' setting.
        Dim objtblRCSetting_List_WindowOptions As tblRCSetting_List = (From x In obctblRCSettings_List Where x.lMasterSettingID = 1).FirstOrDefault
        Dim objtblRCSetting_List_PrivateUpdateOption As tblRCSetting_List = (From x In obctblRCSettings_List Where x.lMasterSettingID = 3).FirstOrDefault
        Dim objtblRCSetting_List_PrivateNoteOption As tblRCSetting_List = (From x In obctblRCSettings_List Where x.lMasterSettingID = 4).FirstOrDefault

        ' When a choice is stored and enabled, the list omits the placeholder and
        ' CurrentWindowOption is set to the saved child ID. When the row is disabled (for example
        ' after fn_ResetUserSettings) or absent, the placeholder is added and no current option is
        ' set.
        If objtblRCSetting_List_WindowOptions IsNot Nothing Then
            If objtblRCSetting_List_WindowOptions.bytEnabled = 1 Then
                objResults_UserSettings_Load.Col_WindowOptions = New ObservableCollection(Of tblValidChildSetting_List)((From ChildSetting In obctblValidChildSettings_List Where ChildSetting.lMasterSettingID = 1).ToList)
                objResults_UserSettings_Load.CurrentWindowOption = objtblRCSetting_List_WindowOptions.lChildSettingID
            Else
                objResults_UserSettings_Load.Col_WindowOptions = New ObservableCollection(Of tblValidChildSetting_List)((From ChildSetting In obctblValidChildSettings_List Where ChildSetting.lMasterSettingID = 1 Or ChildSetting.lMasterSettingID = 0).ToList)
            End If
        Else
            objResults_UserSettings_Load.Col_WindowOptions = New ObservableCollection(Of tblValidChildSetting_List)((From ChildSetting In obctblValidChildSettings_List Where ChildSetting.lMasterSettingID = 1 Or ChildSetting.lMasterSettingID = 0).ToList)
        End If

        ' Same pattern as the window options, for master 3: list without placeholder plus current
        ' option only when an enabled row exists.
        If objtblRCSetting_List_PrivateUpdateOption IsNot Nothing Then
            If objtblRCSetting_List_PrivateUpdateOption.bytEnabled = 1 Then
                objResults_UserSettings_Load.Col_PrivateUpdateOptions = New ObservableCollection(Of tblValidChildSetting_List)((From ChildSetting In obctblValidChildSettings_List Where ChildSetting.lMasterSettingID = 3).ToList)
                objResults_UserSettings_Load.CurrentPrivateUpdateOption = objtblRCSetting_List_PrivateUpdateOption.lChildSettingID
            Else
                objResults_UserSettings_Load.Col_PrivateUpdateOptions = New ObservableCollection(Of tblValidChildSetting_List)((From ChildSetting In obctblValidChildSettings_List Where ChildSetting.lMasterSettingID = 3 Or ChildSetting.lMasterSettingID = 0).ToList)
            End If
        Else
            objResults_UserSettings_Load.Col_PrivateUpdateOptions = New ObservableCollection(Of tblValidChildSetting_List)((From ChildSetting In obctblValidChildSettings_List Where ChildSetting.lMasterSettingID = 3 Or ChildSetting.lMasterSettingID = 0).ToList)
        End If

        ' Same pattern for master 4 (private note options).
        If objtblRCSetting_List_PrivateNoteOption IsNot Nothing Then
            If objtblRCSetting_List_PrivateNoteOption.bytEnabled = 1 Then
                objResults_UserSettings_Load.Col_PrivateNoteOptions = New ObservableCollection(Of tblValidChildSetting_List)((From ChildSetting In obctblValidChildSettings_List Where ChildSetting.lMasterSettingID = 4).ToList)
                objResults_UserSettings_Load.CurrentPrivateNoteOption = objtblRCSetting_List_PrivateNoteOption.lChildSettingID
            Else
                objResults_UserSettings_Load.Col_PrivateNoteOptions = New ObservableCollection(Of tblValidChildSetting_List)((From ChildSetting In obctblValidChildSettings_List Where ChildSetting.lMasterSettingID = 4 Or ChildSetting.lMasterSettingID = 0).ToList)
            End If
        Else
            objResults_UserSettings_Load.Col_PrivateNoteOptions = New ObservableCollection(Of tblValidChildSetting_List)((From ChildSetting In obctblValidChildSettings_List Where ChildSetting.lMasterSettingID = 4 Or ChildSetting.lMasterSettingID = 0).ToList)
        End If

        ' Returns the user's raw stored rows alongside the derived lists; this collection is empty
        ' for a user outside the token's company.
        objResults_UserSettings_Load.Col_UserSettings = obctblRCSettings_List

        With objResults_UserSettings_Load
            .StatusCode = 1
            .StatusMessage = "Success"
        End With

        Return objResults_UserSettings_Load

    End Function

    ''' <summary>
    ''' True when a user with this ID belongs to the token's company. It dereferences the token, so
    ''' callers must only reach it when a token exists; fn_Load guards this with OrElse.
    ''' </summary>
    Private Function fn_IsCompanyUser(ByVal pintUserID As Integer) As Boolean
        Dim objUsers_DCDataContext As New Users_DCDataContext(mstrConnectionString)
        Return (From User In objUsers_DCDataContext.tblUsers_Alls
                Where User.lUsersID = pintUserID And
                      User.lCompanyID = mobjLogic_VerifyAuthenticationToken.intCompanyID).Any()
    End Function
#End Region

#Region "fn_SaveUserSettings"
    ''' <summary>
    ''' Writes one setting group for a target user and commits. Masters 1, 3 and 4 are single-choice
    ''' and upsert one row. Master 2 upserts one row per assignment-detail option. Any other
    ''' MasterSettingID changes nothing and still reports success.
    ''' </summary>
    Private Function fn_SaveUserSettings(ByVal pobjRequest_UserSettings_Save As Request_UserSettings_Save) As Result_UserSettings_Save
        Dim objResult As New Result_UserSettings_Save
        Dim objRCSettings_DCDataContext As New RCSettings_DCDataContext(mstrConnectionString)

        ' The target falls back to the token's own user when the request gives 0 or names a user
        ' outside the token's company. For example, UsersID 57 from another company saves onto the
        ' caller's own settings rather than failing.
        Dim intTargetUserID As Integer = If(pobjRequest_UserSettings_Save.UsersID = 0 OrElse Not fn_IsCompanyUser(pobjRequest_UserSettings_Save.UsersID), mobjLogic_VerifyAuthenticationToken.intUserID, pobjRequest_UserSettings_Save.UsersID)
        Select Case pobjRequest_UserSettings_Save.MasterSettingID
            Case 1, 3, 4
                ' The existing row is matched by user, the token's company and master ID, so each
                ' user has at most one updated row per single-choice master within a company.
                Dim objtblRCSetting_All_Existing As tblRCSetting_All = (From UserSetting In objRCSettings_DCDataContext.tblRCSetting_Alls
                                                                               Where UserSetting.lUsersID = intTargetUserID And
                                                                                     UserSetting.lOCID = mobjLogic_VerifyAuthenticationToken.intCompanyID And
                                                                                     UserSetting.lMasterSettingID = pobjRequest_UserSettings_Save.MasterSettingID).FirstOrDefault
                ' Saving a choice also re-enables a row that a reset had disabled, so it shows as
                ' the current choice again in fn_Load.
                If objtblRCSetting_All_Existing IsNot Nothing Then
                    With objtblRCSetting_All_Existing
                        If .bytEnabled = 0 Then
                            .bytEnabled = 1
                        End If
                        .lChildSettingID = pobjRequest_UserSettings_Save.ChildSettingID
                        .dtLastSyncDate = Now.ToUniversalTime
                        .dtLastUpdateDate = Now.ToUniversalTime
                        .szLastUpdateID = mobjLogic_VerifyAuthenticationToken.strLoginID
                    End With
                Else
                    ' No row yet: a new one is created, enabled, with concurrency ID 1 and
                    ' insert/update stamps from the token's login, in UTC.
                    Dim objtblRCSetting_All As New tblRCSetting_All
                    With objtblRCSetting_All
                        .lOCID = mobjLogic_VerifyAuthenticationToken.intCompanyID
                        .lOLID = mobjLogic_VerifyAuthenticationToken.intLocationID
                        .lMasterSettingID = pobjRequest_UserSettings_Save.MasterSettingID
                        .lChildSettingID = pobjRequest_UserSettings_Save.ChildSettingID
                        .lUsersID = intTargetUserID
                        .dtInsertDate = Now.ToUniversalTime
                        .dtLastSyncDate = Now.ToUniversalTime
                        .dtLastUpdateDate = Now.ToUniversalTime
                        .bytEnabled = 1
                        .szInsertID = mobjLogic_VerifyAuthenticationToken.strLoginID
                        .szLastUpdateID = mobjLogic_VerifyAuthenticationToken.strLoginID
                        .iConcurrencyID = 1
                        .szChildSettings = ""
                    End With
                    objRCSettings_DCDataContext.tblRCSetting_Alls.InsertOnSubmit(objtblRCSetting_All)
                End If
                ' Commits the single upsert before the follow-up query below, so that query sees
                ' the saved row.
                objRCSettings_DCDataContext.SubmitChanges()

                ' Only the window setting (master 1) returns the user's stored rows for that
                ' master in Col_UserSettings. Saves for masters 3 and 4 leave it unset.
                If pobjRequest_UserSettings_Save.MasterSettingID = 1 Then
                    Dim objOtherOptions As IQueryable(Of tblRCSetting_List) = (From UserSetting In objRCSettings_DCDataContext.tblRCSetting_Lists
                                                                               Where UserSetting.lUsersID = intTargetUserID And
                                                                                     UserSetting.lMasterSettingID = pobjRequest_UserSettings_Save.MasterSettingID)
                    objResult.Col_UserSettings = New ObservableCollection(Of tblRCSetting_List)(objOtherOptions.ToList)
                End If

            ' Each assignment-detail option from the request is matched by user, master 2 and
            ' child ID.
            Case 2
                For Each objOtherOption As Model_AssignmentDetailOptions In pobjRequest_UserSettings_Save.Col_AssignmentDetailOptions
                    Dim objtblRCSetting_All_Existing As tblRCSetting_All = (From UserSetting In objRCSettings_DCDataContext.tblRCSetting_Alls
                                                                               Where UserSetting.lUsersID = intTargetUserID And
                                                                                     UserSetting.lMasterSettingID = 2 And
                                                                                     UserSetting.lChildSettingID = objOtherOption.ChildSettingID).FirstOrDefault
                    ' An existing row is flipped to 0 or 1 to follow the request's Enabled value
                    ' rather than being deleted.
                    If objtblRCSetting_All_Existing IsNot Nothing Then
                        With objtblRCSetting_All_Existing
                            .bytEnabled = If(objOtherOption.Enabled = False, 0, 1)
                            .dtLastSyncDate = Now.ToUniversalTime
                            .dtLastUpdateDate = Now.ToUniversalTime
                            .szLastUpdateID = mobjLogic_VerifyAuthenticationToken.strLoginID
                        End With
                    Else
                        ' A disabled option with no existing row creates nothing. Absence and
                        ' bytEnabled 0 both read as "off" in fn_Load's join, so the result is the
                        ' same.
                        If objOtherOption.Enabled = True Then

                            Dim objtblRCSetting_All As New tblRCSetting_All
                            With objtblRCSetting_All
                                .lOCID = mobjLogic_VerifyAuthenticationToken.intCompanyID
                                .lOLID = mobjLogic_VerifyAuthenticationToken.intLocationID
                                .lMasterSettingID = 2
                                .lChildSettingID = objOtherOption.ChildSettingID
                                .lUsersID = intTargetUserID
                                .dtInsertDate = Now.ToUniversalTime
                                .dtLastSyncDate = Now.ToUniversalTime
                                .dtLastUpdateDate = Now.ToUniversalTime
                                .bytEnabled = 1
                                .szInsertID = mobjLogic_VerifyAuthenticationToken.strLoginID
                                .szLastUpdateID = mobjLogic_VerifyAuthenticationToken.strLoginID
                                .iConcurrencyID = 1
                                .szChildSettings = ""
                            End With
                            objRCSettings_DCDataContext.tblRCSetting_Alls.InsertOnSubmit(objtblRCSetting_All)
                        End If

                    End If
                    ' Each option is committed inside the loop. If one fails midway, options
                    ' earlier in the request stay saved while later ones are not applied.
                    objRCSettings_DCDataContext.SubmitChanges()
                Next
        End Select
        With objResult
            .StatusCode = 1
            .StatusMessage = "Success"
        End With

        Return objResult
    End Function
#End Region

#Region "fn_SaveGlobalSettings"
    ''' <summary>
    ''' Replaces all settings rows for a set of users in the token's company with the values in one
    ''' request, in two commits. The first deletes every existing row for those users; the second
    ''' inserts the new rows. A failure between them leaves those users with no stored settings.
    ''' </summary>
    Private Function fn_SaveGlobalSettings(ByVal pobjRequest_UserSettingsCompany_Save As Request_UserSettingsCompany_Save) As Result_UserSettingsCompany_Save
        Dim objResult As New Result_UserSettingsCompany_Save

        Dim objUsers_DCDataContext As New Users_DCDataContext(mstrConnectionString)
        Dim objRCSettings_DCDataContext As New RCSettings_DCDataContext(mstrConnectionString)

        ' The base user set is the token's company, minus logins whose lowercased ID ends with the
        ' fixed suffix in the query. The query stays deferred so the filters below are added
        ' before it runs.
        Dim objOtherOptions As IQueryable(Of tblUsers_All) = From User In objUsers_DCDataContext.tblUsers_Alls
                                                                               Where User.lCompanyID = mobjLogic_VerifyAuthenticationToken.intCompanyID And
                                                                                     (User.szLoginID.ToLower.EndsWith("calmetec") = False)

        Dim intUserID() As Integer

        ' With no single user, Location and UserType narrow the set, and 0 means "any". For
        ' example, LocationID 5 with UserTypeID 0 selects all non-excluded company users at
        ' location 5. A non-zero UsersID picks just that user, still limited by the company and
        ' suffix filters.
        If pobjRequest_UserSettingsCompany_Save.UsersID = 0 Then
            If pobjRequest_UserSettingsCompany_Save.LocationID <> 0 Then
                objOtherOptions = From x In objOtherOptions Where x.lCompanyLocationID = pobjRequest_UserSettingsCompany_Save.LocationID
            End If

            If pobjRequest_UserSettingsCompany_Save.UserTypeID <> 0 Then
                objOtherOptions = From x In objOtherOptions Where x.lUserTypeID = pobjRequest_UserSettingsCompany_Save.UserTypeID
            End If
        Else
            objOtherOptions = From x In objOtherOptions Where x.lUsersID = pobjRequest_UserSettingsCompany_Save.UsersID
        End If

        ' Runs the user query once and keeps the IDs in an array. The array drives both the delete
        ' below (as a Contains filter) and the insert loop. If no users match, nothing is deleted
        ' or inserted, yet success is still returned.
        intUserID = (From x In objOtherOptions Select x.lUsersID).ToArray

        Dim objtblRCSetting_All_Existing As IQueryable(Of tblRCSetting_All) = From Setting In objRCSettings_DCDataContext.tblRCSetting_Alls
                                                                              Where intUserID.Contains(Setting.lUsersID)

        ' Every row of every master for the selected users is removed, not only the masters sent
        ' in this request. A master left at 0 in the request ends up with no row for those users.
        objRCSettings_DCDataContext.tblRCSetting_Alls.DeleteAllOnSubmit(objtblRCSetting_All_Existing)

        objRCSettings_DCDataContext.SubmitChanges()

        ' For each selected user, one row is queued per non-zero single-choice value (masters 1,
        ' 3, 4) and one per enabled assignment detail (master 2). All rows are new, enabled and
        ' stamped with the token's login.
        For Each intCurrentUserID As Integer In intUserID
REM main data change
            If pobjRequest_UserSettingsCompany_Save.WindowSetting <> 0 Then
                Dim objtblRCSetting_All As New tblRCSetting_All
                With objtblRCSetting_All
                    .lOCID = mobjLogic_VerifyAuthenticationToken.intCompanyID
                    .lOLID = mobjLogic_VerifyAuthenticationToken.intLocationID
                    .lMasterSettingID = 1
                    .lChildSettingID = pobjRequest_UserSettingsCompany_Save.WindowSetting
                    .lUsersID = intCurrentUserID
                    .dtInsertDate = Now.ToUniversalTime
                    .dtLastSyncDate = Now.ToUniversalTime
                    .dtLastUpdateDate = Now.ToUniversalTime
                    .bytEnabled = 1
                    .szInsertID = mobjLogic_VerifyAuthenticationToken.strLoginID
                    .szLastUpdateID = mobjLogic_VerifyAuthenticationToken.strLoginID
                    .iConcurrencyID = 1
                    .szChildSettings = ""
                End With
                objRCSettings_DCDataContext.tblRCSetting_Alls.InsertOnSubmit(objtblRCSetting_All)

            End If

            ' Private update choice (master 3), added only when the request carries a non-zero
            ' child ID.
            If pobjRequest_UserSettingsCompany_Save.PrivateUpdate <> 0 Then

                Dim objtblRCSetting_All As New tblRCSetting_All
                With objtblRCSetting_All
                    .lOCID = mobjLogic_VerifyAuthenticationToken.intCompanyID
                    .lOLID = mobjLogic_VerifyAuthenticationToken.intLocationID
                    .lMasterSettingID = 3
                    .lChildSettingID = pobjRequest_UserSettingsCompany_Save.PrivateUpdate
                    .lUsersID = intCurrentUserID
                    .dtInsertDate = Now.ToUniversalTime
                    .dtLastSyncDate = Now.ToUniversalTime
                    .dtLastUpdateDate = Now.ToUniversalTime
                    .bytEnabled = 1
                    .szInsertID = mobjLogic_VerifyAuthenticationToken.strLoginID
                    .szLastUpdateID = mobjLogic_VerifyAuthenticationToken.strLoginID
                    .iConcurrencyID = 1
                    .szChildSettings = ""
                End With
                objRCSettings_DCDataContext.tblRCSetting_Alls.InsertOnSubmit(objtblRCSetting_All)

            End If
            ' Private note choice (master 4), added only when non-zero.
            If pobjRequest_UserSettingsCompany_Save.PrivateNote <> 0 Then

                Dim objtblRCSetting_All As New tblRCSetting_All
                With objtblRCSetting_All
                    .lOCID = mobjLogic_VerifyAuthenticationToken.intCompanyID
                    .lOLID = mobjLogic_VerifyAuthenticationToken.intLocationID
                    .lMasterSettingID = 4
                    .lChildSettingID = pobjRequest_UserSettingsCompany_Save.PrivateNote
                    .lUsersID = intCurrentUserID
                    .dtInsertDate = Now.ToUniversalTime
                    .dtLastSyncDate = Now.ToUniversalTime
                    .dtLastUpdateDate = Now.ToUniversalTime
                    .bytEnabled = 1
                    .szInsertID = mobjLogic_VerifyAuthenticationToken.strLoginID
                    .szLastUpdateID = mobjLogic_VerifyAuthenticationToken.strLoginID
                    .iConcurrencyID = 1
                    .szChildSettings = ""
                End With
                objRCSettings_DCDataContext.tblRCSetting_Alls.InsertOnSubmit(objtblRCSetting_All)

            End If


REM assignment details start
            For Each objOtherOption As Model_AssignmentDetailOptions In pobjRequest_UserSettingsCompany_Save.Col_AssignmentDetailOptions

                    ' Disabled assignment details get no row. After the delete above they read as
                    ' off in fn_Load.
                    If objOtherOption.Enabled = True Then

                        Dim objtblRCSetting_All As New tblRCSetting_All
                        With objtblRCSetting_All
                            .lOCID = mobjLogic_VerifyAuthenticationToken.intCompanyID
                            .lOLID = mobjLogic_VerifyAuthenticationToken.intLocationID
                            .lMasterSettingID = 2
                            .lChildSettingID = objOtherOption.ChildSettingID
                            .lUsersID = intCurrentUserID
                            .dtInsertDate = Now.ToUniversalTime
                            .dtLastSyncDate = Now.ToUniversalTime
                            .dtLastUpdateDate = Now.ToUniversalTime
                            .bytEnabled = 1
                            .szInsertID = mobjLogic_VerifyAuthenticationToken.strLoginID
                            .szLastUpdateID = mobjLogic_VerifyAuthenticationToken.strLoginID
                            .iConcurrencyID = 1
                            .szChildSettings = ""
                        End With
                        objRCSettings_DCDataContext.tblRCSetting_Alls.InsertOnSubmit(objtblRCSetting_All)

                    End If

            Next
REM assignment details end


        Next
        ' One commit inserts all queued rows for all users together.
        objRCSettings_DCDataContext.SubmitChanges()

        With objResult
            .StatusCode = 1
            .StatusMessage = "Success"
        End With

        Return objResult
    End Function
#End Region

#Region "fn_ResetUserSettings"

    ''' <summary>
    ''' Disables, but keeps, every row the user has in the token's company, then returns the default
    ''' option lists from fn_LoadDefaults(False) instead of reloading the user.
    ''' </summary>
    Private Function fn_ResetUserSettings(ByVal pintUserID As Integer) As Result_UserSettings_Reset
        'Get Global values and Reload them without Other Options
        Dim objResults_UserSettings_Load As Result_UserSettings_Load

        Dim objValidMasterSettings_DCDataContext As New ValidMasterSettings_DCDataContext(mstrConnectionString)
        Dim objValidChildSettings_DCDataContext As New ValidChildSettings_DCDataContext(mstrConnectionString)

        Dim objResult_UserSettings_Reset As New Result_UserSettings_Reset
        Dim objRCSettings_DCDataContext As New RCSettings_DCDataContext(mstrConnectionString)

        ' Only rows of the token's company are touched, so the same user ID under another company
        ' keeps its settings.
        Dim objtblRCSetting_All_Existing As IQueryable(Of tblRCSetting_All) = From Setting In objRCSettings_DCDataContext.tblRCSetting_Alls
                                                                              Where Setting.lUsersID = pintUserID And
                                                                                    Setting.lOCID = mobjLogic_VerifyAuthenticationToken.intCompanyID

        ' Single-choice masters (1, 3, 4) also lose their chosen child ID. Assignment-detail rows
        ' (master 2) keep theirs, since the child ID is what identifies that detail. A later save
        ' with fn_SaveUserSettings finds and re-enables these rows rather than inserting
        ' duplicates.
        For Each currentRecord As tblRCSetting_All In objtblRCSetting_All_Existing
            With currentRecord
                .bytEnabled = 0
                If .lMasterSettingID <> 2 Then
                    .lChildSettingID = 0
                End If
            End With
        Next

        ' Iterating the query loads and tracks the rows, so this single commit writes all the
        ' field changes.
        objRCSettings_DCDataContext.SubmitChanges()


        Dim obctblValidMasterSettings_List As New ObservableCollection(Of tblValidMasterSetting_List)((From Master In objValidMasterSettings_DCDataContext.tblValidMasterSetting_Lists Select Master).ToList)
        Dim obctblValidChildSettings_List As New ObservableCollection(Of tblValidChildSetting_List)((From Child In objValidChildSettings_DCDataContext.tblValidChildSetting_Lists Select Child).ToList)

        Dim objtblValidChildSetting_List_Blank As New tblValidChildSetting_List
        With objtblValidChildSetting_List_Blank
            .lChildSettingID = 0
            .lMasterSettingID = 0
            .szChildSetting = "Select an option"
            .szKey = ""
        End With
        obctblValidChildSettings_List.Insert(0, objtblValidChildSetting_List_Blank)

        ' The reset result's option collections come entirely from fn_LoadDefaults; the status is
        ' fixed to 1 once the rows are disabled.
        objResults_UserSettings_Load = fn_LoadDefaults(False)

        With objResult_UserSettings_Reset
            .Col_WindowOptions = objResults_UserSettings_Load.Col_WindowOptions
            .Col_PrivateNoteOptions = objResults_UserSettings_Load.Col_PrivateNoteOptions
            .Col_PrivateUpdateOptions = objResults_UserSettings_Load.Col_PrivateUpdateOptions
            .Col_AssignmentDetailOptions = objResults_UserSettings_Load.Col_AssignmentDetailOptions
            .StatusCode = 1
            .StatusMessage = "Success"
        End With
        Return objResult_UserSettings_Reset

    End Function

#End Region

#Region "fn_ResetAllUserSettings"

    ''' <summary>
    ''' Deletes every settings row of the token's company for all users and masters. The filter
    ''' reads the company from the token, not from the pintCompanyID argument.
    ''' </summary>
    Private Function fn_ResetAllUserSettings(ByVal pintCompanyID As Integer) As Result_UserSettings_Reset
        Dim objResult_UserSettings_Reset As New Result_UserSettings_Reset
        Dim objRCSettings_DCDataContext As New RCSettings_DCDataContext(mstrConnectionString)

        Dim objtblRCSetting_All_Existing As IQueryable(Of tblRCSetting_All) = From Setting In objRCSettings_DCDataContext.tblRCSetting_Alls
                                                                              Where Setting.lOCID = mobjLogic_VerifyAuthenticationToken.intCompanyID

        objRCSettings_DCDataContext.tblRCSetting_Alls.DeleteAllOnSubmit(objtblRCSetting_All_Existing)

        ' One commit removes all queued rows. A company with no rows still returns success.
        objRCSettings_DCDataContext.SubmitChanges()

        With objResult_UserSettings_Reset
            .StatusCode = 1
            .StatusMessage = "Success"
        End With

        Return objResult_UserSettings_Reset
    End Function

#End Region

End Class
