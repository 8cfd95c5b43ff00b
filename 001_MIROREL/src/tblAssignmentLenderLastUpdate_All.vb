' Maps one row of dbo.tblAssignmentLenderLastUpdate to an object that LINQ to SQL can track. Every
' setter follows the same order: it compares the new value with the stored field, and only when
' they differ raises PropertyChanging, writes the field, then raises PropertyChanged with the
' property name. The changing notice lets a data context record the original values before the
' first edit, so SubmitChanges can build an UPDATE for just the changed columns. Rows are told
' apart by the primary key column.
Imports System.Data.SqlClient
Imports System.Data.SqlTypes
Imports System.Data.Linq.Mapping
Imports System.ComponentModel
Imports System.Data.Linq

<Table(Name:="dbo.tblAssignmentLenderLastUpdate")>  _
Public Class tblAssignmentLenderLastUpdate_All
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' One shared instance with an empty name is reused for every changing notice, so a
	''' PropertyChanging handler cannot tell which property is about to change; only PropertyChanged
	''' carries the name.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _sAssignmentLenderLastUpdateID As String
	
	''' <summary>
	''' Plain Integer, matching Int NOT NULL: a new object holds 0 here, so an insert writes 0
	''' unless the property was set first.
	''' </summary>
	Private _lOCID As Integer
	
	Private _lORID As System.Nullable(Of Integer)
	
	Private _lOLID As Integer
	
	Private _sAssignmentID As String
	
	Private _sAssignmentNoteID As String
	
	Private _dtAssignmentLenderLastUpdate As System.Nullable(Of Date)
	
	Private _dtLastSyncDate As System.Nullable(Of Date)
	
	Private _szInsertID As String
	
	Private _dtInsertDate As System.Nullable(Of Date)
	
	Private _szLastUpdateID As String
	
	Private _dtLastUpdateDate As System.Nullable(Of Date)
	
	Private _iConcurrencyID As System.Nullable(Of Short)
	
	Private _bytResetOverdue As System.Nullable(Of Byte)
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Public Sub New()
		MyBase.New
	End Sub
	
	''' <summary>
	''' Primary key that LINQ to SQL uses to identify a tracked row; Char(36) is fixed width, so a
	''' shorter string is read back from the database padded with spaces to 36 characters.
	''' </summary>
	<Column(Storage:="_sAssignmentLenderLastUpdateID", DbType:="Char(36) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>  _
	Public Property sAssignmentLenderLastUpdateID() As String
		Get
			Return Me._sAssignmentLenderLastUpdateID
		End Get
		Set
			' String.Equals accepts Nothing on either side, so Nothing over Nothing raises no
			' events, and it compares ordinally and case-sensitively, so changing "a" to "A"
			' counts as a change.
			If (String.Equals(Me._sAssignmentLenderLastUpdateID, value) = false) Then
				Me.SendPropertyChanging
				Me._sAssignmentLenderLastUpdateID = value
				Me.SendPropertyChanged("sAssignmentLenderLastUpdateID")
			End If
		End Set
	End Property
	
	<Column(Storage:="_lOCID", DbType:="Int NOT NULL")>  _
	Public Property lOCID() As Integer
		Get
			Return Me._lOCID
		End Get
		Set
			' Skips the notices when the value is unchanged: setting 5 over 5 raises nothing,
			' while 5 over 0 raises PropertyChanging, stores 5, then raises PropertyChanged for
			' lOCID.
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
			' Nullable.Equals treats two empty values as equal and an empty value as unequal to
			' any number, so Nothing over 7 raises both events and Nothing over Nothing raises
			' none.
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
	
	''' <summary>
	''' Unlike the key, this Char(36) column allows NULL, so Nothing is a valid value here.
	''' </summary>
	<Column(Storage:="_sAssignmentID", DbType:="Char(36)")>  _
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
	
	<Column(Storage:="_sAssignmentNoteID", DbType:="Char(36)")>  _
	Public Property sAssignmentNoteID() As String
		Get
			Return Me._sAssignmentNoteID
		End Get
		Set
			If (String.Equals(Me._sAssignmentNoteID, value) = false) Then
				Me.SendPropertyChanging
				Me._sAssignmentNoteID = value
				Me.SendPropertyChanged("sAssignmentNoteID")
			End If
		End Set
	End Property
	
	<Column(Storage:="_dtAssignmentLenderLastUpdate", DbType:="DateTime")>  _
	Public Property dtAssignmentLenderLastUpdate() As System.Nullable(Of Date)
		Get
			Return Me._dtAssignmentLenderLastUpdate
		End Get
		Set
			If (Me._dtAssignmentLenderLastUpdate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._dtAssignmentLenderLastUpdate = value
				Me.SendPropertyChanged("dtAssignmentLenderLastUpdate")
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
	
	''' <summary>
	''' VarChar(50) is not checked when the value is assigned; a longer string is refused only by
	''' the database when the change is submitted.
	''' </summary>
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
	''' Mapped as an ordinary column: no member here sets IsVersion or UpdateCheck, so LINQ to SQL's
	''' default update check applies to it as to the other columns.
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
	''' Byte limits values to 0 through 255, the TinyInt range, so a larger number already fails
	''' when converted to Byte, before this setter runs.
	''' </summary>
	<Column(Storage:="_bytResetOverdue", DbType:="TinyInt")>  _
	Public Property bytResetOverdue() As System.Nullable(Of Byte)
		Get
			Return Me._bytResetOverdue
		End Get
		Set
			If (Me._bytResetOverdue.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._bytResetOverdue = value
				Me.SendPropertyChanged("bytResetOverdue")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Overridable so a subclass can add work around the notice; RaiseEvent does nothing when no
	''' handler is attached.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
	End Sub
	
	''' <summary>
	''' A new args object is built on each call because, unlike the changing notice, it carries the
	''' name of the property that just changed.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
	End Sub
End Class
