' Maps the table dbo.tblValidUserOptionsType for LINQ to SQL through two entity classes and a
' DataContext that returns a typed table for each. tblValidUserOptionsType_ListBox carries only
' the key, name and sequence columns, so queries through it read only those three, while
' tblValidUserOptionsType_All adds the sync, audit and concurrency columns. Both classes use one
' setter pattern: compare the old and new values and, only on a real change, raise
' PropertyChanging, store the value, then raise PropertyChanged, which the context's change
' tracking relies on before SubmitChanges writes updates.
Imports System
Imports System.Data
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions

<Database(Name:="BrivaNo_Test")>  _
Partial Public Class ValidUserOptionsType_DCDataContext
	Inherits System.Data.Linq.DataContext
	
	''' <summary>
	''' Shared, so every context instance reuses one mapping model that AttributeMappingSource
	''' builds from the Table and Column attributes, rather than reflecting over the entity types
	''' for each instance.
	''' </summary>
	Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New System.Data.Linq.Mapping.AttributeMappingSource()
	
	#Region "Extensibility Method Definitions"
	Partial Private Sub OnCreated()
	End Sub
	#End Region
	
	''' <summary>
	''' Reads the connection string from application settings. Every constructor ends with
	''' OnCreated, a partial method with no body here, so the call does nothing unless another part
	''' of this partial class supplies one.
	''' </summary>
	Public Sub New()
		MyBase.New(My.MySettings.Default.BrivaNoConnectionString, mappingSource)
		OnCreated
	End Sub
	
	Public Sub New(ByVal connection As String)
		MyBase.New(connection, mappingSource)
		OnCreated
	End Sub
	
	Public Sub New(ByVal connection As System.Data.IDbConnection)
		MyBase.New(connection, mappingSource)
		OnCreated
	End Sub
	
	''' <summary>
	''' The mappingSource parameter shadows the shared field, so the caller's mapping replaces the
	''' attribute mapping for this instance only.
	''' </summary>
	Public Sub New(ByVal connection As String, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
		OnCreated
	End Sub
	
	Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
		OnCreated
	End Sub
	
	''' <summary>
	''' Queries against this table select only the three columns that
	''' tblValidUserOptionsType_ListBox maps.
	''' </summary>
	Public ReadOnly Property tblValidUserOptionsType_ListBoxes() As System.Data.Linq.Table(Of tblValidUserOptionsType_ListBox)
		Get
			Return Me.GetTable(Of tblValidUserOptionsType_ListBox)
		End Get
	End Property
	
	''' <summary>
	''' This is the same database table as above, but rows read here also carry the sync, audit and
	''' concurrency columns.
	''' </summary>
	Public ReadOnly Property tblValidUserOptionsType_Alls() As System.Data.Linq.Table(Of tblValidUserOptionsType_All)
		Get
			Return Me.GetTable(Of tblValidUserOptionsType_All)
		End Get
	End Property
End Class

''' <summary>
''' Narrow view of the table for list display. Its Table attribute names the same table as
''' tblValidUserOptionsType_All, so edits submitted through this class touch only these three
''' columns.
''' </summary>
<Table(Name:="dbo.tblValidUserOptionsType")>  _
Public Class tblValidUserOptionsType_ListBox
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private _lUserOptionsTypeID As Integer
	
	Private _szUserOptionsTypeName As String
	
	Private _iSequence As Short
	
	Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' One shared args object with an empty property name serves every PropertyChanging raise, so
	''' no allocation happens per change, and listeners cannot tell from it which property is about
	''' to change.
	''' </summary>
	Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	Public Sub New()
		MyBase.New
	End Sub
	
	''' <summary>
	''' Storage points LINQ to SQL at the backing field, so loaded rows fill the field directly
	''' without running the setter or raising events. IsPrimaryKey makes this the identity used to
	''' track and update a row.
	''' </summary>
	<Column(Storage:="_lUserOptionsTypeID", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
	Public Property lUserOptionsTypeID() As Integer
		Get
			Return Me._lUserOptionsTypeID
		End Get
		Set
			' Events fire only on a real change: setting 5 when the field already holds 5 raises
			' nothing and marks nothing modified.
			If ((Me._lUserOptionsTypeID = value)  _
						= false) Then
				' PropertyChanging must come before the assignment so the change tracker can
				' capture the old value first.
				Me.SendPropertyChanging
				Me._lUserOptionsTypeID = value
				Me.SendPropertyChanged("lUserOptionsTypeID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The setter does not check the 50-character or NOT NULL rules in DbType; they take effect
	''' only when the change reaches the database.
	''' </summary>
	<Column(Storage:="_szUserOptionsTypeName", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>  _
	Public Property szUserOptionsTypeName() As String
		Get
			Return Me._szUserOptionsTypeName
		End Get
		Set
			' Two-argument String.Equals is ordinal and accepts Nothing: Nothing to Nothing raises
			' no events, while "Red" to "red" counts as a change.
			If (String.Equals(Me._szUserOptionsTypeName, value) = false) Then
				Me.SendPropertyChanging
				Me._szUserOptionsTypeName = value
				Me.SendPropertyChanged("szUserOptionsTypeName")
			End If
		End Set
	End Property
	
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
	
	''' <summary>
	''' Raises only when a handler is attached, so an instance no context is tracking does no event
	''' work.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Each call allocates new args that carry the property name, unlike the shared empty args used
	''' for PropertyChanging.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class

<Table(Name:="dbo.tblValidUserOptionsType")>  _
Public Class tblValidUserOptionsType_All
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private _lUserOptionsTypeID As Integer
	
	Private _szUserOptionsTypeName As String
	
	Private _iSequence As Short
	
	Private _dtLastSyncDate As System.Nullable(Of Date)
	
	Private _szInsertID As String
	
	Private _dtInsertDate As System.Nullable(Of Date)
	
	Private _szLastUpdateID As String
	
	Private _dtLastUpdateDate As System.Nullable(Of Date)
	
	''' <summary>
	''' A NOT NULL smallint mapped as a plain column, with no version or update-check setting, so
	''' nothing in this class changes it by itself.
	''' </summary>
	Private _iConcurrencyID As Short
	
	Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	Public Sub New()
		MyBase.New
	End Sub
	
	<Column(Storage:="_lUserOptionsTypeID", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
	Public Property lUserOptionsTypeID() As Integer
		Get
			Return Me._lUserOptionsTypeID
		End Get
		Set
			If ((Me._lUserOptionsTypeID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lUserOptionsTypeID = value
				Me.SendPropertyChanged("lUserOptionsTypeID")
			End If
		End Set
	End Property
	
	<Column(Storage:="_szUserOptionsTypeName", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>  _
	Public Property szUserOptionsTypeName() As String
		Get
			Return Me._szUserOptionsTypeName
		End Get
		Set
			If (String.Equals(Me._szUserOptionsTypeName, value) = false) Then
				Me.SendPropertyChanging
				Me._szUserOptionsTypeName = value
				Me.SendPropertyChanged("szUserOptionsTypeName")
			End If
		End Set
	End Property
	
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
	Public Property dtLastSyncDate() As System.Nullable(Of Date)
		Get
			Return Me._dtLastSyncDate
		End Get
		Set
			' Nullable Equals treats two Nothing values as equal and Nothing against any date as
			' different, so clearing a set date raises both events.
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
	
	<Column(Storage:="_iConcurrencyID", DbType:="SmallInt NOT NULL")>  _
	Public Property iConcurrencyID() As Short
		Get
			Return Me._iConcurrencyID
		End Get
		Set
			If ((Me._iConcurrencyID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._iConcurrencyID = value
				Me.SendPropertyChanged("iConcurrencyID")
			End If
		End Set
	End Property
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
