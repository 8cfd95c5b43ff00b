' Maps the same dbo.tblValidAssignmentActionTasks table as tblValidAssignmentActionTask_All, but
' with only six columns: the key, task name, sequence, action ID, key text and target URL. Queries
' through this class read only those columns, and the audit, sync and concurrency columns never
' reach the object. Setters keep the same order of compare, PropertyChanging, write, then
' PropertyChanged, so a DataContext can still track and update these six values by primary key.
Imports System.Data.Linq.Mapping
Imports System.ComponentModel
<Table(name:="dbo.tblValidAssignmentActionTasks")> _
Public Class tblValidAssignmentActionTask_List
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' One empty-named args instance is shared by all objects of this class, so changing notices
    ''' never carry a property name.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _lAssignmentActionTaskID As Integer

    Private _szAssignmentActionTask As String

    Private _iSequence As Short

    Private _lAssignmentActionID As Integer

    Private _szKey As String

    Private _szTargetURL As String

    Public Sub New()

    End Sub

    ''' <summary>
    ''' Both this class and tblValidAssignmentActionTask_All key on this column, but a DataContext
    ''' keeps identities per class, so loading one row through both gives two independent objects
    ''' whose edits are not merged.
    ''' </summary>
    <Column(storage:="_lAssignmentActionTaskID", DbType:="Int NOT NULL", IsPrimaryKey:=true)>
    Public Property lAssignmentActionTaskID() As Integer
        Get
            Return Me._lAssignmentActionTaskID
        End Get
        Set(value As Integer)
            If ((Me._lAssignmentActionTaskID = value) _
                        = false) Then
                ' The changing notice must come before the write, so that the DataContext records
                ' the original value before it is overwritten.
                Me.SendPropertyChanging
                Me._lAssignmentActionTaskID = value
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
            If (String.Equals(Me._szAssignmentActionTask, value) = false) Then
                Me.SendPropertyChanging
                Me._szAssignmentActionTask = value
                Me.SendPropertyChanged("szAssignmentActionTask")
            End If
        End Set
    End Property

    ''' <summary>
    ''' For example, setting the sequence from 3 to 3 raises nothing, while 3 to 4 raises both
    ''' events around the write.
    ''' </summary>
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
            ' The comparison is ordinal, so a URL that differs only in letter case still counts as
            ' a change and raises both events.
            If (String.Equals(Me._szTargetURL, value) = false) Then
                Me.SendPropertyChanging
                Me._szTargetURL = value
                Me.SendPropertyChanged("szTargetURL")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Handlers run only when at least one is attached; every one of them receives the shared
    ''' empty-named args.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If Not(PropertyChangingEvent Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' A new args object is built per call, so handlers can tell which of the six properties
    ''' changed.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(propertyName As String)
        If Not(PropertyChangedEvent Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
