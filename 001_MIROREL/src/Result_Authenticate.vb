' Carries everything a sign-in call hands back in one object: a status code and message, a token,
' identifiers and names for the user and company, access and setup flags, client install and
' version details, and a set of lookup lists for filling selection controls. Every property is a
' plain getter and setter over one private field with no validation, so the consumer reads exactly
' what the producer assigned. No rule between fields is enforced here. For example, nothing ties
' the token or the lists to a particular status code, so callers must apply any such rule
' themselves.
Imports System
Imports System.Collections.ObjectModel
Imports System.Linq
Imports HL = HelperLibrary

Public Class Result_Authenticate

#Region "Class Level Variables"

    ''' <summary>
    ''' VB initialises Integer fields to 0, so a result the producer never filled reports StatusCode
    ''' 0. What each code means is fixed by the code that sets it, not by this class.
    ''' </summary>
    Private intStatusCode As Integer
    Private strStatusMessage As String
    ''' <summary>
    ''' Starts as Nothing and stays Nothing unless a producer assigns a token, so consumers should
    ''' check it before use.
    ''' </summary>
    Private strAuthenticationToken As String
    ''' <summary>
    ''' The ID fields from here down all default to 0, which this class cannot tell apart from an ID
    ''' that was really set to 0.
    ''' </summary>
    Private intCompanyID As Integer
    Private intCompanyLocationID As Integer
    Private intUsersID As Integer
    Private intUserTypeID As Integer
    ''' <summary>
    ''' Name strings start as Nothing, not as empty text, so concatenating or measuring them on an
    ''' unfilled result needs a Nothing check.
    ''' </summary>
    Private strFirstName As String
    Private strLastName As String
    Private intCompanyTypeID As Integer
    Private intCompanyRestrictionID As Integer
    Private strLoginName As String
    Private strPassword As String
    Private boolLimitedUser As Boolean
    Private boolCalmeTecAdmin As Boolean
    ''' <summary>
    ''' These four flags are set to False explicitly, which is also the Boolean default. Either way,
    ''' a fresh result reports no pending first-time setup, no admin portal access, no module access
    ''' and no forced password change until the producer sets them.
    ''' </summary>
    Private boolFirstTimeUsers As Boolean = False
    Private boolAccessAdminPortal As Boolean = False
    Private boolAccessModule As Boolean = False
    Private boolChangePasswordAfterEula As Boolean = False
    ''' <summary>
    ''' This is the only string field given an initial value. CompanyName on an unfilled result
    ''' therefore returns empty text rather than Nothing.
    ''' </summary>
    Private strCompanyName As String = ""
    Private intAgreementID As Integer
    ''' <summary>
    ''' URL and message strings are stored exactly as given; the class does not check that they are
    ''' well formed or present.
    ''' </summary>
    Private strEULA_URL As String
    Private intLandingPage As Integer
    Private boolNotifications As Boolean
    Private strINSTALL_URL As String
    Private strVersionControlMessage As String
    Private intClientVersionActive As Integer
    Private boolUserRatingNotification As Boolean

    ''' <summary>
    ''' Every lookup list is created empty together with the object. A consumer can therefore
    ''' enumerate or bind any Col_ property, even on a failed result, without a Nothing check. That
    ''' holds only until a setter is handed Nothing.
    ''' </summary>
    Private objCol_IRepoClients As ObservableCollection(Of tblCompany_ListBox) = New ObservableCollection(Of tblCompany_ListBox)
    ''' <summary>
    ''' The client, transport-company and vendor lists share one element type with the list above,
    ''' so the same entry type can appear in any of them. Which companies go into which list is
    ''' decided by the producer.
    ''' </summary>
    Private objCol_Clients As ObservableCollection(Of tblCompany_ListBox) = New ObservableCollection(Of tblCompany_ListBox)
    Private objCol_TransportCompanies As ObservableCollection(Of tblCompany_ListBox) = New ObservableCollection(Of tblCompany_ListBox)
    Private objCol_Vendors As ObservableCollection(Of tblCompany_ListBox) = New ObservableCollection(Of tblCompany_ListBox)
    ''' <summary>
    ''' Locations here use ViewCompanyLocation_RC_List. This differs from the
    ''' tblCompanyLocation_ListBox element used by Result_CompanyInfo_Load, so the two location
    ''' lists cannot be assigned to each other.
    ''' </summary>
    Private objCol_CompanyLocations As ObservableCollection(Of ViewCompanyLocation_RC_List) = New ObservableCollection(Of ViewCompanyLocation_RC_List)
    Private objCol_CompanyUsers As ObservableCollection(Of tblUsers_ListBox) = New ObservableCollection(Of tblUsers_ListBox)
    ''' <summary>
    ''' User settings are held as a list of rows, not a keyed map, so finding one setting means
    ''' scanning the collection.
    ''' </summary>
    Private objCol_UserSettings As ObservableCollection(Of tblRCSetting_List) = New ObservableCollection(Of tblRCSetting_List)
    ''' <summary>
    ''' Each list from here down has its own element type. All of them end in _ListBox except
    ''' Col_Make, which uses tblValidMake_List.
    ''' </summary>
    Private objCol_States As ObservableCollection(Of tblValidState_ListBox) = New ObservableCollection(Of tblValidState_ListBox)
    Private objCol_AssignmentTypes As ObservableCollection(Of tblValidAssignmentType_ListBox) = New ObservableCollection(Of tblValidAssignmentType_ListBox)
    Private objCol_AssignmentStatus As ObservableCollection(Of tblValidAssignmentStatus_ListBox) = New ObservableCollection(Of tblValidAssignmentStatus_ListBox)
    Private objCol_SourceCode As ObservableCollection(Of tblValidSourceCode_ListBox) = New ObservableCollection(Of tblValidSourceCode_ListBox)
    Private objCol_DebtorType As ObservableCollection(Of tblValidDebtorType_ListBox) = New ObservableCollection(Of tblValidDebtorType_ListBox)
    Private objCol_AddressType As ObservableCollection(Of tblValidAddressType_ListBox) = New ObservableCollection(Of tblValidAddressType_ListBox)
    Private objCol_Country As ObservableCollection(Of tblValidCountry_ListBox) = New ObservableCollection(Of tblValidCountry_ListBox)
    Private objCol_PhoneNumberType As ObservableCollection(Of tblValidPhoneNumberType_ListBox) = New ObservableCollection(Of tblValidPhoneNumberType_ListBox)
    Private objCol_AddressStatus As ObservableCollection(Of tblValidAddressStatus_ListBox) = New ObservableCollection(Of tblValidAddressStatus_ListBox)
    Private objCol_AddressSource As ObservableCollection(Of tblValidAddressSource_ListBox) = New ObservableCollection(Of tblValidAddressSource_ListBox)
    Private objCol_Make As ObservableCollection(Of tblValidMake_List) = New ObservableCollection(Of tblValidMake_List)

#End Region

#Region "Class Properties"

    ''' <summary>
    ''' Plain pass-through: the setter stores any integer, including negative values, with no range
    ''' check.
    ''' </summary>
    Public Property StatusCode() As Integer
        Get
            Return intStatusCode
        End Get
        Set(ByVal value As Integer)
            intStatusCode = value
        End Set
    End Property

    Public Property StatusMessage() As String
        Get
            Return strStatusMessage
        End Get
        Set(ByVal value As String)
            strStatusMessage = value
        End Set
    End Property

    ''' <summary>
    ''' The token is passed through unchanged, with no trimming, length or format check.
    ''' </summary>
    Public Property AuthenticationToken() As String
        Get
            Return strAuthenticationToken
        End Get
        Set(ByVal value As String)
            strAuthenticationToken = value
        End Set
    End Property

    Public Property CompanyID() As Integer
        Get
            Return intCompanyID
        End Get
        Set(ByVal value As Integer)
            intCompanyID = value
        End Set
    End Property

    Public Property CompanyLocationID() As Integer
        Get
            Return intCompanyLocationID
        End Get
        Set(ByVal value As Integer)
            intCompanyLocationID = value
        End Set
    End Property

    Public Property UsersID() As Integer
        Get
            Return intUsersID
        End Get
        Set(ByVal value As Integer)
            intUsersID = value
        End Set
    End Property

    Public Property UserTypeID() As Integer
        Get
            Return intUserTypeID
        End Get
        Set(ByVal value As Integer)
            intUserTypeID = value
        End Set
    End Property

    Public Property FirstName() As String
        Get
            Return strFirstName
        End Get
        Set(ByVal value As String)
            strFirstName = value
        End Set
    End Property

    Public Property LastName() As String
        Get
            Return strLastName
        End Get
        Set(ByVal value As String)
            strLastName = value
        End Set
    End Property

    Public Property CompanyTypeID() As Integer
        Get
            Return intCompanyTypeID
        End Get
        Set(ByVal value As Integer)
            intCompanyTypeID = value
        End Set
    End Property

    Public Property CompanyRestrictionID() As Integer
        Get
            Return intCompanyRestrictionID
        End Get
        Set(ByVal value As Integer)
            intCompanyRestrictionID = value
        End Set
    End Property

    Public Property LoginName() As String
        Get
            Return strLoginName
        End Get
        Set(ByVal value As String)
            strLoginName = value
        End Set
    End Property

    Public Property Password() As String
        Get
            Return strPassword
        End Get
        Set(ByVal value As String)
            strPassword = value
        End Set
    End Property

    ''' <summary>
    ''' LimitedUser is stored independently of UserTypeID and of the access flags; the class never
    ''' derives one from another.
    ''' </summary>
    Public Property LimitedUser() As Boolean
        Get
            Return boolLimitedUser
        End Get
        Set(ByVal value As Boolean)
            boolLimitedUser = value
        End Set
    End Property

    ''' <summary>
    ''' Stored independently of AccessAdminPortal. Nothing in the class keeps the two flags in step,
    ''' so the producer must set both consistently.
    ''' </summary>
    Public Property CalmeTecAdmin() As Boolean
        Get
            Return boolCalmeTecAdmin
        End Get
        Set(ByVal value As Boolean)
            boolCalmeTecAdmin = value
        End Set
    End Property

    ''' <summary>
    ''' The setter accepts any value at any time. Changing this flag does not touch
    ''' ChangePasswordAfterEula or any other flag.
    ''' </summary>
    <System.ComponentModel.Description("This boolean identifies who is yet to complete the first time setup process.")>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property FirstTimeUsers() As Boolean
        Get
            Return boolFirstTimeUsers
        End Get
        Set(ByVal value As Boolean)
            boolFirstTimeUsers = value
        End Set
    End Property

    <System.ComponentModel.Description("This boolean identifies who can have access to admin portal. This is available to CalmeTec persons only.")>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property AccessAdminPortal() As Boolean
        Get
            Return boolAccessAdminPortal
        End Get
        Set(ByVal value As Boolean)
            boolAccessAdminPortal = value
        End Set
    End Property

    <System.ComponentModel.Description("This boolean identifies who can have access to the module. This is drived from tblModuleUser")>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property AccessModule() As Boolean
        Get
            Return boolAccessModule
        End Get
        Set(ByVal value As Boolean)
            boolAccessModule = value
        End Set
    End Property

    <System.ComponentModel.Description("This boolean determines whether or not the user is still required to change their password after accepting the EULA")>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property ChangePasswordAfterEula() As Boolean
        Get
            Return boolChangePasswordAfterEula
        End Get
        Set(ByVal value As Boolean)
            boolChangePasswordAfterEula = value
        End Set
    End Property

    ''' <summary>
    ''' Assigning Nothing here replaces the empty-string default, so the non-Nothing guarantee lasts
    ''' only until a setter is given Nothing.
    ''' </summary>
    Public Property CompanyName() As String
        Get
            Return strCompanyName
        End Get
        Set(ByVal value As String)
            strCompanyName = value
        End Set
    End Property

    ''' <summary>
    ''' AgreementID and EULA_URL are set separately, and the class does not link or validate them
    ''' against each other.
    ''' </summary>
    Public Property AgreementID() As Integer
        Get
            Return intAgreementID
        End Get
        Set(ByVal value As Integer)
            intAgreementID = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property EULA_URL() As String
        Get
            Return strEULA_URL
        End Get
        Set(ByVal value As String)
            strEULA_URL = value
        End Set
    End Property

    ''' <summary>
    ''' LandingPage is a bare integer. Any mapping from a number to an actual page lives in the
    ''' consumer.
    ''' </summary>
    Public Property LandingPage() As Integer
        Get
            Return intLandingPage
        End Get
        Set(ByVal value As Integer)
            intLandingPage = value
        End Set
    End Property

    Public Property Notifications() As Boolean
        Get
            Return boolNotifications
        End Get
        Set(ByVal value As Boolean)
            boolNotifications = value
        End Set
    End Property

    ''' <summary>
    ''' INSTALL_URL, VersionControlMessage and ClientVersionActive are separate fields; none is
    ''' computed from another here.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property INSTALL_URL() As String
        Get
            Return strINSTALL_URL
        End Get
        Set(ByVal value As String)
            strINSTALL_URL = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property VersionControlMessage() As String
        Get
            Return strVersionControlMessage
        End Get
        Set(ByVal value As String)
            strVersionControlMessage = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property ClientVersionActive() As Integer
        Get
            Return intClientVersionActive
        End Get
        Set(ByVal value As Integer)
            intClientVersionActive = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property UserRatingNotification() As Boolean
        Get
            Return boolUserRatingNotification
        End Get
        Set(ByVal value As Boolean)
            boolUserRatingNotification = value
        End Set
    End Property

    ''' <summary>
    ''' Collection setters swap the reference only. Code already holding the old collection keeps
    ''' seeing it, and no change notice is raised because the class implements no property-change
    ''' interface. Items added to the current collection still raise that collection's own change
    ''' events.
    ''' </summary>
    Public Property Col_IRepoClients() As ObservableCollection(Of tblCompany_ListBox)
        Get
            Return objCol_IRepoClients
        End Get
        Set(ByVal value As ObservableCollection(Of tblCompany_ListBox))
            objCol_IRepoClients = value
        End Set
    End Property

    Public Property Col_Clients() As ObservableCollection(Of tblCompany_ListBox)
        Get
            Return objCol_Clients
        End Get
        Set(ByVal value As ObservableCollection(Of tblCompany_ListBox))
            objCol_Clients = value
        End Set
    End Property

    Public Property Col_TransportCompanies() As ObservableCollection(Of tblCompany_ListBox)
        Get
            Return objCol_TransportCompanies
        End Get
        Set(ByVal value As ObservableCollection(Of tblCompany_ListBox))
            objCol_TransportCompanies = value
        End Set
    End Property

    Public Property Col_Vendors() As ObservableCollection(Of tblCompany_ListBox)
        Get
            Return objCol_Vendors
        End Get
        Set(ByVal value As ObservableCollection(Of tblCompany_ListBox))
            objCol_Vendors = value
        End Set
    End Property

    Public Property Col_CompanyLocations() As ObservableCollection(Of ViewCompanyLocation_RC_List)
        Get
            Return objCol_CompanyLocations
        End Get
        Set(ByVal value As ObservableCollection(Of ViewCompanyLocation_RC_List))
            objCol_CompanyLocations = value
        End Set
    End Property

    Public Property Col_CompanyUsers() As ObservableCollection(Of tblUsers_ListBox)
        Get
            Return objCol_CompanyUsers
        End Get
        Set(ByVal value As ObservableCollection(Of tblUsers_ListBox))
            objCol_CompanyUsers = value
        End Set
    End Property

    Public Property Col_UserSettings() As ObservableCollection(Of tblRCSetting_List)
        Get
            Return objCol_UserSettings
        End Get
        Set(ByVal value As ObservableCollection(Of tblRCSetting_List))
            objCol_UserSettings = value
        End Set
    End Property

    Public Property Col_States() As ObservableCollection(Of tblValidState_ListBox)
        Get
            Return objCol_States
        End Get
        Set(ByVal value As ObservableCollection(Of tblValidState_ListBox))
            objCol_States = value
        End Set
    End Property

    Public Property Col_AssignmentTypes() As ObservableCollection(Of tblValidAssignmentType_ListBox)
        Get
            Return objCol_AssignmentTypes
        End Get
        Set(ByVal value As ObservableCollection(Of tblValidAssignmentType_ListBox))
            objCol_AssignmentTypes = value
        End Set
    End Property

    Public Property Col_AssignmentStatus() As ObservableCollection(Of tblValidAssignmentStatus_ListBox)
        Get
            Return objCol_AssignmentStatus
        End Get
        Set(ByVal value As ObservableCollection(Of tblValidAssignmentStatus_ListBox))
            objCol_AssignmentStatus = value
        End Set
    End Property

    Public Property Col_SourceCode() As ObservableCollection(Of tblValidSourceCode_ListBox)
        Get
            Return objCol_SourceCode
        End Get
        Set(ByVal value As ObservableCollection(Of tblValidSourceCode_ListBox))
            objCol_SourceCode = value
        End Set
    End Property

    Public Property Col_DebtorType() As ObservableCollection(Of tblValidDebtorType_ListBox)
        Get
            Return objCol_DebtorType
        End Get
        Set(ByVal value As ObservableCollection(Of tblValidDebtorType_ListBox))
            objCol_DebtorType = value
        End Set
    End Property

    Public Property Col_AddressType() As ObservableCollection(Of tblValidAddressType_ListBox)
        Get
            Return objCol_AddressType
        End Get
        Set(ByVal value As ObservableCollection(Of tblValidAddressType_ListBox))
            objCol_AddressType = value
        End Set
    End Property

    Public Property Col_Country() As ObservableCollection(Of tblValidCountry_ListBox)
        Get
            Return objCol_Country
        End Get
        Set(ByVal value As ObservableCollection(Of tblValidCountry_ListBox))
            objCol_Country = value
        End Set
    End Property

    Public Property Col_PhoneNumberType() As ObservableCollection(Of tblValidPhoneNumberType_ListBox)
        Get
            Return objCol_PhoneNumberType
        End Get
        Set(ByVal value As ObservableCollection(Of tblValidPhoneNumberType_ListBox))
            objCol_PhoneNumberType = value
        End Set
    End Property

    Public Property Col_AddressStatus() As ObservableCollection(Of tblValidAddressStatus_ListBox)
        Get
            Return objCol_AddressStatus
        End Get
        Set(ByVal value As ObservableCollection(Of tblValidAddressStatus_ListBox))
            objCol_AddressStatus = value
        End Set
    End Property

    Public Property Col_AddressSource() As ObservableCollection(Of tblValidAddressSource_ListBox)
        Get
            Return objCol_AddressSource
        End Get
        Set(ByVal value As ObservableCollection(Of tblValidAddressSource_ListBox))
            objCol_AddressSource = value
        End Set
    End Property

    ''' <summary>
    ''' The last lookup list follows the same rule as the others: it is empty at construction and
    ''' replaced wholesale by the setter.
    ''' </summary>
    Public Property Col_Make() As ObservableCollection(Of tblValidMake_List)
        Get
            Return objCol_Make
        End Get
        Set(ByVal value As ObservableCollection(Of tblValidMake_List))
            objCol_Make = value
        End Set
    End Property

#End Region

#Region "Class Methods"

#End Region

End Class
