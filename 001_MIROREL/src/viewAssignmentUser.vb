' Maps rows of the dbo.viewAssignmentUsers view into plain objects. Each object combines columns
' also found on dbo.tblAssignmentUsers with further columns such as names, login, email address,
' password fields and a set of TinyInt Email and FAX columns. The type has no primary key and
' raises no change events, so LINQ to SQL uses it only to read query results and never writes
' changes back through it. Rows are built by writing the Storage fields directly. The setters
' serve code that fills or edits an instance itself, and they store a value only when it differs
' from the current one.
Imports Microsoft.VisualBasic
Imports System
Imports System.Data.SqlClient
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions

<Table(Name:="dbo.viewAssignmentUsers")> _
Public Partial Class viewAssignmentUser
	
	''' <summary>
	''' LINQ to SQL fills these backing fields, each named by its Column's Storage setting. Renaming
	''' one without updating Storage breaks the mapping at the first query.
	''' </summary>
	Private _sAssignmentUsersID As String
	
	Private _lOCID As Integer
	
	Private _lOLID As Integer
	
	Private _sAssignmentID As String
	
	Private _lCompanyTypeID As Integer
	
	Private _bytPrimary As System.Nullable(Of Byte)
	
	Private _dtShareUntilDate As System.Nullable(Of Date)
	
	''' <summary>
	''' Nullable here, although tblAssignmentUser_All declares lUsersID as Int NOT NULL, so a row
	''' may carry no value. Reading .Value on an empty one throws InvalidOperationException, so
	''' HasValue should be checked first.
	''' </summary>
	Private _lUsersID As System.Nullable(Of Integer)
	
	Private _dtLastLoginDate As System.Nullable(Of Date)
	
	Private _szFirstName As String
	
	Private _szMiddleName As String
	
	Private _szLastName As String
	
	Private _szFullName As String
	
	Private _szLoginID As String
	
	Private _sPassword As String
	
	Private _dtPasswordDate As System.Nullable(Of Date)
	
	Private _iPasswordDuration As System.Nullable(Of Short)
	
	Private _szEmailAddress As String
	
	Private _bytPasswordNeverExpires As System.Nullable(Of Byte)
	
	Private _bytUserDisabled As System.Nullable(Of Byte)
	
	Private _bytPasswordMustChangeAtLogin As System.Nullable(Of Byte)
	
	Private _bytEmailNotes As System.Nullable(Of Byte)
	
	Private _bytEmailRecovery As System.Nullable(Of Byte)
	
	Private _bytEmailStatus As System.Nullable(Of Byte)
	
	Private _bytEmailUpdates As System.Nullable(Of Byte)
	
	Private _bytEmailAttachments As System.Nullable(Of Byte)
	
	Private _bytFAXNotes As System.Nullable(Of Byte)
	
	Private _bytFAXRecovery As System.Nullable(Of Byte)
	
	Private _bytFAXStatus As System.Nullable(Of Byte)
	
	Private _bytFAXUpdates As System.Nullable(Of Byte)
	
	Private _bytFAXAttachments As System.Nullable(Of Byte)
	
	Private _iMaxAssignments As System.Nullable(Of Short)
	
	Private _dtInsertDate As System.Nullable(Of Date)
	
	Private _bytPermShare As System.Nullable(Of Byte)
	
	Private _lUserTypeID As System.Nullable(Of Integer)
	
	''' <summary>
	''' The parameterless constructor lets LINQ to SQL create an instance before filling its fields
	''' from a result row.
	''' </summary>
	Public Sub New()
		MyBase.New
	End Sub
	
	''' <summary>
	''' Not a key here, so rows are not identity-cached. Two queries for the same row yield separate
	''' objects whose edits do not affect each other.
	''' </summary>
	<Column(Storage:="_sAssignmentUsersID", DbType:="Char(36) NOT NULL", CanBeNull:=false)>  _
	Public Property sAssignmentUsersID() As String
		Get
			Return Me._sAssignmentUsersID
		End Get
		Set
			' The shared String.Equals handles Nothing on either side. An equal value, including
			' the same padded Char(36) text, leaves the field untouched.
			If (String.Equals(Me._sAssignmentUsersID, value) = false) Then
				Me._sAssignmentUsersID = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_lOCID", DbType:="Int NOT NULL")>  _
	Public Property lOCID() As Integer
		Get
			Return Me._lOCID
		End Get
		Set
			' Integer compare. The outcome is the same as assigning unconditionally, since no
			' event or flag depends on the check.
			If ((Me._lOCID = value)  _
						= false) Then
				Me._lOCID = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_lOLID", DbType:="Int NOT NULL")>  _
	Public Property lOLID() As Integer
		Get
			Return Me._lOLID
		End Get
		Set
			If ((Me._lOLID = value)  _
						= false) Then
				Me._lOLID = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_sAssignmentID", DbType:="Char(36) NOT NULL", CanBeNull:=false)>  _
	Public Property sAssignmentID() As String
		Get
			Return Me._sAssignmentID
		End Get
		Set
			If (String.Equals(Me._sAssignmentID, value) = false) Then
				Me._sAssignmentID = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' Mapped to a non-nullable Integer. If the view returned NULL here, LINQ to SQL would throw
	''' while building the row rather than store 0.
	''' </summary>
	<Column(Storage:="_lCompanyTypeID", DbType:="Int NOT NULL")>  _
	Public Property lCompanyTypeID() As Integer
		Get
			Return Me._lCompanyTypeID
		End Get
		Set
			If ((Me._lCompanyTypeID = value)  _
						= false) Then
				Me._lCompanyTypeID = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' bytPrimary also appears on both table classes with the same TinyInt mapping, so Nothing and
	''' 0 are told apart here just as there.
	''' </summary>
	<Column(Storage:="_bytPrimary", DbType:="TinyInt")>  _
	Public Property bytPrimary() As System.Nullable(Of Byte)
		Get
			Return Me._bytPrimary
		End Get
		Set
			If (Me._bytPrimary.Equals(value) = false) Then
				Me._bytPrimary = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_dtShareUntilDate", DbType:="DateTime")>  _
	Public Property dtShareUntilDate() As System.Nullable(Of Date)
		Get
			Return Me._dtShareUntilDate
		End Get
		Set
			If (Me._dtShareUntilDate.Equals(value) = false) Then
				Me._dtShareUntilDate = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_lUsersID", DbType:="Int")>  _
	Public Property lUsersID() As System.Nullable(Of Integer)
		Get
			Return Me._lUsersID
		End Get
		Set
			' Example: field Nothing and value 5 gives Equals False, so 5 is stored. Field 5 and
			' value 5 gives True, and nothing happens.
			If (Me._lUsersID.Equals(value) = false) Then
				Me._lUsersID = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_dtLastLoginDate", DbType:="DateTime")>  _
	Public Property dtLastLoginDate() As System.Nullable(Of Date)
		Get
			Return Me._dtLastLoginDate
		End Get
		Set
			If (Me._dtLastLoginDate.Equals(value) = false) Then
				Me._dtLastLoginDate = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' Column lengths serve the mapping only. Nothing in the setter checks that a first name fits
	''' VarChar(25).
	''' </summary>
	<Column(Storage:="_szFirstName", DbType:="VarChar(25)")>  _
	Public Property szFirstName() As String
		Get
			Return Me._szFirstName
		End Get
		Set
			If (String.Equals(Me._szFirstName, value) = false) Then
				Me._szFirstName = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_szMiddleName", DbType:="VarChar(25)")>  _
	Public Property szMiddleName() As String
		Get
			Return Me._szMiddleName
		End Get
		Set
			If (String.Equals(Me._szMiddleName, value) = false) Then
				Me._szMiddleName = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_szLastName", DbType:="VarChar(40)")>  _
	Public Property szLastName() As String
		Get
			Return Me._szLastName
		End Get
		Set
			If (String.Equals(Me._szLastName, value) = false) Then
				Me._szLastName = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' Stored as its own column of up to 100 characters. No code here builds it from the first,
	''' middle and last name properties.
	''' </summary>
	<Column(Storage:="_szFullName", DbType:="VarChar(100)")>  _
	Public Property szFullName() As String
		Get
			Return Me._szFullName
		End Get
		Set
			If (String.Equals(Me._szFullName, value) = false) Then
				Me._szFullName = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' VarChar(50) text. The comparison in the setter is case-sensitive, so changing only the
	''' letter case counts as a change.
	''' </summary>
	<Column(Storage:="_szLoginID", DbType:="VarChar(50)")>  _
	Public Property szLoginID() As String
		Get
			Return Me._szLoginID
		End Get
		Set
			If (String.Equals(Me._szLoginID, value) = false) Then
				Me._szLoginID = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' Char(40) is fixed width, so a value shorter than 40 characters is read back padded with
	''' trailing spaces. String.Equals in the setter compares ordinally, so padded and unpadded text
	''' count as different.
	''' </summary>
	<Column(Storage:="_sPassword", DbType:="Char(40)")>  _
	Public Property sPassword() As String
		Get
			Return Me._sPassword
		End Get
		Set
			If (String.Equals(Me._sPassword, value) = false) Then
				Me._sPassword = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable DateTime, where an empty value means the view returned NULL. No code here relates
	''' it to iPasswordDuration.
	''' </summary>
	<Column(Storage:="_dtPasswordDate", DbType:="DateTime")>  _
	Public Property dtPasswordDate() As System.Nullable(Of Date)
		Get
			Return Me._dtPasswordDate
		End Get
		Set
			If (Me._dtPasswordDate.Equals(value) = false) Then
				Me._dtPasswordDate = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' SmallInt maps to Short, which holds -32768 through 32767. Nothing stands for a NULL column.
	''' </summary>
	<Column(Storage:="_iPasswordDuration", DbType:="SmallInt")>  _
	Public Property iPasswordDuration() As System.Nullable(Of Short)
		Get
			Return Me._iPasswordDuration
		End Get
		Set
			If (Me._iPasswordDuration.Equals(value) = false) Then
				Me._iPasswordDuration = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_szEmailAddress", DbType:="VarChar(50)")>  _
	Public Property szEmailAddress() As String
		Get
			Return Me._szEmailAddress
		End Get
		Set
			If (String.Equals(Me._szEmailAddress, value) = false) Then
				Me._szEmailAddress = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' TinyInt maps to Byte, 0 through 255. Nothing (NULL) and 0 are distinct, and Nullable.Equals
	''' keeps them apart when setting.
	''' </summary>
	<Column(Storage:="_bytPasswordNeverExpires", DbType:="TinyInt")>  _
	Public Property bytPasswordNeverExpires() As System.Nullable(Of Byte)
		Get
			Return Me._bytPasswordNeverExpires
		End Get
		Set
			If (Me._bytPasswordNeverExpires.Equals(value) = false) Then
				Me._bytPasswordNeverExpires = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_bytUserDisabled", DbType:="TinyInt")>  _
	Public Property bytUserDisabled() As System.Nullable(Of Byte)
		Get
			Return Me._bytUserDisabled
		End Get
		Set
			If (Me._bytUserDisabled.Equals(value) = false) Then
				Me._bytUserDisabled = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_bytPasswordMustChangeAtLogin", DbType:="TinyInt")>  _
	Public Property bytPasswordMustChangeAtLogin() As System.Nullable(Of Byte)
		Get
			Return Me._bytPasswordMustChangeAtLogin
		End Get
		Set
			If (Me._bytPasswordMustChangeAtLogin.Equals(value) = false) Then
				Me._bytPasswordMustChangeAtLogin = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' Each of the TinyInt Email and FAX columns follows the same pattern: a Nullable(Of Byte)
	''' backed by its own field. No relation between them is enforced here.
	''' </summary>
	<Column(Storage:="_bytEmailNotes", DbType:="TinyInt")>  _
	Public Property bytEmailNotes() As System.Nullable(Of Byte)
		Get
			Return Me._bytEmailNotes
		End Get
		Set
			If (Me._bytEmailNotes.Equals(value) = false) Then
				Me._bytEmailNotes = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_bytEmailRecovery", DbType:="TinyInt")>  _
	Public Property bytEmailRecovery() As System.Nullable(Of Byte)
		Get
			Return Me._bytEmailRecovery
		End Get
		Set
			If (Me._bytEmailRecovery.Equals(value) = false) Then
				Me._bytEmailRecovery = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_bytEmailStatus", DbType:="TinyInt")>  _
	Public Property bytEmailStatus() As System.Nullable(Of Byte)
		Get
			Return Me._bytEmailStatus
		End Get
		Set
			If (Me._bytEmailStatus.Equals(value) = false) Then
				Me._bytEmailStatus = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_bytEmailUpdates", DbType:="TinyInt")>  _
	Public Property bytEmailUpdates() As System.Nullable(Of Byte)
		Get
			Return Me._bytEmailUpdates
		End Get
		Set
			If (Me._bytEmailUpdates.Equals(value) = false) Then
				Me._bytEmailUpdates = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_bytEmailAttachments", DbType:="TinyInt")>  _
	Public Property bytEmailAttachments() As System.Nullable(Of Byte)
		Get
			Return Me._bytEmailAttachments
		End Get
		Set
			If (Me._bytEmailAttachments.Equals(value) = false) Then
				Me._bytEmailAttachments = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_bytFAXNotes", DbType:="TinyInt")>  _
	Public Property bytFAXNotes() As System.Nullable(Of Byte)
		Get
			Return Me._bytFAXNotes
		End Get
		Set
			If (Me._bytFAXNotes.Equals(value) = false) Then
				Me._bytFAXNotes = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_bytFAXRecovery", DbType:="TinyInt")>  _
	Public Property bytFAXRecovery() As System.Nullable(Of Byte)
		Get
			Return Me._bytFAXRecovery
		End Get
		Set
			If (Me._bytFAXRecovery.Equals(value) = false) Then
				Me._bytFAXRecovery = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_bytFAXStatus", DbType:="TinyInt")>  _
	Public Property bytFAXStatus() As System.Nullable(Of Byte)
		Get
			Return Me._bytFAXStatus
		End Get
		Set
			If (Me._bytFAXStatus.Equals(value) = false) Then
				Me._bytFAXStatus = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_bytFAXUpdates", DbType:="TinyInt")>  _
	Public Property bytFAXUpdates() As System.Nullable(Of Byte)
		Get
			Return Me._bytFAXUpdates
		End Get
		Set
			If (Me._bytFAXUpdates.Equals(value) = false) Then
				Me._bytFAXUpdates = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_bytFAXAttachments", DbType:="TinyInt")>  _
	Public Property bytFAXAttachments() As System.Nullable(Of Byte)
		Get
			Return Me._bytFAXAttachments
		End Get
		Set
			If (Me._bytFAXAttachments.Equals(value) = false) Then
				Me._bytFAXAttachments = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_iMaxAssignments", DbType:="SmallInt")>  _
	Public Property iMaxAssignments() As System.Nullable(Of Short)
		Get
			Return Me._iMaxAssignments
		End Get
		Set
			If (Me._iMaxAssignments.Equals(value) = false) Then
				Me._iMaxAssignments = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_dtInsertDate", DbType:="DateTime")>  _
	Public Property dtInsertDate() As System.Nullable(Of Date)
		Get
			Return Me._dtInsertDate
		End Get
		Set
			If (Me._dtInsertDate.Equals(value) = false) Then
				Me._dtInsertDate = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' Also present on tblAssignmentUser_All with the same TinyInt mapping. Setting it here changes
	''' only this object, not any tracked entity or the table.
	''' </summary>
	<Column(Storage:="_bytPermShare", DbType:="TinyInt")>  _
	Public Property bytPermShare() As System.Nullable(Of Byte)
		Get
			Return Me._bytPermShare
		End Get
		Set
			If (Me._bytPermShare.Equals(value) = false) Then
				Me._bytPermShare = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' Like the other Int columns that allow NULL, this is Nullable(Of Integer). By contrast,
	''' lOCID, lOLID and lCompanyTypeID are plain Integer.
	''' </summary>
	<Column(Storage:="_lUserTypeID", DbType:="Int")>  _
	Public Property lUserTypeID() As System.Nullable(Of Integer)
		Get
			Return Me._lUserTypeID
		End Get
		Set
			If (Me._lUserTypeID.Equals(value) = false) Then
				Me._lUserTypeID = value
			End If
		End Set
	End Property
	
End Class
