' Maps dbo.tblValidIncidentPartyInvolved onto two entity classes and exposes both through one LINQ
' to SQL DataContext. The full class carries every column, including the audit and sync fields,
' while the list class maps only the key, name and sequence. Rows come from the database straight
' into the backing fields. Edits go back through the setters, which raise PropertyChanging before
' and PropertyChanged after each real change so the context's change tracker can keep the original
' values. Nothing reaches the database until SubmitChanges is called on the context.
Imports System.Data.Linq.Mapping
Imports System.ComponentModel


<Database(Name := "BrivaNo_Test")>  _
Public Class ValidIncidentPartyInvolvedDataContext
    Inherits System.Data.Linq.DataContext

    ''' <summary>
    ''' Built once per application domain and shared by the constructors that take no mapping
    ''' source. The attribute mapping model is therefore read from the classes once, not per
    ''' context.
    ''' </summary>
    Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New AttributeMappingSource

    ''' <summary>
    ''' Takes its connection string from the application settings, so the target database is chosen
    ''' by configuration rather than by the caller.
    ''' </summary>
    Public Sub New()
        MyBase.New(My.MySettings.Default.BrivaNo_TestConnectionString2, mappingSource)
    End Sub

    Public Sub New(ByVal connection As String)
        MyBase.New(connection, mappingSource)
    End Sub

    ''' <summary>
    ''' With an existing connection the context uses that object as given, and the caller decides
    ''' its lifetime.
    ''' </summary>
    Public Sub New(ByVal connection As System.Data.IDbConnection)
        MyBase.New(connection, mappingSource)
    End Sub

    ''' <summary>
    ''' The mappingSource parameter hides the shared field of the same name. The caller's source is
    ''' used, not the cached one.
    ''' </summary>
    Public Sub New(ByVal connection As String, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub

    ''' <summary>
    ''' Each GetTable call returns the context's table for that entity type, so queries run lazily
    ''' and rows they return are tracked by this context.
    ''' </summary>
    Public ReadOnly Property tblValidIncidentPartyInvolved_Alls() As System.Data.Linq.Table(Of tblValidIncidentPartyInvolved_All)
        Get
            Return Me.GetTable(Of tblValidIncidentPartyInvolved_All)
        End Get
    End Property

    ''' <summary>
    ''' Both properties read the same database table but materialize different classes. The same row
    ''' loaded through each gives two separate objects, and an edit made through one is not seen by
    ''' the other until it is read again.
    ''' </summary>
    Public ReadOnly Property tblValidIncidentPartyInvolved_Lists() As System.Data.Linq.Table(Of tblValidIncidentPartyInvolved_List)
        Get
            Return Me.GetTable(Of tblValidIncidentPartyInvolved_List)
        End Get
    End Property
End Class
  
<Table(Name:="dbo.tblValidIncidentPartyInvolved")>  _
Public Class tblValidIncidentPartyInvolved_All
    Inherits Object
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' Shared across all instances because it never varies. PropertyChanging always reports an
    ''' empty name, so listeners cannot tell which property will change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' Zero until a row is loaded or a value is set, so a new object starts with key 0.
    ''' </summary>
    Private _lIncidentPartyInvolvedID As Integer

    Private _szIncidentPartyInvolvedName As String

    Private _iSequence As Short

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
    ''' Identity for LINQ to SQL tracking and for locating the row in updates and deletes. It
    ''' carries no database-generated setting, so the caller must supply the value on insert.
    ''' </summary>
    <Column(Storage:="_lIncidentPartyInvolvedID", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
    Public Property lIncidentPartyInvolvedID() As Integer
        Get
            Return Me._lIncidentPartyInvolvedID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lIncidentPartyInvolvedID = value) = false) Then
                ' Notifying before the write lets the tracker copy the unchanged value first. If
                ' the order were reversed, it would record the new value as the original.
                Me.SendPropertyChanging
                Me._lIncidentPartyInvolvedID = value
                Me.SendPropertyChanged("lIncidentPartyInvolvedID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Capped at 50 characters here, unlike the 100-character name of the hold-reason mapping. The
    ''' setter checks neither length nor Nothing.
    ''' </summary>
    <Column(Storage:="_szIncidentPartyInvolvedName", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>  _
    Public Property szIncidentPartyInvolvedName() As String
        Get
            Return Me._szIncidentPartyInvolvedName
        End Get
        Set(ByVal value As String)
            ' Ordinal and case-sensitive: renaming "Witness" to "witness" counts as a change,
            ' while assigning Nothing over Nothing does not.
            If (String.Equals(Me._szIncidentPartyInvolvedName, value) = false) Then
                Me.SendPropertyChanging
                Me._szIncidentPartyInvolvedName = value
                Me.SendPropertyChanged("szIncidentPartyInvolvedName")
            End If
        End Set
    End Property

    <Column(Storage:="_iSequence", DbType:="SmallInt NOT NULL")>  _
    Public Property iSequence() As Short
        Get
            Return Me._iSequence
        End Get
        Set(ByVal value As Short)
            If ((Me._iSequence = value) = false) Then
                Me.SendPropertyChanging
                Me._iSequence = value
                Me.SendPropertyChanged("iSequence")
            End If
        End Set
    End Property

    <Column(Storage:="_dtLastSyncDate", DbType:="DateTime")>  _
    Public Property dtLastSyncDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastSyncDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            ' Two empty values compare equal, so clearing an already empty date raises nothing.
            ' Any difference in the date value counts as a change.
            If (Me._dtLastSyncDate.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._dtLastSyncDate = value
                Me.SendPropertyChanged("dtLastSyncDate")
            End If
        End Set
    End Property

    <Column(Storage:="_szInsertID", DbType:="VarChar(50)")>  _
    Public Property szInsertID() As String
        Get
            Return Me._szInsertID
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szInsertID, value) = false) Then
                Me.SendPropertyChanging
                Me._szInsertID = value
                Me.SendPropertyChanged("szInsertID")
            End If
        End Set
    End Property

    <Column(Storage:="_dtInsertDate", DbType:="DateTime")>  _
    Public Property dtInsertDate() As System.Nullable(Of Date)
        Get
            Return Me._dtInsertDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._dtInsertDate.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._dtInsertDate = value
                Me.SendPropertyChanged("dtInsertDate")
            End If
        End Set
    End Property

    <Column(Storage:="_szLastUpdateID", DbType:="VarChar(50)")>  _
    Public Property szLastUpdateID() As String
        Get
            Return Me._szLastUpdateID
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szLastUpdateID, value) = false) Then
                Me.SendPropertyChanging
                Me._szLastUpdateID = value
                Me.SendPropertyChanged("szLastUpdateID")
            End If
        End Set
    End Property

    <Column(Storage:="_dtLastUpdateDate", DbType:="DateTime")>  _
    Public Property dtLastUpdateDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastUpdateDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._dtLastUpdateDate.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._dtLastUpdateDate = value
                Me.SendPropertyChanged("dtLastUpdateDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Mapped with no version or update-check setting, so it is compared on update like any other
    ''' column rather than maintained by LINQ to SQL.
    ''' </summary>
    <Column(Storage:="_iConcurrencyID", DbType:="SmallInt")>  _
    Public Property iConcurrencyID() As System.Nullable(Of Short)
        Get
            Return Me._iConcurrencyID
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._iConcurrencyID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._iConcurrencyID = value
                Me.SendPropertyChanged("iConcurrencyID")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the delegate field Visual Basic generates for the event. It
        ' stays Nothing until a handler is added, and nothing is raised in that case.
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If

    End Sub

    ''' <summary>
    ''' Each call allocates new arguments because each one names the property that changed. That
    ''' name comes from the string literal in the setter.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If

    End Sub
End Class

''' <summary>
''' Maps the same table as the full class but with three columns. Queries through it fetch only
''' those three, an insert through it sends only those three, and on update only these columns take
''' part in the comparison.
''' </summary>
<Table(Name:="dbo.tblValidIncidentPartyInvolved")>  _
Public Class tblValidIncidentPartyInvolved_List
    Inherits Object
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' The list class has no audit, sync or concurrency fields, so changes made through it never
    ''' touch those columns.
    ''' </summary>
    Private _lIncidentPartyInvolvedID As Integer

    Private _szIncidentPartyInvolvedName As String

    Private _iSequence As Short

    Public Sub New()
        MyBase.New
    End Sub

    ''' <summary>
    ''' Same key mapping as the full class, so both classes identify a given row by the same value.
    ''' </summary>
    <Column(Storage:="_lIncidentPartyInvolvedID", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
    Public Property lIncidentPartyInvolvedID() As Integer
        Get
            Return Me._lIncidentPartyInvolvedID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lIncidentPartyInvolvedID = value) = false) Then
                Me.SendPropertyChanging
                Me._lIncidentPartyInvolvedID = value
                Me.SendPropertyChanged("lIncidentPartyInvolvedID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The same 50-character NOT NULL limits apply here as in the full class, and this setter
    ''' likewise does not check them.
    ''' </summary>
    <Column(Storage:="_szIncidentPartyInvolvedName", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>  _
    Public Property szIncidentPartyInvolvedName() As String
        Get
            Return Me._szIncidentPartyInvolvedName
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szIncidentPartyInvolvedName, value) = false) Then
                Me.SendPropertyChanging
                Me._szIncidentPartyInvolvedName = value
                Me.SendPropertyChanged("szIncidentPartyInvolvedName")
            End If
        End Set
    End Property

    <Column(Storage:="_iSequence", DbType:="SmallInt NOT NULL")>  _
    Public Property iSequence() As Short
        Get
            Return Me._iSequence
        End Get
        Set(ByVal value As Short)
            ' Equality check first, so reassigning the same sequence raises no events and leaves
            ' the row unmodified for the tracker.
            If ((Me._iSequence = value) = false) Then
                Me.SendPropertyChanging
                Me._iSequence = value
                Me.SendPropertyChanged("iSequence")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Reuses the shared empty-name arguments and raises only when a handler is attached, as in the
    ''' full class.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If

    End Sub

    ''' <summary>
    ''' Overridable like its changing counterpart, so a subclass can react to each named change. The
    ''' equality check in every setter runs before this is reached.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If

    End Sub
End Class
