' Maps two notification tables and one stored procedure for LINQ to SQL, so callers can query,
' change and save notification exclusions and notification types, and read per-company
' notification settings. The data context is the entry point: callers get a Table from it, query
' it, edit the returned entities and then call SubmitChanges on the same context. The entity
' classes raise PropertyChanging before each field write and PropertyChanged after it, which lets
' the context's change tracker record original values and detect edits. The procedure's result
' class has no notifications, because its rows are only materialized and read, never tracked or
' saved.
Option Explicit On
Option Strict On

Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel
Imports System.Reflection

<Database(Name:="BrivaNo_Test")> _
Public Class Feat_CompanyNotificationsDataContext
	Inherits System.Data.Linq.DataContext

	''' <summary>
	''' One attribute mapping source is shared by every instance, so the mapping is built from the
	''' Table, Column and Function attributes in this file once rather than for each new context.
	''' </summary>
	Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New AttributeMappingSource()

	Public Sub New()
		' The parameterless constructor takes its connection string from application settings, so
		' a changed setting affects every context created this way.
		MyBase.New(My.MySettings.Default.BrivaNoConnectionString, mappingSource)
	End Sub

	Public Sub New(ByVal connection As String)
		MyBase.New(connection, mappingSource)
	End Sub

	Public Sub New(ByVal connection As System.Data.IDbConnection)
		MyBase.New(connection, mappingSource)
	End Sub

	''' <summary>
	''' In the two overloads that take a mappingSource argument, that argument hides the shared
	''' field, so the caller's mapping is used instead of the attribute mapping.
	''' </summary>
	Public Sub New(ByVal connection As String, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub

	Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub

	Public ReadOnly Property tblCompanyNotificationExclusion_ALLs() As Table(Of tblCompanyNotificationExclusion_ALL)
		Get
			' GetTable returns the context's tracked table; queries built on it run only when they
			' are enumerated, and entities they return are tracked by this context instance.
			Return Me.GetTable(Of tblCompanyNotificationExclusion_ALL)()
		End Get
	End Property

	Public ReadOnly Property tblValidCompanyNotificationType_ALLs() As Table(Of tblValidCompanyNotificationType_ALL)
		Get
			Return Me.GetTable(Of tblValidCompanyNotificationType_ALL)()
		End Get
	End Property

	''' <summary>
	''' The function and parameter attributes tell LINQ to SQL which procedure to call and how to
	''' bind the argument; the method name and signature are read back through reflection, so
	''' renaming the parameter attribute breaks the call.
	''' </summary>
	<FunctionAttribute(Name:="dbo.procCompanyNotificationSettings")> _
	Public Function procCompanyNotificationSettings(<Parameter(Name:="OCID", DbType:="Int")> ByVal oCID As System.Nullable(Of Integer)) As ISingleResult(Of procCompanyNotificationSettingsResult)
		' ExecuteMethodCall finds this method's attributes through GetCurrentMethod and passes
		' oCID as the OCID parameter; a Nothing value is sent as a database NULL.
		Dim result As IExecuteResult = Me.ExecuteMethodCall(Me, CType(MethodInfo.GetCurrentMethod, MethodInfo), oCID)
		' The ISingleResult can be enumerated only once, so callers that need the rows more than
		' once should copy them into a list.
		Return CType(result.ReturnValue, ISingleResult(Of procCompanyNotificationSettingsResult))
	End Function
End Class

<Table(Name:="dbo.tblCompanyNotificationExclusion")> _
Public Class tblCompanyNotificationExclusion_ALL
	Implements INotifyPropertyChanging, INotifyPropertyChanged

	''' <summary>
	''' A single empty-name PropertyChanging argument is reused for every property, because the
	''' change tracker only needs to know that some field is about to change, not which one.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

	Private _lCompanyNotificationExclusionID As Integer

	Private _lOCID As Integer

	Private _lORID As System.Nullable(Of Integer)

	Private _lOLID As Integer

	Private _lCompanyID As Integer

	Private _lCompanyNotificationTypeID As Integer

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
	''' The key is an identity column generated by the database, so it is left out of INSERT
	''' statements and read back into this property after SubmitChanges inserts the row.
	''' </summary>
	<Column(Storage:="_lCompanyNotificationExclusionID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)> _
	Public Property lCompanyNotificationExclusionID() As Integer
		Get
			Return Me._lCompanyNotificationExclusionID
		End Get
		Set
			' Writing the value the field already holds raises no events, so the entity is not
			' marked as changed; for example, setting 5 when the field is already 5 does nothing.
			If ((Me._lCompanyNotificationExclusionID = value)  _
						= false) Then
				' PropertyChanging must fire before the field is overwritten so the tracker can
				' copy the original values; moving it after the assignment would lose the old
				' value used in the UPDATE.
				Me.SendPropertyChanging
				Me._lCompanyNotificationExclusionID = value
				Me.SendPropertyChanged("lCompanyNotificationExclusionID")
			End If
		End Set
	End Property

	<Column(Storage:="_lOCID", DbType:="Int NOT NULL")> _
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

	<Column(Storage:="_lORID", DbType:="Int")> _
	Public Property lORID() As System.Nullable(Of Integer)
		Get
			Return Me._lORID
		End Get
		Set
			' Nullable Equals treats two Nothing values as equal and Nothing against a number as
			' different, so clearing a set value or setting a cleared one both count as changes.
			If (Me._lORID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lORID = value
				Me.SendPropertyChanged("lORID")
			End If
		End Set
	End Property

	<Column(Storage:="_lOLID", DbType:="Int NOT NULL")> _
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

	<Column(Storage:="_lCompanyID", DbType:="Int NOT NULL")> _
	Public Property lCompanyID() As Integer
		Get
			Return Me._lCompanyID
		End Get
		Set
			If ((Me._lCompanyID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lCompanyID = value
				Me.SendPropertyChanged("lCompanyID")
			End If
		End Set
	End Property

	<Column(Storage:="_lCompanyNotificationTypeID", DbType:="Int NOT NULL")> _
	Public Property lCompanyNotificationTypeID() As Integer
		Get
			Return Me._lCompanyNotificationTypeID
		End Get
		Set
			If ((Me._lCompanyNotificationTypeID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lCompanyNotificationTypeID = value
				Me.SendPropertyChanged("lCompanyNotificationTypeID")
			End If
		End Set
	End Property

	<Column(Storage:="_dtLastSyncDate", DbType:="DateTime")> _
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

	<Column(Storage:="_szInsertID", DbType:="VarChar(50)")> _
	Public Property szInsertID() As String
		Get
			Return Me._szInsertID
		End Get
		Set
			' The shared String.Equals accepts Nothing on either side and compares
			' case-sensitively, so changing "abc" to "ABC" counts as an edit.
			If (String.Equals(Me._szInsertID, value) = false) Then
				Me.SendPropertyChanging
				Me._szInsertID = value
				Me.SendPropertyChanged("szInsertID")
			End If
		End Set
	End Property

	<Column(Storage:="_dtInsertDate", DbType:="DateTime")> _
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

	<Column(Storage:="_szLastUpdateID", DbType:="VarChar(50)")> _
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

	<Column(Storage:="_dtLastUpdateDate", DbType:="DateTime")> _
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
	''' This column has no IsVersion or UpdateCheck setting, so LINQ to SQL gives it no special
	''' role; it holds whatever value the caller assigns.
	''' </summary>
	<Column(Storage:="_iConcurrencyID", DbType:="SmallInt")> _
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

	Protected Overridable Sub SendPropertyChanging()
		' The check skips raising the event when nothing subscribes; the context subscribes once
		' it starts tracking an entity.
		If (Not (Me.PropertyChangingEvent) Is Nothing) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub

	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		' Checking for subscribers first also avoids allocating an event argument for entities
		' that are not attached to a context.
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class

''' <summary>
''' The key of this table is not generated by the database, so a new type row needs
''' lCompanyNotificationTypeID set by the caller before it is inserted.
''' </summary>
<Table(Name:="dbo.tblValidCompanyNotificationType")> _
Public Class tblValidCompanyNotificationType_ALL
	Implements INotifyPropertyChanging, INotifyPropertyChanged

	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

	Private _lCompanyNotificationTypeID As Integer

	Private _szCompanyNotificationTypeName As String

	Private _iSequence As Short

	Private _dtLastSyncDate As System.Nullable(Of Date)

	Private _szInsertID As String

	Private _dtInsertDate As System.Nullable(Of Date)

	Private _szLastUpdateID As String

	Private _dtLastUpdateDate As System.Nullable(Of Date)

	Private _iConcurrencyID As System.Nullable(Of Short)

	Public Sub New()
		MyBase.New
	End Sub

	<Column(Storage:="_lCompanyNotificationTypeID", DbType:="Int NOT NULL", IsPrimaryKey:=true)> _
	Public Property lCompanyNotificationTypeID() As Integer
		Get
			Return Me._lCompanyNotificationTypeID
		End Get
		Set
			If ((Me._lCompanyNotificationTypeID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lCompanyNotificationTypeID = value
				Me.SendPropertyChanged("lCompanyNotificationTypeID")
			End If
		End Set
	End Property

	''' <summary>
	''' The column is mapped as non-nullable both in its database type and through CanBeNull, so the
	''' mapping expects a name on every row.
	''' </summary>
	<Column(Storage:="_szCompanyNotificationTypeName", DbType:="VarChar(100) NOT NULL", CanBeNull:=false)> _
	Public Property szCompanyNotificationTypeName() As String
		Get
			Return Me._szCompanyNotificationTypeName
		End Get
		Set
			If (String.Equals(Me._szCompanyNotificationTypeName, value) = false) Then
				Me.SendPropertyChanging
				Me._szCompanyNotificationTypeName = value
				Me.SendPropertyChanged("szCompanyNotificationTypeName")
			End If
		End Set
	End Property

	''' <summary>
	''' iSequence is a non-nullable SmallInt, so its value must fit in a Short.
	''' </summary>
	<Column(Storage:="_iSequence", DbType:="SmallInt NOT NULL")> _
	Public Property iSequence() As Short
		Get
			Return Me._iSequence
		End Get
		Set
			If ((Me._iSequence = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._iSequence = value
				Me.SendPropertyChanged("iSequence")
			End If
		End Set
	End Property

	<Column(Storage:="_dtLastSyncDate", DbType:="DateTime")> _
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

	<Column(Storage:="_szInsertID", DbType:="VarChar(50)")> _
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

	<Column(Storage:="_dtInsertDate", DbType:="DateTime")> _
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

	<Column(Storage:="_szLastUpdateID", DbType:="VarChar(50)")> _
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

	<Column(Storage:="_dtLastUpdateDate", DbType:="DateTime")> _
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

	<Column(Storage:="_iConcurrencyID", DbType:="SmallInt")> _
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

	Protected Overridable Sub SendPropertyChanging()
		If (Not (Me.PropertyChangingEvent) Is Nothing) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub

	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class

''' <summary>
''' Each row returned by procCompanyNotificationSettings is materialized into this class; it has no
''' Table attribute, so instances are never tracked, inserted or updated by the context.
''' </summary>
Public Class procCompanyNotificationSettingsResult

	Private _lCompanyNotificationTypeID As Integer

	Private _szCompanyNotificationTypeName As String

	Private _Enabled As String

	Public Sub New()
		MyBase.New
	End Sub

	<Column(Storage:="_lCompanyNotificationTypeID", DbType:="Int NOT NULL")> _
	Public Property lCompanyNotificationTypeID() As Integer
		Get
			Return Me._lCompanyNotificationTypeID
		End Get
		Set
			' Result setters raise no change events because nothing tracks these rows; they only
			' fill the field while a row is read.
			If ((Me._lCompanyNotificationTypeID = value)  _
						= false) Then
				Me._lCompanyNotificationTypeID = value
			End If
		End Set
	End Property

	<Column(Storage:="_szCompanyNotificationTypeName", DbType:="VarChar(100)")> _
	Public Property szCompanyNotificationTypeName() As String
		Get
			Return Me._szCompanyNotificationTypeName
		End Get
		Set
			If (String.Equals(Me._szCompanyNotificationTypeName, value) = false) Then
				Me._szCompanyNotificationTypeName = value
			End If
		End Set
	End Property

	''' <summary>
	''' Enabled is read as text of at most five characters rather than as a Boolean, so callers must
	''' compare it as a string.
	''' </summary>
	<Column(Storage:="_Enabled", DbType:="VarChar(5) NOT NULL", CanBeNull:=false)> _
	Public Property Enabled() As String
		Get
			Return Me._Enabled
		End Get
		Set
			If (String.Equals(Me._Enabled, value) = false) Then
				Me._Enabled = value
			End If
		End Set
	End Property
End Class
