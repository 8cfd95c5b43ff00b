' Maps one row of dbo.tblAssignmentNote, with its note text and several company, status and
' gateway columns, to an object that LINQ to SQL can track and that bound code can watch. Each
' setter compares the new value with its field and, only on a difference, raises PropertyChanging,
' stores the value, then raises PropertyChanged with the property name. A data context uses the
' changing notice to keep original values, so SubmitChanges sends an UPDATE for just the edited
' columns. Rows read through tblAssignmentNote_Alls on the note data context arrive as this type,
' keyed by sAssignmentNoteID.
Imports System.Data.SqlClient
Imports System.Data.SqlTypes
Imports System.Data.Linq.Mapping
Imports System.ComponentModel
Imports System.Data.Linq

<Table(Name:="dbo.tblAssignmentNote")>  _
Public Class tblAssignmentNote_All
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' Reused for every changing notice; its empty name means PropertyChanging never says which
	''' property is changing, so handlers needing the name must use PropertyChanged.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	''' <summary>
	''' Key field; its value decides which row an UPDATE or DELETE targets.
	''' </summary>
	Private _sAssignmentNoteID As String
	
	Private _lOCID As Integer
	
	Private _lORID As System.Nullable(Of Integer)
	
	Private _lOLID As Integer
	
	Private _sAssignmentID As String
	
	''' <summary>
	''' Int NOT NULL without a Nullable wrapper, so a new note holds 0 here until assigned and an
	''' insert writes that 0.
	''' </summary>
	Private _lNoteTypeID As Integer
	
	Private _bytMakePrivate As System.Nullable(Of Byte)
	
	Private _szNote As String
	
	Private _dtLastSyncDate As System.Nullable(Of Date)
	
	Private _szInsertID As String
	
	Private _dtInsertDate As System.Nullable(Of Date)
	
	Private _szLastUpdateID As String
	
	Private _dtLastUpdateDate As System.Nullable(Of Date)
	
	Private _iConcurrencyID As System.Nullable(Of Short)
	
	Private _bytGatewayCalled As System.Nullable(Of Byte)
	
	Private _lGatewayType As System.Nullable(Of Integer)
	
	Private _lNoteStatusID As System.Nullable(Of Integer)
	
	Private _lFromCompanyID As System.Nullable(Of Integer)
	
	Private _lToCompanyID As System.Nullable(Of Integer)
	
	Private _bytFromCompanyPrivate As System.Nullable(Of Byte)
	
	Private _lCreatedByCompanyID As System.Nullable(Of Integer)
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Public Sub New()
		MyBase.New
	End Sub
	
	''' <summary>
	''' LINQ to SQL keeps one tracked object per key value within a context, so querying the same
	''' note twice through one context returns the same instance.
	''' </summary>
	<Column(Storage:="_sAssignmentNoteID", DbType:="Char(36) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>  _
	Public Property sAssignmentNoteID() As String
		Get
			Return Me._sAssignmentNoteID
		End Get
		Set
			' String.Equals handles Nothing on either side and compares case-sensitively, so
			' Nothing over Nothing raises nothing, while "a" over "A" raises both events.
			If (String.Equals(Me._sAssignmentNoteID, value) = false) Then
				Me.SendPropertyChanging
				Me._sAssignmentNoteID = value
				Me.SendPropertyChanged("sAssignmentNoteID")
			End If
		End Set
	End Property
	
	<Column(Storage:="_lOCID", DbType:="Int NOT NULL")>  _
	Public Property lOCID() As Integer
		Get
			Return Me._lOCID
		End Get
		Set
			' Only a different number triggers the notices: 3 over 3 is ignored, 3 over 0 raises
			' PropertyChanging, stores 3, then raises PropertyChanged for lOCID.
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
			' Nullable.Equals counts two empty values as equal, so Nothing over Nothing raises no
			' events, but Nothing over 12 raises both.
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
	''' Here sAssignmentID is NOT NULL, unlike the same-named nullable column of the lender-update
	''' mapping, so a note saved with Nothing here is refused by the database on submit.
	''' </summary>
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
	
	<Column(Storage:="_lNoteTypeID", DbType:="Int NOT NULL")>  _
	Public Property lNoteTypeID() As Integer
		Get
			Return Me._lNoteTypeID
		End Get
		Set
			' Same pattern as the other Integer setters; the value is stored as given, with no
			' range check.
			If ((Me._lNoteTypeID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lNoteTypeID = value
				Me.SendPropertyChanged("lNoteTypeID")
			End If
		End Set
	End Property
	
	<Column(Storage:="_bytMakePrivate", DbType:="TinyInt")>  _
	Public Property bytMakePrivate() As System.Nullable(Of Byte)
		Get
			Return Me._bytMakePrivate
		End Get
		Set
			If (Me._bytMakePrivate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._bytMakePrivate = value
				Me.SendPropertyChanged("bytMakePrivate")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The note text is required and limited to 4096 characters; neither rule is checked in this
	''' setter, so Nothing or a longer string fails only when the change is submitted.
	''' </summary>
	<Column(Storage:="_szNote", DbType:="VarChar(4096) NOT NULL", CanBeNull:=false)>  _
	Public Property szNote() As String
		Get
			Return Me._szNote
		End Get
		Set
			If (String.Equals(Me._szNote, value) = false) Then
				Me.SendPropertyChanging
				Me._szNote = value
				Me.SendPropertyChanged("szNote")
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
	''' VarChar(30) here, narrower than the VarChar(50) of the same-named column in the
	''' lender-update mapping, so a value that fits there can be too long for this table.
	''' </summary>
	<Column(Storage:="_szInsertID", DbType:="VarChar(30)")>  _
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
	
	''' <summary>
	''' Same 30-character limit as szInsertID, also enforced only by the database on submit.
	''' </summary>
	<Column(Storage:="_szLastUpdateID", DbType:="VarChar(30)")>  _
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
	''' Treated as an ordinary column: nothing in this class sets IsVersion or UpdateCheck, so LINQ
	''' to SQL's default update check covers it like the others.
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
	''' Byte keeps the value within 0 to 255, matching TinyInt; a larger number fails when converted
	''' to Byte, before this setter runs.
	''' </summary>
	<Column(Storage:="_bytGatewayCalled", DbType:="TinyInt")>  _
	Public Property bytGatewayCalled() As System.Nullable(Of Byte)
		Get
			Return Me._bytGatewayCalled
		End Get
		Set
			If (Me._bytGatewayCalled.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._bytGatewayCalled = value
				Me.SendPropertyChanged("bytGatewayCalled")
			End If
		End Set
	End Property
	
	<Column(Storage:="_lGatewayType", DbType:="Int")>  _
	Public Property lGatewayType() As System.Nullable(Of Integer)
		Get
			Return Me._lGatewayType
		End Get
		Set
			If (Me._lGatewayType.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lGatewayType = value
				Me.SendPropertyChanged("lGatewayType")
			End If
		End Set
	End Property
	
	<Column(Storage:="_lNoteStatusID", DbType:="Int")>  _
	Public Property lNoteStatusID() As System.Nullable(Of Integer)
		Get
			Return Me._lNoteStatusID
		End Get
		Set
			If (Me._lNoteStatusID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lNoteStatusID = value
				Me.SendPropertyChanged("lNoteStatusID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable, so Nothing and 0 are different values: an empty field does not equal 0, so
	''' assigning 0 over Nothing raises both events and the column changes from NULL to 0.
	''' </summary>
	<Column(Storage:="_lFromCompanyID", DbType:="Int")>  _
	Public Property lFromCompanyID() As System.Nullable(Of Integer)
		Get
			Return Me._lFromCompanyID
		End Get
		Set
			If (Me._lFromCompanyID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lFromCompanyID = value
				Me.SendPropertyChanged("lFromCompanyID")
			End If
		End Set
	End Property
	
	<Column(Storage:="_lToCompanyID", DbType:="Int")>  _
	Public Property lToCompanyID() As System.Nullable(Of Integer)
		Get
			Return Me._lToCompanyID
		End Get
		Set
			If (Me._lToCompanyID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lToCompanyID = value
				Me.SendPropertyChanged("lToCompanyID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Same Nullable Byte handling as bytMakePrivate: Nothing over a stored value raises both
	''' notices.
	''' </summary>
	<Column(Storage:="_bytFromCompanyPrivate", DbType:="TinyInt")>  _
	Public Property bytFromCompanyPrivate() As System.Nullable(Of Byte)
		Get
			Return Me._bytFromCompanyPrivate
		End Get
		Set
			If (Me._bytFromCompanyPrivate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._bytFromCompanyPrivate = value
				Me.SendPropertyChanged("bytFromCompanyPrivate")
			End If
		End Set
	End Property
	
	<Column(Storage:="_lCreatedByCompanyID", DbType:="Int")>  _
	Public Property lCreatedByCompanyID() As System.Nullable(Of Integer)
		Get
			Return Me._lCreatedByCompanyID
		End Get
		Set
			If (Me._lCreatedByCompanyID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lCreatedByCompanyID = value
				Me.SendPropertyChanged("lCreatedByCompanyID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Overridable so a subclass can hook every changing notice; RaiseEvent skips the call when no
	''' handler is attached.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
	End Sub
	
	''' <summary>
	''' Builds fresh args each time since the name differs per property, unlike the shared changing
	''' args.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
	End Sub
End Class
