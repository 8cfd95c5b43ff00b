' Maps rows of dbo.tblValidCloseReasonSelrozo for LINQ to SQL with ten columns: key, code, name,
' sequence and six audit or sync fields. Query results are written straight into the private
' fields named by each Column's Storage and raise nothing. Code that assigns a property triggers
' PropertyChanging, then the write, then PropertyChanged carrying the property's name, and only
' when the value really differs. A DataContext that tracks the object uses PropertyChanging to
' save the original values, which its default update check then compares against the row.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

''' <summary>
''' Maps one row of dbo.tblValidCloseReasonSelrozo. Unlike the general table, its key is
''' lCloseReasonSelrozoID and it carries an optional reason code.
''' </summary>
<Table(Name:="dbo.tblValidCloseReasonSelrozo")> _
Public Class tblValidCloseReasonSelrozo_All
    Implements System.ComponentModel.INotifyPropertyChanging, _
               System.ComponentModel.INotifyPropertyChanged


#Region " Private Fields "
    ''' <summary>
    ''' Primary key. Once the DataContext tracks the object, LINQ to SQL refuses a change to it, so
    ''' a different key means a different object.
    ''' </summary>
    Private _lCloseReasonSelrozoID As Integer
    ''' <summary>
    ''' Nullable VarChar(50) with no CanBeNull flag, so Nothing is saved as NULL.
    ''' </summary>
    Private _szCloseReasonCode As String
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
    Public Sub New()
    End Sub
#End Region


#Region " Public Properties "
    <Column(Storage:="_lCloseReasonSelrozoID",
            DbType:="Int NOT NULL",
            IsPrimaryKey:=True)> _
    Public Property lCloseReasonSelrozoID() As Integer
        Get
            Return Me._lCloseReasonSelrozoID
        End Get
        Set(value As Integer)
            If Me._lCloseReasonSelrozoID <> value Then
                Me.SendPropertyChanging()
                Me._lCloseReasonSelrozoID = value
                Me.SendPropertyChanged("lCloseReasonSelrozoID")
            End If
        End Set
    End Property

    <Column(Storage:="_szCloseReasonCode",
            DbType:="VarChar(50)")> _
    Public Property szCloseReasonCode() As String
        Get
            Return Me._szCloseReasonCode
        End Get
        Set(value As String)
            ' String.Equals does not treat Nothing and "" as equal. Changing the code from Nothing
            ' to "" raises both events and stores an empty string rather than NULL.
            If Not String.Equals(Me._szCloseReasonCode, value) Then
                Me.SendPropertyChanging()
                Me._szCloseReasonCode = value
                Me.SendPropertyChanged("szCloseReasonCode")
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
            ' The column is NOT NULL, but the setter lets Nothing through, which leaves that rule
            ' to the mapping and the database.
            If Not String.Equals(Me._szCloseReasonName, value) Then
                Me.SendPropertyChanging()
                Me._szCloseReasonName = value
                Me.SendPropertyChanged("szCloseReasonName")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Short matches SmallInt exactly, so any value this property holds fits the column (-32768 to
    ''' 32767).
    ''' </summary>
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

    ''' <summary>
    ''' SQL DateTime covers a narrower range than .NET DateTime, so DateTime.MinValue fails when
    ''' saved. Nothing is the way to store NULL.
    ''' </summary>
    <Column(Storage:="_dtLastSyncDate",
            DbType:="DateTime")> _
    Public Property dtLastSyncDate() As Nullable(Of DateTime)
        Get
            Return Me._dtLastSyncDate
        End Get
        Set(value As Nullable(Of DateTime))
            ' Nullable.Equals counts Nothing over Nothing as equal and raises nothing; a date over
            ' Nothing, or Nothing over a date, raises both events.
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
    ''' A plain nullable column without IsVersion, so this mapping never bumps it. LINQ to SQL's
    ''' default update check still compares its original value together with every other mapped
    ''' column.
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
    ''' Built once and reused by every object of this class. The empty name gives handlers no hint
    ''' about which property is about to change.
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

    ''' <summary>
    ''' Each setter passes a literal name, so renaming a property means updating that string, or
    ''' bound listeners refresh the wrong member.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged( _
        ByVal propertyName As String)
        ' PropertyChangedEvent is the delegate field that VB generates for the event. It stays
        ' Nothing until a handler is attached, and in that case no args are allocated.
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, _
                        New System.ComponentModel. _
                            PropertyChangedEventArgs(propertyName))
        End If
    End Sub
#End Region


End Class
