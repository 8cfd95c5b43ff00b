Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

''' <summary>
''' Reads and writes dbo.tblUsers.
''' </summary>
<Database(Name:="BrivaNo_Test")>
Public Class Users_DCDataContext
    Inherits DataContext

    ''' <summary>
    ''' One mapping source is shared by all three constructors and every instance, so the attribute
    ''' model for both entity classes below is built only once.
    ''' </summary>
    Private Shared mappingSource As MappingSource = New AttributeMappingSource

    Public Sub New()
        ' The connection string is read from the application setting BrivaNoConnectionString, so
        ' changing that setting retargets every context created with this constructor.
        MyBase.New(My.MySettings.Default.BrivaNoConnectionString, mappingSource)
    End Sub

    Public Sub New(ByVal connection As String)
        ' Use this constructor to point a context at a database other than the one in the
        ' settings.
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(ByVal connection As IDbConnection)
        ' Queries and SubmitChanges run over the given connection rather than one built from the
        ' settings.
        MyBase.New(connection, mappingSource)
    End Sub

    Public ReadOnly Property tblUsers_Alls() As Table(Of tblUsers_All)
        Get
            ' Queries through this property load every column that tblUsers_All maps, and the
            ' entities they return are tracked for updates.
            Return Me.GetTable(Of tblUsers_All)
        End Get
    End Property

    Public ReadOnly Property tblUsers_ListBoxes() As Table(Of tblUsers_ListBox)
        Get
            ' This maps the same dbo.tblUsers as tblUsers_Alls but with seven columns, so queries
            ' fetch only those. A row read through both properties becomes two separately tracked
            ' objects, and a change submitted through one is not seen by an already loaded copy of
            ' the other.
            Return Me.GetTable(Of tblUsers_ListBox)
        End Get
    End Property
End Class

''' <summary>
''' The columns of dbo.tblUsers that the login, password and user-maintenance code reads and writes.
''' lStatus is nullable because callers test it for Nothing.
''' </summary>
<Table(Name:="dbo.tblUsers")>
Public Class tblUsers_All
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' One shared, unnamed args object is raised for every change, since the change tracker only
    ''' needs to know that this entity is about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' When a row is read, LINQ to SQL fills these fields directly through the Storage names, so
    ''' setters and change events do not run on load.
    ''' </summary>
    Private _lUsersID As Integer

    Private _lOCID As Integer

    Private _lOLID As Integer

    Private _lCompanyID As System.Nullable(Of Integer)

    Private _lCompanyLocationID As System.Nullable(Of Integer)

    Private _lUserTypeID As Integer

    Private _szLoginID As String

    Private _sPassword As String

    Private _szFullName As String

    Private _szFirstName As String

    Private _szMiddleName As String

    Private _szLastName As String

    Private _szEmailAddress As String

    Private _szEncDOB As String

    Private _szEncLastFour As String

    Private _dtLastLoginDate As Date

    Private _dtPasswordDate As System.Nullable(Of Date)

    Private _iPasswordDuration As System.Nullable(Of Short)

    Private _bytPasswordNeverExpires As System.Nullable(Of Byte)

    Private _bytPasswordMustChangeAtLogin As System.Nullable(Of Byte)

    Private _bytUserDisabled As System.Nullable(Of Byte)

    Private _lStatus As System.Nullable(Of Integer)

    Private _dtLastSyncDate As System.Nullable(Of Date)

    Private _szLastUpdateID As String

    Private _dtLastUpdateDate As System.Nullable(Of Date)

    ''' <summary>
    ''' The key is not database-generated, so an insert sends the value held here, 0 on a new object
    ''' never set. The context refuses to submit a changed key for a row it already tracks.
    ''' </summary>
    <Column(Storage:="_lUsersID", DbType:="Int NOT NULL", IsPrimaryKey:=True)>
    Public Property lUsersID() As Integer
        Get
            Return Me._lUsersID
        End Get
        Set(value As Integer)
            ' An equal value returns without raising events, so the tracker never marks the member
            ' as changed; only a real change reaches the UPDATE.
            If ((Me._lUsersID = value) = False) Then
                Me.SendPropertyChanging()
                Me._lUsersID = value
                Me.SendPropertyChanged("lUsersID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This column is NOT NULL and non-nullable in the type, so a new object is inserted with 0
    ''' unless it is set first.
    ''' </summary>
    <Column(Storage:="_lOCID", DbType:="Int NOT NULL")>
    Public Property lOCID() As Integer
        Get
            Return Me._lOCID
        End Get
        Set(value As Integer)
            If ((Me._lOCID = value) = False) Then
                Me.SendPropertyChanging()
                Me._lOCID = value
                Me.SendPropertyChanged("lOCID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Like lOCID, a new object carries 0 here until it is assigned.
    ''' </summary>
    <Column(Storage:="_lOLID", DbType:="Int NOT NULL")>
    Public Property lOLID() As Integer
        Get
            Return Me._lOLID
        End Get
        Set(value As Integer)
            If ((Me._lOLID = value) = False) Then
                Me.SendPropertyChanging()
                Me._lOLID = value
                Me.SendPropertyChanged("lOLID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nothing is stored as NULL. In the setter's Equals check, Nothing and 0 differ, so moving
    ''' between them is recorded as a change.
    ''' </summary>
    <Column(Storage:="_lCompanyID", DbType:="Int")>
    Public Property lCompanyID() As System.Nullable(Of Integer)
        Get
            Return Me._lCompanyID
        End Get
        Set(value As System.Nullable(Of Integer))
            If (Me._lCompanyID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lCompanyID = value
                Me.SendPropertyChanged("lCompanyID")
            End If
        End Set
    End Property

    <Column(Storage:="_lCompanyLocationID", DbType:="Int")>
    Public Property lCompanyLocationID() As System.Nullable(Of Integer)
        Get
            Return Me._lCompanyLocationID
        End Get
        Set(value As System.Nullable(Of Integer))
            If (Me._lCompanyLocationID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lCompanyLocationID = value
                Me.SendPropertyChanged("lCompanyLocationID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' A required integer: a new object left unset is inserted with 0.
    ''' </summary>
    <Column(Storage:="_lUserTypeID", DbType:="Int NOT NULL")>
    Public Property lUserTypeID() As Integer
        Get
            Return Me._lUserTypeID
        End Get
        Set(value As Integer)
            If ((Me._lUserTypeID = value) = False) Then
                Me.SendPropertyChanging()
                Me._lUserTypeID = value
                Me.SendPropertyChanged("lUserTypeID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' CanBeNull:=False marks the column as refusing NULL, so a new object whose login ID is left
    ''' Nothing fails when changes are submitted.
    ''' </summary>
    <Column(Storage:="_szLoginID", DbType:="VarChar(50) NOT NULL", CanBeNull:=False)>
    Public Property szLoginID() As String
        Get
            Return Me._szLoginID
        End Get
        Set(value As String)
            ' The comparison is ordinal and case-sensitive, so a change of letter case alone is
            ' written even if the database collation treats both spellings as equal.
            If (String.Equals(Me._szLoginID, value) = False) Then
                Me.SendPropertyChanging()
                Me._szLoginID = value
                Me.SendPropertyChanged("szLoginID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Char(40) pads shorter values with trailing spaces. A value under 40 characters therefore
    ''' reads back longer than it was written and no longer matches the original under String.Equals
    ''' unless trimmed.
    ''' </summary>
    <Column(Storage:="_sPassword", DbType:="Char(40)")>
    Public Property sPassword() As String
        Get
            Return Me._sPassword
        End Get
        Set(value As String)
            If (String.Equals(Me._sPassword, value) = False) Then
                Me.SendPropertyChanging()
                Me._sPassword = value
                Me.SendPropertyChanged("sPassword")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nothing in this class keeps szFullName in step with szFirstName, szMiddleName and
    ''' szLastName. Code that changes one must set the others itself.
    ''' </summary>
    <Column(Storage:="_szFullName", DbType:="VarChar(100)")>
    Public Property szFullName() As String
        Get
            Return Me._szFullName
        End Get
        Set(value As String)
            If (String.Equals(Me._szFullName, value) = False) Then
                Me.SendPropertyChanging()
                Me._szFullName = value
                Me.SendPropertyChanged("szFullName")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This column is required and holds at most 25 characters. A longer name is refused by the
    ''' database at SubmitChanges, not by the setter.
    ''' </summary>
    <Column(Storage:="_szFirstName", DbType:="VarChar(25) NOT NULL", CanBeNull:=False)>
    Public Property szFirstName() As String
        Get
            Return Me._szFirstName
        End Get
        Set(value As String)
            If (String.Equals(Me._szFirstName, value) = False) Then
                Me.SendPropertyChanging()
                Me._szFirstName = value
                Me.SendPropertyChanged("szFirstName")
            End If
        End Set
    End Property

    <Column(Storage:="_szMiddleName", DbType:="VarChar(25)")>
    Public Property szMiddleName() As String
        Get
            Return Me._szMiddleName
        End Get
        Set(value As String)
            If (String.Equals(Me._szMiddleName, value) = False) Then
                Me.SendPropertyChanging()
                Me._szMiddleName = value
                Me.SendPropertyChanged("szMiddleName")
            End If
        End Set
    End Property

    ''' <summary>
    ''' At most 40 characters and required; an unset value on a new object fails at submit like
    ''' szFirstName.
    ''' </summary>
    <Column(Storage:="_szLastName", DbType:="VarChar(40) NOT NULL", CanBeNull:=False)>
    Public Property szLastName() As String
        Get
            Return Me._szLastName
        End Get
        Set(value As String)
            If (String.Equals(Me._szLastName, value) = False) Then
                Me.SendPropertyChanging()
                Me._szLastName = value
                Me.SendPropertyChanged("szLastName")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Holds up to 50 characters. The class performs no format check, so any string, including an
    ''' empty one, is stored as given.
    ''' </summary>
    <Column(Storage:="_szEmailAddress", DbType:="VarChar(50)")>
    Public Property szEmailAddress() As String
        Get
            Return Me._szEmailAddress
        End Get
        Set(value As String)
            If (String.Equals(Me._szEmailAddress, value) = False) Then
                Me.SendPropertyChanging()
                Me._szEmailAddress = value
                Me.SendPropertyChanged("szEmailAddress")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Text of up to 128 characters. This class only moves the string and performs no conversion on
    ''' it.
    ''' </summary>
    <Column(Storage:="_szEncDOB", DbType:="VarChar(128)")>
    Public Property szEncDOB() As String
        Get
            Return Me._szEncDOB
        End Get
        Set(value As String)
            If (String.Equals(Me._szEncDOB, value) = False) Then
                Me.SendPropertyChanging()
                Me._szEncDOB = value
                Me.SendPropertyChanged("szEncDOB")
            End If
        End Set
    End Property

    <Column(Storage:="_szEncLastFour", DbType:="VarChar(128)")>
    Public Property szEncLastFour() As String
        Get
            Return Me._szEncLastFour
        End Get
        Set(value As String)
            If (String.Equals(Me._szEncLastFour, value) = False) Then
                Me.SendPropertyChanging()
                Me._szEncLastFour = value
                Me.SendPropertyChanged("szEncLastFour")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This is the only Date column here that is NOT NULL and non-nullable in the type. A new
    ''' object defaults to Date.MinValue in year 1, which SQL Server's DateTime range, starting in
    ''' 1753, cannot hold, so inserting without setting this fails with an overflow.
    ''' </summary>
    <Column(Storage:="_dtLastLoginDate", DbType:="DateTime NOT NULL")>
    Public Property dtLastLoginDate() As Date
        Get
            Return Me._dtLastLoginDate
        End Get
        Set(value As Date)
            ' Date equality compares ticks and ignores Kind, so a value that differs only in Kind
            ' is not recorded as a change.
            If ((Me._dtLastLoginDate = value) = False) Then
                Me.SendPropertyChanging()
                Me._dtLastLoginDate = value
                Me.SendPropertyChanged("dtLastLoginDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nothing is stored as NULL. Values are rounded to DateTime precision of about 1/300 of a
    ''' second on save.
    ''' </summary>
    <Column(Storage:="_dtPasswordDate", DbType:="DateTime")>
    Public Property dtPasswordDate() As System.Nullable(Of Date)
        Get
            Return Me._dtPasswordDate
        End Get
        Set(value As System.Nullable(Of Date))
            If (Me._dtPasswordDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtPasswordDate = value
                Me.SendPropertyChanged("dtPasswordDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' SmallInt limits this to −32768 to 32767. The unit is not fixed by anything in this class.
    ''' </summary>
    <Column(Storage:="_iPasswordDuration", DbType:="SmallInt")>
    Public Property iPasswordDuration() As System.Nullable(Of Short)
        Get
            Return Me._iPasswordDuration
        End Get
        Set(value As System.Nullable(Of Short))
            If (Me._iPasswordDuration.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._iPasswordDuration = value
                Me.SendPropertyChanged("iPasswordDuration")
            End If
        End Set
    End Property

    ''' <summary>
    ''' TinyInt holds 0 to 255, and the Nullable type adds a third state, Nothing for NULL. Code
    ''' that treats this as a flag must decide how Nothing counts.
    ''' </summary>
    <Column(Storage:="_bytPasswordNeverExpires", DbType:="TinyInt")>
    Public Property bytPasswordNeverExpires() As System.Nullable(Of Byte)
        Get
            Return Me._bytPasswordNeverExpires
        End Get
        Set(value As System.Nullable(Of Byte))
            If (Me._bytPasswordNeverExpires.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._bytPasswordNeverExpires = value
                Me.SendPropertyChanged("bytPasswordNeverExpires")
            End If
        End Set
    End Property

    ''' <summary>
    ''' As with bytPasswordNeverExpires, Nothing, 0 and any other byte are three distinct stored
    ''' states, and moving between any two is a change.
    ''' </summary>
    <Column(Storage:="_bytPasswordMustChangeAtLogin", DbType:="TinyInt")>
    Public Property bytPasswordMustChangeAtLogin() As System.Nullable(Of Byte)
        Get
            Return Me._bytPasswordMustChangeAtLogin
        End Get
        Set(value As System.Nullable(Of Byte))
            If (Me._bytPasswordMustChangeAtLogin.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._bytPasswordMustChangeAtLogin = value
                Me.SendPropertyChanged("bytPasswordMustChangeAtLogin")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nothing, 0 and non-zero values are stored separately; this class maps no default for NULL.
    ''' </summary>
    <Column(Storage:="_bytUserDisabled", DbType:="TinyInt")>
    Public Property bytUserDisabled() As System.Nullable(Of Byte)
        Get
            Return Me._bytUserDisabled
        End Get
        Set(value As System.Nullable(Of Byte))
            If (Me._bytUserDisabled.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._bytUserDisabled = value
                Me.SendPropertyChanged("bytUserDisabled")
            End If
        End Set
    End Property

    <Column(Storage:="_lStatus", DbType:="Int")>
    Public Property lStatus() As System.Nullable(Of Integer)
        Get
            Return Me._lStatus
        End Get
        Set(value As System.Nullable(Of Integer))
            ' Nullable.Equals makes Nothing to 0 a change, so setting 0 on a row read as NULL
            ' writes the column.
            If (Me._lStatus.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lStatus = value
                Me.SendPropertyChanged("lStatus")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Values pass unchanged, apart from DateTime rounding to about 1/300 of a second on save.
    ''' </summary>
    <Column(Storage:="_dtLastSyncDate", DbType:="DateTime")>
    Public Property dtLastSyncDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastSyncDate
        End Get
        Set(value As System.Nullable(Of Date))
            If (Me._dtLastSyncDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtLastSyncDate = value
                Me.SendPropertyChanged("dtLastSyncDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Up to 50 characters. The class never fills this itself, so callers must set it along with
    ''' dtLastUpdateDate on each change they want stamped.
    ''' </summary>
    <Column(Storage:="_szLastUpdateID", DbType:="VarChar(50)")>
    Public Property szLastUpdateID() As String
        Get
            Return Me._szLastUpdateID
        End Get
        Set(value As String)
            If (String.Equals(Me._szLastUpdateID, value) = False) Then
                Me.SendPropertyChanging()
                Me._szLastUpdateID = value
                Me.SendPropertyChanged("szLastUpdateID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Like every column here, this is not set automatically; it keeps whatever the caller assigns,
    ''' or NULL.
    ''' </summary>
    <Column(Storage:="_dtLastUpdateDate", DbType:="DateTime")>
    Public Property dtLastUpdateDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastUpdateDate
        End Get
        Set(value As System.Nullable(Of Date))
            If (Me._dtLastUpdateDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtLastUpdateDate = value
                Me.SendPropertyChanged("dtLastUpdateDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The DataContext listens to this event to snapshot original values before the first change.
    ''' Without it, the tracker would have to copy every loaded object.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' This is called before each field write so the tracker sees the old value; with no handler
    ''' attached, as on an untracked new object, nothing is raised.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If Not PropertyChangingEvent Is Nothing Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' A new args object per call carries the member name for bound controls and other listeners.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If Not PropertyChangedEvent Is Nothing Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

''' <summary>
''' The columns of dbo.tblUsers that user pick lists show.
''' </summary>
<Table(Name:="dbo.tblUsers")>
Public Class tblUsers_ListBox
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' One unnamed args object is shared by every instance, since the tracker ignores the member
    ''' name.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' LINQ to SQL writes these seven fields directly through the Storage names when rows are read,
    ''' so no events fire on load.
    ''' </summary>
    Private _lUsersID As Integer

    Private _lCompanyID As System.Nullable(Of Integer)

    Private _lCompanyLocationID As System.Nullable(Of Integer)

    Private _lUserTypeID As Integer

    Private _szLoginID As String

    Private _szFullName As String

    Private _bytUserDisabled As System.Nullable(Of Byte)

    ''' <summary>
    ''' The same key column as tblUsers_All. Identity caching is kept per class, so the same user
    ''' read through both classes gives two independent objects.
    ''' </summary>
    <Column(Storage:="_lUsersID", DbType:="Int NOT NULL", IsPrimaryKey:=True)>
    Public Property lUsersID() As Integer
        Get
            Return Me._lUsersID
        End Get
        Set(value As Integer)
            ' An equal value returns early, so no change is recorded.
            If ((Me._lUsersID = value) = False) Then
                Me.SendPropertyChanging()
                Me._lUsersID = value
                Me.SendPropertyChanged("lUsersID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nothing maps to NULL, and Nothing versus 0 counts as a change.
    ''' </summary>
    <Column(Storage:="_lCompanyID", DbType:="Int")>
    Public Property lCompanyID() As System.Nullable(Of Integer)
        Get
            Return Me._lCompanyID
        End Get
        Set(value As System.Nullable(Of Integer))
            If (Me._lCompanyID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lCompanyID = value
                Me.SendPropertyChanged("lCompanyID")
            End If
        End Set
    End Property

    <Column(Storage:="_lCompanyLocationID", DbType:="Int")>
    Public Property lCompanyLocationID() As System.Nullable(Of Integer)
        Get
            Return Me._lCompanyLocationID
        End Get
        Set(value As System.Nullable(Of Integer))
            If (Me._lCompanyLocationID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lCompanyLocationID = value
                Me.SendPropertyChanged("lCompanyLocationID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The column is NOT NULL. An insert through this narrower class supplies only these seven
    ''' columns, so any other required column in dbo.tblUsers must get a value from the database
    ''' itself.
    ''' </summary>
    <Column(Storage:="_lUserTypeID", DbType:="Int NOT NULL")>
    Public Property lUserTypeID() As Integer
        Get
            Return Me._lUserTypeID
        End Get
        Set(value As Integer)
            If ((Me._lUserTypeID = value) = False) Then
                Me.SendPropertyChanging()
                Me._lUserTypeID = value
                Me.SendPropertyChanged("lUserTypeID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The column refuses NULL, so an object with Nothing here cannot be submitted.
    ''' </summary>
    <Column(Storage:="_szLoginID", DbType:="VarChar(50) NOT NULL", CanBeNull:=False)>
    Public Property szLoginID() As String
        Get
            Return Me._szLoginID
        End Get
        Set(value As String)
            ' Ordinal, case-sensitive comparison: a change of case alone is written.
            If (String.Equals(Me._szLoginID, value) = False) Then
                Me.SendPropertyChanging()
                Me._szLoginID = value
                Me.SendPropertyChanged("szLoginID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This class has no name-part columns, so an edit here leaves szFirstName and szLastName
    ''' untouched.
    ''' </summary>
    <Column(Storage:="_szFullName", DbType:="VarChar(100)")>
    Public Property szFullName() As String
        Get
            Return Me._szFullName
        End Get
        Set(value As String)
            If (String.Equals(Me._szFullName, value) = False) Then
                Me.SendPropertyChanging()
                Me._szFullName = value
                Me.SendPropertyChanged("szFullName")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Updates through this class write only the changed members among these seven. With no version
    ''' member, all seven are compared against the values first read when the update is submitted.
    ''' </summary>
    <Column(Storage:="_bytUserDisabled", DbType:="TinyInt")>
    Public Property bytUserDisabled() As System.Nullable(Of Byte)
        Get
            Return Me._bytUserDisabled
        End Get
        Set(value As System.Nullable(Of Byte))
            If (Me._bytUserDisabled.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._bytUserDisabled = value
                Me.SendPropertyChanged("bytUserDisabled")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Raised before each field write so the tracker can keep the original values.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If Not PropertyChangingEvent Is Nothing Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Names the changed member for listeners such as data-bound pick lists.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If Not PropertyChangedEvent Is Nothing Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
