Option Strict On
Option Explicit On

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.viewUsersPhone")>  _
Public Class viewUsersPhone_All
	
	Private _lUsersID As Integer
	
	Private _szFullName As String
	
	Private _szLoginID As String
	
	Private _lOCID As Integer
	
	Private _lOLID As Integer
	
	Private _lORID As System.Nullable(Of Integer)
	
	Private _lUserTypeID As Integer
	
	Private _dtLastLoginDate As System.Nullable(Of Date)
	
	Private _szFirstName As String
	
	Private _szMiddleName As String
	
	Private _szLastName As String
	
	Private _sPassword As String
	
	Private _dtPasswordDate As System.Nullable(Of Date)
	
	Private _iPasswordDuration As System.Nullable(Of Short)
	
	Private _bytPasswordNeverExpires As System.Nullable(Of Byte)
	
	Private _bytUserDisabled As System.Nullable(Of Byte)
	
	Private _bytPasswordMustChangeAtLogin As System.Nullable(Of Byte)
	
	Private _szEmailAddress As String
	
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
	
	Private _lUsersPhoneNumberID As System.Nullable(Of Integer)
	
	Private _lPhoneNumberTypeID As System.Nullable(Of Integer)
	
	Private _sCountryCode As String
	
	Private _sAreaCode As String
	
	Private _sPhoneNumber As String
	
	Private _szExtension As String
	
	Private _szPhoneNumberTypeName As String
	
	Private _Phone As String
	
	Public Sub New()
		MyBase.New
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lUsersID", DbType:="Int NOT NULL")>  _
	Public Property lUsersID() As Integer
		Get
			Return Me._lUsersID
		End Get
		Set
			If ((Me._lUsersID = value)  _
						= false) Then
				Me._lUsersID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szFullName", DbType:="VarChar(100)")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLoginID", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", DbType:="Int NOT NULL")>  _
	Public Property lOCID() As Integer
		Get
			Return Me._lOCID
		End Get
		Set
			If ((Me._lOCID = value)  _
						= false) Then
				Me._lOCID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOLID", DbType:="Int NOT NULL")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lORID", DbType:="Int")>  _
	Public Property lORID() As System.Nullable(Of Integer)
		Get
			Return Me._lORID
		End Get
		Set
			If (Me._lORID.Equals(value) = false) Then
				Me._lORID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lUserTypeID", DbType:="Int NOT NULL")>  _
	Public Property lUserTypeID() As Integer
		Get
			Return Me._lUserTypeID
		End Get
		Set
			If ((Me._lUserTypeID = value)  _
						= false) Then
				Me._lUserTypeID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastLoginDate", DbType:="DateTime")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szFirstName", DbType:="VarChar(25) NOT NULL", CanBeNull:=false)>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szMiddleName", DbType:="VarChar(25)")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLastName", DbType:="VarChar(40) NOT NULL", CanBeNull:=false)>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sPassword", DbType:="Char(40)")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtPasswordDate", DbType:="DateTime")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iPasswordDuration", DbType:="SmallInt")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytPasswordNeverExpires", DbType:="TinyInt")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytUserDisabled", DbType:="TinyInt")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytPasswordMustChangeAtLogin", DbType:="TinyInt")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szEmailAddress", DbType:="VarChar(50)")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytEmailNotes", DbType:="TinyInt")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytEmailRecovery", DbType:="TinyInt")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytEmailStatus", DbType:="TinyInt")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytEmailUpdates", DbType:="TinyInt")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytEmailAttachments", DbType:="TinyInt")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytFAXNotes", DbType:="TinyInt")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytFAXRecovery", DbType:="TinyInt")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytFAXStatus", DbType:="TinyInt")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytFAXUpdates", DbType:="TinyInt")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytFAXAttachments", DbType:="TinyInt")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iMaxAssignments", DbType:="SmallInt")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lUsersPhoneNumberID", DbType:="Int")>  _
	Public Property lUsersPhoneNumberID() As System.Nullable(Of Integer)
		Get
			Return Me._lUsersPhoneNumberID
		End Get
		Set
			If (Me._lUsersPhoneNumberID.Equals(value) = false) Then
				Me._lUsersPhoneNumberID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lPhoneNumberTypeID", DbType:="Int")>  _
	Public Property lPhoneNumberTypeID() As System.Nullable(Of Integer)
		Get
			Return Me._lPhoneNumberTypeID
		End Get
		Set
			If (Me._lPhoneNumberTypeID.Equals(value) = false) Then
				Me._lPhoneNumberTypeID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sCountryCode", DbType:="Char(3)")>  _
	Public Property sCountryCode() As String
		Get
			Return Me._sCountryCode
		End Get
		Set
			If (String.Equals(Me._sCountryCode, value) = false) Then
				Me._sCountryCode = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAreaCode", DbType:="Char(3)")>  _
	Public Property sAreaCode() As String
		Get
			Return Me._sAreaCode
		End Get
		Set
			If (String.Equals(Me._sAreaCode, value) = false) Then
				Me._sAreaCode = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sPhoneNumber", DbType:="Char(7)")>  _
	Public Property sPhoneNumber() As String
		Get
			Return Me._sPhoneNumber
		End Get
		Set
			If (String.Equals(Me._sPhoneNumber, value) = false) Then
				Me._sPhoneNumber = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szExtension", DbType:="VarChar(10)")>  _
	Public Property szExtension() As String
		Get
			Return Me._szExtension
		End Get
		Set
			If (String.Equals(Me._szExtension, value) = false) Then
				Me._szExtension = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szPhoneNumberTypeName", DbType:="VarChar(50)")>  _
	Public Property szPhoneNumberTypeName() As String
		Get
			Return Me._szPhoneNumberTypeName
		End Get
		Set
			If (String.Equals(Me._szPhoneNumberTypeName, value) = false) Then
				Me._szPhoneNumberTypeName = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Phone", DbType:="VarChar(81)")>  _
	Public Property Phone() As String
		Get
			Return Me._Phone
		End Get
		Set
			If (String.Equals(Me._Phone, value) = false) Then
				Me._Phone = value
			End If
		End Set
	End Property
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.viewUsersPhone")>  _
Public Class viewUsersPhone_Phone
	
	Private _lUsersID As Integer
	
	Private _lPhoneNumberTypeID As System.Nullable(Of Integer)
	
	Private _sAreaCode As String
	
	Private _sPhoneNumber As String
	
	Private _szPhoneNumberTypeName As String
	
	Private _Phone As String
	
	Private _szExtension As String
	
	Private _lUsersPhoneNumberID As System.Nullable(Of Integer)
	
	Private _sCountryCode As String
	
	Public Sub New()
		MyBase.New
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lUsersID", DbType:="Int NOT NULL")>  _
	Public Property lUsersID() As Integer
		Get
			Return Me._lUsersID
		End Get
		Set
			If ((Me._lUsersID = value)  _
						= false) Then
				Me._lUsersID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lPhoneNumberTypeID", DbType:="Int")>  _
	Public Property lPhoneNumberTypeID() As System.Nullable(Of Integer)
		Get
			Return Me._lPhoneNumberTypeID
		End Get
		Set
			If (Me._lPhoneNumberTypeID.Equals(value) = false) Then
				Me._lPhoneNumberTypeID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAreaCode", DbType:="Char(3)")>  _
	Public Property sAreaCode() As String
		Get
			Return Me._sAreaCode
		End Get
		Set
			If (String.Equals(Me._sAreaCode, value) = false) Then
				Me._sAreaCode = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sPhoneNumber", DbType:="Char(7)")>  _
	Public Property sPhoneNumber() As String
		Get
			Return Me._sPhoneNumber
		End Get
		Set
			If (String.Equals(Me._sPhoneNumber, value) = false) Then
				Me._sPhoneNumber = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szPhoneNumberTypeName", DbType:="VarChar(50)")>  _
	Public Property szPhoneNumberTypeName() As String
		Get
			Return Me._szPhoneNumberTypeName
		End Get
		Set
			If (String.Equals(Me._szPhoneNumberTypeName, value) = false) Then
				Me._szPhoneNumberTypeName = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Phone", DbType:="VarChar(81)")>  _
	Public Property Phone() As String
		Get
			Return Me._Phone
		End Get
		Set
			If (String.Equals(Me._Phone, value) = false) Then
				Me._Phone = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szExtension", DbType:="VarChar(10)")>  _
	Public Property szExtension() As String
		Get
			Return Me._szExtension
		End Get
		Set
			If (String.Equals(Me._szExtension, value) = false) Then
				Me._szExtension = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lUsersPhoneNumberID", DbType:="Int")>  _
	Public Property lUsersPhoneNumberID() As System.Nullable(Of Integer)
		Get
			Return Me._lUsersPhoneNumberID
		End Get
		Set
			If (Me._lUsersPhoneNumberID.Equals(value) = false) Then
				Me._lUsersPhoneNumberID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sCountryCode", DbType:="Char(3)")>  _
	Public Property sCountryCode() As String
		Get
			Return Me._sCountryCode
		End Get
		Set
			If (String.Equals(Me._sCountryCode, value) = false) Then
				Me._sCountryCode = value
			End If
		End Set
	End Property
End Class

<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")>  _
Public Class ViewUserTimeRestrictions_DCDataContext
	Inherits Global.System.Data.Linq.DataContext
	
	Private Shared mappingSource As Global.System.Data.Linq.Mapping.MappingSource = New Global.System.Data.Linq.Mapping.AttributeMappingSource
	
	Public Sub New()
	MyBase.New(My.MySettings.Default.BrivaNo_TestConnectionString3, mappingSource)
	End Sub
	
	Public Sub New(connection As String)
	MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(connection As System.Data.IDbConnection)
	MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(connection As String, mappingSource As System.Data.Linq.Mapping.MappingSource)
	MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(connection As System.Data.IDbConnection, mappingSource As System.Data.Linq.Mapping.MappingSource)
	MyBase.New(connection, mappingSource)
	End Sub
	
	Public ReadOnly Property ViewUserTimeRestriction_Alls() As Global.System.Data.Linq.Table(Of ViewUserTimeRestriction_All)
		Get
			Return Me.GetTable(Of ViewUserTimeRestriction_All)
		End Get
	End Property
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.ViewUserTimeRestrictions")>  _
Public Class ViewUserTimeRestriction_All
	
	Private _lUserTimeRestrictionID As Integer
	
	Private _lOCID As Integer
	
	Private _lORID As System.Nullable(Of Integer)
	
	Private _lOLID As Integer
	
	Private _lUserID As Integer
	
	Private _szFullName As String
	
	Private _lUserTypeID As System.Nullable(Of Integer)
	
	Private _szUserTypeName As String
	
	Private _dtStartDate As System.Nullable(Of Date)
	
	Private _dtEndDate As System.Nullable(Of Date)
	
	Private _lRestrictionTypeID As System.Nullable(Of Integer)
	
	Private _szUserAccessRestrictionTypeName As String
	
	Private _lAssignmentTypeID As System.Nullable(Of Integer)
	
	Private _szAssignmentTypeName As String
	
	Private _lSystemID As System.Nullable(Of Integer)
	
	Private _szModuleName As String
	
	Private _lClientID As System.Nullable(Of Integer)
	
	Private _szCompanyName As String
	
	Private _lDayofWeek As Integer
	
	Private _tStartTime As System.TimeSpan
	
	Private _tEndTime As System.TimeSpan
	
	Private _dtLastSyncDate As System.Nullable(Of Date)
	
	Private _szInsertID As String
	
	Private _dtInsertDate As System.Nullable(Of Date)
	
	Private _szLastUpdateID As String
	
	Private _dtLastUpdateDate As System.Nullable(Of Date)
	
	Private _iConcurrencyID As System.Nullable(Of Short)
	
	Private _lTimezoneID As System.Nullable(Of Integer)
	
	Public Sub New()
		MyBase.New
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lUserTimeRestrictionID", DbType:="Int NOT NULL")>  _
	Public Property lUserTimeRestrictionID() As Integer
		Get
			Return Me._lUserTimeRestrictionID
		End Get
		Set
			If ((Me._lUserTimeRestrictionID = value)  _
						= false) Then
				Me._lUserTimeRestrictionID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", DbType:="Int NOT NULL")>  _
	Public Property lOCID() As Integer
		Get
			Return Me._lOCID
		End Get
		Set
			If ((Me._lOCID = value)  _
						= false) Then
				Me._lOCID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lORID", DbType:="Int")>  _
	Public Property lORID() As System.Nullable(Of Integer)
		Get
			Return Me._lORID
		End Get
		Set
			If (Me._lORID.Equals(value) = false) Then
				Me._lORID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOLID", DbType:="Int NOT NULL")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lUserID", DbType:="Int NOT NULL")>  _
	Public Property lUserID() As Integer
		Get
			Return Me._lUserID
		End Get
		Set
			If ((Me._lUserID = value)  _
						= false) Then
				Me._lUserID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szFullName", DbType:="VarChar(100)")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lUserTypeID", DbType:="Int")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szUserTypeName", DbType:="VarChar(50)")>  _
	Public Property szUserTypeName() As String
		Get
			Return Me._szUserTypeName
		End Get
		Set
			If (String.Equals(Me._szUserTypeName, value) = false) Then
				Me._szUserTypeName = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtStartDate", DbType:="DateTime")>  _
	Public Property dtStartDate() As System.Nullable(Of Date)
		Get
			Return Me._dtStartDate
		End Get
		Set
			If (Me._dtStartDate.Equals(value) = false) Then
				Me._dtStartDate = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtEndDate", DbType:="DateTime")>  _
	Public Property dtEndDate() As System.Nullable(Of Date)
		Get
			Return Me._dtEndDate
		End Get
		Set
			If (Me._dtEndDate.Equals(value) = false) Then
				Me._dtEndDate = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lRestrictionTypeID", DbType:="Int")>  _
	Public Property lRestrictionTypeID() As System.Nullable(Of Integer)
		Get
			Return Me._lRestrictionTypeID
		End Get
		Set
			If (Me._lRestrictionTypeID.Equals(value) = false) Then
				Me._lRestrictionTypeID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szUserAccessRestrictionTypeName", DbType:="VarChar(50)")>  _
	Public Property szUserAccessRestrictionTypeName() As String
		Get
			Return Me._szUserAccessRestrictionTypeName
		End Get
		Set
			If (String.Equals(Me._szUserAccessRestrictionTypeName, value) = false) Then
				Me._szUserAccessRestrictionTypeName = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAssignmentTypeID", DbType:="Int")>  _
	Public Property lAssignmentTypeID() As System.Nullable(Of Integer)
		Get
			Return Me._lAssignmentTypeID
		End Get
		Set
			If (Me._lAssignmentTypeID.Equals(value) = false) Then
				Me._lAssignmentTypeID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szAssignmentTypeName", DbType:="VarChar(50)")>  _
	Public Property szAssignmentTypeName() As String
		Get
			Return Me._szAssignmentTypeName
		End Get
		Set
			If (String.Equals(Me._szAssignmentTypeName, value) = false) Then
				Me._szAssignmentTypeName = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lSystemID", DbType:="Int")>  _
	Public Property lSystemID() As System.Nullable(Of Integer)
		Get
			Return Me._lSystemID
		End Get
		Set
			If (Me._lSystemID.Equals(value) = false) Then
				Me._lSystemID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szModuleName", DbType:="VarChar(50)")>  _
	Public Property szModuleName() As String
		Get
			Return Me._szModuleName
		End Get
		Set
			If (String.Equals(Me._szModuleName, value) = false) Then
				Me._szModuleName = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lClientID", DbType:="Int")>  _
	Public Property lClientID() As System.Nullable(Of Integer)
		Get
			Return Me._lClientID
		End Get
		Set
			If (Me._lClientID.Equals(value) = false) Then
				Me._lClientID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szCompanyName", DbType:="VarChar(70)")>  _
	Public Property szCompanyName() As String
		Get
			Return Me._szCompanyName
		End Get
		Set
			If (String.Equals(Me._szCompanyName, value) = false) Then
				Me._szCompanyName = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lDayofWeek", DbType:="Int NOT NULL")>  _
	Public Property lDayofWeek() As Integer
		Get
			Return Me._lDayofWeek
		End Get
		Set
			If ((Me._lDayofWeek = value)  _
						= false) Then
				Me._lDayofWeek = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_tStartTime", DbType:="Time NOT NULL")>  _
	Public Property tStartTime() As System.TimeSpan
		Get
			Return Me._tStartTime
		End Get
		Set
			If ((Me._tStartTime = value)  _
						= false) Then
				Me._tStartTime = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_tEndTime", DbType:="Time NOT NULL")>  _
	Public Property tEndTime() As System.TimeSpan
		Get
			Return Me._tEndTime
		End Get
		Set
			If ((Me._tEndTime = value)  _
						= false) Then
				Me._tEndTime = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastSyncDate", DbType:="DateTime")>  _
	Public Property dtLastSyncDate() As System.Nullable(Of Date)
		Get
			Return Me._dtLastSyncDate
		End Get
		Set
			If (Me._dtLastSyncDate.Equals(value) = false) Then
				Me._dtLastSyncDate = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInsertID", DbType:="VarChar(50)")>  _
	Public Property szInsertID() As String
		Get
			Return Me._szInsertID
		End Get
		Set
			If (String.Equals(Me._szInsertID, value) = false) Then
				Me._szInsertID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtInsertDate", DbType:="DateTime")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLastUpdateID", DbType:="VarChar(50)")>  _
	Public Property szLastUpdateID() As String
		Get
			Return Me._szLastUpdateID
		End Get
		Set
			If (String.Equals(Me._szLastUpdateID, value) = false) Then
				Me._szLastUpdateID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastUpdateDate", DbType:="DateTime")>  _
	Public Property dtLastUpdateDate() As System.Nullable(Of Date)
		Get
			Return Me._dtLastUpdateDate
		End Get
		Set
			If (Me._dtLastUpdateDate.Equals(value) = false) Then
				Me._dtLastUpdateDate = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iConcurrencyID", DbType:="SmallInt")>  _
	Public Property iConcurrencyID() As System.Nullable(Of Short)
		Get
			Return Me._iConcurrencyID
		End Get
		Set
			If (Me._iConcurrencyID.Equals(value) = false) Then
				Me._iConcurrencyID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lTimezoneID", DbType:="Int")>  _
	Public Property lTimezoneID() As System.Nullable(Of Integer)
		Get
			Return Me._lTimezoneID
		End Get
		Set
			If (Me._lTimezoneID.Equals(value) = false) Then
				Me._lTimezoneID = value
			End If
		End Set
	End Property
End Class

<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")>  _
Public Class ViewZipcodeLookUp_RC_DCDataContext
	Inherits Global.System.Data.Linq.DataContext
	
	Private Shared mappingSource As Global.System.Data.Linq.Mapping.MappingSource = New Global.System.Data.Linq.Mapping.AttributeMappingSource
	
	Public Sub New()
	MyBase.New(My.MySettings.Default.BrivaNo_TestConnectionString, mappingSource)
	End Sub
	
	Public Sub New(connection As String)
	MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(connection As System.Data.IDbConnection)
	MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(connection As String, mappingSource As System.Data.Linq.Mapping.MappingSource)
	MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(connection As System.Data.IDbConnection, mappingSource As System.Data.Linq.Mapping.MappingSource)
	MyBase.New(connection, mappingSource)
	End Sub
	
	Public ReadOnly Property ViewZipcodeLookUp_RC_Alls() As Global.System.Data.Linq.Table(Of ViewZipcodeLookUp_RC_All)
		Get
			Return Me.GetTable(Of ViewZipcodeLookUp_RC_All)
		End Get
	End Property
End Class
