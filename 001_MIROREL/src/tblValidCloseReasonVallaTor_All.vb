' Maps every column of dbo.tblValidCloseReasonVallaTor for LINQ to SQL: the key, name and sort
' order, plus a sync date, insert and update stamps and a nullable concurrency number. All nine
' properties run through the same guarded setter. Equal values return at once, while a different
' value raises PropertyChanging, is stored, and raises PropertyChanged with its name. The sync and
' stamp fields are plain mapped columns, and nothing in this class fills them in.
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

''' <summary>
''' This is the full mapping of dbo.tblValidCloseReasonVallaTor. tblValidCloseReasonVallaTor_List
''' maps the same table with only id, name and order, so changes to the shared columns must be kept
''' in step in both classes.
''' </summary>
<Table(Name:="dbo.tblValidCloseReasonVallaTor")> _
Public Class tblValidCloseReasonVallaTor_All
    Implements INotifyPropertyChanging, INotifyPropertyChanged

#Region "Private Members"

    ' A delegate used to hook up change notifications.
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Private _lCloseReasonVallaTorID As Integer
    Private _szCloseReasonName As String
    Private _iSequence As Short
    Private _dtLastSyncDate As Nullable(Of DateTime)
    Private _szInsertID As String
    Private _dtInsertDate As Nullable(Of DateTime)
    Private _szLastUpdateID As String
    Private _dtLastUpdateDate As Nullable(Of DateTime)
    Private _iConcurrencyID As Nullable(Of Short)

#End Region

#Region "Public Properties"
    ''' <summary>
    ''' Marked as the primary key, so this value identifies the row when updates or deletes are
    ''' sent.
    ''' </summary>
    <Column(Storage:="_lCloseReasonVallaTorID", DbType:="Int NOT NULL", IsPrimaryKey:=True)> _
    Public Property lCloseReasonVallaTorID() As Integer
        Get
            Return Me._lCloseReasonVallaTorID
        End Get
        Set(ByVal value As Integer)
            If (Me._lCloseReasonVallaTorID <> value) Then
                Me.SendPropertyChanging()
                Me._lCloseReasonVallaTorID = value
                Me.SendPropertyChanged("lCloseReasonVallaTorID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Declared NOT NULL with CanBeNull set to False, yet the setter itself accepts Nothing; only
    ''' the equality test runs here.
    ''' </summary>
    <Column(Storage:="_szCloseReasonName", DbType:="VarChar(100) NOT NULL", CanBeNull:=False)> _
    Public Property szCloseReasonName() As String
        Get
            Return Me._szCloseReasonName
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szCloseReasonName, value) = False) Then
                Me.SendPropertyChanging()
                Me._szCloseReasonName = value
                Me.SendPropertyChanged("szCloseReasonName")
            End If
        End Set
    End Property

    <Column(Storage:="_iSequence", DbType:="SmallInt NOT NULL")> _
    Public Property iSequence() As Short
        Get
            Return Me._iSequence
        End Get
        Set(ByVal value As Short)
            If (Me._iSequence <> value) Then
                Me.SendPropertyChanging()
                Me._iSequence = value
                Me.SendPropertyChanged("iSequence")
            End If
        End Set
    End Property

    <Column(Storage:="_dtLastSyncDate", DbType:="DateTime")> _
    Public Property dtLastSyncDate() As Nullable(Of DateTime)
        Get
            Return Me._dtLastSyncDate
        End Get
        Set(ByVal value As Nullable(Of DateTime))
            ' Nullable Equals treats two empty values as equal and otherwise compares the DateTime
            ' values, which ignore Kind. For example, 10:00 as Utc and 10:00 as Local are equal,
            ' so switching only the Kind raises no event and is not recorded.
            If (Me._dtLastSyncDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtLastSyncDate = value
                Me.SendPropertyChanged("dtLastSyncDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' String.Equals treats two Nothing values as equal, so clearing a stamp that is already
    ''' Nothing raises no events.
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
    Public Property dtInsertDate() As Nullable(Of DateTime)
        Get
            Return Me._dtInsertDate
        End Get
        Set(ByVal value As Nullable(Of DateTime))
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
    Public Property dtLastUpdateDate() As Nullable(Of DateTime)
        Get
            Return Me._dtLastUpdateDate
        End Get
        Set(ByVal value As Nullable(Of DateTime))
            If (Me._dtLastUpdateDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtLastUpdateDate = value
                Me.SendPropertyChanged("dtLastUpdateDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Mapped as an ordinary nullable SmallInt with no IsVersion or UpdateCheck setting given;
    ''' nothing in this class sets or increments it.
    ''' </summary>
    <Column(Storage:="_iConcurrencyID", DbType:="SmallInt")> _
    Public Property iConcurrencyID() As Nullable(Of Short)
        Get
            Return Me._iConcurrencyID
        End Get
        Set(ByVal value As Nullable(Of Short))
            ' Nothing and 0 are different here: changing Nothing to 0 raises both events, while 0
            ' to 0 raises none.
            If (Me._iConcurrencyID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._iConcurrencyID = value
                Me.SendPropertyChanged("iConcurrencyID")
            End If
        End Set
    End Property

#End Region

#Region "Event Handlers"
    ' A delegate used to hook up change notifications.
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Shared by all instances; every PropertyChanging carries this same object, whatever property
    ''' is about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' Overridable so a subclass can add work to every change notification; an override that skips
    ''' the base call stops the events for all nine properties.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing)) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        ' Handlers run synchronously after the new value is stored, so they read the updated
        ' property.
        If ((Not (Me.PropertyChangedEvent) Is Nothing)) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
#End Region
End Class
