' Two LINQ to SQL entity classes map rows of dbo.tblValidBodyType. tblValidBodyType_All carries
' every column, including the audit, sync and concurrency columns, and tblValidBodyType_ListBox
' carries only the key, name and sequence. When a DataContext loads rows, LINQ to SQL writes
' straight into the private field named by each Column Storage, so loading raises no events. After
' that, every public setter follows one order: compare, raise PropertyChanging, store, raise
' PropertyChanged. This order lets the context's change tracker record original values before the
' first edit and later build the UPDATE from them.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

<Table(Name:="dbo.tblValidBodyType")> _
Public Class tblValidBodyType_All
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' One shared args object with an empty property name serves every PropertyChanging raise in
    ''' this class. A handler therefore learns only that some column is about to change, not which
    ''' one, and no per-instance state lives in it.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' Primary key with no IsDbGenerated flag, so the database does not supply it: an insert sends
    ''' whatever value the code set here, which is 0 for a freshly constructed object.
    ''' </summary>
    Private _lBodyTypeID As Integer

    Private _szBodyTypeName As String

    ''' <summary>
    ''' Sort position mapped to SmallInt, so it is limited to the Short range of -32768 to 32767.
    ''' </summary>
    Private _iSequence As Short

    ''' <summary>
    ''' Nullable dates: Nothing here is stored as NULL in these DateTime columns, and NULL read from
    ''' the database comes back as Nothing.
    ''' </summary>
    Private _dtLastSyncDate As System.Nullable(Of Date)

    Private _szInsertID As String

    Private _dtInsertDate As System.Nullable(Of Date)

    Private _szLastUpdateID As String

    Private _dtLastUpdateDate As System.Nullable(Of Date)

    ''' <summary>
    ''' Nullable SmallInt with no IsVersion or UpdateCheck setting, so LINQ to SQL treats it like
    ''' any other column. Under the default UpdateCheck.Always, its original value joins the WHERE
    ''' of an update along with every other mapped column.
    ''' </summary>
    Private _iConcurrencyID As System.Nullable(Of Short)

    Public Sub New()
        MyBase.New()
    End Sub

    <Column(Storage:="_lBodyTypeID", DbType:="Int NOT NULL", IsPrimaryKey:=True)> _
    Public Property lBodyTypeID() As Integer
        Get
            Return Me._lBodyTypeID
        End Get
        Set(ByVal value As Integer)
            ' Value compare: assigning 5 when 5 is stored skips both events, so the tracker sees
            ' no edit and the object is not marked modified.
            If ((Me._lBodyTypeID = value) _
            = False) Then
                Me.SendPropertyChanging()
                Me._lBodyTypeID = value
                Me.SendPropertyChanged("lBodyTypeID")
            End If
        End Set
    End Property

    <Column(Storage:="_szBodyTypeName", DbType:="VarChar(50) NOT NULL", CanBeNull:=False)> _
    Public Property szBodyTypeName() As String
        Get
            Return Me._szBodyTypeName
        End Get
        Set(ByVal value As String)
            ' Shared String.Equals is ordinal and accepts Nothing. Nothing over Nothing counts as
            ' equal and raises nothing, while Nothing over "" counts as a change. The mapping
            ' declares the column NOT NULL, so it needs a value before an insert or update.
            If (String.Equals(Me._szBodyTypeName, value) = False) Then
                Me.SendPropertyChanging()
                Me._szBodyTypeName = value
                Me.SendPropertyChanged("szBodyTypeName")
            End If
        End Set
    End Property

    <Column(Storage:="_iSequence", DbType:="SmallInt NOT NULL")> _
    Public Property iSequence() As Short
        Get
            Return Me._iSequence
        End Get
        Set(ByVal value As Short)
            If ((Me._iSequence = value) _
            = False) Then
                Me.SendPropertyChanging()
                Me._iSequence = value
                Me.SendPropertyChanged("iSequence")
            End If
        End Set
    End Property

    <Column(Storage:="_dtLastSyncDate", DbType:="DateTime")> _
    Public Property dtLastSyncDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastSyncDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            ' Nullable Equals treats two empty values as equal, and an empty value as different
            ' from any date. Setting Nothing over a stored date therefore raises both events, and
            ' setting Nothing over Nothing raises neither.
            If (Me._dtLastSyncDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtLastSyncDate = value
                Me.SendPropertyChanged("dtLastSyncDate")
            End If
        End Set
    End Property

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
    ''' No IsVersion flag here, so nothing in this class increments this value; it changes only when
    ''' code assigns it.
    ''' </summary>
    <Column(Storage:="_iConcurrencyID", DbType:="SmallInt")> _
    Public Property iConcurrencyID() As System.Nullable(Of Short)
        Get
            Return Me._iConcurrencyID
        End Get
        Set(ByVal value As System.Nullable(Of Short))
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
    ''' Overridable, so a subclass can hook every property edit in one place. The event is raised
    ''' only when a handler is attached; with none, the setter just stores the value.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Unlike the changing event, this builds fresh args on each call, carrying the property name
    ''' passed by the setter.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

''' <summary>
''' Maps the same table as tblValidBodyType_All but only three of its columns, so queries through
''' this type select just these. An update from it can change only these columns, and the audit
''' columns keep whatever the database already holds.
''' </summary>
<Table(Name:="dbo.tblValidBodyType")> _
Public Class tblValidBodyType_ListBox
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _lBodyTypeID As Integer

    Private _szBodyTypeName As String

    Private _iSequence As Short

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Same key column as the _All class. LINQ to SQL keeps identity caches per entity type, so one
    ''' row loaded as both types yields two separate objects whose edits are tracked apart.
    ''' </summary>
    <Column(Storage:="_lBodyTypeID", DbType:="Int NOT NULL", IsPrimaryKey:=True)> _
    Public Property lBodyTypeID() As Integer
        Get
            Return Me._lBodyTypeID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lBodyTypeID = value) _
            = False) Then
                Me.SendPropertyChanging()
                Me._lBodyTypeID = value
                Me.SendPropertyChanged("lBodyTypeID")
            End If
        End Set
    End Property

    <Column(Storage:="_szBodyTypeName", DbType:="VarChar(50) NOT NULL", CanBeNull:=False)> _
    Public Property szBodyTypeName() As String
        Get
            Return Me._szBodyTypeName
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szBodyTypeName, value) = False) Then
                Me.SendPropertyChanging()
                Me._szBodyTypeName = value
                Me.SendPropertyChanged("szBodyTypeName")
            End If
        End Set
    End Property

    <Column(Storage:="_iSequence", DbType:="SmallInt NOT NULL")> _
    Public Property iSequence() As Short
        Get
            Return Me._iSequence
        End Get
        Set(ByVal value As Short)
            ' Short compare: reassigning the stored sequence number raises no events.
            If ((Me._iSequence = value) _
            = False) Then
                Me.SendPropertyChanging()
                Me._iSequence = value
                Me.SendPropertyChanged("iSequence")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' The name passed in must match the public property name so that bound listeners refresh the
    ''' right field.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
