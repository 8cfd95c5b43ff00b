' Defines a LINQ to SQL DataContext that exposes the view dbo.viewCompanyLocationDisplayInfoCheck
' as a queryable table, together with the entity class that each row of that view becomes. A
' caller creates the context through one of its constructors, reads
' viewCompanyLocationDisplayInfoCheck_Alls and builds a query. Rows are fetched only when that
' query is enumerated. Every constructor passes a connection and a mapping source to the base
' class and then calls OnCreated. The entity class holds one field per column, and its setters
' only compare and assign.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<System.Data.Linq.Mapping.Database(Name:="BrivaNo_Test")>  _
Partial Public Class ViewCompanyLocationDisplayInfoCheck_DCDataContext
	Inherits System.Data.Linq.DataContext
	
	''' <summary>
	''' This field is shared, so every context of this class reuses one AttributeMappingSource. That
	''' source builds the mapping model from the attributes once and caches it, instead of reading
	''' the attributes again for each new context.
	''' </summary>
	Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New AttributeMappingSource()
	
    ''' <summary>
    ''' Reads BrivaNo_TestConnectionString from settings. The Database attribute's name is used only
    ''' when the connection string names no database.
    ''' </summary>
    Public Sub New()
        MyBase.New(My.MySettings.Default.BrivaNo_TestConnectionString, mappingSource)
        ' OnCreated runs only after MyBase.New returns, so any body given to this partial method
        ' can rely on Connection and Mapping already being set.
        OnCreated()
    End Sub

    ''' <summary>
    ''' The string is taken as a connection string or a database file path, and the shared attribute
    ''' mapping is used.
    ''' </summary>
    Public Sub New(ByVal connection As String)
        MyBase.New(connection, mappingSource)
        OnCreated()
    End Sub

    ''' <summary>
    ''' The context uses the given connection object instead of building one from a string, and
    ''' still uses the shared attribute mapping.
    ''' </summary>
    Public Sub New(ByVal connection As System.Data.IDbConnection)
        MyBase.New(connection, mappingSource)
        OnCreated()
    End Sub

    ''' <summary>
    ''' In this overload and the next, the mappingSource parameter hides the shared field of the
    ''' same name. The caller's source is therefore used, for example an XmlMappingSource in place
    ''' of the attributes.
    ''' </summary>
    Public Sub New(ByVal connection As String, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
        OnCreated()
    End Sub

    Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
        OnCreated()
    End Sub

    Partial Private Sub OnCreated()
    End Sub

    ''' <summary>
    ''' Each read calls GetTable, which returns a Table(Of T) to serve as a query root. Building a
    ''' LINQ query on it sends nothing to the database until the query is enumerated, and each
    ''' enumeration runs the SQL again.
    ''' </summary>
    Public ReadOnly Property viewCompanyLocationDisplayInfoCheck_Alls() As System.Data.Linq.Table(Of viewCompanyLocationDisplayInfoCheck_All)
        Get
            Return Me.GetTable(Of viewCompanyLocationDisplayInfoCheck_All)
        End Get
    End Property
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.viewCompanyLocationDisplayInfoCheck")> _
Partial Public Class viewCompanyLocationDisplayInfoCheck_All

    ''' <summary>
    ''' As in ViewCompanyLocation_RC_All, only lCompanyLocationID and lOCID are non-nullable. No
    ''' column carries IsPrimaryKey, so rows read through this context are not change-tracked and
    ''' cannot be inserted, updated or deleted through the Table.
    ''' </summary>
    Private _lCompanyLocationID As Integer

    Private _lOCID As Integer

    Private _lOLID As System.Nullable(Of Integer)

    Private _lCompanyID As System.Nullable(Of Integer)

    Private _szLocationName As String

    Private _szFederalTaxID As String

    Private _szStateTaxID As String

    Private _sBusinessPhoneCountryCode As String

    Private _sBusinessPhoneAreaCode As String

    Private _sBusinessPhone As String

    Private _sBusinessFAXCountryCode As String

    Private _sBusinessFAXAreaCode As String

    Private _sBusinessFAX As String

    Private _szBillAddress1 As String

    Private _szBillAddress2 As String

    Private _szBillCity As String

    ''' <summary>
    ''' The state name and code columns have no Bill prefix in this view. Which address they
    ''' describe depends on the view's definition, not on this class.
    ''' </summary>
    Private _szStateName As String

    Private _szBillCounty As String

    Private _szLicenseNumber As String

    ''' <summary>
    ''' This is the only flag column in the view: a TinyInt read as Byte (0 to 255) or Nothing. A
    ''' filter on it inside a LINQ query is translated to SQL rather than run in memory.
    ''' </summary>
    Private _bytDisplayLocationInfo As System.Nullable(Of Byte)

    Private _sStateCode As String

    Private _szBillZipcode As String

    ''' <summary>
    ''' LINQ to SQL creates each row's object through this parameterless constructor before it fills
    ''' the fields through Storage.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' With no Name in the attribute, the column name comes from the property name. Storage must
    ''' match the private field's spelling, or the mapping fails at run time.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCompanyLocationID", DbType:="Int NOT NULL")> _
    Public Property lCompanyLocationID() As Integer
        Get
            Return Me._lCompanyLocationID
        End Get
        Set(ByVal value As Integer)
            ' Unlike the setters in ViewCompanyLocation_RC_All, this one declares value
            ' explicitly, but it behaves the same way: it assigns only when the new Integer
            ' differs and raises no notification.
            If ((Me._lCompanyLocationID = value) _
                        = False) Then
                Me._lCompanyLocationID = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", DbType:="Int NOT NULL")> _
    Public Property lOCID() As Integer
        Get
            Return Me._lOCID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lOCID = value) _
                        = False) Then
                Me._lOCID = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOLID", DbType:="Int")> _
    Public Property lOLID() As System.Nullable(Of Integer)
        Get
            Return Me._lOLID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            ' Nullable.Equals treats Nothing against Nothing as equal and skips the assignment.
            ' Nothing against 4 counts as different and assigns.
            If (Me._lOLID.Equals(value) = False) Then
                Me._lOLID = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCompanyID", DbType:="Int")> _
    Public Property lCompanyID() As System.Nullable(Of Integer)
        Get
            Return Me._lCompanyID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lCompanyID.Equals(value) = False) Then
                Me._lCompanyID = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLocationName", DbType:="VarChar(70) NOT NULL", CanBeNull:=False)> _
    Public Property szLocationName() As String
        Get
            Return Me._szLocationName
        End Get
        Set(ByVal value As String)
            ' The comparison is ordinal and case-sensitive, so "North" over "north" assigns, while
            ' Nothing over Nothing does not.
            If (String.Equals(Me._szLocationName, value) = False) Then
                Me._szLocationName = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szFederalTaxID", DbType:="VarChar(20)")> _
    Public Property szFederalTaxID() As String
        Get
            Return Me._szFederalTaxID
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szFederalTaxID, value) = False) Then
                Me._szFederalTaxID = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szStateTaxID", DbType:="VarChar(25)")> _
    Public Property szStateTaxID() As String
        Get
            Return Me._szStateTaxID
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szStateTaxID, value) = False) Then
                Me._szStateTaxID = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Here the business phone and FAX parts are Char rather than VarChar, so an area code stored
    ''' as "12" comes back as "12 ". Trim it before comparing with the same columns from
    ''' ViewCompanyLocation_RC_All, where they are VarChar and unpadded.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sBusinessPhoneCountryCode", DbType:="Char(3)")> _
    Public Property sBusinessPhoneCountryCode() As String
        Get
            Return Me._sBusinessPhoneCountryCode
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._sBusinessPhoneCountryCode, value) = False) Then
                Me._sBusinessPhoneCountryCode = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sBusinessPhoneAreaCode", DbType:="Char(3)")> _
    Public Property sBusinessPhoneAreaCode() As String
        Get
            Return Me._sBusinessPhoneAreaCode
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._sBusinessPhoneAreaCode, value) = False) Then
                Me._sBusinessPhoneAreaCode = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sBusinessPhone", DbType:="Char(7)")> _
    Public Property sBusinessPhone() As String
        Get
            Return Me._sBusinessPhone
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._sBusinessPhone, value) = False) Then
                Me._sBusinessPhone = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sBusinessFAXCountryCode", DbType:="Char(3)")> _
    Public Property sBusinessFAXCountryCode() As String
        Get
            Return Me._sBusinessFAXCountryCode
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._sBusinessFAXCountryCode, value) = False) Then
                Me._sBusinessFAXCountryCode = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sBusinessFAXAreaCode", DbType:="Char(3)")> _
    Public Property sBusinessFAXAreaCode() As String
        Get
            Return Me._sBusinessFAXAreaCode
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._sBusinessFAXAreaCode, value) = False) Then
                Me._sBusinessFAXAreaCode = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sBusinessFAX", DbType:="Char(7)")> _
    Public Property sBusinessFAX() As String
        Get
            Return Me._sBusinessFAX
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._sBusinessFAX, value) = False) Then
                Me._sBusinessFAX = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szBillAddress1", DbType:="VarChar(50)")> _
    Public Property szBillAddress1() As String
        Get
            Return Me._szBillAddress1
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szBillAddress1, value) = False) Then
                Me._szBillAddress1 = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szBillAddress2", DbType:="VarChar(50)")> _
    Public Property szBillAddress2() As String
        Get
            Return Me._szBillAddress2
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szBillAddress2, value) = False) Then
                Me._szBillAddress2 = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szBillCity", DbType:="VarChar(30)")> _
    Public Property szBillCity() As String
        Get
            Return Me._szBillCity
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szBillCity, value) = False) Then
                Me._szBillCity = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szStateName", DbType:="VarChar(50)")> _
    Public Property szStateName() As String
        Get
            Return Me._szStateName
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szStateName, value) = False) Then
                Me._szStateName = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szBillCounty", DbType:="VarChar(50)")> _
    Public Property szBillCounty() As String
        Get
            Return Me._szBillCounty
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szBillCounty, value) = False) Then
                Me._szBillCounty = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLicenseNumber", DbType:="VarChar(50)")> _
    Public Property szLicenseNumber() As String
        Get
            Return Me._szLicenseNumber
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szLicenseNumber, value) = False) Then
                Me._szLicenseNumber = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytDisplayLocationInfo", DbType:="TinyInt")> _
    Public Property bytDisplayLocationInfo() As System.Nullable(Of Byte)
        Get
            Return Me._bytDisplayLocationInfo
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (Me._bytDisplayLocationInfo.Equals(value) = False) Then
                Me._bytDisplayLocationInfo = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Char(2) pads a one-character code with a trailing space, so exact string comparisons must
    ''' account for the padding.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sStateCode", DbType:="Char(2)")> _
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

    ''' <summary>
    ''' The order of properties need not follow the view's column order, because LINQ to SQL matches
    ''' each result column to a member by name.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szBillZipcode", DbType:="VarChar(10)")> _
    Public Property szBillZipcode() As String
        Get
            Return Me._szBillZipcode
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szBillZipcode, value) = False) Then
                Me._szBillZipcode = value
            End If
        End Set
    End Property

End Class
