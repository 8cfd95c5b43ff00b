' Maps rows of dbo.tblValidCloseReason for LINQ to SQL: a key, a name, a sequence and six nullable
' audit and sync columns. The Column attributes point LINQ to SQL at the private fields, so
' materialized rows fill the fields directly and raise no events. Only assignments through the
' properties run the compare, PropertyChanging, store, PropertyChanged sequence. That sequence
' lets a tracking DataContext copy the original values on the first edit and send an UPDATE for
' the columns that changed.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Table(Name:="dbo.tblValidCloseReason")> _
Public Class tblValidCloseReason_All
    Implements System.ComponentModel.INotifyPropertyChanging, _
               System.ComponentModel.INotifyPropertyChanged

#Region " Private Fields "
    ''' <summary>
    ''' Identifies the row for LINQ to SQL's updates, deletes and identity cache. LINQ to SQL does
    ''' not accept a new value for it on an object it already tracks.
    ''' </summary>
    Private _lCloseReasonID As Integer
    Private _szCloseReasonName As String
    Private _iSequence As Short
    Private _dtLastSyncDate As Nullable(Of DateTime)
    Private _szInsertID As String
    Private _dtInsertDate As Nullable(Of DateTime)
    Private _szLastUpdateID As String
    Private _dtLastUpdateDate As Nullable(Of DateTime)
    Private _iConcurrencyID As Nullable(Of Short)
#End Region


#Region " Construction / Destruction "
    ''' <summary>
    ''' A parameterless constructor is what LINQ to SQL calls when building objects from query
    ''' results; every field starts at 0 or Nothing.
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
            ' Compared with <> before anything is raised, so assigning the current value leaves
            ' the object unmarked.
            If Me._lCloseReasonID <> value Then
                Me.SendPropertyChanging()
                Me._lCloseReasonID = value
                ' Raised after the write, so handlers that read lCloseReasonID see the new value.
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
            ' Ordinal, case-sensitive comparison that treats Nothing as equal only to Nothing: "A"
            ' over "a" raises both events, and so does "" over Nothing.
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
            ' Two empty Nullable values compare equal, so clearing an already empty date raises
            ' nothing; an empty value against any date counts as a change.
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
    ''' Not marked IsVersion, so LINQ to SQL treats it like any other column. It is neither
    ''' generated nor incremented here, but its original value takes part in the default update
    ''' check.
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
    ''' Shared by all objects of this class, so no args are allocated per change. The empty name
    ''' leaves handlers unaware of which property is changing.
    ''' </summary>
    Shared emptyChangingEventArgs As New _
        System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the delegate field that VB generates for the event; the check
        ' skips the raise when nothing is attached.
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
        ' Avoids allocating a PropertyChangedEventArgs for each assignment when nothing listens.
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, _
                        New System.ComponentModel. _
                            PropertyChangedEventArgs(propertyName))
        End If
    End Sub
#End Region


End Class
