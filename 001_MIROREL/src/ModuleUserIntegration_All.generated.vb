' Maps a SQL Server table to an entity class through LINQ to SQL and supplies the data context
' that opens connections and hands out typed tables. Callers build a
' ModuleUserIntegration_DCDataContext, query or insert through its table properties, and call
' SubmitChanges. The context reads column metadata from the attributes on
' tblModuleUserIntegration_All through the shared mapping source. Each property setter raises
' PropertyChanging before storing a new value and PropertyChanged after it, and the context's
' change tracker relies on this to record original values and find dirty rows. A setter that
' receives an equal value does nothing.
Option Strict On
Option Explicit On

Imports System.ComponentModel

<System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")>  _
Public Class ModuleUserIntegration_DCDataContext
	Inherits System.Data.Linq.DataContext
	
	''' <summary>
	''' Shared by every context instance, so the attribute mapping is built once per type rather
	''' than once per context; the constructors without a mapping argument pass it to the base
	''' class.
	''' </summary>
	Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New System.Data.Linq.Mapping.AttributeMappingSource()
	
	Public Sub New()
		' Takes the connection string from the application settings; the other constructors let
		' callers supply a string or an existing connection instead.
		MyBase.New(My.MySettings.Default.BrivaNo_TestConnectionString3, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As String)
		MyBase.New(connection, mappingSource)
	End Sub
	
	''' <summary>
	''' When an IDbConnection is passed in, the context works on that connection rather than
	''' creating one from a string.
	''' </summary>
	Public Sub New(ByVal connection As System.Data.IDbConnection)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As String, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public ReadOnly Property tblModuleUserIntegration_Alls() As System.Data.Linq.Table(Of tblModuleUserIntegration_All)
		Get
			' GetTable returns the context's table object for this entity type; queries against it
			' are translated to SQL and run when enumerated, and InsertOnSubmit or DeleteOnSubmit
			' on it queue changes until SubmitChanges.
			Return Me.GetTable(Of tblModuleUserIntegration_All)
		End Get
	End Property
	
	Public ReadOnly Property tblModuleUserIntegration_Lists() As System.Data.Linq.Table(Of tblModuleUserIntegration_List)
		Get
			Return Me.GetTable(Of tblModuleUserIntegration_List)
		End Get
	End Property
End Class

''' <summary>
''' Each instance stands for one row of dbo.tblModuleUserIntegration; because every ColumnAttribute
''' names a Storage field, the context writes those fields directly when it materializes rows, so
''' loading a row raises no change events.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblModuleUserIntegration")>  _
Public Class tblModuleUserIntegration_All
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' One shared argument object with an empty property name is reused for every PropertyChanging
	''' event, so listeners learn that the entity is about to change but not which property.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _lModuleUserIntegrationID As Integer
	
	Private _lOCID As Integer
	
	Private _lORID As System.Nullable(Of Integer)
	
	Private _lOLID As Integer
	
	Private _lModuleUserID As System.Nullable(Of Integer)
	
	Private _lUsersID As Integer
	
	Private _lIntegrationPartnerID As Integer
	
	Private _lModuleUserIntegrationStatusID As Integer
	
	Private _szValue As String
	
	Private _dtLastSyncDate As System.Nullable(Of Date)
	
	Private _szInsertID As String
	
	Private _dtInsertDate As System.Nullable(Of Date)
	
	Private _szLastUpdateID As String
	
	Private _dtLastUpdateDate As System.Nullable(Of Date)
	
	Private _iConcurrencyID As System.Nullable(Of Short)
	
	Public Sub New()
		MyBase.New
	End Sub
	
	''' <summary>
	''' Identity primary key: the database assigns it, and AutoSync OnInsert makes the context read
	''' the new value back into this field after SubmitChanges inserts the row, so a new entity
	''' shows 0 until then.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lModuleUserIntegrationID", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property lModuleUserIntegrationID() As Integer
		Get
			Return Me._lModuleUserIntegrationID
		End Get
		Set
			' Only a real change raises events; assigning the current value leaves the entity
			' unmarked, so the change tracker does not queue an update for it.
			If ((Me._lModuleUserIntegrationID = value)  _
						= false) Then
				' Changing must fire before the field is overwritten so the change tracker can
				' still capture the original value for the update and its concurrency check.
				Me.SendPropertyChanging
				Me._lModuleUserIntegrationID = value
				Me.SendPropertyChanged("lModuleUserIntegrationID")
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
			' Nullable Equals treats two empty values as equal and an empty value as different
			' from any number, so going from Nothing to 0 raises both events.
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lModuleUserID", DbType:="Int")>  _
	Public Property lModuleUserID() As System.Nullable(Of Integer)
		Get
			Return Me._lModuleUserID
		End Get
		Set
			If (Me._lModuleUserID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lModuleUserID = value
				Me.SendPropertyChanged("lModuleUserID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lUsersID", DbType:="Int NOT NULL")>  _
	Public Property lUsersID() As Integer
		Get
			Return Me._lUsersID
		End Get
		Set
			If ((Me._lUsersID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lUsersID = value
				Me.SendPropertyChanged("lUsersID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lIntegrationPartnerID", DbType:="Int NOT NULL")>  _
	Public Property lIntegrationPartnerID() As Integer
		Get
			Return Me._lIntegrationPartnerID
		End Get
		Set
			If ((Me._lIntegrationPartnerID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lIntegrationPartnerID = value
				Me.SendPropertyChanged("lIntegrationPartnerID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lModuleUserIntegrationStatusID", DbType:="Int NOT NULL")>  _
	Public Property lModuleUserIntegrationStatusID() As Integer
		Get
			Return Me._lModuleUserIntegrationStatusID
		End Get
		Set
			If ((Me._lModuleUserIntegrationStatusID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lModuleUserIntegrationStatusID = value
				Me.SendPropertyChanged("lModuleUserIntegrationStatusID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szValue", DbType:="VarChar(50)")>  _
	Public Property szValue() As String
		Get
			Return Me._szValue
		End Get
		Set
			' Shared String.Equals accepts Nothing on either side and compares ordinally, so
			' Nothing versus an empty string, or "abc" versus "ABC", counts as a change and raises
			' the events.
			If (String.Equals(Me._szValue, value) = false) Then
				Me.SendPropertyChanging
				Me._szValue = value
				Me.SendPropertyChanged("szValue")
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
	''' SmallInt maps to Short, so values range from -32768 to 32767; no IsVersion flag is set, so
	''' the context treats this like any other column when it checks for conflicting updates.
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
	
	Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		' PropertyChangingEvent is the hidden delegate field VB generates for the event; it is
		' Nothing while no handler is attached, and then nothing is raised.
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Builds a new argument object for each call that carries the property name, unlike the shared
	''' changing arguments, so handlers can tell which column changed.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
