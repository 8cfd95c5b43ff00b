' Maps one row of dbo.tblAssignmentHistory for LINQ to SQL. Besides assignment and audit columns,
' it holds text columns for a table name, column name, row id, old and new values and an update
' type. Every property follows one pattern: its Column attribute names the backing field and
' database type. Its setter, only when the value differs, raises PropertyChanging, stores the
' value and raises PropertyChanged with the property name. Unlike the exceptions mapping, the key
' is a caller-supplied string rather than a database identity.
Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions

<Table(Name:="dbo.tblAssignmentHistory")>  _
Partial Public Class tblAssignmentHistory_All
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' A single shared args object with an empty name is reused for every PropertyChanging raise,
	''' which saves an allocation on each setter call.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _sAssignmentHistoryID As String
	
	Private _lOCID As Integer
	
	Private _lORID As System.Nullable(Of Integer)
	
	Private _lOLID As Integer
	
	Private _sAssignmentID As String
	
	Private _szTblName As String
	
	Private _szColName As String
	
	Private _sRowID As String
	
	Private _szOldValue As String
	
	Private _szNewValue As String
	
	Private _szUpdateType As String
	
	Private _dtLastSyncDate As System.Nullable(Of Date)
	
	Private _szInsertID As String
	
	Private _dtInsertDate As System.Nullable(Of Date)
	
	Private _szLastUpdateID As String
	
	Private _dtLastUpdateDate As System.Nullable(Of Date)
	
	Private _iConcurrencyID As System.Nullable(Of Short)
	
	Private _msrepl_tran_version As System.Guid
	
	Public Sub New()
		MyBase.New
	End Sub
	
	''' <summary>
	''' The key is not database generated, so a caller must set a unique value of up to 36
	''' characters before inserting. Char(36) is fixed width, so a shorter value comes back from the
	''' database padded with spaces.
	''' </summary>
	<Column(Storage:="_sAssignmentHistoryID", DbType:="Char(36) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>  _
	Public Property sAssignmentHistoryID() As String
		Get
			Return Me._sAssignmentHistoryID
		End Get
		Set
			' Shared String.Equals is ordinal and handles Nothing on either side, so changing "ab"
			' to "AB" counts as a change and raises both events.
			If (String.Equals(Me._sAssignmentHistoryID, value) = false) Then
				Me.SendPropertyChanging
				Me._sAssignmentHistoryID = value
				Me.SendPropertyChanged("sAssignmentHistoryID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Int NOT NULL maps to a plain Integer, which is 0 on a new object until it is set.
	''' </summary>
	<Column(Storage:="_lOCID", DbType:="Int NOT NULL")>  _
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
	
	<Column(Storage:="_lORID", DbType:="Int")>  _
	Public Property lORID() As System.Nullable(Of Integer)
		Get
			Return Me._lORID
		End Get
		Set
			' Nullable Equals treats Nothing and Nothing as equal, so only a real change, such as
			' Nothing to 12, raises the events.
			If (Me._lORID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lORID = value
				Me.SendPropertyChanged("lORID")
			End If
		End Set
	End Property
	
	<Column(Storage:="_lOLID", DbType:="Int NOT NULL")>  _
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
	
	<Column(Storage:="_sAssignmentID", DbType:="Char(36) NOT NULL", CanBeNull:=false)>  _
	Public Property sAssignmentID() As String
		Get
			Return Me._sAssignmentID
		End Get
		Set
			If (String.Equals(Me._sAssignmentID, value) = false) Then
				Me.SendPropertyChanging
				Me._sAssignmentID = value
				Me.SendPropertyChanged("sAssignmentID")
			End If
		End Set
	End Property
	
	<Column(Storage:="_szTblName", DbType:="VarChar(256)")>  _
	Public Property szTblName() As String
		Get
			Return Me._szTblName
		End Get
		Set
			If (String.Equals(Me._szTblName, value) = false) Then
				Me.SendPropertyChanging
				Me._szTblName = value
				Me.SendPropertyChanged("szTblName")
			End If
		End Set
	End Property
	
	<Column(Storage:="_szColName", DbType:="VarChar(256)")>  _
	Public Property szColName() As String
		Get
			Return Me._szColName
		End Get
		Set
			If (String.Equals(Me._szColName, value) = false) Then
				Me.SendPropertyChanging
				Me._szColName = value
				Me.SendPropertyChanged("szColName")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Unlike the Char(36) key columns, this column is VarChar(36), so stored values are not
	''' padded.
	''' </summary>
	<Column(Storage:="_sRowID", DbType:="VarChar(36)")>  _
	Public Property sRowID() As String
		Get
			Return Me._sRowID
		End Get
		Set
			If (String.Equals(Me._sRowID, value) = false) Then
				Me.SendPropertyChanging
				Me._sRowID = value
				Me.SendPropertyChanged("sRowID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The old and new values are each held in the database as text of at most 1024 characters, and
	''' the setters do not check the length.
	''' </summary>
	<Column(Storage:="_szOldValue", DbType:="VarChar(1024)")>  _
	Public Property szOldValue() As String
		Get
			Return Me._szOldValue
		End Get
		Set
			If (String.Equals(Me._szOldValue, value) = false) Then
				Me.SendPropertyChanging
				Me._szOldValue = value
				Me.SendPropertyChanged("szOldValue")
			End If
		End Set
	End Property
	
	<Column(Storage:="_szNewValue", DbType:="VarChar(1024)")>  _
	Public Property szNewValue() As String
		Get
			Return Me._szNewValue
		End Get
		Set
			If (String.Equals(Me._szNewValue, value) = false) Then
				Me.SendPropertyChanging
				Me._szNewValue = value
				Me.SendPropertyChanged("szNewValue")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The database allows at most seven characters here, and nothing in this class restricts which
	''' values are stored.
	''' </summary>
	<Column(Storage:="_szUpdateType", DbType:="VarChar(7)")>  _
	Public Property szUpdateType() As String
		Get
			Return Me._szUpdateType
		End Get
		Set
			If (String.Equals(Me._szUpdateType, value) = false) Then
				Me.SendPropertyChanging
				Me._szUpdateType = value
				Me.SendPropertyChanged("szUpdateType")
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
	
	''' <summary>
	''' An ordinary nullable SmallInt with no IsVersion flag, so LINQ to SQL does not treat it as a
	''' row version.
	''' </summary>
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
	
	''' <summary>
	''' UniqueIdentifier NOT NULL maps to a non-nullable Guid, so the property always holds a value,
	''' and the setter compares with = because Guid is a value type.
	''' </summary>
	<Column(Storage:="_msrepl_tran_version", DbType:="UniqueIdentifier NOT NULL")>  _
	Public Property msrepl_tran_version() As System.Guid
		Get
			Return Me._msrepl_tran_version
		End Get
		Set
			If ((Me._msrepl_tran_version = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._msrepl_tran_version = value
				Me.SendPropertyChanged("msrepl_tran_version")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' PropertyChanging must fire before a field changes, because LINQ to SQL listens to it to keep
	''' the original values of a tracked row for its update.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		' PropertyChangingEvent is the delegate field VB creates behind the event, and it stays
		' Nothing until a handler attaches.
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Each call allocates new args naming the changed property, so listeners see the exact column.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
