' Maps SQL Server tables into LINQ to SQL: a DataContext subclass opens the connection and exposes
' typed tables, and an entity class holds one row of dbo.tblTransactionBillingCompany. Queries
' built on the context's table properties are translated to SQL and return entity instances, which
' that context then tracks. Each entity setter raises PropertyChanging before storing a new value
' and PropertyChanged after it. The context uses the first event to record the row's original
' values, so edits reach the database only when SubmitChanges is called on the same context.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

#Region "Billing Companys"
''' <summary>
''' LINQ to SQL uses this name when it creates a database from the mapping; an open context talks to
''' whatever database its connection string or connection names.
''' </summary>
<Global.System.Data.Linq.Mapping.DatabaseAttribute([Name]:="BrivaNo_Test")>
Public Class TransactionBillingCompany_DCDataContext
    Inherits Global.System.Data.Linq.DataContext

    ''' <summary>
    ''' One attribute-based mapping source is shared by the first three constructors, so the entity
    ''' attributes are read into a model once and reused rather than rebuilt for each new context.
    ''' </summary>
    Private Shared mappingSource As Global.System.Data.Linq.Mapping.MappingSource = New Global.System.Data.Linq.Mapping.AttributeMappingSource()

    Public Sub New()
        ' The connection string is read from the application settings on every construction, so
        ' changing that setting redirects new contexts but not ones already created.
        MyBase.New(Global.MIROREL.My.MySettings.Default.BrivaNoConnectionString, mappingSource)
    End Sub

    Public Sub New(ByVal connection As String)
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(ByVal connection As Global.System.Data.IDbConnection)
        MyBase.New(connection, mappingSource)
    End Sub

    ''' <summary>
    ''' These overloads let a caller supply a different mapping source, such as an XML one; the
    ''' parameter shadows the shared field, so the shared attribute mapping is not used here.
    ''' </summary>
    Public Sub New(ByVal connection As String, ByVal mappingSource As Global.System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(ByVal connection As Global.System.Data.IDbConnection, ByVal mappingSource As Global.System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub

    ''' <summary>
    ''' Queries written on this table run only when enumerated. Rows added with InsertOnSubmit or
    ''' removed with DeleteOnSubmit reach the database only at SubmitChanges.
    ''' </summary>
    Public ReadOnly Property tblTransactionBillingCompanies() As Table(Of tblTransactionBillingCompany)
        Get
            Return Me.GetTable(Of tblTransactionBillingCompany)()
        End Get
    End Property

    Public ReadOnly Property tblTransactionBillingCompany_Balances() As Table(Of tblTransactionBillingCompany_Balance)
        Get
            Return Me.GetTable(Of tblTransactionBillingCompany_Balance)()
        End Get
    End Property
End Class

''' <summary>
''' One object stands for one row. Because a primary key is declared, two queries on the same
''' context that return the same key yield the same instance, and the row can be updated as well as
''' read.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblTransactionBillingCompany")>
Public Class tblTransactionBillingCompany
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' A single shared args object is passed for every property change, so PropertyChanging
    ''' handlers learn which entity is changing but not which property; the name arrives only with
    ''' PropertyChanged.
    ''' </summary>
    Private Shared emptyChangingEventArgs As Global.System.ComponentModel.PropertyChangingEventArgs = New Global.System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    Private _sTransactionBillingCompanyID As String

    ''' <summary>
    ''' Non-nullable Integer fields back NOT NULL columns, so a new entity whose lOCID or lOLID is
    ''' never set is inserted with 0 instead of being rejected.
    ''' </summary>
    Private _lOCID As Integer

    Private _lORID As System.Nullable(Of Integer)

    Private _lOLID As Integer

    Private _lBillingStatusID As Integer

    Private _szBillingNote As String

    ''' <summary>
    ''' The SQL money type keeps four decimal places, so a value set as 12.34567 is saved and read
    ''' back as 12.3457.
    ''' </summary>
    Private _cBillingBalance As System.Nullable(Of Decimal)

    Private _dtLastSyncDate As System.Nullable(Of Date)

    Private _szInsertID As String

    Private _dtInsertDate As System.Nullable(Of Date)

    Private _szLastUpdateID As String

    Private _dtLastUpdateDate As System.Nullable(Of Date)

    ''' <summary>
    ''' No column sets IsVersion or UpdateCheck, so LINQ to SQL's default check puts every original
    ''' column value in the UPDATE's WHERE clause. This field is ordinary data that the context
    ''' never increments itself.
    ''' </summary>
    Private _iConcurrencyID As System.Nullable(Of Short)

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' The context uses this key for identity and to find the row on update and delete. Changing it
    ''' on an entity the context already tracks makes SubmitChanges throw instead of moving the row.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sTransactionBillingCompanyID", DbType:="Char(36) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)>
    Public Property sTransactionBillingCompanyID() As String
        Get
            Return Me._sTransactionBillingCompanyID
        End Get
        Set(ByVal value As String)
            ' Shared String.Equals is ordinal and treats two Nothing values as equal. Re-assigning
            ' Nothing raises no events, while changing only the letter case counts as a change.
            If (String.Equals(Me._sTransactionBillingCompanyID, value) = False) Then
                ' This is raised before the assignment so a tracking context can snapshot the old
                ' values. Swapping these lines would record the new value as original, and the
                ' edit would never be saved.
                Me.SendPropertyChanging()
                Me._sTransactionBillingCompanyID = value
                Me.SendPropertyChanged("sTransactionBillingCompanyID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", DbType:="Int NOT NULL")>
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lORID", DbType:="Int")>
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOLID", DbType:="Int NOT NULL")>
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lBillingStatusID", DbType:="Int NOT NULL")>
    Public Property lBillingStatusID() As Integer
        Get
            Return Me._lBillingStatusID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lBillingStatusID = value) = False) Then
                Me.SendPropertyChanging()
                Me._lBillingStatusID = value
                Me.SendPropertyChanged("lBillingStatusID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Length is not checked here; a note longer than 2048 characters fails only when the server
    ''' runs the INSERT or UPDATE during SubmitChanges.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szBillingNote", DbType:="VarChar(2048)")>
    Public Property szBillingNote() As String
        Get
            Return Me._szBillingNote
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szBillingNote, value) = False) Then
                Me.SendPropertyChanging()
                Me._szBillingNote = value
                Me.SendPropertyChanged("szBillingNote")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_cBillingBalance", DbType:="Money")>
    Public Property cBillingBalance() As System.Nullable(Of Decimal)
        Get
            Return Me._cBillingBalance
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._cBillingBalance.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._cBillingBalance = value
                Me.SendPropertyChanged("cBillingBalance")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastSyncDate", DbType:="DateTime")>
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInsertID", DbType:="VarChar(50)")>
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtInsertDate", DbType:="DateTime")>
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLastUpdateID", DbType:="VarChar(50)")>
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastUpdateDate", DbType:="DateTime")>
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iConcurrencyID", DbType:="SmallInt")>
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

    Public Event PropertyChanging As Global.System.ComponentModel.PropertyChangingEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' An override that does not call the base stops the context from seeing edits made through the
    ''' setters, so those edits are not submitted.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing) = False) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing) = False) Then
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
#End Region
