' Maps each row of dbo.tblAssetRedemption to an object that LINQ to SQL can read, track and write
' back. The column attributes give each property's SQL type, nullability and key, and
' AssetRedemption_DCDataContext exposes these rows through tblAssetRedemption_Alls. A row holds a
' caller-supplied 36-character key, five money amounts, note text, and three groups of name, date
' and image columns, plus audit and sync columns. Every setter compares with its stored field.
' Only on a difference does it raise PropertyChanging, store the value and raise PropertyChanged
' with the property name, the sequence a tracking DataContext relies on to detect edits.
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblAssetRedemption")>  _
Partial Public Class tblAssetRedemption_All
	Implements Global.System.ComponentModel.INotifyPropertyChanging, Global.System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' This one instance is shared across every object and every property, so a PropertyChanging
	''' handler cannot tell from it which member is about to change.
	''' </summary>
	Private Shared emptyChangingEventArgs As Global.System.ComponentModel.PropertyChangingEventArgs = New Global.System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	''' <summary>
	''' This is the primary key but is not database-generated, so it must be set before the object
	''' is inserted and must not repeat an existing row's key.
	''' </summary>
	Private _sAssetRedemptionID As String
	
	Private _lOCID As Integer
	
	Private _lORID As Global.System.Nullable(Of Integer)
	
	Private _lOLID As Integer
	
	Private _sAssetID As String
	
	Private _dtRedemptionFormComplete As Global.System.Nullable(Of Date)
	
	Private _cRedemptionFee As Global.System.Nullable(Of Decimal)
	
	Private _cRedemptionPropertyFee As Global.System.Nullable(Of Decimal)
	
	Private _cRedemptionStorageFee As Global.System.Nullable(Of Decimal)
	
	Private _cRedemptionRecoveryFee As Global.System.Nullable(Of Decimal)
	
	Private _cRedemptionOtherFee As Global.System.Nullable(Of Decimal)
	
	Private _szRedemptionNote As String
	
	Private _szRedemptionLegalStatement As String
	
	Private _szRedemptionDebtor As String
	
	Private _dtRedemptionDebtorDate As Global.System.Nullable(Of Date)
	
	Private _szRedemptionOther As String
	
	Private _dtRedemptionOtherDate As Global.System.Nullable(Of Date)
	
	Private _szRedemptionWitness As String
	
	Private _dtRedemptionWitnessDate As Global.System.Nullable(Of Date)
	
	Private _dtLastSyncDate As Global.System.Nullable(Of Date)
	
	Private _szInsertID As String
	
	Private _dtInsertDate As Global.System.Nullable(Of Date)
	
	Private _szLastUpdateID As String
	
	Private _dtLastUpdateDate As Global.System.Nullable(Of Date)
	
	Private _iConcurrencyID As Global.System.Nullable(Of Short)
	
	''' <summary>
	''' Signature images are held as Binary, and the attributes of all three image columns leave
	''' them out of concurrency checks.
	''' </summary>
	Private _imgRedemptionDebtorSignature As Global.System.Data.Linq.Binary
	
	Private _imgRedemptionOtherSignature As Global.System.Data.Linq.Binary
	
	Private _imgRedemptonWitnessSignature As Global.System.Data.Linq.Binary
	
	''' <summary>
	''' The field is a non-nullable Guid, so it always holds a value, and since it is not marked
	''' database-generated, whatever it holds is sent on insert.
	''' </summary>
	Private _msrepl_tran_version As Global.System.Guid
	
	#Region "Extensibility Method Definitions"
	Partial Private Sub OnLoaded()
    End Sub
	Partial Private Sub OnValidate(action As Global.System.Data.Linq.ChangeAction)
    End Sub
	Partial Private Sub OnCreated()
    End Sub
	#End Region
	
	''' <summary>
	''' OnCreated runs once the fields hold their defaults; without an implementing Partial Sub the
	''' call compiles to nothing.
	''' </summary>
	Public Sub New()
		MyBase.New
		Me.OnCreated
	End Sub
	
	''' <summary>
	''' Char(36) is fixed width, so the database pads a shorter key with trailing spaces, and it may
	''' not read back exactly as written.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAssetRedemptionID", DbType:="Char(36) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>  _
	Public Property sAssetRedemptionID() As String
		Get
			Return Me._sAssetRedemptionID
		End Get
		Set
			' The comparison is ordinal and case-sensitive; an equal string raises no events, so
			' reassigning the same key does not mark the row modified.
			If (String.Equals(Me._sAssetRedemptionID, value) = false) Then
				Me.SendPropertyChanging
				Me._sAssetRedemptionID = value
				Me.SendPropertyChanged("sAssetRedemptionID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", DbType:="Int NOT NULL")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lORID", DbType:="Int")>  _
	Public Property lORID() As Global.System.Nullable(Of Integer)
		Get
			Return Me._lORID
		End Get
		Set
			' Nullable.Equals treats two Nothing values as equal, so only a change between Nothing
			' and a number, or between two numbers, raises events.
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
			' This is a plain integer compare: setting the current value, such as 7 over 7, skips
			' both events.
			If ((Me._lOLID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lOLID = value
				Me.SendPropertyChanged("lOLID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Like the key, this column is NOT NULL with 36 characters, but the setter accepts any string,
	''' so a Nothing or longer value is refused only when the database receives the row.
	''' </summary>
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtRedemptionFormComplete", DbType:="DateTime")>  _
	Public Property dtRedemptionFormComplete() As Global.System.Nullable(Of Date)
		Get
			Return Me._dtRedemptionFormComplete
		End Get
		Set
			' A Date equal to the stored one to the tick raises no events, while a Date differing
			' only in time of day counts as a change.
			If (Me._dtRedemptionFormComplete.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._dtRedemptionFormComplete = value
				Me.SendPropertyChanged("dtRedemptionFormComplete")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Money keeps four decimal places, so a Decimal with more, such as 12.34567, is not stored
	''' exactly; 12.3457 is the nearest money value.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_cRedemptionFee", DbType:="Money")>  _
	Public Property cRedemptionFee() As Global.System.Nullable(Of Decimal)
		Get
			Return Me._cRedemptionFee
		End Get
		Set
			' Nothing means no amount, distinct from 0, so going from Nothing to 0 is a change and
			' raises both events.
			If (Me._cRedemptionFee.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._cRedemptionFee = value
				Me.SendPropertyChanged("cRedemptionFee")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_cRedemptionPropertyFee", DbType:="Money")>  _
	Public Property cRedemptionPropertyFee() As Global.System.Nullable(Of Decimal)
		Get
			Return Me._cRedemptionPropertyFee
		End Get
		Set
			If (Me._cRedemptionPropertyFee.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._cRedemptionPropertyFee = value
				Me.SendPropertyChanged("cRedemptionPropertyFee")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_cRedemptionStorageFee", DbType:="Money")>  _
	Public Property cRedemptionStorageFee() As Global.System.Nullable(Of Decimal)
		Get
			Return Me._cRedemptionStorageFee
		End Get
		Set
			If (Me._cRedemptionStorageFee.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._cRedemptionStorageFee = value
				Me.SendPropertyChanged("cRedemptionStorageFee")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_cRedemptionRecoveryFee", DbType:="Money")>  _
	Public Property cRedemptionRecoveryFee() As Global.System.Nullable(Of Decimal)
		Get
			Return Me._cRedemptionRecoveryFee
		End Get
		Set
			If (Me._cRedemptionRecoveryFee.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._cRedemptionRecoveryFee = value
				Me.SendPropertyChanged("cRedemptionRecoveryFee")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The five fee columns are kept separately, and no sum of them is stored or computed in this
	''' class.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_cRedemptionOtherFee", DbType:="Money")>  _
	Public Property cRedemptionOtherFee() As Global.System.Nullable(Of Decimal)
		Get
			Return Me._cRedemptionOtherFee
		End Get
		Set
			If (Me._cRedemptionOtherFee.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._cRedemptionOtherFee = value
				Me.SendPropertyChanged("cRedemptionOtherFee")
			End If
		End Set
	End Property
	
	''' <summary>
	''' VarChar(1024) is not enforced here: a longer note passes the setter and is refused only when
	''' changes are submitted.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szRedemptionNote", DbType:="VarChar(1024)")>  _
	Public Property szRedemptionNote() As String
		Get
			Return Me._szRedemptionNote
		End Get
		Set
			If (String.Equals(Me._szRedemptionNote, value) = false) Then
				Me.SendPropertyChanging
				Me._szRedemptionNote = value
				Me.SendPropertyChanged("szRedemptionNote")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szRedemptionLegalStatement", DbType:="VarChar(1024)")>  _
	Public Property szRedemptionLegalStatement() As String
		Get
			Return Me._szRedemptionLegalStatement
		End Get
		Set
			If (String.Equals(Me._szRedemptionLegalStatement, value) = false) Then
				Me.SendPropertyChanging
				Me._szRedemptionLegalStatement = value
				Me.SendPropertyChanged("szRedemptionLegalStatement")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The column type limits names to 50 characters, and the limit is enforced at submit time like
	''' the note length.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szRedemptionDebtor", DbType:="VarChar(50)")>  _
	Public Property szRedemptionDebtor() As String
		Get
			Return Me._szRedemptionDebtor
		End Get
		Set
			If (String.Equals(Me._szRedemptionDebtor, value) = false) Then
				Me.SendPropertyChanging
				Me._szRedemptionDebtor = value
				Me.SendPropertyChanged("szRedemptionDebtor")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The debtor, other and witness groups each pair a name, a date and an image column, and
	''' nothing here requires one part of a group to be filled with another.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtRedemptionDebtorDate", DbType:="DateTime")>  _
	Public Property dtRedemptionDebtorDate() As Global.System.Nullable(Of Date)
		Get
			Return Me._dtRedemptionDebtorDate
		End Get
		Set
			If (Me._dtRedemptionDebtorDate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._dtRedemptionDebtorDate = value
				Me.SendPropertyChanged("dtRedemptionDebtorDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szRedemptionOther", DbType:="VarChar(50)")>  _
	Public Property szRedemptionOther() As String
		Get
			Return Me._szRedemptionOther
		End Get
		Set
			If (String.Equals(Me._szRedemptionOther, value) = false) Then
				Me.SendPropertyChanging
				Me._szRedemptionOther = value
				Me.SendPropertyChanged("szRedemptionOther")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtRedemptionOtherDate", DbType:="DateTime")>  _
	Public Property dtRedemptionOtherDate() As Global.System.Nullable(Of Date)
		Get
			Return Me._dtRedemptionOtherDate
		End Get
		Set
			If (Me._dtRedemptionOtherDate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._dtRedemptionOtherDate = value
				Me.SendPropertyChanged("dtRedemptionOtherDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szRedemptionWitness", DbType:="VarChar(50)")>  _
	Public Property szRedemptionWitness() As String
		Get
			Return Me._szRedemptionWitness
		End Get
		Set
			If (String.Equals(Me._szRedemptionWitness, value) = false) Then
				Me.SendPropertyChanging
				Me._szRedemptionWitness = value
				Me.SendPropertyChanged("szRedemptionWitness")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtRedemptionWitnessDate", DbType:="DateTime")>  _
	Public Property dtRedemptionWitnessDate() As Global.System.Nullable(Of Date)
		Get
			Return Me._dtRedemptionWitnessDate
		End Get
		Set
			If (Me._dtRedemptionWitnessDate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._dtRedemptionWitnessDate = value
				Me.SendPropertyChanged("dtRedemptionWitnessDate")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nothing in this class fills the sync and audit dates or IDs automatically; they change only
	''' through their setters.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastSyncDate", DbType:="DateTime")>  _
	Public Property dtLastSyncDate() As Global.System.Nullable(Of Date)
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
	Public Property dtInsertDate() As Global.System.Nullable(Of Date)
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
	Public Property dtLastUpdateDate() As Global.System.Nullable(Of Date)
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
	''' This column is not marked IsVersion, and nothing here increments it. With no IsVersion
	''' column, LINQ to SQL puts the original values of every column without UpdateCheck.Never into
	''' the WHERE clause of updates and deletes.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iConcurrencyID", DbType:="SmallInt")>  _
	Public Property iConcurrencyID() As Global.System.Nullable(Of Short)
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
	''' UpdateCheck.Never keeps this column out of the concurrency check, since SQL Server cannot
	''' compare image values in a WHERE clause, so a concurrent change to the signature alone is not
	''' detected.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_imgRedemptionDebtorSignature", DbType:="Image", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
	Public Property imgRedemptionDebtorSignature() As Global.System.Data.Linq.Binary
		Get
			Return Me._imgRedemptionDebtorSignature
		End Get
		Set
			' Binary.Equals compares contents, so assigning a new Binary with the same bytes
			' raises no events; Object.Equals also handles a Nothing on either side.
			If (Object.Equals(Me._imgRedemptionDebtorSignature, value) = false) Then
				Me.SendPropertyChanging
				Me._imgRedemptionDebtorSignature = value
				Me.SendPropertyChanged("imgRedemptionDebtorSignature")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_imgRedemptionOtherSignature", DbType:="Image", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
	Public Property imgRedemptionOtherSignature() As Global.System.Data.Linq.Binary
		Get
			Return Me._imgRedemptionOtherSignature
		End Get
		Set
			If (Object.Equals(Me._imgRedemptionOtherSignature, value) = false) Then
				Me.SendPropertyChanging
				Me._imgRedemptionOtherSignature = value
				Me.SendPropertyChanged("imgRedemptionOtherSignature")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Storage must name the backing field exactly, so renaming the field without updating this
	''' string breaks the mapping.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_imgRedemptonWitnessSignature", DbType:="Image", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
	Public Property imgRedemptonWitnessSignature() As Global.System.Data.Linq.Binary
		Get
			Return Me._imgRedemptonWitnessSignature
		End Get
		Set
			If (Object.Equals(Me._imgRedemptonWitnessSignature, value) = false) Then
				Me.SendPropertyChanging
				Me._imgRedemptonWitnessSignature = value
				Me.SendPropertyChanged("imgRedemptonWitnessSignature")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Like the other checked columns, this one takes part in the update concurrency check, and its
	''' NOT NULL matches the non-nullable Guid type.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_msrepl_tran_version", DbType:="UniqueIdentifier NOT NULL")>  _
	Public Property msrepl_tran_version() As Global.System.Guid
		Get
			Return Me._msrepl_tran_version
		End Get
		Set
			' Guid equality compares by value, so assigning an equal Guid raises no events.
			If ((Me._msrepl_tran_version = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._msrepl_tran_version = value
				Me.SendPropertyChanged("msrepl_tran_version")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As Global.System.ComponentModel.PropertyChangingEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' This raises only when a handler is attached, and it always passes the shared empty
	''' arguments.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' It creates new arguments on each call so every PropertyChanged names the member that
	''' changed.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
