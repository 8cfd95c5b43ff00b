' Maps all thirteen columns of dbo.tblValidAssignmentActions to a change-tracked LINQ to SQL
' entity keyed on lAssignmentActionID. Rows are loaded straight into the private fields named as
' storage, so no events fire while reading. After that, any property set that changes a value runs
' SendPropertyChanging, the field write and SendPropertyChanged, in that order. The DataContext
' listens for the changing notice to keep the original row before the first edit and later builds
' updates from the differences. The key matches the lAssignmentActionID column of the task
' classes, but no association is mapped, so relating actions to tasks takes an explicit join.
Imports System.Data.Linq.Mapping
Imports System.ComponentModel
<Table(name:="dbo.tblValidAssignmentActions")> _
Public Class tblValidAssignmentAction_All
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' The one static instance is reused for every changing notice, so no allocation happens before
    ''' an edit and no property name is reported.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _lAssignmentActionID As Integer

    Private _szAssignmentAction As String

    Private _iSequence As Short

    ''' <summary>
    ''' Mapped from SmallInt NOT NULL into a non-nullable Short, so it cannot represent NULL and a
    ''' new object starts at 0.
    ''' </summary>
    Private _lAssignmentActionGroup As Short

    Private _szKey As String

    Private _szTargetURL As String

    ''' <summary>
    ''' TinyInt maps to Byte, so stored values run from 0 to 255; Nullable lets a NULL column read
    ''' as Nothing, and a new object starts with no value.
    ''' </summary>
    Private _lPlatformTypeID As System.Nullable(Of Byte)

    Private _dtLastSyncDate As System.Nullable(Of Date)

    Private _szInsertID As String

    Private _dtInsertDate As System.Nullable(Of Date)

    Private _szLastUpdateID As String

    Private _dtLastUpdateDate As System.Nullable(Of Date)

    Private _iConcurrencyID As System.Nullable(Of Short)

    ''' <summary>
    ''' Does no setup, so fields keep their defaults until set; setting them through the properties
    ''' on a new object raises events like any other edit.
    ''' </summary>
    Public Sub New()

    End Sub

    ''' <summary>
    ''' As the primary key, this decides which row an update or delete targets, and within one
    ''' DataContext each value maps to a single instance.
    ''' </summary>
    <Column(storage:="_lAssignmentActionID", DbType:="Int NOT NULL", IsPrimaryKey:=true)>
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

    ''' <summary>
    ''' canBeNull false marks the name column as never NULL, and VarChar(50) caps its stored length
    ''' at 50 characters.
    ''' </summary>
    <Column(storage:="_szAssignmentAction", DbType:="VarChar(50) NOT NULL", canBeNull:=false)>
    Public Property szAssignmentAction() As String
        Get
            Return Me._szAssignmentAction
        End Get
        Set(value As String)
            If (String.Equals(Me._szAssignmentAction, value) = false) Then
                Me.SendPropertyChanging
                Me._szAssignmentAction = value
                Me.SendPropertyChanged("szAssignmentAction")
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

    <Column(storage:="_lAssignmentActionGroup", DbType:="SmallInt NOT NULL")>
    Public Property lAssignmentActionGroup() As Short
        Get
            Return Me._lAssignmentActionGroup
        End Get
        Set(value As Short)
            ' For example, setting the group from 2 to 2 does nothing, while 2 to 3 raises
            ' PropertyChanging, stores 3, then raises PropertyChanged with
            ' "lAssignmentActionGroup".
            If ((Me._lAssignmentActionGroup = value) _
                        = false) Then
                Me.SendPropertyChanging
                Me._lAssignmentActionGroup = value
                Me.SendPropertyChanged("lAssignmentActionGroup")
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

    <Column(storage:="_lPlatformTypeID", DbType:="TinyInt")>
    Public Property lPlatformTypeID() As System.Nullable(Of Byte)
        Get
            Return Me._lPlatformTypeID
        End Get
        Set(value As System.Nullable(Of Byte))
            ' Nothing compared with Nothing is equal, but Nothing compared with 0 is not, so
            ' clearing a platform type of 0 to Nothing is reported as a change.
            If (Me._lPlatformTypeID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lPlatformTypeID = value
                Me.SendPropertyChanged("lPlatformTypeID")
            End If
        End Set
    End Property

    <Column(storage:="_dtLastSyncDate", DbType:="DateTime")>
    Public Property dtLastSyncDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastSyncDate
        End Get
        Set(value As System.Nullable(Of Date))
            If (Me._dtLastSyncDate.Equals(value) = false) Then
                ' The original sync date has to be captured before the write, which is why the
                ' changing notice comes first.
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
                ' This string must match the property name exactly, because listeners look the
                ' property up by it.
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
            If (Me._iConcurrencyID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._iConcurrencyID = value
                Me.SendPropertyChanged("iConcurrencyID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The handler lists of both events live in hidden fields named with an Event suffix, which the
    ''' Send methods test before raising.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Overridable, so a subclass can intercept each pending edit, but it must still raise the
    ''' event for the DataContext to keep the original values.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If Not(PropertyChangingEvent Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Unlike the changing notice, this builds new args per call, so each handler learns which
    ''' property changed.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(propertyName As String)
        If Not(PropertyChangedEvent Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
