' Maps the lot disposition status table onto two LINQ to SQL entity classes, both pointed at
' dbo.tblValidLotDispositionStatus. The wide class carries ten mapped columns, and the narrow one
' carries only the ID, name and sequence, so a query can fetch just those three. In both classes,
' loaded values go straight into the Storage fields without events. Every setter compares, raises
' PropertyChanging, writes the field, and raises PropertyChanged with its own name, in that order.
Imports System.ComponentModel
Imports System.Data.Linq.Mapping

''' <summary>
''' Maps every column declared below; it shares its table with the narrower class at the end of this
''' file, so both can read the same rows.
''' </summary>
<Table(Name:="dbo.tblValidLotDispositionStatus")> _
Public Class tblValidLotDispositionStatus_All
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' Storage target for the key column; the mapping fills it directly on load, so no change
    ''' events fire then.
    ''' </summary>
    Private _lLotStatusID As Integer

    Private _szLotStatusName As String

    ''' <summary>
    ''' Char(3) is a fixed-length column, so the database pads shorter values with spaces, and a
    ''' value read back as "AB " does not equal "AB" in the setter comparison.
    ''' </summary>
    Private _sLotAbbreviation As String

    Private _iSequence As Short

    Private _dtLastSyncDate As System.Nullable(Of Date)

    Private _szInsertID As String

    Private _dtInsertDate As System.Nullable(Of Date)

    Private _szLastUpdateID As String

    Private _dtLastUpdateDate As System.Nullable(Of Date)

    Private _iConcurrencyID As System.Nullable(Of Short)

    ''' <summary>
    ''' Shared across all instances of this class and reused for every PropertyChanging raise, so
    ''' that event never names the property.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Public Sub New()
        MyBase.New()

    End Sub

    ''' <summary>
    ''' Primary key of the row; the narrow class below maps the same key column, so instances of
    ''' both classes identify the same row by this ID.
    ''' </summary>
    <Column(Storage:="_lLotStatusID", DbType:="Int NOT NULL", IsPrimaryKey:=True)> _
    Public Property lLotStatusID() As Integer
        Get
            Return Me._lLotStatusID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lLotStatusID = value) = False) Then
                Me.SendPropertyChanging()
                Me._lLotStatusID = value
                Me.SendPropertyChanged("lLotStatusID")
            End If
        End Set
    End Property

    <Column(Storage:="_szLotStatusName", DbType:="VarChar(50) NOT NULL", CanBeNull:=False)> _
    Public Property szLotStatusName() As String
        Get
            Return Me._szLotStatusName
        End Get
        Set(ByVal value As String)
            ' String.Equals with two arguments handles Nothing on either side, so the comparison
            ' never throws; it is case-sensitive, so an edit that changes only casing counts as a
            ' change.
            If String.Equals(Me._szLotStatusName, value) = False Then
                Me.SendPropertyChanging()
                Me._szLotStatusName = value
                Me.SendPropertyChanged("szLotStatusName")
            End If
        End Set
    End Property

    <Column(Storage:="_sLotAbbreviation", DbType:="Char(3)")> _
    Public Property sLotAbbreviation() As String
        Get
            Return Me._sLotAbbreviation
        End Get
        Set(ByVal value As String)
            ' Example: a stored "ABC" and a new "ABC" are equal, so nothing is raised; a new
            ' Nothing over "ABC" differs, so both events fire.
            If String.Equals(Me._sLotAbbreviation, value) = False Then
                Me.SendPropertyChanging()
                Me._sLotAbbreviation = value
                Me.SendPropertyChanged("sLotAbbreviation")
            End If
        End Set
    End Property

    <Column(Storage:="_iSequence", DbType:="SmallInt NOT NULL")> _
    Public Property iSequence() As Short
        Get
            Return Me._iSequence
        End Get
        Set(ByVal value As Short)
            If ((Me._iSequence = value) = False) Then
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
            ' Nullable(Of Date).Equals compares the full date and time, so a value that differs
            ' only by one second still raises both events.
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
            If String.Equals(Me._szInsertID, value) = False Then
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
            If String.Equals(Me._szLastUpdateID, value) = False Then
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
    ''' Nullable SmallInt; HasValue is False when the database column is null.
    ''' </summary>
    <Column(Storage:="_iConcurrencyID", DbType:="SmallInt")> _
    Public Property iConcurrencyID() As System.Nullable(Of Short)
        Get
            Return Me._iConcurrencyID
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            ' Two empty values compare equal here, so clearing a value that is already empty
            ' raises nothing.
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
    ''' Raises PropertyChanging with the shared empty-name args; setters call it before writing so
    ''' that listeners can capture the old state.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Creates new args on each call to carry the name of the changed property.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

''' <summary>
''' Narrow mapping of the same table with only three columns; queries through this class return just
''' these columns, and saving changes through it can touch only them.
''' </summary>
<Table(Name:="dbo.tblValidLotDispositionStatus")> _
Public Class tblValidLotDispositionStatus_List
    Implements INotifyPropertyChanging, INotifyPropertyChanged
    ''' <summary>
    ''' Same key column as the wide class; the mapping fills these three fields directly on load.
    ''' </summary>
    Private _lLotStatusID As Integer

    Private _szLotStatusName As String

    Private _iSequence As Short

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Public Sub New()
        MyBase.New()
    End Sub

    <Column(Storage:="_lLotStatusID", DbType:="Int NOT NULL", IsPrimaryKey:=True)> _
    Public Property lLotStatusID() As Integer
        Get
            Return Me._lLotStatusID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lLotStatusID = value) = False) Then
                Me.SendPropertyChanging()
                Me._lLotStatusID = value
                Me.SendPropertyChanged("lLotStatusID")
            End If
        End Set
    End Property

    <Column(Storage:="_szLotStatusName", DbType:="VarChar(50) NOT NULL", CanBeNull:=False)> _
    Public Property szLotStatusName() As String
        Get
            Return Me._szLotStatusName
        End Get
        Set(ByVal value As String)
            If String.Equals(Me._szLotStatusName, value) = False Then
                Me.SendPropertyChanging()
                Me._szLotStatusName = value
                Me.SendPropertyChanged("szLotStatusName")
            End If
        End Set
    End Property

    <Column(Storage:="_iSequence", DbType:="SmallInt NOT NULL")> _
    Public Property iSequence() As Short
        Get
            Return Me._iSequence
        End Get
        Set(ByVal value As Short)
            ' Setting iSequence to its current value, e.g. 2 over 2, leaves the object untouched
            ' and raises no events.
            If ((Me._iSequence = value) = False) Then
                Me.SendPropertyChanging()
                Me._iSequence = value
                Me.SendPropertyChanged("iSequence")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Checks the hidden event field that Visual Basic generates, so the event is raised only when
    ''' a handler is attached.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' The same name-carrying notification as in the wide class, raised after the field is written.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
