' Maps one row of dbo.tblAssignmentExceptions to an object that LINQ to SQL can track and save.
' Each column has a private backing field and a property whose Column attribute names that field
' and the database type. Each setter compares the new value with the old. Only when they differ
' does it raise PropertyChanging, store the value and raise PropertyChanged with the property
' name. The change tracker relies on these events to learn which rows need updating, so writes
' must go through the properties rather than the fields.
Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions

<Table(Name:="dbo.tblAssignmentExceptions")>  _
Public Partial Class tblAssignmentException_All
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' One shared args instance with an empty property name serves every PropertyChanging raise,
	''' since listeners are only told that some property is about to change.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _lAssignmentExceptionsID As Integer
	
	Private _lOCID As Integer
	
	Private _lORID As System.Nullable(Of Integer)
	
	Private _lOLID As Integer
	
	Private _sAssignmentID As String
	
	Private _lAssignmentStatusID As System.Nullable(Of Integer)
	
	Private _dtClearClicked As System.Nullable(Of Date)
	
	Private _lClearUsersID As System.Nullable(Of Integer)
	
	Private _szClearNote As String
	
	Private _sUserActivitySessionID As String
	
	Private _dtAssignmentExceptionsDate As System.Nullable(Of Date)
	
	Private _szAssignmentExceptionsNote As String
	
	Private _dtLastSyncDate As System.Nullable(Of Date)
	
	Private _szInsertID As String
	
	Private _dtInsertDate As System.Nullable(Of Date)
	
	Private _szLastUpdateID As String
	
	Private _dtLastUpdateDate As System.Nullable(Of Date)
	
	Private _iConcurrencyID As System.Nullable(Of Short)
	
	Private _bytClearedFlag As System.Nullable(Of Byte)
	
	Public Sub New()
		MyBase.New
	End Sub
	
	''' <summary>
	''' The database assigns this identity key: IsDbGenerated keeps it out of the INSERT, and
	''' AutoSync OnInsert copies the new value back into the field once SubmitChanges has inserted
	''' the row.
	''' </summary>
	<Column(Storage:="_lAssignmentExceptionsID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property lAssignmentExceptionsID() As Integer
		Get
			Return Me._lAssignmentExceptionsID
		End Get
		Set
			If ((Me._lAssignmentExceptionsID = value)  _
						= false) Then
				' PropertyChanging must come before the assignment so a listening change tracker
				' can copy the original values while the field still holds them.
				Me.SendPropertyChanging
				Me._lAssignmentExceptionsID = value
				Me.SendPropertyChanged("lAssignmentExceptionsID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' NOT NULL maps to a plain Integer, so a new object holds 0 here until it is set.
	''' </summary>
	<Column(Storage:="_lOCID", DbType:="Int NOT NULL")>  _
	Public Property lOCID() As Integer
		Get
			Return Me._lOCID
		End Get
		Set
			' Events fire only on a real change: setting lOCID from 5 to 5 does nothing, while 5
			' to 7 raises PropertyChanging, stores 7, then raises PropertyChanged("lOCID").
			If ((Me._lOCID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lOCID = value
				Me.SendPropertyChanged("lOCID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable columns use Nullable(Of Integer), whose Equals treats two Nothing values as equal,
	''' so Nothing over Nothing raises no events while Nothing to 3 raises both.
	''' </summary>
	<Column(Storage:="_lORID", DbType:="Int")>  _
	Public Property lORID() As System.Nullable(Of Integer)
		Get
			Return Me._lORID
		End Get
		Set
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
	''' The column is NOT NULL, so a Nothing stored here is rejected by the database on submit, and
	''' the setter does not check for it. Char(36) is fixed width, so a shorter value comes back
	''' from the database padded with spaces.
	''' </summary>
	<Column(Storage:="_sAssignmentID", DbType:="Char(36) NOT NULL", CanBeNull:=false)>  _
	Public Property sAssignmentID() As String
		Get
			Return Me._sAssignmentID
		End Get
		Set
			' Shared String.Equals handles Nothing on either side without throwing and compares
			' ordinally, so a change of letter case counts as a change.
			If (String.Equals(Me._sAssignmentID, value) = false) Then
				Me.SendPropertyChanging
				Me._sAssignmentID = value
				Me.SendPropertyChanged("sAssignmentID")
			End If
		End Set
	End Property
	
	<Column(Storage:="_lAssignmentStatusID", DbType:="Int")>  _
	Public Property lAssignmentStatusID() As System.Nullable(Of Integer)
		Get
			Return Me._lAssignmentStatusID
		End Get
		Set
			If (Me._lAssignmentStatusID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lAssignmentStatusID = value
				Me.SendPropertyChanged("lAssignmentStatusID")
			End If
		End Set
	End Property
	
	<Column(Storage:="_dtClearClicked", DbType:="DateTime")>  _
	Public Property dtClearClicked() As System.Nullable(Of Date)
		Get
			Return Me._dtClearClicked
		End Get
		Set
			If (Me._dtClearClicked.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._dtClearClicked = value
				Me.SendPropertyChanged("dtClearClicked")
			End If
		End Set
	End Property
	
	<Column(Storage:="_lClearUsersID", DbType:="Int")>  _
	Public Property lClearUsersID() As System.Nullable(Of Integer)
		Get
			Return Me._lClearUsersID
		End Get
		Set
			If (Me._lClearUsersID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lClearUsersID = value
				Me.SendPropertyChanged("lClearUsersID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The database column holds at most 2048 characters, and the setter does not check the length.
	''' </summary>
	<Column(Storage:="_szClearNote", DbType:="VarChar(2048)")>  _
	Public Property szClearNote() As String
		Get
			Return Me._szClearNote
		End Get
		Set
			If (String.Equals(Me._szClearNote, value) = false) Then
				Me.SendPropertyChanging
				Me._szClearNote = value
				Me.SendPropertyChanged("szClearNote")
			End If
		End Set
	End Property
	
	<Column(Storage:="_sUserActivitySessionID", DbType:="Char(36)")>  _
	Public Property sUserActivitySessionID() As String
		Get
			Return Me._sUserActivitySessionID
		End Get
		Set
			If (String.Equals(Me._sUserActivitySessionID, value) = false) Then
				Me.SendPropertyChanging
				Me._sUserActivitySessionID = value
				Me.SendPropertyChanged("sUserActivitySessionID")
			End If
		End Set
	End Property
	
	<Column(Storage:="_dtAssignmentExceptionsDate", DbType:="DateTime")>  _
	Public Property dtAssignmentExceptionsDate() As System.Nullable(Of Date)
		Get
			Return Me._dtAssignmentExceptionsDate
		End Get
		Set
			If (Me._dtAssignmentExceptionsDate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._dtAssignmentExceptionsDate = value
				Me.SendPropertyChanged("dtAssignmentExceptionsDate")
			End If
		End Set
	End Property
	
	<Column(Storage:="_szAssignmentExceptionsNote", DbType:="VarChar(2048)")>  _
	Public Property szAssignmentExceptionsNote() As String
		Get
			Return Me._szAssignmentExceptionsNote
		End Get
		Set
			If (String.Equals(Me._szAssignmentExceptionsNote, value) = false) Then
				Me.SendPropertyChanging
				Me._szAssignmentExceptionsNote = value
				Me.SendPropertyChanged("szAssignmentExceptionsNote")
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
	''' Not flagged IsVersion, so LINQ to SQL treats it as an ordinary column, and nothing in this
	''' class changes it by itself.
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
	''' TinyInt maps to Byte, so the value ranges from 0 to 255, or is Nothing.
	''' </summary>
	<Column(Storage:="_bytClearedFlag", DbType:="TinyInt")>  _
	Public Property bytClearedFlag() As System.Nullable(Of Byte)
		Get
			Return Me._bytClearedFlag
		End Get
		Set
			If (Me._bytClearedFlag.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._bytClearedFlag = value
				Me.SendPropertyChanged("bytClearedFlag")
			End If
		End Set
	End Property
	
	''' <summary>
	''' LINQ to SQL subscribes to PropertyChanging when it tracks an object, and PropertyChanged
	''' serves data binding and other listeners.
	''' </summary>
	Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Overridable so a subclass can add work, but an override must still raise the event or the
	''' tracker loses the original values.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		' PropertyChangingEvent is the hidden delegate field VB declares behind the event, and it
		' is Nothing while no handler is attached.
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Unlike the changing event, each call builds fresh args carrying the property name, so
	''' listeners can tell which column changed.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
