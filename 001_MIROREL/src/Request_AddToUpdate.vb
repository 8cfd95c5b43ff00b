'************************************************************************************************************************
' DataContract:	Request_AddToUpdate
'************************************************************************************************************************
<DataContract()> _
Public Class Request_AddToUpdate
#Region " Class Member Declarations "
	''' <summary>
	''' One line-continued declaration covers every field: the first five are Strings, the next
	''' three Integers and the last a Boolean named mbytMakePrivate, starting as Nothing, 0 and
	''' False on a new instance.
	''' </summary>
	Private mstrAssignmentID, mstrLoginID, mstrDebtorAddressID, mstrUpdateParagraph, mstrItem as String, _
		mintOCID, mintOLID, mintUpdateType as integer, _
		mbytMakePrivate as Boolean
#End Region
	
#Region " Public Properties "
	''' <summary>
	''' The DataMember tags here bind to the project's own empty DataMemberAttribute, so they set no
	''' member name, order or required rule. AssignmentID is a String, so identifiers with letters
	''' or leading zeros pass through unchanged.
	''' </summary>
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
	Public Property DebtorAddressID() As string
		Get
			Return mstrDebtorAddressID
		End Get
		Set(ByVal Value As string)
			mstrDebtorAddressID = Value
		End Set
	End Property

	
	<DataMember()> _
	Public Property UpdateParagraph() As string
		Get
			Return mstrUpdateParagraph
		End Get
		Set(ByVal Value As string)
			mstrUpdateParagraph = Value
		End Set
	End Property
	
	''' <summary>
	''' An Integer code with no allowed values listed in this class.
	''' </summary>
	<DataMember()> _
	Public Property UpdateType() As integer
		Get
			Return mintUpdateType
		End Get
		Set(ByVal Value As integer)
			mintUpdateType = Value
		End Set
	End Property
	
	''' <summary>
	''' Defaults to False when the caller does not set it.
	''' </summary>
	<DataMember()> _
	Public Property MakePrivate() As Boolean
		Get
			Return mbytMakePrivate
		End Get
		Set(ByVal Value As Boolean)
			mbytMakePrivate = Value
		End Set
	End Property
	
	<DataMember()> _
	Public Property Item() As string
		Get
			Return mstrItem
		End Get
		Set(ByVal Value As string)
			mstrItem = Value
		End Set
	End Property
	
#End Region
End Class
