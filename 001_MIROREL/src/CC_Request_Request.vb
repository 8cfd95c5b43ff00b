' Request payload classes, each bundling the identifiers, flags and lists that one operation
' needs, with every class except Request_VersionControl carrying an AuthenticationToken. The
' classes share no state and need no call order: the caller fills the properties, and the other
' side reads them after serialization. Apart from the string-to-integer conversion in
' Request_RandomPassword, they hold no logic. Only some classes carry DataContract, which changes
' which members reach the wire. Value-type members that are never set arrive as 0 or False, and
' strings and collections arrive as Nothing.
Imports System.Runtime.Serialization


''' <summary>
''' This class has no DataContract attribute, so DataContractSerializer infers its contract from
''' every public read/write property and ignores the DataMember marks. Adding DataContract later
''' switches to opt-in, and any property left unmarked would then be dropped.
''' </summary>
Public Class Request_LocationFormAddress_Save

    <DataMember()> Public Property AuthenticationToken As String
    <DataMember()> Public Property ClientCompanyLocationID As Integer
    <DataMember()> Public Property ValidAddressMaintenanceID As Integer
    <DataMember()> Public Property AddressOne As String
    <DataMember()> Public Property AddressTwo As String
    <DataMember()> Public Property City As String
    <DataMember()> Public Property Zipcode As String
    <DataMember()> Public Property County As String
    ''' <summary>
    ''' StateID and CountryID are plain Integers, so an unset state or country arrives as 0 rather
    ''' than as a missing value.
    ''' </summary>
    <DataMember()> Public Property StateID As Integer
    <DataMember()> Public Property CountryID As Integer

End Class

Public Class Request_LocationInfoOptions_Load

    <DataMember()> Public Property AuthenticationToken As String
    <DataMember()> Public Property ClientCompanyID As Integer
    <DataMember()> Public Property ClientCompanyLocationID As Integer

End Class

Public Class Request_LocationPlatePurchase_Load

    <DataMember()> Public Property AuthenticationToken As String
    <DataMember()> Public Property ClientCompanyID As Integer
    <DataMember()> Public Property ClientCompanyLocationID As Integer

End Class

''' <summary>
''' Col_ZipcodeList and Col_CompanyExclusions start as Nothing, not as empty collections, so a
''' reader must handle a null list when the sender leaves either one unset.
''' </summary>
Public Class Request_LocationPlatePurchase_Save

    <DataMember()> Public Property AuthenticationToken As String
    <DataMember()> Public Property ClientCompanyID As Integer
    <DataMember()> Public Property ClientCompanyLocationID As Integer
    <DataMember()> Public Property CalmeTecPlatePurchase As Boolean
    <DataMember()> Public Property AssignmentTypes As String

    <DataMember()> Public Property Col_ZipcodeList As ObjectModel.ObservableCollection(Of String)
    <DataMember()> Public Property Col_CompanyExclusions As ObjectModel.ObservableCollection(Of Model_ClientExcludedList)

End Class

Public Class Request_LocationPPZipcode_Load

    <DataMember()> Public Property AuthenticationToken As String
    <DataMember()> Public Property ClientCompanyLocationID As Integer
    <DataMember()> Public Property Zipcode As String

End Class

''' <summary>
''' Unlike Request_LocationPPZipcode_Load, this request carries no Zipcode and names only the
''' location.
''' </summary>
Public Class Request_LocationPPZipcodes_Delete

    <DataMember()> Public Property AuthenticationToken As String
    <DataMember()> Public Property ClientCompanyLocationID As Integer

End Class

''' <summary>
''' Because this class is marked DataContract, only members tagged DataMember are serialized. A new
''' property added without the tag is silently left off the wire.
''' </summary>
<DataContract()>
Public Class Request_ErrorHandler

    <DataMember()> Public Property AuthenticationToken As String
    <DataMember()> Public Property ErrorSubject As String
    <DataMember()> Public Property ErrorMessage As String
    <DataMember()> Public Property LogSource As String
    <DataMember()> Public Property Logname As String

    ''' <summary>
    ''' These three Boolean switches are independent of each other, and each reads False when the
    ''' sender does not set it.
    ''' </summary>
    <DataMember()> Public Property CreateLog As Boolean
    <DataMember()> Public Property SendEmail As Boolean
    <DataMember()> Public Property CreateTicket As Boolean
    <DataMember()> Public Property EmailToAddresses As String
    <DataMember()> Public Property EmailFromAddress As String

    <DataMember()> Public Property RequesterName As String
    <DataMember()> Public Property ClientTag As String
    <DataMember()> Public Property ErrorSeverity As String    'High,Normal, etc...

    <DataMember()> Public Property TicketID As Int32          'For updating the zendesk

End Class

''' <summary>
''' This request identifies the error by numeric process and application IDs instead of the log and
''' email fields of Request_ErrorHandler. Its initializers make both IDs start at 0 and
''' ClearZenDeskTicket start at False.
''' </summary>
<DataContract()>
Public Class Request_ErrorHandlerByProcessID


    <DataMember()> Public Property AuthenticationToken As String
    <DataMember()> Public Property ErrorSubject As String
    <DataMember()> Public Property ErrorMessage As String
    <DataMember()> Public Property ErrorProcessID As Int64 = 0
    <DataMember()> Public Property ApplicationID As Int64 = 0
    <DataMember()> Public Property ErrorSeverity As String    'High,Normal, etc...
    <DataMember()>
    Public Property ClearZenDeskTicket() As Boolean = False
End Class

Public Class Request_Logs
    <DataMember()> Public Property AuthenticationToken As String
    ''' <summary>
    ''' The parentheses after zipBytes form an empty parameter list, not a second array rank, so the
    ''' property type is a single Byte().
    ''' </summary>
    <DataMember()> Public Property zipBytes() As Byte()
End Class

Public Class Request_DoNotUseList_Close

    <DataMember()> Public Property AuthenticationToken As String
    <DataMember()> Public Property IRepoClientCompanyID As Integer
    <DataMember()> Public Property AgentID As Integer

End Class

Public Class Request_DoNotUseList_Load

    <DataMember()> Public Property AuthenticationToken As String
    <DataMember()> Public Property IRepoClientCompanyID As Integer

End Class

Public Class Request_DoNotUseList_Save

    <DataMember()> Public Property AuthenticationToken As String
    <DataMember()> Public Property EditMode As Integer
    <DataMember()> Public Property IRepoClientCompanyID As Integer
    ''' <summary>
    ''' Col_Agents holds bare integer IDs and starts as Nothing when unset.
    ''' </summary>
    <DataMember()> Public Property Col_Agents As ObjectModel.ObservableCollection(Of Integer)

End Class

Public Class Request_Generic

    <DataMember()> Public Property AuthenticationToken As String

End Class

Public Class Request_Police

    <DataMember()> Public Property AuthenticationToken As String
    <DataMember()> Public Property ZipCode As String
    <DataMember()> Public Property Take As Integer

End Class

''' <summary>
''' This is the only class here with neither an AuthenticationToken nor any DataMember marks.
''' Because it also lacks DataContract, DataContractSerializer still includes both public properties
''' under its inferred rules.
''' </summary>
Public Class Request_VersionControl
    Public Property BuildNumber As String
    Public Property PlatformID As Integer
End Class

Public Class Request_VersionControl_Load

    <DataMember()> Public Property AuthenticationToken As String

End Class

Public Class Request_VersionControl_Save

    <DataMember()> Public Property AuthenticationToken As String
    <DataMember()> Public Property EditMode As Integer

    ''' <summary>
    ''' RCClientVersionID is a String, while the other IDs in these requests are Integers, so
    ''' callers must pass it as text.
    ''' </summary>
    <DataMember()> Public Property RCClientVersionID As String
    <DataMember()> Public Property BuildNumber As String
    <DataMember()> Public Property PlatformID As Integer
    <DataMember()> Public Property Status As Integer
    <DataMember()> Public Property StatusMessage As String
    <DataMember()> Public Property UpgradeURL As String

End Class

Public Class Request_MainMenu_Click

    <DataMember()> Public Property AuthenticationToken As String
    <DataMember()> Public Property ListBarGroupID As Integer

End Class

Public Class Request_MainMenu_Load

    <DataMember()> Public Property AuthenticationToken As String

End Class


Public Class Request_Modules_Load

    <DataMember()> Public Property AuthenticationToken As String
    <DataMember()> Public Property ModuleCompanyType As Common.Enums_SoltaZo.ModuleCompanyType

End Class


<DataContract()>
Public Class Request_Assignment

    <DataMember()> Public Property AuthenticationToken As String
    ''' <summary>
    ''' AssignmentID travels as a String, whereas CompanyRestrictionID is an Integer that reads 0
    ''' when unset.
    ''' </summary>
    <DataMember()> Public Property AssignmentID As String
    <DataMember()> Public Property CompanyRestrictionID As Integer

End Class

<DataContract()>
Public Class Request_Vin

    <DataMember()> Public Property AuthenticationToken As String
    <DataMember()> Public Property VIN As String

End Class

<DataContract()>
Public Class Request_Company

    <DataMember()> Public Property AuthenticationToken As String
    <DataMember()> Public Property CompanyID As Integer

End Class

<DataContract()>
Public Class Request_CompanyLocation

    <DataMember()> Public Property AuthenticationToken As String
    <DataMember()> Public Property CompanyLocationID As Integer

End Class


<DataContract()>
Public Class Request_Common

    <DataMember()> Public Property AuthenticationToken As String

End Class

Public Class Request_Roles_Delete

    <DataMember()> Public Property AuthenticationToken As String
    <DataMember()> Public Property USerID As Integer
    <DataMember()> Public Property UserTypeID As Common.Enums_SoltaZo.UserType
    <DataMember()> Public Property RoleGroup As Common.Enums_SoltaZo.RCRolesGroup
    ''' <summary>
    ''' A delete sends whole ViewRCRolePermission_All rows, while Request_Roles_Save sends only
    ''' integer IDs in Col_Roles.
    ''' </summary>
    <DataMember()> Public Property Col_RolesPermissions As ObjectModel.ObservableCollection(Of ViewRCRolePermission_All)

End Class

Public Class Request_Roles_Import

    <DataMember()> Public Property AuthenticationToken As String
    <DataMember()> Public Property UserTypeID As Common.Enums_SoltaZo.UserType
    <DataMember()> Public Property USerID As Integer
    <DataMember()> Public Property RoleGroup As Common.Enums_SoltaZo.RCRolesGroup

End Class

Public Class Request_Roles_Load

    <DataMember()> Public Property AuthenticationToken As String
    <DataMember()> Public Property USerID As Integer
    <DataMember()> Public Property UserTypeID As Common.Enums_SoltaZo.UserType
    <DataMember()> Public Property RoleGroup As Common.Enums_SoltaZo.RCRolesGroup

End Class

Public Class Request_Roles_Save

    <DataMember()> Public Property AuthenticationToken As String
    <DataMember()> Public Property USerID As Integer
    <DataMember()> Public Property UserTypeID As Common.Enums_SoltaZo.UserType
    <DataMember()> Public Property RoleGroup As Common.Enums_SoltaZo.RCRolesGroup
    <DataMember()> Public Property Col_Roles As ObjectModel.ObservableCollection(Of Integer)

End Class

Public Class Request_Login_Availability

    <DataMember()> Public Property AuthenticationToken As String
    <DataMember()> Public Property LoginName As String

End Class

Public Class Request_MobilePIN_Reset

    <DataMember()> Public Property AuthenticationToken As String
    <DataMember()> Public Property UserID As Integer

End Class

''' <summary>
''' This class has no DataMember marks. Both length bounds are exposed as String but stored in
''' Integer fields, so each get and set performs a conversion.
''' </summary>
Public Class Request_RandomPassword
    Public Property AuthenticationToken As String
    Public Property MinLength As String
        Get
            ' The getter converts the stored Integer back to text, so a stored 8 returns "8".
            ' Formatting in the original input, such as " 08", is not kept.
            Return Me.intMinLength
        End Get
        Set(value As String)
            ' Assigning a String to the Integer field converts it: "8" stores 8, Nothing stores 0,
            ' and "" or "abc" throws InvalidCastException out of the setter. That exception also
            ' occurs when the setter runs during deserialization.
            Me.intMinLength = value
        End Set
    End Property

    Public Property MaxLength As String
        Get
            Return Me.intMaxLength
        End Get
        Set(value As String)
            ' MaxLength converts the same way as MinLength. Nothing here checks that the stored
            ' maximum is at least the stored minimum.
            Me.intMaxLength = value
        End Set
    End Property

    ''' <summary>
    ''' Both backing fields start at 0, so an unset MinLength or MaxLength reads back as "0".
    ''' </summary>
    Private intMinLength As Integer, intMaxLength As Integer
End Class


Public Class Request_User_Disable

    <DataMember()> Public Property AuthenticationToken As String
    <DataMember()> Public Property UserID As Integer
    ''' <summary>
    ''' Disable is a Boolean that reads False when unset, so the sender must set it explicitly to
    ''' ask for True.
    ''' </summary>
    <DataMember()> Public Property Disable As Boolean

End Class

Public Class Request_User_List

    <DataMember()> Public Property AuthenticationToken As String
    <DataMember()> Public Property CompanyID As Integer
    <DataMember()> Public Property LocationID As Integer
    ''' <summary>
    ''' DropDownFilter is an enum member, so an unset value arrives as the enum's zero value.
    ''' </summary>
    <DataMember()> Public Property DropDownFilter As Common.Enums_SoltaZo.DropDownFilter
    ''' <summary>
    ''' ExcludeDisable reads False unless the sender sets it.
    ''' </summary>
    <DataMember()> Public Property ExcludeDisable As Boolean

End Class

Public Class Request_User_Lock

    <DataMember()> Public Property AuthenticationToken As String
    <DataMember()> Public Property UserID As Integer

End Class

Public Class Request_User_Reset

    <DataMember()> Public Property AuthenticationToken As String
    <DataMember()> Public Property UserID As Integer

End Class

Public Class Request_User_Save

    <DataMember()> Public Property AuthenticationToken As String
    <DataMember()> Public Property EditMode As Integer
    <DataMember()> Public Property UserID As Integer
    <DataMember()> Public Property CompanyID As Integer
    <DataMember()> Public Property LocationID As Integer
    ''' <summary>
    ''' Model_UserInfo and Col_UserPhones are reference types that stay Nothing unless the caller
    ''' assigns them, so a reader should check both before use.
    ''' </summary>
    <DataMember()> Public Property Model_UserInfo As Model_UserInfo
    <DataMember()> Public Property Col_UserPhones As ObjectModel.ObservableCollection(Of viewUsersPhone_Phone)

End Class
