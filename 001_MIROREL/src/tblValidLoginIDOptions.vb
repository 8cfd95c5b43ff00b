' Maps dbo.tblValidLoginIDOptions to LINQ to SQL twice. The first is a five-column entity holding
' the key, option text, pattern text, sequence and required flag. The second is an eleven-column
' entity that adds sync, insert, update and concurrency columns, and either type can be queried
' through any DataContext's GetTable(Of T). Every setter compares before writing, then raises
' PropertyChanging, stores the value and raises PropertyChanged with the property name. A tracking
' context therefore sees the old value before the change, and unchanged assignments leave the
' object unmodified.
Imports System.Data.Linq.Mapping
Imports System.Data.Linq
Imports System.ComponentModel

''' <summary>
''' The narrow entity leaves out six columns that the full entity maps, so queries through it select
''' only these five columns.
''' </summary>
<Table(Name:="dbo.tblValidLoginIDOptions")>
Public Class tblValidLoginIDOption_List
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' Every setter in this class raises PropertyChanging with this one shared argument, so its
    ''' empty property name tells a handler nothing about which property is changing.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _lLoginOptionID As Integer

    Private _szLoginOption As String

    Private _szRegex As String

    Private _iSequence As Short

    Private _bytRequired As Boolean

    ''' <summary>
    ''' As the primary key, this value identifies the row that an update or delete through this
    ''' object targets; it is inserted as assigned and defaults to zero.
    ''' </summary>
    <Column(Storage:="_lLoginOptionID", DbType:="Int NOT NULL", IsPrimaryKey:=True)>
    Public Property lLoginOptionID() As Integer
        Get
            Return Me._lLoginOptionID
        End Get
        Set(ByVal value As Integer)
            ' Here the test is written with <>, which behaves exactly like the = False form used
            ' in the full entity.
            If (Me._lLoginOptionID <> value) Then
                Me.SendPropertyChanging()
                Me._lLoginOptionID = value
                Me.SendPropertyChanged("lLoginOptionID")
            End If
        End Set
    End Property

    <Column(Storage:="_szLoginOption", DbType:="VarChar(80) NOT NULL", CanBeNull:=False)>
    Public Property szLoginOption() As String
        Get
            Return Me._szLoginOption
        End Get
        Set(ByVal value As String)
            If String.Equals(Me._szLoginOption, value) = False Then
                Me.SendPropertyChanging()
                Me._szLoginOption = value
                Me.SendPropertyChanged("szLoginOption")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The pattern text may be Nothing and holds up to 100 characters; this class only stores it
    ''' and never evaluates it.
    ''' </summary>
    <Column(Storage:="_szRegex", DbType:="VarChar(100)")>
    Public Property szRegex() As String
        Get
            Return Me._szRegex
        End Get
        Set(ByVal value As String)
            ' String.Equals is case-sensitive and ordinal, so changing only the letter case of the
            ' pattern still raises both events.
            If String.Equals(Me._szRegex, value) = False Then
                Me.SendPropertyChanging()
                Me._szRegex = value
                Me.SendPropertyChanged("szRegex")
            End If
        End Set
    End Property

    <Column(Storage:="_iSequence", DbType:="SmallInt NOT NULL")>
    Public Property iSequence() As Short
        Get
            Return Me._iSequence
        End Get
        Set(ByVal value As Short)
            ' SmallInt maps to Short, which limits the sequence to -32768 through 32767.
            If (Me._iSequence <> value) Then
                Me.SendPropertyChanging()
                Me._iSequence = value
                Me.SendPropertyChanged("iSequence")
            End If
        End Set
    End Property

    ''' <summary>
    ''' A SQL Bit NOT NULL column maps to Boolean, so no null state can be represented here; a new
    ''' object starts as False.
    ''' </summary>
    <Column(Storage:="_bytRequired", DbType:="Bit NOT NULL")>
    Public Property bytRequired() As Boolean
        Get
            Return Me._bytRequired
        End Get
        Set(ByVal value As Boolean)
            If (Me._bytRequired <> value) Then
                Me.SendPropertyChanging()
                Me._bytRequired = value
                Me.SendPropertyChanged("bytRequired")
            End If
        End Set
    End Property

#Region "INotifyPropertyChanged Members"
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent Is Nothing)) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent Is Nothing)) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
#End Region

End Class

''' <summary>
''' Maps the same table with all eleven columns, so loading a row through this type fills the sync,
''' insert, update and concurrency fields that the narrow type omits.
''' </summary>
<Table(Name:="dbo.tblValidLoginIDOptions")>
Public Class tblValidLoginIDOption_All
    Implements INotifyPropertyChanging, INotifyPropertyChanged
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _lLoginOptionID As Integer

    Private _szLoginOption As String

    Private _szRegex As String

    Private _bytRequired As Boolean

    Private _iSequence As Short

    Private _dtLastSyncDate As Nullable(Of System.DateTime)

    Private _szInsertID As String

    Private _dtInsertDate As Nullable(Of System.DateTime)

    Private _szLastUpdateID As String

    Private _dtLastUpdateDate As Nullable(Of System.DateTime)

    ''' <summary>
    ''' Unlike the string concurrency field in the provider-name entity, this one is a nullable
    ''' Short matched to a nullable SmallInt column.
    ''' </summary>
    Private _iConcurrencyID As Nullable(Of Short)

    <Column(Storage:="_lLoginOptionID", DbType:="Int NOT NULL", IsPrimaryKey:=True)>
    Public Property lLoginOptionID() As Integer
        Get
            Return Me._lLoginOptionID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lLoginOptionID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._lLoginOptionID = value
                Me.SendPropertyChanged("lLoginOptionID")
            End If
        End Set
    End Property

    <Column(Storage:="_szLoginOption", DbType:="VarChar(80) NOT NULL", CanBeNull:=False)>
    Public Property szLoginOption() As String
        Get
            Return Me._szLoginOption
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szLoginOption, value) = False) Then
                Me.SendPropertyChanging()
                Me._szLoginOption = value
                Me.SendPropertyChanged("szLoginOption")
            End If
        End Set
    End Property

    <Column(Storage:="_szRegex", DbType:="VarChar(100)")>
    Public Property szRegex() As String
        Get
            Return Me._szRegex
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szRegex, value) = False) Then
                Me.SendPropertyChanging()
                Me._szRegex = value
                Me.SendPropertyChanged("szRegex")
            End If
        End Set
    End Property

    <Column(Storage:="_bytRequired", DbType:="Bit NOT NULL")>
    Public Property bytRequired() As Boolean
        Get
            Return Me._bytRequired
        End Get
        Set(ByVal value As Boolean)
            ' For a Boolean, the guard means toggling raises events, but assigning True to a field
            ' that is already True raises nothing.
            If ((Me._bytRequired = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._bytRequired = value
                Me.SendPropertyChanged("bytRequired")
            End If
        End Set
    End Property

    <Column(Storage:="_iSequence", DbType:="SmallInt NOT NULL")>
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

    ''' <summary>
    ''' Nothing in this class sets this date; it holds only what the database returns or what the
    ''' caller assigns.
    ''' </summary>
    <Column(Storage:="_dtLastSyncDate", DbType:="DateTime")>
    Public Property dtLastSyncDate() As Nullable(Of System.DateTime)
        Get
            Return Me._dtLastSyncDate
        End Get
        Set(ByVal value As Nullable(Of System.DateTime))
            ' Nullable(Of DateTime).Equals compares full tick values, so two times that differ by
            ' one tick count as a change, even though a SQL DateTime column keeps coarser
            ' precision.
            If (Me._dtLastSyncDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtLastSyncDate = value
                Me.SendPropertyChanged("dtLastSyncDate")
            End If
        End Set
    End Property

    <Column(Storage:="_szInsertID", DbType:="VarChar(50)")>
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

    <Column(Storage:="_dtInsertDate", DbType:="DateTime")>
    Public Property dtInsertDate() As Nullable(Of System.DateTime)
        Get
            Return Me._dtInsertDate
        End Get
        Set(ByVal value As Nullable(Of System.DateTime))
            If (Me._dtInsertDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtInsertDate = value
                Me.SendPropertyChanged("dtInsertDate")
            End If
        End Set
    End Property

    <Column(Storage:="_szLastUpdateID", DbType:="VarChar(50)")>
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

    <Column(Storage:="_dtLastUpdateDate", DbType:="DateTime")>
    Public Property dtLastUpdateDate() As Nullable(Of System.DateTime)
        Get
            Return Me._dtLastUpdateDate
        End Get
        Set(ByVal value As Nullable(Of System.DateTime))
            If (Me._dtLastUpdateDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtLastUpdateDate = value
                Me.SendPropertyChanged("dtLastUpdateDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' No column here is marked IsVersion, so this is an ordinary column: LINQ to SQL does not
    ''' update it on its own, and by default every mapped column takes part in the update conflict
    ''' check.
    ''' </summary>
    <Column(Storage:="_iConcurrencyID", DbType:="SmallInt")>
    Public Property iConcurrencyID() As Nullable(Of Short)
        Get
            Return Me._iConcurrencyID
        End Get
        Set(ByVal value As Nullable(Of Short))
            ' Two empty values compare equal, so assigning Nothing to an already empty field
            ' raises nothing, while assigning 3 to an empty field raises both events.
            If (Me._iConcurrencyID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._iConcurrencyID = value
                Me.SendPropertyChanged("iConcurrencyID")
            End If
        End Set
    End Property

#Region "INotifyPropertyChanged Members"
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        ' Checking the hidden event field first skips RaiseEvent when no handler, such as a change
        ' tracker, is attached.
        If (Not (Me.PropertyChangingEvent Is Nothing)) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent Is Nothing)) Then
            ' A new PropertyChangedEventArgs carries the exact name passed by the setter, so
            ' renaming a property without updating its string would report the old name.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
#End Region
End Class
