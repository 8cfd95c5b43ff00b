' Maps three SQL Server views onto plain classes that LINQ to SQL fills from query results. Each
' class names its view in a Table attribute, and each property has a Column attribute whose
' Storage points at the private field behind it. Materializing a row therefore writes straight
' into those fields and skips the setters. Columns that allow NULL map to Nullable(Of T) or
' String, and Int NOT NULL columns map to plain Integer. The classes share no state and call
' nothing, and each setter stores a value only when it differs from the current one.
Imports System.Data.Linq.Mapping

''' <summary>
''' LINQ to SQL queries the view named in Table, not the class name, so the _All suffix on the class
''' has no effect on the SQL. No Column here sets IsPrimaryKey, so LINQ to SQL has no row identity
''' for this type, and it works as a read-only row shape for the view.
''' </summary>
<Table(Name:="dbo.viewLotInventoryReport")> _
Public Class viewLotInventoryReport_All

    ''' <summary>
    ''' _lOCID and _lOLID are plain Integer because their columns are Int NOT NULL. If the view ever
    ''' returned NULL there, materializing the row would throw instead of giving Nothing.
    ''' </summary>
    Private _lOCID As Integer

    Private _lOLID As Integer

    ''' <summary>
    ''' The remaining Int columns allow NULL, so their fields are Nullable(Of Integer). A NULL in
    ''' the view arrives as Nothing (HasValue False), not as 0.
    ''' </summary>
    Private _lLotLocationID As Nullable(Of Integer)

    Private _lLotDispositionStatus As Nullable(Of Integer)

    Private _szClientAccountNumber As String

    Private _sAssignmentID As String

    Private _lAssignmentIdentity As Nullable(Of Integer)

    Private _lClientCompanyID As Nullable(Of Integer)

    Private _szCompanyName As String

    Private _dtRecoveryDate As Nullable(Of Date)

    Private _iAssetYear As Nullable(Of Integer)

    Private _szMake As String

    Private _szModel As String

    Private _szVIN As String

    Private _szColor As String

    Private _szLicenseNumber As String

    Private _szLotLocationName As String

    ''' <summary>
    ''' TinyInt maps to Byte, so any value read here lies between 0 and 255.
    ''' </summary>
    Private _bytKeys As Nullable(Of Byte)

    Private _lClientLocationID As Nullable(Of Integer)

    Private _szFullName As String

    Private _lDebtorTypeID As Nullable(Of Integer)

    ''' <summary>
    ''' A Char(1) column maps to Nullable(Of Char), giving either Nothing or exactly one character.
    ''' SQL Server pads char columns, so an empty string stored there comes back as a single space.
    ''' </summary>
    Private _sRuns As Nullable(Of Char)

    Private _CompanyOCID As Nullable(Of Integer)

    Private _RepoCompanyName As String

    Private _lIRepoClientCompanyID As Nullable(Of Integer)

    Private _lRepoOCID As Nullable(Of Integer)

    ''' <summary>
    ''' LINQ to SQL needs a public parameterless constructor to create one instance per result row
    ''' before it fills the Storage fields.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Storage makes LINQ to SQL write _lOCID directly when it reads a row, so the setter below
    ''' runs only when application code assigns the property.
    ''' </summary>
    <Column(Storage:="_lOCID", DbType:="Int NOT NULL")> _
    Public Property lOCID() As Integer
        Get
            Return Me._lOCID
        End Get
        Set(value As Integer)
            ' The guard compares the old and new value and assigns only on a difference. No change
            ' event or tracking call is made either way, so the setter's only visible effect is
            ' the new field value.
            If ((Me._lOCID = value) = False) Then
                Me._lOCID = value
            End If
        End Set
    End Property

    <Column(Storage:="_lOLID", DbType:="Int NOT NULL")> _
    Public Property lOLID() As Integer
        Get
            Return Me._lOLID
        End Get
        Set(value As Integer)
            If ((Me._lOLID = value) = False) Then
                Me._lOLID = value
            End If
        End Set
    End Property

    <Column(Storage:="_lLotLocationID", DbType:="Int")> _
    Public Property lLotLocationID() As Nullable(Of Integer)
        Get
            Return Me._lLotLocationID
        End Get
        Set(value As Nullable(Of Integer))
            ' Nullable.Equals treats two Nothing values as equal and Nothing against a value as
            ' unequal. For example, Nothing to Nothing skips the assignment, while 5 to Nothing
            ' stores Nothing.
            If (Me._lLotLocationID.Equals(value) = False) Then
                Me._lLotLocationID = value
            End If
        End Set
    End Property

    <Column(Storage:="_lLotDispositionStatus", DbType:="Int")> _
    Public Property lLotDispositionStatus() As Nullable(Of Integer)
        Get
            Return Me._lLotDispositionStatus
        End Get
        Set(value As Nullable(Of Integer))
            If (Me._lLotDispositionStatus.Equals(value) = False) Then
                Me._lLotDispositionStatus = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' VarChar(50) limits the length only on the database side. The property accepts a string of
    ''' any length, so nothing here trims or rejects longer text.
    ''' </summary>
    <Column(Storage:="_szClientAccountNumber", DbType:="VarChar(50)")> _
    Public Property szClientAccountNumber() As String
        Get
            Return Me._szClientAccountNumber
        End Get
        Set(value As String)
            ' The shared String.Equals compares ordinally and case-sensitively and accepts Nothing
            ' on either side without throwing. For example, "abc" to "ABC" is stored, and ""
            ' replaces Nothing because the two are unequal.
            If (String.Equals(Me._szClientAccountNumber, value) = False) Then
                Me._szClientAccountNumber = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Char(36) is fixed width, so SQL Server returns shorter stored values padded with trailing
    ''' spaces. Compare them with that padding in mind.
    ''' </summary>
    <Column(Storage:="_sAssignmentID", DbType:="Char(36)")> _
    Public Property sAssignmentID() As String
        Get
            Return Me._sAssignmentID
        End Get
        Set(value As String)
            If (String.Equals(Me._sAssignmentID, value) = False) Then
                Me._sAssignmentID = value
            End If
        End Set
    End Property

    <Column(Storage:="_lAssignmentIdentity", DbType:="Int")> _
    Public Property lAssignmentIdentity() As Nullable(Of Integer)
        Get
            Return Me._lAssignmentIdentity
        End Get
        Set(value As Nullable(Of Integer))
            If (Me._lAssignmentIdentity.Equals(value) = False) Then
                Me._lAssignmentIdentity = value
            End If
        End Set
    End Property

    <Column(Storage:="_lClientCompanyID", DbType:="Int")> _
    Public Property lClientCompanyID() As Nullable(Of Integer)
        Get
            Return Me._lClientCompanyID
        End Get
        Set(value As Nullable(Of Integer))
            If (Me._lClientCompanyID.Equals(value) = False) Then
                Me._lClientCompanyID = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Here the company name is VarChar(70), while the key-code view below declares its
    ''' szCompanyName as VarChar(100). Values copied from that view can exceed this width.
    ''' </summary>
    <Column(Storage:="_szCompanyName", DbType:="VarChar(70)")> _
    Public Property szCompanyName() As String
        Get
            Return Me._szCompanyName
        End Get
        Set(value As String)
            If (String.Equals(Me._szCompanyName, value) = False) Then
                Me._szCompanyName = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' DateTime maps to Nullable(Of Date). A NULL recovery date arrives as Nothing, so code must
    ''' test HasValue before it reads Value.
    ''' </summary>
    <Column(Storage:="_dtRecoveryDate", DbType:="DateTime")> _
    Public Property dtRecoveryDate() As Nullable(Of Date)
        Get
            Return Me._dtRecoveryDate
        End Get
        Set(value As Nullable(Of Date))
            If (Me._dtRecoveryDate.Equals(value) = False) Then
                Me._dtRecoveryDate = value
            End If
        End Set
    End Property

    <Column(Storage:="_iAssetYear", DbType:="Int")> _
    Public Property iAssetYear() As Nullable(Of Integer)
        Get
            Return Me._iAssetYear
        End Get
        Set(value As Nullable(Of Integer))
            If (Me._iAssetYear.Equals(value) = False) Then
                Me._iAssetYear = value
            End If
        End Set
    End Property

    <Column(Storage:="_szMake", DbType:="VarChar(50)")> _
    Public Property szMake() As String
        Get
            Return Me._szMake
        End Get
        Set(value As String)
            If (String.Equals(Me._szMake, value) = False) Then
                Me._szMake = value
            End If
        End Set
    End Property

    <Column(Storage:="_szModel", DbType:="VarChar(50)")> _
    Public Property szModel() As String
        Get
            Return Me._szModel
        End Get
        Set(value As String)
            If (String.Equals(Me._szModel, value) = False) Then
                Me._szModel = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' In this view the VIN is VarChar(50) and allows NULL, whereas the key-code view below
    ''' declares szVIN as VarChar(20) NOT NULL.
    ''' </summary>
    <Column(Storage:="_szVIN", DbType:="VarChar(50)")> _
    Public Property szVIN() As String
        Get
            Return Me._szVIN
        End Get
        Set(value As String)
            If (String.Equals(Me._szVIN, value) = False) Then
                Me._szVIN = value
            End If
        End Set
    End Property

    <Column(Storage:="_szColor", DbType:="VarChar(50)")> _
    Public Property szColor() As String
        Get
            Return Me._szColor
        End Get
        Set(value As String)
            If (String.Equals(Me._szColor, value) = False) Then
                Me._szColor = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' The license number is the narrowest string column in this class at VarChar(10). This mapping
    ''' does not enforce that limit, and the database does.
    ''' </summary>
    <Column(Storage:="_szLicenseNumber", DbType:="VarChar(10)")> _
    Public Property szLicenseNumber() As String
        Get
            Return Me._szLicenseNumber
        End Get
        Set(value As String)
            If (String.Equals(Me._szLicenseNumber, value) = False) Then
                Me._szLicenseNumber = value
            End If
        End Set
    End Property

    <Column(Storage:="_szLotLocationName", DbType:="VarChar(50)")> _
    Public Property szLotLocationName() As String
        Get
            Return Me._szLotLocationName
        End Get
        Set(value As String)
            If (String.Equals(Me._szLotLocationName, value) = False) Then
                Me._szLotLocationName = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' bytKeys is TinyInt, so it maps to Nullable(Of Byte) rather than Integer. Arithmetic on Value
    ''' that goes past 255 overflows Byte.
    ''' </summary>
    <Column(Storage:="_bytKeys", DbType:="TinyInt")> _
    Public Property bytKeys() As Nullable(Of Byte)
        Get
            Return Me._bytKeys
        End Get
        Set(value As Nullable(Of Byte))
            If (Me._bytKeys.Equals(value) = False) Then
                Me._bytKeys = value
            End If
        End Set
    End Property

    <Column(Storage:="_lClientLocationID", DbType:="Int")> _
    Public Property lClientLocationID() As Nullable(Of Integer)
        Get
            Return Me._lClientLocationID
        End Get
        Set(value As Nullable(Of Integer))
            If (Me._lClientLocationID.Equals(value) = False) Then
                Me._lClientLocationID = value
            End If
        End Set
    End Property

    <Column(Storage:="_szFullName", DbType:="VarChar(100)")> _
    Public Property szFullName() As String
        Get
            Return Me._szFullName
        End Get
        Set(value As String)
            If (String.Equals(Me._szFullName, value) = False) Then
                Me._szFullName = value
            End If
        End Set
    End Property

    <Column(Storage:="_lDebtorTypeID", DbType:="Int")> _
    Public Property lDebtorTypeID() As Nullable(Of Integer)
        Get
            Return Me._lDebtorTypeID
        End Get
        Set(value As Nullable(Of Integer))
            If (Me._lDebtorTypeID.Equals(value) = False) Then
                Me._lDebtorTypeID = value
            End If
        End Set
    End Property

    <Column(Storage:="_sRuns", DbType:="Char(1)")> _
    Public Property sRuns() As Nullable(Of Char)
        Get
            Return Me._sRuns
        End Get
        Set(value As Nullable(Of Char))
            ' Nullable(Of Char).Equals compares the characters exactly, so "y" and "Y" count as
            ' different and the new one is stored.
            If (Me._sRuns.Equals(value) = False) Then
                Me._sRuns = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' CompanyOCID is a separate nullable Int column from the NOT NULL lOCID. The two can differ,
    ''' and CompanyOCID can be Nothing while lOCID always holds a number.
    ''' </summary>
    <Column(Storage:="_CompanyOCID", DbType:="Int")> _
    Public Property CompanyOCID() As Nullable(Of Integer)
        Get
            Return Me._CompanyOCID
        End Get
        Set(value As Nullable(Of Integer))
            If (Me._CompanyOCID.Equals(value) = False) Then
                Me._CompanyOCID = value
            End If
        End Set
    End Property

    <Column(Storage:="_RepoCompanyName", DbType:="VarChar(70)")> _
    Public Property RepoCompanyName() As String
        Get
            Return Me._RepoCompanyName
        End Get
        Set(value As String)
            If (String.Equals(Me._RepoCompanyName, value) = False) Then
                Me._RepoCompanyName = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Three columns describe the repo company: RepoCompanyName, lIRepoClientCompanyID and
    ''' lRepoOCID. All three allow NULL, so a row can carry none of them.
    ''' </summary>
    <Column(Storage:="_lIRepoClientCompanyID", DbType:="Int")> _
    Public Property lIRepoClientCompanyID() As Nullable(Of Integer)
        Get
            Return Me._lIRepoClientCompanyID
        End Get
        Set(value As Nullable(Of Integer))
            If (Me._lIRepoClientCompanyID.Equals(value) = False) Then
                Me._lIRepoClientCompanyID = value
            End If
        End Set
    End Property

    <Column(Storage:="_lRepoOCID", DbType:="Int")> _
    Public Property lRepoOCID() As Nullable(Of Integer)
        Get
            Return Me._lRepoOCID
        End Get
        Set(value As Nullable(Of Integer))
            If (Me._lRepoOCID.Equals(value) = False) Then
                Me._lRepoOCID = value
            End If
        End Set
    End Property
End Class

''' <summary>
''' As with the first class, the view is named in Table and no column is a primary key, so rows of
''' this type are read without LINQ to SQL identity tracking.
''' </summary>
<Table(Name:="dbo.viewKeyCodeExternalRequests")> _
Public Class viewKeyCodeExternalRequest_All

    ''' <summary>
    ''' The status ID is Int NOT NULL and is stored as plain Integer, while szStatusName beside it
    ''' is a nullable VarChar.
    ''' </summary>
    Private _lKeyCodeExternalStatusID As Integer

    Private _sAssignmentID As String

    Private _szCompanyName As String

    Private _szVIN As String

    Private _szProductType As String

    Private _szCode As String

    ''' <summary>
    ''' Money columns map to Nullable(Of Decimal), which keeps the four decimal places that Money
    ''' stores without floating-point rounding. A NULL amount arrives as Nothing.
    ''' </summary>
    Private _cSubTotal As Nullable(Of Decimal)

    Private _cShipping As Nullable(Of Decimal)

    Private _cTotal As Nullable(Of Decimal)

    Private _dtInsertDate As Nullable(Of Date)

    Private _szInsertID As String

    Private _dtLastUpdateDate As Nullable(Of Date)

    Private _szLastUpdateID As String

    Private _dtHoldUntilDate As Nullable(Of Date)

    Private _bytKeysReceived As Nullable(Of Byte)

    Private _bytKeysWorked As Nullable(Of Byte)

    Private _sAssetID As String

    Private _szStatusName As String

    Private _KeyVendorAreaCode As String

    Private _KeyVendorPhoneNumber As String

    Private _KeyVendorCompany As String

    Private _lKeyCodesExternalRequestID As Integer

    Public Sub New()
        MyBase.New()
    End Sub

    <Column(Storage:="_lKeyCodeExternalStatusID", DbType:="Int NOT NULL")> _
    Public Property lKeyCodeExternalStatusID() As Integer
        Get
            Return Me._lKeyCodeExternalStatusID
        End Get
        Set(value As Integer)
            If ((Me._lKeyCodeExternalStatusID = value) = False) Then
                Me._lKeyCodeExternalStatusID = value
            End If
        End Set
    End Property

    <Column(Storage:="_sAssignmentID", DbType:="Char(36)")> _
    Public Property sAssignmentID() As String
        Get
            Return Me._sAssignmentID
        End Get
        Set(value As String)
            If (String.Equals(Me._sAssignmentID, value) = False) Then
                Me._sAssignmentID = value
            End If
        End Set
    End Property

    <Column(Storage:="_szCompanyName", DbType:="VarChar(100)")> _
    Public Property szCompanyName() As String
        Get
            Return Me._szCompanyName
        End Get
        Set(value As String)
            If (String.Equals(Me._szCompanyName, value) = False) Then
                Me._szCompanyName = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' CanBeNull False tells LINQ to SQL that the VIN column never holds NULL. It then treats the
    ''' column as non-null when it translates queries, although the String property itself can still
    ''' hold Nothing.
    ''' </summary>
    <Column(Storage:="_szVIN", DbType:="VarChar(20) NOT NULL", CanBeNull:=False)> _
    Public Property szVIN() As String
        Get
            Return Me._szVIN
        End Get
        Set(value As String)
            If (String.Equals(Me._szVIN, value) = False) Then
                Me._szVIN = value
            End If
        End Set
    End Property

    <Column(Storage:="_szProductType", DbType:="VarChar(50)")> _
    Public Property szProductType() As String
        Get
            Return Me._szProductType
        End Get
        Set(value As String)
            If (String.Equals(Me._szProductType, value) = False) Then
                Me._szProductType = value
            End If
        End Set
    End Property

    <Column(Storage:="_szCode", DbType:="VarChar(100)")> _
    Public Property szCode() As String
        Get
            Return Me._szCode
        End Get
        Set(value As String)
            If (String.Equals(Me._szCode, value) = False) Then
                Me._szCode = value
            End If
        End Set
    End Property

    <Column(Storage:="_cSubTotal", DbType:="Money")> _
    Public Property cSubTotal() As Nullable(Of Decimal)
        Get
            Return Me._cSubTotal
        End Get
        Set(value As Nullable(Of Decimal))
            ' Decimal equality is numeric, so setting 1.50 when the field holds 1.5 counts as
            ' equal and leaves the old value. Nothing against any amount is unequal and is stored.
            If (Me._cSubTotal.Equals(value) = False) Then
                Me._cSubTotal = value
            End If
        End Set
    End Property

    <Column(Storage:="_cShipping", DbType:="Money")> _
    Public Property cShipping() As Nullable(Of Decimal)
        Get
            Return Me._cShipping
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._cShipping.Equals(value) = False) Then
                Me._cShipping = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' cTotal is read as its own column. Nothing in this class derives it from cSubTotal and
    ''' cShipping or checks it against them.
    ''' </summary>
    <Column(Storage:="_cTotal", DbType:="Money")> _
    Public Property cTotal() As Nullable(Of Decimal)
        Get
            Return Me._cTotal
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._cTotal.Equals(value) = False) Then
                Me._cTotal = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Insert and last-update values are separate columns, each nullable, so either date can be
    ''' Nothing without affecting the other.
    ''' </summary>
    <Column(Storage:="_dtInsertDate", DbType:="DateTime")> _
    Public Property dtInsertDate() As Nullable(Of Date)
        Get
            Return Me._dtInsertDate
        End Get
        Set(value As Nullable(Of Date))
            If (Me._dtInsertDate.Equals(value) = False) Then
                Me._dtInsertDate = value
            End If
        End Set
    End Property

    <Column(Storage:="_szInsertID", DbType:="VarChar(50)")> _
    Public Property szInsertID() As String
        Get
            Return Me._szInsertID
        End Get
        Set(value As String)
            If (String.Equals(Me._szInsertID, value) = False) Then
                Me._szInsertID = value
            End If
        End Set
    End Property

    <Column(Storage:="_dtLastUpdateDate", DbType:="DateTime")> _
    Public Property dtLastUpdateDate() As Nullable(Of Date)
        Get
            Return Me._dtLastUpdateDate
        End Get
        Set(value As Nullable(Of Date))
            If (Me._dtLastUpdateDate.Equals(value) = False) Then
                Me._dtLastUpdateDate = value
            End If
        End Set
    End Property

    <Column(Storage:="_szLastUpdateID", DbType:="VarChar(50)")> _
    Public Property szLastUpdateID() As String
        Get
            Return Me._szLastUpdateID
        End Get
        Set(value As String)
            If (String.Equals(Me._szLastUpdateID, value) = False) Then
                Me._szLastUpdateID = value
            End If
        End Set
    End Property

    <Column(Storage:="_dtHoldUntilDate", DbType:="DateTime")> _
    Public Property dtHoldUntilDate() As Nullable(Of Date)
        Get
            Return Me._dtHoldUntilDate
        End Get
        Set(value As Nullable(Of Date))
            ' Date equality compares ticks only, so two values with the same ticks but a different
            ' Kind count as equal and the field keeps its old value.
            If (Me._dtHoldUntilDate.Equals(value) = False) Then
                Me._dtHoldUntilDate = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' bytKeysReceived and bytKeysWorked are both TinyInt. Each is 0 to 255 or Nothing, and no
    ''' relation between the two is enforced here.
    ''' </summary>
    <Column(Storage:="_bytKeysReceived", DbType:="TinyInt")> _
    Public Property bytKeysReceived() As Nullable(Of Byte)
        Get
            Return Me._bytKeysReceived
        End Get
        Set(value As Nullable(Of Byte))
            If (Me._bytKeysReceived.Equals(value) = False) Then
                Me._bytKeysReceived = value
            End If
        End Set
    End Property

    <Column(Storage:="_bytKeysWorked", DbType:="TinyInt")> _
    Public Property bytKeysWorked() As Nullable(Of Byte)
        Get
            Return Me._bytKeysWorked
        End Get
        Set(value As Nullable(Of Byte))
            If (Me._bytKeysWorked.Equals(value) = False) Then
                Me._bytKeysWorked = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' sAssetID uses the same fixed Char(36) width as sAssignmentID, so both come back space-padded
    ''' to 36 characters when shorter values are stored.
    ''' </summary>
    <Column(Storage:="_sAssetID", DbType:="Char(36)")> _
    Public Property sAssetID() As String
        Get
            Return Me._sAssetID
        End Get
        Set(value As String)
            If (String.Equals(Me._sAssetID, value) = False) Then
                Me._sAssetID = value
            End If
        End Set
    End Property

    <Column(Storage:="_szStatusName", DbType:="VarChar(50)")> _
    Public Property szStatusName() As String
        Get
            Return Me._szStatusName
        End Get
        Set(value As String)
            If (String.Equals(Me._szStatusName, value) = False) Then
                Me._szStatusName = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Char(3) and Char(7) are fixed width, so stored values shorter than that come back padded
    ''' with trailing spaces. Trim them before you concatenate or compare.
    ''' </summary>
    <Column(Storage:="_KeyVendorAreaCode", DbType:="Char(3)")> _
    Public Property KeyVendorAreaCode() As String
        Get
            Return Me._KeyVendorAreaCode
        End Get
        Set(value As String)
            If (String.Equals(Me._KeyVendorAreaCode, value) = False) Then
                Me._KeyVendorAreaCode = value
            End If
        End Set
    End Property

    <Column(Storage:="_KeyVendorPhoneNumber", DbType:="Char(7)")> _
    Public Property KeyVendorPhoneNumber() As String
        Get
            Return Me._KeyVendorPhoneNumber
        End Get
        Set(value As String)
            If (String.Equals(Me._KeyVendorPhoneNumber, value) = False) Then
                Me._KeyVendorPhoneNumber = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' KeyVendorCompany is NOT NULL with CanBeNull False, unlike the nullable vendor area code and
    ''' phone number beside it. A row can therefore have a company name but no number.
    ''' </summary>
    <Column(Storage:="_KeyVendorCompany", DbType:="VarChar(70) NOT NULL", CanBeNull:=False)> _
    Public Property KeyVendorCompany() As String
        Get
            Return Me._KeyVendorCompany
        End Get
        Set(value As String)
            If (String.Equals(Me._KeyVendorCompany, value) = False) Then
                Me._KeyVendorCompany = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' lKeyCodesExternalRequestID is Int NOT NULL, so every row carries a number here. It is not
    ''' marked IsPrimaryKey, so LINQ to SQL does not use it to tell rows apart.
    ''' </summary>
    <Column(Storage:="_lKeyCodesExternalRequestID", DbType:="Int NOT NULL")> _
    Public Property lKeyCodesExternalRequestID() As Integer
        Get
            Return Me._lKeyCodesExternalRequestID
        End Get
        Set(value As Integer)
            If ((Me._lKeyCodesExternalRequestID = value) = False) Then
                Me._lKeyCodesExternalRequestID = value
            End If
        End Set
    End Property

End Class

''' <summary>
''' This third view follows the same pattern: the Table name differs from the class name, there is
''' no primary key, and the setters only store changed values.
''' </summary>
<Table(Name:="dbo.ViewModuleUserIntegration")> _
Public Class ViewModuleUserIntegration_All

    ''' <summary>
    ''' All six ID columns in this class are Int NOT NULL and map to plain Integer, so a NULL in any
    ''' of them fails materialization rather than giving 0.
    ''' </summary>
    Private _lModuleUserIntegrationID As Integer

    Private _lOCID As Integer

    Private _lOLID As Integer

    Private _lIntegrationPartnerID As Integer

    Private _lUsersID As Integer

    Private _lModuleUserIntegrationStatusID As Integer

    Private _szValue As String

    Private _szInsertID As String

    Private _dtInsertDate As Nullable(Of Date)

    Private _szModuleUserIntegrationStatusName As String

    Public Sub New()
        MyBase.New()
    End Sub

    <Column(Storage:="_lModuleUserIntegrationID", DbType:="Int NOT NULL")> _
    Public Property lModuleUserIntegrationID() As Integer
        Get
            Return Me._lModuleUserIntegrationID
        End Get
        Set(value As Integer)
            ' Integer comparison with = is exact. Setting 7 when the field holds 7 skips the
            ' assignment, and any other number is stored.
            If ((Me._lModuleUserIntegrationID = value) = False) Then
                Me._lModuleUserIntegrationID = value
            End If
        End Set
    End Property

    <Column(Storage:="_lOCID", DbType:="Int NOT NULL")> _
    Public Property lOCID() As Integer
        Get
            Return Me._lOCID
        End Get
        Set(value As Integer)
            If ((Me._lOCID = value) = False) Then
                Me._lOCID = value
            End If
        End Set
    End Property

    <Column(Storage:="_lOLID", DbType:="Int NOT NULL")> _
    Public Property lOLID() As Integer
        Get
            Return Me._lOLID
        End Get
        Set(value As Integer)
            If ((Me._lOLID = value) = False) Then
                Me._lOLID = value
            End If
        End Set
    End Property

    <Column(Storage:="_lIntegrationPartnerID", DbType:="Int NOT NULL")> _
    Public Property lIntegrationPartnerID() As Integer
        Get
            Return Me._lIntegrationPartnerID
        End Get
        Set(value As Integer)
            If ((Me._lIntegrationPartnerID = value) = False) Then
                Me._lIntegrationPartnerID = value
            End If
        End Set
    End Property

    <Column(Storage:="_lUsersID", DbType:="Int NOT NULL")> _
    Public Property lUsersID() As Integer
        Get
            Return Me._lUsersID
        End Get
        Set(value As Integer)
            If ((Me._lUsersID = value) = False) Then
                Me._lUsersID = value
            End If
        End Set
    End Property

    <Column(Storage:="_lModuleUserIntegrationStatusID", DbType:="Int NOT NULL")> _
    Public Property lModuleUserIntegrationStatusID() As Integer
        Get
            Return Me._lModuleUserIntegrationStatusID
        End Get
        Set(value As Integer)
            If ((Me._lModuleUserIntegrationStatusID = value) = False) Then
                Me._lModuleUserIntegrationStatusID = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' szValue is declared NOT NULL with CanBeNull False, so queries treat it as always present.
    ''' Only szInsertID and dtInsertDate in this class allow NULL.
    ''' </summary>
    <Column(Storage:="_szValue", DbType:="VarChar(50) NOT NULL", CanBeNull:=False)> _
    Public Property szValue() As String
        Get
            Return Me._szValue
        End Get
        Set(value As String)
            If (String.Equals(Me._szValue, value) = False) Then
                Me._szValue = value
            End If
        End Set
    End Property

    <Column(Storage:="_szInsertID", DbType:="VarChar(50)")> _
    Public Property szInsertID() As String
        Get
            Return Me._szInsertID
        End Get
        Set(value As String)
            If (String.Equals(Me._szInsertID, value) = False) Then
                Me._szInsertID = value
            End If
        End Set
    End Property

    <Column(Storage:="_dtInsertDate", DbType:="DateTime")> _
    Public Property dtInsertDate() As Nullable(Of Date)
        Get
            Return Me._dtInsertDate
        End Get
        Set(value As Nullable(Of Date))
            ' A NULL insert date arrives as Nothing. Setting Nothing over an existing date is
            ' unequal, so the field is cleared.
            If (Me._dtInsertDate.Equals(value) = False) Then
                Me._dtInsertDate = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' The status name is NOT NULL even though the view exposes it alongside the numeric status ID.
    ''' Both values come from the same row and are never reconciled here.
    ''' </summary>
    <Column(Storage:="_szModuleUserIntegrationStatusName", DbType:="VarChar(50) NOT NULL", CanBeNull:=False)> _
    Public Property szModuleUserIntegrationStatusName() As String
        Get
            Return Me._szModuleUserIntegrationStatusName
        End Get
        Set(value As String)
            If (String.Equals(Me._szModuleUserIntegrationStatusName, value) = False) Then
                Me._szModuleUserIntegrationStatusName = value
            End If
        End Set
    End Property

End Class
