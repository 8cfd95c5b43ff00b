' Maps assignment-action task log rows onto LINQ to SQL objects that can be queried, tracked and
' written back. The data context opens the database from the settings or from a supplied
' connection, and exposes one Table(Of T) per entity type. Queries on those tables are translated
' using the entity classes' Table and Column attributes. Each entity setter raises
' PropertyChanging before writing its field and PropertyChanged after, so the context copies
' original values only for rows that really change, and SubmitChanges turns those changes into SQL
' statements.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

''' <summary>
''' The Database attribute gives the attribute mapping a database name; which server and database
''' are actually opened is decided by the connection each constructor passes to the base class.
''' </summary>
<Database(Name:="BrivaNo_Test")> _
Public Class AssignmentActionTaskLog_DCDataContext
    Inherits DataContext

    ''' <summary>
    ''' A single shared AttributeMappingSource serves every context instance, so the model read from
    ''' the Table and Column attributes is built once and reused rather than rebuilt per context.
    ''' </summary>
    Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New AttributeMappingSource()

    ''' <summary>
    ''' Reads the connection string from the application settings. The base constructor does not
    ''' open the connection; that happens when the first query runs or SubmitChanges is called, so a
    ''' wrong string shows up there, not here.
    ''' </summary>
    Public Sub New()
        MyBase.New(My.MySettings.Default.BrivaNo_TestConnectionString6, mappingSource)
    End Sub

    Public Sub New(ByVal connection As String)
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(ByVal connection As System.Data.IDbConnection)
        MyBase.New(connection, mappingSource)
    End Sub

    ''' <summary>
    ''' These two overloads accept a different MappingSource. The parameter shadows the shared field
    ''' of the same name, so the caller's source, not the attribute one, reaches the base
    ''' constructor.
    ''' </summary>
    Public Sub New(ByVal connection As String, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub

    ''' <summary>
    ''' GetTable returns the context's table for the entity type; nothing is read from the database
    ''' until a query over it is enumerated.
    ''' </summary>
    Public ReadOnly Property tblAssignmentActionsTaskLog_All1s() As System.Data.Linq.Table(Of tblAssignmentActionsTaskLog_All1)
        Get
            Return Me.GetTable(Of tblAssignmentActionsTaskLog_All1)()
        End Get
    End Property

    Public ReadOnly Property tblAssignmentActionsTaskLog_RelatedIDs() As System.Data.Linq.Table(Of tblAssignmentActionsTaskLog_RelatedID)
        Get
            Return Me.GetTable(Of tblAssignmentActionsTaskLog_RelatedID)()
        End Get
    End Property

    Public ReadOnly Property ViewAssignmentActionsTaskLog_All1s() As System.Data.Linq.Table(Of ViewAssignmentActionsTaskLog_All1)
        Get
            Return Me.GetTable(Of ViewAssignmentActionsTaskLog_All1)()
        End Get
    End Property
End Class


''' <summary>
''' Entity for dbo.tblAssignmentActionsTaskLogs. sActionTaskID is the only key member, so within one
''' context the identity cache returns the same object for the same key, and updates and deletes
''' locate the row by it.
''' </summary>
<Table(Name:="dbo.tblAssignmentActionsTaskLogs")> _
Public Class tblAssignmentActionsTaskLog_All1
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' One shared argument with an empty property name is reused for every PropertyChanging
    ''' notification, since the change tracker only needs to know that the row is about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' A new row starts with each Integer column at 0 and each String and Nullable column at
    ''' Nothing, so the NOT NULL Char(36) columns need values before it is inserted.
    ''' </summary>
    Public Sub New()
    End Sub

    Private _sActionTaskID As String

    Private _lOCID As Integer

    Private _lORID As Nullable(Of Integer)

    Private _lOLID As Integer

    Private _sActionLogID As String

    Private _lAssignmentActionTaskID As Integer

    Private _lStatus As Integer

    Private _dtLastSyncDate As Nullable(Of Date)

    Private _szInsertID As String

    Private _dtInsertDate As Nullable(Of Date)

    Private _szLastUpdateID As String

    Private _dtLastUpdateDate As Nullable(Of Date)

    Private _iConcurrencyID As Nullable(Of Short)

    Private _lPlatformID As Nullable(Of Short)

    Private _szRelatedID As String

    Private _lUsersID As Nullable(Of Integer)

    Private _dtCompletionDate As Nullable(Of Date)

    Private _lTime As Nullable(Of Integer)

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Storage names the backing field, so when the context loads a row it writes _sActionTaskID
    ''' directly, and this setter and its events do not run. The static String.Equals treats two
    ''' Nothing values as equal, but treats Nothing and an empty string as different.
    ''' </summary>
    <Column(Storage:="_sActionTaskID", DbType:="Char(36) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)> _
    Public Property sActionTaskID() As String
        Get
            Return Me._sActionTaskID
        End Get
        Set(ByVal value As String)
            ' Assigning the current value raises neither event, so the context does not mark the
            ' row as changed and sends no UPDATE for it.
            If (String.Equals(Me._sActionTaskID, value) = False) Then
                ' PropertyChanging has to come before the field is written. The context copies the
                ' row's original values when it receives this event, and swapping these steps
                ' would record the new value as the original.
                Me.SendPropertyChanging()
                Me._sActionTaskID = value
                Me.SendPropertyChanged("sActionTaskID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NOT NULL Int columns map to plain Integer, so an unassigned value is inserted as 0 rather
    ''' than rejected.
    ''' </summary>
    <Column(Storage:="_lOCID", DbType:="Int NOT NULL")> _
    Public Property lOCID() As Integer
        Get
            Return Me._lOCID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lOCID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._lOCID = value
                Me.SendPropertyChanged("lOCID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable.Equals counts two empty values as equal but an empty value and 0 as different, so
    ''' changing Nothing to 0 raises the events and writes 0.
    ''' </summary>
    <Column(Storage:="_lORID", DbType:="Int")> _
    Public Property lORID() As Nullable(Of Integer)
        Get
            Return Me._lORID
        End Get
        Set(ByVal value As Nullable(Of Integer))
            If (Me._lORID.Equals(value) = False) Then
                Me.SendPropertyChanging()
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
        Set(ByVal value As Integer)
            If ((Me._lOLID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._lOLID = value
                Me.SendPropertyChanged("lOLID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' No column in this class sets UpdateCheck, and none is a version column, so each takes the
    ''' default check. An UPDATE compares every column's original value in its WHERE clause, and a
    ''' row changed elsewhere since it was read makes SubmitChanges report a change conflict.
    ''' </summary>
    <Column(Storage:="_sActionLogID", DbType:="Char(36) NOT NULL", CanBeNull:=False)> _
    Public Property sActionLogID() As String
        Get
            Return Me._sActionLogID
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._sActionLogID, value) = False) Then
                Me.SendPropertyChanging()
                Me._sActionLogID = value
                Me.SendPropertyChanged("sActionLogID")
            End If
        End Set
    End Property

    <Column(Storage:="_lAssignmentActionTaskID", DbType:="Int NOT NULL")> _
    Public Property lAssignmentActionTaskID() As Integer
        Get
            Return Me._lAssignmentActionTaskID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lAssignmentActionTaskID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._lAssignmentActionTaskID = value
                Me.SendPropertyChanged("lAssignmentActionTaskID")
            End If
        End Set
    End Property

    <Column(Storage:="_lStatus", DbType:="Int NOT NULL")> _
    Public Property lStatus() As Integer
        Get
            Return Me._lStatus
        End Get
        Set(ByVal value As Integer)
            If ((Me._lStatus = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._lStatus = value
                Me.SendPropertyChanged("lStatus")
            End If
        End Set
    End Property

    <Column(Storage:="_dtLastSyncDate", DbType:="DateTime")> _
    Public Property dtLastSyncDate() As Nullable(Of Date)
        Get
            Return Me._dtLastSyncDate
        End Get
        Set(ByVal value As Nullable(Of Date))
            If (Me._dtLastSyncDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtLastSyncDate = value
                Me.SendPropertyChanged("dtLastSyncDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The static String.Equals is ordinal, so changing only letter case, such as abc to ABC,
    ''' raises the events and is written even if the database collation would treat both values as
    ''' equal.
    ''' </summary>
    <Column(Storage:="_szInsertID", DbType:="VarChar(50)")> _
    Public Property szInsertID() As String
        Get
            Return Me._szInsertID
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szInsertID, value) = False) Then
                Me.SendPropertyChanging()
                Me._szInsertID = value
                Me.SendPropertyChanged("szInsertID")
            End If
        End Set
    End Property

    <Column(Storage:="_dtInsertDate", DbType:="DateTime")> _
    Public Property dtInsertDate() As Nullable(Of Date)
        Get
            Return Me._dtInsertDate
        End Get
        Set(ByVal value As Nullable(Of Date))
            If (Me._dtInsertDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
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
        Set(ByVal value As String)
            If (String.Equals(Me._szLastUpdateID, value) = False) Then
                Me.SendPropertyChanging()
                Me._szLastUpdateID = value
                Me.SendPropertyChanged("szLastUpdateID")
            End If
        End Set
    End Property

    <Column(Storage:="_dtLastUpdateDate", DbType:="DateTime")> _
    Public Property dtLastUpdateDate() As Nullable(Of Date)
        Get
            Return Me._dtLastUpdateDate
        End Get
        Set(ByVal value As Nullable(Of Date))
            If (Me._dtLastUpdateDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtLastUpdateDate = value
                Me.SendPropertyChanged("dtLastUpdateDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' iConcurrencyID has no IsVersion flag, so the context neither increments it nor treats it
    ''' specially; it is compared and written like any other column.
    ''' </summary>
    <Column(Storage:="_iConcurrencyID", DbType:="SmallInt")> _
    Public Property iConcurrencyID() As Nullable(Of Short)
        Get
            Return Me._iConcurrencyID
        End Get
        Set(ByVal value As Nullable(Of Short))
            If (Me._iConcurrencyID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._iConcurrencyID = value
                Me.SendPropertyChanged("iConcurrencyID")
            End If
        End Set
    End Property

    <Column(Storage:="_lPlatformID", DbType:="SmallInt")> _
    Public Property lPlatformID() As Nullable(Of Short)
        Get
            Return Me._lPlatformID
        End Get
        Set(ByVal value As Nullable(Of Short))
            If (Me._lPlatformID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lPlatformID = value
                Me.SendPropertyChanged("lPlatformID")
            End If
        End Set
    End Property

    <Column(Storage:="_szRelatedID", DbType:="VarChar(50)")> _
    Public Property szRelatedID() As String
        Get
            Return Me._szRelatedID
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szRelatedID, value) = False) Then
                Me.SendPropertyChanging()
                Me._szRelatedID = value
                Me.SendPropertyChanged("szRelatedID")
            End If
        End Set
    End Property

    <Column(Storage:="_lUsersID", DbType:="Int")> _
    Public Property lUsersID() As Nullable(Of Integer)
        Get
            Return Me._lUsersID
        End Get
        Set(ByVal value As Nullable(Of Integer))
            If (Me._lUsersID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lUsersID = value
                Me.SendPropertyChanged("lUsersID")
            End If
        End Set
    End Property

    <Column(Storage:="_dtCompletionDate", DbType:="DateTime")> _
    Public Property dtCompletionDate() As Nullable(Of Date)
        Get
            Return Me._dtCompletionDate
        End Get
        Set(ByVal value As Nullable(Of Date))
            If (Me._dtCompletionDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtCompletionDate = value
                Me.SendPropertyChanged("dtCompletionDate")
            End If
        End Set
    End Property

    <Column(Storage:="_lTime", DbType:="Int")> _
    Public Property lTime() As Nullable(Of Integer)
        Get
            Return Me._lTime
        End Get
        Set(ByVal value As Nullable(Of Integer))
            If (Me._lTime.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lTime = value
                Me.SendPropertyChanged("lTime")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Raises PropertyChanging with the shared empty-named argument only when a handler is
    ''' attached; PropertyChangingEvent is the hidden field VB declares for the event.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing) _
                    = True) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Builds a new argument on each call because it carries the property name, so bound controls
    ''' can refresh just that value.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Not (Me.PropertyChangedEvent) Is Nothing) _
                    = True) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

End Class
