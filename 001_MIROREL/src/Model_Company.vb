' Holds one company record as plain values: identifiers, name and address parts, split phone and
' fax numbers, a group of Short guarantee figures, audit values kept as text, and billing and
' third-party settings. Each property reads and writes only its own private field, with no check,
' conversion or link to any other property. There is no constructor, so a new instance holds 0 in
' every Integer and Short, False in every Boolean and Nothing in every String until a caller
' assigns them, in any order.
Option Strict On
Option Explicit On
Imports Common.Constants_SoltaZo

Public Class Model_Company
	''' <summary>
	''' CompanyID and the OCID, ORID and OLID values are four separate Integers; none is derived
	''' from another, and no range check is made, so a negative value is kept as given.
	''' </summary>
	Private mintCompanyID, mintOCID, mintORID, mintOLID As Integer
	''' <summary>
	''' Option Strict On makes an Integer-to-Short assignment a compile error, so callers filling
	''' these from Integer data must convert explicitly, e.g. CShort(45); a value outside -32768 to
	''' 32767 then throws OverflowException at that conversion, before this class sees it.
	''' </summary>
	Private msrtDataEntryGuarantee, msrtDispatchGuarantee, msrtInitialUpdateGuarantee, msrtUpdateGuarantee, msrtRecoveryNotificationGuarantee, msrtReportCompletionGuarantee, msrtLocksmithServiceGuarantee, msrtAuctionDeliveryGuarantee, msrtStorageNotificationGuarantee, msrtDeliveryNotificationGuarantee, msrtDRNStatus As Short
	''' <summary>
	''' Every text field here, coordinates and audit values included, is a String, so no format is
	''' parsed or enforced; a value set as "40.7" comes back as the same text, and each field stays
	''' Nothing until assigned.
	''' </summary>
	Private mstrCompanyName, mstrURLName, mstrAddress1, mstrAddress2, mstrCity, mstrCounty, mstrZipcode, mstrLatitude, mstrLongitude, mstrMainCountryCode, mstrMainAreaCode, mstrMainPhoneNumber,
		mstrFaxCountryCode, mstrFaxAreaCode, mstrFaxPhoneNumber, mstrLastSyncDate, mstrInsertID, mstrInsertDate, mstrLastUpdateID, mstrLastUpdateDate, mstrInvoiceText, mstrRISCAllianceID, mstrStateCode As String
	''' <summary>
	''' StateID and CountryID are Integers while StateCode and the phone country codes are Strings;
	''' setting one never updates the other, so the two can disagree unless the caller sets both.
	''' </summary>
	Private mintCompanyTypeID, mintPrimaryLocationID, mintStateID, mintCountryID, mintInvoiceTerms, mintIntDefaultCR, mintCompanyRestrictionTypeID, mintMaxDays, mintCompanyPaymentType As Integer
	''' <summary>
	''' The Boolean fields start False; the fields carry no x, while their matching 3rdParty
	''' property names start with x.
	''' </summary>
	Private mboolLimitedUsers, mbool3rdPartyUpdates, mbool3rdPartyAR, mbool3rdPartyCR, mbool3rdPartyInv, mboolCreditInvoice, mbool3rdPartyAD, mboolLPRExclusion As Boolean
	
	#Region " Public Properties "
	''' <summary>
	''' Because no check is made, a CompanyID of 0, the default, looks the same as one that was
	''' never set.
	''' </summary>
	Public Property CompanyID() As Integer
		Get
			Return mintCompanyID
		End Get
		Set(value As Integer)
			mintCompanyID = value
		End Set
	End Property
	
	Public Property OCID() As Integer
		Get
			Return mintOCID
		End Get
		Set(value As Integer)
			mintOCID = value
		End Set
	End Property
	
	Public Property ORID() As Integer
		Get
			Return mintORID
		End Get
		Set(value As Integer)
			mintORID = value
		End Set
	End Property
	
	Public Property OLID() As Integer
		Get
			Return mintOLID
		End Get
		Set(value As Integer)
			mintOLID = value
		End Set
	End Property
	
	''' <summary>
	''' Returns Nothing rather than an empty string until a name is assigned, so callers using
	''' string methods on it must allow for Nothing.
	''' </summary>
	Public Property CompanyName() As String
		Get
			Return mstrCompanyName
		End Get
		Set(value As String)
			mstrCompanyName = value
		End Set
	End Property
	
	Public Property CompanyTypeID() As Integer
		Get
			Return mintCompanyTypeID
		End Get
		Set(value As Integer)
			mintCompanyTypeID = value
		End Set
	End Property
	
	Public Property PrimaryLocationID() As Integer
		Get
			Return mintPrimaryLocationID
		End Get
		Set(value As Integer)
			mintPrimaryLocationID = value
		End Set
	End Property
	
	''' <summary>
	''' The guarantee properties from here through DeliveryNotificationGuarantee are each a separate
	''' Short with no shared total, ordering or dependency; each is set and read on its own.
	''' </summary>
	Public Property DataEntryGuarantee() As Short
		Get
			Return msrtDataEntryGuarantee
		End Get
		Set(value As Short)
			msrtDataEntryGuarantee = value
		End Set
	End Property
	
	Public Property DispatchGuarantee() As Short
		Get
			Return msrtDispatchGuarantee
		End Get
		Set(value As Short)
			msrtDispatchGuarantee = value
		End Set
	End Property
	
	Public Property InitialUpdateGuarantee() As Short
		Get
			Return msrtInitialUpdateGuarantee
		End Get
		Set(value As Short)
			msrtInitialUpdateGuarantee = value
		End Set
	End Property
	
	Public Property UpdateGuarantee() As Short
		Get
			Return msrtUpdateGuarantee
		End Get
		Set(value As Short)
			msrtUpdateGuarantee = value
		End Set
	End Property
	
	Public Property RecoveryNotificationGuarantee() As Short
		Get
			Return msrtRecoveryNotificationGuarantee
		End Get
		Set(value As Short)
			msrtRecoveryNotificationGuarantee = value
		End Set
	End Property
	
	Public Property ReportCompletionGuarantee() As Short
		Get
			Return msrtReportCompletionGuarantee
		End Get
		Set(value As Short)
			msrtReportCompletionGuarantee = value
		End Set
	End Property
	
	Public Property LocksmithServiceGuarantee() As Short
		Get
			Return msrtLocksmithServiceGuarantee
		End Get
		Set(value As Short)
			msrtLocksmithServiceGuarantee = value
		End Set
	End Property
	
	Public Property AuctionDeliveryGuarantee() As Short
		Get
			Return msrtAuctionDeliveryGuarantee
		End Get
		Set(value As Short)
			msrtAuctionDeliveryGuarantee = value
		End Set
	End Property
	
	Public Property StorageNotificationGuarantee() As Short
		Get
			Return msrtStorageNotificationGuarantee
		End Get
		Set(value As Short)
			msrtStorageNotificationGuarantee = value
		End Set
	End Property
	
	Public Property DeliveryNotificationGuarantee() As Short
		Get
			Return msrtDeliveryNotificationGuarantee
		End Get
		Set(value As Short)
			msrtDeliveryNotificationGuarantee = value
		End Set
	End Property
	
	Public Property URLName() As String
		Get
			Return mstrURLName
		End Get
		Set(value As String)
			mstrURLName = value
		End Set
	End Property
	
	''' <summary>
	''' The address is split over Address1, Address2, City, StateID, County, CountryID and Zipcode,
	''' and no combined form is built or kept here.
	''' </summary>
	Public Property Address1() As String
		Get
			Return mstrAddress1
		End Get
		Set(value As String)
			mstrAddress1 = value
		End Set
	End Property
	
	Public Property Address2() As String
		Get
			Return mstrAddress2
		End Get
		Set(value As String)
			mstrAddress2 = value
		End Set
	End Property
	
	Public Property City() As String
		Get
			Return mstrCity
		End Get
		Set(value As String)
			mstrCity = value
		End Set
	End Property
	
	Public Property StateID() As Integer
		Get
			Return mintStateID
		End Get
		Set(value As Integer)
			mintStateID = value
		End Set
	End Property
	
	Public Property County() As String
		Get
			Return mstrCounty
		End Get
		Set(value As String)
			mstrCounty = value
		End Set
	End Property
	
	Public Property CountryID() As Integer
		Get
			Return mintCountryID
		End Get
		Set(value As Integer)
			mintCountryID = value
		End Set
	End Property
	
	''' <summary>
	''' Kept as a String, so leading zeros survive: "01234" stays five characters instead of
	''' becoming the Integer 1234.
	''' </summary>
	Public Property Zipcode() As String
		Get
			Return mstrZipcode
		End Get
		Set(value As String)
			mstrZipcode = value
		End Set
	End Property
	
	''' <summary>
	''' Coordinates are text, so no range such as -90 to 90 for latitude is enforced, and any
	''' numeric use needs a parse by the caller.
	''' </summary>
	Public Property Latitude() As String
		Get
			Return mstrLatitude
		End Get
		Set(value As String)
			mstrLatitude = value
		End Set
	End Property
	
	Public Property Longitude() As String
		Get
			Return mstrLongitude
		End Get
		Set(value As String)
			mstrLongitude = value
		End Set
	End Property
	
	''' <summary>
	''' The main phone number is stored as three text parts, country code, area code and number, and
	''' nothing here joins or validates them; the fax number below follows the same split.
	''' </summary>
	Public Property MainCountryCode() As String
		Get
			Return mstrMainCountryCode
		End Get
		Set(value As String)
			mstrMainCountryCode = value
		End Set
	End Property
	
	Public Property MainAreaCode() As String
		Get
			Return mstrMainAreaCode
		End Get
		Set(value As String)
			mstrMainAreaCode = value
		End Set
	End Property
	
	Public Property MainPhoneNumber() As String
		Get
			Return mstrMainPhoneNumber
		End Get
		Set(value As String)
			mstrMainPhoneNumber = value
		End Set
	End Property
	
	Public Property FaxCountryCode() As String
		Get
			Return mstrFaxCountryCode
		End Get
		Set(value As String)
			mstrFaxCountryCode = value
		End Set
	End Property
	
	Public Property FaxAreaCode() As String
		Get
			Return mstrFaxAreaCode
		End Get
		Set(value As String)
			mstrFaxAreaCode = value
		End Set
	End Property
	
	Public Property FaxPhoneNumber() As String
		Get
			Return mstrFaxPhoneNumber
		End Get
		Set(value As String)
			mstrFaxPhoneNumber = value
		End Set
	End Property
	
	''' <summary>
	''' Held as text rather than a date type, so whatever format the caller writes is returned
	''' unchanged and no comparison or time zone handling happens here.
	''' </summary>
	Public Property LastSyncDate() As String
		Get
			Return mstrLastSyncDate
		End Get
		Set(value As String)
			mstrLastSyncDate = value
		End Set
	End Property
	
	''' <summary>
	''' InsertID and LastUpdateID are Strings, unlike the Integer CompanyID; together with
	''' InsertDate and LastUpdateDate they are audit values that this class never fills itself.
	''' </summary>
	Public Property InsertID() As String
		Get
			Return mstrInsertID
		End Get
		Set(value As String)
			mstrInsertID = value
		End Set
	End Property
	
	Public Property InsertDate() As String
		Get
			Return mstrInsertDate
		End Get
		Set(value As String)
			mstrInsertDate = value
		End Set
	End Property
	
	Public Property LastUpdateID() As String
		Get
			Return mstrLastUpdateID
		End Get
		Set(value As String)
			mstrLastUpdateID = value
		End Set
	End Property
	
	Public Property LastUpdateDate() As String
		Get
			Return mstrLastUpdateDate
		End Get
		Set(value As String)
			mstrLastUpdateDate = value
		End Set
	End Property
	
	''' <summary>
	''' No range check is made; 0 is both the default and a value a caller may set on purpose.
	''' </summary>
	Public Property InvoiceTerms() As Integer
		Get
			Return mintInvoiceTerms
		End Get
		Set(value As Integer)
			mintInvoiceTerms = value
		End Set
	End Property
	
	Public Property IntDefaultCR() As Integer
		Get
			Return mintIntDefaultCR
		End Get
		Set(value As Integer)
			mintIntDefaultCR = value
		End Set
	End Property
	
	Public Property LimitedUsers() As Boolean
		Get
			Return mboolLimitedUsers
		End Get
		Set(value As Boolean)
			mboolLimitedUsers = value
		End Set
	End Property
	
	Public Property CompanyRestrictionTypeID() As Integer
		Get
			Return mintCompanyRestrictionTypeID
		End Get
		Set(value As Integer)
			mintCompanyRestrictionTypeID = value
		End Set
	End Property
	
	''' <summary>
	''' The five x3rdParty flags are independent Booleans; setting one leaves the others untouched.
	''' </summary>
	Public Property x3rdPartyUpdates() As Boolean
		Get
			Return mbool3rdPartyUpdates
		End Get
		Set(value As Boolean)
			mbool3rdPartyUpdates = value
		End Set
	End Property
	
	Public Property x3rdPartyAR() As Boolean
		Get
			Return mbool3rdPartyAR
		End Get
		Set(value As Boolean)
			mbool3rdPartyAR = value
		End Set
	End Property
	
	Public Property x3rdPartyCR() As Boolean
		Get
			Return mbool3rdPartyCR
		End Get
		Set(value As Boolean)
			mbool3rdPartyCR = value
		End Set
	End Property
	
	Public Property x3rdPartyInv() As Boolean
		Get
			Return mbool3rdPartyInv
		End Get
		Set(value As Boolean)
			mbool3rdPartyInv = value
		End Set
	End Property
	
	Public Property InvoiceText() As String
		Get
			Return mstrInvoiceText
		End Get
		Set(value As String)
			mstrInvoiceText = value
		End Set
	End Property
	
	Public Property CreditInvoice() As Boolean
		Get
			Return mboolCreditInvoice
		End Get
		Set(value As Boolean)
			mboolCreditInvoice = value
		End Set
	End Property
	
	''' <summary>
	''' Declared alongside the guarantee Shorts but stored on its own; no status values are defined
	''' or checked here.
	''' </summary>
	Public Property DRNStatus() As Short
		Get
			Return msrtDRNStatus
		End Get
		Set(value As Short)
			msrtDRNStatus = value
		End Set
	End Property
	
	Public Property x3rdPartyAD() As Boolean
		Get
			Return mbool3rdPartyAD
		End Get
		Set(value As Boolean)
			mbool3rdPartyAD = value
		End Set
	End Property
	
	Public Property MaxDays() As Integer
		Get
			Return mintMaxDays
		End Get
		Set(value As Integer)
			mintMaxDays = value
		End Set
	End Property
	
	Public Property CompanyPaymentType() As Integer
		Get
			Return mintCompanyPaymentType
		End Get
		Set(value As Integer)
			mintCompanyPaymentType = value
		End Set
	End Property
	
	''' <summary>
	''' Held as a String, unlike the Integer IDs, so leading zeros and non-digit characters are
	''' kept.
	''' </summary>
	Public Property RISCAllianceID() As String
		Get
			Return mstrRISCAllianceID
		End Get
		Set(value As String)
			mstrRISCAllianceID = value
		End Set
	End Property


	Public Property LPRExclusion() As Boolean
		Get
			Return mboolLPRExclusion
		End Get
		Set(value As Boolean)
			mboolLPRExclusion = value
		End Set
	End Property

	Public Property StateCode() As String
		Get
			Return mstrStateCode
		End Get
		Set(value As String)
			mstrStateCode = value
		End Set
	End Property
	#End Region
	
End Class
