' Defines the result objects that service operations return to callers. Nearly every class pairs
' an integer StatusCode and a StatusMessage with the payload for one load, save, delete or similar
' action. Payload lists are ObservableCollection instances, which raise change notifications as
' items are added or removed, so anything bound to them sees later changes. Only three classes
' create their collection in a constructor; in the others every collection stays Nothing until the
' producer assigns one, so readers must check before enumerating. Result_RepoRoute is the
' exception to the shared shape: it uses lowercase properties over private backing fields.
Imports System.Web
Imports Common
Imports System.Runtime.Serialization
Imports Infragistics.Documents.Excel
''' <summary>
''' Besides the status, the delete result carries the current restrictions, using the same element
''' type as the Save and Load results, so a caller can rebind its list from any of the three.
''' </summary>
Public Class Result_CompanyPasswordRestriction_Delete
    Public Property StatusCode As Integer
    Public Property StatusMessage As String
    Public Property Col_CurrentPasswordRestrictions As ObjectModel.ObservableCollection(Of ViewPasswordRestriction_All)
End Class
''' <summary>
''' The save result has exactly the same three members as the delete result, so code that reads one
''' can read the other unchanged.
''' </summary>
Public Class Result_CompanyPasswordRestriction_Save
    Public Property StatusCode As Integer
    Public Property StatusMessage As String
    Public Property Col_CurrentPasswordRestrictions As ObjectModel.ObservableCollection(Of ViewPasswordRestriction_All)
End Class
''' <summary>
''' ShowPasswordRestriction is a flag separate from the lists, and the two collections hold
''' different element types: valid options on one side, currently applied restrictions on the other.
''' </summary>
Public Class Result_CompanyPasswordRestrictions_Load
    Public Property StatusCode As Integer
    Public Property StatusMessage As String
    Public Property ShowPasswordRestriction As Boolean
    Public Property Col_AvailablePasswordRestrictions As ObjectModel.ObservableCollection(Of tblValidPasswordOption_All)
    Public Property Col_CurrentPasswordRestrictions As ObjectModel.ObservableCollection(Of ViewPasswordRestriction_All)
End Class
''' <summary>
''' Vendor branches and vendor users share the Model_CompanyVendorList element type, so the two
''' lists are told apart only by the property that holds them. CompanyServices is a single settings
''' object, not a list.
''' </summary>
Public Class Result_CompanyServices_Load
<DataMember>
Public Property StatusCode As Integer
<DataMember>
Public Property StatusMessage As String
<DataMember>
Public Property Col_VendorBranches As ObjectModel.ObservableCollection(Of Model_CompanyVendorList)
<DataMember>
Public Property Col_VendorUsers As ObjectModel.ObservableCollection(Of Model_CompanyVendorList)
    <DataMember>
    Public Property CompanyServices As tblCompanyServiceSetting_List
End Class
''' <summary>
''' Services come back here as a collection of Model_CompanyVendorList, not as the single settings
''' object that the Load result carries.
''' </summary>
Public Class Result_CompanyServices_Save
<DataMember>
Public Property StatusCode As Integer
<DataMember>
Public Property StatusMessage As String
<DataMember>
Public Property Col_CompanyServices As ObjectModel.ObservableCollection(Of Model_CompanyVendorList)

End Class
Public Class Result_CompanySpecialRules_Load
    ''' <summary>
    ''' Creating the collection here means a new result never has Nothing for this list, so a
    ''' producer can add rules and a consumer can enumerate without a null check. An empty list then
    ''' simply means no rules were added.
    ''' </summary>
    Public Sub New()
        Col_CompanySpecialRules = New ObjectModel.ObservableCollection(Of Model_CompanySpecialRule)
    End Sub
    <DataMember>
    Public Property StatusCode As Integer
    <DataMember>
    Public Property StatusMessage As String
    <DataMember>
    Public Property ShowCompanySpecialRules As Boolean
    <DataMember>
    Public Property Col_CompanySpecialRules As ObjectModel.ObservableCollection(Of Model_CompanySpecialRule)

End Class
''' <summary>
''' Carries only the status code and message, with no payload.
''' </summary>
Public Class Result_CompanySpecialRules_Save
    <DataMember>
    Public Property StatusCode As Integer
    <DataMember>
    Public Property StatusMessage As String

End Class
''' <summary>
''' Returns two lists of different element types, users and auto-assign CSRs, next to the status.
''' </summary>
Public Class Result_CompanyLocation_CSR_Save
    <DataMember>
    Public Property StatusCode As Integer
    <DataMember>
    Public Property StatusMessage As String
    <DataMember>
    Public Property Col_Users As ObjectModel.ObservableCollection(Of viewUsers_RC_List)
    <DataMember>
    Public Property Col_AutoAssignCSRs As ObjectModel.ObservableCollection(Of viewDefaultCSR_List)

End Class
Public Class Result_CompanyLocation_Disable
    <DataMember>
    Public Property StatusCode As Integer
    <DataMember>
    Public Property StatusMessage As String

End Class
Public Class Result_CompanyLocation_Load
    ''' <summary>
    ''' As in the special-rules result, the list is created up front so it is empty rather than
    ''' Nothing when no locations are added.
    ''' </summary>
    Public Sub New()
        Col_CompanyLocations = New ObjectModel.ObservableCollection(Of ViewCompanyLocation_RC_List)
    End Sub
    <DataMember>
    Public Property StatusCode As Integer
    <DataMember>
    Public Property StatusMessage As String
    <DataMember>
    Public Property ShowOptionsButtons As Boolean
    <DataMember>
    Public Property Col_CompanyLocations As ObjectModel.ObservableCollection(Of ViewCompanyLocation_RC_List)

End Class
Public Class Result_CompanyLocation_Save
    ''' <summary>
    ''' Same up-front creation as the location Load result, so Col_CompanyLocations is never Nothing
    ''' on a new instance.
    ''' </summary>
    Public Sub New()
        Col_CompanyLocations = New ObjectModel.ObservableCollection(Of ViewCompanyLocation_RC_List)
    End Sub
    <DataMember>
    Public Property StatusCode As Integer
    <DataMember>
    Public Property StatusMessage As String
    <DataMember>
    Public Property CompanyLocationID As Integer

    Public Property Col_CompanyLocations As ObjectModel.ObservableCollection(Of ViewCompanyLocation_RC_List)

End Class
''' <summary>
''' Bundles into one result two visibility flags, six tooltip strings, four lookup lists and the
''' location record. Every string and collection here stays Nothing unless the producer fills it.
''' </summary>
Public Class Result_CompanyLocationInfo_Load
    <DataMember>
    Public Property StatusCode As Integer
    <DataMember>
    Public Property StatusMessage As String
    <DataMember>
    Public Property ShowVendorItems As Boolean
    <DataMember>
    Public Property ShowLenderItems As Boolean
    <DataMember>
    Public Property EmailTooltip As String
    <DataMember>
    Public Property NotificationTooltip As String
    <DataMember>
    Public Property AddressTooltip As String
    <DataMember>
    Public Property TimezoneTooltip As String
    <DataMember>
    Public Property LocationFormsToolTip As String
    <DataMember>
    Public Property InternalNotificationsToolTip As String
    <DataMember>
    Public Property Timezones As ObjectModel.ObservableCollection(Of tblValidTimeZone_List)
    <DataMember>
    Public Property Col_LPRProviders As ObjectModel.ObservableCollection(Of tblValidLPRProviderName_List)
    <DataMember>
    Public Property Col_Users As ObjectModel.ObservableCollection(Of viewUsers_RC_List)
    <DataMember>
    Public Property Col_CSRs As ObjectModel.ObservableCollection(Of viewDefaultCSR_List)
    <DataMember>
    Public Property CompanyLocation As ViewCompanyLocation_RC_All

End Class
''' <summary>
''' The Delete, Load and Save results for form addresses have identical members (status, forms and
''' address list), so one handler can read any of them.
''' </summary>
Public Class Result_LocationFormAddress_Delete
    <DataMember>
    Public Property StatusCode As Integer
    <DataMember>
    Public Property StatusMessage As String
    <DataMember>
    Public Property Col_Forms As ObjectModel.ObservableCollection(Of tblValidAddressMaintenance_List)
    <DataMember>
    Public Property Col_AddressList As ObjectModel.ObservableCollection(Of viewAddressMaintenance_List)

End Class
Public Class Result_LocationFormAddress_Load
    <DataMember>
    Public Property StatusCode As Integer
    <DataMember>
    Public Property StatusMessage As String
    <DataMember>
    Public Property Col_Forms As ObjectModel.ObservableCollection(Of tblValidAddressMaintenance_List)
    <DataMember>
    Public Property Col_AddressList As ObjectModel.ObservableCollection(Of viewAddressMaintenance_List)

End Class
Public Class Result_LocationFormAddress_Save
    <DataMember>
    Public Property StatusCode As Integer
    <DataMember>
    Public Property StatusMessage As String
    <DataMember>
    Public Property Col_Forms As ObjectModel.ObservableCollection(Of tblValidAddressMaintenance_List)
    <DataMember>
    Public Property Col_AddressList As ObjectModel.ObservableCollection(Of viewAddressMaintenance_List)

End Class
''' <summary>
''' Combines the plate-purchase members of Result_LocationPlatePurchase_Load with the form and
''' address lists of the form-address results, and adds the CalmeTecPlatePurchase flag.
''' </summary>
Public Class Result_LocationInfoOptions_Load
    <DataMember>
    Public Property StatusCode As Integer
    <DataMember>
    Public Property StatusMessage As String
    <DataMember>
    Public Property CalmeTecPlatePurchase As Boolean
    <DataMember>
    Public Property ZipcodeCount As Integer
    <DataMember>
    Public Property Col_ClientExcludedList As ObjectModel.ObservableCollection(Of Model_ClientExcludedList)
    <DataMember>
    Public Property Col_PlatePurchaseOptions As ObjectModel.ObservableCollection(Of Model_PlatePurchaseOptions)
    <DataMember>
    Public Property Col_Forms As ObjectModel.ObservableCollection(Of tblValidAddressMaintenance_List)
    <DataMember>
    Public Property Col_AddressList As ObjectModel.ObservableCollection(Of viewAddressMaintenance_List)

End Class
Public Class Result_LocationPlatePurchase_Load
    <DataMember>
    Public Property StatusCode As Integer
    <DataMember>
    Public Property StatusMessage As String
    <DataMember>
    Public Property ZipcodeCount As Integer
    <DataMember>
    Public Property Col_ClientExcludedList As ObjectModel.ObservableCollection(Of Model_ClientExcludedList)
    <DataMember>
    Public Property Col_PlatePurchaseOptions As ObjectModel.ObservableCollection(Of Model_PlatePurchaseOptions)

End Class
Public Class Result_LocationPlatePurchase_Save
    <DataMember>
    Public Property StatusCode As Integer
    <DataMember>
    Public Property StatusMessage As String

End Class
Public Class Result_LocationPPZipcode_Load
    <DataMember>
    Public Property StatusCode As Integer
    <DataMember>
    Public Property StatusMessage As String

    ''' <summary>
    ''' Zip code data travels as a raw byte array; its layout is decided by the code that fills and
    ''' reads it.
    ''' </summary>
    Public Property Zipcodes As Byte()

End Class
Public Class Result_LocationPPZipcodes_Delete
    <DataMember>
    Public Property StatusCode As Integer
    <DataMember>
    Public Property StatusMessage As String

End Class
Public Class Result_Logs
    <DataMember>
    Public Property StatusCode As Integer
    <DataMember>
    Public Property StatusMessage As String

End Class
Public Class Result_DoNotUseList_Close
    <DataMember>
    Public Property StatusCode As Integer
    <DataMember>
    Public Property StatusMessage As String

End Class
''' <summary>
''' Agents and do-not-use entries both use Model_Validation, so which list an item belongs to is
''' known only from the property that holds it. The Save result below has the same four members.
''' </summary>
Public Class Result_DoNotUseList_Load
    <DataMember>
    Public Property StatusCode As Integer
    <DataMember>
    Public Property StatusMessage As String
    <DataMember>
    Public Property Col_Agents As ObjectModel.ObservableCollection(Of Model_Validation)
    <DataMember>
    Public Property Col_DoNotUse As ObjectModel.ObservableCollection(Of Model_Validation)

End Class
Public Class Result_DoNotUseList_Save
    <DataMember>
    Public Property StatusCode As Integer
    <DataMember>
    Public Property StatusMessage As String
    <DataMember>
    Public Property Col_Agents As ObjectModel.ObservableCollection(Of Model_Validation)
    <DataMember>
    Public Property Col_DoNotUse As ObjectModel.ObservableCollection(Of Model_Validation)

End Class
''' <summary>
''' This is the only class in the file marked DataContract. ExcelFile carries the file content as
''' bytes and stays Nothing until assigned.
''' </summary>
<DataContract>
Public Class Result_Excel
    <DataMember>
    Public Property StatusCode As Integer
    <DataMember>
    Public Property StatusMessage As String

    <DataMember>
    Public Property ExcelFile As Byte()
End Class
Public Class Result_Police
    <DataMember>
    Public Property StatusCode As Integer
    <DataMember>
    Public Property StatusMessage As String
    ''' <summary>
    ''' Take uses the Enums_SoltaZo.Take type, so sender and receiver must agree on that
    ''' enum's members for the value to deserialize.
    ''' </summary>
    <DataMember>
    Public Property Take As Enums_SoltaZo.Take
    <DataMember>
    Public Property Col_Police As ObjectModel.ObservableCollection(Of Model_Police)
End Class
''' <summary>
''' Unlike the other results, this one exposes lowercase success, status, code and message
''' properties. Code that handles StatusCode and StatusMessage on the other results therefore cannot
''' read it the same way.
''' </summary>
Public Class Result_RepoRoute
    Public Sub New()
        ' Status and message start as empty strings, so reading them before any assignment gives
        ' "" rather than Nothing. success still defaults to False and code to 0, and assigning
        ' Nothing later still stores Nothing.
        strStatus = ""
        strMessage = ""
    End Sub

    Private blnSuccess As Boolean
    Private strStatus As String
    Private intCode As Integer
    Private strMessage As String

    Public Property success As Boolean
        Get
            Return blnSuccess
        End Get
        Set(value As Boolean)
            blnSuccess = value
        End Set
    End Property
    Public Property status As String
        Get
            Return strStatus
        End Get
        Set(value As String)
            strStatus = value
        End Set
    End Property
    Public Property code As Integer
        Get
            Return intCode
        End Get
        Set(value As Integer)
            intCode = value
        End Set
    End Property
    Public Property message As String
        Get
            Return strMessage
        End Get
        Set(value As String)
            Try
                strMessage = value
            Catch ex As Exception
            End Try
        End Set
    End Property
End Class
''' <summary>
''' VersionStatus is a plain integer whose meaning comes from the producer. InstallURL is a string
''' that stays Nothing unless assigned.
''' </summary>
Public Class Result_VersionControl
    <DataMember>
    Public Property StatusCode As Integer
    <DataMember>
    Public Property StatusMessage As String
    <DataMember>
    Public Property VersionStatus As Integer
    <DataMember>
    Public Property InstallURL As String
End Class
