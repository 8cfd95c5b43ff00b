''' <summary>
''' Maps rows of dbo.pdsaTableIDs for LINQ to SQL twice. pdsaTableID_All carries every column.
''' pdsaTableID_Next below carries only the table-name key and the next-ID counter, so code working
''' with the counter loads and updates just those two columns. In both classes a setter that
''' receives a different value raises PropertyChanging, writes the private field, then raises
''' PropertyChanged with the property's name. Storage points LINQ to SQL at the private fields, so
''' loading rows fills them directly without firing these events.
''' </summary>
<System.Data.Linq.Mapping.Table(Name:="dbo.pdsaTableIDs")> _
Public Class pdsaTableID_All
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

	Private _sTableName As String

	Private _iNextID As System.Nullable(Of Integer)

	Private _sInsert_id As String

	Private _dtInsert_dt As System.Nullable(Of Date)

	Private _sLastUpdate_id As String

	Private _dtLastUpdate_dt As System.Nullable(Of Date)

	Private _iConcurrency_id As System.Nullable(Of Short)

	''' <summary>
	''' One shared args instance with an empty property name serves every PropertyChanging raise, so
	''' no allocation happens; listeners learn only that the object is about to change, not which
	''' property.
	''' </summary>
	Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

	Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

	''' <summary>
	''' LINQ to SQL builds entities through this parameterless constructor when loading rows.
	''' </summary>
	Public Sub New()
		MyBase.New
	End Sub

	<System.Data.Linq.Mapping.Column(Storage:="_sTableName", DbType:="VarChar(50) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)> _
	Public Property sTableName() As String
		Get
			Return Me._sTableName
		End Get
		Set
			' Shared String.Equals treats Nothing as equal to Nothing and compares ordinally, so
			' Nothing over Nothing raises nothing while "abc" over "ABC" counts as a change.
			If (String.Equals(Me._sTableName, value) = false) Then
				' Changing fires before the write so a change tracker can still capture the old
				' value.
				Me.SendPropertyChanging
				Me._sTableName = value
				Me.SendPropertyChanged("sTableName")
			End If
		End Set
	End Property

	<System.Data.Linq.Mapping.Column(Storage:="_iNextID", DbType:="Int")> _
	Public Property iNextID() As System.Nullable(Of Integer)
		Get
			Return Me._iNextID
		End Get
		Set
			' Nullable Equals treats two empty values as equal and otherwise compares the numbers,
			' so 5 over 5 is a no-op while Nothing over 0 is a change.
			If (Me._iNextID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._iNextID = value
				Me.SendPropertyChanged("iNextID")
			End If
		End Set
	End Property

	<System.Data.Linq.Mapping.Column(Storage:="_sInsert_id", DbType:="VarChar(50)")> _
	Public Property sInsert_id() As String
		Get
			Return Me._sInsert_id
		End Get
		Set
			If (String.Equals(Me._sInsert_id, value) = false) Then
				Me.SendPropertyChanging
				Me._sInsert_id = value
				Me.SendPropertyChanged("sInsert_id")
			End If
		End Set
	End Property

	<System.Data.Linq.Mapping.Column(Storage:="_dtInsert_dt", DbType:="DateTime")> _
	Public Property dtInsert_dt() As System.Nullable(Of Date)
		Get
			Return Me._dtInsert_dt
		End Get
		Set
			If (Me._dtInsert_dt.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._dtInsert_dt = value
				Me.SendPropertyChanged("dtInsert_dt")
			End If
		End Set
	End Property

	''' <summary>
	''' Mapped as VarChar(16), narrower than the insert id column, so longer values won't fit the
	''' database column.
	''' </summary>
	<System.Data.Linq.Mapping.Column(Storage:="_sLastUpdate_id", DbType:="VarChar(16)")> _
	Public Property sLastUpdate_id() As String
		Get
			Return Me._sLastUpdate_id
		End Get
		Set
			If (String.Equals(Me._sLastUpdate_id, value) = false) Then
				Me.SendPropertyChanging
				Me._sLastUpdate_id = value
				Me.SendPropertyChanged("sLastUpdate_id")
			End If
		End Set
	End Property

	<System.Data.Linq.Mapping.Column(Storage:="_dtLastUpdate_dt", DbType:="DateTime")> _
	Public Property dtLastUpdate_dt() As System.Nullable(Of Date)
		Get
			Return Me._dtLastUpdate_dt
		End Get
		Set
			If (Me._dtLastUpdate_dt.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._dtLastUpdate_dt = value
				Me.SendPropertyChanged("dtLastUpdate_dt")
			End If
		End Set
	End Property

	''' <summary>
	''' No IsVersion or UpdateCheck setting is declared, so nothing in the mapping advances this
	''' value; callers set it like any other field.
	''' </summary>
	<System.Data.Linq.Mapping.Column(Storage:="_iConcurrency_id", DbType:="SmallInt")> _
	Public Property iConcurrency_id() As System.Nullable(Of Short)
		Get
			Return Me._iConcurrency_id
		End Get
		Set
			If (Me._iConcurrency_id.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._iConcurrency_id = value
				Me.SendPropertyChanged("iConcurrency_id")
			End If
		End Set
	End Property

	Protected Overridable Sub SendPropertyChanging()
		If (Not (Me.PropertyChangingEvent) Is Nothing) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub

	''' <summary>
	''' The args object is only allocated when a handler is attached.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class

''' <summary>
''' Because only two columns are mapped, updates submitted through this class never write the audit
''' or concurrency columns.
''' </summary>
<System.Data.Linq.Mapping.Table(Name:="dbo.pdsaTableIDs")> _
Public Class pdsaTableID_Next
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

	Private _sTableName As String

	Private _iNextID As System.Nullable(Of Integer)

	Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

	Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

	Public Sub New()
		MyBase.New
	End Sub

	<System.Data.Linq.Mapping.Column(Storage:="_sTableName", DbType:="VarChar(50) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)> _
	Public Property sTableName() As String
		Get
			Return Me._sTableName
		End Get
		Set
			If (String.Equals(Me._sTableName, value) = false) Then
				Me.SendPropertyChanging
				Me._sTableName = value
				Me.SendPropertyChanged("sTableName")
			End If
		End Set
	End Property

	<System.Data.Linq.Mapping.Column(Storage:="_iNextID", DbType:="Int")> _
	Public Property iNextID() As System.Nullable(Of Integer)
		Get
			Return Me._iNextID
		End Get
		Set
			' Reassigning the current counter raises no events, so the object is not flagged as
			' changed.
			If (Me._iNextID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._iNextID = value
				Me.SendPropertyChanged("iNextID")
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
