' Maps a database through LINQ to SQL. A DataContext subclass opens the connection and hands out a
' typed table. An entity class maps one row of dbo.tblLotInspections to properties. Rows read
' through a context are filled by writing straight into the private fields named in each Storage
' setting, so loading raises no events. When code later assigns a property, the setter compares
' the old and new values, and only on a real change does it raise PropertyChanging before the
' write and PropertyChanged after it. The context's change tracker uses that order to capture the
' original values for the UPDATE that SubmitChanges builds.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel
Imports System

''' <summary>
''' The Name here only labels the mapped database; the connection passed to the constructors decides
''' which server and database are actually opened.
''' </summary>
<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")>  _
Public Class LotInspectionPermission_DCDataContext
	Inherits Global.System.Data.Linq.DataContext
	
	''' <summary>
	''' Shared by every instance created through the first three constructors, so the metadata model
	''' built from the Table and Column attributes is built once and reused instead of being rebuilt
	''' for each context.
	''' </summary>
	Private Shared mappingSource As Global.System.Data.Linq.Mapping.MappingSource = New Global.System.Data.Linq.Mapping.AttributeMappingSource()
	
	''' <summary>
	''' Takes the connection string from the project's settings under the name shown, so switching
	''' databases for this constructor means changing that setting rather than code.
	''' </summary>
	Public Sub New()
		MyBase.New(My.MySettings.Default.BrivaNo_TestConnectionString3, mappingSource)
	End Sub
	
	''' <summary>
	''' Accepts a full connection string; the shared attribute mapping still applies, so the column
	''' definitions come from the attributes in this document.
	''' </summary>
	Public Sub New(ByVal connection As String)
		MyBase.New(connection, mappingSource)
	End Sub
	
	''' <summary>
	''' Uses a connection the caller already created and owns; the context opens it as needed but
	''' the caller is responsible for its lifetime.
	''' </summary>
	Public Sub New(ByVal connection As System.Data.IDbConnection)
		MyBase.New(connection, mappingSource)
	End Sub
	
	''' <summary>
	''' The mappingSource parameter hides the shared field, so this overload and the next use
	''' whatever mapping the caller supplies instead of the attribute mapping.
	''' </summary>
	Public Sub New(ByVal connection As String, ByVal mappingSource As Global.System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As Global.System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub
	
	''' <summary>
	''' Each read calls GetTable, which returns the context's table object for that entity type; a
	''' query built on it runs nothing until it is enumerated, and rows added to it reach the
	''' database only on SubmitChanges.
	''' </summary>
	Public ReadOnly Property tblLotInspectionsPermission_Alls() As Global.System.Data.Linq.Table(Of tblLotInspectionsPermission_All)
		Get
			Return Me.GetTable(Of tblLotInspectionsPermission_All)()
		End Get
	End Property
End Class

''' <summary>
''' One instance stands for one row of dbo.tblLotInspections; it carries no database logic of its
''' own and only reports its edits through the two change events.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblLotInspections")>  _
Public Class tblLotInspection_All
	Implements Global.System.ComponentModel.INotifyPropertyChanging, Global.System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' The PropertyChanging event always carries this single shared argument with an empty property
	''' name, so handlers learn that something is about to change but not which property, and no
	''' argument object is allocated per assignment.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	''' <summary>
	''' These fields are the Storage targets of the column attributes; LINQ to SQL writes them
	''' directly when it materialises a row, so setter checks and events run only for assignments
	''' made by code.
	''' </summary>
	Private _lLotInspectionID As Integer
	
	Private _lInspectionID As Integer
	
	''' <summary>
	''' Nullable fields match columns declared without NOT NULL, with Nothing standing for SQL NULL;
	''' plain Integer, Double and Date fields match NOT NULL columns and can never hold NULL.
	''' </summary>
	Private _lLotLocationID As System.Nullable(Of Integer)
	
	Private _lCalmeTecCompanyID As System.Nullable(Of Integer)
	
	Private _lCalmeTecLocationID As System.Nullable(Of Integer)
	
	Private _lRequestorID As Integer
	
	Private _lInspectedCompID As Integer
	
	Private _szRequestor As String
	
	Private _szInspectedCompName As String
	
	Private _lAddressID As Integer
	
	Private _szAddress1 As String
	
	Private _szAddress2 As String
	
	Private _szCity As String
	
	Private _lStateID As Integer
	
	Private _szState As String
	
	Private _szZipcode As String
	
	Private _dblLatitude As Double
	
	Private _dblLongitude As Double
	
	Private _szContactName As String
	
	Private _sContactPhone As String
	
	Private _sContactCell As String
	
	Private _szContactEmail As String
	
	Private _lServiceID As Integer
	
	Private _szService As String
	
	Private _lStatusID As Integer
	
	Private _szStatus As String
	
	''' <summary>
	''' A new instance leaves this at Date's default value, which lies before the earliest value the
	''' SQL DateTime type accepts, so it has to be assigned before the row is inserted.
	''' </summary>
	Private _dtStatusDate As Date
	
	Private _szTaxID As String
	
	Private _dtLastSyncDate As System.Nullable(Of Date)
	
	Private _szInsertID As String
	
	Private _dtInsertDate As System.Nullable(Of Date)
	
	Private _szLastUpdateID As String
	
	Private _dtLastUpdateDate As System.Nullable(Of Date)
	
	''' <summary>
	''' Declared as an ordinary nullable SmallInt column; nothing in this class reads or advances
	''' it.
	''' </summary>
	Private _iConcurrencyID As System.Nullable(Of Short)
	
	Private _lLotInspectionStatusID As System.Nullable(Of Integer)
	
	Private _lLotInspectionTypeID As System.Nullable(Of Integer)
	
	Private _bytValidated As System.Nullable(Of Byte)
	
	Private _dtExpirationDate As System.Nullable(Of Date)
	
	Private _szCanvasFormID As String
	
	Private _bytNoCalmeTecCompany As System.Nullable(Of Byte)
	
	Private _bytNoCalmeTecLot As System.Nullable(Of Byte)
	
	Private _szNote As String
	
	Private _bytDuplicate As System.Nullable(Of Byte)
	
	Private _bytNeedsReview As System.Nullable(Of Byte)
	
	Private _bytArchived As System.Nullable(Of Byte)
	
	Private _szSpectrumID As String
	
	Private _bytValidatedNonBrivaNo As System.Nullable(Of Byte)
	
	Private _sCompletedInternalFormID As String
	
	Private _lSpectrumID As System.Nullable(Of Integer)
	
	Private _lPreviousRequestID As System.Nullable(Of Integer)
	
	Private _dtCallBackDate As System.Nullable(Of Date)
	
	Private _lPreviousLotInspectionID As System.Nullable(Of Integer)
	
	Private _szCallBackTime As String
	
	Private _dtInspectionDate As System.Nullable(Of Date)
	
	Private _lRegionID As System.Nullable(Of Integer)
	
	Private _lSpectrumBatchID As System.Nullable(Of Integer)
	
	Private _lSpectrumExceptionID As System.Nullable(Of Integer)
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Creates a detached row with every field at its type default: Integer and Double are 0,
	''' strings and nullables are Nothing; nothing is tracked until the object is added to or loaded
	''' through a context.
	''' </summary>
	Public Sub New()
		MyBase.New
	End Sub
	
	''' <summary>
	''' The primary key is generated by the database, and AutoSync.OnInsert makes the context read
	''' the new identity back into the field after the INSERT; before that it stays 0, so code must
	''' not treat 0 as a saved row.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lLotInspectionID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property lLotInspectionID() As Integer
		Get
			Return Me._lLotInspectionID
		End Get
		Set
			' Plain = is enough for a non-nullable Integer: assigning 5 over 5 returns without
			' events, so the tracker records no change and the next UPDATE leaves this column out.
			If ((Me._lLotInspectionID = value)  _
						= false) Then
				' Raised before the field is written so that a tracking context can still copy the
				' old value; writing first would lose the original needed for the UPDATE and its
				' concurrency check.
				Me.SendPropertyChanging
				Me._lLotInspectionID = value
				Me.SendPropertyChanged("lLotInspectionID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lInspectionID", DbType:="Int NOT NULL")>  _
	Public Property lInspectionID() As Integer
		Get
			Return Me._lInspectionID
		End Get
		Set
			If ((Me._lInspectionID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lInspectionID = value
				Me.SendPropertyChanged("lInspectionID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lLotLocationID", DbType:="Int")>  _
	Public Property lLotLocationID() As System.Nullable(Of Integer)
		Get
			Return Me._lLotLocationID
		End Get
		Set
			' Equals is used because VB's = on two nullables returns Nothing when either side is
			' Nothing, and an If on Nothing takes the False branch; with =, changing Nothing to 7
			' would be skipped, while Equals reports Nothing vs 7 as different and Nothing vs
			' Nothing as equal.
			If (Me._lLotLocationID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lLotLocationID = value
				Me.SendPropertyChanged("lLotLocationID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCalmeTecCompanyID", DbType:="Int")>  _
	Public Property lCalmeTecCompanyID() As System.Nullable(Of Integer)
		Get
			Return Me._lCalmeTecCompanyID
		End Get
		Set
			If (Me._lCalmeTecCompanyID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lCalmeTecCompanyID = value
				Me.SendPropertyChanged("lCalmeTecCompanyID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCalmeTecLocationID", DbType:="Int")>  _
	Public Property lCalmeTecLocationID() As System.Nullable(Of Integer)
		Get
			Return Me._lCalmeTecLocationID
		End Get
		Set
			If (Me._lCalmeTecLocationID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lCalmeTecLocationID = value
				Me.SendPropertyChanged("lCalmeTecLocationID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lRequestorID", DbType:="Int NOT NULL")>  _
	Public Property lRequestorID() As Integer
		Get
			Return Me._lRequestorID
		End Get
		Set
			If ((Me._lRequestorID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lRequestorID = value
				Me.SendPropertyChanged("lRequestorID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lInspectedCompID", DbType:="Int NOT NULL")>  _
	Public Property lInspectedCompID() As Integer
		Get
			Return Me._lInspectedCompID
		End Get
		Set
			If ((Me._lInspectedCompID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lInspectedCompID = value
				Me.SendPropertyChanged("lInspectedCompID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' CanBeNull false marks the column as required in the mapping, but the setter accepts Nothing
	''' and does not check the 70-character limit; either problem surfaces only when the row is
	''' saved.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szRequestor", DbType:="VarChar(70) NOT NULL", CanBeNull:=false)>  _
	Public Property szRequestor() As String
		Get
			Return Me._szRequestor
		End Get
		Set
			' The shared String.Equals compares ordinally, case-sensitively and is safe with
			' Nothing on either side, so "abc" over "ABC" raises events, while VB's = could depend
			' on Option Compare and would treat Nothing and "" as equal.
			If (String.Equals(Me._szRequestor, value) = false) Then
				Me.SendPropertyChanging
				Me._szRequestor = value
				Me.SendPropertyChanged("szRequestor")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInspectedCompName", DbType:="VarChar(70) NOT NULL", CanBeNull:=false)>  _
	Public Property szInspectedCompName() As String
		Get
			Return Me._szInspectedCompName
		End Get
		Set
			If (String.Equals(Me._szInspectedCompName, value) = false) Then
				Me.SendPropertyChanging
				Me._szInspectedCompName = value
				Me.SendPropertyChanged("szInspectedCompName")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAddressID", DbType:="Int NOT NULL")>  _
	Public Property lAddressID() As Integer
		Get
			Return Me._lAddressID
		End Get
		Set
			If ((Me._lAddressID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lAddressID = value
				Me.SendPropertyChanged("lAddressID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szAddress1", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>  _
	Public Property szAddress1() As String
		Get
			Return Me._szAddress1
		End Get
		Set
			If (String.Equals(Me._szAddress1, value) = false) Then
				Me.SendPropertyChanging
				Me._szAddress1 = value
				Me.SendPropertyChanged("szAddress1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable column: Nothing is saved as NULL and "" as an empty string, and because
	''' String.Equals tells them apart, replacing one with the other counts as a change and is
	''' written back.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szAddress2", DbType:="VarChar(50)")>  _
	Public Property szAddress2() As String
		Get
			Return Me._szAddress2
		End Get
		Set
			If (String.Equals(Me._szAddress2, value) = false) Then
				Me.SendPropertyChanging
				Me._szAddress2 = value
				Me.SendPropertyChanged("szAddress2")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szCity", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>  _
	Public Property szCity() As String
		Get
			Return Me._szCity
		End Get
		Set
			If (String.Equals(Me._szCity, value) = false) Then
				Me.SendPropertyChanging
				Me._szCity = value
				Me.SendPropertyChanged("szCity")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lStateID", DbType:="Int NOT NULL")>  _
	Public Property lStateID() As Integer
		Get
			Return Me._lStateID
		End Get
		Set
			If ((Me._lStateID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lStateID = value
				Me.SendPropertyChanged("lStateID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szState", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>  _
	Public Property szState() As String
		Get
			Return Me._szState
		End Get
		Set
			If (String.Equals(Me._szState, value) = false) Then
				Me.SendPropertyChanging
				Me._szState = value
				Me.SendPropertyChanged("szState")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szZipcode", DbType:="VarChar(10) NOT NULL", CanBeNull:=false)>  _
	Public Property szZipcode() As String
		Get
			Return Me._szZipcode
		End Get
		Set
			If (String.Equals(Me._szZipcode, value) = false) Then
				Me.SendPropertyChanging
				Me._szZipcode = value
				Me.SendPropertyChanged("szZipcode")
			End If
		End Set
	End Property
	
	''' <summary>
	''' SQL Float maps to Double; the value is stored as given, with no range check in the setter.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dblLatitude", DbType:="Float NOT NULL")>  _
	Public Property dblLatitude() As Double
		Get
			Return Me._dblLatitude
		End Get
		Set
			' Double = is False when both sides are NaN, so assigning NaN over NaN raises both
			' events every time and marks the row as changed.
			If ((Me._dblLatitude = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._dblLatitude = value
				Me.SendPropertyChanged("dblLatitude")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dblLongitude", DbType:="Float NOT NULL")>  _
	Public Property dblLongitude() As Double
		Get
			Return Me._dblLongitude
		End Get
		Set
			If ((Me._dblLongitude = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._dblLongitude = value
				Me.SendPropertyChanged("dblLongitude")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szContactName", DbType:="VarChar(150) NOT NULL", CanBeNull:=false)>  _
	Public Property szContactName() As String
		Get
			Return Me._szContactName
		End Get
		Set
			If (String.Equals(Me._szContactName, value) = false) Then
				Me.SendPropertyChanging
				Me._szContactName = value
				Me.SendPropertyChanged("szContactName")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Char(10) is fixed-length, so the database pads shorter values with trailing spaces: "12345"
	''' saved here can come back as "12345" plus five spaces, and assigning the unpadded "12345"
	''' again then counts as a change.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sContactPhone", DbType:="Char(10) NOT NULL", CanBeNull:=false)>  _
	Public Property sContactPhone() As String
		Get
			Return Me._sContactPhone
		End Get
		Set
			If (String.Equals(Me._sContactPhone, value) = false) Then
				Me.SendPropertyChanging
				Me._sContactPhone = value
				Me.SendPropertyChanged("sContactPhone")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Same fixed-length padding as the phone column, but NULL is allowed here, so Nothing is a
	''' valid value.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sContactCell", DbType:="Char(10)")>  _
	Public Property sContactCell() As String
		Get
			Return Me._sContactCell
		End Get
		Set
			If (String.Equals(Me._sContactCell, value) = false) Then
				Me.SendPropertyChanging
				Me._sContactCell = value
				Me.SendPropertyChanged("sContactCell")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szContactEmail", DbType:="VarChar(256) NOT NULL", CanBeNull:=false)>  _
	Public Property szContactEmail() As String
		Get
			Return Me._szContactEmail
		End Get
		Set
			If (String.Equals(Me._szContactEmail, value) = false) Then
				Me.SendPropertyChanging
				Me._szContactEmail = value
				Me.SendPropertyChanged("szContactEmail")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lServiceID", DbType:="Int NOT NULL")>  _
	Public Property lServiceID() As Integer
		Get
			Return Me._lServiceID
		End Get
		Set
			If ((Me._lServiceID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lServiceID = value
				Me.SendPropertyChanged("lServiceID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szService", DbType:="VarChar(150) NOT NULL", CanBeNull:=false)>  _
	Public Property szService() As String
		Get
			Return Me._szService
		End Get
		Set
			If (String.Equals(Me._szService, value) = false) Then
				Me.SendPropertyChanging
				Me._szService = value
				Me.SendPropertyChanged("szService")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lStatusID", DbType:="Int NOT NULL")>  _
	Public Property lStatusID() As Integer
		Get
			Return Me._lStatusID
		End Get
		Set
			If ((Me._lStatusID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lStatusID = value
				Me.SendPropertyChanged("lStatusID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szStatus", DbType:="VarChar(150) NOT NULL", CanBeNull:=false)>  _
	Public Property szStatus() As String
		Get
			Return Me._szStatus
		End Get
		Set
			If (String.Equals(Me._szStatus, value) = false) Then
				Me.SendPropertyChanging
				Me._szStatus = value
				Me.SendPropertyChanged("szStatus")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Non-nullable date column; the setter does not check the DateTime range.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtStatusDate", DbType:="DateTime NOT NULL")>  _
	Public Property dtStatusDate() As Date
		Get
			Return Me._dtStatusDate
		End Get
		Set
			' Date equality compares ticks only and ignores Kind, so a local and a UTC value with
			' the same ticks are treated as equal and raise no events.
			If ((Me._dtStatusDate = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._dtStatusDate = value
				Me.SendPropertyChanged("dtStatusDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szTaxID", DbType:="VarChar(70)")>  _
	Public Property szTaxID() As String
		Get
			Return Me._szTaxID
		End Get
		Set
			If (String.Equals(Me._szTaxID, value) = false) Then
				Me.SendPropertyChanging
				Me._szTaxID = value
				Me.SendPropertyChanged("szTaxID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nothing is written as NULL; Equals makes Nothing over Nothing a no-op and a date over
	''' Nothing a change.
	''' </summary>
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
	''' Not flagged IsVersion or given an UpdateCheck, so LINQ to SQL treats this as a plain column;
	''' any increment has to be done by the caller or the database.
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lLotInspectionStatusID", DbType:="Int")>  _
	Public Property lLotInspectionStatusID() As System.Nullable(Of Integer)
		Get
			Return Me._lLotInspectionStatusID
		End Get
		Set
			If (Me._lLotInspectionStatusID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lLotInspectionStatusID = value
				Me.SendPropertyChanged("lLotInspectionStatusID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lLotInspectionTypeID", DbType:="Int")>  _
	Public Property lLotInspectionTypeID() As System.Nullable(Of Integer)
		Get
			Return Me._lLotInspectionTypeID
		End Get
		Set
			If (Me._lLotInspectionTypeID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lLotInspectionTypeID = value
				Me.SendPropertyChanged("lLotInspectionTypeID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' TinyInt maps to a nullable Byte, so this column has three states, Nothing, 0 and any value
	''' from 1 to 255; the setter does not restrict the value to 0 or 1.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytValidated", DbType:="TinyInt")>  _
	Public Property bytValidated() As System.Nullable(Of Byte)
		Get
			Return Me._bytValidated
		End Get
		Set
			If (Me._bytValidated.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._bytValidated = value
				Me.SendPropertyChanged("bytValidated")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtExpirationDate", DbType:="DateTime")>  _
	Public Property dtExpirationDate() As System.Nullable(Of Date)
		Get
			Return Me._dtExpirationDate
		End Get
		Set
			If (Me._dtExpirationDate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._dtExpirationDate = value
				Me.SendPropertyChanged("dtExpirationDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szCanvasFormID", DbType:="VarChar(50)")>  _
	Public Property szCanvasFormID() As String
		Get
			Return Me._szCanvasFormID
		End Get
		Set
			If (String.Equals(Me._szCanvasFormID, value) = false) Then
				Me.SendPropertyChanging
				Me._szCanvasFormID = value
				Me.SendPropertyChanged("szCanvasFormID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytNoCalmeTecCompany", DbType:="TinyInt")>  _
	Public Property bytNoCalmeTecCompany() As System.Nullable(Of Byte)
		Get
			Return Me._bytNoCalmeTecCompany
		End Get
		Set
			If (Me._bytNoCalmeTecCompany.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._bytNoCalmeTecCompany = value
				Me.SendPropertyChanged("bytNoCalmeTecCompany")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytNoCalmeTecLot", DbType:="TinyInt")>  _
	Public Property bytNoCalmeTecLot() As System.Nullable(Of Byte)
		Get
			Return Me._bytNoCalmeTecLot
		End Get
		Set
			If (Me._bytNoCalmeTecLot.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._bytNoCalmeTecLot = value
				Me.SendPropertyChanged("bytNoCalmeTecLot")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Up to 1024 characters in the database; a longer note is not trimmed here and is rejected
	''' only when it is saved.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szNote", DbType:="VarChar(1024)")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytDuplicate", DbType:="TinyInt")>  _
	Public Property bytDuplicate() As System.Nullable(Of Byte)
		Get
			Return Me._bytDuplicate
		End Get
		Set
			If (Me._bytDuplicate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._bytDuplicate = value
				Me.SendPropertyChanged("bytDuplicate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytNeedsReview", DbType:="TinyInt")>  _
	Public Property bytNeedsReview() As System.Nullable(Of Byte)
		Get
			Return Me._bytNeedsReview
		End Get
		Set
			If (Me._bytNeedsReview.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._bytNeedsReview = value
				Me.SendPropertyChanged("bytNeedsReview")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytArchived", DbType:="TinyInt")>  _
	Public Property bytArchived() As System.Nullable(Of Byte)
		Get
			Return Me._bytArchived
		End Get
		Set
			If (Me._bytArchived.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._bytArchived = value
				Me.SendPropertyChanged("bytArchived")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szSpectrumID", DbType:="VarChar(50)")>  _
	Public Property szSpectrumID() As String
		Get
			Return Me._szSpectrumID
		End Get
		Set
			If (String.Equals(Me._szSpectrumID, value) = false) Then
				Me.SendPropertyChanging
				Me._szSpectrumID = value
				Me.SendPropertyChanged("szSpectrumID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytValidatedNonBrivaNo", DbType:="TinyInt")>  _
	Public Property bytValidatedNonBrivaNo() As System.Nullable(Of Byte)
		Get
			Return Me._bytValidatedNonBrivaNo
		End Get
		Set
			If (Me._bytValidatedNonBrivaNo.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._bytValidatedNonBrivaNo = value
				Me.SendPropertyChanged("bytValidatedNonBrivaNo")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Fixed-length Char(36): a value shorter than 36 characters is padded on the database side, so
	''' read-back comparisons see trailing spaces.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sCompletedInternalFormID", DbType:="Char(36)")>  _
	Public Property sCompletedInternalFormID() As String
		Get
			Return Me._sCompletedInternalFormID
		End Get
		Set
			If (String.Equals(Me._sCompletedInternalFormID, value) = false) Then
				Me.SendPropertyChanging
				Me._sCompletedInternalFormID = value
				Me.SendPropertyChanged("sCompletedInternalFormID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lSpectrumID", DbType:="Int")>  _
	Public Property lSpectrumID() As System.Nullable(Of Integer)
		Get
			Return Me._lSpectrumID
		End Get
		Set
			If (Me._lSpectrumID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lSpectrumID = value
				Me.SendPropertyChanged("lSpectrumID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lPreviousRequestID", DbType:="Int")>  _
	Public Property lPreviousRequestID() As System.Nullable(Of Integer)
		Get
			Return Me._lPreviousRequestID
		End Get
		Set
			If (Me._lPreviousRequestID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lPreviousRequestID = value
				Me.SendPropertyChanged("lPreviousRequestID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtCallBackDate", DbType:="DateTime")>  _
	Public Property dtCallBackDate() As System.Nullable(Of Date)
		Get
			Return Me._dtCallBackDate
		End Get
		Set
			If (Me._dtCallBackDate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._dtCallBackDate = value
				Me.SendPropertyChanged("dtCallBackDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lPreviousLotInspectionID", DbType:="Int")>  _
	Public Property lPreviousLotInspectionID() As System.Nullable(Of Integer)
		Get
			Return Me._lPreviousLotInspectionID
		End Get
		Set
			If (Me._lPreviousLotInspectionID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lPreviousLotInspectionID = value
				Me.SendPropertyChanged("lPreviousLotInspectionID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Stored as free text of up to 10 characters, apart from the date column; nothing here parses
	''' or validates its format.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szCallBackTime", DbType:="VarChar(10)")>  _
	Public Property szCallBackTime() As String
		Get
			Return Me._szCallBackTime
		End Get
		Set
			If (String.Equals(Me._szCallBackTime, value) = false) Then
				Me.SendPropertyChanging
				Me._szCallBackTime = value
				Me.SendPropertyChanged("szCallBackTime")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtInspectionDate", DbType:="DateTime")>  _
	Public Property dtInspectionDate() As System.Nullable(Of Date)
		Get
			Return Me._dtInspectionDate
		End Get
		Set
			If (Me._dtInspectionDate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._dtInspectionDate = value
				Me.SendPropertyChanged("dtInspectionDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lRegionID", DbType:="Int")>  _
	Public Property lRegionID() As System.Nullable(Of Integer)
		Get
			Return Me._lRegionID
		End Get
		Set
			If (Me._lRegionID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lRegionID = value
				Me.SendPropertyChanged("lRegionID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lSpectrumBatchID", DbType:="Int")>  _
	Public Property lSpectrumBatchID() As System.Nullable(Of Integer)
		Get
			Return Me._lSpectrumBatchID
		End Get
		Set
			If (Me._lSpectrumBatchID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lSpectrumBatchID = value
				Me.SendPropertyChanged("lSpectrumBatchID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Last mapped column; every setter follows the same compare, notify, write, notify order, and
	''' a new column should copy it so that change tracking sees it.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lSpectrumExceptionID", DbType:="Int")>  _
	Public Property lSpectrumExceptionID() As System.Nullable(Of Integer)
		Get
			Return Me._lSpectrumExceptionID
		End Get
		Set
			If (Me._lSpectrumExceptionID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lSpectrumExceptionID = value
				Me.SendPropertyChanged("lSpectrumExceptionID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Overridable so a derived class can add work before a change; an override that never raises
	''' the event would leave a tracking context without the original values it captures on this
	''' signal.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		' PropertyChangingEvent is the delegate field VB creates behind the event; with no
		' handlers it is Nothing and the method does nothing.
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Called after the field is written, with the property's name as text; renaming a property
	''' without updating the string here would leave listeners bound to the old name.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		' Checking for handlers first skips creating a PropertyChangedEventArgs when nobody is
		' listening.
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
