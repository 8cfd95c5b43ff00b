' Maps rows of dbo.tblAssignmentActionsTaskLogs to an updatable LINQ to SQL entity keyed on
' sActionTaskID. Its setters follow the same compare, notify, store, notify sequence as
' tblAssignmentActionLogs_All, so a DataContext can snapshot original values before the first
' change and build each UPDATE from the difference. Each row has an sActionLogID with the same
' name and Char(36) type as that class's key, but no Association is mapped, so queries must join
' the two explicitly. Six columns are NOT NULL and the other twelve are nullable.
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

''' <summary>
''' There is no IsVersion member, so all eighteen mapped members use UpdateCheck.Always. Submitting
''' a change compares their original values against the stored row and raises a
''' ChangeConflictException on any difference.
''' </summary>
<Table(Name:="dbo.tblAssignmentActionsTaskLogs")>
Public Class tblAssignmentActionsTaskLogs_All
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' A single empty-named args instance is reused for every PropertyChanging raise from any
    ''' instance of this class. It carries no property name.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _sActionTaskID As String

    Private _lOCID As Integer

    Private _lORID As System.Nullable(Of Integer)

    Private _lOLID As Integer

    Private _sActionLogID As String

    Private _lAssignmentActionTaskID As Integer

    Private _lStatus As Integer

    Private _dtLastSyncDate As System.Nullable(Of Date)

    Private _szInsertID As String

    Private _dtInsertDate As System.Nullable(Of Date)

    Private _szLastUpdateID As String

    Private _dtLastUpdateDate As System.Nullable(Of Date)

    Private _iConcurrencyID As System.Nullable(Of Short)

    Private _lPlatformID As System.Nullable(Of Short)

    Private _szRelatedID As String

    Private _lUsersID As System.Nullable(Of Integer)

    Private _dtCompletionDate As System.Nullable(Of Date)

    Private _lTime As System.Nullable(Of Integer)

    Public Sub New()
        MyBase.New
    End Sub

    ''' <summary>
    ''' This is the identity column: the DataContext keeps one object per value and locates the row
    ''' by it on UPDATE and DELETE. Fixed-width Char(36) values come back space-padded to 36
    ''' characters.
    ''' </summary>
    <Column(Storage:="_sActionTaskID", DbType:="Char(36) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>
    Public Property sActionTaskID() As String
        Get
            Return Me._sActionTaskID
        End Get
        Set
            ' The notify-before-store order matters. If the field were written first, the snapshot
            ' taken on the first change would already hold the new value, and this column would be
            ' left out of the UPDATE.
            If (String.Equals(Me._sActionTaskID, value) = false) Then
                Me.SendPropertyChanging
                Me._sActionTaskID = value
                Me.SendPropertyChanged("sActionTaskID")
            End If

        End Set

    End Property

    <Column(Storage:="_lOCID", DbType:="Int NOT NULL")>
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
    ''' Nullable Int, while the neighbouring lOCID and lOLID are NOT NULL.
    ''' </summary>
    <Column(Storage:="_lORID", DbType:="Int")>
    Public Property lORID() As System.Nullable(Of Integer)
        Get
            Return Me._lORID
        End Get
        Set
            ' Nothing equals Nothing, so repeated Nothing assignments raise no events. Nothing to
            ' 5, for example, raises both events and marks the entity changed.
            If (Me._lORID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lORID = value
                Me.SendPropertyChanged("lORID")
            End If

        End Set

    End Property

    <Column(Storage:="_lOLID", DbType:="Int NOT NULL")>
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
    ''' Not marked as a key here, so the mapping places no uniqueness on it. Changing it makes the
    ''' row refer to a different action-log key value on the next submit.
    ''' </summary>
    <Column(Storage:="_sActionLogID", DbType:="Char(36) NOT NULL", CanBeNull:=false)>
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

    ''' <summary>
    ''' Int NOT NULL, so an entity inserted without setting this property writes 0.
    ''' </summary>
    <Column(Storage:="_lAssignmentActionTaskID", DbType:="Int NOT NULL")>
    Public Property lAssignmentActionTaskID() As Integer
        Get
            Return Me._lAssignmentActionTaskID
        End Get
        Set
            If ((Me._lAssignmentActionTaskID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lAssignmentActionTaskID = value
                Me.SendPropertyChanged("lAssignmentActionTaskID")
            End If

        End Set

    End Property

    <Column(Storage:="_lStatus", DbType:="Int NOT NULL")>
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

    ''' <summary>
    ''' SQL datetime holds a narrower range than .NET Date; values outside it, such as
    ''' Date.MinValue, fail when submitted, while Nothing writes NULL.
    ''' </summary>
    <Column(Storage:="_dtLastSyncDate", DbType:="DateTime")>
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

    <Column(Storage:="_szInsertID", DbType:="VarChar(50)")>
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

    <Column(Storage:="_dtInsertDate", DbType:="DateTime")>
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

    <Column(Storage:="_szLastUpdateID", DbType:="VarChar(50)")>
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

    <Column(Storage:="_dtLastUpdateDate", DbType:="DateTime")>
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
    ''' An ordinary nullable SmallInt without IsVersion. LINQ to SQL neither maintains it nor uses
    ''' it on its own for conflict detection.
    ''' </summary>
    <Column(Storage:="_iConcurrencyID", DbType:="SmallInt")>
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
    ''' SmallInt limits values to -32768..32767, and larger Short-convertible numbers cannot be
    ''' assigned.
    ''' </summary>
    <Column(Storage:="_lPlatformID", DbType:="SmallInt")>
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

    <Column(Storage:="_szRelatedID", DbType:="VarChar(50)")>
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
    ''' Nullable here, whereas the matching lUserID in tblAssignmentActionLogs_All is Int NOT NULL,
    ''' so task-log rows may carry no user.
    ''' </summary>
    <Column(Storage:="_lUsersID", DbType:="Int")>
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

    <Column(Storage:="_dtCompletionDate", DbType:="DateTime")>
    Public Property dtCompletionDate() As System.Nullable(Of Date)
        Get
            Return Me._dtCompletionDate
        End Get
        Set
            If (Me._dtCompletionDate.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._dtCompletionDate = value
                Me.SendPropertyChanged("dtCompletionDate")
            End If

        End Set

    End Property

    ''' <summary>
    ''' Nullable Int. Assigning Nothing over a stored value counts as a change and raises both
    ''' events.
    ''' </summary>
    <Column(Storage:="_lTime", DbType:="Int")>
    Public Property lTime() As System.Nullable(Of Integer)
        Get
            Return Me._lTime
        End Get
        Set
            If (Me._lTime.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lTime = value
                Me.SendPropertyChanged("lTime")
            End If

        End Set

    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    ''' <summary>
    ''' Called by each setter just before its store so the DataContext can copy original values. An
    ''' override that skips the raise leaves later changes to this entity undetected.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If

    End Sub

    ''' <summary>
    ''' Creates new args holding the setter's property name on each raise, but only when a handler
    ''' is attached.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If

    End Sub

End Class
