Imports System.Collections.ObjectModel

Partial Public Class Logic_UserSettings

    ''' <summary>
    ''' The choices of each setting with none chosen, as fn_Load gives them to a user without
    ''' settings. pboolShowUserSettings (set for the token's own company) also brings the company's
    ''' locations, users and user types that company-wide settings are saved for, ID 0 meaning all.
    ''' </summary>
    Private Function fn_LoadDefaults(ByVal pboolShowUserSettings As Boolean) As Result_UserSettings_Load
        Dim objResult As New Result_UserSettings_Load
        ' No Try here: a database failure goes up to the caller.
        Dim objValidChildSettings_DCDataContext As New ValidChildSettings_DCDataContext(mstrConnectionString)

        ' All child settings are read once, ordered by iSequence, and each list below filters this
        ' in-memory copy.
        Dim colChildSettings As New List(Of tblValidChildSetting_List)(objValidChildSettings_DCDataContext.tblValidChildSetting_Lists.OrderBy(Function(Child) Child.iSequence))
        ' The placeholder has lMasterSettingID 0 and sits at index 0, so every "Or
        ' lMasterSettingID = 0" filter keeps it first, e.g. window options are the placeholder,
        ' then the master 1 rows in sequence.
        colChildSettings.Insert(0, New tblValidChildSetting_List With {.lChildSettingID = 0, .lMasterSettingID = 0, .szChildSetting = "Select an option", .szKey = ""})

        With objResult
            .Col_WindowOptions = New ObservableCollection(Of tblValidChildSetting_List)(colChildSettings.Where(Function(Child) Child.lMasterSettingID = 1 Or Child.lMasterSettingID = 0))
            .Col_PrivateUpdateOptions = New ObservableCollection(Of tblValidChildSetting_List)(colChildSettings.Where(Function(Child) Child.lMasterSettingID = 3 Or Child.lMasterSettingID = 0))
            .Col_PrivateNoteOptions = New ObservableCollection(Of tblValidChildSetting_List)(colChildSettings.Where(Function(Child) Child.lMasterSettingID = 4 Or Child.lMasterSettingID = 0))
            ' Master 2 alone leaves out the placeholder; child IDs 207 and 200 are also left out,
            ' and each option starts with Enabled False, meaning none chosen.
            .Col_AssignmentDetailOptions = New ObservableCollection(Of Model_AssignmentDetailOptions)(From Child In colChildSettings
                                                                                                      Where Child.lMasterSettingID = 2 And Child.lChildSettingID <> 207 And Child.lChildSettingID <> 200
                                                                                                      Select New Model_AssignmentDetailOptions With {.AssignmentDetailName = Child.szChildSetting, .ChildSettingID = Child.lChildSettingID, .Enabled = False})
            .ShowUserSettings = pboolShowUserSettings

            If pboolShowUserSettings = True Then
                ' Both lists are for the token's company, each with its own "All" entry of ID 0
                ' first.
                .Col_Locations = New Logic_Location(mstrConnectionString).fn_CL_List(mobjLogic_VerifyAuthenticationToken.intCompanyID, True)
                .Col_Users = New Logic_Users(mstrConnectionString).fn_User_List(mobjLogic_VerifyAuthenticationToken.intCompanyID, 0, Common.Enums_SoltaZo.DropDownFilter.All, True)
                .Col_UserTypes = New ObservableCollection(Of tblValidUserType_ListBox)(New ValidUserType_DCDataContext(mstrConnectionString).tblValidUserType_ListBoxes.OrderBy(Function(UserType) UserType.iSequence))
                ' The "All User Types" entry is inserted after ordering so it stays first.
                .Col_UserTypes.Insert(0, New tblValidUserType_ListBox With {.lUserTypeID = 0, .szUserTypeName = "All User Types"})
            End If

            .StatusCode = 1
            .StatusMessage = "Success"
        End With
        Return objResult
    End Function

End Class
