' Maps sixteen columns of dbo.tblAssignmentStatusChangeHistory onto one change-tracked LINQ to SQL
' entity. It is the wider counterpart of tblAssignmentStatusChangeHistory_1, which maps the same
' table without lORID, dtLastSyncDate, szLastUpdateID, dtLastUpdateDate and iConcurrencyID.
' Setters compare, raise PropertyChanging, assign, then raise PropertyChanged, so a DataContext
' records original values before edits and writes only changed rows. Because the two classes are
' distinct types, a row loaded through each is tracked as two separate objects, even in one
' context.
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

<Table(Name:="dbo.tblAssignmentStatusChangeHistory")>
Public Class tblAssignmentStatusChangeHistory_All
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    Private _sAssignmentStatusChangeHistoryID As String

    Private _lOCID As Integer

    Private _lORID As System.Nullable(Of Integer)

    Private _lOLID As Integer

    Private _sAssignmentID As String

    Private _sAssignmentUpdateID As String

    Private _szUpdateParagraph As String

    Private _lOldStatusID As System.Nullable(Of Integer)

    Private _lNewStatusID As System.Nullable(Of Integer)

    Private _dtStatusChangeDate As System.Nullable(Of Date)

    Private _dtLastSyncDate As System.Nullable(Of Date)

    Private _szInsertID As String

    Private _dtInsertDate As System.Nullable(Of Date)

    Private _szLastUpdateID As String

    Private _dtLastUpdateDate As System.Nullable(Of Date)

    Private _iConcurrencyID As System.Nullable(Of Byte)

    ''' <summary>
    ''' One shared args instance with an empty property name is reused for every PropertyChanging
    ''' event, so raising it allocates nothing and names no property.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' The primary key is the entity's identity for the context and appears in the WHERE clause of
    ''' updates and deletes. Set it before insert; LINQ to SQL refuses a change to it once the
    ''' object is tracked.
    ''' </summary>
    <Column(Storage:="_sAssignmentStatusChangeHistoryID", dbType:="Char(36) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)>
    Public Property sAssignmentStatusChangeHistoryID() As String
        Get
            Return Me._sAssignmentStatusChangeHistoryID
        End Get
        Set(ByVal value As String)
            ' String.Equals is ordinal and accepts Nothing on either side, so an equal value
            ' raises no events and the context records no change.
            If (String.Equals(Me._sAssignmentStatusChangeHistoryID, value) = False) Then
                ' Fires before the assignment so a tracking context can copy the old value; after
                ' it, the new value would be taken as the original.
                Me.SendPropertyChanging()
                Me._sAssignmentStatusChangeHistoryID = value
                Me.SendPropertyChanged("sAssignmentStatusChangeHistoryID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' With no IsVersion column, every mapped column keeps the default update check. On
    ''' SubmitChanges each original value goes into the WHERE clause, and a row altered by another
    ''' writer since loading causes a ChangeConflictException.
    ''' </summary>
    <Column(Storage:="_lOCID", dbType:="Int NOT NULL")>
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

    ''' <summary>
    ''' Nullable Int mapped only in this class, like the sync, last-update and concurrency columns
    ''' further down. Rows inserted through tblAssignmentStatusChangeHistory_1 leave these to the
    ''' database.
    ''' </summary>
    <Column(Storage:="_lORID", dbType:="Int")>
    Public Property lORID() As System.Nullable(Of Integer)
        Get
            Return Me._lORID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            ' Nullable Equals treats Nothing as equal to Nothing and compares values otherwise, so
            ' 7 over 7 raises nothing while Nothing over 7 raises both events.
            If (Me._lORID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lORID = value
                Me.SendPropertyChanged("lORID")
            End If
        End Set
    End Property

    <Column(Storage:="_lOLID", dbType:="Int NOT NULL")>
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

    <Column(Storage:="_sAssignmentID", dbType:="Char(36) NOT NULL", CanBeNull:=False)>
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

    <Column(Storage:="_sAssignmentUpdateID", dbType:="Char(36)")>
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
    ''' The setter accepts any length; only the VarChar(4096) column bounds the text when the row is
    ''' written.
    ''' </summary>
    <Column(Storage:="_szUpdateParagraph", dbType:="VarChar(4096)")>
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

    <Column(Storage:="_lOldStatusID", dbType:="Int")>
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

    <Column(Storage:="_lNewStatusID", dbType:="Int")>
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

    <Column(Storage:="_dtStatusChangeDate", dbType:="DateTime")>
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

    <Column(Storage:="_dtLastSyncDate", dbType:="DateTime")>
    Public Property dtLastSyncDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastSyncDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._dtLastSyncDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtLastSyncDate = value
                Me.SendPropertyChanged("dtLastSyncDate")
            End If
        End Set
    End Property

    <Column(Storage:="_szInsertID", dbType:="VarChar(50)")>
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

    <Column(Storage:="_dtInsertDate", dbType:="DateTime")>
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

    <Column(Storage:="_szLastUpdateID", dbType:="VarChar(50)")>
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

    <Column(Storage:="_dtLastUpdateDate", dbType:="DateTime")>
    Public Property dtLastUpdateDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastUpdateDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._dtLastUpdateDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtLastUpdateDate = value
                Me.SendPropertyChanged("dtLastUpdateDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' TinyInt maps to Byte, so only 0 to 255 fit, and a larger number fails its conversion to Byte
    ''' before reaching this setter. It is not marked IsVersion, so LINQ to SQL neither increments
    ''' it nor treats it differently from other columns.
    ''' </summary>
    <Column(Storage:="_iConcurrencyID", dbType:="TinyInt")>
    Public Property iConcurrencyID() As System.Nullable(Of Byte)
        Get
            Return Me._iConcurrencyID
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (Me._iConcurrencyID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._iConcurrencyID = value
                Me.SendPropertyChanged("iConcurrencyID")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Raises only when a handler is attached; an override that skips the base call hides edits
    ''' from a tracking context.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Builds new args from the name each setter passes, so that name must equal the property's own
    ''' name for bound listeners to refresh the right value.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
