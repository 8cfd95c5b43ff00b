''' <summary>
''' Maps rows of the database view dbo.viewStorageLotLocation_RC to viewStorageLotLocation_RC_All
''' objects through LINQ to SQL, and exposes them as queryable tables on one DataContext together
''' with ViewStorageLotLocation_All. A caller creates the context, optionally with its own
''' connection or mapping source, and then writes LINQ queries against the table properties. The
''' queries become SQL when they are enumerated. Each returned row is materialized by writing its
''' column values straight into the private fields named in the Storage settings. Every context
''' instance shares one attribute-based mapping source, so the model read from the TableAttribute
''' and ColumnAttribute markers is built once and reused. No column of the entity is marked as a
''' primary key, so LINQ to SQL treats these rows as read-only.
''' </summary>
<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")> _
Public Class ViewStorageLotLocation_RC_DCDataContext
	Inherits System.Data.Linq.DataContext

    ''' <summary>
    ''' Shared by every instance of this context, so LINQ to SQL builds the metadata model from the
    ''' class attributes once for this mapping source and reuses it, and creating many short-lived
    ''' contexts does not repeat that reflection work.
    ''' </summary>
    Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New Global.System.Data.Linq.Mapping.AttributeMappingSource()

    Public Sub New()
        ' Parameterless instances use the BrivaNo_TestConnectionString3 setting.
        ' ViewSkipVendorList_DCDataContext uses BrivaNoConnectionString instead, so the two
        ' contexts can point at different databases.
        MyBase.New(My.MySettings.Default.BrivaNo_TestConnectionString3, mappingSource)
    End Sub

    ''' <summary>
    ''' DataContext accepts either a full connection string or a database file path here, and the
    ''' shared attribute mapping is used.
    ''' </summary>
    Public Sub New(ByVal connection As String)
        MyBase.New(connection, mappingSource)
    End Sub

    ''' <summary>
    ''' Runs queries over a connection object the caller has already created instead of building one
    ''' from a string, still with the shared attribute mapping.
    ''' </summary>
    Public Sub New(ByVal connection As System.Data.IDbConnection)
        MyBase.New(connection, mappingSource)
    End Sub

    ''' <summary>
    ''' The mappingSource parameter shadows the shared field of the same name, so the caller's
    ''' mapping replaces the attribute-based one for this instance only.
    ''' </summary>
    Public Sub New(ByVal connection As String, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub

    ''' <summary>
    ''' Both the connection object and the mapping come from the caller, so neither the shared
    ''' mapping nor the settings connection string is involved.
    ''' </summary>
    Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub

    ''' <summary>
    ''' Each call returns the context's Table for the row class, and building it sends nothing to
    ''' the database; SQL runs only when a query over it is enumerated, for example by For Each or
    ''' ToList.
    ''' </summary>
    Public ReadOnly Property viewStorageLotLocation_RC_Alls() As System.Data.Linq.Table(Of viewStorageLotLocation_RC_All)
        Get
            Return Me.GetTable(Of viewStorageLotLocation_RC_All)()
        End Get
    End Property

    ''' <summary>
    ''' Exposes a second row type through the same context and connection; the view and columns it
    ''' reads come from the attributes on ViewStorageLotLocation_All itself, not from this class.
    ''' </summary>
    Public ReadOnly Property ViewStorageLotLocation_Alls() As System.Data.Linq.Table(Of ViewStorageLotLocation_All)
        Get
            Return Me.GetTable(Of ViewStorageLotLocation_All)()
        End Get
    End Property
End Class

'''<summary>
'''If you create BrivaNo_Multi-purpose table, Please use viewStorageLotLocation_RC_All
'''</summary>
'''<remarks>
'''If you create BrivaNo_Multi-purpose table, Please use viewStorageLotLocation_RC_All
'''</remarks>
<global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.viewStorageLotLocation_RC")> _
Public Class viewStorageLotLocation_RC_All

    ''' <summary>
    ''' When rows are read, LINQ to SQL fills these backing fields directly because each
    ''' ColumnAttribute names one of them as Storage; the property setters below run only when other
    ''' code assigns a value.
    ''' </summary>
    Private _lCompanyID As Integer
    Private _lCompanyLocationID As Integer
    Private _lCompanyLotLocationID As Integer
    Private _szCompanyName As String
    Private _szLocationName As String
    Private _szLotLocationName As String
    Private _szLotAddress1 As String
    Private _szLotAddress2 As String
    Private _szLotCounty As String
    Private _szLotCity As String
    Private _sStateCode As String
    Private _szLotZipcode As String
    Private _lLotCountryID As System.Nullable(Of Integer)
    Private _bytLotDisabled As System.Nullable(Of Byte)
    Private _szDisplay As String
    Private _bytTransportLot As System.Nullable(Of Byte)
    Private _lLotStateID As Integer

    ''' <summary>
    ''' LINQ to SQL needs a parameterless constructor so it can create one instance for each
    ''' returned row before filling its fields.
    ''' </summary>
    Sub New()
        MyBase.New()
    End Sub

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCompanyID", DbType:="Int NOT NULL")> _
    Public Property lCompanyID() As Integer
        Get
            Return Me._lCompanyID
        End Get
        Set(ByVal value As Integer)
            ' Stores the value only when it differs: with _lCompanyID at 5, assigning 5 leaves the
            ' field untouched and assigning 7 stores 7; no event is raised either way.
            If ((Me._lCompanyID = value) = False) Then
                Me._lCompanyID = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCompanyLocationID", DbType:="Int NOT NULL")> _
    Public Property lCompanyLocationID() As Integer
        Get
            Return Me._lCompanyLocationID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lCompanyLocationID = value) = False) Then
                Me._lCompanyLocationID = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCompanyLotLocationID", DbType:="Int NOT NULL")> _
    Public Property lCompanyLotLocationID() As Integer
        Get
            Return Me._lCompanyLotLocationID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lCompanyLotLocationID = value) = False) Then
                Me._lCompanyLotLocationID = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' VarChar(70) and NOT NULL describe the database column, and the setter checks neither, so a
    ''' longer string or Nothing is accepted in memory.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szCompanyName", DbType:="VarChar(70) NOT NULL", CanBeNull:=False)> _
    Public Property szCompanyName() As String
        Get
            Return Me._szCompanyName
        End Get
        Set(ByVal value As String)
            ' String.Equals is ordinal and case-sensitive and treats two Nothing values as equal,
            ' so replacing "abc" with "ABC" is stored but Nothing over Nothing is skipped.
            If (String.Equals(Me._szCompanyName, value) = False) Then
                Me._szCompanyName = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLocationName", DbType:="VarChar(70) NOT NULL", CanBeNull:=False)> _
    Public Property szLocationName() As String
        Get
            Return Me._szLocationName
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szLocationName, value) = False) Then
                Me._szLocationName = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLotLocationName", DbType:="VarChar(50) NOT NULL", CanBeNull:=False)> _
    Public Property szLotLocationName() As String
        Get
            Return Me._szLotLocationName
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szLotLocationName, value) = False) Then
                Me._szLotLocationName = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLotAddress1", DbType:="VarChar(50) NOT NULL", CanBeNull:=False)> _
    Public Property szLotAddress1() As String
        Get
            Return Me._szLotAddress1
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szLotAddress1, value) = False) Then
                Me._szLotAddress1 = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Without NOT NULL the view may return NULL here, which arrives as Nothing, so code reading
    ''' this address line must allow for it.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLotAddress2", DbType:="VarChar(50)")> _
    Public Property szLotAddress2() As String
        Get
            Return Me._szLotAddress2
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szLotAddress2, value) = False) Then
                Me._szLotAddress2 = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLotCounty", DbType:="VarChar(50)")> _
    Public Property szLotCounty() As String
        Get
            Return Me._szLotCounty
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szLotCounty, value) = False) Then
                Me._szLotCounty = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLotCity", DbType:="VarChar(50) NOT NULL", CanBeNull:=False)> _
    Public Property szLotCity() As String
        Get
            Return Me._szLotCity
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szLotCity, value) = False) Then
                Me._szLotCity = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Char(2) is fixed length, so SQL Server pads a one-character value with a trailing space and
    ''' it comes back as two characters.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sStateCode", DbType:="Char(2) NOT NULL", CanBeNull:=False)> _
    Public Property sStateCode() As String
        Get
            Return Me._sStateCode
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._sStateCode, value) = False) Then
                Me._sStateCode = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLotZipcode", DbType:="VarChar(10) NOT NULL", CanBeNull:=False)> _
    Public Property szLotZipcode() As String
        Get
            Return Me._szLotZipcode
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szLotZipcode, value) = False) Then
                Me._szLotZipcode = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' A NULL in the view becomes a Nullable with HasValue False rather than 0, so callers check
    ''' HasValue before reading Value.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lLotCountryID", DbType:="Int")> _
    Public Property lLotCountryID() As System.Nullable(Of Integer)
        Get
            Return Me._lLotCountryID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            ' Nullable Equals compares presence and then value: Nothing against Nothing counts as
            ' equal and is skipped, while Nothing against 3 differs and 3 is stored.
            If (Me._lLotCountryID.Equals(value) = False) Then
                Me._lLotCountryID = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Held as a nullable Byte, so reading code checks HasValue before using Value.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytLotDisabled", DbType:="TinyInt NOT NULL")> _
    Public Property bytLotDisabled() As System.Nullable(Of Byte)
        Get
            Return Me._bytLotDisabled
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (Me._bytLotDisabled.Equals(value) = False) Then
                Me._bytLotDisabled = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szDisplay", DbType:="VarChar(252)")> _
    Public Property szDisplay() As String
        Get
            Return Me._szDisplay
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szDisplay, value) = False) Then
                Me._szDisplay = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' A NULL in the view arrives here as a Byte without a value, which is distinct from a stored
    ''' 0.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytTransportLot", DbType:="TinyInt")> _
    Public Property bytTransportLot() As System.Nullable(Of Byte)
        Get
            Return Me._bytTransportLot
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (Me._bytTransportLot.Equals(value) = False) Then
                Me._bytTransportLot = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' A plain Integer for a NOT NULL column, so an object created in code holds 0 until it is
    ''' assigned.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lLotStateID", DbType:="Int NOT NULL")> _
    Public Property lLotStateID() As Integer
        Get
            Return Me._lLotStateID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lLotStateID = value) = False) Then
                Me._lLotStateID = value
            End If
        End Set
    End Property
End Class
