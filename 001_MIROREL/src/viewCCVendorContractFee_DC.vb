' Maps rows of the dbo.viewCCVendorContractedFee view to objects for LINQ to SQL, and provides a
' data context for querying them. Each property's Column attribute names its backing field through
' Storage, so values read from a row are written straight into the private fields. The property
' setters only matter to code that changes objects after they are loaded. The data context builds
' its mapping from these attributes through one shared AttributeMappingSource, and its two table
' properties return queryable tables for the list mapping and the _All mapping.
Imports System.Data.Linq.Mapping
Imports System.Data.Linq

#Region "viewCCVendorContractedFee"
Partial Public Class viewCCVendorContractedFee_All
    ''' <summary>
    ''' Nullable because the Money column can hold NULL, which a plain Decimal could not represent.
    ''' </summary>
    Private _cFeeManager As System.Nullable(Of Decimal)

    ''' <summary>
    ''' Storage is matched to the field by its string name, so renaming the field without updating
    ''' this text breaks the mapping at runtime rather than at compile time.
    ''' </summary>
    <Column(Storage:="_cFeeManager", DbType:="Money")> _
    Public Property cFeeManager() As System.Nullable(Of Decimal)
        Get
            Return Me._cFeeManager
        End Get
        Set(value As System.Nullable(Of Decimal))
            ' Nullable Equals compares both presence and value: Nothing against Nothing is equal
            ' and skips the assignment, while Nothing against 12.50 is unequal and stores 12.50.
            If (Me._cFeeManager.Equals(value) = False) Then
                Me._cFeeManager = value
            End If
        End Set
    End Property

End Class

''' <summary>
''' This is a narrower mapping of the same view for list queries. It maps fewer columns than
''' viewCCVendorContractedFee_All and leaves out cFeeManager. Column names and Storage values must
''' stay in step with that class, because both read the same view.
''' </summary>
<Table(Name:="dbo.viewCCVendorContractedFee")> _
Public Class viewCCVendorContractedFee_List
    Private _lCCVendorContractedFeeID As Int32

    Private _lClientID As Int32

    Private _ClientLocationID As Int32

    Private _VendorCompanyID As Int32

    Private _VendorLocationID As Int32

    Private _lInvoiceServiceTypeID As Int32

    Private _szInvoiceServiceTypeName As String

    Private _szServiceUnitName As String

    Private _lAssignmentTypeID As Int32

    Private _lAssignmentStatusID As Int32

    Private _cFee As System.Nullable(Of Decimal)

    Private _lTierLevel As Int32

    ''' <summary>
    ''' LINQ to SQL needs a parameterless constructor to create an instance for each row it
    ''' materializes.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Int NOT NULL columns are backed by non-nullable Int32 fields, so a NULL from the view in
    ''' these columns has no value these fields could hold.
    ''' </summary>
    <Column(Storage:="_lCCVendorContractedFeeID", DbType:="Int NOT NULL")> _
    Public Property lCCVendorContractedFeeID() As Int32
        Get
            Return Me._lCCVendorContractedFeeID
        End Get
        Set(value As Int32)
            ' The setter assigns only when the value differs. The class raises no change
            ' notification, so the comparison only avoids a redundant write.
            If ((Me._lCCVendorContractedFeeID = value) _
                        = False) Then
                Me._lCCVendorContractedFeeID = value
            End If
        End Set
    End Property

    <Column(Storage:="_lClientID", DbType:="Int NOT NULL")> _
    Public Property lClientID() As Int32
        Get
            Return Me._lClientID
        End Get
        Set(value As Int32)
            If ((Me._lClientID = value) _
                        = False) Then
                Me._lClientID = value
            End If
        End Set
    End Property

    <Column(Storage:="_ClientLocationID", DbType:="Int NOT NULL")> _
    Public Property ClientLocationID() As Int32
        Get
            Return Me._ClientLocationID
        End Get
        Set(value As Int32)
            If ((Me._ClientLocationID = value) _
                        = False) Then
                Me._ClientLocationID = value
            End If
        End Set
    End Property

    <Column(Storage:="_VendorCompanyID", DbType:="Int NOT NULL")> _
    Public Property VendorCompanyID() As Int32
        Get
            Return Me._VendorCompanyID
        End Get
        Set(value As Int32)
            If ((Me._VendorCompanyID = value) _
                        = False) Then
                Me._VendorCompanyID = value
            End If
        End Set
    End Property

    <Column(Storage:="_VendorLocationID", DbType:="Int NOT NULL")> _
    Public Property VendorLocationID() As Int32
        Get
            Return Me._VendorLocationID
        End Get
        Set(value As Int32)
            If ((Me._VendorLocationID = value) _
                        = False) Then
                Me._VendorLocationID = value
            End If
        End Set
    End Property

    <Column(Storage:="_lInvoiceServiceTypeID", DbType:="Int NOT NULL")> _
    Public Property lInvoiceServiceTypeID() As Int32
        Get
            Return Me._lInvoiceServiceTypeID
        End Get
        Set(value As Int32)
            If ((Me._lInvoiceServiceTypeID = value) _
                        = False) Then
                Me._lInvoiceServiceTypeID = value
            End If
        End Set
    End Property

    <Column(Storage:="_szInvoiceServiceTypeName", DbType:="VarChar(50)")> _
    Public Property szInvoiceServiceTypeName() As String
        Get
            Return Me._szInvoiceServiceTypeName
        End Get
        Set(value As String)
            ' The shared String.Equals accepts Nothing on either side and compares ordinally, so
            ' "Hour" to "hour" counts as a change and is stored.
            If (String.Equals(Me._szInvoiceServiceTypeName, value) = False) Then
                Me._szInvoiceServiceTypeName = value
            End If
        End Set
    End Property

    <Column(Storage:="_szServiceUnitName", DbType:="VarChar(50)")> _
    Public Property szServiceUnitName() As String
        Get
            Return Me._szServiceUnitName
        End Get
        Set(value As String)
            If (String.Equals(Me._szServiceUnitName, value) = False) Then
                Me._szServiceUnitName = value
            End If
        End Set
    End Property

    <Column(Storage:="_lAssignmentTypeID", DbType:="Int NOT NULL")> _
    Public Property lAssignmentTypeID() As Int32
        Get
            Return Me._lAssignmentTypeID
        End Get
        Set(value As Int32)
            If ((Me._lAssignmentTypeID = value) _
                        = False) Then
                Me._lAssignmentTypeID = value
            End If
        End Set
    End Property

    <Column(Storage:="_lAssignmentStatusID", DbType:="Int NOT NULL")> _
    Public Property lAssignmentStatusID() As Int32
        Get
            Return Me._lAssignmentStatusID
        End Get
        Set(value As Int32)
            If ((Me._lAssignmentStatusID = value) _
                        = False) Then
                Me._lAssignmentStatusID = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' The fee stays nullable so a missing Money value loads as Nothing instead of zero.
    ''' </summary>
    <Column(Storage:="_cFee", DbType:="Money")> _
    Public Property cFee() As System.Nullable(Of Decimal)
        Get
            Return Me._cFee
        End Get
        Set(value As System.Nullable(Of Decimal))
            ' The same Nullable comparison as cFeeManager: Nothing to 0 is a change, and 0 to 0 is
            ' not.
            If (Me._cFee.Equals(value) = False) Then
                Me._cFee = value
            End If
        End Set
    End Property

    <Column(Storage:="_lTierLevel", DbType:="int")> _
    Public Property lTierLevel() As Int32
        Get
            Return Me._lTierLevel
        End Get
        Set(value As Int32)
            If ((Me._lTierLevel = value) _
                        = False) Then
                Me._lTierLevel = value
            End If
        End Set
    End Property

End Class

''' <summary>
''' The DatabaseAttribute supplies the database name that LINQ to SQL uses when the connection
''' itself does not name one.
''' </summary>
<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")> _
Public Class viewCCVendorContractedFee_DCDataContext
    Inherits System.Data.Linq.DataContext

    ''' <summary>
    ''' Shared so the attribute metadata is read once and reused by every context that uses the
    ''' default mapping source.
    ''' </summary>
    Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New System.Data.Linq.Mapping.AttributeMappingSource()
#Region "Extensibility Method Definitions"

    Public Sub New()
        ' Reads the connection string from the application settings, so this constructor depends
        ' on that setting being present.
        MyBase.New(My.MySettings.Default.BrivaNoConnectionString, mappingSource)
    End Sub

    Public Sub New(ByVal connection As String)
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(ByVal connection As System.Data.IDbConnection)
        MyBase.New(connection, mappingSource)
    End Sub

    ''' <summary>
    ''' Here the parameter shadows the shared field, so the caller's mapping source is used instead
    ''' of the attribute-based default.
    ''' </summary>
    Public Sub New(ByVal connection As String, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub


#End Region

    Public ReadOnly Property viewCCVendorContractedFee_Lists() As System.Data.Linq.Table(Of viewCCVendorContractedFee_List)
        Get
            ' GetTable returns a Table that is not executed yet. A query built on it is turned
            ' into SQL against the view only when it is enumerated.
            Return Me.GetTable(Of viewCCVendorContractedFee_List)()
        End Get
    End Property

    Public ReadOnly Property viewCCVendorContractedFee_Alls() As System.Data.Linq.Table(Of viewCCVendorContractedFee_All)
        Get
            ' The _All mapping is queried through the same context. Its extra cFeeManager column
            ' is read by this table and not by the list table.
            Return Me.GetTable(Of viewCCVendorContractedFee_All)()
        End Get
    End Property

End Class
#End Region
