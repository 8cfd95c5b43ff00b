' Maps three SQL Server tables to LINQ to SQL entity classes: a password-restriction master row, a
' lookup table of password options, and detail rows that tie a master row to an option by plain
' integer IDs. The Table and Column attributes give the DataContext the table names, the column
' types and the private storage fields it reads and writes. Each property setter follows the same
' order: it compares the old and new values, raises PropertyChanging, assigns the field, then
' raises PropertyChanged with the property's name. No Association attributes are declared, so the
' detail rows reach the master and option rows only through matching integer values in queries.
Imports System.Data.Linq.Mapping
Imports System.ComponentModel
Imports System.Data.Linq

#Region " tblPasswordRestrictionMaster "
<Table(Name:="dbo.tblPasswordRestrictionMaster")> _
Partial Public Class tblPasswordRestrictionMaster_All
	Implements INotifyPropertyChanging, INotifyPropertyChanged

	''' <summary>
	''' One shared instance serves every PropertyChanging event of this class, so listeners get an
	''' empty property name and cannot tell which property is about to change.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	''' <summary>
	''' LINQ to SQL fills this and the other underscore fields directly through the Column Storage
	''' names when it loads rows, so no change events fire during materialization.
	''' </summary>
	Private _lPasswordRestrictionMasterID As Integer
	
	Private _lOCID As Integer
	
	Private _lORID As System.Nullable(Of Integer)
	
	Private _lOLID As Integer
	
	Private _bytEnabled As Boolean
	
	Private _dtLastSyncDate As System.Nullable(Of Date)
	
	Private _szInsertID As String
	
	Private _dtInsertDate As System.Nullable(Of Date)
	
	Private _szLastUpdateID As String
	
	Private _dtLastUpdateDate As System.Nullable(Of Date)
	
	Private _iConcurrencyID As System.Nullable(Of Short)
	
	#Region "Extensibility Method Definitions"
	#End Region
	
	''' <summary>
	''' IsDbGenerated with AutoSync.OnInsert makes SQL Server assign the identity value and LINQ to
	''' SQL copy it back into the field after SubmitChanges inserts the row; before that insert a
	''' new instance keeps the default 0.
	''' </summary>
	<Column(Storage:="_lPasswordRestrictionMasterID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)> _
	Public Property lPasswordRestrictionMasterID() As Integer
		Get
			Return Me._lPasswordRestrictionMasterID
		End Get
		Set
			' Events fire only when the value really differs, so setting 5 over 5 leaves the
			' DataContext's change tracker and any bound controls untouched.
			If ((Me._lPasswordRestrictionMasterID = value)  _
						= false) Then
				' PropertyChanging must come before the assignment, because LINQ to SQL keeps a
				' copy of the original values when it sees this event; assigning first would let
				' the tracker record the new value as the original.
				Me.SendPropertyChanging
				Me._lPasswordRestrictionMasterID = value
				Me.SendPropertyChanged("lPasswordRestrictionMasterID")
			End If
		End Set
	End Property
	
	<Column(Storage:="_lOCID", DbType:="Int NOT NULL")> _
	Public Property lOCID() As Integer
		Get
			Return Me._lOCID
		End Get
		Set
			If ((Me._lOCID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lOCID = value
				Me.SendPropertyChanged("lOCID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Unlike lOCID and lOLID, this column is nullable, so Nothing is a valid stored value and maps
	''' to SQL NULL.
	''' </summary>
	<Column(Storage:="_lORID", DbType:="Int")> _
	Public Property lORID() As System.Nullable(Of Integer)
		Get
			Return Me._lORID
		End Get
		Set
			' Nullable(Of Integer).Equals treats two Nothing values as equal and Nothing against 0
			' as unequal, so changing Nothing to 0 raises both events but Nothing to Nothing
			' raises none.
			If (Me._lORID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lORID = value
				Me.SendPropertyChanged("lORID")
			End If
		End Set
	End Property
	
	<Column(Storage:="_lOLID", DbType:="Int NOT NULL")> _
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
	''' A Boolean maps to the Bit NOT NULL column, so it can never be NULL; a new instance starts as
	''' False until it is set.
	''' </summary>
	<Column(Storage:="_bytEnabled", DbType:="Bit NOT NULL")> _
	Public Property bytEnabled() As Boolean
		Get
			Return Me._bytEnabled
		End Get
		Set
			If ((Me._bytEnabled = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._bytEnabled = value
				Me.SendPropertyChanged("bytEnabled")
			End If
		End Set
	End Property
	
	<Column(Storage:="_dtLastSyncDate", DbType:="DateTime")> _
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
	
	<Column(Storage:="_szInsertID", DbType:="VarChar(50)")> _
	Public Property szInsertID() As String
		Get
			Return Me._szInsertID
		End Get
		Set
			' The shared String.Equals is ordinal and case-sensitive and accepts Nothing on either
			' side: "abc" to "ABC" counts as a change, and Nothing to an empty string also counts,
			' since the two are not equal.
			If (String.Equals(Me._szInsertID, value) = false) Then
				Me.SendPropertyChanging
				Me._szInsertID = value
				Me.SendPropertyChanged("szInsertID")
			End If
		End Set
	End Property
	
	<Column(Storage:="_dtInsertDate", DbType:="DateTime")> _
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
	
	<Column(Storage:="_szLastUpdateID", DbType:="VarChar(50)")> _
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
	
	<Column(Storage:="_dtLastUpdateDate", DbType:="DateTime")> _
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
	''' Plain nullable SmallInt column without IsVersion, so LINQ to SQL does not bump or generate
	''' it; any value in it is written only through this setter.
	''' </summary>
	<Column(Storage:="_iConcurrencyID", DbType:="SmallInt")> _
	Public Property iConcurrencyID() As System.Nullable(Of Short)
		Get
			Return Me._iConcurrencyID
		End Get
		Set
			If (Me._iConcurrencyID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._iConcurrencyID = value
				Me.SendPropertyChanged("iConcurrencyID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' These two events are what make the class trackable by a DataContext and bindable by UI code;
	''' the DataContext attaches its handler when it begins tracking an entity.
	''' </summary>
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Overridable, so a derived class can add its own behaviour before the event; it takes no name
	''' because it always raises the shared empty-name arguments.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		' PropertyChangingEvent is the hidden backing field Visual Basic creates for the event; it
		' is Nothing when no handler is attached.
		If (Not (Me.PropertyChangingEvent) Is Nothing) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Receives the property name as a literal string from each setter, so renaming a property
	''' without changing that literal leaves listeners watching the old name.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		' Checking for handlers first avoids allocating a new PropertyChangedEventArgs on every
		' set when nothing is listening.
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
#End Region
   
#Region " tblValidPasswordOption "
<Table(Name:="dbo.tblValidPasswordOptions")> _
Partial Public Class tblValidPasswordOption_All
	Implements INotifyPropertyChanging, INotifyPropertyChanged

	''' <summary>
	''' Separate shared instance for this class, used the same way as in the master class: every
	''' PropertyChanging event here carries an empty name.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _lPasswordOptionID As Integer
	
	Private _szPasswordOption As String
	
	Private _szPasswordOptionCode As String
	
	Private _lPasswordGroup As Byte
	
	Private _szRegex As String
	
	Private _szDescription As String
	
	Private _bytValueRequired As Boolean
	
	Private _iSequence As Short
	
	Private _dtLastSyncDate As System.Nullable(Of Date)
	
	Private _szInsertID As String
	
	Private _dtInsertDate As System.Nullable(Of Date)
	
	Private _szLastUpdateID As String
	
	Private _dtLastUpdateDate As System.Nullable(Of Date)
	
	Private _iConcurrencyID As System.Nullable(Of Short)
	
	#Region "Extensibility Method Definitions"
	#End Region
	
	''' <summary>
	''' This primary key is not database-generated, so the caller must assign a unique value before
	''' inserting; two new options left at the default 0 would collide on the key.
	''' </summary>
	<Column(Storage:="_lPasswordOptionID", DbType:="Int NOT NULL", IsPrimaryKey:=true)> _
	Public Property lPasswordOptionID() As Integer
		Get
			Return Me._lPasswordOptionID
		End Get
		Set
			If ((Me._lPasswordOptionID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lPasswordOptionID = value
				Me.SendPropertyChanged("lPasswordOptionID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' CanBeNull:=false records the NOT NULL rule in the mapping, but the setter still accepts
	''' Nothing; such a value is only rejected when the database receives it.
	''' </summary>
	<Column(Storage:="_szPasswordOption", DbType:="VarChar(80) NOT NULL", CanBeNull:=false)> _
	Public Property szPasswordOption() As String
		Get
			Return Me._szPasswordOption
		End Get
		Set
			' Same null-safe, case-sensitive comparison as the other string setters; the
			' VarChar(80) length is not checked here, only by the database on submit.
			If (String.Equals(Me._szPasswordOption, value) = false) Then
				Me.SendPropertyChanging
				Me._szPasswordOption = value
				Me.SendPropertyChanged("szPasswordOption")
			End If
		End Set
	End Property
	
	<Column(Storage:="_szPasswordOptionCode", DbType:="VarChar(30) NOT NULL", CanBeNull:=false)> _
	Public Property szPasswordOptionCode() As String
		Get
			Return Me._szPasswordOptionCode
		End Get
		Set
			If (String.Equals(Me._szPasswordOptionCode, value) = false) Then
				Me.SendPropertyChanging
				Me._szPasswordOptionCode = value
				Me.SendPropertyChanged("szPasswordOptionCode")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Byte covers the TinyInt range 0 to 255; assigning a wider integer outside that range raises
	''' an OverflowException in the conversion before the setter runs.
	''' </summary>
	<Column(Storage:="_lPasswordGroup", DbType:="TinyInt NOT NULL")> _
	Public Property lPasswordGroup() As Byte
		Get
			Return Me._lPasswordGroup
		End Get
		Set
			If ((Me._lPasswordGroup = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lPasswordGroup = value
				Me.SendPropertyChanged("lPasswordGroup")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Holds a pattern as text only; nothing in this class compiles it or applies it to a password.
	''' </summary>
	<Column(Storage:="_szRegex", DbType:="VarChar(100)")> _
	Public Property szRegex() As String
		Get
			Return Me._szRegex
		End Get
		Set
			If (String.Equals(Me._szRegex, value) = false) Then
				Me.SendPropertyChanging
				Me._szRegex = value
				Me.SendPropertyChanged("szRegex")
			End If
		End Set
	End Property
	
	<Column(Storage:="_szDescription", DbType:="VarChar(100)")> _
	Public Property szDescription() As String
		Get
			Return Me._szDescription
		End Get
		Set
			If (String.Equals(Me._szDescription, value) = false) Then
				Me.SendPropertyChanging
				Me._szDescription = value
				Me.SendPropertyChanged("szDescription")
			End If
		End Set
	End Property
	
	<Column(Storage:="_bytValueRequired", DbType:="Bit NOT NULL")> _
	Public Property bytValueRequired() As Boolean
		Get
			Return Me._bytValueRequired
		End Get
		Set
			If ((Me._bytValueRequired = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._bytValueRequired = value
				Me.SendPropertyChanged("bytValueRequired")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Short matches SmallInt, so the usable range is -32768 to 32767; the column is NOT NULL, so a
	''' new instance starts at 0.
	''' </summary>
	<Column(Storage:="_iSequence", DbType:="SmallInt NOT NULL")> _
	Public Property iSequence() As Short
		Get
			Return Me._iSequence
		End Get
		Set
			If ((Me._iSequence = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._iSequence = value
				Me.SendPropertyChanged("iSequence")
			End If
		End Set
	End Property
	
	<Column(Storage:="_dtLastSyncDate", DbType:="DateTime")> _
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
	
	<Column(Storage:="_szInsertID", DbType:="VarChar(50)")> _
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
	
	<Column(Storage:="_dtInsertDate", DbType:="DateTime")> _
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
	
	<Column(Storage:="_szLastUpdateID", DbType:="VarChar(50)")> _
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
	
	<Column(Storage:="_dtLastUpdateDate", DbType:="DateTime")> _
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
	
	<Column(Storage:="_iConcurrencyID", DbType:="SmallInt")> _
	Public Property iConcurrencyID() As System.Nullable(Of Short)
		Get
			Return Me._iConcurrencyID
		End Get
		Set
			If (Me._iConcurrencyID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._iConcurrencyID = value
				Me.SendPropertyChanged("iConcurrencyID")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If (Not (Me.PropertyChangingEvent) Is Nothing) Then
			' Raised with the shared empty-name arguments, so a handler here learns only that some
			' property of this option row is changing.
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			' A fresh arguments object per call carries the exact property name passed by the
			' setter, such as "szRegex".
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
#End Region
   
#Region " tblPasswordRestrictionDetail "
<Table(Name:="dbo.tblPasswordRestrictionDetail")> _
Partial Public Class tblPasswordRestrictionDetail_All
	Implements INotifyPropertyChanging, INotifyPropertyChanged

	''' <summary>
	''' Shared by every instance of the detail class, with the same empty-name behaviour as the
	''' other two classes.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _lPasswordRestrictionDetailID As Integer
	
	Private _lOCID As Integer
	
	Private _lORID As System.Nullable(Of Integer)
	
	Private _lOLID As Integer
	
	''' <summary>
	''' Refers to a master row by value only; with no Association declared, deleting or renumbering
	''' the master does not update this field.
	''' </summary>
	Private _lPasswordRestrictionMasterID As Integer
	
	''' <summary>
	''' Refers to an option row by its caller-assigned key, so it matches only after that option has
	''' been given its final lPasswordOptionID.
	''' </summary>
	Private _lPasswordOptionID As Integer
	
	Private _szValue As String
	
	Private _dtLastSyncDate As System.Nullable(Of Date)
	
	Private _szInsertID As String
	
	Private _dtInsertDate As System.Nullable(Of Date)
	
	Private _szLastUpdateID As String
	
	Private _dtLastUpdateDate As System.Nullable(Of Date)
	
	Private _iConcurrencyID As System.Nullable(Of Short)
	
	Private _lEditMode As System.Nullable(Of Integer)
	
	#Region "Extensibility Method Definitions"
	#End Region
	
	''' <summary>
	''' Identity key filled by SQL Server and read back on insert, as in the master class; code that
	''' saves details alongside a new master must wait for the master's own identity to come back
	''' before copying it into lPasswordRestrictionMasterID.
	''' </summary>
	<Column(Storage:="_lPasswordRestrictionDetailID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)> _
	Public Property lPasswordRestrictionDetailID() As Integer
		Get
			Return Me._lPasswordRestrictionDetailID
		End Get
		Set
			If ((Me._lPasswordRestrictionDetailID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lPasswordRestrictionDetailID = value
				Me.SendPropertyChanged("lPasswordRestrictionDetailID")
			End If
		End Set
	End Property
	
	<Column(Storage:="_lOCID", DbType:="Int NOT NULL")> _
	Public Property lOCID() As Integer
		Get
			Return Me._lOCID
		End Get
		Set
			If ((Me._lOCID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lOCID = value
				Me.SendPropertyChanged("lOCID")
			End If
		End Set
	End Property
	
	<Column(Storage:="_lORID", DbType:="Int")> _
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
	
	<Column(Storage:="_lOLID", DbType:="Int NOT NULL")> _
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
	''' Not database-generated here, so it stays at whatever the caller assigns; a detail saved
	''' before its master's insert would keep the master's pre-insert value of 0.
	''' </summary>
	<Column(Storage:="_lPasswordRestrictionMasterID", DbType:="Int NOT NULL")> _
	Public Property lPasswordRestrictionMasterID() As Integer
		Get
			Return Me._lPasswordRestrictionMasterID
		End Get
		Set
			If ((Me._lPasswordRestrictionMasterID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lPasswordRestrictionMasterID = value
				Me.SendPropertyChanged("lPasswordRestrictionMasterID")
			End If
		End Set
	End Property
	
	<Column(Storage:="_lPasswordOptionID", DbType:="Int NOT NULL")> _
	Public Property lPasswordOptionID() As Integer
		Get
			Return Me._lPasswordOptionID
		End Get
		Set
			If ((Me._lPasswordOptionID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lPasswordOptionID = value
				Me.SendPropertyChanged("lPasswordOptionID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' VarChar(20) holds the option's value as text; the setter does no length or format check, so
	''' a 25-character string is accepted here and only meets the limit at submit time.
	''' </summary>
	<Column(Storage:="_szValue", DbType:="VarChar(20)")> _
	Public Property szValue() As String
		Get
			Return Me._szValue
		End Get
		Set
			' Case-sensitive, null-safe comparison: changing "8" to "8" raises nothing, while
			' changing Nothing to "" raises both events.
			If (String.Equals(Me._szValue, value) = false) Then
				Me.SendPropertyChanging
				Me._szValue = value
				Me.SendPropertyChanged("szValue")
			End If
		End Set
	End Property
	
	<Column(Storage:="_dtLastSyncDate", DbType:="DateTime")> _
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
	
	<Column(Storage:="_szInsertID", DbType:="VarChar(50)")> _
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
	
	<Column(Storage:="_dtInsertDate", DbType:="DateTime")> _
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
	
	<Column(Storage:="_szLastUpdateID", DbType:="VarChar(50)")> _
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
	
	<Column(Storage:="_dtLastUpdateDate", DbType:="DateTime")> _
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
	
	<Column(Storage:="_iConcurrencyID", DbType:="SmallInt")> _
	Public Property iConcurrencyID() As System.Nullable(Of Short)
		Get
			Return Me._iConcurrencyID
		End Get
		Set
			If (Me._iConcurrencyID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._iConcurrencyID = value
				Me.SendPropertyChanged("iConcurrencyID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable Int column unique to the detail class; Nothing is a valid value and is stored as
	''' NULL.
	''' </summary>
	<Column(Storage:="_lEditMode", DbType:="Int")> _
	Public Property lEditMode() As System.Nullable(Of Integer)
		Get
			Return Me._lEditMode
		End Get
		Set
			' Nullable Equals again, so only a real change between values or between a value and
			' Nothing triggers the events.
			If (Me._lEditMode.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lEditMode = value
				Me.SendPropertyChanged("lEditMode")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Same pattern as the other classes: the handler check on the backing field comes first, then
	''' the shared empty-name arguments are raised.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If (Not (Me.PropertyChangingEvent) Is Nothing) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Called after the field is assigned, so a handler reading the property here already sees the
	''' new value.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
#End Region
