' Maps the error handler settings table to .NET objects through LINQ to SQL.
' ErrorHandler_DCDataContext opens the connection and exposes the table as a queryable Table.
' tblErrorHandler_All holds one row, and each column is backed by a private field. Every setter
' compares the new value with the stored one. Only when they differ does it raise
' PropertyChanging, assign the field, and then raise PropertyChanged. Raising PropertyChanging
' before the assignment lets the DataContext change tracker keep the original values before the
' entity is altered.
Imports Microsoft.VisualBasic
Imports System
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")> _
Public Class ErrorHandler_DCDataContext
	Inherits System.Data.Linq.DataContext
	
	''' <summary>
	''' The mapping is read from the Table and Column attributes below. It is Shared, so every
	''' context built by the first three constructors reuses one metadata instance.
	''' </summary>
	Private Shared mappingSource As MappingSource = New AttributeMappingSource()
	
  Public Sub New()
		' Uses the BrivaNo_TestConnectionString1 setting; the other constructors take the
		' connection from the caller.
		MyBase.New(My.MySettings.Default.BrivaNo_TestConnectionString1, mappingSource)
	End Sub
	
  ''' <summary>
  ''' Takes a connection string from the caller instead of the settings value.
  ''' </summary>
  Public Sub New(ByVal connection As String)
		MyBase.New(connection, mappingSource)
	End Sub
	
  ''' <summary>
  ''' Uses an existing connection object supplied by the caller, who keeps control of its lifetime.
  ''' </summary>
  Public Sub New(ByVal connection As System.Data.IDbConnection)
		MyBase.New(connection, mappingSource)
	End Sub
	
  ''' <summary>
  ''' The mappingSource parameter hides the Shared field, so the caller's mapping replaces the
  ''' attribute mapping for this context.
  ''' </summary>
  Public Sub New(ByVal connection As String, ByVal mappingSource As MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub
	
  Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub
	
  ''' <summary>
  ''' GetTable returns a Table bound to this context. Queries on it run SQL only when enumerated.
  ''' New rows are added with InsertOnSubmit and written by SubmitChanges.
  ''' </summary>
  Public ReadOnly Property tblErrorHandler_Alls() As System.Data.Linq.Table(Of tblErrorHandler_All)
		Get
			Return Me.GetTable(Of tblErrorHandler_All)
		End Get
	End Property
End Class
''' <summary>
''' One row of dbo.tblErrorHandler, tracked by the context that loaded or inserted it.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblErrorHandler")> _
Public Class tblErrorHandler_All
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' A single shared instance with an empty property name is passed on every PropertyChanging.
	''' Listeners therefore learn that the entity is about to change, but not which column.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _lErrorHandlerID As Integer
	
	Private _lErrorProcessID As Integer
	
	Private _lApplicationID As Integer
	
	Private _bytCreateLog As Boolean
	
	Private _szLogSource As String
	
	Private _szLogName As String
	
	Private _bytSendEmail As Boolean
	
	Private _szEmailToAddress As String
	
	Private _szEmailFromAddress As String
	
	Private _bytCreateZenDesk As Boolean
	
	Private _szZenDeskRequesterName As String
	
	Private _szZenDeskClientTag As String
	
	Private _lZenDeskLastTicket As Integer
	
	''' <summary>
	''' Nullable dates map to DateTime columns that allow NULL. Nothing is written as NULL.
	''' </summary>
	Private _dtLastSyncDate As System.Nullable(Of Date)
	
	Private _szInsertID As String
	
	Private _dtInsertDate As System.Nullable(Of Date)
	
	Private _szLastUpdateID As String
	
	Private _dtLastUpdateDate As System.Nullable(Of Date)
	
	''' <summary>
	''' The SmallInt range is -32768 to 32767. The column is not marked IsVersion, so concurrency
	''' checking still uses the default per-column update checks.
	''' </summary>
	Private _iConcurrencyID As System.Nullable(Of Short)
	
	Public Sub New()
		MyBase.New
	End Sub
	
	''' <summary>
	''' An identity primary key generated by the database. Before SubmitChanges inserts a new row
	''' this holds 0, and AutoSync.OnInsert then reads the generated value back into the field.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lErrorHandlerID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)> _
	Public Property lErrorHandlerID() As Integer
		Get
			Return Me._lErrorHandlerID
		End Get
		Set
			' Assigning the current value does nothing. For example, setting 5 when 5 is stored
			' raises no events, and the row is not marked as changed.
			If ((Me._lErrorHandlerID = value)  _
						= false) Then
				' Must run before the field changes so the tracker can capture the original value.
				Me.SendPropertyChanging
				Me._lErrorHandlerID = value
				Me.SendPropertyChanged("lErrorHandlerID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The column is NOT NULL, and an Integer cannot be Nothing, so a row inserted without setting
	''' this property stores 0.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lErrorProcessID", DbType:="Int NOT NULL")> _
	Public Property lErrorProcessID() As Integer
		Get
			Return Me._lErrorProcessID
		End Get
		Set
			If ((Me._lErrorProcessID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lErrorProcessID = value
				Me.SendPropertyChanged("lErrorProcessID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lApplicationID", DbType:="Int NOT NULL")> _
	Public Property lApplicationID() As Integer
		Get
			Return Me._lApplicationID
		End Get
		Set
			If ((Me._lApplicationID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lApplicationID = value
				Me.SendPropertyChanged("lApplicationID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' A Bit NOT NULL column mapped to Boolean. New rows default to False.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytCreateLog", DbType:="Bit NOT NULL")> _
	Public Property bytCreateLog() As Boolean
		Get
			Return Me._bytCreateLog
		End Get
		Set
			If ((Me._bytCreateLog = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._bytCreateLog = value
				Me.SendPropertyChanged("bytCreateLog")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The length limit of 50 comes from the database column and is not checked here.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLogSource", DbType:="VarChar(50)")> _
	Public Property szLogSource() As String
		Get
			Return Me._szLogSource
		End Get
		Set
			' The Shared String.Equals accepts Nothing on either side and compares ordinally.
			' Nothing versus an empty string counts as a change, and so does "abc" versus "ABC".
			If (String.Equals(Me._szLogSource, value) = false) Then
				Me.SendPropertyChanging
				Me._szLogSource = value
				Me.SendPropertyChanged("szLogSource")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLogName", DbType:="VarChar(50)")> _
	Public Property szLogName() As String
		Get
			Return Me._szLogName
		End Get
		Set
			If (String.Equals(Me._szLogName, value) = false) Then
				Me.SendPropertyChanging
				Me._szLogName = value
				Me.SendPropertyChanged("szLogName")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytSendEmail", DbType:="Bit NOT NULL")> _
	Public Property bytSendEmail() As Boolean
		Get
			Return Me._bytSendEmail
		End Get
		Set
			If ((Me._bytSendEmail = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._bytSendEmail = value
				Me.SendPropertyChanged("bytSendEmail")
			End If
		End Set
	End Property
	
	''' <summary>
	''' This column is wider, at 1024 characters, than the sender column at 50, so it can hold a
	''' longer recipient string.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szEmailToAddress", DbType:="VarChar(1024)")> _
	Public Property szEmailToAddress() As String
		Get
			Return Me._szEmailToAddress
		End Get
		Set
			If (String.Equals(Me._szEmailToAddress, value) = false) Then
				Me.SendPropertyChanging
				Me._szEmailToAddress = value
				Me.SendPropertyChanged("szEmailToAddress")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szEmailFromAddress", DbType:="VarChar(50)")> _
	Public Property szEmailFromAddress() As String
		Get
			Return Me._szEmailFromAddress
		End Get
		Set
			If (String.Equals(Me._szEmailFromAddress, value) = false) Then
				Me.SendPropertyChanging
				Me._szEmailFromAddress = value
				Me.SendPropertyChanged("szEmailFromAddress")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Same NOT NULL Bit pattern as the other flags: never set means False on insert.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytCreateZenDesk", DbType:="Bit NOT NULL")> _
	Public Property bytCreateZenDesk() As Boolean
		Get
			Return Me._bytCreateZenDesk
		End Get
		Set
			If ((Me._bytCreateZenDesk = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._bytCreateZenDesk = value
				Me.SendPropertyChanged("bytCreateZenDesk")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szZenDeskRequesterName", DbType:="VarChar(50)")> _
	Public Property szZenDeskRequesterName() As String
		Get
			Return Me._szZenDeskRequesterName
		End Get
		Set
			If (String.Equals(Me._szZenDeskRequesterName, value) = false) Then
				Me.SendPropertyChanging
				Me._szZenDeskRequesterName = value
				Me.SendPropertyChanged("szZenDeskRequesterName")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szZenDeskClientTag", DbType:="VarChar(50)")> _
	Public Property szZenDeskClientTag() As String
		Get
			Return Me._szZenDeskClientTag
		End Get
		Set
			If (String.Equals(Me._szZenDeskClientTag, value) = false) Then
				Me.SendPropertyChanging
				Me._szZenDeskClientTag = value
				Me.SendPropertyChanged("szZenDeskClientTag")
			End If
		End Set
	End Property
	
	''' <summary>
	''' NOT NULL, so an unset value is stored as 0.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lZenDeskLastTicket", DbType:="Int NOT NULL")> _
	Public Property lZenDeskLastTicket() As Integer
		Get
			Return Me._lZenDeskLastTicket
		End Get
		Set
			If ((Me._lZenDeskLastTicket = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lZenDeskLastTicket = value
				Me.SendPropertyChanged("lZenDeskLastTicket")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastSyncDate", DbType:="DateTime")> _
	Public Property dtLastSyncDate() As System.Nullable(Of Date)
		Get
			Return Me._dtLastSyncDate
		End Get
		Set
			' Nullable Equals treats two Nothing values as equal and Nothing versus a date as
			' different. Clearing a set date therefore raises both events.
			If (Me._dtLastSyncDate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._dtLastSyncDate = value
				Me.SendPropertyChanged("dtLastSyncDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInsertID", DbType:="VarChar(50)")> _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtInsertDate", DbType:="DateTime")> _
	Public Property dtInsertDate() As System.Nullable(Of Date)
		Get
			Return Me._dtInsertDate
		End Get
		Set
			' Same nullable comparison as the other date properties.
			If (Me._dtInsertDate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._dtInsertDate = value
				Me.SendPropertyChanged("dtInsertDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLastUpdateID", DbType:="VarChar(50)")> _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastUpdateDate", DbType:="DateTime")> _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iConcurrencyID", DbType:="SmallInt")> _
	Public Property iConcurrencyID() As System.Nullable(Of Short)
		Get
			Return Me._iConcurrencyID
		End Get
		Set
			' A Nothing value and 0 compare as different, so switching between them is recorded as
			' a change.
			If (Me._iConcurrencyID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._iConcurrencyID = value
				Me.SendPropertyChanged("iConcurrencyID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' LINQ to SQL subscribes to this event to learn when an entity is about to change.
	''' </summary>
	Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' PropertyChangingEvent is the hidden delegate field VB creates for the event. It is Nothing
	''' when no handler is attached, and then no event is raised.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' A new argument object is created per call so each notification carries the name of the
	''' changed property, passed as a literal by each setter.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
