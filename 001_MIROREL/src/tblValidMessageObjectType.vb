' Represents one row of dbo.tblValidMessageObjectType as a LINQ to SQL entity whose attributes tie
' each private field to a table column. Reads and writes go through the properties, and each
' setter turns a real change into a PropertyChanging notification, the assignment, and a
' PropertyChanged notification naming the property. Because the mapping points at the fields,
' values loaded from the database are stored without raising these events.
Imports System
Imports System.Data
Imports System.Data.Common
Imports System.Data.SqlClient
Imports System.Data.Linq.Mapping
Imports System.ComponentModel
Imports System.Data.Linq

<Table(Name:="dbo.tblValidMessageObjectType")> _
Partial Public Class tblValidMessageObjectType
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	''' <summary>
	''' A single static argument object is reused for every PropertyChanging notification, since
	''' that event is always raised without a property name.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _lMessageObjectTypeID As Integer
	
	Private _szMessageObjectTypeName As String
	
	Private _iSequence As Short
	
	Private _dtLastSyncDate As Nullable(Of DateTime)
	
	Private _szInsertID As String
	
	Private _dtInsertDate As Nullable(Of DateTime)
	
	Private _szLastUpdateID As String
	
	Private _dtLastUpdateDate As Nullable(Of DateTime)
	
	Private _iConcurrencyID As Nullable(Of Short)
	
	Private _lCompanyTypeID As Nullable(Of Integer)
	
	''' <summary>
	''' No field is initialised here, so the key and iSequence start at 0 and the remaining fields
	''' start at Nothing.
	''' </summary>
	Public Sub New()
		MyBase.New
	End Sub
	
	''' <summary>
	''' The DataContext identifies the object by this key column. A new object holds 0 here until it
	''' is assigned.
	''' </summary>
	<Column(Storage:="_lMessageObjectTypeID", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
	Public Property lMessageObjectTypeID() As Integer
		Get
			Return Me._lMessageObjectTypeID
		End Get
		Set
			' Equal integers skip the notifications entirely. For example, a stored 3 replaced by
			' 3 raises nothing, while 3 replaced by 4 raises both events around the store.
			If ((Me._lMessageObjectTypeID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lMessageObjectTypeID = value
				Me.SendPropertyChanged("lMessageObjectTypeID")
			End If
			
		End Set
	End Property
	
	<Column(Storage:="_szMessageObjectTypeName", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>  _
	Public Property szMessageObjectTypeName() As String
		Get
			Return Me._szMessageObjectTypeName
		End Get
		Set
			' Ordinal comparison: a change of letter case alone still raises both events, and
			' Nothing replaced by Nothing raises neither.
			If (String.Equals(Me._szMessageObjectTypeName, value) = false) Then
				Me.SendPropertyChanging
				Me._szMessageObjectTypeName = value
				Me.SendPropertyChanged("szMessageObjectTypeName")
			End If
			
		End Set
	End Property
	
	''' <summary>
	''' NOT NULL in DbType matches the non-nullable Short, so a value always exists for this column,
	''' even if that value is only the default 0.
	''' </summary>
	<Column(Storage:="_iSequence", DbType:="SmallInt NOT NULL")>  _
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
	
	<Column(Storage:="_dtLastSyncDate", DbType:="DateTime")>  _
	Public Property dtLastSyncDate() As Nullable(Of DateTime)
		Get
			Return Me._dtLastSyncDate
		End Get
		Set
			' Replacing an empty value with Nothing is equal and silent, but replacing a stored
			' date with Nothing is unequal and raises both events.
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
	Public Property dtInsertDate() As Nullable(Of DateTime)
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
	Public Property dtLastUpdateDate() As Nullable(Of DateTime)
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
	Public Property iConcurrencyID() As Nullable(Of Short)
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
	
	<Column(Storage:="_lCompanyTypeID", DbType:="Int")>  _
	Public Property lCompanyTypeID() As Nullable(Of Integer)
		Get
			Return Me._lCompanyTypeID
		End Get
		Set
			If (Me._lCompanyTypeID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lCompanyTypeID = value
				Me.SendPropertyChanged("lCompanyTypeID")
			End If
			
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		' This runs before the field changes, and its argument names no property, so a listener
		' learns only that this object is about to change.
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, tblValidMessageObjectType.emptyChangingEventArgs)
		End If
		
	End Sub
	
	''' <summary>
	''' The propertyName passed in must match the property's own name, as each setter passes its
	''' literal name.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
		
	End Sub
	
End Class
