' Maps each row of the database view dbo.ViewZipcodeLookUp_RC onto one plain object for LINQ to
' SQL, which fills the private fields directly through the Storage names in each Column attribute
' rather than through the property setters. The class raises no change notification and declares
' no primary key, so a DataContext can read these objects but cannot insert, update or delete
' them. Every property follows one pattern: a nullable or string backing field, a getter that
' returns it, and a setter that writes only when the new value differs from the stored one.
Imports System.Data.Linq.Mapping
Imports System.Data.Linq
Imports System.Xml.Serialization

''' <summary>
''' No member carries IsPrimaryKey, so query results come back as independent objects that are not
''' placed in the DataContext identity cache; two reads of the same row give two separate instances.
''' </summary>
<Table(Name:="dbo.ViewZipcodeLookUp_RC")> _
Public Class ViewZipcodeLookUp_RC_All

    ''' <summary>
    ''' Nullable fields keep a NULL from the view distinct from zero; for a NULL row value HasValue
    ''' is False rather than the field holding 0.
    ''' </summary>
    Private _lIntegrationPartnerID As System.Nullable(Of Integer)

    Private _szAccountID As String

    Private _bytRelationshipDisabled As System.Nullable(Of Byte)

    Private _Company_OCID As System.Nullable(Of Integer)

    Private _szCompanyName As String

    Private _lCompanyLocationID As System.Nullable(Of Integer)

    Private _lCompanyID As System.Nullable(Of Integer)

    Private _szLocationName As String

    Private _szShipAddress1 As String

    Private _szShipAddress2 As String

    Private _szShipCity As String

    Private _szShipZipcode As String

    Private _ShipStateCode As String

    Private _szShipLatitude As String

    Private _szShipLongitude As String

    Private _lOCID As System.Nullable(Of Integer)

    Private _szZipCode As String

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Storage names the private field, so materialization assigns _lIntegrationPartnerID directly
    ''' and does not run this setter.
    ''' </summary>
    <Column(Storage:="_lIntegrationPartnerID", DbType:="Int")> _
    Public Property lIntegrationPartnerID() As System.Nullable(Of Integer)
        Get
            Return Me._lIntegrationPartnerID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            ' Nullable Equals boxes the argument: two NULLs compare equal and the write is
            ' skipped, while NULL against 5 compares unequal and the field is written.
            If (Me._lIntegrationPartnerID.Equals(value) = False) Then
                Me._lIntegrationPartnerID = value
            End If
        End Set
    End Property

    <Column(Storage:="_szAccountID", DbType:="VarChar(70)")> _
    Public Property szAccountID() As String
        Get
            Return Me._szAccountID
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals is ordinal, case-sensitive and accepts Nothing on either
            ' side: Nothing against Nothing skips the write, while Nothing against an empty string
            ' writes, so the two stay distinct.
            If (String.Equals(Me._szAccountID, value) = False) Then
                Me._szAccountID = value
            End If
        End Set
    End Property

    <Column(Storage:="_bytRelationshipDisabled", DbType:="TinyInt")> _
    Public Property bytRelationshipDisabled() As System.Nullable(Of Byte)
        Get
            Return Me._bytRelationshipDisabled
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (Me._bytRelationshipDisabled.Equals(value) = False) Then
                Me._bytRelationshipDisabled = value
            End If
        End Set
    End Property

    <Column(Storage:="_Company_OCID", DbType:="Int")> _
    Public Property Company_OCID() As System.Nullable(Of Integer)
        Get
            Return Me._Company_OCID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._Company_OCID.Equals(value) = False) Then
                Me._Company_OCID = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' CanBeNull:=False and NOT NULL describe the column to the mapping only; the setter itself
    ''' still accepts Nothing.
    ''' </summary>
    <Column(Storage:="_szCompanyName", DbType:="VarChar(70) NOT NULL", CanBeNull:=False)> _
    Public Property szCompanyName() As String
        Get
            Return Me._szCompanyName
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szCompanyName, value) = False) Then
                Me._szCompanyName = value
            End If
        End Set
    End Property

    <Column(Storage:="_lCompanyLocationID", DbType:="Int")> _
    Public Property lCompanyLocationID() As System.Nullable(Of Integer)
        Get
            Return Me._lCompanyLocationID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lCompanyLocationID.Equals(value) = False) Then
                Me._lCompanyLocationID = value
            End If
        End Set
    End Property

    <Column(Storage:="_lCompanyID", DbType:="Int")> _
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

    <Column(Storage:="_szLocationName", DbType:="VarChar(70)")> _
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

    <Column(Storage:="_szShipAddress1", DbType:="VarChar(50)")> _
    Public Property szShipAddress1() As String
        Get
            Return Me._szShipAddress1
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szShipAddress1, value) = False) Then
                Me._szShipAddress1 = value
            End If
        End Set
    End Property

    <Column(Storage:="_szShipAddress2", DbType:="VarChar(50)")> _
    Public Property szShipAddress2() As String
        Get
            Return Me._szShipAddress2
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szShipAddress2, value) = False) Then
                Me._szShipAddress2 = value
            End If
        End Set
    End Property

    <Column(Storage:="_szShipCity", DbType:="VarChar(30)")> _
    Public Property szShipCity() As String
        Get
            Return Me._szShipCity
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szShipCity, value) = False) Then
                Me._szShipCity = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' The VarChar(10) length is not enforced in this class; a 12-character value is stored in the
    ''' field exactly as given.
    ''' </summary>
    <Column(Storage:="_szShipZipcode", DbType:="VarChar(10)")> _
    Public Property szShipZipcode() As String
        Get
            Return Me._szShipZipcode
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szShipZipcode, value) = False) Then
                Me._szShipZipcode = value
            End If
        End Set
    End Property

    <Column(Storage:="_ShipStateCode", DbType:="Char(2)")> _
    Public Property ShipStateCode() As String
        Get
            Return Me._ShipStateCode
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._ShipStateCode, value) = False) Then
                Me._ShipStateCode = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Latitude and longitude are held as text of up to 20 characters, so callers needing numbers
    ''' must parse them; the class does no conversion.
    ''' </summary>
    <Column(Storage:="_szShipLatitude", DbType:="VarChar(20)")> _
    Public Property szShipLatitude() As String
        Get
            Return Me._szShipLatitude
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szShipLatitude, value) = False) Then
                Me._szShipLatitude = value
            End If
        End Set
    End Property

    <Column(Storage:="_szShipLongitude", DbType:="VarChar(20)")> _
    Public Property szShipLongitude() As String
        Get
            Return Me._szShipLongitude
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szShipLongitude, value) = False) Then
                Me._szShipLongitude = value
            End If
        End Set
    End Property

    <Column(Storage:="_lOCID", DbType:="Int")> _
    Public Property lOCID() As System.Nullable(Of Integer)
        Get
            Return Me._lOCID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lOCID.Equals(value) = False) Then
                Me._lOCID = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' szZipCode is VarChar(5) while szShipZipcode is VarChar(10); they are separate columns and
    ''' nothing here copies or compares one against the other.
    ''' </summary>
    <Column(Storage:="_szZipCode", DbType:="VarChar(5)")> _
    Public Property szZipCode() As String
        Get
            Return Me._szZipCode
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szZipCode, value) = False) Then
                Me._szZipCode = value
            End If
        End Set
    End Property
End Class
