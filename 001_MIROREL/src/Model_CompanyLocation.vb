' Holds one company location as plain values: identifiers, tax and license details, separate
' billing and shipping address sets, phone and fax parts, and many status and option settings.
' Each property reads and writes only its own private field, with no validation, defaulting or
' cross-property logic. Many settings with flag-like names, such as Disabled and ShipSameAsBill,
' are Integers rather than Booleans, so any value, such as 2 or -1, is stored as given and callers
' decide how to read it. CompanyID ties the location to a company number, but nothing here loads
' or checks that company.
Option Strict On
Option Explicit On
Public Class Model_CompanyLocation
	#Region " Private Class Members "
	''' <summary>
	''' Every Integer field starts at 0 and every String at Nothing; there is no constructor that
	''' sets other defaults.
	''' </summary>
	Private intCompanyLocationID As Integer
    Private intOCID As Integer
    Private intORID As Integer
    Private intOLID As Integer
    ''' <summary>
    ''' Holds the owning company's ID as a bare Integer; no reference to a Model_Company object is
    ''' kept, so the two are matched only by this number.
    ''' </summary>
    Private intCompanyID As Integer
	Private strLocationName As String
	Private strAccountingCode As String
	''' <summary>
	''' Tax IDs are Strings, so punctuation and leading zeros are kept; "0123" keeps its leading
	''' zero instead of becoming 123.
	''' </summary>
	Private strFederalTaxID As String
	Private strStateTaxID As String
	''' <summary>
	''' The business phone and business fax are each split into country code, area code and number
	''' Strings; nothing joins, trims or validates the parts.
	''' </summary>
	Private strBusinessPhoneCountryCode As String
	Private strBusinessPhoneAreaCode As String
	Private strBusinessPhone As String
	Private strBusinessFAXCountryCode As String
	Private strBusinessFAXAreaCode As String
	Private strBusinessFAX As String
	''' <summary>
	''' The billing fields mirror the shipping set below but are stored separately; the billing set
	''' has no country field of its own, while the shipping set has ShipCountryID.
	''' </summary>
	Private strBillAddress1 As String
	Private strBillAddress2 As String
	Private strBillCity As String
    Private intBillStateID As Integer
    Private strBillZipcode As String
    ''' <summary>
    ''' Coordinates are text, so a value like "40.7" must be parsed by the caller before any numeric
    ''' use, and no latitude or longitude range is enforced.
    ''' </summary>
    Private strBillLatitude As String
    Private strBillLongitude As String
    Private strBillCounty As String
	Private strShipAddress1 As String
	Private strShipAddress2 As String
	Private strShipCity As String
    Private intShipStateID As Integer
    Private strShipZipcode As String
    Private strShipLatitude As String
    Private strShipLongitude As String
    Private strShipCounty As String
	Private intShipCountryID As Integer
    ''' <summary>
    ''' ShipSameAsBill copies nothing: setting it leaves every Ship field as it was, so the shipping
    ''' values can still differ from the billing values.
    ''' </summary>
    Private intShipSameAsBill As Integer
    ''' <summary>
    ''' A third fax number, apart from the business fax, stored in the same three-part text form.
    ''' </summary>
    Private strGatewayFAXCountryCode As String
    Private strGatewayFAXAreaCode As String
    Private strGatewayFAX As String
    ''' <summary>
    ''' Disabled and DisabledLocation are two separate Integers; setting one does not change the
    ''' other.
    ''' </summary>
    Private intDisabled As Integer
    ''' <summary>
    ''' PastDue and PastDueStatusID are stored independently; no rule here keeps them in step.
    ''' </summary>
    Private intPastDue As Integer
    Private intContingent As Integer
	Private strInvoiceHeader As String
    Private intAssetDeliveryInstructions As Integer
	Private strAssetDeliveryInstructionsNote As String
    Private intPastDueStatusID As Integer
    Private intAutoSyncAR As Integer
	Private strLicenseNumber As String
    Private intDisabledLocation As Integer
    Private intInventoryExceptionDays As Integer
    Private intInsuranceCert As Integer
    Private intLicense As Integer
    ''' <summary>
    ''' License and bond expiry values are text, so no parsing, comparison or expiry check happens
    ''' in this class.
    ''' </summary>
    Private strLicenseExpDate As String
    Private intBond As Integer
	Private strBondExpDate As String
	Private strNotificationEmail As String
    ''' <summary>
    ''' The three Sent...ID Integers are separate from the InsuranceCert, License and Bond values;
    ''' changing one group never changes the other, and all start at 0.
    ''' </summary>
    Private intSentInsuranceID As Integer
    Private intSentLicenseID As Integer
    Private intSentBondID As Integer
    Private intDisplayLocationInfo As Integer
    Private intRemitInvoiceToLocation As Integer
    Private intDisplayAuctionButton As Integer
    Private intPlatePurchase As Integer
    Private intCalmeTecPlatePurchase As Integer
	''' <summary>
	''' A single String, so any list format packed inside it is left to the caller; nothing here
	''' splits or checks it.
	''' </summary>
	Private strPlatePurchaseAssignmentTypes As String
    Private intNoInternalNotificaiton As Integer
    Private intPlacementAce As Integer
    ''' <summary>
    ''' This MaxDays belongs to the location and is separate from Model_Company.MaxDays; nothing in
    ''' these classes merges the two or prefers one over the other.
    ''' </summary>
    Private intMaxDays As Integer
    ''' <summary>
    ''' TimeZone and DST are plain Integers; no offset or clock adjustment is computed from them
    ''' here.
    ''' </summary>
    Private intTimeZone As Integer
    Private intDST As Integer

	#End Region
	#Region " Public Properties "
	
    ''' <summary>
    ''' Stored as given; 0 is the default for a location whose ID was never set.
    ''' </summary>
    Public Property CompanyLocationID() As Integer
		Get
			Return intCompanyLocationID
		End Get
		Set(ByVal Value As Integer)
			intCompanyLocationID = Value
		End Set
	End Property

    Public Property OCID() As Integer
		Get
			Return intOCID
		End Get
		Set(ByVal Value As Integer)
			intOCID = Value
		End Set
	End Property

    Public Property ORID() As Integer
		Get
			Return intORID
		End Get
		Set(ByVal Value As Integer)
			intORID = Value
		End Set
	End Property

    Public Property OLID() As Integer
		Get
			Return intOLID
		End Get
		Set(ByVal Value As Integer)
			intOLID = Value
		End Set
	End Property

    Public Property CompanyID() As Integer
		Get
			Return intCompanyID
		End Get
		Set(ByVal Value As Integer)
			intCompanyID = Value
		End Set
	End Property

	''' <summary>
	''' Returns Nothing until a name is assigned.
	''' </summary>
	Public Property LocationName() As String
		Get
			Return strLocationName
		End Get
		Set(ByVal Value As String)
			strLocationName = Value
		End Set
	End Property

	''' <summary>
	''' Free text with no format or length check.
	''' </summary>
	Public Property AccountingCode() As String
		Get
			Return strAccountingCode
		End Get
		Set(ByVal Value As String)
			strAccountingCode = Value
		End Set
	End Property

    Public Property FederalTaxID() As String
		Get
			Return strFederalTaxID
		End Get
		Set(ByVal Value As String)
			strFederalTaxID = Value
		End Set
	End Property

    Public Property StateTaxID() As String
		Get
			Return strStateTaxID
		End Get
		Set(ByVal Value As String)
			strStateTaxID = Value
		End Set
	End Property

    Public Property BusinessPhoneCountryCode() As String
		Get
			Return strBusinessPhoneCountryCode
		End Get
		Set(ByVal Value As String)
			strBusinessPhoneCountryCode = Value
		End Set
	End Property

	Public Property BusinessPhoneAreaCode() As String
		Get
			Return strBusinessPhoneAreaCode
		End Get
		Set(ByVal Value As String)
			strBusinessPhoneAreaCode = Value
		End Set
	End Property

    Public Property BusinessPhone() As String
		Get
			Return strBusinessPhone
		End Get
		Set(ByVal Value As String)
			strBusinessPhone = Value
		End Set
	End Property

    Public Property BusinessFAXCountryCode() As String
		Get
			Return strBusinessFAXCountryCode
		End Get
		Set(ByVal Value As String)
            strBusinessFAXCountryCode = value
		End Set
	End Property

    Public Property BusinessFAXAreaCode() As String
		Get
			Return strBusinessFAXAreaCode
		End Get
		Set(ByVal Value As String)
            strBusinessFAXAreaCode = value
		End Set
	End Property

    Public Property BusinessFAX() As String
		Get
			Return strBusinessFAX
		End Get
		Set(ByVal Value As String)
            strBusinessFAX = value
		End Set
	End Property

    ''' <summary>
    ''' Writes only the billing set; ShipAddress1 and the other Ship fields are untouched.
    ''' </summary>
    Public Property BillAddress1() As String
		Get
			Return strBillAddress1
		End Get
		Set(ByVal Value As String)
            strBillAddress1 = value
		End Set
	End Property

    Public Property BillAddress2() As String
		Get
            Return strBillAddress2
		End Get
		Set(ByVal Value As String)
            strBillAddress2 = value
		End Set
	End Property

    Public Property BillCity() As String
		Get
            Return strBillCity
		End Get
		Set(ByVal Value As String)
            strBillCity = value
		End Set
	End Property

    ''' <summary>
    ''' An Integer ID, while the county and zip beside it are text; no state name is held here.
    ''' </summary>
    Public Property BillStateID() As Integer
        Get
            Return intBillStateID
        End Get
        Set(ByVal value As Integer)
            intBillStateID = value
        End Set
    End Property

    ''' <summary>
    ''' Text, so "01234" keeps its leading zero instead of becoming 1234.
    ''' </summary>
    Public Property BillZipcode() As String
        Get
            Return strBillZipcode
        End Get
        Set(ByVal value As String)
            strBillZipcode = value
        End Set
    End Property

    Public Property BillLatitude() As String
        Get
            Return strBillLatitude
        End Get
        Set(ByVal value As String)
            strBillLatitude = value
        End Set
    End Property

    Public Property BillLongitude() As String
        Get
            Return strBillLongitude
        End Get
        Set(ByVal value As String)
            strBillLongitude = value
        End Set
    End Property

    Public Property BillCounty() As String
        Get
            Return strBillCounty
        End Get
        Set(ByVal value As String)
            strBillCounty = value
        End Set
    End Property

    ''' <summary>
    ''' The shipping set is filled independently of the billing set, even when ShipSameAsBill holds
    ''' a non-zero value.
    ''' </summary>
    Public Property ShipAddress1() As String
        Get
            Return strShipAddress1
        End Get
        Set(ByVal value As String)
            strShipAddress1 = value
        End Set
    End Property

    Public Property ShipAddress2() As String
        Get
            Return strShipAddress2
        End Get
        Set(ByVal value As String)
            strShipAddress2 = value
        End Set
    End Property

    Public Property ShipCity() As String
        Get
            Return strShipCity
        End Get
        Set(ByVal value As String)
            strShipCity = value
        End Set
    End Property

    Public Property ShipStateID() As Integer
        Get
            Return intShipStateID
        End Get
        Set(ByVal value As Integer)
            intShipStateID = value
        End Set
    End Property

    Public Property ShipZipcode() As String
        Get
            Return strShipZipcode
        End Get
        Set(ByVal value As String)
            strShipZipcode = value
        End Set
    End Property

    Public Property ShipLatitude() As String
        Get
            Return strShipLatitude
        End Get
        Set(ByVal value As String)
            strShipLatitude = value
        End Set
    End Property

    Public Property ShipLongitude() As String
        Get
            Return strShipLongitude
        End Get
        Set(ByVal value As String)
            strShipLongitude = value
        End Set
    End Property

    Public Property ShipCounty() As String
        Get
            Return strShipCounty
        End Get
        Set(ByVal value As String)
            strShipCounty = value
        End Set
    End Property

    ''' <summary>
    ''' The only country field on the location; there is no matching billing country.
    ''' </summary>
    Public Property ShipCountryID() As Integer
        Get
            Return intShipCountryID
        End Get
        Set(ByVal value As Integer)
            intShipCountryID = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the stored Integer unchanged; nothing in this class reads it, so its meaning is set
    ''' entirely by callers.
    ''' </summary>
    Public Property ShipSameAsBill() As Integer
        Get
            Return intShipSameAsBill
        End Get
        Set(ByVal value As Integer)
            intShipSameAsBill = value
        End Set
    End Property

    Public Property GatewayFAXCountryCode() As String
        Get
            Return strGatewayFAXCountryCode
        End Get
        Set(ByVal value As String)
            strGatewayFAXCountryCode = value
        End Set
    End Property

    Public Property GatewayFAXAreaCode() As String
        Get
            Return strGatewayFAXAreaCode
        End Get
        Set(ByVal value As String)
            strGatewayFAXAreaCode = value
        End Set
    End Property

    Public Property GatewayFAX() As String
        Get
            Return strGatewayFAX
        End Get
        Set(ByVal value As String)
            strGatewayFAX = value
        End Set
    End Property

    ''' <summary>
    ''' Any Integer is accepted; 2 is kept as 2, not folded to 1.
    ''' </summary>
    Public Property Disabled() As Integer
        Get
            Return intDisabled
        End Get
        Set(ByVal value As Integer)
            intDisabled = value
        End Set
    End Property

    Public Property PastDue() As Integer
        Get
            Return intPastDue
        End Get
        Set(ByVal value As Integer)
            intPastDue = value
        End Set
    End Property

    Public Property Contingent() As Integer
        Get
            Return intContingent
        End Get
        Set(ByVal value As Integer)
            intContingent = value
        End Set
    End Property

    Public Property InvoiceHeader() As String
        Get
            Return strInvoiceHeader
        End Get
        Set(ByVal value As String)
            strInvoiceHeader = value
        End Set
    End Property

    ''' <summary>
    ''' Paired with the String note below in name only; setting one leaves the other unchanged.
    ''' </summary>
    Public Property AssetDeliveryInstructions() As Integer
        Get
            Return intAssetDeliveryInstructions
        End Get
        Set(ByVal value As Integer)
            intAssetDeliveryInstructions = value
        End Set
    End Property

    Public Property AssetDeliveryInstructionsNote() As String
        Get
            Return strAssetDeliveryInstructionsNote
        End Get
        Set(ByVal value As String)
            strAssetDeliveryInstructionsNote = value
        End Set
    End Property

    Public Property PastDueStatusID() As Integer
        Get
            Return intPastDueStatusID
        End Get
        Set(ByVal value As Integer)
            intPastDueStatusID = value
        End Set
    End Property

    Public Property AutoSyncAR() As Integer
        Get
            Return intAutoSyncAR
        End Get
        Set(ByVal value As Integer)
            intAutoSyncAR = value
        End Set
    End Property

    Public Property LicenseNumber() As String
        Get
            Return strLicenseNumber
        End Get
        Set(ByVal value As String)
            strLicenseNumber = value
        End Set
    End Property

    Public Property DisabledLocation() As Integer
        Get
            Return intDisabledLocation
        End Get
        Set(ByVal value As Integer)
            intDisabledLocation = value
        End Set
    End Property

    ''' <summary>
    ''' No bound is enforced, so a negative value is stored as given.
    ''' </summary>
    Public Property InventoryExceptionDays() As Integer
        Get
            Return intInventoryExceptionDays
        End Get
        Set(ByVal value As Integer)
            intInventoryExceptionDays = value
        End Set
    End Property

    Public Property InsuranceCert() As Integer
        Get
            Return intInsuranceCert
        End Get
        Set(ByVal value As Integer)
            intInsuranceCert = value
        End Set
    End Property

    Public Property License() As Integer
        Get
            Return intLicense
        End Get
        Set(ByVal value As Integer)
            intLicense = value
        End Set
    End Property

    ''' <summary>
    ''' Held as text, so "expired" can only be judged by a caller that parses it.
    ''' </summary>
    Public Property LicenseExpDate() As String
        Get
            Return strLicenseExpDate
        End Get
        Set(ByVal value As String)
            strLicenseExpDate = value
        End Set
    End Property

    Public Property Bond() As Integer
        Get
            Return intBond
        End Get
        Set(ByVal value As Integer)
            intBond = value
        End Set
    End Property

    Public Property BondExpDate() As String
        Get
            Return strBondExpDate
        End Get
        Set(ByVal value As String)
            strBondExpDate = value
        End Set
    End Property

    ''' <summary>
    ''' One String with no address check; if several addresses are packed into it, splitting them is
    ''' up to the caller.
    ''' </summary>
    Public Property NotificationEmail() As String
        Get
            Return strNotificationEmail
        End Get
        Set(ByVal value As String)
            strNotificationEmail = value
        End Set
    End Property

    Public Property SentInsuranceID() As Integer
        Get
            Return intSentInsuranceID
        End Get
        Set(ByVal value As Integer)
            intSentInsuranceID = value
        End Set
    End Property

    Public Property SentLicenseID() As Integer
        Get
            Return intSentLicenseID
        End Get
        Set(ByVal value As Integer)
            intSentLicenseID = value
        End Set
    End Property

    Public Property SentBondID() As Integer
        Get
            Return intSentBondID
        End Get
        Set(ByVal value As Integer)
            intSentBondID = value
        End Set
    End Property

    Public Property DisplayLocationInfo() As Integer
        Get
            Return intDisplayLocationInfo
        End Get
        Set(ByVal value As Integer)
            intDisplayLocationInfo = value
        End Set
    End Property

    Public Property RemitInvoiceToLocation() As Integer
        Get
            Return intRemitInvoiceToLocation
        End Get
        Set(ByVal value As Integer)
            intRemitInvoiceToLocation = value
        End Set
    End Property

    Public Property DisplayAuctionButton() As Integer
        Get
            Return intDisplayAuctionButton
        End Get
        Set(ByVal value As Integer)
            intDisplayAuctionButton = value
        End Set
    End Property

    ''' <summary>
    ''' PlatePurchase and CalmeTecPlatePurchase are separate Integers, and neither is derived from the
    ''' other.
    ''' </summary>
    Public Property PlatePurchase() As Integer
        Get
            Return intPlatePurchase
        End Get
        Set(ByVal value As Integer)
            intPlatePurchase = value
        End Set
    End Property

    Public Property CalmeTecPlatePurchase() As Integer
        Get
            Return intCalmeTecPlatePurchase
        End Get
        Set(ByVal value As Integer)
            intCalmeTecPlatePurchase = value
        End Set
    End Property

    Public Property PlatePurchaseAssignmentTypes() As String
        Get
            Return strPlatePurchaseAssignmentTypes
        End Get
        Set(ByVal value As String)
            strPlatePurchaseAssignmentTypes = value
        End Set
    End Property

    ''' <summary>
    ''' Integer value with no meaning defined in this class; 0 is the default.
    ''' </summary>
    Public Property NoInternalNotificaiton() As Integer
        Get
            Return intNoInternalNotificaiton
        End Get
        Set(ByVal value As Integer)
            intNoInternalNotificaiton = value
        End Set
    End Property

    Public Property PlacementAce() As Integer
        Get
            Return intPlacementAce
        End Get
        Set(ByVal value As Integer)
            intPlacementAce = value
        End Set
    End Property

    Public Property MaxDays() As Integer
        Get
            Return intMaxDays
        End Get
        Set(ByVal value As Integer)
            intMaxDays = value
        End Set
    End Property

    Public Property TimeZone() As Integer
        Get
            Return intTimeZone
        End Get
        Set(ByVal value As Integer)
            intTimeZone = value
        End Set
    End Property

    ''' <summary>
    ''' An Integer rather than a Boolean, so values other than 0 and 1 can be stored.
    ''' </summary>
    Public Property DST() As Integer
        Get
            Return intDST
        End Get
        Set(ByVal value As Integer)
            intDST = value
        End Set
    End Property

    #End Region
End Class
