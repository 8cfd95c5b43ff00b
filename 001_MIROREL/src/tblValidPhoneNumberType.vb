' Maps the phone number type table twice for LINQ to SQL. One entity carries every column,
' including sync, insert and update audit fields and a concurrency number, while the other carries
' only the key, name and sequence. Both entities use the same pattern: each setter compares the
' new value with the field, and only on a difference raises PropertyChanging, writes the field,
' then raises PropertyChanged with the property name.
Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


''' <summary>
''' Full-row entity. Its nullable columns use Nullable fields, so a database NULL reads back as
''' Nothing instead of a default date or zero.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblValidPhoneNumberType")>  _
Public Class tblValidPhoneNumberType_All
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' A single reusable args instance with an empty name, raised before any property changes.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _lPhoneNumberTypeID As Integer
	
	Private _szPhoneNumberTypeName As String
	
	Private _iSequence As Short
	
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
	''' The key is not database generated, so a new row needs its ID set before SubmitChanges
	''' inserts it. LINQ to SQL also keys its identity cache on this value.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lPhoneNumberTypeID", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
	Public Property lPhoneNumberTypeID() As Integer
		Get
			Return Me._lPhoneNumberTypeID
		End Get
		Set
			' Equal values, for example 4 set over 4, skip both events, so change tracking sees no
			' edit.
			If ((Me._lPhoneNumberTypeID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lPhoneNumberTypeID = value
				Me.SendPropertyChanged("lPhoneNumberTypeID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' CanBeNull false tells LINQ to SQL that the column refuses NULL, which matches the NOT NULL
	''' database type.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szPhoneNumberTypeName", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>  _
	Public Property szPhoneNumberTypeName() As String
		Get
			Return Me._szPhoneNumberTypeName
		End Get
		Set
			If (String.Equals(Me._szPhoneNumberTypeName, value) = false) Then
				Me.SendPropertyChanging
				Me._szPhoneNumberTypeName = value
				Me.SendPropertyChanged("szPhoneNumberTypeName")
			End If
		End Set
	End Property
	
	''' <summary>
	''' SmallInt maps to Short, which limits the value to the range -32768 to 32767.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iSequence", DbType:="SmallInt NOT NULL")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastSyncDate", DbType:="DateTime")>  _
	Public Property dtLastSyncDate() As System.Nullable(Of Date)
		Get
			Return Me._dtLastSyncDate
		End Get
		Set
			' Nullable Equals treats two Nothing values as equal and a value against Nothing as
			' unequal. Clearing a set date therefore raises both events, while clearing an empty
			' one raises none.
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
	''' No attribute marks this column as a version, so LINQ to SQL treats it as an ordinary column
	''' and does not fill it in on submit.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iConcurrencyID", DbType:="SmallInt")>  _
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
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Overridable so a derived entity can add work here. It runs before the field is written,
	''' while the old value can still be read.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
	End Sub
	
	''' <summary>
	''' Raised after the write, carrying the changed property's name so listeners can tell which
	''' property changed.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
	End Sub
End Class

''' <summary>
''' Narrow entity over the same table that loads only three columns. Queries through it read no
''' audit fields, and an insert through it leaves the unmapped columns out of the INSERT.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblValidPhoneNumberType")>  _
Public Class tblValidPhoneNumberType_ListBox
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' Its own shared empty args, separate from the full entity's.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _lPhoneNumberTypeID As Integer
	
	Private _szPhoneNumberTypeName As String
	
	Private _iSequence As Short
	
	Public Sub New()
		MyBase.New
	End Sub
	
	''' <summary>
	''' Same key mapping as the full entity, so a row reached through either type carries the same
	''' ID.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lPhoneNumberTypeID", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
	Public Property lPhoneNumberTypeID() As Integer
		Get
			Return Me._lPhoneNumberTypeID
		End Get
		Set
			If ((Me._lPhoneNumberTypeID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lPhoneNumberTypeID = value
				Me.SendPropertyChanged("lPhoneNumberTypeID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szPhoneNumberTypeName", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>  _
	Public Property szPhoneNumberTypeName() As String
		Get
			Return Me._szPhoneNumberTypeName
		End Get
		Set
			If (String.Equals(Me._szPhoneNumberTypeName, value) = false) Then
				Me.SendPropertyChanging
				Me._szPhoneNumberTypeName = value
				Me.SendPropertyChanged("szPhoneNumberTypeName")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iSequence", DbType:="SmallInt NOT NULL")>  _
	Public Property iSequence() As Short
		Get
			Return Me._iSequence
		End Get
		Set
			' As in the full entity, setting a Short to its current value raises no events.
			If ((Me._iSequence = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._iSequence = value
				Me.SendPropertyChanged("iSequence")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
	End Sub
End Class
