' Maps all twelve columns of dbo.tblValidAssignmentActionTasks to a change-tracked LINQ to SQL
' entity. lAssignmentActionTaskID is the primary key, so a DataContext keeps one instance per key
' and can generate updates and deletes for it. Each setter compares the new value with the field,
' and only when they differ does it raise PropertyChanging, write the field, then raise
' PropertyChanged with the property name. The DataContext uses the changing notice to record the
' original state before the first edit. Loading fills the fields through their storage names and
' bypasses this path, so reading raises no events.
Imports System.Data.Linq.Mapping
Imports System.ComponentModel
<Table(name:="dbo.tblValidAssignmentActionTasks")> _
Public Class tblValidAssignmentActionTask_All
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' One shared instance with an empty property name serves every PropertyChanging raise from
    ''' every object of this class, so the notice before an edit allocates nothing and never says
    ''' which property is about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _lAssignmentActionTaskID As Integer

    Private _szAssignmentActionTask As String

    Private _iSequence As Short

    ''' <summary>
    ''' Shares its name and Int type with the primary key of tblValidAssignmentAction_All, but no
    ''' Association attribute ties them, so moving between the two takes an explicit join.
    ''' </summary>
    Private _lAssignmentActionID As Integer

    Private _szKey As String

    Private _szTargetURL As String

    Private _dtLastSyncDate As System.Nullable(Of Date)

    Private _szInsertID As String

    Private _dtInsertDate As System.Nullable(Of Date)

    Private _szLastUpdateID As String

    Private _dtLastUpdateDate As System.Nullable(Of Date)

    ''' <summary>
    ''' Mapped as a plain nullable SmallInt; it is not marked IsVersion, so LINQ to SQL handles it
    ''' like any other column.
    ''' </summary>
    Private _iConcurrencyID As System.Nullable(Of Short)

    Public Sub New()

    End Sub

    ''' <summary>
    ''' IsPrimaryKey makes this the object's identity: querying the same ID twice in one DataContext
    ''' returns the same instance, and LINQ to SQL does not allow the key of an object it already
    ''' tracks to change.
    ''' </summary>
    <Column(storage:="_lAssignmentActionTaskID", DbType:="Int NOT NULL", IsPrimaryKey:=true)>
    Public Property lAssignmentActionTaskID() As Integer
        Get
            Return Me._lAssignmentActionTaskID
        End Get
        Set(value As Integer)
            If ((Me._lAssignmentActionTaskID = value) _
                        = false) Then
                ' Changing must fire before the field is written, because the DataContext copies
                ' the original values on that notice; raising it after the write would lose the
                ' old value.
                Me.SendPropertyChanging
                Me._lAssignmentActionTaskID = value
                ' The name passed must match the property exactly, because listeners such as data
                ' bindings match on it; a mismatch silently stops notifications for this property.
                Me.SendPropertyChanged("lAssignmentActionTaskID")
            End If
        End Set
    End Property

    <Column(storage:="_szAssignmentActionTask", DbType:="VarChar(50) NOT NULL", canBeNull:=false)>
    Public Property szAssignmentActionTask() As String
        Get
            Return Me._szAssignmentActionTask
        End Get
        Set(value As String)
            ' The comparison is ordinal and case-sensitive: "" to "" raises nothing, while Nothing
            ' to "" counts as a change and raises both events.
            If (String.Equals(Me._szAssignmentActionTask, value) = false) Then
                Me.SendPropertyChanging
                Me._szAssignmentActionTask = value
                Me.SendPropertyChanged("szAssignmentActionTask")
            End If
        End Set
    End Property

    <Column(storage:="_iSequence", DbType:="SmallInt NOT NULL")>
    Public Property iSequence() As Short
        Get
            Return Me._iSequence
        End Get
        Set(value As Short)
            If ((Me._iSequence = value) _
                        = false) Then
                Me.SendPropertyChanging
                Me._iSequence = value
                Me.SendPropertyChanged("iSequence")
            End If
        End Set
    End Property

    <Column(storage:="_lAssignmentActionID", DbType:="Int NOT NULL")>
    Public Property lAssignmentActionID() As Integer
        Get
            Return Me._lAssignmentActionID
        End Get
        Set(value As Integer)
            If ((Me._lAssignmentActionID = value) _
                        = false) Then
                Me.SendPropertyChanging
                Me._lAssignmentActionID = value
                Me.SendPropertyChanged("lAssignmentActionID")
            End If
        End Set
    End Property

    <Column(storage:="_szKey", DbType:="VarChar(50) NOT NULL", canBeNull:=false)>
    Public Property szKey() As String
        Get
            Return Me._szKey
        End Get
        Set(value As String)
            If (String.Equals(Me._szKey, value) = false) Then
                Me.SendPropertyChanging
                Me._szKey = value
                Me.SendPropertyChanged("szKey")
            End If
        End Set
    End Property

    <Column(storage:="_szTargetURL", DbType:="VarChar(256)")>
    Public Property szTargetURL() As String
        Get
            Return Me._szTargetURL
        End Get
        Set(value As String)
            If (String.Equals(Me._szTargetURL, value) = false) Then
                Me.SendPropertyChanging
                Me._szTargetURL = value
                Me.SendPropertyChanged("szTargetURL")
            End If
        End Set
    End Property

    <Column(storage:="_dtLastSyncDate", DbType:="DateTime")>
    Public Property dtLastSyncDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastSyncDate
        End Get
        Set(value As System.Nullable(Of Date))
            ' Setting Nothing over Nothing raises nothing, while setting a date over Nothing, or
            ' Nothing over a date, raises both events.
            If (Me._dtLastSyncDate.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._dtLastSyncDate = value
                Me.SendPropertyChanged("dtLastSyncDate")
            End If
        End Set
    End Property

    <Column(storage:="_szInsertID", DbType:="VarChar(50)")>
    Public Property szInsertID() As String
        Get
            Return Me._szInsertID
        End Get
        Set(value As String)
            If (String.Equals(Me._szInsertID, value) = false) Then
                Me.SendPropertyChanging
                Me._szInsertID = value
                Me.SendPropertyChanged("szInsertID")
            End If
        End Set
    End Property

    <Column(storage:="_dtInsertDate", DbType:="DateTime")>
    Public Property dtInsertDate() As System.Nullable(Of Date)
        Get
            Return Me._dtInsertDate
        End Get
        Set(value As System.Nullable(Of Date))
            If (Me._dtInsertDate.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._dtInsertDate = value
                Me.SendPropertyChanged("dtInsertDate")
            End If
        End Set
    End Property

    <Column(storage:="_szLastUpdateID", DbType:="VarChar(50)")>
    Public Property szLastUpdateID() As String
        Get
            Return Me._szLastUpdateID
        End Get
        Set(value As String)
            If (String.Equals(Me._szLastUpdateID, value) = false) Then
                Me.SendPropertyChanging
                Me._szLastUpdateID = value
                Me.SendPropertyChanged("szLastUpdateID")
            End If
        End Set
    End Property

    <Column(storage:="_dtLastUpdateDate", DbType:="DateTime")>
    Public Property dtLastUpdateDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastUpdateDate
        End Get
        Set(value As System.Nullable(Of Date))
            If (Me._dtLastUpdateDate.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._dtLastUpdateDate = value
                Me.SendPropertyChanged("dtLastUpdateDate")
            End If
        End Set
    End Property

    <Column(storage:="_iConcurrencyID", DbType:="SmallInt")>
    Public Property iConcurrencyID() As System.Nullable(Of Short)
        Get
            Return Me._iConcurrencyID
        End Get
        Set(value As System.Nullable(Of Short))
            ' For example, going from 3 to 3 does nothing, while 3 to 4 raises PropertyChanging,
            ' stores 4, then raises PropertyChanged with "iConcurrencyID".
            If (Me._iConcurrencyID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._iConcurrencyID = value
                Me.SendPropertyChanged("iConcurrencyID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' VB keeps the handler list of each event in a hidden field named with an Event suffix, and
    ''' the Send methods below test those fields.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Overridable, so a subclass can hook every edit; an override that skips the base call stops
    ''' the DataContext from seeing changes, because no setter raises the event any other way.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If Not(PropertyChangingEvent Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Each call allocates new args carrying the property name, unlike the shared changing args.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(propertyName As String)
        If Not(PropertyChangedEvent Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
