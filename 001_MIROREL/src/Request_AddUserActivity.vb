'************************************************************************************************************************
' DataContract:	Request_AddUserActivity
'************************************************************************************************************************
<DataContract()> _
Public Class Request_AddUserActivity
#Region " Class Member Declarations "
	''' <summary>
	''' The line-continued declaration types mstrAssignmentID through mstrLatitude as String,
	''' mintOCID through mintPlatformID as Integer, and mdecDistance as Decimal; a new instance
	''' holds Nothing, 0 and 0D respectively.
	''' </summary>
	Private mstrAssignmentID, mstrLoginID, mstrRelatedRecordID, mstrLongitude, mstrLatitude as string, _
		mintOCID, mintOLID, mintActivityLocationType, mintUsersID, mintAssignmentActionID, _
		mintAssignmentActionTaskID, mintTimeZoneID, mintLocationServices, mintStatus, mintPlatformID as integer, _
		mdecDistance as decimal
#End Region
	
#Region " Public Properties "
	<DataMember()> _
	Public Property AssignmentID() As string
		Get
			Return mstrAssignmentID
		End Get
		Set(ByVal Value As string)
			mstrAssignmentID = Value
		End Set
	End Property
	
	<DataMember()> _
	Public Property OCID() As integer
		Get
			Return mintOCID
		End Get
		Set(ByVal Value As integer)
			mintOCID = Value
		End Set
	End Property
	
	<DataMember()> _
	Public Property OLID() As integer
		Get
			Return mintOLID
		End Get
		Set(ByVal Value As integer)
			mintOLID = Value
		End Set
	End Property
	
	''' <summary>
	''' The property is ActivityLocationTypeID while its field is mintActivityLocationType; both
	''' refer to the same Integer.
	''' </summary>
	<DataMember()> _
	Public Property ActivityLocationTypeID() As integer
		Get
			Return mintActivityLocationType
		End Get
		Set(ByVal Value As integer)
			mintActivityLocationType = Value
		End Set
	End Property
	
	''' <summary>
	''' UsersID is an Integer while LoginID is a String; the two are stored separately and nothing
	''' here checks that they refer to the same user.
	''' </summary>
	<DataMember()> _
	Public Property UsersID() As integer
		Get
			Return mintUsersID
		End Get
		Set(ByVal Value As integer)
			mintUsersID = Value
		End Set
	End Property
	
	<DataMember()> _
	Public Property LoginID() As string
		Get
			Return mstrLoginID
		End Get
		Set(ByVal Value As string)
			mstrLoginID = Value
		End Set
	End Property
	
	<DataMember()> _
	Public Property RelatedRecordID() As string
		Get
			Return mstrRelatedRecordID
		End Get
		Set(ByVal Value As string)
			mstrRelatedRecordID = Value
		End Set
	End Property
	
	<DataMember()> _
	Public Property AssignmentActionID() As integer
		Get
			Return mintAssignmentActionID
		End Get
		Set(ByVal Value As integer)
			mintAssignmentActionID = Value
		End Set
	End Property
	
	<DataMember()> _
	Public Property AssignmentActionTaskID() As integer
		Get
			Return mintAssignmentActionTaskID
		End Get
		Set(ByVal Value As integer)
			mintAssignmentActionTaskID = Value
		End Set
	End Property
	
	''' <summary>
	''' Longitude and Latitude are text, so coordinates arrive in whatever format the caller has;
	''' nothing here parses or range-checks them.
	''' </summary>
	<DataMember()> _
	Public Property Longitude() As string
		Get
			Return mstrLongitude
		End Get
		Set(ByVal Value As string)
			mstrLongitude = Value
		End Set
	End Property
	
	<DataMember()> _
	Public Property Latitude() As string
		Get
			Return mstrLatitude
		End Get
		Set(ByVal Value As string)
			mstrLatitude = Value
		End Set
	End Property
	
	''' <summary>
	''' Decimal stores base-ten fractions exactly, so 0.1 plus 0.2 sums to exactly 0.3, which Double
	''' would not represent exactly; no unit is fixed by this class.
	''' </summary>
	<DataMember()> _
	Public Property Distance() As decimal
		Get
			Return mdecDistance
		End Get
		Set(ByVal Value As decimal)
			mdecDistance = Value
		End Set
	End Property
	
	''' <summary>
	''' TimeZoneID is a plain Integer; no offset or daylight adjustment is applied here.
	''' </summary>
	<DataMember()> _
	Public Property TimeZoneID() As integer
		Get
			Return mintTimeZoneID
		End Get
		Set(ByVal Value As integer)
			mintTimeZoneID = Value
		End Set
	End Property
	
	''' <summary>
	''' An Integer rather than a Boolean, so values beyond 0 and 1 are kept.
	''' </summary>
	<DataMember()> _
	Public Property LocationServices() As integer
		Get
			Return mintLocationServices
		End Get
		Set(ByVal Value As integer)
			mintLocationServices = Value
		End Set
	End Property
	
	''' <summary>
	''' No allowed status values are defined here; 0 is the default.
	''' </summary>
	<DataMember()> _
	Public Property Status() As integer
		Get
			Return mintStatus
		End Get
		Set(ByVal Value As integer)
			mintStatus = Value
		End Set
	End Property
	
	<DataMember()> _
	Public Property PlatformID() As integer
		Get
			Return mintPlatformID
		End Get
		Set(ByVal Value As integer)
			mintPlatformID = Value
		End Set
	End Property
	
#End Region
End Class
