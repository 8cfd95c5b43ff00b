Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

''' <summary>
''' Writes dbo.tblRoles; the key comes from procPDSANextID("tblRoles").
''' </summary>
<Database(Name:="BrivaNo_Test")>
Public Class Roles_DCDataContext
    Inherits DataContext

    ''' <summary>
    ''' Shared for the same reason as in the other contexts: the mapping is read from the attributes
    ''' once per type.
    ''' </summary>
    Private Shared mappingSource As MappingSource = New AttributeMappingSource

    ''' <summary>
    ''' There is no parameterless constructor here, so every caller names the connection.
    ''' </summary>
    Public Sub New(ByVal connection As String)
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(ByVal connection As IDbConnection)
        MyBase.New(connection, mappingSource)
    End Sub

    Public ReadOnly Property tblRole_Alls() As Table(Of tblRole_All)
        Get
            ' Inserts queued through this table are written only when SubmitChanges runs on the
            ' same context instance.
            Return Me.GetTable(Of tblRole_All)
        End Get
    End Property
End Class

''' <summary>
''' A role of a company. The key is not database generated; the caller sets it before insert.
''' </summary>
<Table(Name:="dbo.tblRoles")>
Public Class tblRole_All
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' A single shared instance with an empty name is used for every PropertyChanging raise, so the
    ''' event does not say which column changes.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _lRolesID As Integer

    Private _lOCID As Integer

    Private _lCompanyID As System.Nullable(Of Integer)

    Private _szRolesName As String

    Private _szDescription As String

    Private _lRoleTypeID As Integer

    Private _bytAutoAddCompany As System.Nullable(Of Byte)

    Private _bytAutoAddWebListbar As System.Nullable(Of Byte)

    Private _bytAutoAddWebMenu As System.Nullable(Of Byte)

    Private _bytAutoAddWinListbar As System.Nullable(Of Byte)

    Private _dtLastSyncDate As System.Nullable(Of Date)

    Private _szInsertID As String

    Private _dtInsertDate As System.Nullable(Of Date)

    Private _szLastUpdateID As String

    Private _dtLastUpdateDate As System.Nullable(Of Date)

    Private _iConcurrencyID As System.Nullable(Of Short)

    ''' <summary>
    ''' The key is not generated by the database, so the insert writes the value the caller set.
    ''' Without an assignment, the row goes in with 0. Changing the key of a row the context already
    ''' tracks is refused when changes are submitted.
    ''' </summary>
    <Column(Storage:="_lRolesID", DbType:="Int NOT NULL", IsPrimaryKey:=True)>
    Public Property lRolesID() As Integer
        Get
            Return Me._lRolesID
        End Get
        Set(value As Integer)
            ' Assigning a value equal to the stored one raises no events and leaves the row
            ' unmodified in the tracker.
            If ((Me._lRolesID = value) = False) Then
                ' The changing event comes first so that a tracking context can save the original
                ' values before this assignment overwrites them.
                Me.SendPropertyChanging()
                Me._lRolesID = value
                Me.SendPropertyChanged("lRolesID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Mapped as NOT NULL to a plain Integer, so an unset value is written as 0 rather than NULL.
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
    ''' Unlike lOCID, this column is nullable. Nothing is written as NULL, while 0 is written as 0;
    ''' the two are distinct values.
    ''' </summary>
    <Column(Storage:="_lCompanyID", DbType:="Int")>
    Public Property lCompanyID() As System.Nullable(Of Integer)
        Get
            Return Me._lCompanyID
        End Get
        Set(value As System.Nullable(Of Integer))
            ' Nullable Equals treats two Nothing values as equal and Nothing against a number as
            ' different. Going from 5 to Nothing therefore raises both events.
            If (Me._lCompanyID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lCompanyID = value
                Me.SendPropertyChanged("lCompanyID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The column is NOT NULL, so a row whose name is still Nothing is rejected when it is
    ''' submitted. At most 50 characters fit.
    ''' </summary>
    <Column(Storage:="_szRolesName", DbType:="VarChar(50) NOT NULL", CanBeNull:=False)>
    Public Property szRolesName() As String
        Get
            Return Me._szRolesName
        End Get
        Set(value As String)
            ' The shared String.Equals tolerates Nothing on either side and is case-sensitive.
            ' Renaming "Admin" to "admin" counts as a change and is written.
            If (String.Equals(Me._szRolesName, value) = False) Then
                Me.SendPropertyChanging()
                Me._szRolesName = value
                Me.SendPropertyChanged("szRolesName")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Up to 1024 characters fit. Nothing is allowed and is stored as NULL.
    ''' </summary>
    <Column(Storage:="_szDescription", DbType:="VarChar(1024)")>
    Public Property szDescription() As String
        Get
            Return Me._szDescription
        End Get
        Set(value As String)
            If (String.Equals(Me._szDescription, value) = False) Then
                Me.SendPropertyChanging()
                Me._szDescription = value
                Me.SendPropertyChanged("szDescription")
            End If
        End Set
    End Property

    <Column(Storage:="_lRoleTypeID", DbType:="Int NOT NULL")>
    Public Property lRoleTypeID() As Integer
        Get
            Return Me._lRoleTypeID
        End Get
        Set(value As Integer)
            If ((Me._lRoleTypeID = value) = False) Then
                Me.SendPropertyChanging()
                Me._lRoleTypeID = value
                Me.SendPropertyChanged("lRoleTypeID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' TinyInt holds 0 to 255, the same range as Byte, so any Byte value fits the column. Nothing
    ''' is stored as NULL, which is distinct from 0.
    ''' </summary>
    <Column(Storage:="_bytAutoAddCompany", DbType:="TinyInt")>
    Public Property bytAutoAddCompany() As System.Nullable(Of Byte)
        Get
            Return Me._bytAutoAddCompany
        End Get
        Set(value As System.Nullable(Of Byte))
            ' The same Nullable comparison as the other nullable columns: only a real difference
            ' raises the events.
            If (Me._bytAutoAddCompany.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._bytAutoAddCompany = value
                Me.SendPropertyChanged("bytAutoAddCompany")
            End If
        End Set
    End Property

    <Column(Storage:="_bytAutoAddWebListbar", DbType:="TinyInt")>
    Public Property bytAutoAddWebListbar() As System.Nullable(Of Byte)
        Get
            Return Me._bytAutoAddWebListbar
        End Get
        Set(value As System.Nullable(Of Byte))
            If (Me._bytAutoAddWebListbar.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._bytAutoAddWebListbar = value
                Me.SendPropertyChanged("bytAutoAddWebListbar")
            End If
        End Set
    End Property

    <Column(Storage:="_bytAutoAddWebMenu", DbType:="TinyInt")>
    Public Property bytAutoAddWebMenu() As System.Nullable(Of Byte)
        Get
            Return Me._bytAutoAddWebMenu
        End Get
        Set(value As System.Nullable(Of Byte))
            If (Me._bytAutoAddWebMenu.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._bytAutoAddWebMenu = value
                Me.SendPropertyChanged("bytAutoAddWebMenu")
            End If
        End Set
    End Property

    <Column(Storage:="_bytAutoAddWinListbar", DbType:="TinyInt")>
    Public Property bytAutoAddWinListbar() As System.Nullable(Of Byte)
        Get
            Return Me._bytAutoAddWinListbar
        End Get
        Set(value As System.Nullable(Of Byte))
            If (Me._bytAutoAddWinListbar.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._bytAutoAddWinListbar = value
                Me.SendPropertyChanged("bytAutoAddWinListbar")
            End If
        End Set
    End Property

    ''' <summary>
    ''' DateTime columns keep time to about a third of a millisecond, so a value read back may
    ''' differ slightly from the value set.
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
    ''' Like the other VarChar(50) columns, this holds at most 50 characters.
    ''' </summary>
    <Column(Storage:="_szInsertID", DbType:="VarChar(50)")>
    Public Property szInsertID() As String
        Get
            Return Me._szInsertID
        End Get
        Set(value As String)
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
    ''' No member is marked as the version, so this is an ordinary column in the mapping. Updates
    ''' check the original values of the mapped columns for conflicts.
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
    ''' An override that does not raise PropertyChanging hides changes from a tracking context, and
    ''' they are not saved.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If Not PropertyChangingEvent Is Nothing Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If Not PropertyChangedEvent Is Nothing Then
            ' A new argument object carries the name passed by the setter, so bound listeners know
            ' which property changed.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
