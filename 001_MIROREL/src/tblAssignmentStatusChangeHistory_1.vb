' Maps rows of dbo.tblAssignmentStatusChangeHistory onto an entity that LINQ to SQL can query,
' insert, update and delete, keyed by sAssignmentStatusChangeHistoryID. Only eleven columns are
' mapped, so queries read only these, and inserts leave the columns mapped only in
' tblAssignmentStatusChangeHistory_All to the database. Every setter compares, raises
' PropertyChanging, assigns the field, then raises PropertyChanged with the property's name. That
' order lets a tracking DataContext capture the original value before the edit and know which
' entities to update.
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

<Table(Name:="dbo.tblAssignmentStatusChangeHistory")> _
Public Class tblAssignmentStatusChangeHistory_1
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    Private _sAssignmentStatusChangeHistoryID As String

    Private _lOCID As Integer

    Private _lOLID As Integer

    Private _sAssignmentID As String

    Private _sAssignmentUpdateID As String

    Private _szUpdateParagraph As String

    Private _lOldStatusID As System.Nullable(Of Integer)

    Private _lNewStatusID As System.Nullable(Of Integer)

    Private _dtStatusChangeDate As System.Nullable(Of Date)

    Private _szInsertID As String

    Private _dtInsertDate As System.Nullable(Of Date)

    ''' <summary>
    ''' One shared args instance with an empty property name serves every PropertyChanging event, so
    ''' raising it allocates nothing. Handlers cannot tell from it which property is changing.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' IsPrimaryKey makes this column the entity's identity: the context keeps one object per key
    ''' value and uses the key in the WHERE clause of updates and deletes. It must therefore be set
    ''' before insert, and LINQ to SQL refuses a change to it once the object is tracked.
    ''' </summary>
    <Column(Storage:="_sAssignmentStatusChangeHistoryID", dbType:="Char(36) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)> _
    Public Property sAssignmentStatusChangeHistoryID() As String
        Get
            Return Me._sAssignmentStatusChangeHistoryID
        End Get
        Set(ByVal value As String)
            ' Ordinal, Nothing-safe comparison: assigning an equal string raises neither event, so
            ' the context sees no change.
            If (String.Equals(Me._sAssignmentStatusChangeHistoryID, value) = False) Then
                ' Must run before the field changes so a tracking context can copy the old value;
                ' swapping it with the assignment would record the new value as the original.
                Me.SendPropertyChanging()
                Me._sAssignmentStatusChangeHistoryID = value
                Me.SendPropertyChanged("sAssignmentStatusChangeHistoryID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' No column here is marked IsVersion, so on update LINQ to SQL by default compares every
    ''' mapped column's original value in the WHERE clause. A row changed meanwhile by another
    ''' writer then makes SubmitChanges raise a ChangeConflictException.
    ''' </summary>
    <Column(Storage:="_lOCID", dbType:="Int NOT NULL")> _
    Public Property lOCID() As Integer
        Get
            Return Me._lOCID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lOCID = value) = False) Then
                Me.SendPropertyChanging()
                Me._lOCID = value
                Me.SendPropertyChanged("lOCID")
            End If
        End Set
    End Property

    <Column(Storage:="_lOLID", dbType:="Int NOT NULL")> _
    Public Property lOLID() As Integer
        Get
            Return Me._lOLID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lOLID = value) = False) Then
                Me.SendPropertyChanging()
                Me._lOLID = value
                Me.SendPropertyChanged("lOLID")
            End If
        End Set
    End Property

    <Column(Storage:="_sAssignmentID", dbType:="Char(36) NOT NULL", CanBeNull:=False)> _
    Public Property sAssignmentID() As String
        Get
            Return Me._sAssignmentID
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._sAssignmentID, value) = False) Then
                Me.SendPropertyChanging()
                Me._sAssignmentID = value
                Me.SendPropertyChanged("sAssignmentID")
            End If
        End Set
    End Property

    <Column(Storage:="_sAssignmentUpdateID", dbType:="Char(36)")> _
    Public Property sAssignmentUpdateID() As String
        Get
            Return Me._sAssignmentUpdateID
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._sAssignmentUpdateID, value) = False) Then
                Me.SendPropertyChanging()
                Me._sAssignmentUpdateID = value
                Me.SendPropertyChanged("sAssignmentUpdateID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The setter accepts any length; the 4096-character bound comes only from the column when the
    ''' row is written.
    ''' </summary>
    <Column(Storage:="_szUpdateParagraph", dbType:="VarChar(4096)")> _
    Public Property szUpdateParagraph() As String
        Get
            Return Me._szUpdateParagraph
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szUpdateParagraph, value) = False) Then
                Me.SendPropertyChanging()
                Me._szUpdateParagraph = value
                Me.SendPropertyChanged("szUpdateParagraph")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Old and new status may each be Nothing. Nullable Equals counts Nothing as unequal to any
    ''' number, so assigning 2 over Nothing raises both events.
    ''' </summary>
    <Column(Storage:="_lOldStatusID", dbType:="Int")> _
    Public Property lOldStatusID() As System.Nullable(Of Integer)
        Get
            Return Me._lOldStatusID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lOldStatusID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lOldStatusID = value
                Me.SendPropertyChanged("lOldStatusID")
            End If
        End Set
    End Property

    <Column(Storage:="_lNewStatusID", dbType:="Int")> _
    Public Property lNewStatusID() As System.Nullable(Of Integer)
        Get
            Return Me._lNewStatusID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lNewStatusID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lNewStatusID = value
                Me.SendPropertyChanged("lNewStatusID")
            End If
        End Set
    End Property

    <Column(Storage:="_dtStatusChangeDate", dbType:="DateTime")> _
    Public Property dtStatusChangeDate() As System.Nullable(Of Date)
        Get
            Return Me._dtStatusChangeDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._dtStatusChangeDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtStatusChangeDate = value
                Me.SendPropertyChanged("dtStatusChangeDate")
            End If
        End Set
    End Property

    <Column(Storage:="_szInsertID", dbType:="VarChar(50)")> _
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

    <Column(Storage:="_dtInsertDate", dbType:="DateTime")> _
    Public Property dtInsertDate() As System.Nullable(Of Date)
        Get
            Return Me._dtInsertDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._dtInsertDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtInsertDate = value
                Me.SendPropertyChanged("dtInsertDate")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Raises only when a handler is attached; an override that skips the base call keeps a
    ''' tracking context from seeing edits before they happen.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' New args are built on each call from the name the setter passes, so that name must match the
    ''' property for listeners to refresh the right value.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
