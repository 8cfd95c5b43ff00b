' Maps the vendor authorization history table for LINQ to SQL. The data context opens a connection
' and hands out a queryable table of history rows, and each row object holds one mapped column per
' property. Every context of the class reads its mapping from the Table and Column attributes
' through one shared AttributeMappingSource. Every setter compares the new value with the stored
' one. Only when they differ does it raise PropertyChanging, write the backing field, then raise
' PropertyChanged with the property name, which is how the context's change tracking learns of
' edits before SubmitChanges.
#Region " Imports "

Imports System.Data.Linq.Mapping
Imports System.Security.Cryptography
Imports System.Web
Imports System.Xml.Serialization
Imports System.ComponentModel
Imports Common.BaseClasses

#End Region

<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")> _
Partial Public Class VendorAuthorizationHistory_DCDataContext
    Inherits Global.System.Data.Linq.DataContext

    ''' <summary>
    ''' Shared, so the one attribute-based mapping source serves every context of this class built
    ''' through the constructors that take no mapping source.
    ''' </summary>
    Private Shared mappingSource As Global.System.Data.Linq.Mapping.MappingSource = New AttributeMappingSource()

#Region "Extensibility Method Definitions"
    Partial Private Sub OnCreated()
    End Sub
#End Region

    ''' <summary>
    ''' Reads its connection string from the BrivaNoConnectionString application setting; the string
    ''' or IDbConnection overloads point the context elsewhere. OnCreated runs last in every
    ''' constructor, after the base context is set up, and the call disappears entirely when no
    ''' other partial declaration gives it a body.
    ''' </summary>
    Public Sub New()
        MyBase.New(My.MySettings.Default.BrivaNoConnectionString, mappingSource)
        OnCreated()
    End Sub

    Public Sub New(ByVal connection As String)
        MyBase.New(connection, mappingSource)
        OnCreated()
    End Sub

    ''' <summary>
    ''' Takes an existing connection object, so the context works over that connection rather than
    ''' building one from a string.
    ''' </summary>
    Public Sub New(ByVal connection As System.Data.IDbConnection)
        MyBase.New(connection, mappingSource)
        OnCreated()
    End Sub

    ''' <summary>
    ''' The mappingSource parameter shadows the shared field of the same name, so here the caller's
    ''' mapping source is used instead of the attribute source above.
    ''' </summary>
    Public Sub New(ByVal connection As String, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
        OnCreated()
    End Sub

    Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
        OnCreated()
    End Sub

    ''' <summary>
    ''' Each read calls GetTable for the row type; queries on the result are translated to SQL
    ''' against dbo.tblVendorAuthorizationHistory and run when enumerated, while InsertOnSubmit and
    ''' DeleteOnSubmit on it only queue work until SubmitChanges.
    ''' </summary>
    Public ReadOnly Property tblVendorAuthorizationHistory_Alls() As System.Data.Linq.Table(Of tblVendorAuthorizationHistory_All)
        Get
            Return Me.GetTable(Of tblVendorAuthorizationHistory_All)()
        End Get
    End Property
End Class

<Table(Name:="dbo.tblVendorAuthorizationHistory")> _
Partial Public Class tblVendorAuthorizationHistory_All

    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' One shared args object with an empty property name is reused for every PropertyChanging
    ''' notification, so its handlers learn that this row is about to change but not which property;
    ''' PropertyChanged does carry the name.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _lAuthorizationHistoryID As Integer
    Private _lOCID As Integer
    ''' <summary>
    ''' Nullable because its column allows NULL, unlike lOCID and lOLID, which are plain Integer for
    ''' NOT NULL columns; an unset plain Integer is 0 and would be written as 0.
    ''' </summary>
    Private _lORID As Global.System.Nullable(Of Integer)
    Private _lOLID As Integer
    Private _szActionType As String
    Private _szAuthorizedBy As String
    Private _lAuthorizedUserID As Integer
    Private _szAuthorizedUserFullName As String

    ''' <summary>
    ''' Audit and sync fields, all optional; nothing in this class fills them in, so callers set
    ''' them before submitting if they want them stored.
    ''' </summary>
    Private _dtLastSyncDate As Global.System.Nullable(Of Date)
    Private _szInsertID As String
    Private _dtInsertDate As Global.System.Nullable(Of Date)
    Private _szLastUpdateID As String
    Private _dtLastUpdateDate As Global.System.Nullable(Of Date)
    Private _iConcurrencyID As Global.System.Nullable(Of Short)

#Region "Extensibility Method Definitions"
    Partial Private Sub OnCreated()
    End Sub
#End Region

    Public Sub New()
        MyBase.New()
        OnCreated()
    End Sub

    ''' <summary>
    ''' Identity primary key: the database assigns it on insert, LINQ to SQL leaves it out of the
    ''' INSERT, and AutoSync.OnInsert copies the new value back into this property after
    ''' SubmitChanges, so a new row reads 0 until then.
    ''' </summary>
    <Column(Storage:="_lAuthorizationHistoryID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property lAuthorizationHistoryID() As Integer
        Get
            Return Me._lAuthorizationHistoryID
        End Get
        Set(ByVal value As Integer)
            ' Assigning the value already held returns with no events, so the row is not treated
            ' as modified; PropertyChanging fires before the field is written so a listener can
            ' still see the old value.
            If ((Me._lAuthorizationHistoryID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._lAuthorizationHistoryID = value
                Me.SendPropertyChanged("lAuthorizationHistoryID")
            End If
        End Set
    End Property

    <Column(Storage:="_lOCID", DbType:="Int NOT NULL")> _
    Public Property lOCID() As Integer
        Get
            Return Me._lOCID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lOCID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._lOCID = value
                Me.SendPropertyChanged("lOCID")
            End If
        End Set
    End Property

    <Column(Storage:="_lORID", DbType:="Int")> _
    Public Property lORID() As Global.System.Nullable(Of Integer)
        Get
            Return Me._lORID
        End Get
        Set(ByVal value As Global.System.Nullable(Of Integer))
            ' Nullable Equals treats two empty values as equal and an empty value as unequal to
            ' any number: Nothing to Nothing raises nothing, while Nothing to 5 or 5 to Nothing
            ' raises both events.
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
            If ((Me._lOLID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._lOLID = value
                Me.SendPropertyChanged("lOLID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nothing here rejects Nothing or strings longer than 50 characters; the NOT NULL and
    ''' VarChar(50) limits named in the attribute are not enforced by the setter.
    ''' </summary>
    <Column(Storage:="_szActionType", DbType:="VarChar(50) NOT NULL", CanBeNull:=False)> _
    Public Property szActionType() As String
        Get
            Return Me._szActionType
        End Get
        Set(ByVal value As String)
            ' Shared String.Equals compares ordinally and accepts Nothing on either side: "abc" to
            ' "ABC" counts as a change, Nothing to Nothing does not, and Nothing to an empty
            ' string does.
            If (String.Equals(Me._szActionType, value) = False) Then
                Me.SendPropertyChanging()
                Me._szActionType = value
                Me.SendPropertyChanged("szActionType")
            End If
        End Set
    End Property

    <Column(Storage:="_szAuthorizedBy", DbType:="VarChar(50) NOT NULL", CanBeNull:=False)> _
    Public Property szAuthorizedBy() As String
        Get
            Return Me._szAuthorizedBy
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szAuthorizedBy, value) = False) Then
                Me.SendPropertyChanging()
                Me._szAuthorizedBy = value
                Me.SendPropertyChanged("szAuthorizedBy")
            End If
        End Set
    End Property

    <Column(Storage:="_lAuthorizedUserID", DbType:="Int NOT NULL")> _
    Public Property lAuthorizedUserID() As Integer
        Get
            Return Me._lAuthorizedUserID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lAuthorizedUserID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._lAuthorizedUserID = value
                Me.SendPropertyChanged("lAuthorizedUserID")
            End If
        End Set
    End Property

    <Column(Storage:="_szAuthorizedUserFullName", DbType:="VarChar(50) NOT NULL", CanBeNull:=False)> _
    Public Property szAuthorizedUserFullName() As String
        Get
            Return Me._szAuthorizedUserFullName
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szAuthorizedUserFullName, value) = False) Then
                Me.SendPropertyChanging()
                Me._szAuthorizedUserFullName = value
                Me.SendPropertyChanged("szAuthorizedUserFullName")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same nullable comparison as lORID: only a real difference in date, or a switch between empty
    ''' and set, raises the events.
    ''' </summary>
    <Column(Storage:="_dtLastSyncDate", DbType:="DateTime")> _
    Public Property dtLastSyncDate() As Global.System.Nullable(Of Date)
        Get
            Return Me._dtLastSyncDate
        End Get
        Set(ByVal value As Global.System.Nullable(Of Date))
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
    Public Property dtInsertDate() As Global.System.Nullable(Of Date)
        Get
            Return Me._dtInsertDate
        End Get
        Set(ByVal value As Global.System.Nullable(Of Date))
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
    Public Property dtLastUpdateDate() As Global.System.Nullable(Of Date)
        Get
            Return Me._dtLastUpdateDate
        End Get
        Set(ByVal value As Global.System.Nullable(Of Date))
            If (Me._dtLastUpdateDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtLastUpdateDate = value
                Me.SendPropertyChanged("dtLastUpdateDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Mapped as an ordinary SmallInt column; nothing in this class increments it or marks it as a
    ''' version column.
    ''' </summary>
    <Column(Storage:="_iConcurrencyID", DbType:="SmallInt")> _
    Public Property iConcurrencyID() As Global.System.Nullable(Of Short)
        Get
            Return Me._iConcurrencyID
        End Get
        Set(ByVal value As Global.System.Nullable(Of Short))
            If (Me._iConcurrencyID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._iConcurrencyID = value
                Me.SendPropertyChanged("iConcurrencyID")
            End If
        End Set
    End Property

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    ''' <summary>
    ''' PropertyChangingEvent is the hidden delegate field Visual Basic declares for the
    ''' PropertyChanging event; it is Nothing while no handler is attached, and then nothing is
    ''' raised. Overridable, so a subclass can replace the notification.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing) _
                    = True) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Builds a fresh args object carrying propertyName on each call; each setter passes its own
    ''' property name, so a listener can tell which column changed.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Not (Me.PropertyChangedEvent) Is Nothing) _
                    = True) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
