' Maps LINQ to SQL entity classes onto an assignment-agent table, an action-task-log table and a
' view over those logs, and declares two DataContext types that return typed tables for agent rows
' and agent-address rows. The writable entities raise PropertyChanging before and PropertyChanged
' after each real value change. A DataContext uses those events to track edits and build UPDATE
' statements on SubmitChanges. The view class and the three-column agent list raise no events and
' map no primary key, so a context can query them but cannot insert, update or delete through
' them. Each context type builds its attribute mapping once and shares it across its instances.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

''' <summary>
''' Writable entity for one task-log row. sActionTaskID is its only key column, so the context's
''' identity cache and generated UPDATE and DELETE statements match rows on that column alone. Two
''' loads of the same key through one context return the same object.
''' </summary>
<Table(Name:="dbo.tblAssignmentActionsTaskLogs")> _
Public Class tblAssignmentActionsTaskLog_RelatedID
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' One shared args instance with an empty name is reused for every PropertyChanging raise, so
	''' no object is allocated per change; listeners learn that the entity is about to change but
	''' not which property.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	''' <summary>
	''' Each Column attribute below names one of these fields as Storage, so LINQ to SQL writes the
	''' field directly when it materializes a row, bypassing the setters; loading a row therefore
	''' raises no change events and marks nothing dirty.
	''' </summary>
	Private _sActionTaskID As String
	
	Private _sActionLogID As String
	
	Private _lAssignmentActionTaskID As Integer
	
	Private _lStatus As Integer
	
	Private _dtLastSyncDate As System.Nullable(Of Date)
	
	Private _szLastUpdateID As String
	
	Private _dtLastUpdateDate As System.Nullable(Of Date)
	
	Private _lPlatformID As System.Nullable(Of Short)
	
	Private _szRelatedID As String
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Char(36) is fixed width, so SQL Server pads shorter values with trailing spaces and a loaded
	''' key comes back padded. The setter compares ordinally, so assigning an unpadded copy counts
	''' as a change. LINQ to SQL rejects a changed identity member on a tracked entity when changes
	''' are submitted.
	''' </summary>
	<Column(Storage:="_sActionTaskID", DbType:="Char(36) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>  _
	Public Property sActionTaskID() As String
		Get
			Return Me._sActionTaskID
		End Get
		Set
			' The shared String.Equals overload accepts Nothing on either side. Nothing to Nothing
			' is no change, while Nothing to an empty string is a change. Only a real change
			' raises the events and lets the context see the row as modified.
			If (String.Equals(Me._sActionTaskID, value) = false) Then
				' Raised before the field is written so the context can snapshot the original
				' values first; writing the field before this call would leave the context without
				' the old value for change detection and the optimistic WHERE clause.
				Me.SendPropertyChanging
				Me._sActionTaskID = value
				Me.SendPropertyChanged("sActionTaskID")
			End If
		End Set
	End Property
	
	<Column(Storage:="_sActionLogID", DbType:="Char(36) NOT NULL", CanBeNull:=false)>  _
	Public Property sActionLogID() As String
		Get
			Return Me._sActionLogID
		End Get
		Set
			If (String.Equals(Me._sActionLogID, value) = false) Then
				Me.SendPropertyChanging
				Me._sActionLogID = value
				Me.SendPropertyChanged("sActionLogID")
			End If
		End Set
	End Property
	
	<Column(Storage:="_lAssignmentActionTaskID", DbType:="Int NOT NULL")>  _
	Public Property lAssignmentActionTaskID() As Integer
		Get
			Return Me._lAssignmentActionTaskID
		End Get
		Set
			' Plain integer comparison. Because the column is Int NOT NULL, a new instance starts
			' at 0, and 0 is what gets inserted unless a caller sets it.
			If ((Me._lAssignmentActionTaskID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lAssignmentActionTaskID = value
				Me.SendPropertyChanged("lAssignmentActionTaskID")
			End If
		End Set
	End Property
	
	<Column(Storage:="_lStatus", DbType:="Int NOT NULL")>  _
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
	
	<Column(Storage:="_dtLastSyncDate", DbType:="DateTime")>  _
	Public Property dtLastSyncDate() As System.Nullable(Of Date)
		Get
			Return Me._dtLastSyncDate
		End Get
		Set
			' Nullable Equals treats two empty values as equal and an empty value versus a filled
			' one as unequal. Clearing a set date to Nothing raises both events, and clearing it
			' again raises none.
			If (Me._dtLastSyncDate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._dtLastSyncDate = value
				Me.SendPropertyChanged("dtLastSyncDate")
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
	''' SmallInt maps to Short, so the property accepts only -32768 through 32767; a wider Integer
	''' narrowed into it outside that range throws OverflowException at the conversion under VB's
	''' default checked arithmetic.
	''' </summary>
	<Column(Storage:="_lPlatformID", DbType:="SmallInt")>  _
	Public Property lPlatformID() As System.Nullable(Of Short)
		Get
			Return Me._lPlatformID
		End Get
		Set
			If (Me._lPlatformID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lPlatformID = value
				Me.SendPropertyChanged("lPlatformID")
			End If
		End Set
	End Property
	
	<Column(Storage:="_szRelatedID", DbType:="VarChar(50)")>  _
	Public Property szRelatedID() As String
		Get
			Return Me._szRelatedID
		End Get
		Set
			If (String.Equals(Me._szRelatedID, value) = false) Then
				Me.SendPropertyChanging
				Me._szRelatedID = value
				Me.SendPropertyChanged("szRelatedID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' PropertyChangingEvent is the hidden backing delegate VB generates for the PropertyChanging
	''' event. Testing it skips the raise when nothing is subscribed. Because the method is
	''' Overridable, a subclass can intercept every change.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Unlike the changing side, this allocates new args per call carrying the property name, so
	''' bound controls can tell which column changed.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class

''' <summary>
''' Row shape of the task-log view, carrying log, assignment, action and user columns. It declares
''' no key and implements neither change interface, so each query yields fresh objects and the
''' context refuses inserts, updates or deletes of this type.
''' </summary>
<Table(Name:="dbo.ViewAssignmentActionsTaskLogs")> _
Public Class ViewAssignmentActionsTaskLog_All1

	Private _sActionTaskID As String

	Private _lOCID As Integer

	Private _lOLID As Integer

	Private _sActionLogID As String

	Private _lAssignmentActionTaskID As Integer

	Private _lStatus As Integer

	Private _lAssignmentActionID As Integer

	Private _sAssignmentID As String

	Private _lAssignmentIdentity As Integer

	Private _szVIN As String

	Private _lActionStatus As Integer

	Private _szAssignmentActionTask As String

	Private _szRelatedID As String

	Private _lPlatformID As System.Nullable(Of Short)

	Private _lUsersID As System.Nullable(Of Integer)

	Private _szFullName As String

	<Column(Storage:="_sActionTaskID", DbType:="Char(36) NOT NULL", CanBeNull:=false)>
	Public Property sActionTaskID() As String
		Get
			Return Me._sActionTaskID
		End Get
		Set
			' The guard has no visible effect here: the setters raise nothing, and skipping an
			' equal assignment leaves the field as it was.
			If (String.Equals(Me._sActionTaskID, value) = false) Then
				Me._sActionTaskID = value
			End If
		End Set
	End Property

	<Column(Storage:="_lOCID", DbType:="Int NOT NULL")>
	Public Property lOCID() As Integer
		Get
			Return Me._lOCID
		End Get
		Set
			If ((Me._lOCID = value) = false) Then
				Me._lOCID = value
			End If
		End Set
	End Property

	<Column(Storage:="_lOLID", DbType:="Int NOT NULL")>
	Public Property lOLID() As Integer
		Get
			Return Me._lOLID
		End Get
		Set
			If ((Me._lOLID = value) = false) Then
				Me._lOLID = value
			End If
		End Set
	End Property

	<Column(Storage:="_sActionLogID", DbType:="Char(36) NOT NULL", CanBeNull:=false)>
	Public Property sActionLogID() As String
		Get
			Return Me._sActionLogID
		End Get
		Set
			If (String.Equals(Me._sActionLogID, value) = false) Then
				Me._sActionLogID = value
			End If
		End Set
	End Property

	<Column(Storage:="_lAssignmentActionTaskID", DbType:="Int NOT NULL")>
	Public Property lAssignmentActionTaskID() As Integer
		Get
			Return Me._lAssignmentActionTaskID
		End Get
		Set
			If ((Me._lAssignmentActionTaskID = value) = false) Then
				Me._lAssignmentActionTaskID = value
			End If
		End Set
	End Property

	<Column(Storage:="_lStatus", DbType:="Int NOT NULL")>
	Public Property lStatus() As Integer
		Get
			Return Me._lStatus
		End Get
		Set
			If ((Me._lStatus = value) = false) Then
				Me._lStatus = value
			End If
		End Set
	End Property

	<Column(Storage:="_lAssignmentActionID", DbType:="Int NOT NULL")>
	Public Property lAssignmentActionID() As Integer
		Get
			Return Me._lAssignmentActionID
		End Get
		Set
			If ((Me._lAssignmentActionID = value) = false) Then
				Me._lAssignmentActionID = value
			End If
		End Set
	End Property

	<Column(Storage:="_sAssignmentID", DbType:="Char(36) NOT NULL", CanBeNull:=false)>
	Public Property sAssignmentID() As String
		Get
			Return Me._sAssignmentID
		End Get
		Set
			If (String.Equals(Me._sAssignmentID, value) = false) Then
				Me._sAssignmentID = value
			End If
		End Set
	End Property

	<Column(Storage:="_lAssignmentIdentity", DbType:="Int NOT NULL")>
	Public Property lAssignmentIdentity() As Integer
		Get
			Return Me._lAssignmentIdentity
		End Get
		Set
			If ((Me._lAssignmentIdentity = value) = false) Then
				Me._lAssignmentIdentity = value
			End If
		End Set
	End Property

	''' <summary>
	''' The mapping declares this column NOT NULL with CanBeNull false, unlike szRelatedID and
	''' szFullName. A view row is therefore expected to always carry a value here.
	''' </summary>
	<Column(Storage:="_szVIN", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>
	Public Property szVIN() As String
		Get
			Return Me._szVIN
		End Get
		Set
			If (String.Equals(Me._szVIN, value) = false) Then
				Me._szVIN = value
			End If
		End Set
	End Property

	<Column(Storage:="_lActionStatus", DbType:="Int NOT NULL")>
	Public Property lActionStatus() As Integer
		Get
			Return Me._lActionStatus
		End Get
		Set
			If ((Me._lActionStatus = value) = false) Then
				Me._lActionStatus = value
			End If
		End Set
	End Property

	<Column(Storage:="_szAssignmentActionTask", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>
	Public Property szAssignmentActionTask() As String
		Get
			Return Me._szAssignmentActionTask
		End Get
		Set
			If (String.Equals(Me._szAssignmentActionTask, value) = false) Then
				Me._szAssignmentActionTask = value
			End If
		End Set
	End Property

	<Column(Storage:="_szRelatedID", DbType:="VarChar(50)")>
	Public Property szRelatedID() As String
		Get
			Return Me._szRelatedID
		End Get
		Set
			If (String.Equals(Me._szRelatedID, value) = false) Then
				Me._szRelatedID = value
			End If
		End Set
	End Property

	<Column(Storage:="_lPlatformID", DbType:="SmallInt")>
	Public Property lPlatformID() As System.Nullable(Of Short)
		Get
			Return Me._lPlatformID
		End Get
		Set
			If (Me._lPlatformID.Equals(value) = false) Then
				Me._lPlatformID = value
			End If
		End Set
	End Property

	''' <summary>
	''' Nullable, so a view row with no user loads Nothing here; read Value only after checking
	''' HasValue, or an InvalidOperationException follows.
	''' </summary>
	<Column(Storage:="_lUsersID", DbType:="Int")>
	Public Property lUsersID() As System.Nullable(Of Integer)
		Get
			Return Me._lUsersID
		End Get
		Set
			If (Me._lUsersID.Equals(value) = false) Then
				Me._lUsersID = value
			End If
		End Set
	End Property

	<Column(Storage:="_szFullName", DbType:="VarChar(100)")>
	Public Property szFullName() As String
		Get
			Return Me._szFullName
		End Get
		Set
			' Nullable column with no Nothing check, so callers formatting the name must handle
			' Nothing themselves.
			If (String.Equals(Me._szFullName, value) = false) Then
				Me._szFullName = value
			End If
		End Set
	End Property

End Class


''' <summary>
''' Context for the agent table mappings; the existing comment's point about its default connection
''' matters when both contexts are used together and expected to see the same rows.
''' </summary>
<Database([Name]:="BrivaNo_Test")> _
Public Class AssignmentAgentDataContext
    Inherits System.Data.Linq.DataContext

    ''' <summary>
    ''' Built once when the type is first used and shared by every instance, so the attribute scan
    ''' is not repeated for each new context. The overloads that take a MappingSource ignore this
    ''' field.
    ''' </summary>
    Private Shared mappingSource As MappingSource = New AttributeMappingSource

    Public Sub New()
        ' This reads BrivaNoConnectionString, while AssignmentAgentAddresses_DCDataContext defaults
        ' to BrivaNo_TestConnectionString, so the two contexts can point at different databases.
        MyBase.New(My.MySettings.Default.BrivaNoConnectionString, mappingSource)
    End Sub

    ''' <summary>
    ''' Any connection string is accepted, but the mapping still names dbo tables, so the target
    ''' database must contain them with compatible columns.
    ''' </summary>
    Public Sub New(ByVal connection As String)
        MyBase.New(connection, mappingSource)
    End Sub

    ''' <summary>
    ''' A closed connection passed here is opened by the context when a query needs it and closed
    ''' again afterwards.
    ''' </summary>
    Public Sub New(ByVal connection As System.Data.IDbConnection)
        MyBase.New(connection, mappingSource)
    End Sub

    ''' <summary>
    ''' The parameter shadows the shared field, so the caller's mapping source is used instead of
    ''' the attributes, for example an XML mapping.
    ''' </summary>
    Public Sub New(ByVal connection As String, ByVal mappingSource As MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub

    ''' <summary>
    ''' GetTable is called on each access and returns the query root for the type; no SQL runs until
    ''' a query built on it is enumerated. Rows from this property are tracked and can be submitted.
    ''' </summary>
    Public ReadOnly Property tblAssignment_Agent_Alls() As System.Data.Linq.Table(Of tblAssignment_Agent_All)
        Get
            Return Me.GetTable(Of tblAssignment_Agent_All)()
        End Get
    End Property

    ''' <summary>
    ''' Queries the same table as tblAssignment_Agent_Alls but selects only three columns. The rows
    ''' it returns cannot be inserted, updated or deleted.
    ''' </summary>
    Public ReadOnly Property tblAssignment_Agent_Lists() As System.Data.Linq.Table(Of tblAssignment_Agent_List)
        Get
            Return Me.GetTable(Of tblAssignment_Agent_List)()
        End Get
    End Property
End Class

''' <summary>
''' Full writable mapping of the agent table keyed by sAssignmentAgentID. tblAssignment_Agent_List
''' maps the same table with fewer columns and no key.
''' </summary>
<Table(Name:="dbo.tblAssignmentAgent")> _
Public Class tblAssignment_Agent_All
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _sAssignmentAgentID As String
	
	Private _lOCID As Integer
	
	Private _lORID As System.Nullable(Of Integer)
	
	Private _lOLID As Integer
	
	Private _lCompanyID As Integer
	
	Private _lLotID As Integer
	
	Private _dtLastSyncDate As System.Nullable(Of Date)
	
	Private _szInsertID As String
	
	Private _dtInsertDate As System.Nullable(Of Date)
	
	Private _szLastUpdateID As String
	
	Private _dtLastUpdateDate As System.Nullable(Of Date)
	
	''' <summary>
	''' No IsVersion or UpdateCheck setting is given, so the default optimistic check compares this
	''' column's original value in the UPDATE WHERE clause like every other column. A row changed
	''' elsewhere since loading fails on submit with a ChangeConflictException.
	''' </summary>
	Private _iConcurrencyID As System.Nullable(Of Short)
	
	Private _lAssignmentIdentity As System.Nullable(Of Integer)
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	<Column(Storage:="_sAssignmentAgentID", DbType:="Char(36) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>  _
	Public Property sAssignmentAgentID() As String
		Get
			Return Me._sAssignmentAgentID
		End Get
		Set
			If (String.Equals(Me._sAssignmentAgentID, value) = false) Then
				Me.SendPropertyChanging
				Me._sAssignmentAgentID = value
				Me.SendPropertyChanged("sAssignmentAgentID")
			End If
		End Set
	End Property
	
	<Column(Storage:="_lOCID", DbType:="Int NOT NULL")>  _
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
	
	''' <summary>
	''' The only nullable key-like integer here; lOCID, lOLID, lCompanyID and lLotID are Int NOT
	''' NULL and default to 0 on a new instance.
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
	
	<Column(Storage:="_lCompanyID", DbType:="Int NOT NULL")>  _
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
	
	<Column(Storage:="_lLotID", DbType:="Int NOT NULL")>  _
	Public Property lLotID() As Integer
		Get
			Return Me._lLotID
		End Get
		Set
			If ((Me._lLotID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lLotID = value
				Me.SendPropertyChanged("lLotID")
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
	
	<Column(Storage:="_lAssignmentIdentity", DbType:="Int")>  _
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
	''' A handler that throws here aborts the setter before the field is written, so the entity
	''' keeps its old value and the context sees no change.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Raised after the field is written, so handlers that read the property back see the new
	''' value.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class

''' <summary>
''' Lightweight read mapping of the agent table with three columns and no IsPrimaryKey member.
''' Queries fetch only these columns, and the setters raise no events.
''' </summary>
<Table(Name:="dbo.tblAssignmentAgent")> _
Public Class tblAssignment_Agent_List
	
	Private _lOCID As Integer
	
	Private _lCompanyID As Integer
	
	''' <summary>
	''' Nullable, matching the full mapping, so rows without an identity load Nothing here.
	''' </summary>
	Private _lAssignmentIdentity As System.Nullable(Of Integer)
	
	<Column(Storage:="_lOCID", DbType:="Int NOT NULL")>  _
	Public Property lOCID() As Integer
		Get
			Return Me._lOCID
		End Get
		Set
			If ((Me._lOCID = value)  _
						= false) Then
				Me._lOCID = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_lCompanyID", DbType:="Int NOT NULL")>  _
	Public Property lCompanyID() As Integer
		Get
			Return Me._lCompanyID
		End Get
		Set
			If ((Me._lCompanyID = value)  _
						= false) Then
				Me._lCompanyID = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_lAssignmentIdentity", DbType:="Int")>  _
	Public Property lAssignmentIdentity() As System.Nullable(Of Integer)
		Get
			Return Me._lAssignmentIdentity
		End Get
		Set
			If (Me._lAssignmentIdentity.Equals(value) = false) Then
				Me._lAssignmentIdentity = value
			End If
		End Set
	End Property
End Class

''' <summary>
''' Context whose default connection comes from BrivaNo_TestConnectionString.
''' </summary>
<Database([Name]:="BrivaNo_Test")> _
Public Class AssignmentAgentAddresses_DCDataContext
	Inherits System.Data.Linq.DataContext
	
	''' <summary>
	''' A separate shared instance from the agent context's, since each context type scans its own
	''' attributes; it is reused by every instance of this context created with a default mapping.
	''' </summary>
	Private Shared mappingSource As MappingSource = New AttributeMappingSource
	
	''' <summary>
	''' The setting is read each time a context is constructed, so a changed value in settings
	''' affects only contexts created afterward.
	''' </summary>
	Public Sub New()
		MyBase.New(My.MySettings.Default.BrivaNo_TestConnectionString, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As String)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As System.Data.IDbConnection)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As String, ByVal mappingSource As MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub
	
	''' <summary>
	''' Returns this context's query root for address rows. Queries on it use this context's
	''' connection, and tracked edits are written only by this same context's SubmitChanges.
	''' </summary>
	Public ReadOnly Property tblAssignmentAgentAddress_Alls() As System.Data.Linq.Table(Of tblAssignmentAgentAddress_All)
		Get
			Return Me.GetTable(Of tblAssignmentAgentAddress_All)
		End Get
	End Property
	
	''' <summary>
	''' Same pattern as tblAssignmentAgentAddress_Alls; no SQL runs until a query built on this root
	''' is enumerated.
	''' </summary>
	Public ReadOnly Property tblAssignmentAgentAddress_Lists() As System.Data.Linq.Table(Of tblAssignmentAgentAddress_List)
		Get
			Return Me.GetTable(Of tblAssignmentAgentAddress_List)
        End Get
    End Property
End Class
