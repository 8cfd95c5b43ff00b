' Maps rows of three database tables to change-notifying classes through LINQ to SQL attributes,
' and defines two data contexts that serve those classes as queryable, updatable tables. Each
' entity setter compares the new value with the stored one and does nothing when they match.
' Otherwise it raises PropertyChanging, then assigns the field, then raises PropertyChanged, so a
' context tracking the object can save the original values before they are overwritten. The
' contexts share one static attribute mapping source per context class. They return Table(Of T)
' objects whose queries run against the connection each context was built with.
Imports System.Data.Linq.Mapping
Imports System.Data.Linq
Imports System.Data.Common
Imports System.ComponentModel
Imports System


''' <summary>
''' The Table attribute binds the class to dbo.tblVendorTierTransferAssignment; with the attribute
''' mapping source used here, only properties carrying a Column attribute are read or written.
''' </summary>
<Table(Name:="dbo.tblVendorTierTransferAssignment")>  _
Public Class tblVendorTierTransferAssignment_All
    Implements INotifyPropertyChanging, INotifyPropertyChanged
    
    ''' <summary>
    ''' One shared instance with an empty property name is reused by every setter, so raising
    ''' PropertyChanging allocates nothing; handlers therefore learn only which object is changing,
    ''' not which property.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    ''' <summary>
    ''' Column attributes name backing fields by string in Storage, so renaming any of these fields
    ''' without updating the matching attribute breaks the mapping.
    ''' </summary>
    Private _sVendorTierTransferAssignmentID As String
    
    Private _lOCID As Integer
    
    Private _lORID As System.Nullable(Of Integer)
    
    Private _lOLID As Integer
    
    Private _sAssignmentID As String
    
    Private _dtTierStartDate As Date
    
    Private _dtLastTierStartDate As Date
    
    Private _lCurrentTierLevel As Integer
    
    Private _dtLastSyncDate As System.Nullable(Of Date)
    
    Private _szInsertID As String
    
    Private _dtInsertDate As System.Nullable(Of Date)
    
    Private _szLastUpdateID As String
    
    Private _dtLastUpdateDate As System.Nullable(Of Date)
    
    Private _iConcurrencyID As System.Nullable(Of Short)
    
    ''' <summary>
    ''' LINQ to SQL creates instances through this parameterless constructor when reading rows, then
    ''' fills the Storage fields directly, so loading a row raises no change events.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' As primary key this value identifies the object in the context's identity cache and in the
    ''' WHERE clause of updates and deletes; CanBeNull false matches the Char(36) NOT NULL column,
    ''' which pads a shorter string with trailing spaces.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sVendorTierTransferAssignmentID", DbType:="Char(36) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>  _
    Public Property sVendorTierTransferAssignmentID() As String
        Get
            Return Me._sVendorTierTransferAssignmentID
        End Get
        Set
            ' The shared String.Equals accepts Nothing on either side and compares ordinally, so
            ' "abc" to "ABC" raises both events while assigning the same text again raises none
            ' and leaves the object unmarked as changed.
            If (String.Equals(Me._sVendorTierTransferAssignmentID, value) = false) Then
                ' PropertyChanging must come before the assignment so a tracking context can copy
                ' the untouched original values; reversing these two lines would make it record
                ' the new value as the original.
                Me.SendPropertyChanging
                Me._sVendorTierTransferAssignmentID = value
                Me.SendPropertyChanged("sVendorTierTransferAssignmentID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", DbType:="Int NOT NULL")>  _
    Public Property lOCID() As Integer
        Get
            Return Me._lOCID
        End Get
        Set
            ' Integer fields compare with plain equality; setting 5 over 5 does nothing, setting 6
            ' over 5 raises both events.
            If ((Me._lOCID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lOCID = value
                Me.SendPropertyChanged("lOCID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lORID", DbType:="Int")>  _
    Public Property lORID() As System.Nullable(Of Integer)
        Get
            Return Me._lORID
        End Get
        Set
            ' Nullable Equals treats two empty values as equal, but an empty value and 0 as
            ' different, so changing Nothing to 0 raises both events and is saved as a change.
            If (Me._lORID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lORID = value
                Me.SendPropertyChanged("lORID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOLID", DbType:="Int NOT NULL")>  _
    Public Property lOLID() As Integer
        Get
            Return Me._lOLID
        End Get
        Set
            If ((Me._lOLID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lOLID = value
                Me.SendPropertyChanged("lOLID")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Required like the key but not part of it, so two rows may hold the same value here.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAssignmentID", DbType:="Char(36) NOT NULL", CanBeNull:=false)>  _
    Public Property sAssignmentID() As String
        Get
            Return Me._sAssignmentID
        End Get
        Set
            If (String.Equals(Me._sAssignmentID, value) = false) Then
                Me.SendPropertyChanging
                Me._sAssignmentID = value
                Me.SendPropertyChanged("sAssignmentID")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' A new object starts with Date's default value, which lies below the earliest value a SQL
    ''' DateTime column can hold, so this must be set before the row is submitted.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtTierStartDate", DbType:="DateTime NOT NULL")>  _
    Public Property dtTierStartDate() As Date
        Get
            Return Me._dtTierStartDate
        End Get
        Set
            ' Date equality compares ticks only, so two values at the same instant but with
            ' different Kind count as equal and raise no events.
            If ((Me._dtTierStartDate = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._dtTierStartDate = value
                Me.SendPropertyChanged("dtTierStartDate")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastTierStartDate", DbType:="DateTime NOT NULL")>  _
    Public Property dtLastTierStartDate() As Date
        Get
            Return Me._dtLastTierStartDate
        End Get
        Set
            If ((Me._dtLastTierStartDate = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._dtLastTierStartDate = value
                Me.SendPropertyChanged("dtLastTierStartDate")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCurrentTierLevel", DbType:="Int NOT NULL")>  _
    Public Property lCurrentTierLevel() As Integer
        Get
            Return Me._lCurrentTierLevel
        End Get
        Set
            If ((Me._lCurrentTierLevel = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lCurrentTierLevel = value
                Me.SendPropertyChanged("lCurrentTierLevel")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Nullable dates follow the same Equals rule as the nullable integers: Nothing to a value, or
    ''' a value to Nothing, counts as a change.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastSyncDate", DbType:="DateTime")>  _
    Public Property dtLastSyncDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastSyncDate
        End Get
        Set
            If (Me._dtLastSyncDate.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._dtLastSyncDate = value
                Me.SendPropertyChanged("dtLastSyncDate")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The setter does no length check; a value longer than 50 characters is only rejected by the
    ''' database when changes are submitted.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInsertID", DbType:="VarChar(50)")>  _
    Public Property szInsertID() As String
        Get
            Return Me._szInsertID
        End Get
        Set
            If (String.Equals(Me._szInsertID, value) = false) Then
                Me.SendPropertyChanging
                Me._szInsertID = value
                Me.SendPropertyChanged("szInsertID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtInsertDate", DbType:="DateTime")>  _
    Public Property dtInsertDate() As System.Nullable(Of Date)
        Get
            Return Me._dtInsertDate
        End Get
        Set
            If (Me._dtInsertDate.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._dtInsertDate = value
                Me.SendPropertyChanged("dtInsertDate")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLastUpdateID", DbType:="VarChar(50)")>  _
    Public Property szLastUpdateID() As String
        Get
            Return Me._szLastUpdateID
        End Get
        Set
            If (String.Equals(Me._szLastUpdateID, value) = false) Then
                Me.SendPropertyChanging
                Me._szLastUpdateID = value
                Me.SendPropertyChanged("szLastUpdateID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastUpdateDate", DbType:="DateTime")>  _
    Public Property dtLastUpdateDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastUpdateDate
        End Get
        Set
            If (Me._dtLastUpdateDate.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._dtLastUpdateDate = value
                Me.SendPropertyChanged("dtLastUpdateDate")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' No Column attribute in this class sets IsVersion or UpdateCheck, so under the default check
    ''' every mapped column, this one included, is compared with its originally read value when an
    ''' update is sent.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iConcurrencyID", DbType:="SmallInt")>  _
    Public Property iConcurrencyID() As System.Nullable(Of Short)
        Get
            Return Me._iConcurrencyID
        End Get
        Set
            If (Me._iConcurrencyID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._iConcurrencyID = value
                Me.SendPropertyChanged("iConcurrencyID")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' A tracking context subscribes here to learn that an object is about to change.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Checks the event's hidden backing field so no handler call is made when nothing is
    ''' subscribed; being Overridable, a subclass can add work or suppress the notice.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    ''' <summary>
    ''' Unlike the changing notice, each call builds new event arguments carrying the property name,
    ''' so binding code can refresh only that property.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Me.PropertyChangedEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

''' <summary>
''' This context exposes only the location table; the assignment class has no property on it.
''' </summary>
<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="Brivano_Test")>  _
Public Class VendorTierTransferLocation_DCDataContext
    Inherits Global.System.Data.Linq.DataContext
    
    ''' <summary>
    ''' Building the mapping model by reflection is cached per mapping source, so one shared
    ''' instance spares every new context from rebuilding it.
    ''' </summary>
    Private Shared mappingSource As Global.System.Data.Linq.Mapping.MappingSource = New AttributeMappingSource()
    
    ''' <summary>
    ''' Reads the BrivaNoConnectionString setting each time a context is made. Each context holds
    ''' its own connection, identity cache and change tracker.
    ''' </summary>
    Public Sub New()
        MyBase.New(My.MySettings.Default.BrivaNoConnectionString, mappingSource)
    End Sub
    
    ''' <summary>
    ''' Takes a connection string instead of the application setting, keeping the shared mapping
    ''' source.
    ''' </summary>
    Public Sub New(ByVal connection As String)
        MyBase.New(connection, mappingSource)
    End Sub
    
    ''' <summary>
    ''' Runs on a connection the caller owns, which lets several contexts or other data code use the
    ''' same connection.
    ''' </summary>
    Public Sub New(ByVal connection As System.Data.IDbConnection)
        MyBase.New(connection, mappingSource)
    End Sub
    
    ''' <summary>
    ''' The parameter hides the shared field, so a caller-supplied source, such as an XML mapping,
    ''' replaces the attribute mapping for this instance.
    ''' </summary>
    Public Sub New(ByVal connection As String, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub
    
    Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub
    
    ''' <summary>
    ''' Queries built on this table run only when enumerated, and objects inserted, changed or
    ''' deleted through it are written when SubmitChanges is called on the same context.
    ''' </summary>
    Public ReadOnly Property tblVendorTierTransferLocation_ALLs() As Global.System.Data.Linq.Table(Of tblVendorTierTransferLocation_ALL)
        Get
            Return Me.GetTable(Of tblVendorTierTransferLocation_ALL)
        End Get
    End Property
End Class

''' <summary>
''' Maps dbo.tblVendorTierTransferLocation using the same setter pattern as the assignment class.
''' </summary>
<Table(Name:="dbo.tblVendorTierTransferLocation")>  _
Public Class tblVendorTierTransferLocation_ALL
    Implements INotifyPropertyChanging, INotifyPropertyChanged
    
    ''' <summary>
    ''' Shared by every instance of this class alone; the assignment class keeps its own copy.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    ''' <summary>
    ''' The key is not marked as database-generated, so the caller must set it before inserting;
    ''' left unset it stays 0, and a second new row with 0 collides in the identity cache.
    ''' </summary>
    Private _lVendorTierTransferLocationID As Integer
    
    Private _lOCID As Integer
    
    Private _lORID As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' Unlike the assignment class's field of the same name, this one is nullable and maps to an
    ''' Int column that allows NULL.
    ''' </summary>
    Private _lOLID As System.Nullable(Of Integer)
    
    Private _lCompanyID As Integer
    
    Private _lCompanyLocationID As Integer
    
    Private _lTierStatusID As System.Nullable(Of Integer)
    
    Private _dtLastSyncDate As System.Nullable(Of Date)
    
    Private _szInsertID As String
    
    Private _dtInsertDate As System.Nullable(Of Date)
    
    Private _szLastUpdateID As String
    
    Private _dtLastUpdateDate As System.Nullable(Of Date)
    
    Private _iConcurrencyID As System.Nullable(Of Short)
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Serves as the identity used by the change tracker and as the update and delete filter for
    ''' this table.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lVendorTierTransferLocationID", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
    Public Property lVendorTierTransferLocationID() As Integer
        Get
            Return Me._lVendorTierTransferLocationID
        End Get
        Set
            If ((Me._lVendorTierTransferLocationID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lVendorTierTransferLocationID = value
                Me.SendPropertyChanged("lVendorTierTransferLocationID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", DbType:="Int NOT NULL")>  _
    Public Property lOCID() As Integer
        Get
            Return Me._lOCID
        End Get
        Set
            If ((Me._lOCID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lOCID = value
                Me.SendPropertyChanged("lOCID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lORID", DbType:="Int")>  _
    Public Property lORID() As System.Nullable(Of Integer)
        Get
            Return Me._lORID
        End Get
        Set
            If (Me._lORID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lORID = value
                Me.SendPropertyChanged("lORID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOLID", DbType:="Int")>  _
    Public Property lOLID() As System.Nullable(Of Integer)
        Get
            Return Me._lOLID
        End Get
        Set
            If (Me._lOLID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lOLID = value
                Me.SendPropertyChanged("lOLID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCompanyID", DbType:="Int NOT NULL")>  _
    Public Property lCompanyID() As Integer
        Get
            Return Me._lCompanyID
        End Get
        Set
            If ((Me._lCompanyID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lCompanyID = value
                Me.SendPropertyChanged("lCompanyID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCompanyLocationID", DbType:="Int NOT NULL")>  _
    Public Property lCompanyLocationID() As Integer
        Get
            Return Me._lCompanyLocationID
        End Get
        Set
            If ((Me._lCompanyLocationID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lCompanyLocationID = value
                Me.SendPropertyChanged("lCompanyLocationID")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' A row may carry no value here; reading it needs a HasValue check before using Value.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lTierStatusID", DbType:="Int")>  _
    Public Property lTierStatusID() As System.Nullable(Of Integer)
        Get
            Return Me._lTierStatusID
        End Get
        Set
            If (Me._lTierStatusID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lTierStatusID = value
                Me.SendPropertyChanged("lTierStatusID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastSyncDate", DbType:="DateTime")>  _
    Public Property dtLastSyncDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastSyncDate
        End Get
        Set
            If (Me._dtLastSyncDate.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._dtLastSyncDate = value
                Me.SendPropertyChanged("dtLastSyncDate")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInsertID", DbType:="VarChar(50)")>  _
    Public Property szInsertID() As String
        Get
            Return Me._szInsertID
        End Get
        Set
            If (String.Equals(Me._szInsertID, value) = false) Then
                Me.SendPropertyChanging
                Me._szInsertID = value
                Me.SendPropertyChanged("szInsertID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtInsertDate", DbType:="DateTime")>  _
    Public Property dtInsertDate() As System.Nullable(Of Date)
        Get
            Return Me._dtInsertDate
        End Get
        Set
            If (Me._dtInsertDate.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._dtInsertDate = value
                Me.SendPropertyChanged("dtInsertDate")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLastUpdateID", DbType:="VarChar(50)")>  _
    Public Property szLastUpdateID() As String
        Get
            Return Me._szLastUpdateID
        End Get
        Set
            If (String.Equals(Me._szLastUpdateID, value) = false) Then
                Me.SendPropertyChanging
                Me._szLastUpdateID = value
                Me.SendPropertyChanged("szLastUpdateID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastUpdateDate", DbType:="DateTime")>  _
    Public Property dtLastUpdateDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastUpdateDate
        End Get
        Set
            If (Me._dtLastUpdateDate.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._dtLastUpdateDate = value
                Me.SendPropertyChanged("dtLastUpdateDate")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iConcurrencyID", DbType:="SmallInt")>  _
    Public Property iConcurrencyID() As System.Nullable(Of Short)
        Get
            Return Me._iConcurrencyID
        End Get
        Set
            ' Same nullable comparison as the other fields: Nothing and 0 differ, so either change
            ' raises both events.
            If (Me._iConcurrencyID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._iConcurrencyID = value
                Me.SendPropertyChanged("iConcurrencyID")
            End If
        End Set
    End Property
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Raises the shared empty-name arguments, as in the assignment class.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Me.PropertyChangedEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

''' <summary>
''' A second context class with its own shared mapping source, exposing two tables through one
''' context.
''' </summary>
<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")>  _
Public Class VendorTierTransferUser_DCDataContext
    Inherits Global.System.Data.Linq.DataContext
    
    ''' <summary>
    ''' Kept separate from the location context's field, so each context class builds and caches its
    ''' own mapping model once.
    ''' </summary>
    Private Shared mappingSource As Global.System.Data.Linq.Mapping.MappingSource = New AttributeMappingSource()
    
    Public Sub New()
        ' Reads the BrivaNoConnectionString setting for each new context.
        MyBase.New(My.MySettings.Default.BrivaNoConnectionString, mappingSource)
    End Sub
    
    Public Sub New(ByVal connection As String)
        MyBase.New(connection, mappingSource)
    End Sub
    
    Public Sub New(ByVal connection As System.Data.IDbConnection)
        MyBase.New(connection, mappingSource)
    End Sub
    
    Public Sub New(ByVal connection As String, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub
    
    Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub
    
    ''' <summary>
    ''' Objects from this table and the next are tracked by the same context, so one SubmitChanges
    ''' writes changes to both, by default inside a single transaction.
    ''' </summary>
    Public ReadOnly Property tblVendorTierTransferUser_Alls() As Global.System.Data.Linq.Table(Of tblVendorTierTransferUser_All)
        Get
            Return Me.GetTable(Of tblVendorTierTransferUser_All)
        End Get
    End Property
    
    ''' <summary>
    ''' Returns the table for the user entity type; like the one above, its queries use this
    ''' context's connection and identity cache.
    ''' </summary>
    Public ReadOnly Property tblVendorTierTransferUser_Users() As Global.System.Data.Linq.Table(Of tblVendorTierTransferUser_User)
        Get
            Return Me.GetTable(Of tblVendorTierTransferUser_User)
        End Get
    End Property
End Class
