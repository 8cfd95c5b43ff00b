Imports System.ServiceModel
Imports System.ServiceModel.Activation
Imports System.ServiceModel.Channels
Imports System.Runtime.Serialization
Imports System.Web.HttpContext
Imports System.Web

Imports System.ServiceModel.Web
Imports System.Security.Cryptography
Imports ZendeskApi_v2
Imports Common.Enums
Imports Common.Structures


''' <summary>
''' Version control load result: valid platforms and validation statuses as lookups, plus the
''' current client versions.
''' </summary>
Public Class Result_VersionControl_Load
    <DataMember()>
    Public Property StatusCode() As Integer
    <DataMember()>
    Public Property StatusMessage() As String
    <DataMember()>
    Public Property Col_ValidPlatforms() As ObjectModel.ObservableCollection(Of tblValidPlatformID_All)
    <DataMember()>
    Public Property Col_VersionControlStatuses() As ObjectModel.ObservableCollection(Of Model_Validation)
    <DataMember()>
    Public Property Col_CurrentVersions() As ObjectModel.ObservableCollection(Of Model_ClientVersion)
End Class

''' <summary>
''' Save returns Col_CurrentVersions with the same element type as the load result, so the
''' version list can be redrawn from the save reply.
''' </summary>
Public Class Result_VersionControl_Save
    <DataMember()>
    Public Property StatusCode() As Integer
    <DataMember()>
    Public Property StatusMessage() As String
    <DataMember()>
    Public Property Col_CurrentVersions() As ObjectModel.ObservableCollection(Of Model_ClientVersion)
End Class

''' <summary>
''' Status-only result for a main menu click; no data is returned beyond code and message.
''' </summary>
Public Class Result_MainMenu_Click
    <DataMember()>
    Public Property StatusCode() As Integer
    <DataMember()>
    Public Property StatusMessage() As String
End Class

''' <summary>
''' Main menu load result: list bar groups and items to build the menu, plus CertifiedLots and
''' LotCertificationID.
''' </summary>
Public Class Result_MainMenu_Load
    <DataMember()>
    Public Property StatusCode() As Integer
    <DataMember()>
    Public Property StatusMessage() As String
    ''' <summary>
    ''' CertifiedLots is an Integer and reads 0 if never assigned.
    ''' </summary>
    <DataMember()>
    Public Property CertifiedLots() As Integer
    <DataMember()>
    Public Property LotCertificationID() As String
    <DataMember()>
    Public Property Col_Model_ListBarGroup() As ObjectModel.ObservableCollection(Of Model_ListBarGroup)
    <DataMember()>
    Public Property Col_Model_ListBarItem() As ObjectModel.ObservableCollection(Of Model_ListBarItem)
End Class

''' <summary>
''' Modules load result. Col_Modules is created empty, so a reply that adds no modules still
''' carries an empty list rather than Nothing.
''' </summary>
Public Class Result_Modules_Load
    <DataMember()>
    Public Property StatusCode() As Integer
    <DataMember()>
    Public Property StatusMessage() As String
    ''' <summary>
    ''' This New initializer runs on the server when the result is built. Other collection
    ''' properties in this file start as Nothing until assigned.
    ''' </summary>
    <DataMember()>
    Public Property Col_Modules() As New ObjectModel.ObservableCollection(Of Model_Module)
End Class

''' <summary>
''' Marked DataContract, so only members tagged DataMember are serialized. A new property here
''' needs the tag to reach the client.
''' </summary>
<DataContract()>
Public Class Result_Status
    <DataMember()>
    Public Property StatusCode() As Integer
    <DataMember()>
    Public Property StatusMessage() As String
End Class

''' <summary>
''' Roles load result: lookup lists for user types and role groups, plus available and existing
''' roles.
''' </summary>
Public Class Result_Roles_Load
    <DataMember()>
    Public Property StatusCode() As Integer
    <DataMember()>
    Public Property StatusMessage() As String
    <DataMember()>
    Public Property ImportRoles() As Boolean
    <DataMember()>
    Public Property ImportRolesTT() As String
    <DataMember()>
    Public Property Col_UserType() As ObjectModel.ObservableCollection(Of tblValidUserType_ListBox)
    <DataMember()>
    Public Property Col_RoleGroup() As ObjectModel.ObservableCollection(Of tblValidRCRoleGroup_List)
    <DataMember()>
    Public Property Col_Roles_Available() As ObjectModel.ObservableCollection(Of tblValidRCRole_List)
    <DataMember()>
    Public Property Col_Roles_Existing() As ObjectModel.ObservableCollection(Of ViewRCRolePermission_All)
End Class

''' <summary>
''' Update returns both role lists with the same element types as Result_Roles_Load, so the
''' client can replace available and existing roles from this reply.
''' </summary>
Public Class Result_Roles_Update
    <DataMember()>
    Public Property StatusCode() As Integer
    <DataMember()>
    Public Property StatusMessage() As String
    <DataMember()>
    Public Property Col_Roles_Available() As ObjectModel.ObservableCollection(Of tblValidRCRole_List)
    <DataMember()>
    Public Property Col_Roles_Existing() As ObjectModel.ObservableCollection(Of ViewRCRolePermission_All)
End Class

''' <summary>
''' Status-only result for a login availability check. The answer is conveyed through StatusCode
''' and StatusMessage alone.
''' </summary>
Public Class Result_Login_Availability
    <DataMember()>
    Public Property StatusCode() As Integer
    <DataMember()>
    Public Property StatusMessage() As String
End Class

''' <summary>
''' Status-only result.
''' </summary>
Public Class Result_MobinlePIN_Reset
    <DataMember()>
    Public Property StatusCode() As Integer
    <DataMember()>
    Public Property StatusMessage() As String
End Class

''' <summary>
''' Carries the generated password back alongside the status.
''' </summary>
Public Class Result_RandomPassword
    ''' <summary>
    ''' Indicates the final status code for the requested procedure where:
    ''' 0 - Indicates success
    ''' 1 - Indicates failure
    ''' </summary>
    Public Property StatusCode() As Integer
    ''' <summary>
    ''' Used to provide details regarding failure during request processing
    ''' </summary>
    Public Property StatusMessage() As String
    ''' <summary>
    ''' The randomly generated user password.
    ''' </summary>
    Public Property Password() As String
End Class

''' <summary>
''' Status-only result for disabling a user.
''' </summary>
Public Class Result_User_Disable
    <DataMember()>
    Public Property StatusCode() As Integer
    <DataMember()>
    Public Property StatusMessage() As String
End Class

''' <summary>
''' Provides a structure for returning details regarding the request results
''' </summary>
Public Class Result_User_List

    ''' <summary>
    ''' Indicates the final status code for the requested procedure where:
    ''' 0 - Indicates success
    ''' 1 - Indicates failure
    ''' </summary>
    <DataMember()>
    Public Property StatusCode() As Integer

    ''' <summary>
    ''' Used to provide details regarding failure during request processing
    ''' </summary>
    <DataMember()>
    Public Property StatusMessage() As String

    ''' <summary>
    ''' This collection represents all of the users that were located and the information returned from the database.
    ''' </summary>
    <DataMember()>
    Public Property Col_Users() As ObjectModel.ObservableCollection(Of tblUsers_ListBox)
End Class

''' <summary>
''' Status-only result for locking a user.
''' </summary>
Public Class Result_User_Lock
    <DataMember()>
    Public Property StatusCode() As Integer
    <DataMember()>
    Public Property StatusMessage() As String
End Class

''' <summary>
''' Status-only result for resetting a user.
''' </summary>
Public Class Result_User_Reset
    <DataMember()>
    Public Property StatusCode() As Integer
    <DataMember()>
    Public Property StatusMessage() As String
End Class

''' <summary>
''' Save result that also returns UserID.
''' </summary>
Public Class Result_User_Save
    <DataMember()>
    Public Property StatusCode() As Integer
    <DataMember()>
    Public Property StatusMessage() As String
    ''' <summary>
    ''' UserID is an Integer and reads 0 if the save never assigns it.
    ''' </summary>
    <DataMember()>
    Public Property UserID() As Integer
End Class

''' <summary>
''' The status values are held in private fields behind plain pass-through accessors. Nothing is
''' validated or defaulted on get or set.
''' </summary>
Public Class Result_UserAccessRestriction_Delete
    <DataMember()>
    Private intStatusCode As Integer

    <DataMember()>
    Private strStatusMessage As String

    ''' <summary>
    ''' The getter returns the stored field unchanged. An unset code reads as 0.
    ''' </summary>
    Public Property StatusCode() As Integer
        Get
            Return intStatusCode
        End Get
        Set(value As Integer)
            intStatusCode = value
        End Set
    End Property

    ''' <summary>
    ''' An unset message reads as Nothing, not an empty string.
    ''' </summary>
    Public Property StatusMessage() As String
        Get
            Return strStatusMessage
        End Get
        Set(value As String)
            strStatusMessage = value
        End Set
    End Property

    ''' <summary>
    ''' Both restriction lists use the same element types as Result_UserAccessRestrictions_Load,
    ''' so a delete reply can replace the lists shown after a load.
    ''' </summary>
    <DataMember()>
    Public Property Col_UserAccessRestrictions() As ObjectModel.ObservableCollection(Of ViewUserTimeRestriction_All)

    <DataMember()>
    Public Property Col_UserIPRestrictions() As ObjectModel.ObservableCollection(Of ViewUserIPRestriction_List)
End Class

''' <summary>
''' Save returns both restriction lists with the same element types as the load and delete
''' results. Keep these three in step when a type changes.
''' </summary>
Public Class Result_UserAccessRestriction_Save
    <DataMember()>
    Public Property StatusCode() As Integer

    <DataMember()>
    Public Property StatusMessage() As String

    <DataMember()>
    Public Property Col_UserAccessRestrictions() As ObjectModel.ObservableCollection(Of ViewUserTimeRestriction_All)

    <DataMember()>
    Public Property Col_UserIPRestrictions() As ObjectModel.ObservableCollection(Of ViewUserIPRestriction_List)
End Class

''' <summary>
''' One reply carries the lookups for users, user types, companies, modules, restriction and
''' assignment types, plus both current restriction lists.
''' </summary>
Public Class Result_UserAccessRestrictions_Load
    <DataMember()>
    Public Property StatusCode() As Integer

    <DataMember()>
    Public Property StatusMessage() As String

    <DataMember()>
    Public Property Col_Users() As ObjectModel.ObservableCollection(Of tblUsers_ListBox)

    <DataMember()>
    Public Property Col_UserTypes() As ObjectModel.ObservableCollection(Of tblValidUserType_ListBox)

    <DataMember()>
    Public Property Col_Companies() As ObjectModel.ObservableCollection(Of tblCompany_ListBox)

    <DataMember()>
    Public Property Col_Modules() As ObjectModel.ObservableCollection(Of tblModule_All)

    ''' <summary>
    ''' Time and IP restriction types are separate lists that share the Model_Validation element
    ''' type.
    ''' </summary>
    <DataMember()>
    Public Property Col_RestrictionTypes() As ObjectModel.ObservableCollection(Of Model_Validation)

    <DataMember()>
    Public Property Col_IPRestrictionTypes() As ObjectModel.ObservableCollection(Of Model_Validation)

    <DataMember()>
    Public Property Col_AssignmentTypes() As ObjectModel.ObservableCollection(Of tblValidAssignmentType_ListBox)

    <DataMember()>
    Public Property Col_UserAccessRestrictions() As ObjectModel.ObservableCollection(Of ViewUserTimeRestriction_All)

    <DataMember()>
    Public Property Col_UserIPRestrictions() As ObjectModel.ObservableCollection(Of ViewUserIPRestriction_List)
End Class

''' <summary>
''' User feedback load result.
''' </summary>
Public Class Result_UserFeedback_Load
    <DataMember()>
    Public Property StatusCode() As Integer
    <DataMember()>
    Public Property StatusMessage() As String
    ''' <summary>
    ''' Reads False unless the load sets it.
    ''' </summary>
    <DataMember()>
    Public Property UserRatingNotification() As Boolean
End Class

''' <summary>
''' Status-only result for saving user feedback.
''' </summary>
Public Class Result_UserFeedback_Save
    <DataMember()>
    Public Property StatusCode() As Integer
    <DataMember()>
    Public Property StatusMessage() As String
End Class

''' <summary>
''' Provides a structure for returning details regarding the request results
''' </summary>
Public Class Result_UserInfo_Load
    ''' <summary>
    ''' Indicates the final status code for the requested procedure where:
    ''' 0 - Indicates success
    ''' 1 - Indicates failure
    ''' </summary>
    <DataMember()>
    Public Property StatusCode() As Integer

    ''' <summary>
    ''' Used to provide details regarding failure during request processing
    ''' </summary>
    <DataMember()>
    Public Property StatusMessage() As String

    ''' <summary>
    ''' Flag used to determine if the subject user is enabled or disabled
    ''' </summary>
    <DataMember()>
    Public Property UserDisabled As Boolean

    ''' <summary>
    ''' Flag used to determine if the subject user is locked out (or not) from logging in to ClearVantage.
    ''' </summary>
    <DataMember()>
    Public Property LoginDisabled As Boolean

    ''' <summary>
    ''' Contains the Login ID validation rules configured by the system administrator
    ''' </summary>
    <DataMember()>
    Public Property LoginIDRules As String

    ''' <summary>
    ''' Contains the Password validation rules configured by the system administrator
    ''' </summary>
    <DataMember()>
    Public Property PasswordRules As String

    ''' <summary>
    ''' Contains the tooltip content for the Confirm Password textbox
    ''' </summary>
    <DataMember()>
    Public Property ConfirmPasswordTooltip As String

    ''' <summary>
    ''' Contains the tooltip content for the Password Duration textbox
    ''' </summary>
    <DataMember()>
    Public Property PasswordDurationTooltip As String

    ''' <summary>
    ''' Contains the tooltip content for the Email Address textbox
    ''' </summary>
    <DataMember()>
    Public Property EmailTooltip As String

    ''' <summary>
    ''' Contains the tooltip content for the Social Security Number textbox
    ''' </summary>
    <DataMember()>
    Public Property SSNTooltip As String

    ''' <summary>
    ''' Contains the tooltip content for the Date of Birth textbox
    ''' </summary>
    <DataMember()>
    Public Property DOBTooltip As String

    ''' <summary>
    ''' Contains the company specific Password Duration configured by the system administrator
    ''' </summary>
    <DataMember()>
    Public Property DefaultPasswordDuration As Integer

    ''' <summary>
    ''' Represents the record to be used to populate the UserInfo form
    ''' </summary>
    <DataMember()>
    Public Property Model_UserInfo() As Model_UserInfo

    ''' <summary>
    ''' This collection represents all of the locations (client) that were located and the information returned from the database.
    ''' </summary>
    Public Property CompanyLocations() As ObjectModel.ObservableCollection(Of ViewCompanyLocation_RC_List)

    ''' <summary>
    ''' Collection containing the user types that are valid for the current user
    ''' </summary>
    <DataMember()>
    Public Property Col_UserTypes() As ObjectModel.ObservableCollection(Of tblValidUserType_ListBox)

    ''' <summary>
    ''' Represents the phone numbers configured for the subject user
    ''' </summary>
    <DataMember()>
    Public Property Col_UserPhones() As ObjectModel.ObservableCollection(Of viewUsersPhone_Phone)

    ''' <summary>
    ''' Represents the password restrictions configured by the system administrator.
    ''' </summary>
    <DataMember()>
    Public Property Col_PasswordRules() As ObjectModel.ObservableCollection(Of ViewPasswordRestriction_All)
End Class

''' <summary>
''' Col_UserPhones uses the same element type as Result_UserInfo_Load.Col_UserPhones, so the
''' phone list can be rebuilt from the save reply.
''' </summary>
Public Class Result_UserPhone_Save
    ''' <summary>
    ''' Indicates the final status code for the requested procedure where:
    ''' 0 - Indicates success
    ''' 1 - Indicates failure
    ''' </summary>
    <DataMember()>
    Public Property StatusCode() As Integer

    ''' <summary>
    ''' Used to provide details regarding failure during request processing
    ''' </summary>
    <DataMember()>
    Public Property StatusMessage() As String

    ''' <summary>
    ''' Represents the user phone number to be passed into the process.
    ''' </summary>
    <DataMember()>
    Public Property Col_UserPhones() As ObjectModel.ObservableCollection(Of viewUsersPhone_Phone)
End Class

''' <summary>
''' Col_Users is created empty, like Col_Modules, so a load that finds no users returns an empty
''' list rather than Nothing.
''' </summary>
Public Class Result_Users_Load
    ''' <summary>
    ''' Indicates the final status code for the requested procedure where:
    ''' 0 - Indicates success
    ''' 1 - Indicates failure
    ''' </summary>
    <DataMember()>
    Public Property StatusCode() As Integer

    ''' <summary>
    ''' Used to provide details regarding failure during request processing
    ''' </summary>
    <DataMember()>
    Public Property StatusMessage() As String

    ''' <summary>
    ''' Determines whether or not the UserSettings button should be visible to the end user.
    ''' </summary>
    <DataMember()>
    Public Property EnableSettingsButton As Boolean

    ''' <summary>
    ''' Represents the tooltip content for the UserSettings button.
    ''' </summary>
    <DataMember()>
    Public Property SettingsTooltip As String

    ''' <summary>
    ''' Represents the collection of user accounts to be placed into a listbox object for end user selection
    ''' </summary>
    <DataMember()>
    Public Property Col_Users() As New ObjectModel.ObservableCollection(Of Model_User)
End Class

''' <summary>
''' User settings load result: option lists, the current selection for each option, and the
''' location, user and user type lists.
''' </summary>
Public Class Result_UserSettings_Load
    ''' <summary>
    ''' Indicates the final status code for the requested procedure where:
    ''' 0 - Indicates success
    ''' 1 - Indicates failure
    ''' </summary>
    <DataMember()>
    Public Property StatusCode() As Integer

    ''' <summary>
    ''' Used to provide details regarding failure during request processing
    ''' </summary>
    <DataMember()>
    Public Property StatusMessage() As String

    ''' <summary>
    ''' Represents all of the configured settings for the subject user
    ''' </summary>
    <DataMember()>
    Public Property Col_UserSettings() As ObjectModel.ObservableCollection(Of tblRCSetting_List)

    ''' <summary>
    ''' Represents the valid window options that can be selected by the current user
    ''' </summary>
    <DataMember()>
    Public Property Col_WindowOptions() As ObjectModel.ObservableCollection(Of tblValidChildSetting_List)

    ''' <summary>
    ''' Represents the valid assignment detail options that can be selected by the current user
    ''' </summary>
    <DataMember()>
    Public Property Col_AssignmentDetailOptions() As ObjectModel.ObservableCollection(Of Model_AssignmentDetailOptions)

    ''' <summary>
    ''' Represents the valid private update options that can be selected by the current user
    ''' </summary>
    <DataMember()>
    Public Property Col_PrivateUpdateOptions() As ObjectModel.ObservableCollection(Of tblValidChildSetting_List)

    ''' <summary>
    ''' Represents the valid private note options that can be selected by the current user
    ''' </summary>
    <DataMember()>
    Public Property Col_PrivateNoteOptions() As ObjectModel.ObservableCollection(Of tblValidChildSetting_List)

    ''' <summary>
    ''' Represents the current system setting for Window Options
    ''' </summary>
    <DataMember()>
    Public Property CurrentWindowOption() As Integer

    ''' <summary>
    ''' Represents the current system setting for Private Update Options
    ''' </summary>
    <DataMember()>
    Public Property CurrentPrivateUpdateOption() As Integer

    ''' <summary>
    ''' Represents the current system setting for Private Note Options
    ''' </summary>
    <DataMember()>
    Public Property CurrentPrivateNoteOption() As Integer

    ''' <summary>
    ''' Represents whether or not the current end user has the authority to modify the user settings they have created.
    ''' </summary>
    <DataMember()>
    Public Property ShowResetOptions() As Boolean

    ''' <summary>
    ''' Represents the lock tooltip content
    ''' </summary>
    <DataMember()>
    Public Property ResetOptionsMessage() As String

    ''' <summary>
    ''' Represents all of the valid locations that can be selected by the current user
    ''' </summary>
    <DataMember()>
    Public Property Col_Locations() As ObjectModel.ObservableCollection(Of tblCompanyLocation_ListBox)

    ''' <summary>
    ''' Represents all of the valid users that can be selected by the current user
    ''' </summary>
    <DataMember()>
    Public Property Col_Users() As ObjectModel.ObservableCollection(Of tblUsers_ListBox)

    ''' <summary>
    ''' Represents all of the valid user types that can be selected by the current user
    ''' </summary>
    <DataMember()>
    Public Property Col_UserTypes() As ObjectModel.ObservableCollection(Of tblValidUserType_ListBox)

    ''' <summary>
    ''' Description is reflection metadata only. It does not change what is serialized.
    ''' </summary>
    <DataMember()>
    <ComponentModel.Description("Determines whether or not to display the User Settings UI on Company Options")>
    Public Property ShowUserSettings() As Boolean
End Class
