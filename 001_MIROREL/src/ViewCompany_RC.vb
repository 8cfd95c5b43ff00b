' Defines three LINQ to SQL entity classes that all map the same database view,
' dbo.ViewCompany_RC, each exposing a different subset of its columns. Querying one of them
' through a DataContext selects only the columns that class maps. ViewCompany_RC_ALL carries
' company, address, phone, flag, contact-person and person-phone columns. ViewCompany_RC_List
' carries only identity, names, type and display text, and ViewCompany_RC_Address carries identity
' plus address and main and fax phone parts. No Column attribute sets IsPrimaryKey, so LINQ to SQL
' treats all three classes as read-only results and refuses inserts, updates and deletes through
' them.
Imports System.Data.Linq.Mapping

''' <summary>
''' The Table attribute ties this class to the view. The same name appears on the other two classes,
''' so each class is queried on its own and picks its own column subset. A DataContext query such as
''' GetTable(Of ViewCompany_RC_ALL)() selects every column mapped below.
''' </summary>
<Table(Name:="dbo.ViewCompany_RC")>
Public Class ViewCompany_RC_ALL
    ''' <summary>
    ''' The key company column is a plain Integer because the view declares it Int NOT NULL. It
    ''' holds 0 until LINQ to SQL fills it during materialization.
    ''' </summary>
    Private _lCompanyID As Integer

    ''' <summary>
    ''' Nullable(Of Integer) fields match Int columns without NOT NULL. A database NULL arrives as
    ''' Nothing, so callers must check HasValue before reading Value, or an
    ''' InvalidOperationException follows.
    ''' </summary>
    Private _lOCID As Nullable(Of Integer)

    Private _lOLID As Nullable(Of Integer)

    ''' <summary>
    ''' VarChar and Char lengths in the DbType strings are metadata only. This class never truncates
    ''' or rejects a longer string assigned in memory.
    ''' </summary>
    Private _szCompanyName As String

    Private _lCompanyTypeID As Integer

    Private _szCompanyTypeName As String

    Private _lPrimaryLocationID As Nullable(Of Integer)

    Private _szURLName As String

    Private _szAddress1 As String

    Private _szAddress2 As String

    Private _szCity As String

    ''' <summary>
    ''' This is a fixed-width Char(2) column. SQL Server pads shorter char values with trailing
    ''' spaces, so a one-letter value "X" reads back as "X " and needs trimming before comparison.
    ''' </summary>
    Private _sStateCode As String

    Private _szZipcode As String

    Private _szCounty As String

    Private _lCountryID As Nullable(Of Integer)

    ''' <summary>
    ''' The main phone number is split across three Char columns of widths 3, 3 and 7. Nothing here
    ''' joins them, so any formatted number must be built by the caller.
    ''' </summary>
    Private _sMainCountryCode As String

    Private _sMainAreaCode As String

    Private _sMainPhoneNumber As String

    Private _sFaxCountryCode As String

    Private _sFaxAreaCode As String

    Private _sFaxPhoneNumber As String

    Private _lInvoiceTerms As Nullable(Of Integer)

    Private _lIntDefaultCR As Nullable(Of Integer)

    ''' <summary>
    ''' TinyInt flags map to Nullable(Of Byte), not Boolean. Each one holds 0 to 255 or Nothing, so
    ''' a test like "= 1" must also handle the NULL case, where the comparison yields Nothing rather
    ''' than False.
    ''' </summary>
    Private _byt3rdPartyUpdates As Nullable(Of Byte)

    Private _byt3rdPartyAR As Nullable(Of Byte)

    Private _byt3rdPartyCR As Nullable(Of Byte)

    Private _byt3rdPartyInv As Nullable(Of Byte)

    Private _szInvoiceText As String

    Private _bytCreditInvoice As Nullable(Of Byte)

    ''' <summary>
    ''' SmallInt maps to Nullable(Of Short), with a range of -32768 to 32767 when present.
    ''' </summary>
    Private _iDRNStatus As Nullable(Of Short)

    Private _byt3rdPartyAD As Nullable(Of Byte)

    Private _bytLPRExclusion As Nullable(Of Byte)

    Private _bytShowInvoiceNoteOnPrintedForm As Nullable(Of Byte)

    Private _bytBlackBook As Nullable(Of Byte)

    Private _bytContractedFee As Nullable(Of Byte)

    Private _bytInvoiceApproval As Nullable(Of Byte)

    Private _lPersonID As Nullable(Of Integer)

    ''' <summary>
    ''' No Name is set on its Column attribute, so the property name itself must match the view's
    ''' column name exactly. Renaming Expr1 or Expr2 would break the mapping at query time.
    ''' </summary>
    Private _Expr1 As Nullable(Of Integer)

    Private _lCompanyLocationID As Nullable(Of Integer)

    Private _szFirstName As String

    Private _szLastName As String

    Private _szEmailAddress As String

    Private _lPersonPhoneNumberID As Nullable(Of Integer)

    Private _Expr2 As Nullable(Of Integer)

    Private _lPhoneNumberTypeID As Nullable(Of Integer)

    ''' <summary>
    ''' These three Char columns split the person's phone number the same way the company's main and
    ''' fax numbers are split. This keeps it separate from sMainCountryCode, sMainAreaCode and
    ''' sMainPhoneNumber.
    ''' </summary>
    Private _sCountryCode As String

    Private _sAreaCode As String

    Private _sPhoneNumber As String

    Private _szExtension As String

    ''' <summary>
    ''' This display string can hold up to 325 characters, the longest VarChar in the view apart
    ''' from the URL and invoice text. ViewCompany_RC_List and ViewCompany_RC_Address declare the
    ''' same kind of column with the same width.
    ''' </summary>
    Private _szDisplay As String

    ''' <summary>
    ''' LINQ to SQL needs a public parameterless constructor to create each row object before
    ''' filling its fields.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Storage names the private field that LINQ to SQL writes directly when it reads a row, so the
    ''' setter below is skipped during materialization. The setter runs only when application code
    ''' assigns the property. Because no Name is given, the column is found by the property name
    ''' lCompanyID.
    ''' </summary>
    <Column(Storage:="_lCompanyID", DbType:="Int NOT NULL")>
    Public Property lCompanyID() As Integer
        Get
            Return Me._lCompanyID
        End Get
        Set
            ' The setter compares before assigning. No change notification follows, so the check
            ' only avoids a redundant write; assigning the same value leaves the object exactly as
            ' it was.
            If (Me._lCompanyID <> value) Then
                Me._lCompanyID = value
            End If
        End Set
    End Property

    <Column(Storage:="_lOCID", DbType:="Int")>
    Public Property lOCID() As Nullable(Of Integer)
        Get
            Return Me._lOCID
        End Get
        Set
            ' Nullable Equals treats two Nothing values as equal and Nothing versus a number as
            ' different. For example, the field holding Nothing and value Nothing skips the write,
            ' while the field holding Nothing and value 5 stores 5.
            If (_lOCID.Equals(value) = False) Then
                Me._lOCID = value
            End If
        End Set
    End Property

    <Column(Storage:="_lOLID", DbType:="Int")>
    Public Property lOLID() As Nullable(Of Integer)
        Get
            Return Me._lOLID
        End Get
        Set
            If (_lOLID.Equals(value) = False) Then
                Me._lOLID = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' CanBeNull False tells LINQ to SQL the column is never NULL. The setter still accepts Nothing
    ''' because String.Equals on the next lines handles a null on either side.
    ''' </summary>
    <Column(Storage:="_szCompanyName", DbType:="VarChar(70) NOT NULL", CanBeNull:=False)>
    Public Property szCompanyName() As String
        Get
            Return Me._szCompanyName
        End Get
        Set
            ' The shared String.Equals is ordinal and case-sensitive, and safe when either
            ' argument is Nothing. Nothing versus Nothing is equal and skips the write, Nothing
            ' versus "" is unequal so the empty string is stored, and "abc" versus "ABC" differ.
            If (String.Equals(Me._szCompanyName, value) = False) Then
                Me._szCompanyName = value
            End If
        End Set
    End Property

    <Column(Storage:="_lCompanyTypeID", DbType:="Int NOT NULL")>
    Public Property lCompanyTypeID() As Integer
        Get
            Return Me._lCompanyTypeID
        End Get
        Set
            If (Me._lCompanyTypeID <> value) Then
                Me._lCompanyTypeID = value
            End If
        End Set
    End Property

    <Column(Storage:="_szCompanyTypeName", DbType:="VarChar(50) NOT NULL", CanBeNull:=False)>
    Public Property szCompanyTypeName() As String
        Get
            Return Me._szCompanyTypeName
        End Get
        Set
            If (String.Equals(Me._szCompanyTypeName, value) = False) Then
                Me._szCompanyTypeName = value
            End If
        End Set
    End Property

    <Column(Storage:="_lPrimaryLocationID", DbType:="Int")>
    Public Property lPrimaryLocationID() As Nullable(Of Integer)
        Get
            Return Me._lPrimaryLocationID
        End Get
        Set
            If (_lPrimaryLocationID.Equals(value) = False) Then
                Me._lPrimaryLocationID = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' At up to 256 characters, this is one of the longest string columns in the class, and it may
    ''' be NULL, leaving the property as Nothing.
    ''' </summary>
    <Column(Storage:="_szURLName", DbType:="VarChar(256)")>
    Public Property szURLName() As String
        Get
            Return Me._szURLName
        End Get
        Set
            If (String.Equals(Me._szURLName, value) = False) Then
                Me._szURLName = value
            End If
        End Set
    End Property

    <Column(Storage:="_szAddress1", DbType:="VarChar(50)")>
    Public Property szAddress1() As String
        Get
            Return Me._szAddress1
        End Get
        Set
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
        Set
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
        Set
            If (String.Equals(Me._szCity, value) = False) Then
                Me._szCity = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Unlike the other address parts, this column is NOT NULL. It is also fixed-width Char(2), so
    ''' every row supplies a two-character value, padded with a space when shorter.
    ''' </summary>
    <Column(Storage:="_sStateCode", DbType:="Char(2) NOT NULL", CanBeNull:=False)>
    Public Property sStateCode() As String
        Get
            Return Me._sStateCode
        End Get
        Set
            If (String.Equals(Me._sStateCode, value) = False) Then
                Me._sStateCode = value
            End If
        End Set
    End Property

    <Column(Storage:="_szZipcode", DbType:="VarChar(10)")>
    Public Property szZipcode() As String
        Get
            Return Me._szZipcode
        End Get
        Set
            If (String.Equals(Me._szZipcode, value) = False) Then
                Me._szZipcode = value
            End If
        End Set
    End Property

    <Column(Storage:="_szCounty", DbType:="VarChar(50)")>
    Public Property szCounty() As String
        Get
            Return Me._szCounty
        End Get
        Set
            If (String.Equals(Me._szCounty, value) = False) Then
                Me._szCounty = value
            End If
        End Set
    End Property

    <Column(Storage:="_lCountryID", DbType:="Int")>
    Public Property lCountryID() As Nullable(Of Integer)
        Get
            Return Me._lCountryID
        End Get
        Set
            If (_lCountryID.Equals(value) = False) Then
                Me._lCountryID = value
            End If
        End Set
    End Property

    <Column(Storage:="_sMainCountryCode", DbType:="Char(3)")>
    Public Property sMainCountryCode() As String
        Get
            Return Me._sMainCountryCode
        End Get
        Set
            If (String.Equals(Me._sMainCountryCode, value) = False) Then
                Me._sMainCountryCode = value
            End If
        End Set
    End Property

    <Column(Storage:="_sMainAreaCode", DbType:="Char(3)")>
    Public Property sMainAreaCode() As String
        Get
            Return Me._sMainAreaCode
        End Get
        Set
            If (String.Equals(Me._sMainAreaCode, value) = False) Then
                Me._sMainAreaCode = value
            End If
        End Set
    End Property

    <Column(Storage:="_sMainPhoneNumber", DbType:="Char(7)")>
    Public Property sMainPhoneNumber() As String
        Get
            Return Me._sMainPhoneNumber
        End Get
        Set
            If (String.Equals(Me._sMainPhoneNumber, value) = False) Then
                Me._sMainPhoneNumber = value
            End If
        End Set
    End Property

    <Column(Storage:="_sFaxCountryCode", DbType:="Char(3)")>
    Public Property sFaxCountryCode() As String
        Get
            Return Me._sFaxCountryCode
        End Get
        Set
            If (String.Equals(Me._sFaxCountryCode, value) = False) Then
                Me._sFaxCountryCode = value
            End If
        End Set
    End Property

    <Column(Storage:="_sFaxAreaCode", DbType:="Char(3)")>
    Public Property sFaxAreaCode() As String
        Get
            Return Me._sFaxAreaCode
        End Get
        Set
            If (String.Equals(Me._sFaxAreaCode, value) = False) Then
                Me._sFaxAreaCode = value
            End If
        End Set
    End Property

    <Column(Storage:="_sFaxPhoneNumber", DbType:="Char(7)")>
    Public Property sFaxPhoneNumber() As String
        Get
            Return Me._sFaxPhoneNumber
        End Get
        Set
            If (String.Equals(Me._sFaxPhoneNumber, value) = False) Then
                Me._sFaxPhoneNumber = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' These are plain nullable integers with no range checks. Any interpretation of their values
    ''' belongs to the code that reads them.
    ''' </summary>
    <Column(Storage:="_lInvoiceTerms", DbType:="Int")>
    Public Property lInvoiceTerms() As Nullable(Of Integer)
        Get
            Return Me._lInvoiceTerms
        End Get
        Set
            If (_lInvoiceTerms.Equals(value) = False) Then
                Me._lInvoiceTerms = value
            End If
        End Set
    End Property

    <Column(Storage:="_lIntDefaultCR", DbType:="Int")>
    Public Property lIntDefaultCR() As Nullable(Of Integer)
        Get
            Return Me._lIntDefaultCR
        End Get
        Set
            If (_lIntDefaultCR.Equals(value) = False) Then
                Me._lIntDefaultCR = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' This flag follows the same pattern as the other 3rdParty TinyInt columns: a nullable byte
    ''' compared with Equals before it is stored.
    ''' </summary>
    <Column(Storage:="_byt3rdPartyUpdates", DbType:="TinyInt")>
    Public Property byt3rdPartyUpdates() As Nullable(Of Byte)
        Get
            Return Me._byt3rdPartyUpdates
        End Get
        Set
            If (_byt3rdPartyUpdates.Equals(value) = False) Then
                Me._byt3rdPartyUpdates = value
            End If
        End Set
    End Property

    <Column(Storage:="_byt3rdPartyAR", DbType:="TinyInt")>
    Public Property byt3rdPartyAR() As Nullable(Of Byte)
        Get
            Return Me._byt3rdPartyAR
        End Get
        Set
            If (_byt3rdPartyAR.Equals(value) = False) Then
                Me._byt3rdPartyAR = value
            End If
        End Set
    End Property

    <Column(Storage:="_byt3rdPartyCR", DbType:="TinyInt")>
    Public Property byt3rdPartyCR() As Nullable(Of Byte)
        Get
            Return Me._byt3rdPartyCR
        End Get
        Set
            If (_byt3rdPartyCR.Equals(value) = False) Then
                Me._byt3rdPartyCR = value
            End If
        End Set
    End Property

    <Column(Storage:="_byt3rdPartyInv", DbType:="TinyInt")>
    Public Property byt3rdPartyInv() As Nullable(Of Byte)
        Get
            Return Me._byt3rdPartyInv
        End Get
        Set
            If (_byt3rdPartyInv.Equals(value) = False) Then
                Me._byt3rdPartyInv = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' At up to 1024 characters, this is the longest string column mapped in any of the three
    ''' classes.
    ''' </summary>
    <Column(Storage:="_szInvoiceText", DbType:="VarChar(1024)")>
    Public Property szInvoiceText() As String
        Get
            Return Me._szInvoiceText
        End Get
        Set
            If (String.Equals(Me._szInvoiceText, value) = False) Then
                Me._szInvoiceText = value
            End If
        End Set
    End Property

    <Column(Storage:="_bytCreditInvoice", DbType:="TinyInt")>
    Public Property bytCreditInvoice() As Nullable(Of Byte)
        Get
            Return Me._bytCreditInvoice
        End Get
        Set
            If (_bytCreditInvoice.Equals(value) = False) Then
                Me._bytCreditInvoice = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' A nullable Short compares through Equals just like the nullable Integer and Byte properties.
    ''' A NULL read from the view leaves it as Nothing.
    ''' </summary>
    <Column(Storage:="_iDRNStatus", DbType:="SmallInt")>
    Public Property iDRNStatus() As Nullable(Of Short)
        Get
            Return Me._iDRNStatus
        End Get
        Set
            If (_iDRNStatus.Equals(value) = False) Then
                Me._iDRNStatus = value
            End If
        End Set
    End Property

    <Column(Storage:="_byt3rdPartyAD", DbType:="TinyInt")>
    Public Property byt3rdPartyAD() As Nullable(Of Byte)
        Get
            Return Me._byt3rdPartyAD
        End Get
        Set
            If (_byt3rdPartyAD.Equals(value) = False) Then
                Me._byt3rdPartyAD = value
            End If
        End Set
    End Property

    <Column(Storage:="_bytLPRExclusion", DbType:="TinyInt")>
    Public Property bytLPRExclusion() As Nullable(Of Byte)
        Get
            Return Me._bytLPRExclusion
        End Get
        Set
            If (_bytLPRExclusion.Equals(value) = False) Then
                Me._bytLPRExclusion = value
            End If
        End Set
    End Property

    <Column(Storage:="_bytShowInvoiceNoteOnPrintedForm", DbType:="TinyInt")>
    Public Property bytShowInvoiceNoteOnPrintedForm() As Nullable(Of Byte)
        Get
            Return Me._bytShowInvoiceNoteOnPrintedForm
        End Get
        Set
            If (_bytShowInvoiceNoteOnPrintedForm.Equals(value) = False) Then
                Me._bytShowInvoiceNoteOnPrintedForm = value
            End If
        End Set
    End Property

    <Column(Storage:="_bytBlackBook", DbType:="TinyInt")>
    Public Property bytBlackBook() As Nullable(Of Byte)
        Get
            Return Me._bytBlackBook
        End Get
        Set
            If (_bytBlackBook.Equals(value) = False) Then
                Me._bytBlackBook = value
            End If
        End Set
    End Property

    <Column(Storage:="_bytContractedFee", DbType:="TinyInt")>
    Public Property bytContractedFee() As Nullable(Of Byte)
        Get
            Return Me._bytContractedFee
        End Get
        Set
            If (_bytContractedFee.Equals(value) = False) Then
                Me._bytContractedFee = value
            End If
        End Set
    End Property

    <Column(Storage:="_bytInvoiceApproval", DbType:="TinyInt")>
    Public Property bytInvoiceApproval() As Nullable(Of Byte)
        Get
            Return Me._bytInvoiceApproval
        End Get
        Set
            If (_bytInvoiceApproval.Equals(value) = False) Then
                Me._bytInvoiceApproval = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' The person columns start here. Any of them can be NULL, because every one is declared
    ''' without NOT NULL and mapped to a nullable or reference type.
    ''' </summary>
    <Column(Storage:="_lPersonID", DbType:="Int")>
    Public Property lPersonID() As Nullable(Of Integer)
        Get
            Return Me._lPersonID
        End Get
        Set
            If (_lPersonID.Equals(value) = False) Then
                Me._lPersonID = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' The column name Expr1 is taken verbatim from the property name, since the attribute gives
    ''' only Storage and DbType.
    ''' </summary>
    <Column(Storage:="_Expr1", DbType:="Int")>
    Public Property Expr1() As Nullable(Of Integer)
        Get
            Return Me._Expr1
        End Get
        Set
            If (_Expr1.Equals(value) = False) Then
                Me._Expr1 = value
            End If
        End Set
    End Property

    <Column(Storage:="_lCompanyLocationID", DbType:="Int")>
    Public Property lCompanyLocationID() As Nullable(Of Integer)
        Get
            Return Me._lCompanyLocationID
        End Get
        Set
            If (_lCompanyLocationID.Equals(value) = False) Then
                Me._lCompanyLocationID = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' The first name allows only 25 characters, half the width of the last name and email columns
    ''' beside it.
    ''' </summary>
    <Column(Storage:="_szFirstName", DbType:="VarChar(25)")>
    Public Property szFirstName() As String
        Get
            Return Me._szFirstName
        End Get
        Set
            If (String.Equals(Me._szFirstName, value) = False) Then
                Me._szFirstName = value
            End If
        End Set
    End Property

    <Column(Storage:="_szLastName", DbType:="VarChar(50)")>
    Public Property szLastName() As String
        Get
            Return Me._szLastName
        End Get
        Set
            If (String.Equals(Me._szLastName, value) = False) Then
                Me._szLastName = value
            End If
        End Set
    End Property

    <Column(Storage:="_szEmailAddress", DbType:="VarChar(50)")>
    Public Property szEmailAddress() As String
        Get
            Return Me._szEmailAddress
        End Get
        Set
            If (String.Equals(Me._szEmailAddress, value) = False) Then
                Me._szEmailAddress = value
            End If
        End Set
    End Property

    <Column(Storage:="_lPersonPhoneNumberID", DbType:="Int")>
    Public Property lPersonPhoneNumberID() As Nullable(Of Integer)
        Get
            Return Me._lPersonPhoneNumberID
        End Get
        Set
            If (_lPersonPhoneNumberID.Equals(value) = False) Then
                Me._lPersonPhoneNumberID = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Like Expr1, this property maps a view column named exactly Expr2 and must keep that name to
    ''' stay mapped.
    ''' </summary>
    <Column(Storage:="_Expr2", DbType:="Int")>
    Public Property Expr2() As Nullable(Of Integer)
        Get
            Return Me._Expr2
        End Get
        Set
            If (_Expr2.Equals(value) = False) Then
                Me._Expr2 = value
            End If
        End Set
    End Property

    <Column(Storage:="_lPhoneNumberTypeID", DbType:="Int")>
    Public Property lPhoneNumberTypeID() As Nullable(Of Integer)
        Get
            Return Me._lPhoneNumberTypeID
        End Get
        Set
            If (_lPhoneNumberTypeID.Equals(value) = False) Then
                Me._lPhoneNumberTypeID = value
            End If
        End Set
    End Property

    <Column(Storage:="_sCountryCode", DbType:="Char(3)")>
    Public Property sCountryCode() As String
        Get
            Return Me._sCountryCode
        End Get
        Set
            If (String.Equals(Me._sCountryCode, value) = False) Then
                Me._sCountryCode = value
            End If
        End Set
    End Property

    <Column(Storage:="_sAreaCode", DbType:="Char(3)")>
    Public Property sAreaCode() As String
        Get
            Return Me._sAreaCode
        End Get
        Set
            If (String.Equals(Me._sAreaCode, value) = False) Then
                Me._sAreaCode = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' This has the same Char(7) width as the main and fax number parts, so a stored value shorter
    ''' than seven characters comes back space-padded.
    ''' </summary>
    <Column(Storage:="_sPhoneNumber", DbType:="Char(7)")>
    Public Property sPhoneNumber() As String
        Get
            Return Me._sPhoneNumber
        End Get
        Set
            If (String.Equals(Me._sPhoneNumber, value) = False) Then
                Me._sPhoneNumber = value
            End If
        End Set
    End Property

    <Column(Storage:="_szExtension", DbType:="VarChar(10)")>
    Public Property szExtension() As String
        Get
            Return Me._szExtension
        End Get
        Set
            If (String.Equals(Me._szExtension, value) = False) Then
                Me._szExtension = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' This is the last column of the widest projection. The same VarChar(325) column is mapped
    ''' again in ViewCompany_RC_List.
    ''' </summary>
    <Column(Storage:="_szDisplay", DbType:="VarChar(325)")>
    Public Property szDisplay() As String
        Get
            Return Me._szDisplay
        End Get
        Set
            If (String.Equals(Me._szDisplay, value) = False) Then
                Me._szDisplay = value
            End If
        End Set
    End Property
End Class

''' <summary>
''' This is a second mapping of the same view. Because it declares only six columns, a query through
''' it selects just those six, which keeps list-style reads narrower than ViewCompany_RC_ALL.
''' </summary>
<Table(Name:="dbo.ViewCompany_RC")>
Public Class ViewCompany_RC_List
    Private _lCompanyID As Integer

    Private _lOCID As Nullable(Of Integer)

    Private _szCompanyName As String

    Private _szCompanyTypeName As String

    ''' <summary>
    ''' Field order does not affect the mapping. lCompanyTypeID is declared after szDisplay here but
    ''' still maps by its property name.
    ''' </summary>
    Private _szDisplay As String
    Private _lCompanyTypeID As Integer

    ''' <summary>
    ''' The empty parameterless constructor is what LINQ to SQL calls before writing each Storage
    ''' field.
    ''' </summary>
    Public Sub New()

    End Sub

    ''' <summary>
    ''' The mapping is identical to lCompanyID in ViewCompany_RC_ALL. It is Int NOT NULL, so the
    ''' property is a plain Integer that defaults to 0.
    ''' </summary>
    <Column(Storage:="_lCompanyID", DbType:="Int NOT NULL")>
    Public Property lCompanyID() As Integer
        Get
            Return Me._lCompanyID
        End Get
        Set
            If (Me._lCompanyID <> value) Then
                Me._lCompanyID = value
            End If
        End Set
    End Property

    <Column(Storage:="_lOCID", DbType:="Int")>
    Public Property lOCID() As Nullable(Of Integer)
        Get
            Return Me._lOCID
        End Get
        Set
            If (_lOCID.Equals(value) = False) Then
                Me._lOCID = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' The company name is declared non-null, as in the other two classes. The setter's
    ''' String.Equals check still treats Nothing and "" as different values.
    ''' </summary>
    <Column(Storage:="_szCompanyName", DbType:="VarChar(70) NOT NULL", CanBeNull:=False)>
    Public Property szCompanyName() As String
        Get
            Return Me._szCompanyName
        End Get
        Set
            If (String.Equals(Me._szCompanyName, value) = False) Then
                Me._szCompanyName = value
            End If
        End Set
    End Property

    <Column(Storage:="_szCompanyTypeName", DbType:="VarChar(50) NOT NULL", CanBeNull:=False)>
    Public Property szCompanyTypeName() As String
        Get
            Return Me._szCompanyTypeName
        End Get
        Set
            If (String.Equals(Me._szCompanyTypeName, value) = False) Then
                Me._szCompanyTypeName = value
            End If
        End Set
    End Property

    <Column(Storage:="_szDisplay", DbType:="VarChar(325)")>
    Public Property szDisplay() As String
        Get
            Return Me._szDisplay
        End Get
        Set
            If (String.Equals(Me._szDisplay, value) = False) Then
                Me._szDisplay = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' The company type ID is a non-nullable Integer. The setter uses &lt;&gt; directly because no
    ''' Nothing case exists for this column.
    ''' </summary>
    <Column(Storage:="_lCompanyTypeID", DbType:="Int NOT NULL")>
    Public Property lCompanyTypeID() As Integer
        Get
            Return Me._lCompanyTypeID
        End Get
        Set
            If (Me._lCompanyTypeID <> value) Then
                Me._lCompanyTypeID = value
            End If
        End Set
    End Property
End Class

''' <summary>
''' This is a third mapping of the view, carrying company identity with its address and main and fax
''' phone parts. It has no person, flag or invoice columns, so those are never selected through this
''' class.
''' </summary>
<Table(Name:="dbo.ViewCompany_RC")>
Public Class ViewCompany_RC_Address
    Private _lCompanyID As Integer

    Private _lOCID As Nullable(Of Integer)

    ''' <summary>
    ''' This is nullable like lOCID. The address class keeps both, while ViewCompany_RC_List keeps
    ''' only lOCID.
    ''' </summary>
    Private _lOLID As Nullable(Of Integer)

    Private _szCompanyName As String

    Private _lCompanyTypeID As Integer

    Private _szCompanyTypeName As String

    Private _szAddress1 As String

    Private _szAddress2 As String

    Private _szCity As String

    Private _sStateCode As String

    Private _szZipcode As String

    Private _szCounty As String

    Private _lCountryID As Nullable(Of Integer)

    Private _sMainCountryCode As String

    Private _sMainAreaCode As String

    Private _sMainPhoneNumber As String

    Private _sFaxCountryCode As String

    Private _sFaxAreaCode As String

    Private _sFaxPhoneNumber As String

    ''' <summary>
    ''' LINQ to SQL creates instances through this parameterless constructor.
    ''' </summary>
    Public Sub New()

    End Sub

    <Column(Storage:="_lCompanyID", DbType:="Int NOT NULL")>
    Public Property lCompanyID() As Integer
        Get
            Return Me._lCompanyID
        End Get
        Set
            If (Me._lCompanyID <> value) Then
                Me._lCompanyID = value
            End If
        End Set
    End Property

    <Column(Storage:="_lOCID", DbType:="Int")>
    Public Property lOCID() As Nullable(Of Integer)
        Get
            Return Me._lOCID
        End Get
        Set
            ' The nullable Equals check stores a changed value, including a switch between Nothing
            ' and a number, and skips an identical one.
            If (_lOCID.Equals(value) = False) Then
                Me._lOCID = value
            End If
        End Set
    End Property

    <Column(Storage:="_lOLID", DbType:="Int")>
    Public Property lOLID() As Nullable(Of Integer)
        Get
            Return Me._lOLID
        End Get
        Set
            If (_lOLID.Equals(value) = False) Then
                Me._lOLID = value
            End If
        End Set
    End Property

    <Column(Storage:="_szCompanyName", DbType:="VarChar(70) NOT NULL", CanBeNull:=False)>
    Public Property szCompanyName() As String
        Get
            Return Me._szCompanyName
        End Get
        Set
            If (String.Equals(Me._szCompanyName, value) = False) Then
                Me._szCompanyName = value
            End If
        End Set
    End Property

    <Column(Storage:="_lCompanyTypeID", DbType:="Int NOT NULL")>
    Public Property lCompanyTypeID() As Integer
        Get
            Return Me._lCompanyTypeID
        End Get
        Set
            If (Me._lCompanyTypeID <> value) Then
                Me._lCompanyTypeID = value
            End If
        End Set
    End Property

    <Column(Storage:="_szCompanyTypeName", DbType:="VarChar(50) NOT NULL", CanBeNull:=False)>
    Public Property szCompanyTypeName() As String
        Get
            Return Me._szCompanyTypeName
        End Get
        Set
            If (String.Equals(Me._szCompanyTypeName, value) = False) Then
                Me._szCompanyTypeName = value
            End If
        End Set
    End Property

    <Column(Storage:="_szAddress1", DbType:="VarChar(50)")>
    Public Property szAddress1() As String
        Get
            Return Me._szAddress1
        End Get
        Set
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
        Set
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
        Set
            If (String.Equals(Me._szCity, value) = False) Then
                Me._szCity = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' This is NOT NULL Char(2), so each address row read through this class has a two-character
    ''' state value, space-padded if shorter.
    ''' </summary>
    <Column(Storage:="_sStateCode", DbType:="Char(2) NOT NULL", CanBeNull:=False)>
    Public Property sStateCode() As String
        Get
            Return Me._sStateCode
        End Get
        Set
            If (String.Equals(Me._sStateCode, value) = False) Then
                Me._sStateCode = value
            End If
        End Set
    End Property

    <Column(Storage:="_szZipcode", DbType:="VarChar(10)")>
    Public Property szZipcode() As String
        Get
            Return Me._szZipcode
        End Get
        Set
            If (String.Equals(Me._szZipcode, value) = False) Then
                Me._szZipcode = value
            End If
        End Set
    End Property

    <Column(Storage:="_szCounty", DbType:="VarChar(50)")>
    Public Property szCounty() As String
        Get
            Return Me._szCounty
        End Get
        Set
            If (String.Equals(Me._szCounty, value) = False) Then
                Me._szCounty = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' The country ID is nullable, so an address without a country reads as Nothing rather than 0.
    ''' </summary>
    <Column(Storage:="_lCountryID", DbType:="Int")>
    Public Property lCountryID() As Nullable(Of Integer)
        Get
            Return Me._lCountryID
        End Get
        Set
            If (_lCountryID.Equals(value) = False) Then
                Me._lCountryID = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' The main phone parts are three Char columns of widths 3, 3 and 7 that remain separate
    ''' strings. Any trailing padding from SQL Server stays in the values.
    ''' </summary>
    <Column(Storage:="_sMainCountryCode", DbType:="Char(3)")>
    Public Property sMainCountryCode() As String
        Get
            Return Me._sMainCountryCode
        End Get
        Set
            If (String.Equals(Me._sMainCountryCode, value) = False) Then
                Me._sMainCountryCode = value
            End If
        End Set
    End Property

    <Column(Storage:="_sMainAreaCode", DbType:="Char(3)")>
    Public Property sMainAreaCode() As String
        Get
            Return Me._sMainAreaCode
        End Get
        Set
            If (String.Equals(Me._sMainAreaCode, value) = False) Then
                Me._sMainAreaCode = value
            End If
        End Set
    End Property

    <Column(Storage:="_sMainPhoneNumber", DbType:="Char(7)")>
    Public Property sMainPhoneNumber() As String
        Get
            Return Me._sMainPhoneNumber
        End Get
        Set
            If (String.Equals(Me._sMainPhoneNumber, value) = False) Then
                Me._sMainPhoneNumber = value
            End If
        End Set
    End Property

    <Column(Storage:="_sFaxCountryCode", DbType:="Char(3)")>
    Public Property sFaxCountryCode() As String
        Get
            Return Me._sFaxCountryCode
        End Get
        Set
            If (String.Equals(Me._sFaxCountryCode, value) = False) Then
                Me._sFaxCountryCode = value
            End If
        End Set
    End Property

    <Column(Storage:="_sFaxAreaCode", DbType:="Char(3)")>
    Public Property sFaxAreaCode() As String
        Get
            Return Me._sFaxAreaCode
        End Get
        Set
            If (String.Equals(Me._sFaxAreaCode, value) = False) Then
                Me._sFaxAreaCode = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' This is the last mapped column of the address projection. Its Char(7) width matches
    ''' sMainPhoneNumber, and it keeps the same compare-then-assign setter as every other string
    ''' property.
    ''' </summary>
    <Column(Storage:="_sFaxPhoneNumber", DbType:="Char(7)")>
    Public Property sFaxPhoneNumber() As String
        Get
            Return Me._sFaxPhoneNumber
        End Get
        Set
            If (String.Equals(Me._sFaxPhoneNumber, value) = False) Then
                Me._sFaxPhoneNumber = value
            End If
        End Set
    End Property
End Class
