' Maps each row of dbo.tblMessagePermissions to one object through LINQ to SQL attributes, and
' reports each value change to listeners. Every property setter follows the same steps. It
' compares the new value with the stored field. Only when they differ does it call
' SendPropertyChanging, write the field, then call SendPropertyChanged with the property's name. A
' DataContext that tracks this object learns of an edit before it happens, because
' PropertyChanging fires while the old value is still in place. Setting a property to the value it
' already holds raises nothing and leaves the object unmarked by that assignment.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

''' <summary>
''' The Table name and each Column attribute bind this class to the database, so renaming a Storage
''' string without renaming its field breaks materialization at run time, not at compile time.
''' </summary>
<Table(Name:="dbo.tblMessagePermissions")>  _
Public Class tblMessagePermission
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	#Region "Private Fields"
	
	''' <summary>
	''' Filled by the database on insert, so a new object holds 0 here until SubmitChanges reads the
	''' identity back.
	''' </summary>
	Private _lMessagePermissionsID As Integer
	
	Private _lCompanyID As Integer
	
	Private _lCompanyLocationID As Integer
	
	Private _lMessageTypeID As Integer
	
	Private _lMessageObjectTypeID As Integer
	
	''' <summary>
	''' Nullable fields mirror columns whose DbType lacks NOT NULL, so a database NULL arrives as
	''' Nothing rather than 0 or a minimum date.
	''' </summary>
	Private _lMessageObjectSubTypeID As System.Nullable(Of Integer)
	
	''' <summary>
	''' Declared as plain String even though its column is NOT NULL, so the type allows Nothing and
	''' only the mapping marks it as required.
	''' </summary>
	Private _szEmailAddress As String
	
	Private _dtLastSyncDate As System.Nullable(Of Date)
	
	Private _szInsertID As String
	
	Private _dtInsertDate As System.Nullable(Of Date)
	
	Private _szLastUpdateID As String
	
	Private _dtLastUpdateDate As System.Nullable(Of Date)
	
	Private _iConcurrencyID As System.Nullable(Of Short)
	
	Private _bytSystemUseOnly As System.Nullable(Of Byte)
	
	Private _lIncompleteTypeID As System.Nullable(Of Integer)
	
	Private _lhoursIncomplete As System.Nullable(Of Integer)
	
	#End Region
	
	''' <summary>
	''' No defaults are set, so integer IDs start at 0, strings at Nothing and nullable fields at
	''' Nothing.
	''' </summary>
	Public Sub New ()
		MyBase.New
	End Sub
	
	''' <summary>
	''' AutoSync.OnInsert with IsDbGenerated makes LINQ to SQL copy the generated key into this
	''' property after an insert, which in turn runs this setter and raises both events.
	''' </summary>
	<Column(Storage:="_lMessagePermissionsID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property lMessagePermissionsID() As Integer
		Get
			Return Me._lMessagePermissionsID
		End Get
		Set
			' Skipping equal values keeps change tracking quiet, for example assigning 7 when the
			' field already holds 7 raises no events.
			If ((Me._lMessagePermissionsID = value)  _
						= false) Then
				' PropertyChanging must come before the field is written so a tracker can still
				' capture the original value.
				Me.SendPropertyChanging
				Me._lMessagePermissionsID = value
				Me.SendPropertyChanged("lMessagePermissionsID")
			End If
		End Set
	End Property
	
	<Column(Storage:="_lCompanyID", DbType:="Int NOT NULL")>  _
	Public Property lCompanyID() As Integer
		Get
			Return Me._lCompanyID
		End Get
		Set
			If ((Me._lCompanyID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lCompanyID = value
				Me.SendPropertyChanged("lCompanyID")
			End If
		End Set
	End Property
	
	<Column(Storage:="_lCompanyLocationID", DbType:="Int NOT NULL")>  _
	Public Property lCompanyLocationID() As Integer
		Get
			Return Me._lCompanyLocationID
		End Get
		Set
			If ((Me._lCompanyLocationID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lCompanyLocationID = value
				Me.SendPropertyChanged("lCompanyLocationID")
			End If
		End Set
	End Property
	
	<Column(Storage:="_lMessageTypeID", DbType:="Int NOT NULL")>  _
	Public Property lMessageTypeID() As Integer
		Get
			Return Me._lMessageTypeID
		End Get
		Set
			If ((Me._lMessageTypeID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lMessageTypeID = value
				Me.SendPropertyChanged("lMessageTypeID")
			End If
		End Set
	End Property
	
	<Column(Storage:="_lMessageObjectTypeID", DbType:="Int NOT NULL")>  _
	Public Property lMessageObjectTypeID() As Integer
		Get
			Return Me._lMessageObjectTypeID
		End Get
		Set
			If ((Me._lMessageObjectTypeID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lMessageObjectTypeID = value
				Me.SendPropertyChanged("lMessageObjectTypeID")
			End If
		End Set
	End Property
	
	<Column(Storage:="_lMessageObjectSubTypeID", DbType:="Int")>  _
	Public Property lMessageObjectSubTypeID() As System.Nullable(Of Integer)
		Get
			Return Me._lMessageObjectSubTypeID
		End Get
		Set
			' Nullable Equals treats two Nothing values as equal and Nothing versus 3 as
			' different, so clearing a set value or setting a cleared one both count as changes.
			If (Me._lMessageObjectSubTypeID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lMessageObjectSubTypeID = value
				Me.SendPropertyChanged("lMessageObjectSubTypeID")
			End If
		End Set
	End Property
	
	<Column(Storage:="_szEmailAddress", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>  _
	Public Property szEmailAddress() As String
		Get
			Return Me._szEmailAddress
		End Get
		Set
			' The shared String.Equals accepts Nothing on either side and compares
			' case-sensitively by ordinal, so changing "a@x" to "A@x" counts as an edit.
			If (String.Equals(Me._szEmailAddress, value) = false) Then
				Me.SendPropertyChanging
				Me._szEmailAddress = value
				Me.SendPropertyChanged("szEmailAddress")
			End If
		End Set
	End Property
	
	<Column(Storage:="_dtLastSyncDate", DbType:="DateTime")>  _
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
	
	<Column(Storage:="_szInsertID", DbType:="VarChar(50)")>  _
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
	
	<Column(Storage:="_dtInsertDate", DbType:="DateTime")>  _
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
	
	<Column(Storage:="_szLastUpdateID", DbType:="VarChar(50)")>  _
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
	
	<Column(Storage:="_dtLastUpdateDate", DbType:="DateTime")>  _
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
	
	<Column(Storage:="_iConcurrencyID", DbType:="SmallInt")>  _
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
	
	<Column(Storage:="_bytSystemUseOnly", DbType:="TinyInt")>  _
	Public Property bytSystemUseOnly() As System.Nullable(Of Byte)
		Get
			Return Me._bytSystemUseOnly
		End Get
		Set
			If (Me._bytSystemUseOnly.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._bytSystemUseOnly = value
				Me.SendPropertyChanged("bytSystemUseOnly")
			End If
		End Set
	End Property
	
	<Column(Storage:="_lIncompleteTypeID", DbType:="Int")>  _
	Public Property lIncompleteTypeID() As System.Nullable(Of Integer)
		Get
			Return Me._lIncompleteTypeID
		End Get
		Set
			If (Me._lIncompleteTypeID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lIncompleteTypeID = value
				Me.SendPropertyChanged("lIncompleteTypeID")
			End If
		End Set
	End Property
	
	<Column(Storage:="_lhoursIncomplete", DbType:="Int")>  _
	Public Property lhoursIncomplete() As System.Nullable(Of Integer)
		Get
			Return Me._lhoursIncomplete
		End Get
		Set
			If (Me._lhoursIncomplete.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lhoursIncomplete = value
				Me.SendPropertyChanged("lhoursIncomplete")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Raised with an empty property name, so handlers learn only that some property of this object
	''' is about to change.
	''' </summary>
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	''' <summary>
	''' Raised after the field holds its new value, carrying the name of the property that changed.
	''' </summary>
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Overridable so a subclass can add work before each change. It reuses one shared argument
	''' object instead of allocating one per edit.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' The name passed in is the literal string each setter supplies, so it must match the property
	''' name for binding listeners to react.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(propertyName As [String])
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	''' <summary>
	''' One instance shared by every object of this class; its empty name is why the changing event
	''' never says which property is involved.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
End Class
