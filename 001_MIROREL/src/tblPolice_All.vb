''' <summary>
''' Maps each row of the database table dbo.tblPolice to an object for LINQ to SQL, with one
''' property per column and a private field behind each. Every column attribute names its field
''' through Storage, so LINQ to SQL fills the fields directly when it loads a row and does not go
''' through the setters. Every setter follows one pattern: compare the new value with the field and
''' return quietly if it is equal. Otherwise it calls SendPropertyChanging, assigns the field, then
''' calls SendPropertyChanged with the property name. The changing notice must come before the
''' assignment, because a change tracker listening to PropertyChanging marks the object as modified
''' and can only see the value that was there before. Both notices share the two events declared at
''' the end of the class.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblPolice")>  _
Public Class tblPolice_All
	Implements System.ComponentModel.INotifyPropertyChanging
	Implements System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' One shared, immutable argument object with an empty property name, reused by every
	''' PropertyChanging notice so that setting a property allocates nothing for this event. Because
	''' the name is empty, a listener cannot tell from this event alone which property is about to
	''' change; only PropertyChanged carries the name.
	''' </summary>
	Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	''' <summary>
	''' Backing field for the identity key. It holds 0 from construction until the row is inserted
	''' and the database generates the real value.
	''' </summary>
	Private _lPoliceID As Integer
	
	''' <summary>
	''' Nullable fields map to nullable columns, and Nothing here is written as SQL NULL; HasValue
	''' distinguishes a stored 0 from an absent value.
	''' </summary>
	Private _lOCID As System.Nullable(Of Integer)
	
	Private _lORID As System.Nullable(Of Integer)
	
	Private _lOLID As System.Nullable(Of Integer)
	
	''' <summary>
	''' Backs a NOT NULL column, so a row submitted while this field is still Nothing is rejected by
	''' the database when the insert or update runs, not when the property is set.
	''' </summary>
	Private _szRecordID As String
	
	Private _szSegment As String
	
	Private _szDepartmentType As String
	
	Private _szFirstName As String
	
	Private _szMiddleName As String
	
	Private _szLastName As String
	
	Private _szTitile As String
	
	Private _szDepartmentName As String
	
	Private _szMailingAddress1 As String
	
	Private _szMailingAddress2 As String
	
	Private _szMailingCity As String
	
	Private _sMailingStateCode As String
	
	Private _szMailingZip As String
	
	Private _szPhysicalAddress1 As String
	
	Private _szPhysicalAddress2 As String
	
	Private _szPhysicalCity As String
	
	Private _sPhysicalStateCode As String
	
	Private _szPhysicalZip As String
	
	Private _szPhoneNumber As String
	
	Private _szPhoneExtension As System.Nullable(Of Integer)
	
	Private _szFaxNumber As String
	
	Private _szFaxExtension As System.Nullable(Of Integer)
	
	Private _szCounty As String
	
	Private _lOfficers As System.Nullable(Of Integer)
	
	Private _lPopulation As System.Nullable(Of Integer)
	
	Private _lJailCapacity As System.Nullable(Of Integer)
	
	Private _szDepartmentSpecializations As String
	
	Private _szRegion As String
	
	Private _lPhysicalStateID As System.Nullable(Of Integer)
	
	Private _szLatitude As String
	
	Private _szLongitude As String
	
	Private _lDepartmentTypeID As System.Nullable(Of Integer)
	
	Private _bytDisabled As System.Nullable(Of Boolean)
	
	Private _dtLastSyncDate As System.Nullable(Of Date)
	
	Private _szInsertID As String
	
	Private _dtInsertDate As System.Nullable(Of Date)
	
	Private _szLastUpdateID As String
	
	Private _dtLastUpdateDate As System.Nullable(Of Date)
	
	Private _iConcurrencyID As System.Nullable(Of Short)
	
    Public Sub New()
        MyBase.New
    End Sub
	
	''' <summary>
	''' IsDbGenerated lets the database supply the key, and AutoSync OnInsert copies the generated
	''' value back into _lPoliceID after the insert, through the setter's storage field. A value
	''' assigned before insert is therefore not the one that ends up in the row.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lPoliceID", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property lPoliceID() As Integer
		Get
			Return Me._lPoliceID
		End Get
		Set
			' Plain Integer comparison; assigning the value the field already holds raises neither
			' event, so the object is not marked as changed.
			If ((Me._lPoliceID = value)  _
						= false) Then
				' Must run before the field is overwritten; swapping this with the assignment
				' would let a listener see the new value as the original.
				Me.SendPropertyChanging
				Me._lPoliceID = value
				Me.SendPropertyChanged("lPoliceID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", DbType:="Int")>  _
	Public Property lOCID() As System.Nullable(Of Integer)
		Get
			Return Me._lOCID
		End Get
		Set
			' Nullable Equals treats two Nothing values as equal and Nothing as different from any
			' number; setting Nothing to 0 therefore raises both events, while setting Nothing to
			' Nothing raises none.
			If (Me._lOCID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lOCID = value
				Me.SendPropertyChanged("lOCID")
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
				Me.SendPropertyChanging
				Me._lORID = value
				Me.SendPropertyChanged("lORID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOLID", DbType:="Int")>  _
	Public Property lOLID() As System.Nullable(Of Integer)
		Get
			Return Me._lOLID
		End Get
		Set
			If (Me._lOLID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lOLID = value
				Me.SendPropertyChanged("lOLID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szRecordID", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>  _
	Public Property szRecordID() As String
		Get
			Return Me._szRecordID
		End Get
		Set
			' The shared String.Equals accepts Nothing on either side without throwing and
			' compares ordinally with case. For example, changing "abc" to "ABC" counts as a
			' change, and so does changing Nothing to an empty string.
			If (String.Equals(Me._szRecordID, value) = false) Then
				Me.SendPropertyChanging
				Me._szRecordID = value
				Me.SendPropertyChanged("szRecordID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szSegment", DbType:="VarChar(50)")>  _
	Public Property szSegment() As String
		Get
			Return Me._szSegment
		End Get
		Set
			If (String.Equals(Me._szSegment, value) = false) Then
				Me.SendPropertyChanging
				Me._szSegment = value
				Me.SendPropertyChanged("szSegment")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szDepartmentType", DbType:="VarChar(50)")>  _
	Public Property szDepartmentType() As String
		Get
			Return Me._szDepartmentType
		End Get
		Set
			If (String.Equals(Me._szDepartmentType, value) = false) Then
				Me.SendPropertyChanging
				Me._szDepartmentType = value
				Me.SendPropertyChanged("szDepartmentType")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Column lengths such as VarChar(50) are not checked by the setter; a longer string is
	''' accepted here and only the database reacts to it at submit time.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szFirstName", DbType:="VarChar(50)")>  _
	Public Property szFirstName() As String
		Get
			Return Me._szFirstName
		End Get
		Set
			If (String.Equals(Me._szFirstName, value) = false) Then
				Me.SendPropertyChanging
				Me._szFirstName = value
				Me.SendPropertyChanged("szFirstName")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szMiddleName", DbType:="VarChar(50)")>  _
	Public Property szMiddleName() As String
		Get
			Return Me._szMiddleName
		End Get
		Set
			If (String.Equals(Me._szMiddleName, value) = false) Then
				Me.SendPropertyChanging
				Me._szMiddleName = value
				Me.SendPropertyChanged("szMiddleName")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLastName", DbType:="VarChar(50)")>  _
	Public Property szLastName() As String
		Get
			Return Me._szLastName
		End Get
		Set
			If (String.Equals(Me._szLastName, value) = false) Then
				Me.SendPropertyChanging
				Me._szLastName = value
				Me.SendPropertyChanged("szLastName")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szTitile", DbType:="VarChar(50)")>  _
	Public Property szTitile() As String
		Get
			Return Me._szTitile
		End Get
		Set
			If (String.Equals(Me._szTitile, value) = false) Then
				Me.SendPropertyChanging
				Me._szTitile = value
				Me.SendPropertyChanged("szTitile")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szDepartmentName", DbType:="VarChar(50)")>  _
	Public Property szDepartmentName() As String
		Get
			Return Me._szDepartmentName
		End Get
		Set
			If (String.Equals(Me._szDepartmentName, value) = false) Then
				Me.SendPropertyChanging
				Me._szDepartmentName = value
				Me.SendPropertyChanged("szDepartmentName")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szMailingAddress1", DbType:="VarChar(50)")>  _
	Public Property szMailingAddress1() As String
		Get
			Return Me._szMailingAddress1
		End Get
		Set
			If (String.Equals(Me._szMailingAddress1, value) = false) Then
				Me.SendPropertyChanging
				Me._szMailingAddress1 = value
				Me.SendPropertyChanged("szMailingAddress1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szMailingAddress2", DbType:="VarChar(50)")>  _
	Public Property szMailingAddress2() As String
		Get
			Return Me._szMailingAddress2
		End Get
		Set
			If (String.Equals(Me._szMailingAddress2, value) = false) Then
				Me.SendPropertyChanging
				Me._szMailingAddress2 = value
				Me.SendPropertyChanged("szMailingAddress2")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szMailingCity", DbType:="VarChar(50)")>  _
	Public Property szMailingCity() As String
		Get
			Return Me._szMailingCity
		End Get
		Set
			If (String.Equals(Me._szMailingCity, value) = false) Then
				Me.SendPropertyChanging
				Me._szMailingCity = value
				Me.SendPropertyChanged("szMailingCity")
			End If
		End Set
	End Property
	
	''' <summary>
	''' A Char(2) column is fixed width, so SQL Server pads shorter values with spaces; "A" stored
	''' here reads back as "A ". The ordinal comparison in the setter then treats "A" and "A " as
	''' different values.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sMailingStateCode", DbType:="Char(2)")>  _
	Public Property sMailingStateCode() As String
		Get
			Return Me._sMailingStateCode
		End Get
		Set
			If (String.Equals(Me._sMailingStateCode, value) = false) Then
				Me.SendPropertyChanging
				Me._sMailingStateCode = value
				Me.SendPropertyChanged("sMailingStateCode")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szMailingZip", DbType:="VarChar(10)")>  _
	Public Property szMailingZip() As String
		Get
			Return Me._szMailingZip
		End Get
		Set
			If (String.Equals(Me._szMailingZip, value) = false) Then
				Me.SendPropertyChanging
				Me._szMailingZip = value
				Me.SendPropertyChanged("szMailingZip")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szPhysicalAddress1", DbType:="VarChar(50)")>  _
	Public Property szPhysicalAddress1() As String
		Get
			Return Me._szPhysicalAddress1
		End Get
		Set
			If (String.Equals(Me._szPhysicalAddress1, value) = false) Then
				Me.SendPropertyChanging
				Me._szPhysicalAddress1 = value
				Me.SendPropertyChanged("szPhysicalAddress1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' This address line is declared as VarChar(60), while the first address line and the other
	''' address fields use 50.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szPhysicalAddress2", DbType:="VarChar(60)")>  _
	Public Property szPhysicalAddress2() As String
		Get
			Return Me._szPhysicalAddress2
		End Get
		Set
			If (String.Equals(Me._szPhysicalAddress2, value) = false) Then
				Me.SendPropertyChanging
				Me._szPhysicalAddress2 = value
				Me.SendPropertyChanged("szPhysicalAddress2")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szPhysicalCity", DbType:="VarChar(50)")>  _
	Public Property szPhysicalCity() As String
		Get
			Return Me._szPhysicalCity
		End Get
		Set
			If (String.Equals(Me._szPhysicalCity, value) = false) Then
				Me.SendPropertyChanging
				Me._szPhysicalCity = value
				Me.SendPropertyChanged("szPhysicalCity")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sPhysicalStateCode", DbType:="Char(2)")>  _
	Public Property sPhysicalStateCode() As String
		Get
			Return Me._sPhysicalStateCode
		End Get
		Set
			If (String.Equals(Me._sPhysicalStateCode, value) = false) Then
				Me.SendPropertyChanging
				Me._sPhysicalStateCode = value
				Me.SendPropertyChanged("sPhysicalStateCode")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szPhysicalZip", DbType:="VarChar(10)")>  _
	Public Property szPhysicalZip() As String
		Get
			Return Me._szPhysicalZip
		End Get
		Set
			If (String.Equals(Me._szPhysicalZip, value) = false) Then
				Me.SendPropertyChanging
				Me._szPhysicalZip = value
				Me.SendPropertyChanged("szPhysicalZip")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Char(12) is fixed width, so a phone number shorter than 12 characters comes back padded with
	''' trailing spaces after a reload.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szPhoneNumber", DbType:="Char(12)")>  _
	Public Property szPhoneNumber() As String
		Get
			Return Me._szPhoneNumber
		End Get
		Set
			If (String.Equals(Me._szPhoneNumber, value) = false) Then
				Me.SendPropertyChanging
				Me._szPhoneNumber = value
				Me.SendPropertyChanged("szPhoneNumber")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Although stored beside the phone number, this value is an Integer, not a string, so leading
	''' zeros are not kept: an extension entered as 007 is stored and returned as 7.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szPhoneExtension", DbType:="Int")>  _
	Public Property szPhoneExtension() As System.Nullable(Of Integer)
		Get
			Return Me._szPhoneExtension
		End Get
		Set
			If (Me._szPhoneExtension.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._szPhoneExtension = value
				Me.SendPropertyChanged("szPhoneExtension")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szFaxNumber", DbType:="Char(12)")>  _
	Public Property szFaxNumber() As String
		Get
			Return Me._szFaxNumber
		End Get
		Set
			If (String.Equals(Me._szFaxNumber, value) = false) Then
				Me.SendPropertyChanging
				Me._szFaxNumber = value
				Me.SendPropertyChanged("szFaxNumber")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szFaxExtension", DbType:="Int")>  _
	Public Property szFaxExtension() As System.Nullable(Of Integer)
		Get
			Return Me._szFaxExtension
		End Get
		Set
			If (Me._szFaxExtension.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._szFaxExtension = value
				Me.SendPropertyChanged("szFaxExtension")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szCounty", DbType:="VarChar(50)")>  _
	Public Property szCounty() As String
		Get
			Return Me._szCounty
		End Get
		Set
			If (String.Equals(Me._szCounty, value) = false) Then
				Me.SendPropertyChanging
				Me._szCounty = value
				Me.SendPropertyChanged("szCounty")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOfficers", DbType:="Int")>  _
	Public Property lOfficers() As System.Nullable(Of Integer)
		Get
			Return Me._lOfficers
		End Get
		Set
			If (Me._lOfficers.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lOfficers = value
				Me.SendPropertyChanged("lOfficers")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lPopulation", DbType:="Int")>  _
	Public Property lPopulation() As System.Nullable(Of Integer)
		Get
			Return Me._lPopulation
		End Get
		Set
			If (Me._lPopulation.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lPopulation = value
				Me.SendPropertyChanged("lPopulation")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lJailCapacity", DbType:="Int")>  _
	Public Property lJailCapacity() As System.Nullable(Of Integer)
		Get
			Return Me._lJailCapacity
		End Get
		Set
			If (Me._lJailCapacity.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lJailCapacity = value
				Me.SendPropertyChanged("lJailCapacity")
			End If
		End Set
	End Property
	
	''' <summary>
	''' This is the widest text column in the class, at 512 characters; the setter does no splitting
	''' or validation of its contents.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szDepartmentSpecializations", DbType:="VarChar(512)")>  _
	Public Property szDepartmentSpecializations() As String
		Get
			Return Me._szDepartmentSpecializations
		End Get
		Set
			If (String.Equals(Me._szDepartmentSpecializations, value) = false) Then
				Me.SendPropertyChanging
				Me._szDepartmentSpecializations = value
				Me.SendPropertyChanged("szDepartmentSpecializations")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szRegion", DbType:="VarChar(50)")>  _
	Public Property szRegion() As String
		Get
			Return Me._szRegion
		End Get
		Set
			If (String.Equals(Me._szRegion, value) = false) Then
				Me.SendPropertyChanging
				Me._szRegion = value
				Me.SendPropertyChanged("szRegion")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lPhysicalStateID", DbType:="Int")>  _
	Public Property lPhysicalStateID() As System.Nullable(Of Integer)
		Get
			Return Me._lPhysicalStateID
		End Get
		Set
			If (Me._lPhysicalStateID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lPhysicalStateID = value
				Me.SendPropertyChanged("lPhysicalStateID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Latitude and longitude are kept as text of up to 20 characters; nothing here parses them or
	''' checks their range, so any string is accepted.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLatitude", DbType:="VarChar(20)")>  _
	Public Property szLatitude() As String
		Get
			Return Me._szLatitude
		End Get
		Set
			If (String.Equals(Me._szLatitude, value) = false) Then
				Me.SendPropertyChanging
				Me._szLatitude = value
				Me.SendPropertyChanged("szLatitude")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLongitude", DbType:="VarChar(20)")>  _
	Public Property szLongitude() As String
		Get
			Return Me._szLongitude
		End Get
		Set
			If (String.Equals(Me._szLongitude, value) = false) Then
				Me.SendPropertyChanging
				Me._szLongitude = value
				Me.SendPropertyChanged("szLongitude")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lDepartmentTypeID", DbType:="Int")>  _
	Public Property lDepartmentTypeID() As System.Nullable(Of Integer)
		Get
			Return Me._lDepartmentTypeID
		End Get
		Set
			If (Me._lDepartmentTypeID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lDepartmentTypeID = value
				Me.SendPropertyChanged("lDepartmentTypeID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' A nullable Bit has three states. True, False and Nothing are all distinct, and the setter
	''' raises events for any move between them.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytDisabled", DbType:="Bit")>  _
	Public Property bytDisabled() As System.Nullable(Of Boolean)
		Get
			Return Me._bytDisabled
		End Get
		Set
			If (Me._bytDisabled.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._bytDisabled = value
				Me.SendPropertyChanged("bytDisabled")
			End If
		End Set
	End Property
	
	''' <summary>
	''' SQL DateTime covers a narrower range than .NET Date, so a value such as Date.MinValue cannot
	''' be stored. The column also rounds times to a few milliseconds, so a value read back may
	''' differ slightly from the one assigned.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastSyncDate", DbType:="DateTime")>  _
	Public Property dtLastSyncDate() As System.Nullable(Of Date)
		Get
			Return Me._dtLastSyncDate
		End Get
		Set
			' Date equality compares ticks only, so two values with the same ticks but different
			' Kind count as equal and raise no events.
			If (Me._dtLastSyncDate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._dtLastSyncDate = value
				Me.SendPropertyChanged("dtLastSyncDate")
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
				Me.SendPropertyChanging
				Me._szInsertID = value
				Me.SendPropertyChanged("szInsertID")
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
				Me.SendPropertyChanging
				Me._dtInsertDate = value
				Me.SendPropertyChanged("dtInsertDate")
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
				Me.SendPropertyChanging
				Me._szLastUpdateID = value
				Me.SendPropertyChanged("szLastUpdateID")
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
				Me.SendPropertyChanging
				Me._dtLastUpdateDate = value
				Me.SendPropertyChanged("dtLastUpdateDate")
			End If
		End Set
	End Property
	
	''' <summary>
	''' SmallInt maps to Short, so values are limited to -32768 through 32767. The column is not
	''' marked as a version column, and nothing in this class increments it; any counting has to be
	''' done by the caller.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iConcurrencyID", DbType:="SmallInt")>  _
	Public Property iConcurrencyID() As System.Nullable(Of Short)
		Get
			Return Me._iConcurrencyID
		End Get
		Set
			' Equality is checked on the nullable Short, so setting the same number again is a
			' no-op, while Nothing to 0 counts as a change.
			If (Me._iConcurrencyID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._iConcurrencyID = value
				Me.SendPropertyChanged("iConcurrencyID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Raised by every setter before its field changes, always with the shared empty-name argument
	''' from emptyChangingEventArgs.
	''' </summary>
	Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	''' <summary>
	''' Raised after the field holds the new value, with the property's own name, so bound controls
	''' can refresh just that property.
	''' </summary>
	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Overridable, so a derived class can add work before each change. The check skips raising
	''' when no handler is attached, which is the usual state for objects not tracked by a context.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			' Sends the same shared argument object for every property; handlers must not expect
			' PropertyName to identify the field.
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' The name passed in must match the property exactly, since listeners use it to look the
	''' property up; each setter passes its own property name as a literal.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			' A new argument object is created for each notice because the property name differs
			' from call to call, unlike the shared object used for the changing event.
			RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
