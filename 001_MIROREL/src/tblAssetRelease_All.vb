' Maps the columns of dbo.tblAssetRelease onto a LINQ to SQL entity whose setters report each real
' change. Every property pairs a private Storage field with a setter; the context fills the field
' directly when loading rows, so loading raises no events. The setter compares old and new values
' and, only on a difference, raises PropertyChanging, stores the value and raises PropertyChanged.
' The context relies on that first event to mark the entity modified while it still holds its old
' values, and SubmitChanges later writes the fields back under the column types declared in each
' ColumnAttribute.
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblAssetRelease")>  _
Public Class tblAssetRelease_All
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' Reused for every PropertyChanging raise; its empty name tells listeners only that this
	''' entity is about to change, not which property.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _sAssetReleaseID As String
	
	Private _lOCID As Integer
	
	''' <summary>
	''' Value-type fields wrapped in Nullable mirror columns declared without NOT NULL; the plain
	''' Integer and Date fields map to NOT NULL columns.
	''' </summary>
	Private _lORID As System.Nullable(Of Integer)
	
	Private _lOLID As Integer
	
	Private _sAssetID As String
	
	Private _sAssignmentID As String
	
	''' <summary>
	''' A Date that is never assigned stays Date.MinValue, which is below the range of the SQL
	''' datetime column, so a new row needs this set before SubmitChanges.
	''' </summary>
	Private _dtReleaseOrderDate As Date
	
	Private _lReleaseUsersID As Integer
	
	Private _szReleaseTo As String
	
	Private _szReleaseSpecialInstructions As String
	
	Private _lReleaseStatus As Integer
	
	Private _lReleaseStatusUsersID As Integer
	
	Private _lReleasedDate As System.Nullable(Of Date)
	
	Private _lReleasedUsersID As System.Nullable(Of Integer)
	
	Private _szReleasedNotes As String
	
	Private _dtLastSyncDate As System.Nullable(Of Date)
	
	Private _szInsertID As String
	
	Private _dtInsertDate As System.Nullable(Of Date)
	
	Private _szLastUpdateID As String
	
	Private _dtLastUpdateDate As System.Nullable(Of Date)
	
	''' <summary>
	''' No column in this class sets IsVersion or UpdateCheck, so LINQ to SQL's default applies: an
	''' update checks the original value of every mapped column, this one included, in its WHERE
	''' clause.
	''' </summary>
	Private _iConcurrencyID As System.Nullable(Of Short)
	
	Private _cRepossessionFees As System.Nullable(Of Decimal)
	
	Private _lRepossessionFeesBillTo As System.Nullable(Of Integer)
	
	Private _cStorageFees As System.Nullable(Of Decimal)
	
	Private _lStorageFeesBillTo As System.Nullable(Of Integer)
	
	Private _cOtherFees As System.Nullable(Of Decimal)
	
	Private _lOtherFeesBillTo As System.Nullable(Of Integer)
	
	Private _szOtherFeesDescription As String
	
	''' <summary>
	''' Leaves every field at its type default: strings Nothing, integers 0, dates Date.MinValue and
	''' nullables empty, so the NOT NULL string and date columns need values before an insert.
	''' </summary>
	Public Sub New()
		MyBase.New
	End Sub
	
	''' <summary>
	''' Primary key, which the context also uses to keep one object per row; Char(36) is fixed
	''' width, so a shorter value is padded with spaces and reads back longer than assigned.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAssetReleaseID", DbType:="Char(36) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>  _
	Public Property sAssetReleaseID() As String
		Get
			Return Me._sAssetReleaseID
		End Get
		Set
			' String.Equals is ordinal and accepts Nothing on either side: Nothing over Nothing is
			' no change, while "ab" over "AB" counts as one and raises both events.
			If (String.Equals(Me._sAssetReleaseID, value) = false) Then
				Me.SendPropertyChanging
				Me._sAssetReleaseID = value
				Me.SendPropertyChanged("sAssetReleaseID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", DbType:="Int NOT NULL")>  _
	Public Property lOCID() As Integer
		Get
			Return Me._lOCID
		End Get
		Set
			' Integers compare by value, so reassigning the current number, such as 0 on a new
			' entity, raises no events and leaves the entity unmodified.
			If ((Me._lOCID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lOCID = value
				Me.SendPropertyChanged("lOCID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lORID", DbType:="Int")>  _
	Public Property lORID() As System.Nullable(Of Integer)
		Get
			Return Me._lORID
		End Get
		Set
			' Nullable Equals treats two empty values as equal, and an empty value against any
			' number, 0 included, as different.
			If (Me._lORID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lORID = value
				Me.SendPropertyChanged("lORID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOLID", DbType:="Int NOT NULL")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAssetID", DbType:="Char(36) NOT NULL", CanBeNull:=false)>  _
	Public Property sAssetID() As String
		Get
			Return Me._sAssetID
		End Get
		Set
			If (String.Equals(Me._sAssetID, value) = false) Then
				Me.SendPropertyChanging
				Me._sAssetID = value
				Me.SendPropertyChanged("sAssetID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' CanBeNull false only declares the column non-nullable; the setter still accepts Nothing,
	''' which the NOT NULL column rejects when the row is submitted.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAssignmentID", DbType:="Char(36) NOT NULL", CanBeNull:=false)>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtReleaseOrderDate", DbType:="DateTime NOT NULL")>  _
	Public Property dtReleaseOrderDate() As Date
		Get
			Return Me._dtReleaseOrderDate
		End Get
		Set
			' Date equality compares ticks only, so the same ticks with a different Kind count as
			' unchanged and raise no events.
			If ((Me._dtReleaseOrderDate = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._dtReleaseOrderDate = value
				Me.SendPropertyChanged("dtReleaseOrderDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lReleaseUsersID", DbType:="Int NOT NULL")>  _
	Public Property lReleaseUsersID() As Integer
		Get
			Return Me._lReleaseUsersID
		End Get
		Set
			If ((Me._lReleaseUsersID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lReleaseUsersID = value
				Me.SendPropertyChanged("lReleaseUsersID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The setter does not check length; a value longer than 512 characters is rejected by SQL
	''' Server as truncation when changes are submitted.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szReleaseTo", DbType:="VarChar(512) NOT NULL", CanBeNull:=false)>  _
	Public Property szReleaseTo() As String
		Get
			Return Me._szReleaseTo
		End Get
		Set
			If (String.Equals(Me._szReleaseTo, value) = false) Then
				Me.SendPropertyChanging
				Me._szReleaseTo = value
				Me.SendPropertyChanged("szReleaseTo")
			End If
		End Set
	End Property
	
	''' <summary>
	''' NOT NULL here, so a row without instructions must carry an empty string rather than Nothing.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szReleaseSpecialInstructions", DbType:="VarChar(2048) NOT NULL", CanBeNull:=false)>  _
	Public Property szReleaseSpecialInstructions() As String
		Get
			Return Me._szReleaseSpecialInstructions
		End Get
		Set
			If (String.Equals(Me._szReleaseSpecialInstructions, value) = false) Then
				Me.SendPropertyChanging
				Me._szReleaseSpecialInstructions = value
				Me.SendPropertyChanged("szReleaseSpecialInstructions")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lReleaseStatus", DbType:="Int NOT NULL")>  _
	Public Property lReleaseStatus() As Integer
		Get
			Return Me._lReleaseStatus
		End Get
		Set
			If ((Me._lReleaseStatus = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lReleaseStatus = value
				Me.SendPropertyChanged("lReleaseStatus")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lReleaseStatusUsersID", DbType:="Int NOT NULL")>  _
	Public Property lReleaseStatusUsersID() As Integer
		Get
			Return Me._lReleaseStatusUsersID
		End Get
		Set
			If ((Me._lReleaseStatusUsersID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lReleaseStatusUsersID = value
				Me.SendPropertyChanged("lReleaseStatusUsersID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nothing writes NULL to this DateTime column; unlike dtReleaseOrderDate it can stay unset on
	''' a new row.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lReleasedDate", DbType:="DateTime")>  _
	Public Property lReleasedDate() As System.Nullable(Of Date)
		Get
			Return Me._lReleasedDate
		End Get
		Set
			If (Me._lReleasedDate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lReleasedDate = value
				Me.SendPropertyChanged("lReleasedDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lReleasedUsersID", DbType:="Int")>  _
	Public Property lReleasedUsersID() As System.Nullable(Of Integer)
		Get
			Return Me._lReleasedUsersID
		End Get
		Set
			If (Me._lReleasedUsersID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lReleasedUsersID = value
				Me.SendPropertyChanged("lReleasedUsersID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Unlike the instructions column, this VarChar(2048) allows NULL, so Nothing is stored as
	''' NULL.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szReleasedNotes", DbType:="VarChar(2048)")>  _
	Public Property szReleasedNotes() As String
		Get
			Return Me._szReleasedNotes
		End Get
		Set
			If (String.Equals(Me._szReleasedNotes, value) = false) Then
				Me.SendPropertyChanging
				Me._szReleasedNotes = value
				Me.SendPropertyChanged("szReleasedNotes")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastSyncDate", DbType:="DateTime")>  _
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
	''' SmallInt spans -32768 to 32767, the same range as Short, so every value the property accepts
	''' fits the column.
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
	
	''' <summary>
	''' Money keeps four decimal places, so a value such as 12.34567 cannot be stored exactly and
	''' will not read back as assigned.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_cRepossessionFees", DbType:="Money")>  _
	Public Property cRepossessionFees() As System.Nullable(Of Decimal)
		Get
			Return Me._cRepossessionFees
		End Get
		Set
			' Decimal equality is numeric, so 1.50 replacing 1.5 counts as unchanged and raises no
			' events.
			If (Me._cRepossessionFees.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._cRepossessionFees = value
				Me.SendPropertyChanged("cRepossessionFees")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Each fee amount has a nullable Int partner column; the two are set and tracked
	''' independently, with nothing in this class tying one to the other.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lRepossessionFeesBillTo", DbType:="Int")>  _
	Public Property lRepossessionFeesBillTo() As System.Nullable(Of Integer)
		Get
			Return Me._lRepossessionFeesBillTo
		End Get
		Set
			If (Me._lRepossessionFeesBillTo.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lRepossessionFeesBillTo = value
				Me.SendPropertyChanged("lRepossessionFeesBillTo")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_cStorageFees", DbType:="Money")>  _
	Public Property cStorageFees() As System.Nullable(Of Decimal)
		Get
			Return Me._cStorageFees
		End Get
		Set
			If (Me._cStorageFees.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._cStorageFees = value
				Me.SendPropertyChanged("cStorageFees")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lStorageFeesBillTo", DbType:="Int")>  _
	Public Property lStorageFeesBillTo() As System.Nullable(Of Integer)
		Get
			Return Me._lStorageFeesBillTo
		End Get
		Set
			If (Me._lStorageFeesBillTo.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lStorageFeesBillTo = value
				Me.SendPropertyChanged("lStorageFeesBillTo")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_cOtherFees", DbType:="Money")>  _
	Public Property cOtherFees() As System.Nullable(Of Decimal)
		Get
			Return Me._cOtherFees
		End Get
		Set
			If (Me._cOtherFees.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._cOtherFees = value
				Me.SendPropertyChanged("cOtherFees")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOtherFeesBillTo", DbType:="Int")>  _
	Public Property lOtherFeesBillTo() As System.Nullable(Of Integer)
		Get
			Return Me._lOtherFeesBillTo
		End Get
		Set
			If (Me._lOtherFeesBillTo.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lOtherFeesBillTo = value
				Me.SendPropertyChanged("lOtherFeesBillTo")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szOtherFeesDescription", DbType:="VarChar(256)")>  _
	Public Property szOtherFeesDescription() As String
		Get
			Return Me._szOtherFeesDescription
		End Get
		Set
			' Nullable VarChar(256): Nothing is stored as NULL, and a value over 256 characters is
			' rejected on submit, not here.
			If (String.Equals(Me._szOtherFeesDescription, value) = false) Then
				Me.SendPropertyChanging
				Me._szOtherFeesDescription = value
				Me.SendPropertyChanged("szOtherFeesDescription")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Every setter calls this before assigning the field, the order the change tracker needs to
	''' capture the old values; it is raised only when a handler is attached, and Overridable lets a
	''' subclass add work here.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If (Not (Me.PropertyChangingEvent) Is Nothing) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Called after the assignment with the property's name, so new arguments are built each time,
	''' unlike the shared changing arguments.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
