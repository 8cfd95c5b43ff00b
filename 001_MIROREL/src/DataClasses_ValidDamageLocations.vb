' Maps rows of dbo.tblValidDamageLocations onto two LINQ to SQL entity classes.
' tblValidDamageLocation carries every column, including the sync, audit and concurrency fields.
' tblValidDamageLocation_List maps only the key, name, type and sequence, so queries through it
' fetch just those four columns. When a row is loaded, the mapper writes straight into the private
' fields named in each Column Storage setting, so loading raises no events. Every setter follows
' one sequence: compare with the stored value, raise PropertyChanging, assign, then raise
' PropertyChanged with the property name.
Imports System.Data.Linq
Imports System.Data.SqlClient
Imports System.Data.Linq.Mapping

<Table(Name:="dbo.tblValidDamageLocations")> _
Public Class tblValidDamageLocation
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

	''' <summary>
	''' Storage field for DamageLocationID; loaded values land here without passing through the
	''' setter.
	''' </summary>
	Private _DamageLocationID As Integer
	Private _DamageLocation As String
	Private _LocationType As Short
	Private _iSequence As Short
	Private _dtLastSyncDate As Nullable(Of DateTime)
	Private _szInsertID As String
	Private _dtInsertDate As Nullable(Of DateTime)
	Private _szLastUpdateID As String
	Private _dtLastUpdateDate As Nullable(Of DateTime)
	Private _iConcurrencyID As Nullable(Of Short)

	Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

	''' <summary>
	''' Shared by every instance and every property: the changing notification carries an empty
	''' property name, so one allocation serves all raises.
	''' </summary>
	Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs([String].Empty)

	Public Sub New()
	End Sub

	''' <summary>
	''' IsPrimaryKey makes this the row's identity, so one context hands back the same object each
	''' time it reads the same ID.
	''' </summary>
	<Column(Storage:="_DamageLocationID", DbType:="Int NOT NULL", IsPrimaryKey:=True)> _
	Public Property DamageLocationID() As Integer
		Get
			Return Me._DamageLocationID
		End Get
		Set(ByVal value As Integer)
			' An equal value exits early, so assigning the current ID raises neither event and
			' does not mark the row as changed.
			If (Me._DamageLocationID <> value) Then
				Me.SendPropertyChanging()
				Me._DamageLocationID = value
				Me.SendPropertyChanged("DamageLocationID")
			End If
		End Set
	End Property

	''' <summary>
	''' CanBeNull False records that the column holds no NULL; the setter itself does not check for
	''' Nothing.
	''' </summary>
	<Column(Storage:="_DamageLocation", DbType:="VarChar(50) NOT NULL", CanBeNull:=False)> _
	Public Property DamageLocation() As String
		Get
			Return Me._DamageLocation
		End Get
		Set(ByVal value As String)
			' Shared String.Equals treats two Nothing values as equal and compares ordinally, so
			' "Rear" to "rear" counts as a change while Nothing to Nothing does not.
			If ([String].Equals(Me._DamageLocation, value) = False) Then
				Me.SendPropertyChanging()
				Me._DamageLocation = value
				Me.SendPropertyChanged("DamageLocation")
			End If
		End Set
	End Property

	<Column(Storage:="_LocationType", DbType:="SmallInt NOT NULL")> _
	Public Property LocationType() As Short
		Get
			Return Me._LocationType
		End Get
		Set(ByVal value As Short)
			If (Me._LocationType <> value) Then
				Me.SendPropertyChanging()
				Me._LocationType = value
				Me.SendPropertyChanged("LocationType")
			End If
		End Set
	End Property

	<Column(Storage:="_iSequence", DbType:="SmallInt NOT NULL")> _
	Public Property iSequence() As Short
		Get
			Return Me._iSequence
		End Get
		Set(ByVal value As Short)
			If (Me._iSequence <> value) Then
				Me.SendPropertyChanging()
				Me._iSequence = value
				Me.SendPropertyChanged("iSequence")
			End If
		End Set
	End Property

	<Column(Storage:="_dtLastSyncDate", DbType:="DateTime")> _
	Public Property dtLastSyncDate() As Nullable(Of DateTime)
		Get
			Return Me._dtLastSyncDate
		End Get
		Set(ByVal value As Nullable(Of DateTime))
			' Nullable Equals checks HasValue first: Nothing against Nothing is equal and skips
			' both events, Nothing against a date is unequal, and two dates compare by value.
			If (Me._dtLastSyncDate.Equals(value) = False) Then
				Me.SendPropertyChanging()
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
		Set(ByVal value As String)
			If ([String].Equals(Me._szInsertID, value) = False) Then
				Me.SendPropertyChanging()
				Me._szInsertID = value
				Me.SendPropertyChanged("szInsertID")
			End If
		End Set
	End Property

	<Column(Storage:="_dtInsertDate", DbType:="DateTime")> _
	Public Property dtInsertDate() As Nullable(Of DateTime)
		Get
			Return Me._dtInsertDate
		End Get
		Set(ByVal value As Nullable(Of DateTime))
			If (Me._dtInsertDate.Equals(value) = False) Then
				Me.SendPropertyChanging()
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
		Set(ByVal value As String)
			If ([String].Equals(Me._szLastUpdateID, value) = False) Then
				Me.SendPropertyChanging()
				Me._szLastUpdateID = value
				Me.SendPropertyChanged("szLastUpdateID")
			End If
		End Set
	End Property

	<Column(Storage:="_dtLastUpdateDate", DbType:="DateTime")> _
	Public Property dtLastUpdateDate() As Nullable(Of DateTime)
		Get
			Return Me._dtLastUpdateDate
		End Get
		Set(ByVal value As Nullable(Of DateTime))
			If (Me._dtLastUpdateDate.Equals(value) = False) Then
				Me.SendPropertyChanging()
				Me._dtLastUpdateDate = value
				Me.SendPropertyChanged("dtLastUpdateDate")
			End If
		End Set
	End Property

	''' <summary>
	''' Mapped as an ordinary nullable column; nothing in this class marks it as a version or
	''' update-check member or changes it on its own.
	''' </summary>
	<Column(Storage:="_iConcurrencyID", DbType:="SmallInt")> _
	Public Property iConcurrencyID() As Nullable(Of Short)
		Get
			Return Me._iConcurrencyID
		End Get
		Set(ByVal value As Nullable(Of Short))
			If (Me._iConcurrencyID.Equals(value) = False) Then
				Me.SendPropertyChanging()
				Me._iConcurrencyID = value
				Me.SendPropertyChanged("iConcurrencyID")
			End If
		End Set
	End Property

	''' <summary>
	''' Raised before the field changes, so a listener can still read the old value; a tracking
	''' DataContext copies the original state at this moment.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		' PropertyChangingEvent is the delegate VB generates behind the event; it stays Nothing
		' until a handler attaches.
		If (Not (Me.PropertyChangingEvent) Is Nothing) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub

	''' <summary>
	''' Runs after assignment; the args are built only inside the check, so a set with no listeners
	''' allocates nothing.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class

''' <summary>
''' Second mapping of the same table with four columns, keyed and notifying like the full class; any
''' insert or update made through it writes only these columns.
''' </summary>
<Table(Name:="dbo.tblValidDamageLocations")> _
Public Class tblValidDamageLocation_List
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

	Private _DamageLocationID As Integer
	Private _DamageLocation As String
	Private _LocationType As Short
	Private _iSequence As Short

	Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

	Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs([String].Empty)

	Public Sub New()
	End Sub

	''' <summary>
	''' Same key as the full class, but the two types are tracked apart, so a row read through both
	''' gives two independent objects.
	''' </summary>
	<Column(Storage:="_DamageLocationID", DbType:="Int NOT NULL", IsPrimaryKey:=True)> _
	Public Property DamageLocationID() As Integer
		Get
			Return Me._DamageLocationID
		End Get
		Set(ByVal value As Integer)
			If (Me._DamageLocationID <> value) Then
				Me.SendPropertyChanging()
				Me._DamageLocationID = value
				Me.SendPropertyChanged("DamageLocationID")
			End If
		End Set
	End Property

	<Column(Storage:="_DamageLocation", DbType:="VarChar(50) NOT NULL", CanBeNull:=False)> _
	Public Property DamageLocation() As String
		Get
			Return Me._DamageLocation
		End Get
		Set(ByVal value As String)
			If ([String].Equals(Me._DamageLocation, value) = False) Then
				Me.SendPropertyChanging()
				Me._DamageLocation = value
				Me.SendPropertyChanged("DamageLocation")
			End If
		End Set
	End Property

	<Column(Storage:="_LocationType", DbType:="SmallInt NOT NULL")> _
	Public Property LocationType() As Short
		Get
			Return Me._LocationType
		End Get
		Set(ByVal value As Short)
			If (Me._LocationType <> value) Then
				Me.SendPropertyChanging()
				Me._LocationType = value
				Me.SendPropertyChanged("LocationType")
			End If
		End Set
	End Property

	<Column(Storage:="_iSequence", DbType:="SmallInt NOT NULL")> _
	Public Property iSequence() As Short
		Get
			Return Me._iSequence
		End Get
		Set(ByVal value As Short)
			If (Me._iSequence <> value) Then
				Me.SendPropertyChanging()
				Me._iSequence = value
				Me.SendPropertyChanged("iSequence")
			End If
		End Set
	End Property

	Protected Overridable Sub SendPropertyChanging()
		If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub

	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
