Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

''' <summary>
''' Reads and writes dbo.tblRolePermissions; the key comes from
''' procPDSANextID("tblRolePermissions").
''' </summary>
<Database(Name:="BrivaNo_Test")>
Public Class RolePermissions_DCDataContext
    Inherits DataContext

    ''' <summary>
    ''' The mapping is read from the Table and Column attributes once for this type and shared by
    ''' every context built here. Creating a new context per call therefore does not rebuild the
    ''' metadata.
    ''' </summary>
    Private Shared mappingSource As MappingSource = New AttributeMappingSource

    Public Sub New()
        ' Takes the connection string from the application settings. The two other constructors
        ' let the caller choose the database or reuse an open connection instead.
        MyBase.New(My.MySettings.Default.BrivaNoConnectionString, mappingSource)
    End Sub

    Public Sub New(ByVal connection As String)
        MyBase.New(connection, mappingSource)
    End Sub

    ''' <summary>
    ''' With an existing connection, the context runs its commands on that connection rather than
    ''' opening one from a string.
    ''' </summary>
    Public Sub New(ByVal connection As IDbConnection)
        MyBase.New(connection, mappingSource)
    End Sub

    Public ReadOnly Property tblRolePermission_Alls() As Table(Of tblRolePermission_All)
        Get
            ' Queries on this table are translated to SQL and run when they are enumerated.
            ' Inserts and deletes queued on it are written only when SubmitChanges is called on
            ' the same context.
            Return Me.GetTable(Of tblRolePermission_All)
        End Get
    End Property
End Class

''' <summary>
''' A permission granted to a role. The key is not database generated; the caller sets it before
''' insert.
''' </summary>
<Table(Name:="dbo.tblRolePermissions")>
Public Class tblRolePermission_All
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' One shared argument object with an empty property name serves every PropertyChanging raise,
    ''' so nothing is allocated per change. Listeners learn that the row is about to change, not
    ''' which column.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _lRolePermissionsID As Integer

    Private _lRolesID As Integer

    Private _lPermissionsID As Integer

    Private _lPermissionTypeID As Integer

    ''' <summary>
    ''' DateTime columns store time to about a third of a millisecond, so a value read back can
    ''' differ in its last digits from the value that was set.
    ''' </summary>
    Private _dtLastSyncDate As System.Nullable(Of Date)

    Private _szInsertID As String

    Private _dtInsertDate As System.Nullable(Of Date)

    Private _szLastUpdateID As String

    Private _dtLastUpdateDate As System.Nullable(Of Date)

    Private _iConcurrencyID As System.Nullable(Of Short)

    ''' <summary>
    ''' The key is not marked as database generated, so SubmitChanges writes whatever value was set.
    ''' Left unset, the Integer default 0 is inserted. Changing this value on a row the context
    ''' already tracks is refused when changes are submitted, because it is the row's identity.
    ''' </summary>
    <Column(Storage:="_lRolePermissionsID", DbType:="Int NOT NULL", IsPrimaryKey:=True)>
    Public Property lRolePermissionsID() As Integer
        Get
            Return Me._lRolePermissionsID
        End Get
        Set(value As Integer)
            ' Assigning the same value raises no events, so the change tracker does not treat the
            ' row as modified.
            If ((Me._lRolePermissionsID = value) = False) Then
                ' Changing is raised before the field is overwritten so that a tracking context
                ' can copy the original values first. Swapping these steps would record the new
                ' value as the original.
                Me.SendPropertyChanging()
                Me._lRolePermissionsID = value
                Me.SendPropertyChanged("lRolePermissionsID")
            End If
        End Set
    End Property

    <Column(Storage:="_lRolesID", DbType:="Int NOT NULL")>
    Public Property lRolesID() As Integer
        Get
            Return Me._lRolesID
        End Get
        Set(value As Integer)
            If ((Me._lRolesID = value) = False) Then
                Me.SendPropertyChanging()
                Me._lRolesID = value
                Me.SendPropertyChanged("lRolesID")
            End If
        End Set
    End Property

    <Column(Storage:="_lPermissionsID", DbType:="Int NOT NULL")>
    Public Property lPermissionsID() As Integer
        Get
            Return Me._lPermissionsID
        End Get
        Set(value As Integer)
            If ((Me._lPermissionsID = value) = False) Then
                Me.SendPropertyChanging()
                Me._lPermissionsID = value
                Me.SendPropertyChanged("lPermissionsID")
            End If
        End Set
    End Property

    <Column(Storage:="_lPermissionTypeID", DbType:="Int NOT NULL")>
    Public Property lPermissionTypeID() As Integer
        Get
            Return Me._lPermissionTypeID
        End Get
        Set(value As Integer)
            If ((Me._lPermissionTypeID = value) = False) Then
                Me.SendPropertyChanging()
                Me._lPermissionTypeID = value
                Me.SendPropertyChanged("lPermissionTypeID")
            End If
        End Set
    End Property

    <Column(Storage:="_dtLastSyncDate", DbType:="DateTime")>
    Public Property dtLastSyncDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastSyncDate
        End Get
        Set(value As System.Nullable(Of Date))
            ' Nullable Equals treats Nothing and Nothing as equal, and Nothing against a date as
            ' different. Clearing a set date therefore raises both events and is written as NULL.
            If (Me._dtLastSyncDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtLastSyncDate = value
                Me.SendPropertyChanged("dtLastSyncDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The column holds at most 50 characters, so a longer value does not fit when it is submitted.
    ''' </summary>
    <Column(Storage:="_szInsertID", DbType:="VarChar(50)")>
    Public Property szInsertID() As String
        Get
            Return Me._szInsertID
        End Get
        Set(value As String)
            ' The shared String.Equals accepts Nothing on either side and compares
            ' case-sensitively, so changing "abc" to "ABC" counts as a change.
            If (String.Equals(Me._szInsertID, value) = False) Then
                Me.SendPropertyChanging()
                Me._szInsertID = value
                Me.SendPropertyChanged("szInsertID")
            End If
        End Set
    End Property

    <Column(Storage:="_dtInsertDate", DbType:="DateTime")>
    Public Property dtInsertDate() As System.Nullable(Of Date)
        Get
            Return Me._dtInsertDate
        End Get
        Set(value As System.Nullable(Of Date))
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
    ''' No column is marked as the version, so this is an ordinary column in the mapping. On update,
    ''' the conflict check compares the original values of the mapped columns, not this one alone.
    ''' </summary>
    <Column(Storage:="_iConcurrencyID", DbType:="SmallInt")>
    Public Property iConcurrencyID() As System.Nullable(Of Short)
        Get
            Return Me._iConcurrencyID
        End Get
        Set(value As System.Nullable(Of Short))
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
    ''' An override must still raise PropertyChanging; otherwise a tracking context misses the
    ''' change and never writes it.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If Not PropertyChangingEvent Is Nothing Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If Not PropertyChangedEvent Is Nothing Then
            ' A new argument object carries the property name given by each setter to listeners
            ' such as bound views.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
