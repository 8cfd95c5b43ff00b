' Maps rows of dbo.tblValidCounty onto two LINQ to SQL entity classes: one carries every column,
' and the other carries only the county ID, name and state ID. Each property setter first compares
' the new value with its backing field. Only when they differ does it raise PropertyChanging,
' write the field, then raise PropertyChanged with the property's name, which is the order a
' change-tracking context depends on. Because each column names its Storage field, the mapper
' fills those private fields directly when loading rows, so reading an entity raises no events.
' Both classes point at the same table, so a query through either reads the same rows.
Imports System
Imports System.Data
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions
Imports Microsoft.VisualBasic
Imports System.ComponentModel

<System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblValidCounty")>  _
Public Class tblValidCounty_All
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' A single shared instance with an empty property name is reused for every PropertyChanging
	''' notification, so a PropertyChanging handler cannot tell which property is about to change;
	''' only PropertyChanged carries the name.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _lCountyID As Integer
	
	Private _szCountyName As String
	
	Private _lStateID As Integer
	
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
	''' The database assigns this identity key and it is not sent on insert; with AutoSync OnInsert
	''' the mapper copies the generated value back into _lCountyID after the insert is submitted,
	''' replacing whatever was set beforehand.
	''' </summary>
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCountyID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property lCountyID() As Integer
			Get
				Return Me._lCountyID
			End Get
			Set
				' Equal integers skip both events, so reassigning the same ID leaves the entity
				' looking unmodified to any listener.
				If ((Me._lCountyID = value)  _
							= false) Then
					Me.SendPropertyChanging
					Me._lCountyID = value
					Me.SendPropertyChanged("lCountyID")
				End If
			End Set
		End Property
	
	''' <summary>
	''' Mapped as NOT NULL with CanBeNull false, so a name must be set before the row is inserted,
	''' and VarChar(50) limits what the column holds to 50 characters.
	''' </summary>
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szCountyName", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>  _
	Public Property szCountyName() As String
			Get
				Return Me._szCountyName
			End Get
			Set
				' String.Equals is ordinal and case-sensitive and accepts Nothing on either side:
				' setting "Adams" over "Adams" raises nothing, while "ADAMS" over "Adams" raises
				' both events.
				If (String.Equals(Me._szCountyName, value) = false) Then
					' PropertyChanging fires before the field is overwritten so a listener can
					' still read the old value.
					Me.SendPropertyChanging
					Me._szCountyName = value
					Me.SendPropertyChanged("szCountyName")
				End If
			End Set
		End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lStateID", DbType:="Int NOT NULL")>  _
	Public Property lStateID() As Integer
			Get
				Return Me._lStateID
			End Get
			Set
				If ((Me._lStateID = value)  _
							= false) Then
					Me.SendPropertyChanging
					Me._lStateID = value
					Me.SendPropertyChanged("lStateID")
				End If
			End Set
		End Property
	
	''' <summary>
	''' SmallInt matches the Short field, so sequence values run from -32768 to 32767.
	''' </summary>
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iSequence", DbType:="SmallInt NOT NULL")>  _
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
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastSyncDate", DbType:="DateTime")>  _
	Public Property dtLastSyncDate() As System.Nullable(Of Date)
			Get
				Return Me._dtLastSyncDate
			End Get
			Set
				' Nullable Equals treats two empty values as equal and an empty value as unequal
				' to any date: Nothing over Nothing raises no events, while a date over Nothing
				' raises both.
				If (Me._dtLastSyncDate.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._dtLastSyncDate = value
					Me.SendPropertyChanged("dtLastSyncDate")
				End If
			End Set
		End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInsertID", DbType:="VarChar(50)")>  _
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
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtInsertDate", DbType:="DateTime")>  _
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
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLastUpdateID", DbType:="VarChar(50)")>  _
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
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastUpdateDate", DbType:="DateTime")>  _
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
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iConcurrencyID", DbType:="SmallInt")>  _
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
	
	''' <summary>
	''' Overridable so a derived class can intercept notifications; it raises only when at least one
	''' handler is attached.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' A new PropertyChangedEventArgs is built for each call from the name the setter passes, so
	''' those strings must match the property names for bindings to react.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class

'Basic table info for listboxes/countLabels/Totals Ect
<System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblValidCounty")>  _
Public Class tblValidCounty_ListBox
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' The reduced class maps only the key, name and state ID, so queries through it select just
	''' those three columns of the same table.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _lCountyID As Integer
	
	Private _szCountyName As String
	
	Private _lStateID As Integer
	
	Public Sub New()
		MyBase.New
	End Sub
	
	''' <summary>
	''' Same identity mapping as in the full class, so an ID taken from one class identifies the
	''' same row in the other.
	''' </summary>
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCountyID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property lCountyID() As Integer
			Get
				Return Me._lCountyID
			End Get
			Set
				If ((Me._lCountyID = value)  _
							= false) Then
					Me.SendPropertyChanging
					Me._lCountyID = value
					Me.SendPropertyChanged("lCountyID")
				End If
			End Set
		End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szCountyName", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>  _
	Public Property szCountyName() As String
			Get
				Return Me._szCountyName
			End Get
			Set
				If (String.Equals(Me._szCountyName, value) = false) Then
					Me.SendPropertyChanging
					Me._szCountyName = value
					Me.SendPropertyChanged("szCountyName")
				End If
			End Set
		End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lStateID", DbType:="Int NOT NULL")>  _
	Public Property lStateID() As Integer
			Get
				Return Me._lStateID
			End Get
			Set
				If ((Me._lStateID = value)  _
							= false) Then
					Me.SendPropertyChanging
					Me._lStateID = value
					Me.SendPropertyChanged("lStateID")
				End If
			End Set
		End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
