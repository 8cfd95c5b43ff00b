' Maps each row of the SQL Server view dbo.viewInvoiceItemsCC onto a flat object for LINQ to SQL
' queries, with invoice columns, submission and approval stamps, service line columns and several
' TinyInt settings side by side. No member is marked IsPrimaryKey, so the DataContext treats the
' type as read-only and does not track or merge rows by key. Values are loaded straight into the
' private Storage fields; the public setters replace a field just when the incoming value differs,
' with no notification or validation. The class performs no arithmetic, so every amount is exactly
' what the view returns.
Imports System
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

''' <summary>
''' With no Name on any Column, each SQL column name comes from its property name, so renaming a
''' property changes the query. Because there is no key, two enumerations of the same query give
''' separate objects, and rows sharing an sInvoiceID stay distinct.
''' </summary>
<Table(Name:="dbo.viewInvoiceItemsCC")> _
Public Class viewInvoiceItemsCC_All
    ''' <summary>
    ''' Char(36) is fixed width: SQL Server pads shorter stored values with trailing spaces, so a
    ''' value read here is 36 characters long, and ordinal comparisons in .NET must match that
    ''' padding.
    ''' </summary>
    Private _sInvoiceID As String

    Private _lOCID As Integer

    ''' <summary>
    ''' Unlike lOCID and lOLID, this column allows NULL, so it is Integer? and reads as Nothing
    ''' where the view has no value.
    ''' </summary>
    Private _lORID? As Integer

    Private _lOLID As Integer

    Private _sAssignmentID As String

    Private _szInvoiceNumber As String

    Private _szInvoiceClientCode As String

    ''' <summary>
    ''' Money holds four decimal places within about plus or minus 922 trillion; as Decimal? it
    ''' arrives as Nothing when the column is NULL, so sums need GetValueOrDefault or a HasValue
    ''' check.
    ''' </summary>
    Private _cInvoiceAmount? As Decimal

    Private _lInvoiceToClientCompanyID? As Integer

    Private _lInvoiceToClientLocationID? As Integer

    Private _lInvoiceFromCompanyID? As Integer

    Private _lInvoiceFromLocationID? As Integer

    Private _lInvoiceStatusID? As Integer

    Private _szInvoiceParagraph As String

    ''' <summary>
    ''' TinyInt gives 0 to 255 and Byte? adds Nothing. In VB, bytSubmitted = 1 on a Nothing value
    ''' yields Nothing, which an If treats as False, so an unset row lands in the Else branch.
    ''' </summary>
    Private _bytSubmitted? As Byte

    Private _szSubmittedID As String

    ''' <summary>
    ''' SQL DateTime covers years 1753 to 9999 and rounds to about 3.33 ms, so a .NET time with
    ''' finer ticks does not survive a round trip through the view.
    ''' </summary>
    Private _dtSubmittedDate? As Date

    Private _bytApproved? As Byte

    Private _szApprovedID As String

    Private _dtApprovedDate? As Date

    ''' <summary>
    ''' Char(36) NOT NULL with CanBeNull False: always present and padded to 36 characters like
    ''' sInvoiceID.
    ''' </summary>
    Private _sInvoiceLineItemID As String

    Private _szInvoiceServiceTypeName As String

    ''' <summary>
    ''' SmallInt maps to Short?, range -32768 to 32767, so assigning a larger Integer count throws
    ''' an OverflowException in checked VB conversion.
    ''' </summary>
    Private _iServiceQty? As Short

    Private _szServiceUnit As String

    ''' <summary>
    ''' Money NOT NULL maps to a non-nullable Decimal, so this fee always holds a number, and a NULL
    ''' here would make materialization fail.
    ''' </summary>
    Private _cServiceFee As Decimal

    ''' <summary>
    ''' Read as the view supplies it; nothing in this class checks it against iServiceQty,
    ''' iServiceFreeQty or cServiceFee.
    ''' </summary>
    Private _cServiceTotal As Decimal

    Private _iServiceFreeQty? As Short

    Private _bytAdjustedFee? As Byte

    Private _szServiceParagraph As String

    ''' <summary>
    ''' Nullable, unlike cServiceFee, so Nothing here is distinct from an adjusted fee of 0.
    ''' </summary>
    Private _cAdjustedServiceFee? As Decimal

    Private _szAuthorizedID As String

    Private _dtAuthorizedDate? As Date

    Private _szInsertID As String

    Private _dtInsertDate? As Date

    Private _szLocationName As String

    Private _lCompanyLocationID As Integer

    Private _lInvoiceServiceTypeID? As Integer

    ''' <summary>
    ''' This and the following TinyInt columns through bytRequiresLenderApproval are all Byte?, so
    ''' each needs the same Nothing handling as bytSubmitted before being used as a flag.
    ''' </summary>
    Private _bytSingleInvoice? As Byte

    Private _bytVendorEditFeeWithoutApproval? As Byte

    Private _bytInvoice1? As Byte

    Private _bytVendorFeeApproval? As Byte

    Private _bytVendorEditFeeWithApproval? As Byte

    Private _bytRequiresLenderApproval? As Byte

    Public Sub New()
    End Sub

    <Column(Storage:="_sInvoiceID", DbType:="Char(36) NOT NULL", CanBeNull:=False)> _
    Public Property sInvoiceID() As String
        Get
            Return Me._sInvoiceID
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals is ordinal, case-sensitive and accepts Nothing, so "abc"
            ' over "ABC" is stored, and a padded value differs from its trimmed form.
            If (String.Equals(Me._sInvoiceID, value) = False) Then
                Me._sInvoiceID = value
            End If
        End Set
    End Property

    <Column(Storage:="_lOCID", DbType:="Int NOT NULL")> _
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

    <Column(Storage:="_lORID", DbType:="Int")> _
    Public Property lORID() As Integer?
        Get
            Return Me._lORID
        End Get
        Set(ByVal value As Integer?)
            ' Nullable Equals treats Nothing versus Nothing as equal, so nothing is stored, while
            ' Nothing versus 0 differs and 0 is stored.
            If (Me._lORID.Equals(value) = False) Then
                Me._lORID = value
            End If
        End Set
    End Property

    <Column(Storage:="_lOLID", DbType:="Int NOT NULL")> _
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

    <Column(Storage:="_sAssignmentID", DbType:="Char(36) NOT NULL", CanBeNull:=False)> _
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
    ''' Held as text, so leading zeros survive and ordinal ordering is textual: "100" sorts before
    ''' "99".
    ''' </summary>
    <Column(Storage:="_szInvoiceNumber", DbType:="VarChar(50)")> _
    Public Property szInvoiceNumber() As String
        Get
            Return Me._szInvoiceNumber
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szInvoiceNumber, value) = False) Then
                Me._szInvoiceNumber = value
            End If
        End Set
    End Property

    <Column(Storage:="_szInvoiceClientCode", DbType:="VarChar(50)")> _
    Public Property szInvoiceClientCode() As String
        Get
            Return Me._szInvoiceClientCode
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szInvoiceClientCode, value) = False) Then
                Me._szInvoiceClientCode = value
            End If
        End Set
    End Property

    <Column(Storage:="_cInvoiceAmount", DbType:="Money")> _
    Public Property cInvoiceAmount() As Decimal?
        Get
            Return Me._cInvoiceAmount
        End Get
        Set(ByVal value As Decimal?)
            ' Decimal equality is numeric: 12.5 and 12.50 compare equal, so assigning 12.50 over
            ' 12.5 is skipped and the stored value keeps its original scale when formatted.
            If (Me._cInvoiceAmount.Equals(value) = False) Then
                Me._cInvoiceAmount = value
            End If
        End Set
    End Property

    <Column(Storage:="_lInvoiceToClientCompanyID", DbType:="Int")> _
    Public Property lInvoiceToClientCompanyID() As Integer?
        Get
            Return Me._lInvoiceToClientCompanyID
        End Get
        Set(ByVal value As Integer?)
            If (Me._lInvoiceToClientCompanyID.Equals(value) = False) Then
                Me._lInvoiceToClientCompanyID = value
            End If
        End Set
    End Property

    <Column(Storage:="_lInvoiceToClientLocationID", DbType:="Int")> _
    Public Property lInvoiceToClientLocationID() As Integer?
        Get
            Return Me._lInvoiceToClientLocationID
        End Get
        Set(ByVal value As Integer?)
            If (Me._lInvoiceToClientLocationID.Equals(value) = False) Then
                Me._lInvoiceToClientLocationID = value
            End If
        End Set
    End Property

    <Column(Storage:="_lInvoiceFromCompanyID", DbType:="Int")> _
    Public Property lInvoiceFromCompanyID() As Integer?
        Get
            Return Me._lInvoiceFromCompanyID
        End Get
        Set(ByVal value As Integer?)
            If (Me._lInvoiceFromCompanyID.Equals(value) = False) Then
                Me._lInvoiceFromCompanyID = value
            End If
        End Set
    End Property

    <Column(Storage:="_lInvoiceFromLocationID", DbType:="Int")> _
    Public Property lInvoiceFromLocationID() As Integer?
        Get
            Return Me._lInvoiceFromLocationID
        End Get
        Set(ByVal value As Integer?)
            If (Me._lInvoiceFromLocationID.Equals(value) = False) Then
                Me._lInvoiceFromLocationID = value
            End If
        End Set
    End Property

    <Column(Storage:="_lInvoiceStatusID", DbType:="Int")> _
    Public Property lInvoiceStatusID() As Integer?
        Get
            Return Me._lInvoiceStatusID
        End Get
        Set(ByVal value As Integer?)
            If (Me._lInvoiceStatusID.Equals(value) = False) Then
                Me._lInvoiceStatusID = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' VarChar(1024) is non-Unicode and nullable; values hold at most 1024 characters.
    ''' </summary>
    <Column(Storage:="_szInvoiceParagraph", DbType:="VarChar(1024)")> _
    Public Property szInvoiceParagraph() As String
        Get
            Return Me._szInvoiceParagraph
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szInvoiceParagraph, value) = False) Then
                Me._szInvoiceParagraph = value
            End If
        End Set
    End Property

    <Column(Storage:="_bytSubmitted", DbType:="TinyInt")> _
    Public Property bytSubmitted() As Byte?
        Get
            Return Me._bytSubmitted
        End Get
        Set(ByVal value As Byte?)
            If (Me._bytSubmitted.Equals(value) = False) Then
                Me._bytSubmitted = value
            End If
        End Set
    End Property

    <Column(Storage:="_szSubmittedID", DbType:="VarChar(50)")> _
    Public Property szSubmittedID() As String
        Get
            Return Me._szSubmittedID
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szSubmittedID, value) = False) Then
                Me._szSubmittedID = value
            End If
        End Set
    End Property

    <Column(Storage:="_dtSubmittedDate", DbType:="DateTime")> _
    Public Property dtSubmittedDate() As Date?
        Get
            Return Me._dtSubmittedDate
        End Get
        Set(ByVal value As Date?)
            ' DateTime equality compares ticks and ignores Kind, so assigning a Utc value over a
            ' Local one with the same ticks is skipped and the old Kind remains.
            If (Me._dtSubmittedDate.Equals(value) = False) Then
                Me._dtSubmittedDate = value
            End If
        End Set
    End Property

    <Column(Storage:="_bytApproved", DbType:="TinyInt")> _
    Public Property bytApproved() As Byte?
        Get
            Return Me._bytApproved
        End Get
        Set(ByVal value As Byte?)
            If (Me._bytApproved.Equals(value) = False) Then
                Me._bytApproved = value
            End If
        End Set
    End Property

    <Column(Storage:="_szApprovedID", DbType:="VarChar(50)")> _
    Public Property szApprovedID() As String
        Get
            Return Me._szApprovedID
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szApprovedID, value) = False) Then
                Me._szApprovedID = value
            End If
        End Set
    End Property

    <Column(Storage:="_dtApprovedDate", DbType:="DateTime")> _
    Public Property dtApprovedDate() As Date?
        Get
            Return Me._dtApprovedDate
        End Get
        Set(ByVal value As Date?)
            If (Me._dtApprovedDate.Equals(value) = False) Then
                Me._dtApprovedDate = value
            End If
        End Set
    End Property

    <Column(Storage:="_sInvoiceLineItemID", DbType:="Char(36) NOT NULL", CanBeNull:=False)> _
    Public Property sInvoiceLineItemID() As String
        Get
            Return Me._sInvoiceLineItemID
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._sInvoiceLineItemID, value) = False) Then
                Me._sInvoiceLineItemID = value
            End If
        End Set
    End Property

    <Column(Storage:="_szInvoiceServiceTypeName", DbType:="VarChar(50) NOT NULL", CanBeNull:=False)> _
    Public Property szInvoiceServiceTypeName() As String
        Get
            Return Me._szInvoiceServiceTypeName
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szInvoiceServiceTypeName, value) = False) Then
                Me._szInvoiceServiceTypeName = value
            End If
        End Set
    End Property

    <Column(Storage:="_iServiceQty", DbType:="SmallInt")> _
    Public Property iServiceQty() As Short?
        Get
            Return Me._iServiceQty
        End Get
        Set(ByVal value As Short?)
            ' Compared through Nullable Equals, so 5 over 5 is skipped and Nothing over 5 is
            ' stored.
            If (Me._iServiceQty.Equals(value) = False) Then
                Me._iServiceQty = value
            End If
        End Set
    End Property

    <Column(Storage:="_szServiceUnit", DbType:="VarChar(20) NOT NULL", CanBeNull:=False)> _
    Public Property szServiceUnit() As String
        Get
            Return Me._szServiceUnit
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szServiceUnit, value) = False) Then
                Me._szServiceUnit = value
            End If
        End Set
    End Property

    <Column(Storage:="_cServiceFee", DbType:="Money NOT NULL")> _
    Public Property cServiceFee() As Decimal
        Get
            Return Me._cServiceFee
        End Get
        Set(ByVal value As Decimal)
            ' A plain numeric comparison on a non-nullable Decimal: 40 and 40.00 are equal, so the
            ' setter leaves the field untouched.
            If ((Me._cServiceFee = value) = False) Then
                Me._cServiceFee = value
            End If
        End Set
    End Property

    <Column(Storage:="_cServiceTotal", DbType:="Money NOT NULL")> _
    Public Property cServiceTotal() As Decimal
        Get
            Return Me._cServiceTotal
        End Get
        Set(ByVal value As Decimal)
            If ((Me._cServiceTotal = value) = False) Then
                Me._cServiceTotal = value
            End If
        End Set
    End Property

    <Column(Storage:="_iServiceFreeQty", DbType:="SmallInt")> _
    Public Property iServiceFreeQty() As Short?
        Get
            Return Me._iServiceFreeQty
        End Get
        Set(ByVal value As Short?)
            If (Me._iServiceFreeQty.Equals(value) = False) Then
                Me._iServiceFreeQty = value
            End If
        End Set
    End Property

    <Column(Storage:="_bytAdjustedFee", DbType:="TinyInt")> _
    Public Property bytAdjustedFee() As Byte?
        Get
            Return Me._bytAdjustedFee
        End Get
        Set(ByVal value As Byte?)
            If (Me._bytAdjustedFee.Equals(value) = False) Then
                Me._bytAdjustedFee = value
            End If
        End Set
    End Property

    <Column(Storage:="_szServiceParagraph", DbType:="VarChar(1024)")> _
    Public Property szServiceParagraph() As String
        Get
            Return Me._szServiceParagraph
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szServiceParagraph, value) = False) Then
                Me._szServiceParagraph = value
            End If
        End Set
    End Property

    <Column(Storage:="_cAdjustedServiceFee", DbType:="Money")> _
    Public Property cAdjustedServiceFee() As Decimal?
        Get
            Return Me._cAdjustedServiceFee
        End Get
        Set(ByVal value As Decimal?)
            If (Me._cAdjustedServiceFee.Equals(value) = False) Then
                Me._cAdjustedServiceFee = value
            End If
        End Set
    End Property

    <Column(Storage:="_szAuthorizedID", DbType:="VarChar(50)")> _
    Public Property szAuthorizedID() As String
        Get
            Return Me._szAuthorizedID
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szAuthorizedID, value) = False) Then
                Me._szAuthorizedID = value
            End If
        End Set
    End Property

    <Column(Storage:="_dtAuthorizedDate", DbType:="DateTime")> _
    Public Property dtAuthorizedDate() As Date?
        Get
            Return Me._dtAuthorizedDate
        End Get
        Set(ByVal value As Date?)
            If (Me._dtAuthorizedDate.Equals(value) = False) Then
                Me._dtAuthorizedDate = value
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
                Me._szInsertID = value
            End If
        End Set
    End Property

    <Column(Storage:="_dtInsertDate", DbType:="DateTime")> _
    Public Property dtInsertDate() As Date?
        Get
            Return Me._dtInsertDate
        End Get
        Set(ByVal value As Date?)
            If (Me._dtInsertDate.Equals(value) = False) Then
                Me._dtInsertDate = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' VarChar(70) with CanBeNull False, so the string is treated as required and holds at most 70
    ''' characters.
    ''' </summary>
    <Column(Storage:="_szLocationName", DbType:="VarChar(70) NOT NULL", CanBeNull:=False)> _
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

    ''' <summary>
    ''' Int NOT NULL as plain Integer, unlike the nullable location IDs above, so every row carries
    ''' a value here.
    ''' </summary>
    <Column(Storage:="_lCompanyLocationID", DbType:="Int NOT NULL")> _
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

    <Column(Storage:="_lInvoiceServiceTypeID", DbType:="Int")> _
    Public Property lInvoiceServiceTypeID() As Integer?
        Get
            Return Me._lInvoiceServiceTypeID
        End Get
        Set(ByVal value As Integer?)
            If (Me._lInvoiceServiceTypeID.Equals(value) = False) Then
                Me._lInvoiceServiceTypeID = value
            End If
        End Set
    End Property

    <Column(Storage:="_bytSingleInvoice", DbType:="TinyInt")> _
    Public Property bytSingleInvoice() As Byte?
        Get
            Return Me._bytSingleInvoice
        End Get
        Set(ByVal value As Byte?)
            If (Me._bytSingleInvoice.Equals(value) = False) Then
                Me._bytSingleInvoice = value
            End If
        End Set
    End Property

    <Column(Storage:="_bytVendorEditFeeWithoutApproval", DbType:="TinyInt")> _
    Public Property bytVendorEditFeeWithoutApproval() As Byte?
        Get
            Return Me._bytVendorEditFeeWithoutApproval
        End Get
        Set(ByVal value As Byte?)
            If (Me._bytVendorEditFeeWithoutApproval.Equals(value) = False) Then
                Me._bytVendorEditFeeWithoutApproval = value
            End If
        End Set
    End Property

    <Column(Storage:="_bytInvoice1", DbType:="TinyInt")> _
    Public Property bytInvoice1() As Byte?
        Get
            Return Me._bytInvoice1
        End Get
        Set(ByVal value As Byte?)
            If (Me._bytInvoice1.Equals(value) = False) Then
                Me._bytInvoice1 = value
            End If
        End Set
    End Property

    <Column(Storage:="_bytVendorFeeApproval", DbType:="TinyInt")> _
    Public Property bytVendorFeeApproval() As Byte?
        Get
            Return Me._bytVendorFeeApproval
        End Get
        Set(ByVal value As Byte?)
            If (Me._bytVendorFeeApproval.Equals(value) = False) Then
                Me._bytVendorFeeApproval = value
            End If
        End Set
    End Property

    <Column(Storage:="_bytVendorEditFeeWithApproval", DbType:="TinyInt")> _
    Public Property bytVendorEditFeeWithApproval() As Byte?
        Get
            Return Me._bytVendorEditFeeWithApproval
        End Get
        Set(ByVal value As Byte?)
            If (Me._bytVendorEditFeeWithApproval.Equals(value) = False) Then
                Me._bytVendorEditFeeWithApproval = value
            End If
        End Set
    End Property

    <Column(Storage:="_bytRequiresLenderApproval", DbType:="TinyInt")> _
    Public Property bytRequiresLenderApproval() As Byte?
        Get
            Return Me._bytRequiresLenderApproval
        End Get
        Set(ByVal value As Byte?)
            If (Me._bytRequiresLenderApproval.Equals(value) = False) Then
                Me._bytRequiresLenderApproval = value
            End If
        End Set
    End Property

End Class
