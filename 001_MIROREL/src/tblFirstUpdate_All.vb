' Maps each row of the dbo.tblFirstUpdate table to one object for LINQ to SQL, with one property
' per column. Every property reads and writes a private field that its ColumnAttribute names as
' Storage, so LINQ to SQL fills loaded objects through the fields and no change events fire while
' rows are materialized. Each setter first compares the new value with the field. Only when they
' differ does it call SendPropertyChanging, assign the field, then call SendPropertyChanged with
' the property's name. A DataContext tracking this object listens to PropertyChanging to copy the
' original values, so that call must stay before the assignment.
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

''' <summary>
''' The Name here, including the dbo schema, is what binds the class to its table; the class name
''' itself plays no part in the mapping.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblFirstUpdate")> _
Public Class tblFirstUpdate_All
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' One shared instance serves every object and every property. Its empty PropertyName tells
	''' listeners the pending change is not tied to a named property, which is why
	''' SendPropertyChanging takes no name. Reusing it avoids allocating arguments on each set.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _sFirstUpdateID As String
	
	''' <summary>
	''' Value-typed fields for NOT NULL Int columns start at 0 on a new object, so an insert that
	''' never sets them stores 0 rather than NULL.
	''' </summary>
	Private _lOCID As Integer
	
	''' <summary>
	''' Nullable fields mirror columns declared without NOT NULL; a field with no value corresponds
	''' to a database NULL.
	''' </summary>
	Private _lORID As System.Nullable(Of Integer)
	
	Private _lOLID As Integer
	
	Private _sAssignmentID As String
	
	Private _sAssignmentUpdateID As String
	
	Private _sDebtorID As String
	
	Private _sDebtorAddressID As String
	
	Private _lFirstUpdateTypeID As System.Nullable(Of Integer)
	
	Private _szAddressInfo As String
	
	Private _szAddressInfoOther As String
	
	Private _szAddressType As String
	
	Private _szAddressTypeOther As String
	
	Private _szApartmentName As String
	
	Private _szApartmentPhone As String
	
	Private _szDebtorNameCallBox As String
	
	Private _szParkingInfo As String
	
	Private _szOtherMake As String
	
	Private _szOtherModel As String
	
	Private _szOtherPlate As String
	
	Private _szOtherColor As String
	
	Private _szOtherLocation As String
	
	Private _szOtherMake2 As String
	
	Private _szOtherModel2 As String
	
	Private _szOtherPlate2 As String
	
	Private _szOtherColor2 As String
	
	Private _szOtherLocation2 As String
	
	Private _szContactInfo As String
	
	Private _szContactInfoOther As String
	
	Private _szMadeContactWith As String
	
	Private _szMadeContactWithOther As String
	
	Private _szEmploymentVerified As String
	
	Private _szHomeAddressVerified As String
	
	Private _szPersonContactedName As String
	
	Private _szMisc1 As String
	
	Private _szMisc2 As String
	
	Private _szMisc3 As String
	
	Private _szMisc4 As String
	
	Private _szMisc5 As String
	
	Private _szMisc6 As String
	
	Private _szMisc7 As String
	
	Private _szMisc8 As String
	
	Private _dtLastSyncDate As System.Nullable(Of Date)
	
	Private _szInsertID As String
	
	Private _dtInsertDate As System.Nullable(Of Date)
	
	Private _szLastUpdateID As String
	
	Private _dtLastUpdateDate As System.Nullable(Of Date)
	
	Private _iConcurrencyID As System.Nullable(Of Short)
	
	''' <summary>
	''' Raised with the shared empty arguments before a field changes. A listener that needs the new
	''' value must wait for PropertyChanged.
	''' </summary>
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	''' <summary>
	''' Raised after the field already holds the new value, carrying the property's own name, so a
	''' binding can refresh only that member.
	''' </summary>
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Leaves every field at its default: strings Nothing, non-nullable integers 0, nullables
	''' without a value. No events fire during construction.
	''' </summary>
	Public Sub New()
		MyBase.New
	End Sub
	
	''' <summary>
	''' Primary key in a fixed-width Char(36) column. SQL Server pads shorter values with trailing
	''' spaces, so a key read back can differ from the string assigned, and the ordinal check in the
	''' setter treats those as different. LINQ to SQL keys its identity cache on this value and
	''' refuses to submit a change to it on a tracked object.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sFirstUpdateID", DbType:="Char(36) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)> _
	Public Property sFirstUpdateID() As String
		Get
			Return Me._sFirstUpdateID
		End Get
		Set
			' The two-argument String.Equals accepts Nothing on either side. Nothing against
			' Nothing counts as equal and raises nothing, while Nothing against an empty string,
			' or a case change such as "a" to "A", counts as a change.
			If (String.Equals(Me._sFirstUpdateID, value) = false) Then
				' Fired before the assignment so a listener can still read the old value through
				' the getter.
				Me.SendPropertyChanging
				Me._sFirstUpdateID = value
				' The literal must match the property name exactly; renaming the property without
				' updating this string leaves listeners refreshing a member that no longer exists.
				Me.SendPropertyChanged("sFirstUpdateID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", DbType:="Int NOT NULL")>  _
	Public Property lOCID() As Integer
		Get
			Return Me._lOCID
		End Get
		Set
			' Plain integer comparison. Assigning the same number, such as 5 over 5, skips both
			' events, so no snapshot is taken and bound views are not refreshed.
			If ((Me._lOCID = value)  _
						= false) Then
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
			' Nullable Equals boxes the argument, and an empty field equals only Nothing. Setting
			' Nothing over Nothing raises no events, while Nothing to 0 does, because 0 is a
			' value.
			If (Me._lORID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lORID = value
				Me.SendPropertyChanged("lORID")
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
				Me.SendPropertyChanging
				Me._lOLID = value
				Me.SendPropertyChanged("lOLID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Same Char(36) width as the key but nullable, so Nothing is stored as NULL rather than as
	''' padded spaces.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAssignmentID", DbType:="Char(36)")>  _
	Public Property sAssignmentID() As String
		Get
			Return Me._sAssignmentID
		End Get
		Set
			If (String.Equals(Me._sAssignmentID, value) = false) Then
				Me.SendPropertyChanging
				Me._sAssignmentID = value
				Me.SendPropertyChanged("sAssignmentID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' CanBeNull false records the NOT NULL column, but the setter does not enforce it; a value
	''' must be assigned before the row is inserted.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAssignmentUpdateID", DbType:="Char(36) NOT NULL", CanBeNull:=false)>  _
	Public Property sAssignmentUpdateID() As String
		Get
			Return Me._sAssignmentUpdateID
		End Get
		Set
			If (String.Equals(Me._sAssignmentUpdateID, value) = false) Then
				Me.SendPropertyChanging
				Me._sAssignmentUpdateID = value
				Me.SendPropertyChanged("sAssignmentUpdateID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sDebtorID", DbType:="Char(36)")>  _
	Public Property sDebtorID() As String
		Get
			Return Me._sDebtorID
		End Get
		Set
			If (String.Equals(Me._sDebtorID, value) = false) Then
				Me.SendPropertyChanging
				Me._sDebtorID = value
				Me.SendPropertyChanged("sDebtorID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sDebtorAddressID", DbType:="Char(36)")>  _
	Public Property sDebtorAddressID() As String
		Get
			Return Me._sDebtorAddressID
		End Get
		Set
			If (String.Equals(Me._sDebtorAddressID, value) = false) Then
				Me.SendPropertyChanging
				Me._sDebtorAddressID = value
				Me.SendPropertyChanged("sDebtorAddressID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Compared through Nullable Equals like lORID, so setting a property that was loaded as NULL
	''' back to Nothing is a no-op.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lFirstUpdateTypeID", DbType:="Int")>  _
	Public Property lFirstUpdateTypeID() As System.Nullable(Of Integer)
		Get
			Return Me._lFirstUpdateTypeID
		End Get
		Set
			If (Me._lFirstUpdateTypeID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lFirstUpdateTypeID = value
				Me.SendPropertyChanged("lFirstUpdateTypeID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' VarChar(100) limits length only in the database; nothing here checks the length. VarChar is
	''' also non-Unicode, so characters outside the database code page may not survive the round
	''' trip.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szAddressInfo", DbType:="VarChar(100)")>  _
	Public Property szAddressInfo() As String
		Get
			Return Me._szAddressInfo
		End Get
		Set
			If (String.Equals(Me._szAddressInfo, value) = false) Then
				Me.SendPropertyChanging
				Me._szAddressInfo = value
				Me.SendPropertyChanged("szAddressInfo")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szAddressInfoOther", DbType:="VarChar(100)")>  _
	Public Property szAddressInfoOther() As String
		Get
			Return Me._szAddressInfoOther
		End Get
		Set
			If (String.Equals(Me._szAddressInfoOther, value) = false) Then
				Me.SendPropertyChanging
				Me._szAddressInfoOther = value
				Me.SendPropertyChanged("szAddressInfoOther")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szAddressType", DbType:="VarChar(100)")>  _
	Public Property szAddressType() As String
		Get
			Return Me._szAddressType
		End Get
		Set
			If (String.Equals(Me._szAddressType, value) = false) Then
				Me.SendPropertyChanging
				Me._szAddressType = value
				Me.SendPropertyChanged("szAddressType")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szAddressTypeOther", DbType:="VarChar(100)")>  _
	Public Property szAddressTypeOther() As String
		Get
			Return Me._szAddressTypeOther
		End Get
		Set
			If (String.Equals(Me._szAddressTypeOther, value) = false) Then
				Me.SendPropertyChanging
				Me._szAddressTypeOther = value
				Me.SendPropertyChanged("szAddressTypeOther")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szApartmentName", DbType:="VarChar(100)")>  _
	Public Property szApartmentName() As String
		Get
			Return Me._szApartmentName
		End Get
		Set
			If (String.Equals(Me._szApartmentName, value) = false) Then
				Me.SendPropertyChanging
				Me._szApartmentName = value
				Me.SendPropertyChanged("szApartmentName")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szApartmentPhone", DbType:="VarChar(100)")>  _
	Public Property szApartmentPhone() As String
		Get
			Return Me._szApartmentPhone
		End Get
		Set
			If (String.Equals(Me._szApartmentPhone, value) = false) Then
				Me.SendPropertyChanging
				Me._szApartmentPhone = value
				Me.SendPropertyChanged("szApartmentPhone")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szDebtorNameCallBox", DbType:="VarChar(100)")>  _
	Public Property szDebtorNameCallBox() As String
		Get
			Return Me._szDebtorNameCallBox
		End Get
		Set
			If (String.Equals(Me._szDebtorNameCallBox, value) = false) Then
				Me.SendPropertyChanging
				Me._szDebtorNameCallBox = value
				Me.SendPropertyChanged("szDebtorNameCallBox")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szParkingInfo", DbType:="VarChar(100)")>  _
	Public Property szParkingInfo() As String
		Get
			Return Me._szParkingInfo
		End Get
		Set
			If (String.Equals(Me._szParkingInfo, value) = false) Then
				Me.SendPropertyChanging
				Me._szParkingInfo = value
				Me.SendPropertyChanged("szParkingInfo")
			End If
		End Set
	End Property
	
	''' <summary>
	''' szOtherMake through szOtherLocation form one group of five columns, and the properties
	''' ending in 2 form a second group with the same shape. Each setter is independent, so nothing
	''' keeps the members of a group consistent with each other.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szOtherMake", DbType:="VarChar(100)")>  _
	Public Property szOtherMake() As String
		Get
			Return Me._szOtherMake
		End Get
		Set
			If (String.Equals(Me._szOtherMake, value) = false) Then
				Me.SendPropertyChanging
				Me._szOtherMake = value
				Me.SendPropertyChanged("szOtherMake")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szOtherModel", DbType:="VarChar(100)")>  _
	Public Property szOtherModel() As String
		Get
			Return Me._szOtherModel
		End Get
		Set
			If (String.Equals(Me._szOtherModel, value) = false) Then
				Me.SendPropertyChanging
				Me._szOtherModel = value
				Me.SendPropertyChanged("szOtherModel")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szOtherPlate", DbType:="VarChar(100)")>  _
	Public Property szOtherPlate() As String
		Get
			Return Me._szOtherPlate
		End Get
		Set
			If (String.Equals(Me._szOtherPlate, value) = false) Then
				Me.SendPropertyChanging
				Me._szOtherPlate = value
				Me.SendPropertyChanged("szOtherPlate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szOtherColor", DbType:="VarChar(100)")>  _
	Public Property szOtherColor() As String
		Get
			Return Me._szOtherColor
		End Get
		Set
			If (String.Equals(Me._szOtherColor, value) = false) Then
				Me.SendPropertyChanging
				Me._szOtherColor = value
				Me.SendPropertyChanged("szOtherColor")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szOtherLocation", DbType:="VarChar(100)")>  _
	Public Property szOtherLocation() As String
		Get
			Return Me._szOtherLocation
		End Get
		Set
			If (String.Equals(Me._szOtherLocation, value) = false) Then
				Me.SendPropertyChanging
				Me._szOtherLocation = value
				Me.SendPropertyChanged("szOtherLocation")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szOtherMake2", DbType:="VarChar(100)")>  _
	Public Property szOtherMake2() As String
		Get
			Return Me._szOtherMake2
		End Get
		Set
			If (String.Equals(Me._szOtherMake2, value) = false) Then
				Me.SendPropertyChanging
				Me._szOtherMake2 = value
				Me.SendPropertyChanged("szOtherMake2")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szOtherModel2", DbType:="VarChar(100)")>  _
	Public Property szOtherModel2() As String
		Get
			Return Me._szOtherModel2
		End Get
		Set
			If (String.Equals(Me._szOtherModel2, value) = false) Then
				Me.SendPropertyChanging
				Me._szOtherModel2 = value
				Me.SendPropertyChanged("szOtherModel2")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szOtherPlate2", DbType:="VarChar(100)")>  _
	Public Property szOtherPlate2() As String
		Get
			Return Me._szOtherPlate2
		End Get
		Set
			If (String.Equals(Me._szOtherPlate2, value) = false) Then
				Me.SendPropertyChanging
				Me._szOtherPlate2 = value
				Me.SendPropertyChanged("szOtherPlate2")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szOtherColor2", DbType:="VarChar(100)")>  _
	Public Property szOtherColor2() As String
		Get
			Return Me._szOtherColor2
		End Get
		Set
			If (String.Equals(Me._szOtherColor2, value) = false) Then
				Me.SendPropertyChanging
				Me._szOtherColor2 = value
				Me.SendPropertyChanged("szOtherColor2")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szOtherLocation2", DbType:="VarChar(100)")>  _
	Public Property szOtherLocation2() As String
		Get
			Return Me._szOtherLocation2
		End Get
		Set
			If (String.Equals(Me._szOtherLocation2, value) = false) Then
				Me.SendPropertyChanging
				Me._szOtherLocation2 = value
				Me.SendPropertyChanged("szOtherLocation2")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szContactInfo", DbType:="VarChar(100)")>  _
	Public Property szContactInfo() As String
		Get
			Return Me._szContactInfo
		End Get
		Set
			If (String.Equals(Me._szContactInfo, value) = false) Then
				Me.SendPropertyChanging
				Me._szContactInfo = value
				Me.SendPropertyChanged("szContactInfo")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Each column ending in Other sits beside its base column, but no code here links the pair;
	''' each value is stored exactly as given.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szContactInfoOther", DbType:="VarChar(100)")>  _
	Public Property szContactInfoOther() As String
		Get
			Return Me._szContactInfoOther
		End Get
		Set
			If (String.Equals(Me._szContactInfoOther, value) = false) Then
				Me.SendPropertyChanging
				Me._szContactInfoOther = value
				Me.SendPropertyChanged("szContactInfoOther")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szMadeContactWith", DbType:="VarChar(100)")>  _
	Public Property szMadeContactWith() As String
		Get
			Return Me._szMadeContactWith
		End Get
		Set
			If (String.Equals(Me._szMadeContactWith, value) = false) Then
				Me.SendPropertyChanging
				Me._szMadeContactWith = value
				Me.SendPropertyChanged("szMadeContactWith")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szMadeContactWithOther", DbType:="VarChar(100)")>  _
	Public Property szMadeContactWithOther() As String
		Get
			Return Me._szMadeContactWithOther
		End Get
		Set
			If (String.Equals(Me._szMadeContactWithOther, value) = false) Then
				Me.SendPropertyChanging
				Me._szMadeContactWithOther = value
				Me.SendPropertyChanged("szMadeContactWithOther")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szEmploymentVerified", DbType:="VarChar(100)")>  _
	Public Property szEmploymentVerified() As String
		Get
			Return Me._szEmploymentVerified
		End Get
		Set
			If (String.Equals(Me._szEmploymentVerified, value) = false) Then
				Me.SendPropertyChanging
				Me._szEmploymentVerified = value
				Me.SendPropertyChanged("szEmploymentVerified")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szHomeAddressVerified", DbType:="VarChar(100)")>  _
	Public Property szHomeAddressVerified() As String
		Get
			Return Me._szHomeAddressVerified
		End Get
		Set
			If (String.Equals(Me._szHomeAddressVerified, value) = false) Then
				Me.SendPropertyChanging
				Me._szHomeAddressVerified = value
				Me.SendPropertyChanged("szHomeAddressVerified")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szPersonContactedName", DbType:="VarChar(100)")>  _
	Public Property szPersonContactedName() As String
		Get
			Return Me._szPersonContactedName
		End Get
		Set
			If (String.Equals(Me._szPersonContactedName, value) = false) Then
				Me.SendPropertyChanging
				Me._szPersonContactedName = value
				Me.SendPropertyChanged("szPersonContactedName")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The eight misc columns carry no meaning in this class; the first six share the VarChar(100)
	''' width of the other text columns.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szMisc1", DbType:="VarChar(100)")>  _
	Public Property szMisc1() As String
		Get
			Return Me._szMisc1
		End Get
		Set
			If (String.Equals(Me._szMisc1, value) = false) Then
				Me.SendPropertyChanging
				Me._szMisc1 = value
				Me.SendPropertyChanged("szMisc1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szMisc2", DbType:="VarChar(100)")>  _
	Public Property szMisc2() As String
		Get
			Return Me._szMisc2
		End Get
		Set
			If (String.Equals(Me._szMisc2, value) = false) Then
				Me.SendPropertyChanging
				Me._szMisc2 = value
				Me.SendPropertyChanged("szMisc2")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szMisc3", DbType:="VarChar(100)")>  _
	Public Property szMisc3() As String
		Get
			Return Me._szMisc3
		End Get
		Set
			If (String.Equals(Me._szMisc3, value) = false) Then
				Me.SendPropertyChanging
				Me._szMisc3 = value
				Me.SendPropertyChanged("szMisc3")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szMisc4", DbType:="VarChar(100)")>  _
	Public Property szMisc4() As String
		Get
			Return Me._szMisc4
		End Get
		Set
			If (String.Equals(Me._szMisc4, value) = false) Then
				Me.SendPropertyChanging
				Me._szMisc4 = value
				Me.SendPropertyChanged("szMisc4")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szMisc5", DbType:="VarChar(100)")>  _
	Public Property szMisc5() As String
		Get
			Return Me._szMisc5
		End Get
		Set
			If (String.Equals(Me._szMisc5, value) = false) Then
				Me.SendPropertyChanging
				Me._szMisc5 = value
				Me.SendPropertyChanged("szMisc5")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szMisc6", DbType:="VarChar(100)")>  _
	Public Property szMisc6() As String
		Get
			Return Me._szMisc6
		End Get
		Set
			If (String.Equals(Me._szMisc6, value) = false) Then
				Me.SendPropertyChanging
				Me._szMisc6 = value
				Me.SendPropertyChanged("szMisc6")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Misc7 and Misc8 allow 1024 characters, more than ten times the width of the other text
	''' columns.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szMisc7", DbType:="VarChar(1024)")>  _
	Public Property szMisc7() As String
		Get
			Return Me._szMisc7
		End Get
		Set
			If (String.Equals(Me._szMisc7, value) = false) Then
				Me.SendPropertyChanging
				Me._szMisc7 = value
				Me.SendPropertyChanged("szMisc7")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szMisc8", DbType:="VarChar(1024)")>  _
	Public Property szMisc8() As String
		Get
			Return Me._szMisc8
		End Get
		Set
			If (String.Equals(Me._szMisc8, value) = false) Then
				Me.SendPropertyChanging
				Me._szMisc8 = value
				Me.SendPropertyChanged("szMisc8")
			End If
		End Set
	End Property
	
	''' <summary>
	''' SQL Server DateTime covers years 1753 to 9999 and rounds to .000, .003 or .007 seconds.
	''' Assigning 12:00:00.001 therefore stores 12:00:00.000, and an earlier date such as
	''' Date.MinValue cannot be stored at all. Date equality compares ticks and ignores Kind, so a
	''' Utc and a Local value with the same ticks raise no events.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastSyncDate", DbType:="DateTime")>  _
	Public Property dtLastSyncDate() As System.Nullable(Of Date)
		Get
			Return Me._dtLastSyncDate
		End Get
		Set
			If (Me._dtLastSyncDate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._dtLastSyncDate = value
				Me.SendPropertyChanged("dtLastSyncDate")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The insert and update audit columns are plain values; nothing in this class fills them, so
	''' whoever inserts or updates the row must set them.
	''' </summary>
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
	
	''' <summary>
	''' Limited to 50 characters in the database, half the width of the descriptive text columns,
	''' like szInsertID.
	''' </summary>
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
	''' Mapped as an ordinary SmallInt column. Its attribute does not mark it as a version or
	''' database-generated member, so LINQ to SQL neither produces nor increments it.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iConcurrencyID", DbType:="SmallInt")>  _
	Public Property iConcurrencyID() As System.Nullable(Of Short)
		Get
			Return Me._iConcurrencyID
		End Get
		Set
			' A change from 3 to 4 raises both events once; assigning 3 over 3 raises none.
			If (Me._iConcurrencyID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._iConcurrencyID = value
				Me.SendPropertyChanged("iConcurrencyID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Called before every field assignment, so the tracker sees the object as about to change and
	''' copies its current values first. It is Overridable so a subclass can intercept it, but an
	''' override that skips RaiseEvent also stops that copy.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
	End Sub
	
	''' <summary>
	''' Allocates new arguments on each call because the name varies. RaiseEvent does nothing when
	''' no handler is attached, so an untracked, unbound object pays only for the allocation.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
	End Sub
	
End Class
