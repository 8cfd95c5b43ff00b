' Maps rows of dbo.tblAssetRelease onto a LINQ to SQL entity whose properties each wrap one
' column. Every setter follows the same order: compare the incoming value, raise PropertyChanging,
' store it, then raise PropertyChanged with the property name. A change tracker subscribed to
' these events can therefore record the old state before it is overwritten, and it sees nothing
' when a value is reassigned unchanged. The two Send methods are the only place either event is
' raised.
Imports System.ComponentModel
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions
<Table(Name:="dbo.tblAssetRelease")> _
Public Class tblAssetRelease_ReleaseStatus
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' A single shared instance with an empty property name serves every PropertyChanging
    ''' notification. This avoids an allocation per set, but a listener cannot tell from this event
    ''' which property is about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _sAssetReleaseID As String

    Private _lOCID As Integer

    Private _lOLID As Integer

    Private _sAssetID As String

    Private _sAssignmentID As String

    Private _szReleaseTo As String

    Private _szReleaseSpecialInstructions As String

    Private _lReleaseStatus As Integer

    Private _lReleaseStatusUsersID As Integer

    Private _lReleasedDate As System.Nullable(Of Date)

    Private _lReleasedUsersID As System.Nullable(Of Integer)

    Private _szReleasedNotes As String

    ''' <summary>
    ''' LINQ to SQL needs a parameterless constructor to build instances when it materializes query
    ''' results. Fields start at Nothing or 0 until columns or callers assign them.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub

    ''' <summary>
    ''' This column is the primary key, so it determines entity identity when rows are tracked. It
    ''' holds exactly 36 characters; under SQL char semantics, a shorter stored value comes back
    ''' space-padded.
    ''' </summary>
    <Column(Storage:="_sAssetReleaseID", DbType:="Char(36) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)> _
    Public Property sAssetReleaseID() As String
        Get
            Return Me._sAssetReleaseID
        End Get
        Set
            ' The shared String.Equals accepts Nothing on either side, so Nothing to Nothing is a
            ' no-op. A value differing only in case still counts as a change and fires both
            ' events.
            If (String.Equals(Me._sAssetReleaseID, value) = false) Then
                Me.SendPropertyChanging
                Me._sAssetReleaseID = value
                Me.SendPropertyChanged("sAssetReleaseID")
            End If
        End Set
    End Property

    <Column(Storage:="_lOCID", DbType:="Int NOT NULL")> _
    Public Property lOCID() As Integer
        Get
            Return Me._lOCID
        End Get
        Set
            ' Integer comparison; because the column is NOT NULL the field is a plain Integer, so
            ' a fresh instance carries 0 here until set.
            If ((Me._lOCID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lOCID = value
                Me.SendPropertyChanged("lOCID")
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

    <Column(Storage:="_sAssetID", DbType:="Char(36) NOT NULL", CanBeNull:=false)> _
    Public Property sAssetID() As String
        Get
            Return Me._sAssetID
        End Get
        Set
            If (String.Equals(Me._sAssetID, value) = false) Then
                Me.SendPropertyChanging
                Me._sAssetID = value
                Me.SendPropertyChanged("sAssetID")
            End If
        End Set
    End Property

    <Column(Storage:="_sAssignmentID", DbType:="Char(36) NOT NULL", CanBeNull:=false)> _
    Public Property sAssignmentID() As String
        Get
            Return Me._sAssignmentID
        End Get
        Set
            If (String.Equals(Me._sAssignmentID, value) = false) Then
                Me.SendPropertyChanging
                Me._sAssignmentID = value
                Me.SendPropertyChanged("sAssignmentID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This column cannot be NULL, so leaving the field as Nothing on a new entity would fail when
    ''' it is written to the table.
    ''' </summary>
    <Column(Storage:="_szReleaseTo", DbType:="VarChar(512) NOT NULL", CanBeNull:=false)> _
    Public Property szReleaseTo() As String
        Get
            Return Me._szReleaseTo
        End Get
        Set
            If (String.Equals(Me._szReleaseTo, value) = false) Then
                Me.SendPropertyChanging
                Me._szReleaseTo = value
                Me.SendPropertyChanged("szReleaseTo")
            End If
        End Set
    End Property

    <Column(Storage:="_szReleaseSpecialInstructions", DbType:="VarChar(2048) NOT NULL", CanBeNull:=false)> _
    Public Property szReleaseSpecialInstructions() As String
        Get
            Return Me._szReleaseSpecialInstructions
        End Get
        Set
            If (String.Equals(Me._szReleaseSpecialInstructions, value) = false) Then
                Me.SendPropertyChanging
                Me._szReleaseSpecialInstructions = value
                Me.SendPropertyChanged("szReleaseSpecialInstructions")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Only integers are compared here; the code gives no meaning to particular status numbers.
    ''' </summary>
    <Column(Storage:="_lReleaseStatus", DbType:="Int NOT NULL")> _
    Public Property lReleaseStatus() As Integer
        Get
            Return Me._lReleaseStatus
        End Get
        Set
            If ((Me._lReleaseStatus = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lReleaseStatus = value
                Me.SendPropertyChanged("lReleaseStatus")
            End If
        End Set
    End Property

    <Column(Storage:="_lReleaseStatusUsersID", DbType:="Int NOT NULL")> _
    Public Property lReleaseStatusUsersID() As Integer
        Get
            Return Me._lReleaseStatusUsersID
        End Get
        Set
            If ((Me._lReleaseStatusUsersID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lReleaseStatusUsersID = value
                Me.SendPropertyChanged("lReleaseStatusUsersID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This column allows NULL, which Nullable(Of Date) represents as Nothing.
    ''' </summary>
    <Column(Storage:="_lReleasedDate", DbType:="DateTime")> _
    Public Property lReleasedDate() As System.Nullable(Of Date)
        Get
            Return Me._lReleasedDate
        End Get
        Set
            ' Nullable Equals treats two empty values as equal and compares the dates only when
            ' both have values. For example, going from Nothing to a date fires both events, while
            ' setting the same date again fires neither.
            If (Me._lReleasedDate.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lReleasedDate = value
                Me.SendPropertyChanged("lReleasedDate")
            End If
        End Set
    End Property

    <Column(Storage:="_lReleasedUsersID", DbType:="Int")> _
    Public Property lReleasedUsersID() As System.Nullable(Of Integer)
        Get
            Return Me._lReleasedUsersID
        End Get
        Set
            ' This setter uses the same Nullable comparison as lReleasedDate; for example,
            ' changing Nothing to 5 notifies, and 5 to 5 does not.
            If (Me._lReleasedUsersID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lReleasedUsersID = value
                Me.SendPropertyChanged("lReleasedUsersID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Unlike the other text columns, this one has no CanBeNull:=false, so Nothing is accepted and
    ''' corresponds to NULL.
    ''' </summary>
    <Column(Storage:="_szReleasedNotes", DbType:="VarChar(2048)")> _
    Public Property szReleasedNotes() As String
        Get
            Return Me._szReleasedNotes
        End Get
        Set
            If (String.Equals(Me._szReleasedNotes, value) = false) Then
                Me.SendPropertyChanging
                Me._szReleasedNotes = value
                Me.SendPropertyChanged("szReleasedNotes")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' This method is Overridable so a subclass can intercept the notification. It reads the hidden
    ''' PropertyChangingEvent backing field that VB generates for the event and raises only when a
    ''' handler is attached.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Unlike the changing event, this method allocates new event args on each call, so each
    ''' PropertyChanged notification carries the exact property name passed by the setter.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
