' Maps a database table to an entity class for LINQ to SQL and exposes it, together with a second
' entity type, through a typed DataContext. The parameterless and single-argument constructors of
' ActionItem_DCDataContext all pass one shared attribute-based mapping, so the Table and Column
' attributes on the entity classes decide which columns are read and written. Callers query or
' queue inserts through the Table properties and then call SubmitChanges on that same context.
' Each setter on tblActionLogItem_All compares the new value with the stored one. Only when they
' differ does it raise PropertyChanging before the write and PropertyChanged after it, and that is
' how the context's change tracker learns which rows need an update.
Imports Microsoft.VisualBasic
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


''' <summary>
''' Queries run against the connection handed to the base constructor; the Name in this attribute is
''' only mapping metadata.
''' </summary>
<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_test")>  _
Public Class ActionItem_DCDataContext
	Inherits System.Data.Linq.DataContext
	
	''' <summary>
	''' Shared so that the attribute metadata for the entity types is built once and then reused by
	''' every context the first three constructors create, instead of reflecting over the classes
	''' again for each new context.
	''' </summary>
	Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New System.Data.Linq.Mapping.AttributeMappingSource
	
	Public Sub New()
		' Takes the connection string from the application's default settings, so a caller that
		' needs a different database must use one of the overloads below.
		MyBase.New(My.MySettings.Default.BrivaNoConnectionString, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As String)
		' The string goes unchanged to DataContext, which accepts a connection string, a server
		' name or a database file path here.
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As System.Data.IDbConnection)
		' Uses a connection the caller already has instead of building one from a string, while
		' still mapping through the shared attribute source.
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As String, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
		' The parameter named mappingSource shadows the shared field, so this overload and the
		' next map with whatever the caller passes; a mapping that does not describe these entity
		' types leaves the Table properties below without a mapping.
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public ReadOnly Property tblActionLogItem_Alls() As Global.System.Data.Linq.Table(Of tblActionLogItem_All)
		Get
			' GetTable hands back the context's table object for the type. Nothing reaches the
			' database until a query over it is enumerated, and inserts or deletes queued on it
			' are sent only when SubmitChanges is called on this same context.
			Return Me.GetTable(Of tblActionLogItem_All)
		End Get
	End Property
	
	Public ReadOnly Property tblActionLogItem_Assignments() As Global.System.Data.Linq.Table(Of tblActionLogItem_Assignment)
		Get
			' Gives the assignment entity the same deferred, context-bound access as the property
			' above.
			Return Me.GetTable(Of tblActionLogItem_Assignment)
		End Get
	End Property
End Class

#Region "Entities"
''' <summary>
''' The class name differs from the table it maps to (dbo.tblActionLogItem); only properties that
''' carry a ColumnAttribute take part in reads and writes.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblActionLogItem")>  _
Public Class tblActionLogItem_All
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
    ''' <summary>
    ''' One shared args object serves every property, so a PropertyChanging listener learns that the
    ''' row is about to change but not which column; PropertyChanged, by contrast, carries the
    ''' property name.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	''' <summary>
	''' Each backing field is the Storage target named in a ColumnAttribute, so LINQ to SQL fills
	''' these fields directly when it materializes a row, bypassing the setters and raising no
	''' events.
	''' </summary>
	Private _lActionItemID As Integer
	
	Private _lOCID As Integer
	
	''' <summary>
	''' Nullable(Of ...) fields stand for columns declared without NOT NULL and can hold Nothing,
	''' which is written as SQL NULL; the plain Integer fields hold NOT NULL columns and start at 0
	''' on a new object.
	''' </summary>
	Private _lORID As System.Nullable(Of Integer)
	
	Private _lOLID As Integer
	
	Private _szParID As String
	
	Private _szEmailID As String
	
	Private _lCompanyID As System.Nullable(Of Integer)
	
	Private _lCompanyLocationID As System.Nullable(Of Integer)
	
	Private _lActionLogType As System.Nullable(Of Integer)
	
	Private _lActionLogSubType As System.Nullable(Of Integer)
	
	Private _lRepoDate As System.Nullable(Of Date)
	
	Private _lCR As System.Nullable(Of Integer)
	
	Private _lClientID As System.Nullable(Of Integer)
	
	Private _lPriority As System.Nullable(Of Integer)
	
	Private _szVIN As String
	
	Private _iAssetYear As System.Nullable(Of Integer)
	
	Private _szMake As String
	
	Private _szModel As String
	
	Private _szDebtorFirstName As String
	
	Private _szDebtorLastName As String
	
	Private _szNote As String
	
	Private _bytCompleted As System.Nullable(Of Byte)
	
	Private _szCompletedUserID As String
	
	Private _dtCompletedDate As System.Nullable(Of Date)
	
	Private _dtLastSyncDate As System.Nullable(Of Date)
	
	Private _szInsertID As String
	
	Private _dtInsertDate As System.Nullable(Of Date)
	
	Private _szLastUpdateID As String
	
	Private _dtLastUpdateDate As System.Nullable(Of Date)
	
	Private _iConcurrencyID As System.Nullable(Of Short)
	
	Private _lAlternateID As Integer
	
	Private _szPARStockID As String
	
	Private _szVoidNotes As String
	
	Private _szVoidedUserID As String
	
	Private _dtVoidedDate As System.Nullable(Of Date)
	
	Private _bytQACReview As System.Nullable(Of Byte)
	
	Private _bytVoid As System.Nullable(Of Byte)
	
	Private _lUsersID As System.Nullable(Of Integer)
	
	Private _szComplaintantName As String
	
	Private _sComplaintantPhone As String
	
	Private _szComplaintantEmail As String
	
	Private _bytPrivate As System.Nullable(Of Byte)
	
	Private _sAssignmentID As String
	
	Private _lIRepoClientID As System.Nullable(Of Integer)
	
	Private _dtReportDate As System.Nullable(Of Date)
	
	Private _dtIncidentDate As System.Nullable(Of Date)
	
	Private _lComplaintSource As System.Nullable(Of Integer)
	
	Private _lChargeOff As System.Nullable(Of Integer)
	
	Private _lComplaintValidated As System.Nullable(Of Integer)
	
	Private _lControllable As System.Nullable(Of Integer)
	
	Private _dtResolution As System.Nullable(Of Date)
	
	Private _lComplaintIntegrationID As System.Nullable(Of Integer)
	
	Private _lActionsID As System.Nullable(Of Integer)
	
	Private _bytReadActionItem As System.Nullable(Of Byte)
	
	''' <summary>
	''' A new instance has every field at its default, Nothing or 0, and is untracked until it is
	''' attached or inserted through a context table.
	''' </summary>
	Public Sub New()
		MyBase.New
	End Sub
	
	''' <summary>
	''' Primary key: within one context the tracker identifies rows by this value, so loading the
	''' same lActionItemID twice yields the same object, and LINQ to SQL rejects a change to it on a
	''' row that is already tracked.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lActionItemID", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
	Public Property lActionItemID() As Integer
		Get
			Return Me._lActionItemID
		End Get
		Set
			' Value-type comparison: with 5 stored and 5 assigned the test is False and nothing
			' fires; assigning 6 raises PropertyChanging, writes the field, then raises
			' PropertyChanged with "lActionItemID".
			If ((Me._lActionItemID = value)  _
						= false) Then
				' Must run before the assignment so the tracker can copy the original value. If it
				' ran after the write, the copy would already hold the new value and the update
				' would go undetected.
				Me.SendPropertyChanging
				Me._lActionItemID = value
				' The name passed must match the property name exactly, because listeners keyed on
				' the name would ignore a misspelled one.
				Me.SendPropertyChanged("lActionItemID")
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
	Public Property lORID() As System.Nullable(Of Integer)
		Get
			Return Me._lORID
		End Get
		Set
			' Nullable Equals treats two Nothing values as equal and treats Nothing versus 7 as
			' different. Clearing a set value, or setting a cleared one, raises both events;
			' assigning Nothing over Nothing raises neither.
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
	
	''' <summary>
	''' The mapping marks this column as required, but the setter itself accepts Nothing; the
	''' constraint is met or refused only when the row reaches the database.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szParID", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>  _
	Public Property szParID() As String
		Get
			Return Me._szParID
		End Get
		Set
			' The shared String.Equals compares ordinally and case-sensitively and treats two
			' Nothing values as equal, so changing "ab12" to "AB12" counts as a change and raises
			' both events.
			If (String.Equals(Me._szParID, value) = false) Then
				Me.SendPropertyChanging
				Me._szParID = value
				Me.SendPropertyChanged("szParID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szEmailID", DbType:="VarChar(50)")>  _
	Public Property szEmailID() As String
		Get
			Return Me._szEmailID
		End Get
		Set
			If (String.Equals(Me._szEmailID, value) = false) Then
				Me.SendPropertyChanging
				Me._szEmailID = value
				Me.SendPropertyChanged("szEmailID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCompanyID", DbType:="Int")>  _
	Public Property lCompanyID() As System.Nullable(Of Integer)
		Get
			Return Me._lCompanyID
		End Get
		Set
			If (Me._lCompanyID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lCompanyID = value
				Me.SendPropertyChanged("lCompanyID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCompanyLocationID", DbType:="Int")>  _
	Public Property lCompanyLocationID() As System.Nullable(Of Integer)
		Get
			Return Me._lCompanyLocationID
		End Get
		Set
			If (Me._lCompanyLocationID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lCompanyLocationID = value
				Me.SendPropertyChanged("lCompanyLocationID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lActionLogType", DbType:="Int")>  _
	Public Property lActionLogType() As System.Nullable(Of Integer)
		Get
			Return Me._lActionLogType
		End Get
		Set
			If (Me._lActionLogType.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lActionLogType = value
				Me.SendPropertyChanged("lActionLogType")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lActionLogSubType", DbType:="Int")>  _
	Public Property lActionLogSubType() As System.Nullable(Of Integer)
		Get
			Return Me._lActionLogSubType
		End Get
		Set
			If (Me._lActionLogSubType.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lActionLogSubType = value
				Me.SendPropertyChanged("lActionLogSubType")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable(Of Date) compares down to the tick, so a date that differs from the stored one only
	''' in sub-millisecond ticks still counts as a change.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lRepoDate", DbType:="DateTime")>  _
	Public Property lRepoDate() As System.Nullable(Of Date)
		Get
			Return Me._lRepoDate
		End Get
		Set
			If (Me._lRepoDate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lRepoDate = value
				Me.SendPropertyChanged("lRepoDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCR", DbType:="Int")>  _
	Public Property lCR() As System.Nullable(Of Integer)
		Get
			Return Me._lCR
		End Get
		Set
			If (Me._lCR.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lCR = value
				Me.SendPropertyChanged("lCR")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lClientID", DbType:="Int")>  _
	Public Property lClientID() As System.Nullable(Of Integer)
		Get
			Return Me._lClientID
		End Get
		Set
			If (Me._lClientID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lClientID = value
				Me.SendPropertyChanged("lClientID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lPriority", DbType:="Int")>  _
	Public Property lPriority() As System.Nullable(Of Integer)
		Get
			Return Me._lPriority
		End Get
		Set
			If (Me._lPriority.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lPriority = value
				Me.SendPropertyChanged("lPriority")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szVIN", DbType:="VarChar(50)")>  _
	Public Property szVIN() As String
		Get
			Return Me._szVIN
		End Get
		Set
			If (String.Equals(Me._szVIN, value) = false) Then
				Me.SendPropertyChanging
				Me._szVIN = value
				Me.SendPropertyChanged("szVIN")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iAssetYear", DbType:="Int")>  _
	Public Property iAssetYear() As System.Nullable(Of Integer)
		Get
			Return Me._iAssetYear
		End Get
		Set
			If (Me._iAssetYear.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._iAssetYear = value
				Me.SendPropertyChanged("iAssetYear")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szMake", DbType:="VarChar(50)")>  _
	Public Property szMake() As String
		Get
			Return Me._szMake
		End Get
		Set
			If (String.Equals(Me._szMake, value) = false) Then
				Me.SendPropertyChanging
				Me._szMake = value
				Me.SendPropertyChanged("szMake")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szModel", DbType:="VarChar(50)")>  _
	Public Property szModel() As String
		Get
			Return Me._szModel
		End Get
		Set
			If (String.Equals(Me._szModel, value) = false) Then
				Me.SendPropertyChanging
				Me._szModel = value
				Me.SendPropertyChanged("szModel")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The setter does not check lengths from DbType; a 30-character first name passes here and
	''' meets the VarChar(25) limit only when changes are submitted.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szDebtorFirstName", DbType:="VarChar(25)")>  _
	Public Property szDebtorFirstName() As String
		Get
			Return Me._szDebtorFirstName
		End Get
		Set
			If (String.Equals(Me._szDebtorFirstName, value) = false) Then
				Me.SendPropertyChanging
				Me._szDebtorFirstName = value
				Me.SendPropertyChanged("szDebtorFirstName")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szDebtorLastName", DbType:="VarChar(25)")>  _
	Public Property szDebtorLastName() As String
		Get
			Return Me._szDebtorLastName
		End Get
		Set
			If (String.Equals(Me._szDebtorLastName, value) = false) Then
				Me.SendPropertyChanging
				Me._szDebtorLastName = value
				Me.SendPropertyChanged("szDebtorLastName")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szNote", DbType:="VarChar(4096)")>  _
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
	
	''' <summary>
	''' TinyInt maps to Byte, so the value is 0 to 255 or Nothing; the setter gives it no further
	''' meaning.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytCompleted", DbType:="TinyInt")>  _
	Public Property bytCompleted() As System.Nullable(Of Byte)
		Get
			Return Me._bytCompleted
		End Get
		Set
			If (Me._bytCompleted.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._bytCompleted = value
				Me.SendPropertyChanged("bytCompleted")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szCompletedUserID", DbType:="VarChar(50)")>  _
	Public Property szCompletedUserID() As String
		Get
			Return Me._szCompletedUserID
		End Get
		Set
			If (String.Equals(Me._szCompletedUserID, value) = false) Then
				Me.SendPropertyChanging
				Me._szCompletedUserID = value
				Me.SendPropertyChanged("szCompletedUserID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtCompletedDate", DbType:="DateTime")>  _
	Public Property dtCompletedDate() As System.Nullable(Of Date)
		Get
			Return Me._dtCompletedDate
		End Get
		Set
			If (Me._dtCompletedDate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._dtCompletedDate = value
				Me.SendPropertyChanged("dtCompletedDate")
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
	
	''' <summary>
	''' Nothing in the mapping fills this column on insert: it holds only what code assigned, and a
	''' new row left unset sends NULL.
	''' </summary>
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
	''' Mapped as a plain column without IsVersion, so LINQ to SQL neither generates nor increments
	''' it; its value changes only when code assigns it.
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
	''' A NOT NULL, non-key integer: a new object inserted without assigning it sends 0.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAlternateID", DbType:="Int NOT NULL")>  _
	Public Property lAlternateID() As Integer
		Get
			Return Me._lAlternateID
		End Get
		Set
			If ((Me._lAlternateID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lAlternateID = value
				Me.SendPropertyChanged("lAlternateID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szPARStockID", DbType:="VarChar(50)")>  _
	Public Property szPARStockID() As String
		Get
			Return Me._szPARStockID
		End Get
		Set
			If (String.Equals(Me._szPARStockID, value) = false) Then
				Me.SendPropertyChanging
				Me._szPARStockID = value
				Me.SendPropertyChanged("szPARStockID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szVoidNotes", DbType:="VarChar(1024)")>  _
	Public Property szVoidNotes() As String
		Get
			Return Me._szVoidNotes
		End Get
		Set
			If (String.Equals(Me._szVoidNotes, value) = false) Then
				Me.SendPropertyChanging
				Me._szVoidNotes = value
				Me.SendPropertyChanged("szVoidNotes")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szVoidedUserID", DbType:="VarChar(50)")>  _
	Public Property szVoidedUserID() As String
		Get
			Return Me._szVoidedUserID
		End Get
		Set
			If (String.Equals(Me._szVoidedUserID, value) = false) Then
				Me.SendPropertyChanging
				Me._szVoidedUserID = value
				Me.SendPropertyChanged("szVoidedUserID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtVoidedDate", DbType:="DateTime")>  _
	Public Property dtVoidedDate() As System.Nullable(Of Date)
		Get
			Return Me._dtVoidedDate
		End Get
		Set
			If (Me._dtVoidedDate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._dtVoidedDate = value
				Me.SendPropertyChanged("dtVoidedDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytQACReview", DbType:="TinyInt")>  _
	Public Property bytQACReview() As System.Nullable(Of Byte)
		Get
			Return Me._bytQACReview
		End Get
		Set
			If (Me._bytQACReview.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._bytQACReview = value
				Me.SendPropertyChanged("bytQACReview")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytVoid", DbType:="TinyInt")>  _
	Public Property bytVoid() As System.Nullable(Of Byte)
		Get
			Return Me._bytVoid
		End Get
		Set
			' Under Nullable(Of Byte).Equals a stored 0 and a new Nothing are different, so
			' clearing a flag that held 0 still raises both events.
			If (Me._bytVoid.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._bytVoid = value
				Me.SendPropertyChanged("bytVoid")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lUsersID", DbType:="Int")>  _
	Public Property lUsersID() As System.Nullable(Of Integer)
		Get
			Return Me._lUsersID
		End Get
		Set
			If (Me._lUsersID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lUsersID = value
				Me.SendPropertyChanged("lUsersID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szComplaintantName", DbType:="VarChar(75)")>  _
	Public Property szComplaintantName() As String
		Get
			Return Me._szComplaintantName
		End Get
		Set
			If (String.Equals(Me._szComplaintantName, value) = false) Then
				Me.SendPropertyChanging
				Me._szComplaintantName = value
				Me.SendPropertyChanged("szComplaintantName")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Char(10) is fixed length, so a shorter stored value comes back padded with trailing spaces.
	''' Assigning "12345" over a loaded "12345     " then fails String.Equals and marks the row as
	''' changed.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sComplaintantPhone", DbType:="Char(10)")>  _
	Public Property sComplaintantPhone() As String
		Get
			Return Me._sComplaintantPhone
		End Get
		Set
			If (String.Equals(Me._sComplaintantPhone, value) = false) Then
				Me.SendPropertyChanging
				Me._sComplaintantPhone = value
				Me.SendPropertyChanged("sComplaintantPhone")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szComplaintantEmail", DbType:="VarChar(50)")>  _
	Public Property szComplaintantEmail() As String
		Get
			Return Me._szComplaintantEmail
		End Get
		Set
			If (String.Equals(Me._szComplaintantEmail, value) = false) Then
				Me.SendPropertyChanging
				Me._szComplaintantEmail = value
				Me.SendPropertyChanged("szComplaintantEmail")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytPrivate", DbType:="TinyInt")>  _
	Public Property bytPrivate() As System.Nullable(Of Byte)
		Get
			Return Me._bytPrivate
		End Get
		Set
			If (Me._bytPrivate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._bytPrivate = value
				Me.SendPropertyChanged("bytPrivate")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Char(36) has the same fixed-width padding as the phone column, so only a value of exactly 36
	''' characters compares equal to what is read back.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAssignmentID", DbType:="Char(36)")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lIRepoClientID", DbType:="Int")>  _
	Public Property lIRepoClientID() As System.Nullable(Of Integer)
		Get
			Return Me._lIRepoClientID
		End Get
		Set
			If (Me._lIRepoClientID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lIRepoClientID = value
				Me.SendPropertyChanged("lIRepoClientID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtReportDate", DbType:="DateTime")>  _
	Public Property dtReportDate() As System.Nullable(Of Date)
		Get
			Return Me._dtReportDate
		End Get
		Set
			If (Me._dtReportDate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._dtReportDate = value
				Me.SendPropertyChanged("dtReportDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtIncidentDate", DbType:="DateTime")>  _
	Public Property dtIncidentDate() As System.Nullable(Of Date)
		Get
			Return Me._dtIncidentDate
		End Get
		Set
			If (Me._dtIncidentDate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._dtIncidentDate = value
				Me.SendPropertyChanged("dtIncidentDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lComplaintSource", DbType:="Int")>  _
	Public Property lComplaintSource() As System.Nullable(Of Integer)
		Get
			Return Me._lComplaintSource
		End Get
		Set
			If (Me._lComplaintSource.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lComplaintSource = value
				Me.SendPropertyChanged("lComplaintSource")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lChargeOff", DbType:="Int")>  _
	Public Property lChargeOff() As System.Nullable(Of Integer)
		Get
			Return Me._lChargeOff
		End Get
		Set
			If (Me._lChargeOff.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lChargeOff = value
				Me.SendPropertyChanged("lChargeOff")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lComplaintValidated", DbType:="Int")>  _
	Public Property lComplaintValidated() As System.Nullable(Of Integer)
		Get
			Return Me._lComplaintValidated
		End Get
		Set
			If (Me._lComplaintValidated.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lComplaintValidated = value
				Me.SendPropertyChanged("lComplaintValidated")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lControllable", DbType:="Int")>  _
	Public Property lControllable() As System.Nullable(Of Integer)
		Get
			Return Me._lControllable
		End Get
		Set
			If (Me._lControllable.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lControllable = value
				Me.SendPropertyChanged("lControllable")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtResolution", DbType:="DateTime")>  _
	Public Property dtResolution() As System.Nullable(Of Date)
		Get
			Return Me._dtResolution
		End Get
		Set
			If (Me._dtResolution.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._dtResolution = value
				Me.SendPropertyChanged("dtResolution")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lComplaintIntegrationID", DbType:="Int")>  _
	Public Property lComplaintIntegrationID() As System.Nullable(Of Integer)
		Get
			Return Me._lComplaintIntegrationID
		End Get
		Set
			If (Me._lComplaintIntegrationID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lComplaintIntegrationID = value
				Me.SendPropertyChanged("lComplaintIntegrationID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lActionsID", DbType:="Int")>  _
	Public Property lActionsID() As System.Nullable(Of Integer)
		Get
			Return Me._lActionsID
		End Get
		Set
			If (Me._lActionsID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lActionsID = value
				Me.SendPropertyChanged("lActionsID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytReadActionItem", DbType:="TinyInt")>  _
	Public Property bytReadActionItem() As System.Nullable(Of Byte)
		Get
			' Like every mapped property here, the getter only returns the field; reading it
			' triggers no load or database call.
			Return Me._bytReadActionItem
		End Get
		Set
			If (Me._bytReadActionItem.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._bytReadActionItem = value
				Me.SendPropertyChanged("bytReadActionItem")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Declared with Implements so that they satisfy both interfaces; Visual Basic generates the
	''' PropertyChangingEvent and PropertyChangedEvent backing fields that the helpers below test.
	''' </summary>
	Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Every mapped setter in this class calls this before writing its field; because it is
	''' Overridable, a derived class can extend the notification.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		' When nothing has subscribed, the event field is Nothing and the call returns without
		' raising anything.
		If (Not (Me.PropertyChangingEvent) Is Nothing) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			' A fresh args object carries the name the setter passed. The field already holds the
			' new value by this point, so a handler that reads the property sees the updated
			' value.
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class

#End Region
