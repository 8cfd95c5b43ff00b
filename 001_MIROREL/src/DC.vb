' Maps rows of dbo.tblCertificationUserTest onto two LINQ to SQL entity classes and defines a
' DataContext that opens the connection and hands out typed tables. The first entity carries every
' mapped column, and the second carries a narrower set of columns from the same table. Every
' property setter follows one fixed order: compare, raise PropertyChanging, store, raise
' PropertyChanged. The context's change tracker depends on that order to see an edit before
' SubmitChanges writes it. Rows read from the database are written straight into the private
' fields named by each Column's Storage, so loading raises no events.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Table(Name:="dbo.tblCertificationUserTest")>
Public Class tblCertificationUserTest_All
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' A single shared instance with an empty property name is reused for every PropertyChanging
    ''' event. Handlers therefore learn that the object is about to change, but not which property
    ''' is changing.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' Holds the identity key. LINQ to SQL writes it directly when a row is loaded, and again after
    ''' an insert because of AutoSync.OnInsert. Code should not rely on setting it by hand.
    ''' </summary>
    Private _lCertificationUserTestID As Integer

    Private _lOCID As Integer

    ''' <summary>
    ''' Nullable because its column is "Int" without NOT NULL. Nothing here stands for SQL NULL,
    ''' both when reading and when writing.
    ''' </summary>
    Private _lORID As Nullable(Of Integer)

    Private _lOLID As Integer

    Private _lUsersID As Integer

    Private _lTestStatusID As Integer

    Private _lTestID As Integer

    Private _dtExpirationDate As Nullable(Of Date)

    Private _dtContinuedEducationDate As Nullable(Of Date)

    Private _dtNotificationDate As Nullable(Of Date)

    Private _dtLastSyncDate As Nullable(Of Date)

    Private _szInsertID As String

    Private _dtInsertDate As Nullable(Of Date)

    Private _szLastUpdateID As String

    Private _dtLastUpdateDate As Nullable(Of Date)

    ''' <summary>
    ''' Maps a plain SmallInt column. No member is marked IsVersion, so every column keeps the
    ''' default UpdateCheck, and updates compare the original values of all mapped columns rather
    ''' than this field alone.
    ''' </summary>
    Private _iConcurrencyID As Nullable(Of Short)

    ''' <summary>
    ''' A new instance starts with its Integer fields at 0 and its Nullable and String fields at
    ''' Nothing. Insert sends those defaults for every column except the database-generated key.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' IsDbGenerated keeps this column out of the INSERT. After SubmitChanges, AutoSync.OnInsert
    ''' reads the new identity value back into _lCertificationUserTestID. The key is what LINQ to
    ''' SQL uses to find the row on update and delete.
    ''' </summary>
    <Column(Storage:="_lCertificationUserTestID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)>
    Public Property lCertificationUserTestID() As Integer
        Get
            Return Me._lCertificationUserTestID
        End Get
        Set(value As Integer)
            ' Integers are compared by value. Setting 7 over 7 raises no events and leaves the
            ' entity unmodified, while setting 8 over 7 raises both events.
            If ((Me._lCertificationUserTestID = value) = False) Then
                Me.SendPropertyChanging()
                Me._lCertificationUserTestID = value
                Me.SendPropertyChanged("lCertificationUserTestID")
            End If
        End Set
    End Property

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

    <Column(Storage:="_lORID", DbType:="Int")>
    Public Property lORID() As Nullable(Of Integer)
        Get
            Return Me._lORID
        End Get
        Set(value As Nullable(Of Integer))
            ' Nullable.Equals treats two Nothing values as equal, and Nothing against any number
            ' as unequal. For example, Nothing to 5 raises both events, and Nothing to Nothing
            ' raises none.
            If (Me._lORID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lORID = value
                Me.SendPropertyChanged("lORID")
            End If
        End Set
    End Property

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

    <Column(Storage:="_lUsersID", DbType:="Int NOT NULL")>
    Public Property lUsersID() As Integer
        Get
            Return Me._lUsersID
        End Get
        Set(value As Integer)
            If ((Me._lUsersID = value) = False) Then
                Me.SendPropertyChanging()
                Me._lUsersID = value
                Me.SendPropertyChanged("lUsersID")
            End If
        End Set
    End Property

    <Column(Storage:="_lTestStatusID", DbType:="Int NOT NULL")>
    Public Property lTestStatusID() As Integer
        Get
            Return Me._lTestStatusID
        End Get
        Set(value As Integer)
            If ((Me._lTestStatusID = value) = False) Then
                Me.SendPropertyChanging()
                Me._lTestStatusID = value
                Me.SendPropertyChanged("lTestStatusID")
            End If
        End Set
    End Property

    <Column(Storage:="_lTestID", DbType:="Int NOT NULL")>
    Public Property lTestID() As Integer
        Get
            Return Me._lTestID
        End Get
        Set(value As Integer)
            If ((Me._lTestID = value) = False) Then
                Me.SendPropertyChanging()
                Me._lTestID = value
                Me.SendPropertyChanged("lTestID")
            End If
        End Set
    End Property

    <Column(Storage:="_dtExpirationDate", DbType:="DateTime")>
    Public Property dtExpirationDate() As Nullable(Of Date)
        Get
            Return Me._dtExpirationDate
        End Get
        Set(value As Nullable(Of Date))
            ' DateTime equality compares ticks and ignores Kind. Two values one tick apart count
            ' as a change, but the same instant marked Local and Utc does not.
            If (Me._dtExpirationDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtExpirationDate = value
                Me.SendPropertyChanged("dtExpirationDate")
            End If
        End Set
    End Property

    <Column(Storage:="_dtContinuedEducationDate", DbType:="DateTime")>
    Public Property dtContinuedEducationDate() As Nullable(Of Date)
        Get
            Return Me._dtContinuedEducationDate
        End Get
        Set(value As Nullable(Of Date))
            If (Me._dtContinuedEducationDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtContinuedEducationDate = value
                Me.SendPropertyChanged("dtContinuedEducationDate")
            End If
        End Set
    End Property

    <Column(Storage:="_dtNotificationDate", DbType:="DateTime")>
    Public Property dtNotificationDate() As Nullable(Of Date)
        Get
            Return Me._dtNotificationDate
        End Get
        Set(value As Nullable(Of Date))
            If (Me._dtNotificationDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtNotificationDate = value
                Me.SendPropertyChanged("dtNotificationDate")
            End If
        End Set
    End Property

    <Column(Storage:="_dtLastSyncDate", DbType:="DateTime")>
    Public Property dtLastSyncDate() As Nullable(Of Date)
        Get
            Return Me._dtLastSyncDate
        End Get
        Set(value As Nullable(Of Date))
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
        Set(value As String)
            ' The shared String.Equals accepts Nothing on either side and is case-sensitive and
            ' ordinal. As a result, "abc" to "ABC" is a change, and so is Nothing to an empty
            ' string.
            If (String.Equals(Me._szInsertID, value) = False) Then
                Me.SendPropertyChanging()
                Me._szInsertID = value
                Me.SendPropertyChanged("szInsertID")
            End If
        End Set
    End Property

    <Column(Storage:="_dtInsertDate", DbType:="DateTime")>
    Public Property dtInsertDate() As Nullable(Of Date)
        Get
            Return Me._dtInsertDate
        End Get
        Set(value As Nullable(Of Date))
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
        Set(value As String)
            If (String.Equals(Me._szLastUpdateID, value) = False) Then
                Me.SendPropertyChanging()
                Me._szLastUpdateID = value
                Me.SendPropertyChanged("szLastUpdateID")
            End If
        End Set
    End Property

    <Column(Storage:="_dtLastUpdateDate", DbType:="DateTime")>
    Public Property dtLastUpdateDate() As Nullable(Of Date)
        Get
            Return Me._dtLastUpdateDate
        End Get
        Set(value As Nullable(Of Date))
            If (Me._dtLastUpdateDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtLastUpdateDate = value
                Me.SendPropertyChanged("dtLastUpdateDate")
            End If
        End Set
    End Property

    <Column(Storage:="_iConcurrencyID", DbType:="SmallInt")>
    Public Property iConcurrencyID() As Nullable(Of Short)
        Get
            Return Me._iConcurrencyID
        End Get
        Set(value As Nullable(Of Short))
            ' A change from Nothing to 0 counts as a change here, because Equals separates the
            ' Nothing value from zero.
            If (Me._iConcurrencyID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._iConcurrencyID = value
                Me.SendPropertyChanged("iConcurrencyID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Raised before a field is overwritten. LINQ to SQL subscribes to it so that it can record the
    ''' entity's original values at that moment.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    ''' <summary>
    ''' Raised after the new value is stored. The event carries the property's name, so bound
    ''' controls can refresh just that one value.
    ''' </summary>
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Overridable, so a derived class can add work before every change. An override that does not
    ''' call this base method stops the change tracker from being told about edits.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the delegate field Visual Basic creates implicitly for the
        ' PropertyChanging event. It stays Nothing until something subscribes.
        If ((Me.PropertyChangingEvent Is Nothing) = False) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' A new argument object is built for each call, because, unlike PropertyChanging, each event
    ''' names the property that changed.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Me.PropertyChangedEvent Is Nothing) = False) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

''' <summary>
''' Maps the same table as tblCertificationUserTest_All but omits the sync, insert-audit,
''' last-update-user and concurrency columns. Queries through this class read and compare only the
''' eleven columns it declares.
''' </summary>
<Table(Name:="dbo.tblCertificationUserTest")>
Public Class tblCertificationUserTest_List
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _lCertificationUserTestID As Integer

    Private _lOCID As Integer

    Private _lORID As Nullable(Of Integer)

    Private _lOLID As Integer

    Private _lUsersID As Integer

    Private _lTestStatusID As Integer

    Private _lTestID As Integer

    Private _dtExpirationDate As Nullable(Of Date)

    Private _dtContinuedEducationDate As Nullable(Of Date)

    Private _dtNotificationDate As Nullable(Of Date)

    ''' <summary>
    ''' This is the last field declared here; dtLastSyncDate, szInsertID, dtInsertDate,
    ''' szLastUpdateID and iConcurrencyID have no counterpart in this class.
    ''' </summary>
    Private _dtLastUpdateDate As Nullable(Of Date)

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' The key has the same identity and AutoSync mapping as in the first class, so rows loaded
    ''' through either class share key values.
    ''' </summary>
    <Column(Storage:="_lCertificationUserTestID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)>
    Public Property lCertificationUserTestID() As Integer
        Get
            Return Me._lCertificationUserTestID
        End Get
        Set(value As Integer)
            If ((Me._lCertificationUserTestID = value) = False) Then
                Me.SendPropertyChanging()
                Me._lCertificationUserTestID = value
                Me.SendPropertyChanged("lCertificationUserTestID")
            End If
        End Set
    End Property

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

    <Column(Storage:="_lORID", DbType:="Int")>
    Public Property lORID() As Nullable(Of Integer)
        Get
            Return Me._lORID
        End Get
        Set(value As Nullable(Of Integer))
            ' This uses the same Nothing-aware comparison as the first class, so switching between
            ' the two classes does not change when events fire.
            If (Me._lORID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lORID = value
                Me.SendPropertyChanged("lORID")
            End If
        End Set
    End Property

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

    <Column(Storage:="_lUsersID", DbType:="Int NOT NULL")>
    Public Property lUsersID() As Integer
        Get
            Return Me._lUsersID
        End Get
        Set(value As Integer)
            If ((Me._lUsersID = value) = False) Then
                Me.SendPropertyChanging()
                Me._lUsersID = value
                Me.SendPropertyChanged("lUsersID")
            End If
        End Set
    End Property

    <Column(Storage:="_lTestStatusID", DbType:="Int NOT NULL")>
    Public Property lTestStatusID() As Integer
        Get
            Return Me._lTestStatusID
        End Get
        Set(value As Integer)
            If ((Me._lTestStatusID = value) = False) Then
                Me.SendPropertyChanging()
                Me._lTestStatusID = value
                Me.SendPropertyChanged("lTestStatusID")
            End If
        End Set
    End Property

    <Column(Storage:="_lTestID", DbType:="Int NOT NULL")>
    Public Property lTestID() As Integer
        Get
            Return Me._lTestID
        End Get
        Set(value As Integer)
            If ((Me._lTestID = value) = False) Then
                Me.SendPropertyChanging()
                Me._lTestID = value
                Me.SendPropertyChanged("lTestID")
            End If
        End Set
    End Property

    <Column(Storage:="_dtExpirationDate", DbType:="DateTime")>
    Public Property dtExpirationDate() As Nullable(Of Date)
        Get
            Return Me._dtExpirationDate
        End Get
        Set(value As Nullable(Of Date))
            If (Me._dtExpirationDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtExpirationDate = value
                Me.SendPropertyChanged("dtExpirationDate")
            End If
        End Set
    End Property

    <Column(Storage:="_dtContinuedEducationDate", DbType:="DateTime")>
    Public Property dtContinuedEducationDate() As Nullable(Of Date)
        Get
            Return Me._dtContinuedEducationDate
        End Get
        Set(value As Nullable(Of Date))
            If (Me._dtContinuedEducationDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtContinuedEducationDate = value
                Me.SendPropertyChanged("dtContinuedEducationDate")
            End If
        End Set
    End Property

    <Column(Storage:="_dtNotificationDate", DbType:="DateTime")>
    Public Property dtNotificationDate() As Nullable(Of Date)
        Get
            Return Me._dtNotificationDate
        End Get
        Set(value As Nullable(Of Date))
            If (Me._dtNotificationDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtNotificationDate = value
                Me.SendPropertyChanged("dtNotificationDate")
            End If
        End Set
    End Property

    <Column(Storage:="_dtLastUpdateDate", DbType:="DateTime")>
    Public Property dtLastUpdateDate() As Nullable(Of Date)
        Get
            Return Me._dtLastUpdateDate
        End Get
        Set(value As Nullable(Of Date))
            ' This is the only audit column this class maps, so an update made through it can
            ' change the last-update date but not the user columns.
            If (Me._dtLastUpdateDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtLastUpdateDate = value
                Me.SendPropertyChanged("dtLastUpdateDate")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing) = False) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Like the first class, this builds a new argument object on every change and does nothing
    ''' when no one is listening.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Me.PropertyChangedEvent Is Nothing) = False) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

''' <summary>
''' The Database attribute gives the database name the context uses when the connection string does
''' not name one, and when CreateDatabase is called.
''' </summary>
<Database(Name:="BrivaNo_test")>
Public Class ClientHold_DCDataContext
    Inherits DataContext

    ''' <summary>
    ''' Builds mapping metadata from the Table, Column and Database attributes. It is shared, so the
    ''' first three constructors all reuse a single mapping source instance.
    ''' </summary>
    Private Shared mappingSource As MappingSource = New AttributeMappingSource()

    Public Sub New()
        ' The parameterless constructor takes its connection string from the application settings
        ' property BrivaNoConnectionString.
        MyBase.New(My.MySettings.Default.BrivaNoConnectionString, mappingSource)
    End Sub

    Public Sub New(ByVal connection As String)
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(ByVal connection As System.Data.IDbConnection)
        MyBase.New(connection, mappingSource)
    End Sub

    ''' <summary>
    ''' The mappingSource parameter hides the shared field of the same name, so the caller's mapping
    ''' source is used in place of the attribute-based one.
    ''' </summary>
    Public Sub New(ByVal connection As String, ByVal mappingSource As MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub

    ''' <summary>
    ''' This takes an already created connection; the context uses it but does not build it.
    ''' </summary>
    Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub

    ''' <summary>
    ''' Each read calls GetTable, which returns the table object the context holds for that entity
    ''' type. Queries built on it run only when they are enumerated.
    ''' </summary>
    Public ReadOnly Property tblClientHold_Alls() As Table(Of tblClientHold_All)
        Get
            Return Me.GetTable(Of tblClientHold_All)()
        End Get
    End Property

    ''' <summary>
    ''' This works the same way for the second entity type. Rows from both tables are tracked by
    ''' this context until SubmitChanges is called.
    ''' </summary>
    Public ReadOnly Property tblClientHold_Counts() As Table(Of tblClientHold_Count)
        Get
            Return Me.GetTable(Of tblClientHold_Count)()
        End Get
    End Property
End Class
