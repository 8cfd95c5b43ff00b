' Maps each row of the SQL view dbo.viewAssignmentAddresses to an object for LINQ to SQL queries.
' Each column has a private field and a public property whose Column attribute names the field as
' Storage, so rows read from the view are written straight into the fields. The setters only run
' when code changes an object afterwards, and they write only when the new value differs. Nullable
' columns use Nullable types or strings that may be Nothing. NOT NULL columns use plain value
' types or strings marked CanBeNull:=False.
Imports System.Data.Linq.Mapping


''' <summary>
''' The view is named in the plural while the class is singular, so one object is one row. No column
''' is a primary key, so the class is read-only under LINQ to SQL.
''' </summary>
<Table(Name:="dbo.viewAssignmentAddresses")> _
Public Class viewAssignmentAddress_All
    Public Sub New()
    End Sub

    ''' <summary>
    ''' The Char(36) fields hold fixed-length text. SQL Server pads shorter values with trailing
    ''' spaces, so padded and unpadded text differ under the ordinal String.Equals used in the
    ''' setters.
    ''' </summary>
    Private _sDebtorID As String

    Private _lOCID As Integer

    Private _lOLID As Integer

    Private _sAssignmentID As String

    Private _sDebtorAddressID As String

    ''' <summary>
    ''' The address type, state, country, address status and both lIRepoClient identifiers are
    ''' Nullable(Of Integer) because their columns allow NULL. lAssignmentStatusID and lDebtorTypeID
    ''' are plain Integer because their columns are NOT NULL.
    ''' </summary>
    Private _lAddressTypeID As System.Nullable(Of Integer)

    Private _szCompanyName As String

    Private _szAddress1 As String

    Private _szAddress2 As String

    Private _szCity As String

    Private _lStateID As System.Nullable(Of Integer)

    Private _szCounty As String

    Private _lCountryID As System.Nullable(Of Integer)

    Private _szZipcode As String

    Private _lAddressStatusID As System.Nullable(Of Integer)

    ''' <summary>
    ''' This is a nullable TinyInt mapped to Byte, not a Boolean. Checks on it compare numbers from
    ''' 0 to 255 and must allow for Nothing.
    ''' </summary>
    Private _bytAssetVisible As System.Nullable(Of Byte)

    Private _lIRepoClientCompanyID As System.Nullable(Of Integer)

    Private _lIRepoClientLocationID As System.Nullable(Of Integer)

    Private _lAssignmentStatusID As Integer

    Private _bytDeleteFlag As System.Nullable(Of Byte)

    ''' <summary>
    ''' Longitude and latitude are stored as VarChar(20) text, and nothing here parses them. The
    ''' setters compare the text, so "1.50" and "1.5" count as different values.
    ''' </summary>
    Private _szLongitude As String

    Private _szLatitude As String

    Private _lDebtorTypeID As Integer

    Private _szDebtorTypeName As String

    Private _sStateCode As String

    ''' <summary>
    ''' The debtor identifier is required (Char(36) NOT NULL, CanBeNull:=False), so every row read
    ''' has a non-Nothing value.
    ''' </summary>
    <Column(Storage:="_sDebtorID", DbType:="Char(36) NOT NULL", CanBeNull:=False)>
    Public Property sDebtorID() As String
        Get
            Return Me._sDebtorID
        End Get
        Set(ByVal value As String)
            ' String.Equals accepts Nothing on either side, so the first assignment to a new
            ' object, from Nothing to text, always writes.
            If (String.Equals(Me._sDebtorID, value) = False) Then
                Me._sDebtorID = value
            End If
        End Set
    End Property

    <Column(Storage:="_lOCID", DbType:="Int NOT NULL")>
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

    <Column(Storage:="_lOLID", DbType:="Int NOT NULL")>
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

    <Column(Storage:="_sAssignmentID", DbType:="Char(36) NOT NULL", CanBeNull:=False)>
    Public Property sAssignmentID() As String
        Get
            Return Me._sAssignmentID
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._sAssignmentID, value) = False) Then
                Me._sAssignmentID = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Unlike sDebtorID, this Char(36) column allows NULL, so an assignment row with no debtor
    ''' address arrives as Nothing.
    ''' </summary>
    <Column(Storage:="_sDebtorAddressID", DbType:="Char(36)")>
    Public Property sDebtorAddressID() As String
        Get
            Return Me._sDebtorAddressID
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._sDebtorAddressID, value) = False) Then
                Me._sDebtorAddressID = value
            End If
        End Set
    End Property

    <Column(Storage:="_lAddressTypeID", DbType:="Int")>
    Public Property lAddressTypeID() As System.Nullable(Of Integer)
        Get
            Return Me._lAddressTypeID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lAddressTypeID.Equals(value) = False) Then
                Me._lAddressTypeID = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Here the company name is VarChar(50), while the action rules history class maps
    ''' szCompanyName as VarChar(70). The same property name carries different widths in the two
    ''' views.
    ''' </summary>
    <Column(Storage:="_szCompanyName", DbType:="VarChar(50)")>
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

    <Column(Storage:="_szAddress1", DbType:="VarChar(50)")>
    Public Property szAddress1() As String
        Get
            Return Me._szAddress1
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szAddress1, value) = False) Then
                Me._szAddress1 = value
            End If
        End Set
    End Property

    <Column(Storage:="_szAddress2", DbType:="VarChar(50)")>
    Public Property szAddress2() As String
        Get
            Return Me._szAddress2
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szAddress2, value) = False) Then
                Me._szAddress2 = value
            End If
        End Set
    End Property

    <Column(Storage:="_szCity", DbType:="VarChar(50)")>
    Public Property szCity() As String
        Get
            Return Me._szCity
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szCity, value) = False) Then
                Me._szCity = value
            End If
        End Set
    End Property

    <Column(Storage:="_lStateID", DbType:="Int")>
    Public Property lStateID() As System.Nullable(Of Integer)
        Get
            Return Me._lStateID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lStateID.Equals(value) = False) Then
                Me._lStateID = value
            End If
        End Set
    End Property

    <Column(Storage:="_szCounty", DbType:="VarChar(50)")>
    Public Property szCounty() As String
        Get
            Return Me._szCounty
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szCounty, value) = False) Then
                Me._szCounty = value
            End If
        End Set
    End Property

    <Column(Storage:="_lCountryID", DbType:="Int")>
    Public Property lCountryID() As System.Nullable(Of Integer)
        Get
            Return Me._lCountryID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lCountryID.Equals(value) = False) Then
                Me._lCountryID = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' VarChar(10) fits a value such as "12345-6789" exactly; anything longer cannot come from this
    ''' column.
    ''' </summary>
    <Column(Storage:="_szZipcode", DbType:="VarChar(10)")>
    Public Property szZipcode() As String
        Get
            Return Me._szZipcode
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szZipcode, value) = False) Then
                Me._szZipcode = value
            End If
        End Set
    End Property

    <Column(Storage:="_lAddressStatusID", DbType:="Int")>
    Public Property lAddressStatusID() As System.Nullable(Of Integer)
        Get
            Return Me._lAddressStatusID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lAddressStatusID.Equals(value) = False) Then
                Me._lAddressStatusID = value
            End If
        End Set
    End Property

    <Column(Storage:="_bytAssetVisible", DbType:="TinyInt")>
    Public Property bytAssetVisible() As System.Nullable(Of Byte)
        Get
            Return Me._bytAssetVisible
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            ' Nullable(Of Byte).Equals treats Nothing and 0 as different, so changing Nothing to 0
            ' assigns.
            If (Me._bytAssetVisible.Equals(value) = False) Then
                Me._bytAssetVisible = value
            End If
        End Set
    End Property

    <Column(Storage:="_lIRepoClientCompanyID", DbType:="Int")>
    Public Property lIRepoClientCompanyID() As System.Nullable(Of Integer)
        Get
            Return Me._lIRepoClientCompanyID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lIRepoClientCompanyID.Equals(value) = False) Then
                Me._lIRepoClientCompanyID = value
            End If
        End Set
    End Property

    <Column(Storage:="_lIRepoClientLocationID", DbType:="Int")>
    Public Property lIRepoClientLocationID() As System.Nullable(Of Integer)
        Get
            Return Me._lIRepoClientLocationID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lIRepoClientLocationID.Equals(value) = False) Then
                Me._lIRepoClientLocationID = value
            End If
        End Set
    End Property

    <Column(Storage:="_lAssignmentStatusID", DbType:="Int NOT NULL")>
    Public Property lAssignmentStatusID() As Integer
        Get
            Return Me._lAssignmentStatusID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lAssignmentStatusID = value) = False) Then
                Me._lAssignmentStatusID = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' The class does no filtering on bytDeleteFlag. Every row the view returns is materialized,
    ''' whatever this value is.
    ''' </summary>
    <Column(Storage:="_bytDeleteFlag", DbType:="TinyInt")>
    Public Property bytDeleteFlag() As System.Nullable(Of Byte)
        Get
            Return Me._bytDeleteFlag
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (Me._bytDeleteFlag.Equals(value) = False) Then
                Me._bytDeleteFlag = value
            End If
        End Set
    End Property

    <Column(Storage:="_szLongitude", DbType:="VarChar(20)")>
    Public Property szLongitude() As String
        Get
            Return Me._szLongitude
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szLongitude, value) = False) Then
                Me._szLongitude = value
            End If
        End Set
    End Property

    <Column(Storage:="_szLatitude", DbType:="VarChar(20)")>
    Public Property szLatitude() As String
        Get
            Return Me._szLatitude
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szLatitude, value) = False) Then
                Me._szLatitude = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' The column is Int NOT NULL on a plain Integer, so a NULL here would make LINQ to SQL throw
    ''' while reading the row.
    ''' </summary>
    <Column(Storage:="_lDebtorTypeID", DbType:="Int NOT NULL")>
    Public Property lDebtorTypeID() As Integer
        Get
            Return Me._lDebtorTypeID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lDebtorTypeID = value) = False) Then
                Me._lDebtorTypeID = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' The debtor type name is required, at up to 50 characters, so it is never Nothing once read.
    ''' </summary>
    <Column(Storage:="_szDebtorTypeName", DbType:="VarChar(50) NOT NULL", CanBeNull:=False)>
    Public Property szDebtorTypeName() As String
        Get
            Return Me._szDebtorTypeName
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szDebtorTypeName, value) = False) Then
                Me._szDebtorTypeName = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Char(2) is fixed length, so a one-character value such as "A" reads back as "A " with a
    ''' trailing space.
    ''' </summary>
    <Column(Storage:="_sStateCode", DbType:="Char(2)")>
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
End Class
