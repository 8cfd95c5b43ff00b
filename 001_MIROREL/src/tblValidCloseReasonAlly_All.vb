' Maps rows of dbo.tblValidCloseReasonAlly for LINQ to SQL and has the same columns as
' tblValidCloseReason_All. When a query builds an object, LINQ to SQL writes each column straight
' into the private field named by the Column attribute's Storage, so loading raises no events.
' Code that assigns a property goes through a setter that compares the old and new values, then
' raises PropertyChanging, stores the value and raises PropertyChanged with the property's name. A
' tracking DataContext listens to PropertyChanging to copy the original values before the first
' edit, and it later builds the UPDATE from that copy.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Table(Name:="dbo.tblValidCloseReasonAlly")> _
Public Class tblValidCloseReasonAlly_All
    Implements System.ComponentModel.INotifyPropertyChanging, _
               System.ComponentModel.INotifyPropertyChanged


#Region " Private Fields "
    ''' <summary>
    ''' Primary key. LINQ to SQL identifies the row by it in UPDATE and DELETE statements and in its
    ''' identity cache, and it rejects a change to the key on an object it already tracks.
    ''' </summary>
    Private _lCloseReasonID As Integer
    Private _szCloseReasonName As String
    Private _iSequence As Short
    ''' <summary>
    ''' Every column from here down is nullable in both its field type and its DbType, so a new
    ''' object that never sets them saves NULL for each.
    ''' </summary>
    Private _dtLastSyncDate As Nullable(Of DateTime)
    Private _szInsertID As String
    Private _dtInsertDate As Nullable(Of DateTime)
    Private _szLastUpdateID As String
    Private _dtLastUpdateDate As Nullable(Of DateTime)
    Private _iConcurrencyID As Nullable(Of Short)
#End Region


#Region " Construction / Destruction "
    ''' <summary>
    ''' LINQ to SQL needs this parameterless constructor to create objects from query results; every
    ''' field starts at 0 or Nothing.
    ''' </summary>
    Public Sub New()
    End Sub
#End Region


#Region " Public Properties "
    <Column(Storage:="_lCloseReasonID",
            DbType:="Int NOT NULL",
            IsPrimaryKey:=True)> _
    Public Property lCloseReasonID() As Integer
        Get
            Return Me._lCloseReasonID
        End Get
        Set(value As Integer)
            ' Assigning the current value stays silent: setting 7 over 7 raises neither event, so
            ' this assignment does not mark the object as modified.
            If Me._lCloseReasonID <> value Then
                ' Raised before the field is written, so handlers still read the old value.
                Me.SendPropertyChanging()
                Me._lCloseReasonID = value
                Me.SendPropertyChanged("lCloseReasonID")
            End If
        End Set
    End Property

    <Column(Storage:="_szCloseReasonName",
            DbType:="VarChar(100) NOT NULL",
            CanBeNull:=False)> _
    Public Property szCloseReasonName() As String
        Get
            Return Me._szCloseReasonName
        End Get
        Set(value As String)
            ' String.Equals is ordinal and case-sensitive and counts two Nothing values as equal:
            ' "Open" over "open" is a change, Nothing over Nothing is not, and "" over Nothing is.
            If Not String.Equals(Me._szCloseReasonName, value) Then
                Me.SendPropertyChanging()
                Me._szCloseReasonName = value
                Me.SendPropertyChanged("szCloseReasonName")
            End If
        End Set
    End Property

    <Column(Storage:="_iSequence",
            DbType:="SmallInt NOT NULL")> _
    Public Property iSequence() As Short
        Get
            Return Me._iSequence
        End Get
        Set(value As Short)
            If Me._iSequence <> value Then
                Me.SendPropertyChanging()
                Me._iSequence = value
                Me.SendPropertyChanged("iSequence")
            End If
        End Set
    End Property

    <Column(Storage:="_dtLastSyncDate",
            DbType:="DateTime")> _
    Public Property dtLastSyncDate() As Nullable(Of DateTime)
        Get
            Return Me._dtLastSyncDate
        End Get
        Set(value As Nullable(Of DateTime))
            ' Nullable.Equals treats two empty values as equal and an empty value as unequal to
            ' any date, so Nothing over Nothing is silent while a date over Nothing raises both
            ' events.
            If Not Me._dtLastSyncDate.Equals(value) Then
                Me.SendPropertyChanging()
                Me._dtLastSyncDate = value
                Me.SendPropertyChanged("dtLastSyncDate")
            End If
        End Set
    End Property

    <Column(Storage:="_szInsertID",
            DbType:="VarChar(50)")> _
    Public Property szInsertID() As String
        Get
            Return Me._szInsertID
        End Get
        Set(value As String)
            If Not String.Equals(Me._szInsertID, value) Then
                Me.SendPropertyChanging()
                Me._szInsertID = value
                Me.SendPropertyChanged("szInsertID")
            End If
        End Set
    End Property

    <Column(Storage:="_dtInsertDate",
            DbType:="DateTime")> _
    Public Property dtInsertDate() As Nullable(Of DateTime)
        Get
            Return Me._dtInsertDate
        End Get
        Set(value As Nullable(Of DateTime))
            If Not Me._dtInsertDate.Equals(value) Then
                Me.SendPropertyChanging()
                Me._dtInsertDate = value
                Me.SendPropertyChanged("dtInsertDate")
            End If
        End Set
    End Property

    <Column(Storage:="_szLastUpdateID",
            DbType:="VarChar(50)")> _
    Public Property szLastUpdateID() As String
        Get
            Return Me._szLastUpdateID
        End Get
        Set(value As String)
            If Not String.Equals(Me._szLastUpdateID, value) Then
                Me.SendPropertyChanging()
                Me._szLastUpdateID = value
                Me.SendPropertyChanged("szLastUpdateID")
            End If
        End Set
    End Property

    <Column(Storage:="_dtLastUpdateDate",
            DbType:="DateTime")> _
    Public Property dtLastUpdateDate() As Nullable(Of DateTime)
        Get
            Return Me._dtLastUpdateDate
        End Get
        Set(value As Nullable(Of DateTime))
            If Not Me._dtLastUpdateDate.Equals(value) Then
                Me.SendPropertyChanging()
                Me._dtLastUpdateDate = value
                Me.SendPropertyChanged("dtLastUpdateDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Mapped as an ordinary column without IsVersion, so nothing in this mapping generates or
    ''' increments it. With no UpdateCheck set, LINQ to SQL's default compares the original value of
    ''' every mapped column in the WHERE clause of the UPDATE.
    ''' </summary>
    <Column(Storage:="_iConcurrencyID",
            DbType:="SmallInt")> _
    Public Property iConcurrencyID() As Nullable(Of Short)
        Get
            Return Me._iConcurrencyID
        End Get
        Set(value As Nullable(Of Short))
            If Not Me._iConcurrencyID.Equals(value) Then
                Me.SendPropertyChanging()
                Me._iConcurrencyID = value
                Me.SendPropertyChanged("iConcurrencyID")
            End If
        End Set
    End Property

#End Region


#Region " Implemantation of INotifyPropertyChanging "
    Public Event PropertyChanging As _
        System.ComponentModel.PropertyChangingEventHandler _
        Implements _
        System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    ''' <summary>
    ''' One instance is shared by every object of this class. Its empty property name tells handlers
    ''' that the object is about to change, but not which property.
    ''' </summary>
    Shared emptyChangingEventArgs As New _
        System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
#End Region


#Region " Implementation of INotifyPropertyChanged "
    Public Event PropertyChanged As _
        System.ComponentModel.PropertyChangedEventHandler _
        Implements _
        System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanged( _
        ByVal propertyName As String)
        ' PropertyChangedEvent is the delegate field that VB generates behind the event, and it
        ' stays Nothing until a handler is added. Testing it first skips allocating event args
        ' that no one would receive.
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, _
                        New System.ComponentModel. _
                            PropertyChangedEventArgs(propertyName))
        End If
    End Sub
#End Region


End Class
