' Gives LINQ to SQL access to the database view dbo.ViewUserIPRestrictions through two entity
' shapes. ViewUserIPRestrictions_DCDataContext holds the connection and exposes one Table property
' per shape. ViewUserIPRestriction_All maps every column listed here, and
' ViewUserIPRestriction_List maps a subset of the same view, so queries through it select fewer
' columns. A query on either Table property runs only when enumerated, and LINQ to SQL writes each
' row into the private fields named by Storage. Neither shape maps a primary key, so both serve as
' read-only results.
Imports System.Data.Linq.Mapping

<Database(Name:="BrivaNo_Test")> _
Public Class ViewUserIPRestrictions_DCDataContext
    Inherits System.Data.Linq.DataContext

    ''' <summary>
    ''' Shared by every instance of this context. AttributeMappingSource builds the mapping model
    ''' from the attributes once and reuses it, so later contexts skip that reflection work.
    ''' </summary>
    Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New AttributeMappingSource()

    Public Sub New()
        ' The default connection comes from the BrivaNo_TestConnectionString7 setting, not the
        ' BrivaNoConnectionString the option contexts use. Changing one does not move the other.
        MyBase.New(My.MySettings.Default.BrivaNo_TestConnectionString7, mappingSource)

    End Sub

    ''' <summary>
    ''' Uses the given connection string with the shared attribute mapping.
    ''' </summary>
    Public Sub New(ByVal connection As String)
        MyBase.New(connection, mappingSource)

    End Sub

    ''' <summary>
    ''' Wraps a connection object the caller already created, so other contexts or plain ADO.NET
    ''' code can use the same connection.
    ''' </summary>
    Public Sub New(ByVal connection As System.Data.IDbConnection)
        MyBase.New(connection, mappingSource)

    End Sub

    ''' <summary>
    ''' The parameter named mappingSource shadows the shared field, so this overload and the next
    ''' one use the caller's mapping instead of the attribute-based one.
    ''' </summary>
    Public Sub New(ByVal connection As String, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)

    End Sub

    Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)

    End Sub

    ''' <summary>
    ''' Returns the context's Table for the full shape. Building a query on it sends no SQL until
    ''' the query is enumerated.
    ''' </summary>
    Public ReadOnly Property ViewUserIPRestriction_Alls() As System.Data.Linq.Table(Of ViewUserIPRestriction_All)
        Get
            Return Me.GetTable(Of ViewUserIPRestriction_All)()
        End Get
    End Property

    ''' <summary>
    ''' Same view as ViewUserIPRestriction_Alls, but the generated SELECT lists only the columns
    ''' ViewUserIPRestriction_List maps.
    ''' </summary>
    Public ReadOnly Property ViewUserIPRestriction_Lists() As System.Data.Linq.Table(Of ViewUserIPRestriction_List)
        Get
            Return Me.GetTable(Of ViewUserIPRestriction_List)()
        End Get
    End Property


End Class

''' <summary>
''' Two classes name the same view. With no key mapped, no identity cache links their instances, so
''' a row read through both shapes yields two unrelated objects.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.ViewUserIPRestrictions")> _
Public Class ViewUserIPRestriction_All

    Private _lIPRestrictID As Integer

    Private _lOCID As Integer

    ''' <summary>
    ''' Nullable because the column is Int without NOT NULL. A NULL comes back as Nothing rather
    ''' than 0.
    ''' </summary>
    Private _lORID As System.Nullable(Of Integer)

    Private _lOLID As Integer

    Private _lUserID As Integer

    Private _szFirstName As String

    Private _szLastName As String

    Private _szFullName As String

    Private _szIP As String

    Private _szIPEndRange As String

    Private _byIPRestrictionType As Byte

    Private _dtLastSyncDate As System.Nullable(Of Date)

    Private _szInsertID As String

    Private _dtInsertDate As System.Nullable(Of Date)

    Private _szLastUpdateID As String

    Private _dtLastUpdateDate As System.Nullable(Of Date)

    Private _iConcurrencyID As System.Nullable(Of Short)

    ''' <summary>
    ''' LINQ to SQL calls this parameterless constructor once per row, then fills the fields
    ''' directly.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' lIPRestrictID is not marked IsPrimaryKey, so LINQ to SQL never uses it to match or merge
    ''' rows. Two rows carrying the same value stay separate objects.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lIPRestrictID", DbType:="Int NOT NULL")> _
    Public Property lIPRestrictID() As Integer
        Get
            Return Me._lIPRestrictID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lIPRestrictID = value) = False) Then
                Me._lIPRestrictID = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", DbType:="Int NOT NULL")> _
    Public Property lOCID() As Integer
        Get
            Return Me._lOCID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lOCID = value) = False) Then
                Me._lOCID = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lORID", DbType:="Int")> _
    Public Property lORID() As System.Nullable(Of Integer)
        Get
            Return Me._lORID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            ' Nullable Equals treats two empty values as equal and Nothing as unequal to any
            ' number, including 0. A switch between Nothing and 0 is therefore stored.
            If (Me._lORID.Equals(value) = False) Then
                Me._lORID = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOLID", DbType:="Int NOT NULL")> _
    Public Property lOLID() As Integer
        Get
            Return Me._lOLID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lOLID = value) = False) Then
                Me._lOLID = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lUserID", DbType:="Int NOT NULL")> _
    Public Property lUserID() As Integer
        Get
            Return Me._lUserID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lUserID = value) = False) Then
                Me._lUserID = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szFirstName", DbType:="VarChar(25)")> _
    Public Property szFirstName() As String
        Get
            Return Me._szFirstName
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals overload accepts Nothing on either side, so a column that
            ' was NULL can be compared without a null check.
            If (String.Equals(Me._szFirstName, value) = False) Then
                Me._szFirstName = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLastName", DbType:="VarChar(40)")> _
    Public Property szLastName() As String
        Get
            Return Me._szLastName
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szLastName, value) = False) Then
                Me._szLastName = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' szFullName is its own VarChar(100) column. Nothing here builds it from szFirstName (25) and
    ''' szLastName (40), so setting those two leaves szFullName unchanged.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szFullName", DbType:="VarChar(100)")> _
    Public Property szFullName() As String
        Get
            Return Me._szFullName
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szFullName, value) = False) Then
                Me._szFullName = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Non-null text of up to 20 characters. Because it is text, comparing it in a query follows
    ''' the column collation, not numeric order: at the same position ".9" sorts after ".10".
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szIP", DbType:="VarChar(20) NOT NULL", CanBeNull:=False)> _
    Public Property szIP() As String
        Get
            Return Me._szIP
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szIP, value) = False) Then
                Me._szIP = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Mapped exactly like szIP: non-null, up to 20 characters. Range tests that use both columns
    ''' are string comparisons.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szIPEndRange", DbType:="VarChar(20) NOT NULL", CanBeNull:=False)> _
    Public Property szIPEndRange() As String
        Get
            Return Me._szIPEndRange
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szIPEndRange, value) = False) Then
                Me._szIPEndRange = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' TinyInt maps to Byte, which holds 0 to 255. Converting a larger Integer into this property
    ''' throws OverflowException before the setter runs.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_byIPRestrictionType", DbType:="TinyInt NOT NULL")> _
    Public Property byIPRestrictionType() As Byte
        Get
            Return Me._byIPRestrictionType
        End Get
        Set(ByVal value As Byte)
            If ((Me._byIPRestrictionType = value) = False) Then
                Me._byIPRestrictionType = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' A NULL in the view arrives as Nothing. Reading .Value without checking HasValue throws
    ''' InvalidOperationException.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastSyncDate", DbType:="DateTime")> _
    Public Property dtLastSyncDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastSyncDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._dtLastSyncDate.Equals(value) = False) Then
                Me._dtLastSyncDate = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInsertID", DbType:="VarChar(50)")> _
    Public Property szInsertID() As String
        Get
            Return Me._szInsertID
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szInsertID, value) = False) Then
                Me._szInsertID = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtInsertDate", DbType:="DateTime")> _
    Public Property dtInsertDate() As System.Nullable(Of Date)
        Get
            Return Me._dtInsertDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._dtInsertDate.Equals(value) = False) Then
                Me._dtInsertDate = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLastUpdateID", DbType:="VarChar(50)")> _
    Public Property szLastUpdateID() As String
        Get
            Return Me._szLastUpdateID
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szLastUpdateID, value) = False) Then
                Me._szLastUpdateID = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastUpdateDate", DbType:="DateTime")> _
    Public Property dtLastUpdateDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastUpdateDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._dtLastUpdateDate.Equals(value) = False) Then
                Me._dtLastUpdateDate = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Mapped as an ordinary SmallInt. It has no IsVersion setting, so LINQ to SQL does not treat
    ''' it as a row version.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iConcurrencyID", DbType:="SmallInt")> _
    Public Property iConcurrencyID() As System.Nullable(Of Short)
        Get
            Return Me._iConcurrencyID
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._iConcurrencyID.Equals(value) = False) Then
                Me._iConcurrencyID = value
            End If
        End Set
    End Property


End Class

''' <summary>
''' Maps nine of the seventeen columns that ViewUserIPRestriction_All maps. Queries through
''' ViewUserIPRestriction_Lists never read lORID, szFirstName, szLastName, dtLastSyncDate,
''' szInsertID, dtInsertDate's companions szLastUpdateID and dtLastUpdateDate, or iConcurrencyID.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.ViewUserIPRestrictions")> _
Public Class ViewUserIPRestriction_List

    Private _lIPRestrictID As Integer

    Private _lOCID As Integer

    Private _lOLID As Integer

    Private _lUserID As Integer

    Private _szFullName As String

    Private _szIP As String

    Private _szIPEndRange As String

    Private _byIPRestrictionType As Byte

    Private _dtInsertDate As System.Nullable(Of Date)

    ''' <summary>
    ''' Required by LINQ to SQL to create each row object before it writes the Storage fields.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lIPRestrictID", DbType:="Int NOT NULL")> _
    Public Property lIPRestrictID() As Integer
        Get
            Return Me._lIPRestrictID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lIPRestrictID = value) = False) Then
                Me._lIPRestrictID = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", DbType:="Int NOT NULL")> _
    Public Property lOCID() As Integer
        Get
            Return Me._lOCID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lOCID = value) = False) Then
                Me._lOCID = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOLID", DbType:="Int NOT NULL")> _
    Public Property lOLID() As Integer
        Get
            Return Me._lOLID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lOLID = value) = False) Then
                Me._lOLID = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lUserID", DbType:="Int NOT NULL")> _
    Public Property lUserID() As Integer
        Get
            Return Me._lUserID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lUserID = value) = False) Then
                Me._lUserID = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szFullName", DbType:="VarChar(100)")> _
    Public Property szFullName() As String
        Get
            Return Me._szFullName
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szFullName, value) = False) Then
                Me._szFullName = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same column and the same DbType as ViewUserIPRestriction_All.szIP, so values read through
    ''' either shape match character for character.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szIP", DbType:="VarChar(20) NOT NULL", CanBeNull:=False)> _
    Public Property szIP() As String
        Get
            Return Me._szIP
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szIP, value) = False) Then
                Me._szIP = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szIPEndRange", DbType:="VarChar(20) NOT NULL", CanBeNull:=False)> _
    Public Property szIPEndRange() As String
        Get
            Return Me._szIPEndRange
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szIPEndRange, value) = False) Then
                Me._szIPEndRange = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_byIPRestrictionType", DbType:="TinyInt NOT NULL")> _
    Public Property byIPRestrictionType() As Byte
        Get
            Return Me._byIPRestrictionType
        End Get
        Set(ByVal value As Byte)
            If ((Me._byIPRestrictionType = value) = False) Then
                Me._byIPRestrictionType = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtInsertDate", DbType:="DateTime")> _
    Public Property dtInsertDate() As System.Nullable(Of Date)
        Get
            Return Me._dtInsertDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            ' Nullable date. Equals treats two Nothing values as equal, so assigning Nothing over
            ' Nothing leaves the field as it was.
            If (Me._dtInsertDate.Equals(value) = False) Then
                Me._dtInsertDate = value
            End If
        End Set
    End Property
End Class
