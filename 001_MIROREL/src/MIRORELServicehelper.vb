' Maps two SQL Server tables to change-tracking entity classes and defines two LINQ to SQL data
' contexts over the BrivaNo_Test database. Each entity keeps one private field per column. Its
' property setters compare the new value with the stored one and, only when it differs, raise
' PropertyChanging before the write and PropertyChanged after it, so a DataContext can snapshot
' originals and detect updates. AssetRecoveryParameters_DCDataContext exposes the parameters table
' and wraps the stored procedure dbo.procAssetRecovery, handing its output parameters back through
' ByRef arguments. AssetRecoveryQueue_DCDataContext exposes only the queue table.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel
Imports System.Reflection

''' <summary>
''' The Table attribute binds this class to dbo.tblAssetRecoveryAddressSource, so LINQ queries name
''' the class while the SQL sent to the server names the table in the attribute.
''' </summary>
<Table(Name:="dbo.tblAssetRecoveryAddressSource")> _
Public Class tblAssetRecoveryAddressSource_All
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' One shared args instance serves every PropertyChanging raise, so no allocation happens per
	''' set. Handlers therefore cannot learn from it which property is about to change.
	''' </summary>
	Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	''' <summary>
	''' Backs the fixed-width Char(36) primary key; a DataContext keys entity identity on this
	''' value.
	''' </summary>
	Private _sAssetRecoveryAddressSourceID As String
	
	Private _lOCID As Integer
	
	''' <summary>
	''' Nullable because the column allows NULL. lOCID and lOLID are plain Integer because their
	''' columns are NOT NULL, so an unset value there reads as 0, not Nothing.
	''' </summary>
	Private _lORID As System.Nullable(Of Integer)
	
	Private _lOLID As Integer
	
	Private _sAssetRecoveryID As String
	
	Private _lValidRecoveryAddressSourceID As Integer
	
	Private _dtLastSyncDate As System.Nullable(Of Date)
	
	Private _szInsertID As String
	
	Private _dtInsertDate As System.Nullable(Of Date)
	
	Private _szLastUpdateID As String
	
	Private _dtLastUpdateDate As System.Nullable(Of Date)
	
	''' <summary>
	''' SmallInt maps to Short. The column carries no IsVersion, so LINQ to SQL treats it as an
	''' ordinary column; with the default UpdateCheck.Always, its original value still goes into the
	''' WHERE clause of updates like every other checked column.
	''' </summary>
	Private _iConcurrencyID As System.Nullable(Of Short)
	
	Public Sub New()
		MyBase.New
	End Sub
	
	''' <summary>
	''' Storage names the field, so LINQ to SQL writes loaded values straight into it, bypassing
	''' this setter and its events. Only assignments made by code raise notifications.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAssetRecoveryAddressSourceID", DbType:="Char(36) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>  _
	Public Property sAssetRecoveryAddressSourceID() As String
		Get
			Return Me._sAssetRecoveryAddressSourceID
		End Get
		Set
			' The shared String.Equals accepts Nothing on either side, so assigning Nothing over
			' Nothing raises nothing. The comparison is ordinal and case-sensitive, so changing
			' "ab" to "AB" counts as a change.
			If (String.Equals(Me._sAssetRecoveryAddressSourceID, value) = false) Then
				' PropertyChanging must fire before the field is overwritten so a tracker can
				' still read the old value; swapping these steps would record the new value as the
				' original.
				Me.SendPropertyChanging
				Me._sAssetRecoveryAddressSourceID = value
				Me.SendPropertyChanged("sAssetRecoveryAddressSourceID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", DbType:="Int NOT NULL")>  _
	Public Property lOCID() As Integer
		Get
			Return Me._lOCID
		End Get
		Set
			' Plain Integer comparison: setting 5 when the field already holds 5 skips both events
			' and leaves the entity unmodified.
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
			' Nullable Equals treats Nothing as equal to Nothing but unequal to 0, so setting 0 on
			' a NULL lORID raises both events and marks the row changed.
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAssetRecoveryID", DbType:="Char(36) NOT NULL", CanBeNull:=false)>  _
	Public Property sAssetRecoveryID() As String
		Get
			Return Me._sAssetRecoveryID
		End Get
		Set
			If (String.Equals(Me._sAssetRecoveryID, value) = false) Then
				Me.SendPropertyChanging
				Me._sAssetRecoveryID = value
				Me.SendPropertyChanged("sAssetRecoveryID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lValidRecoveryAddressSourceID", DbType:="Int NOT NULL")>  _
	Public Property lValidRecoveryAddressSourceID() As Integer
		Get
			Return Me._lValidRecoveryAddressSourceID
		End Get
		Set
			If ((Me._lValidRecoveryAddressSourceID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lValidRecoveryAddressSourceID = value
				Me.SendPropertyChanged("lValidRecoveryAddressSourceID")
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
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Overridable so a subclass can add or suppress notifications; with no subscribers attached,
	''' nothing is raised.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Unlike the changing event, each call builds fresh args carrying the property name, so
	''' listeners know which column changed.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class

''' <summary>
''' The DatabaseAttribute names the database for this context's mapping; connection details come
''' only from the constructors below.
''' </summary>
<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")>  _
Public Class AssetRecoveryParameters_DCDataContext
	Inherits System.Data.Linq.DataContext
	
	''' <summary>
	''' Shared across every instance, so attribute metadata is read once per type and reused;
	''' constructors that take no mapping source fall back to it.
	''' </summary>
	Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New AttributeMappingSource()
	
	Public Sub New()
		' The parameterless constructor reads BrivaNo_TestConnectionString3 from application
		' settings, a different setting from the one the queue context uses.
		MyBase.New(Global.MIROREL.My.MySettings.Default.BrivaNo_TestConnectionString3, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As String)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As System.Data.IDbConnection)
		MyBase.New(connection, mappingSource)
	End Sub
	
	''' <summary>
	''' A caller-supplied mapping source, for example an XmlMappingSource, replaces the shared
	''' attribute source for this instance only.
	''' </summary>
	Public Sub New(ByVal connection As String, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub
	
	''' <summary>
	''' GetTable hands back the context's table for this entity type. Queries built on it run only
	''' when enumerated, and inserts on it are sent on SubmitChanges.
	''' </summary>
	Public ReadOnly Property tblAssetRecoveryParameter_Alls() As System.Data.Linq.Table(Of tblAssetRecoveryParameter_All)
		Get
			Return Me.GetTable(Of tblAssetRecoveryParameter_All)
		End Get
	End Property
	
	''' <summary>
	''' The FunctionAttribute binds this method to dbo.procAssetRecovery. Each ParameterAttribute
	''' gives the SQL parameter name and type for the matching argument.
	''' </summary>
	<Global.System.Data.Linq.Mapping.FunctionAttribute(Name:="dbo.procAssetRecovery")>  _
	Public Function procAssetRecovery(<Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="AssetRecoveryParameterID", DbType:="Int")> ByVal assetRecoveryParameterID As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="StatusCode", DbType:="Int")> ByRef statusCode As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="StatusMessage", DbType:="VarChar(1024)")> ByRef statusMessage As String) As Integer
		' ExecuteMethodCall reflects over this method's own MethodInfo to read the attributes,
		' then passes the three arguments by position. The ByRef arguments are sent as
		' input/output parameters using their current values.
		Dim result As IExecuteResult = Me.ExecuteMethodCall(Me, CType(MethodInfo.GetCurrentMethod,MethodInfo), assetRecoveryParameterID, statusCode, statusMessage)
		' GetParameterValue takes the zero-based position in this method's parameter list: 0 is
		' assetRecoveryParameterID, 1 is statusCode and 2 is statusMessage. Reordering the
		' parameters would silently shift these reads.
		statusCode = CType(result.GetParameterValue(1),System.Nullable(Of Integer))
		statusMessage = CType(result.GetParameterValue(2),String)
		' ReturnValue holds the procedure's integer return code; if it comes back Nothing, CType
		' to Integer yields 0.
		Return CType(result.ReturnValue,Integer)
	End Function
End Class

''' <summary>
''' Binds this class to dbo.tblAssetRecoveryParameters; the wrapped procedure's first argument is
''' named after this table's key.
''' </summary>
<Table(Name:="dbo.tblAssetRecoveryParameters")> _
Public Class tblAssetRecoveryParameter_All
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	''' <summary>
	''' Backs the identity key; on a new entity it stays 0 until the row is inserted.
	''' </summary>
	Private _lAssetRecoveryParameterID As Integer
	
	Private _lOCID As Integer
	
	Private _lORID As System.Nullable(Of Integer)
	
	Private _lOLID As Integer
	
	Private _lPlatFormID As System.Nullable(Of Integer)
	
	Private _lTimeSpent As System.Nullable(Of Integer)
	
	Private _lAssignmentIdentity As System.Nullable(Of Integer)
	
	Private _lStatus As Integer
	
	Private _szNotes As String
	
	Private _szParameters As String
	
	Private _szInsertID As String
	
	Private _dtInsertDate As System.Nullable(Of Date)
	
	Private _dtLastUpdateDate As System.Nullable(Of Date)
	
	Private _iConcurrencyID As System.Nullable(Of Short)
	
	Public Sub New()
		MyBase.New
	End Sub
	
	''' <summary>
	''' IsDbGenerated plus AutoSync.OnInsert means the server assigns the value on insert and
	''' SubmitChanges reads it back into the field. A new object can be added without setting it,
	''' and the key becomes known only after submit.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAssetRecoveryParameterID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property lAssetRecoveryParameterID() As Integer
		Get
			Return Me._lAssetRecoveryParameterID
		End Get
		Set
			If ((Me._lAssetRecoveryParameterID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lAssetRecoveryParameterID = value
				Me.SendPropertyChanged("lAssetRecoveryParameterID")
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lPlatFormID", DbType:="Int")>  _
	Public Property lPlatFormID() As System.Nullable(Of Integer)
		Get
			Return Me._lPlatFormID
		End Get
		Set
			If (Me._lPlatFormID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lPlatFormID = value
				Me.SendPropertyChanged("lPlatFormID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lTimeSpent", DbType:="Int")>  _
	Public Property lTimeSpent() As System.Nullable(Of Integer)
		Get
			Return Me._lTimeSpent
		End Get
		Set
			If (Me._lTimeSpent.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lTimeSpent = value
				Me.SendPropertyChanged("lTimeSpent")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAssignmentIdentity", DbType:="Int")>  _
	Public Property lAssignmentIdentity() As System.Nullable(Of Integer)
		Get
			Return Me._lAssignmentIdentity
		End Get
		Set
			If (Me._lAssignmentIdentity.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lAssignmentIdentity = value
				Me.SendPropertyChanged("lAssignmentIdentity")
			End If
		End Set
	End Property
	
	''' <summary>
	''' NOT NULL Integer, so a new entity submits 0 unless code sets another status.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lStatus", DbType:="Int NOT NULL")>  _
	Public Property lStatus() As Integer
		Get
			Return Me._lStatus
		End Get
		Set
			If ((Me._lStatus = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lStatus = value
				Me.SendPropertyChanged("lStatus")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szNotes", DbType:="VarChar(1024)")>  _
	Public Property szNotes() As String
		Get
			Return Me._szNotes
		End Get
		Set
			If (String.Equals(Me._szNotes, value) = false) Then
				Me.SendPropertyChanging
				Me._szNotes = value
				Me.SendPropertyChanged("szNotes")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Holds an Xml column as a string. UpdateCheck.Never leaves it out of the optimistic
	''' concurrency WHERE clause, because SQL Server cannot compare xml values for equality.
	''' Concurrent edits to it are therefore not detected by this column.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szParameters", DbType:="Xml", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property szParameters() As String
		Get
			Return Me._szParameters
		End Get
		Set
			If (String.Equals(Me._szParameters, value) = false) Then
				Me.SendPropertyChanging
				Me._szParameters = value
				Me.SendPropertyChanged("szParameters")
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
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Mirrors the address-source entity: the shared empty args go out before each field write, and
	''' nothing is raised when no handler is attached.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Fresh args per call carry the changed property's name for listeners and trackers.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class

''' <summary>
''' This context exposes only the queue table, and its default constructor reads
''' BrivaNo_TestConnectionString.
''' </summary>
<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")>  _
Public Class AssetRecoveryQueue_DCDataContext
	Inherits System.Data.Linq.DataContext
	
	''' <summary>
	''' This context has its own shared mapping source, separate from the parameters context, so
	''' each context type builds and caches its own metadata.
	''' </summary>
	Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New AttributeMappingSource()
	
	Public Sub New()
		MyBase.New(Global.MIROREL.My.MySettings.Default.BrivaNo_TestConnectionString, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As String)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As System.Data.IDbConnection)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As String, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub
	
	''' <summary>
	''' The connection is supplied by the caller, so its lifetime is managed outside the context;
	''' the mapping source applies to this instance alone.
	''' </summary>
	Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub
	
	''' <summary>
	''' Queries on this table are deferred until enumerated; tracking and change detection follow
	''' the notification events raised by the entity type's setters.
	''' </summary>
	Public ReadOnly Property tblAssetRecoveryQueue_Alls() As System.Data.Linq.Table(Of tblAssetRecoveryQueue_All)
		Get
			Return Me.GetTable(Of tblAssetRecoveryQueue_All)
		End Get
	End Property
End Class
