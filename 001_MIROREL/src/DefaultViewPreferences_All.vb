' Maps two SQL Server tables to LINQ to SQL entity classes, and defines a DataContext that reaches
' one of those tables. Each entity keeps one private field per column, and its Column attributes
' point LINQ to SQL at those fields, so rows loaded from the database fill the fields directly
' without running any setter. Code that assigns a property goes through a setter that ignores
' unchanged values, raises PropertyChanging before the write and raises PropertyChanged after it.
' A DataContext tracking the object listens to the first event to learn which objects changed, and
' SubmitChanges then writes them back by their Char(36) primary key. DefaultCSR_DCDataContext
' exposes only tblDefaultCSR_ALL as a table property.
Imports System.Data.Linq.Mapping
Imports System.Data.Linq
Imports System.ComponentModel
''' <summary>
''' Binds the class to dbo.tblDebtorPhoneNumber. LINQ to SQL needs this Table attribute to treat the
''' class as an entity, and implementing INotifyPropertyChanging lets a DataContext track edits
''' through events instead of copying every loaded object up front.
''' </summary>
<Table(Name:="dbo.tblDebtorPhoneNumber")> _
Public Class tblDebtorPhoneNumber_All
    Implements INotifyPropertyChanging, INotifyPropertyChanged

#Region "Variables"
    ''' <summary>
    ''' Each Column attribute below names one of these fields in its Storage argument, so renaming a
    ''' field must be matched there or the mapping fails when the type is first used.
    ''' </summary>
    Private _sDebtorPhoneNumberID As String
    Private _lOCID As Integer
    ''' <summary>
    ''' Columns that allow NULL use Nullable fields, while the NOT NULL integer columns use plain
    ''' Integer, so a newly constructed object holds 0 in those until they are set.
    ''' </summary>
    Private _lORID As System.Nullable(Of Integer)
    Private _lOLID As Integer
    Private _sDebtorID As String
    Private _lPhoneNumberTypeID As Integer
    Private _sCountryCode As String
    Private _sAreaCode As String
    Private _sPhoneNumber As String
    Private _szExtension As String
    Private _szNote As String
    Private _dtLastSyncDate As System.Nullable(Of Date)
    Private _szInsertID As String
    Private _dtInsertDate As System.Nullable(Of Date)
    Private _szLastUpdateID As String
    Private _dtLastUpdateDate As System.Nullable(Of Date)
    Private _iConcurrencyID As System.Nullable(Of Short)
    Private _lStatusID As System.Nullable(Of Integer)
    Private _bytGatewayCalled As System.Nullable(Of Byte)
    Private _lGatewayType As System.Nullable(Of Integer)
#End Region

#Region "Properties"
    ''' <summary>
    ''' Primary key: LINQ to SQL uses this value to keep one object per row within a DataContext and
    ''' to build the WHERE clause of updates and deletes, so it must be set before an insert is
    ''' submitted, and changing it on an object the context already tracks is rejected by the
    ''' context.
    ''' </summary>
    <Column(Storage:="_sDebtorPhoneNumberID", DbType:="Char(36) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)> _
    Public Property sDebtorPhoneNumberID() As String
        Get
            Return Me._sDebtorPhoneNumberID
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals accepts Nothing on either side, so Nothing to Nothing
            ' raises no events, while Nothing to an empty string counts as a change; the
            ' comparison is ordinal and case-sensitive, so "ab" to "AB" also raises events.
            If (String.Equals(Me._sDebtorPhoneNumberID, value) = False) Then
                ' Raised before the field changes so a listening DataContext can record the
                ' original values first; moving it after the assignment would let the tracker
                ' capture the new value as the original and miss the update.
                Me.SendPropertyChanging()
                Me._sDebtorPhoneNumberID = value
                ' The string passed must match the property name exactly, because bindings that
                ' listen for PropertyChanged filter on it.
                Me.SendPropertyChanged("sDebtorPhoneNumberID")
            End If
        End Set
    End Property

    <Column(Storage:="_lOCID", DbType:="Int NOT NULL")> _
    Public Property lOCID() As Integer
        Get
            Return Me._lOCID
        End Get
        Set(ByVal value As Integer)
            ' Equal integers skip both events: setting 5 over 5 leaves the object unmarked, while
            ' 5 to 6 raises PropertyChanging, stores 6, then raises PropertyChanged.
            If ((Me._lOCID = value) = False) Then
                Me.SendPropertyChanging()
                Me._lOCID = value
                Me.SendPropertyChanged("lOCID")
            End If
        End Set
    End Property

    <Column(Storage:="_lORID", DbType:="Int")> _
    Public Property lORID() As System.Nullable(Of Integer)
        Get
            Return Me._lORID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            ' Nullable Equals treats two empty values as equal and an empty value as unequal to
            ' any number, so going from Nothing to 0 counts as a change and raises both events.
            If (Me._lORID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lORID = value
                Me.SendPropertyChanged("lORID")
            End If
        End Set
    End Property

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

    <Column(Storage:="_sDebtorID", DbType:="Char(36) NOT NULL", CanBeNull:=False)> _
    Public Property sDebtorID() As String
        Get
            Return Me._sDebtorID
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._sDebtorID, value) = False) Then
                Me.SendPropertyChanging()
                Me._sDebtorID = value
                Me.SendPropertyChanged("sDebtorID")
            End If
        End Set
    End Property

    <Column(Storage:="_lPhoneNumberTypeID", DbType:="Int NOT NULL")> _
    Public Property lPhoneNumberTypeID() As Integer
        Get
            Return Me._lPhoneNumberTypeID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lPhoneNumberTypeID = value) = False) Then
                Me.SendPropertyChanging()
                Me._lPhoneNumberTypeID = value
                Me.SendPropertyChanged("lPhoneNumberTypeID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable fixed-width text column; no CanBeNull setting appears, so the library default,
    ''' which allows null, applies.
    ''' </summary>
    <Column(Storage:="_sCountryCode", DbType:="Char(3)")> _
    Public Property sCountryCode() As String
        Get
            Return Me._sCountryCode
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._sCountryCode, value) = False) Then
                Me.SendPropertyChanging()
                Me._sCountryCode = value
                Me.SendPropertyChanged("sCountryCode")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Char(3) is fixed width in SQL Server, so a shorter value is read back padded with spaces:
    ''' "12" saved is loaded as "12 ", and the setter's ordinal comparison treats "12" and "12 " as
    ''' different values.
    ''' </summary>
    <Column(Storage:="_sAreaCode", DbType:="Char(3) NOT NULL", CanBeNull:=False)> _
    Public Property sAreaCode() As String
        Get
            Return Me._sAreaCode
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._sAreaCode, value) = False) Then
                Me.SendPropertyChanging()
                Me._sAreaCode = value
                Me.SendPropertyChanged("sAreaCode")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The class checks neither length nor nullness, so a value longer than seven characters, or
    ''' Nothing, is left to the database to refuse when changes are submitted.
    ''' </summary>
    <Column(Storage:="_sPhoneNumber", DbType:="Char(7) NOT NULL", CanBeNull:=False)> _
    Public Property sPhoneNumber() As String
        Get
            Return Me._sPhoneNumber
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._sPhoneNumber, value) = False) Then
                Me.SendPropertyChanging()
                Me._sPhoneNumber = value
                Me.SendPropertyChanged("sPhoneNumber")
            End If
        End Set
    End Property

    ''' <summary>
    ''' VarChar stores no padding, so values up to 10 characters come back exactly as written.
    ''' </summary>
    <Column(Storage:="_szExtension", DbType:="VarChar(10)")> _
    Public Property szExtension() As String
        Get
            Return Me._szExtension
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szExtension, value) = False) Then
                Me.SendPropertyChanging()
                Me._szExtension = value
                Me.SendPropertyChanged("szExtension")
            End If
        End Set
    End Property

    <Column(Storage:="_szNote", DbType:="VarChar(1056)")> _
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

    <Column(Storage:="_dtLastSyncDate", DbType:="DateTime")> _
    Public Property dtLastSyncDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastSyncDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            ' The comparison includes the time part, so a value differing only in milliseconds
            ' counts as a change; SQL Server DateTime rounds to about 3 ms, so a reloaded value
            ' may not equal the one written.
            If (Me._dtLastSyncDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtLastSyncDate = value
                Me.SendPropertyChanged("dtLastSyncDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nothing in this class fills szInsertID, dtInsertDate, szLastUpdateID or dtLastUpdateDate;
    ''' whatever creates or edits a row must set them before submitting.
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
    ''' SmallInt maps to Short, range -32768 to 32767; no IsVersion or UpdateCheck setting is given,
    ''' so the context treats this column like any other when it checks for conflicts.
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

    <Column(Storage:="_lStatusID", DbType:="Int")> _
    Public Property lStatusID() As System.Nullable(Of Integer)
        Get
            Return Me._lStatusID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lStatusID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lStatusID = value
                Me.SendPropertyChanged("lStatusID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' TinyInt maps to Byte, range 0 to 255, and Nothing is stored as NULL.
    ''' </summary>
    <Column(Storage:="_bytGatewayCalled", DbType:="TinyInt")> _
    Public Property bytGatewayCalled() As System.Nullable(Of Byte)
        Get
            Return Me._bytGatewayCalled
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (Me._bytGatewayCalled.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._bytGatewayCalled = value
                Me.SendPropertyChanged("bytGatewayCalled")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Setting this back to Nothing after it held a number raises both events and writes NULL at
    ''' submit.
    ''' </summary>
    <Column(Storage:="_lGatewayType", DbType:="Int")> _
    Public Property lGatewayType() As System.Nullable(Of Integer)
        Get
            Return Me._lGatewayType
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lGatewayType.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lGatewayType = value
                Me.SendPropertyChanged("lGatewayType")
            End If
        End Set
    End Property
#End Region

#Region "INotifyPropertyChanging Members"
    ''' <summary>
    ''' A DataContext subscribes to this when it starts tracking the object; any other listeners
    ''' receive the same notifications.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    ''' <summary>
    ''' One shared instance with an empty name is reused for every changing notification on every
    ''' object of this class, so listeners cannot tell from the arguments which property is about to
    ''' change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' Called by each setter only after its comparison finds a real difference; Protected
    ''' Overridable lets a subclass change or suppress the notification.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        ' Reads the hidden backing field VB creates for the event, skipping the raise when nothing
        ' is subscribed.
        If (Me.PropertyChangingEvent IsNot Nothing) Then RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
    End Sub

#End Region

#Region "INotifyPropertyChanged Members"
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        ' A new argument object is built for each call because each one carries its own property
        ' name; the null check avoids that allocation when nothing listens.
        If (Me.PropertyChangedEvent IsNot Nothing) Then RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub
#End Region
End Class

''' <summary>
''' The Database attribute names the database for this mapping, used for example by CreateDatabase;
''' the connection passed to the constructor decides which server and database are actually queried.
''' </summary>
<System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")> _
Public Class DefaultCSR_DCDataContext
    Inherits System.Data.Linq.DataContext

    ''' <summary>
    ''' Shared across all instances so the attribute mapping is read once rather than on every new
    ''' context; the two constructors that take a mapping source use the caller's instead.
    ''' </summary>
    Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New AttributeMappingSource()

#Region "Extensibility Method Definitions"
#End Region


#Region "Constructors"
    Public Sub New()

        ' Reads BrivaNoConnectionString from application settings. The view preference context uses
        ' a different setting, so the two contexts can point at different databases.
        MyBase.New(My.MySettings.Default.BrivaNoConnectionString, mappingSource)
    End Sub

    ''' <summary>
    ''' Accepts a connection string or a database file path, as the DataContext base constructor
    ''' allows.
    ''' </summary>
    Public Sub New(ByVal connection As String)

        MyBase.New(connection, mappingSource)
    End Sub

    ''' <summary>
    ''' Wraps an existing connection, which lets several contexts or a transaction share one
    ''' connection.
    ''' </summary>
    Public Sub New(ByVal connection As System.Data.IDbConnection)

        MyBase.New(connection, mappingSource)
    End Sub

    ''' <summary>
    ''' The parameter shadows the shared field, so a caller can supply another MappingSource, such
    ''' as an XmlMappingSource, for this instance only.
    ''' </summary>
    Public Sub New(ByVal connection As String, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)

        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)

        MyBase.New(connection, mappingSource)
    End Sub

#End Region


    ''' <summary>
    ''' Each read returns the table for tblDefaultCSR_ALL from GetTable; queries written against it
    ''' run only when enumerated, and InsertOnSubmit or DeleteOnSubmit on it take effect only at
    ''' SubmitChanges.
    ''' </summary>
    Public ReadOnly Property tblDefaultCSR_ALLs() As System.Data.Linq.Table(Of tblDefaultCSR_ALL)
        Get
            Return Me.GetTable(Of tblDefaultCSR_ALL)()
        End Get
    End Property

End Class

''' <summary>
''' Follows the same change-notifying pattern as the phone number entity, mapped to
''' dbo.tblDefaultCSR; it is the only entity the context above exposes as a property.
''' </summary>
<Table(Name:="dbo.tblDefaultCSR")> _
Public Class tblDefaultCSR_ALL
    Implements INotifyPropertyChanging, INotifyPropertyChanged

#Region "Variables"
    ''' <summary>
    ''' Five integer columns are NOT NULL and use plain Integer, so an object built in code holds 0
    ''' in each until assigned, and 0 is what an insert sends if a column is left unset.
    ''' </summary>
    Private _sDefaultCSRID As String
    Private _lOCID As Integer
    Private _lORID As System.Nullable(Of Integer)
    Private _lOLID As Integer
    Private _lClientCompanyID As Integer
    Private _lClientLocationID As Integer
    Private _lUsersID As Integer
    Private _dtLastSyncDate As System.Nullable(Of Date)
    Private _szInsertID As String
    Private _dtInsertDate As System.Nullable(Of Date)
    Private _szLastUpdateID As String
    Private _dtLastUpdateDate As System.Nullable(Of Date)
    Private _iConcurrencyID As System.Nullable(Of Short)

#End Region

#Region "Properties"
    ''' <summary>
    ''' Char(36) primary key with no database-generated flag, so the caller must supply the key
    ''' before InsertOnSubmit, and the context rejects a second object with a key it already tracks.
    ''' </summary>
    <Column(Storage:="_sDefaultCSRID", DbType:="Char(36) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)> _
    Public Property sDefaultCSRID() As String
        Get
            Return Me._sDefaultCSRID
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._sDefaultCSRID, value) = False) Then
                Me.SendPropertyChanging()
                Me._sDefaultCSRID = value
                Me.SendPropertyChanged("sDefaultCSRID")
            End If
        End Set
    End Property

    <Column(Storage:="_lOCID", DbType:="Int NOT NULL")> _
    Public Property lOCID() As Integer
        Get
            Return Me._lOCID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lOCID = value) = False) Then
                Me.SendPropertyChanging()
                Me._lOCID = value
                Me.SendPropertyChanged("lOCID")
            End If
        End Set
    End Property

    <Column(Storage:="_lORID", DbType:="Int")> _
    Public Property lORID() As System.Nullable(Of Integer)
        Get
            Return Me._lORID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lORID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lORID = value
                Me.SendPropertyChanged("lORID")
            End If
        End Set
    End Property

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

    ''' <summary>
    ''' The client company, client location and user columns are plain integers with no association
    ''' attribute, so loading a row brings only the numbers, not related objects.
    ''' </summary>
    <Column(Storage:="_lClientCompanyID", DbType:="Int NOT NULL")> _
    Public Property lClientCompanyID() As Integer
        Get
            Return Me._lClientCompanyID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lClientCompanyID = value) = False) Then
                Me.SendPropertyChanging()
                Me._lClientCompanyID = value
                Me.SendPropertyChanged("lClientCompanyID")
            End If
        End Set
    End Property

    <Column(Storage:="_lClientLocationID", DbType:="Int NOT NULL")> _
    Public Property lClientLocationID() As Integer
        Get
            Return Me._lClientLocationID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lClientLocationID = value) = False) Then
                Me.SendPropertyChanging()
                Me._lClientLocationID = value
                Me.SendPropertyChanged("lClientLocationID")
            End If
        End Set
    End Property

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

    <Column(Storage:="_dtLastSyncDate", DbType:="DateTime")> _
    Public Property dtLastSyncDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastSyncDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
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
    ''' Same SmallInt column as on the phone number entity; it changes only through its setter, and
    ''' nothing in this class increments it.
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
#End Region

#Region "INotifyPropertyChanging Members"
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    ''' <summary>
    ''' A separate shared instance from the phone number class, also carrying an empty name.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Protected Overridable Sub SendPropertyChanging()
        If (Me.PropertyChangingEvent IsNot Nothing) Then RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
    End Sub

#End Region

#Region "INotifyPropertyChanged Members"
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Overridable, so a subclass can add work after each change without touching every setter.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If (Me.PropertyChangedEvent IsNot Nothing) Then RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub
#End Region
End Class
