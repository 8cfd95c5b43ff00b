' Defines a LINQ to SQL data context and two entity classes for
' dbo.tblValidDefaultViewPreferenceType: a full class covering every column and a list class
' covering only the ID, name and sequence. The context exposes one Table property per class, each
' obtained from GetTable, so a query can read either all columns or just the three needed for
' lists from the same rows. Every entity setter follows one pattern. An unchanged value raises
' nothing, while a changed one raises PropertyChanging, writes the field, then raises
' PropertyChanged with the property name, giving a tracking context the notifications it needs to
' detect edits.
Imports System
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions
Imports Microsoft.VisualBasic
Imports System.ComponentModel

''' <summary>
''' Names the database the mapping targets; the server and database actually used come from the
''' connection the constructors receive or read from settings.
''' </summary>
<System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")>  _
Public Class ValidDefaultViewPreferenceType_DCDataContext
	Inherits System.Data.Linq.DataContext
	
	''' <summary>
	''' Created once and shared by every context built through the first three constructors, so all
	''' those instances use one attribute-based mapping source.
	''' </summary>
	Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New AttributeMappingSource()
	
	''' <summary>
	''' Reads the connection string from the application's settings, so changing
	''' BrivaNo_TestConnectionString3 there redirects every context created this way.
	''' </summary>
	Public Sub New()
		MyBase.New(Global.MIROREL.My.MySettings.Default.BrivaNo_TestConnectionString3, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As String)
		MyBase.New(connection, mappingSource)
	End Sub
	
	''' <summary>
	''' Accepts an already created connection object, letting a caller reuse one connection across
	''' contexts.
	''' </summary>
	Public Sub New(ByVal connection As System.Data.IDbConnection)
		MyBase.New(connection, mappingSource)
	End Sub
	
	''' <summary>
	''' The mappingSource parameter shadows the shared field, so the caller's mapping source is used
	''' instead of the attribute-based one.
	''' </summary>
	Public Sub New(ByVal connection As String, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub
	
	''' <summary>
	''' Queries built on this table run only when enumerated, and rows come back as
	''' tblValidDefaultViewPreferenceType_All objects tracked by this context.
	''' </summary>
	Public ReadOnly Property tblValidDefaultViewPreferenceType_Alls() As System.Data.Linq.Table(Of tblValidDefaultViewPreferenceType_All)
		Get
			Return Me.GetTable(Of tblValidDefaultViewPreferenceType_All)
		End Get
	End Property
	
	''' <summary>
	''' Maps to the same database table as the property above, but as a different type, so the same
	''' row loaded through each property yields two separate objects.
	''' </summary>
	Public ReadOnly Property tblValidDefaultViewPreferenceType_Lists() As System.Data.Linq.Table(Of tblValidDefaultViewPreferenceType_List)
		Get
			Return Me.GetTable(Of tblValidDefaultViewPreferenceType_List)
		End Get
	End Property
End Class

<System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblValidDefaultViewPreferenceType")>  _
Public Class tblValidDefaultViewPreferenceType_All
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' Shared across all instances; because its name is empty, PropertyChanging never says which
	''' property is about to change.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _lDefaultViewPreferenceTypeID As Integer
	
	Private _szDefaultViewPreferenceTypeName As String
	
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
	''' Database-generated key: the value is not sent on insert, and with AutoSync OnInsert the
	''' generated number is copied back here once SubmitChanges inserts the row.
	''' </summary>
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lDefaultViewPreferenceTypeID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property lDefaultViewPreferenceTypeID() As Integer
			Get
				Return Me._lDefaultViewPreferenceTypeID
			End Get
			Set
				If ((Me._lDefaultViewPreferenceTypeID = value)  _
							= false) Then
					Me.SendPropertyChanging
					Me._lDefaultViewPreferenceTypeID = value
					Me.SendPropertyChanged("lDefaultViewPreferenceTypeID")
				End If
			End Set
		End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szDefaultViewPreferenceTypeName", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>  _
	Public Property szDefaultViewPreferenceTypeName() As String
			Get
				Return Me._szDefaultViewPreferenceTypeName
			End Get
			Set
				' Ordinal, case-sensitive comparison that accepts Nothing: "Grid" over "grid"
				' raises both events, and Nothing over Nothing raises neither.
				If (String.Equals(Me._szDefaultViewPreferenceTypeName, value) = false) Then
					Me.SendPropertyChanging
					Me._szDefaultViewPreferenceTypeName = value
					Me.SendPropertyChanged("szDefaultViewPreferenceTypeName")
				End If
			End Set
		End Property
	
	''' <summary>
	''' NOT NULL SmallInt backed by a Short, so an entity created with New holds 0 here until set,
	''' and 0 is what an insert would store.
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
				' Nullable Equals treats Nothing over Nothing as equal (no events) and a date over
				' Nothing as a change (both events).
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
				' As with the dates, Nothing and a value compare unequal, so setting 1 over
				' Nothing raises both events while 1 over 1 raises none.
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
	''' Raises only when a handler is attached; a tracking context can subscribe here to capture
	''' original values before the first edit lands.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Called after the field is written, so handlers that read the property back see the new
	''' value.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class

'Basic table info for listboxes/countLabels/Totals Ect
<System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblValidDefaultViewPreferenceType")>  _
Public Class tblValidDefaultViewPreferenceType_List
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	''' <summary>
	''' The list class keeps only the key, name and sequence, so queries through it select just
	''' those columns and the audit and sync columns are not reachable from it.
	''' </summary>
	Private _lDefaultViewPreferenceTypeID As Integer
	
	Private _szDefaultViewPreferenceTypeName As String
	
	Private _iSequence As Short
	
	Public Sub New()
		MyBase.New
	End Sub
	
	''' <summary>
	''' Same identity key as the full class, so an ID read here identifies the same row there.
	''' </summary>
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lDefaultViewPreferenceTypeID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property lDefaultViewPreferenceTypeID() As Integer
			Get
				Return Me._lDefaultViewPreferenceTypeID
			End Get
			Set
				If ((Me._lDefaultViewPreferenceTypeID = value)  _
							= false) Then
					Me.SendPropertyChanging
					Me._lDefaultViewPreferenceTypeID = value
					Me.SendPropertyChanged("lDefaultViewPreferenceTypeID")
				End If
			End Set
		End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szDefaultViewPreferenceTypeName", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>  _
	Public Property szDefaultViewPreferenceTypeName() As String
			Get
				Return Me._szDefaultViewPreferenceTypeName
			End Get
			Set
				If (String.Equals(Me._szDefaultViewPreferenceTypeName, value) = false) Then
					Me.SendPropertyChanging
					Me._szDefaultViewPreferenceTypeName = value
					Me.SendPropertyChanged("szDefaultViewPreferenceTypeName")
				End If
			End Set
		End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iSequence", DbType:="SmallInt NOT NULL")>  _
	Public Property iSequence() As Short
			Get
				Return Me._iSequence
			End Get
			Set
				' Equal sequence values raise no events here either, so re-sorting with unchanged
				' numbers leaves the entity unmodified.
				If ((Me._iSequence = value)  _
							= false) Then
					Me.SendPropertyChanging
					Me._iSequence = value
					Me.SendPropertyChanged("iSequence")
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
