' Maps each row of the dbo.tblNotifications table to one LINQ to SQL entity object, with one
' property for each column. Each property keeps its value in the private field named by its Column
' Storage setting. Every setter follows the same order: compare the new value with the stored one,
' call SendPropertyChanging, assign the field, then call SendPropertyChanged with the property's
' name. A DataContext that tracks the object can use these two events to learn that the object is
' about to change and has changed, so the order matters: the changing notice must come before the
' field is overwritten.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping


''' <summary>
''' The class name differs from the table name, so queries in code use tblNotification_All while the
''' SQL generated from them targets dbo.tblNotifications.
''' </summary>
<Table(Name:="dbo.tblNotifications")> _
Public Class tblNotification_All
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged


    ''' <summary>
    ''' A single shared instance with an empty property name is reused for every PropertyChanging
    ''' raise, so no new object is built per change. The catch is that handlers are told something
    ''' will change but not which property.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = _
            New PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' LINQ to SQL needs a public parameterless constructor to build objects from query rows.
    ''' Because every column names a Storage field, loaded values go straight into the fields and
    ''' skip the setters, so loading raises no change events.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

#Region "sNotificationID Property"
    ''' <summary>
    ''' Holds the key value; it stays Nothing until it is set or loaded.
    ''' </summary>
    Private _sNotificationID As String

    ''' <summary>
    ''' Sole primary key, fixed-length 36 characters and not nullable. It is what identifies the row
    ''' when updates and deletes are generated, so it must be set before an insert.
    ''' </summary>
    <Column(Storage:="_sNotificationID", DbType:="Char(36) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)> _
    Public Property sNotificationID() As String
        Get
            Return Me._sNotificationID
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals accepts Nothing on either side: Nothing against Nothing
            ' counts as equal and raises no events. The comparison is ordinal and case-sensitive,
            ' so changing "a" to "A" still counts as a change.
            If (String.Equals(Me._sNotificationID, value) = False) Then
                ' This runs before the assignment so a listener can still see the old value.
                Me.SendPropertyChanging()
                Me._sNotificationID = value
                Me.SendPropertyChanged("sNotificationID")
            End If
        End Set
    End Property
#End Region
#Region "lOCID Property"
    ''' <summary>
    ''' Non-nullable Integer, so a new object holds 0 and inserts 0 unless the property is set.
    ''' </summary>
    Private _lOCID As Integer

    <Column(Storage:="_lOCID", DbType:="Int NOT NULL")> _
    Public Property lOCID() As Integer
        Get
            Return Me._lOCID
        End Get
        Set(ByVal value As Integer)
            ' Assigning the value already held raises no events, so the object is not reported as
            ' changed.
            If ((Me._lOCID = value) = False) Then
                Me.SendPropertyChanging()
                Me._lOCID = value
                Me.SendPropertyChanged("lOCID")
            End If
        End Set
    End Property
#End Region
#Region "lORID Property"
    ''' <summary>
    ''' A nullable column maps to Nullable(Of Integer); Nothing here becomes NULL in the database.
    ''' </summary>
    Private _lORID As Global.System.Nullable(Of Integer)

    <Column(Storage:="_lORID", DbType:="Int")> _
    Public Property lORID() As Global.System.Nullable(Of Integer)
        Get
            Return Me._lORID
        End Get
        Set(ByVal value As Global.System.Nullable(Of Integer))
            ' Nullable.Equals treats two Nothing values as equal but Nothing and 0 as different.
            ' Going from 0 to Nothing therefore raises both events.
            If (Me._lORID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lORID = value
                Me.SendPropertyChanged("lORID")
            End If
        End Set
    End Property
#End Region
#Region "lOLID Property"
    Private _lOLID As Integer

    <Column(Storage:="_lOLID", DbType:="Int NOT NULL")> _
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
#End Region
#Region "lUsersID Property"
    Private _lUsersID As Integer

    <Column(Storage:="_lUsersID", DbType:="Int NOT NULL")> _
    Public Property lUsersID() As Integer
        Get
            Return Me._lUsersID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lUsersID = value) = False) Then
                Me.SendPropertyChanging()
                Me._lUsersID = value
                Me.SendPropertyChanged("lUsersID")
            End If
        End Set
    End Property
#End Region
#Region "lNotificationTypeID Property"
    Private _lNotificationTypeID As Integer

    <Column(Storage:="_lNotificationTypeID", DbType:="Int NOT NULL")> _
    Public Property lNotificationTypeID() As Integer
        Get
            Return Me._lNotificationTypeID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lNotificationTypeID = value) = False) Then
                Me.SendPropertyChanging()
                Me._lNotificationTypeID = value
                Me.SendPropertyChanged("lNotificationTypeID")
            End If
        End Set
    End Property
#End Region
#Region "sAssignmentID Property"
    Private _sAssignmentID As String

    ''' <summary>
    ''' Nullable fixed-length column of the same Char(36) shape as the key.
    ''' </summary>
    <Column(Storage:="_sAssignmentID", DbType:="Char(36)")> _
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
#End Region
#Region "szItem Property"
    Private _szItem As String

    ''' <summary>
    ''' The setter does not check length; the 1024-character limit of the column applies only when
    ''' the database receives the value.
    ''' </summary>
    <Column(Storage:="_szItem", DbType:="VarChar(1024)")> _
    Public Property szItem() As String
        Get
            Return Me._szItem
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szItem, value) = False) Then
                Me.SendPropertyChanging()
                Me._szItem = value
                Me.SendPropertyChanged("szItem")
            End If
        End Set
    End Property
#End Region
#Region "szNote Property"
    Private _szNote As String

    ''' <summary>
    ''' Same pattern as szItem, with a 4096-character column limit that is also not checked here.
    ''' </summary>
    <Column(Storage:="_szNote", DbType:="VarChar(4096)")> _
    Public Property szNote() As String
        Get
            Return Me._szNote
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szNote, value) = False) Then
                Me.SendPropertyChanging()
                Me._szNote = value
                Me.SendPropertyChanged("szNote")
            End If
        End Set
    End Property
#End Region
#Region "bytRead Property"
    ''' <summary>
    ''' TinyInt maps to Byte, so only 0 to 255 or Nothing can be stored.
    ''' </summary>
    Private _bytRead As Global.System.Nullable(Of Byte)

    <Column(Storage:="_bytRead", DbType:="TinyInt")> _
    Public Property bytRead() As Global.System.Nullable(Of Byte)
        Get
            Return Me._bytRead
        End Get
        Set(ByVal value As Global.System.Nullable(Of Byte))
            If (Me._bytRead.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._bytRead = value
                Me.SendPropertyChanged("bytRead")
            End If
        End Set
    End Property
#End Region
#Region "dtLastSyncDate Property"
    ''' <summary>
    ''' SQL DateTime covers a narrower range than the .NET Date type, so a value outside the
    ''' column's range passes this setter but is refused by the database.
    ''' </summary>
    Private _dtLastSyncDate As Global.System.Nullable(Of Date)

    <Column(Storage:="_dtLastSyncDate", DbType:="DateTime")> _
    Public Property dtLastSyncDate() As Global.System.Nullable(Of Date)
        Get
            Return Me._dtLastSyncDate
        End Get
        Set(ByVal value As Global.System.Nullable(Of Date))
            If (Me._dtLastSyncDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtLastSyncDate = value
                Me.SendPropertyChanged("dtLastSyncDate")
            End If
        End Set
    End Property
#End Region
#Region "szInsertID Property"
    ''' <summary>
    ''' Length limit of 30 characters, again enforced only by the database.
    ''' </summary>
    Private _szInsertID As String

    <Column(Storage:="_szInsertID", DbType:="VarChar(30)")> _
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
#End Region
#Region "dtInsertDate Property"
    ''' <summary>
    ''' Stored exactly as assigned; nothing in this class fills it in automatically.
    ''' </summary>
    Private _dtInsertDate As Global.System.Nullable(Of Date)

    <Column(Storage:="_dtInsertDate", DbType:="DateTime")> _
    Public Property dtInsertDate() As Global.System.Nullable(Of Date)
        Get
            Return Me._dtInsertDate
        End Get
        Set(ByVal value As Global.System.Nullable(Of Date))
            If (Me._dtInsertDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtInsertDate = value
                Me.SendPropertyChanged("dtInsertDate")
            End If
        End Set
    End Property
#End Region
#Region "szLastUpdateID Property"
    ''' <summary>
    ''' Same 30-character limit as szInsertID.
    ''' </summary>
    Private _szLastUpdateID As String

    <Column(Storage:="_szLastUpdateID", DbType:="VarChar(30)")> _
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
#End Region
#Region "dtLastUpdateDate Property"
    ''' <summary>
    ''' Like dtInsertDate, this changes only when code or a loaded row sets it.
    ''' </summary>
    Private _dtLastUpdateDate As Global.System.Nullable(Of Date)

    <Column(Storage:="_dtLastUpdateDate", DbType:="DateTime")> _
    Public Property dtLastUpdateDate() As Global.System.Nullable(Of Date)
        Get
            Return Me._dtLastUpdateDate
        End Get
        Set(ByVal value As Global.System.Nullable(Of Date))
            If (Me._dtLastUpdateDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtLastUpdateDate = value
                Me.SendPropertyChanged("dtLastUpdateDate")
            End If
        End Set
    End Property
#End Region
#Region "iConcurrencyID Property"
    ''' <summary>
    ''' SmallInt maps to Short (-32768 to 32767). The column has no IsVersion or UpdateCheck
    ''' setting, so LINQ to SQL treats it as ordinary data and does not increment it.
    ''' </summary>
    Private _iConcurrencyID As Global.System.Nullable(Of Short)

    <Column(Storage:="_iConcurrencyID", DbType:="SmallInt")> _
    Public Property iConcurrencyID() As Global.System.Nullable(Of Short)
        Get
            Return Me._iConcurrencyID
        End Get
        Set(ByVal value As Global.System.Nullable(Of Short))
            If (Me._iConcurrencyID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._iConcurrencyID = value
                Me.SendPropertyChanged("iConcurrencyID")
            End If
        End Set
    End Property
#End Region
#Region "sRelatedRecordID Property"
    ''' <summary>
    ''' Nullable Char(36) column, the same shape as sNotificationID and sAssignmentID.
    ''' </summary>
    Private _sRelatedRecordID As String

    <Column(Storage:="_sRelatedRecordID", DbType:="Char(36)")> _
    Public Property sRelatedRecordID() As String
        Get
            Return Me._sRelatedRecordID
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._sRelatedRecordID, value) = False) Then
                Me.SendPropertyChanging()
                Me._sRelatedRecordID = value
                Me.SendPropertyChanged("sRelatedRecordID")
            End If
        End Set
    End Property
#End Region
#Region "lFlagTypeID Property"
    ''' <summary>
    ''' Nullable Int column handled exactly like lORID.
    ''' </summary>
    Private _lFlagTypeID As Global.System.Nullable(Of Integer)

    <Column(Storage:="_lFlagTypeID", DbType:="Int")> _
    Public Property lFlagTypeID() As Global.System.Nullable(Of Integer)
        Get
            Return Me._lFlagTypeID
        End Get
        Set(ByVal value As Global.System.Nullable(Of Integer))
            If (Me._lFlagTypeID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lFlagTypeID = value
                Me.SendPropertyChanged("lFlagTypeID")
            End If
        End Set
    End Property
#End Region
#Region "lNotificationSubTypeID Property"
    ''' <summary>
    ''' Last mapped column; it follows the same nullable comparison rules as lORID.
    ''' </summary>
    Private _lNotificationSubTypeID As Global.System.Nullable(Of Integer)

    <Column(Storage:="_lNotificationSubTypeID", DbType:="Int")> _
    Public Property lNotificationSubTypeID() As Global.System.Nullable(Of Integer)
        Get
            Return Me._lNotificationSubTypeID
        End Get
        Set(ByVal value As Global.System.Nullable(Of Integer))
            If (Me._lNotificationSubTypeID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lNotificationSubTypeID = value
                Me.SendPropertyChanged("lNotificationSubTypeID")
            End If
        End Set
    End Property
#End Region


    ''' <summary>
    ''' Raised through SendPropertyChanging, always with the shared empty-name arguments.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler _
                  Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    ''' <summary>
    ''' Raised through SendPropertyChanged, after the field already holds the new value.
    ''' </summary>
    Public Event PropertyChanged As PropertyChangedEventHandler _
                    Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged


    ''' <summary>
    ''' Overridable, so a derived class can change how or whether the changing notice is sent. All
    ''' setters route through here.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the hidden delegate field VB creates for the event, and it is
        ' Nothing while no handler is attached.
        If ((Me.PropertyChangingEvent IsNot Nothing) _
                    = True) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Unlike the changing notice, each call builds new arguments that carry the property name, so
    ''' handlers can tell which column changed.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Me.PropertyChangedEvent IsNot Nothing) _
                    = True) Then
            ' Handlers run one after another on the caller's thread before the setter returns.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub


End Class
