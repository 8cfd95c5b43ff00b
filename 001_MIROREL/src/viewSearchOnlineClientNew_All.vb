' Maps each row of the database view dbo.viewSearchOnlineClientNew to one object for LINQ to SQL
' queries. When a DataContext reads this type, it fills the private fields directly through each
' column's Storage setting, and callers read the values back through the matching properties. The
' class keeps no shared state and needs no call order, since each property stands alone over its
' own backing field. No member is marked as primary key, so LINQ to SQL treats instances as
' read-only query results and will not generate inserts, updates or deletes for them. Every setter
' compares the incoming value with its field and writes only when they differ.
Imports System.Data.Linq.Mapping

''' <summary>
''' The Table name fixes the schema-qualified view that queries target. No ColumnAttribute in this
''' class sets a Name, so each column name is taken from its property name. Renaming a property
''' therefore changes the column that LINQ to SQL asks the view for, and the query fails if the view
''' has no such column.
''' </summary>
<Table(Name:="dbo.viewSearchOnlineClientNew")>
Public Class viewSearchOnlineClientNew_All
    ''' <summary>
    ''' The backing fields are what LINQ to SQL writes during materialization, found through each
    ''' attribute's Storage string. Renaming a field without also updating its Storage string breaks
    ''' the mapping at runtime, not at compile time.
    ''' </summary>
    Private _sAssignmentID As String

    Private _lAssignmentIdentity As Integer

    Private _lOCID As Integer

    Private _lOLID As Integer

    Private _lClientCompanyID As Integer

    Private _lClientLocationID As Integer

    Private _szClientAccountNumber As String

    Private _lAssignmentTypeID As Integer

    ''' <summary>
    ''' Fields typed System.Nullable pair with columns declared without NOT NULL, so a database NULL
    ''' arrives as a value with HasValue False. Plain Integer and Date fields pair with NOT NULL
    ''' columns.
    ''' </summary>
    Private _bytDeleteFlag As System.Nullable(Of Byte)

    Private _lAssignmentStatusID As Integer

    ''' <summary>
    ''' This is the only plain Date field, matching the only DateTime NOT NULL column. On an
    ''' instance built with New rather than by a query, it holds Date.MinValue until set.
    ''' </summary>
    Private _dtAssignmentStatusDate As Date

    Private _dtInsertDate As System.Nullable(Of Date)

    Private _lDebtorTypeID As System.Nullable(Of Integer)

    Private _szFullName As String

    Private _szFirstName As String

    Private _szLastName As String

    Private _szCompanyName As String

    Private _szLocationName As String

    Private _szVIN As String

    Private _bytPrimary As System.Nullable(Of Byte)

    Private _iAssetYear As System.Nullable(Of Integer)

    Private _szMake As String

    Private _szModel As String

    Private _szLicenseNumber As String

    Private _szModelNumber As String

    Private _szSerialNumber As String

    Private _AssignmentUsersPrimary As System.Nullable(Of Byte)

    Private _lCompanyTypeID As System.Nullable(Of Integer)

    Private _lUsersID As System.Nullable(Of Integer)

    Private _dtRecoveryDate As System.Nullable(Of Date)

    Private _lRecoveryUsersID As System.Nullable(Of Integer)

    Private _szBranchLocationName As String

    Private _szEncClientAccountNumber As String

    ''' <summary>
    ''' Money maps to Decimal, so currency amounts keep exact decimal digits rather than binary
    ''' floating-point approximations.
    ''' </summary>
    Private _cLoanBalance As System.Nullable(Of Decimal)

    Private _lRecoveryStateID As System.Nullable(Of Integer)

    Private _lStateID As System.Nullable(Of Integer)

    Private _dtRecoverySaveDate As System.Nullable(Of Date)

    Private _dtAssignmentUpdateDate As System.Nullable(Of Date)

    Private _lIRepoClientCompanyID As System.Nullable(Of Integer)

    Private _lIRepoClientLocationID As System.Nullable(Of Integer)

    Private _dtCompletedRecoveryDate As System.Nullable(Of Date)

    Private _lCurrentClientHold As System.Nullable(Of Integer)

    Private _sDebtorID As String

    Private _lLicenseStateID As System.Nullable(Of Integer)

    Private _IRepoClientCompanyName As String

    Private _VendorName As String

    Private _szLegalOwnerName As String

    Private _szAssignmentStatusName As String

    ''' <summary>
    ''' This is the last field. It is a String like szAssignmentStatusName, but its column is
    ''' NVarChar(MAX) NOT NULL rather than VarChar.
    ''' </summary>
    Private _szCurrentClientHold As String

    ''' <summary>
    ''' Leaves every field at its type default: Nothing for strings and nullable fields, 0 for
    ''' Integer fields, and Date.MinValue for dtAssignmentStatusDate. Instances returned by a query
    ''' instead get their values from the view row.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub

    ''' <summary>
    ''' Char(36) is fixed-width, so the database pads shorter stored values with trailing spaces up
    ''' to 36 characters. Code comparing sAssignmentID with an unpadded string must allow for that.
    ''' CanBeNull:=false declares the column non-null, but the setter below still accepts Nothing.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAssignmentID", DbType:="Char(36) NOT NULL", CanBeNull:=false)>  _
    Public Property sAssignmentID() As String
        Get
            Return Me._sAssignmentID
        End Get
        Set
            ' The shared String.Equals is ordinal and case-sensitive, and it treats Nothing
            ' safely. Assigning Nothing over Nothing is a no-op. Assigning "" over Nothing is
            ' stored, because Nothing and "" are not equal. Assigning "ABC" over "abc" is also
            ' stored.
            If (String.Equals(Me._sAssignmentID, value) = false) Then
                Me._sAssignmentID = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' There is no CanBeNull here; LINQ to SQL infers non-null from the non-nullable Integer type.
    ''' A new instance reports 0 until a value is assigned.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAssignmentIdentity", DbType:="Int NOT NULL")>  _
    Public Property lAssignmentIdentity() As Integer
        Get
            Return Me._lAssignmentIdentity
        End Get
        Set
            ' The inner comparison yields a Boolean that is then tested against false. Equal
            ' values leave the field untouched, and unequal values overwrite it. Because no event
            ' is raised either way, the observable result is the same as a plain assignment.
            If ((Me._lAssignmentIdentity = value)  _
                        = false) Then
                Me._lAssignmentIdentity = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", DbType:="Int NOT NULL")>  _
    Public Property lOCID() As Integer
        Get
            Return Me._lOCID
        End Get
        Set
            If ((Me._lOCID = value)  _
                        = false) Then
                Me._lOCID = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOLID", DbType:="Int NOT NULL")>  _
    Public Property lOLID() As Integer
        Get
            Return Me._lOLID
        End Get
        Set
            If ((Me._lOLID = value)  _
                        = false) Then
                Me._lOLID = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lClientCompanyID", DbType:="Int NOT NULL")>  _
    Public Property lClientCompanyID() As Integer
        Get
            Return Me._lClientCompanyID
        End Get
        Set
            If ((Me._lClientCompanyID = value)  _
                        = false) Then
                Me._lClientCompanyID = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lClientLocationID", DbType:="Int NOT NULL")>  _
    Public Property lClientLocationID() As Integer
        Get
            Return Me._lClientLocationID
        End Get
        Set
            If ((Me._lClientLocationID = value)  _
                        = false) Then
                Me._lClientLocationID = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' VarChar(50) only describes the column. The setter does not check length, so a 60-character
    ''' string is held in memory exactly as given.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szClientAccountNumber", DbType:="VarChar(50)")>  _
    Public Property szClientAccountNumber() As String
        Get
            Return Me._szClientAccountNumber
        End Get
        Set
            If (String.Equals(Me._szClientAccountNumber, value) = false) Then
                Me._szClientAccountNumber = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAssignmentTypeID", DbType:="Int NOT NULL")>  _
    Public Property lAssignmentTypeID() As Integer
        Get
            Return Me._lAssignmentTypeID
        End Get
        Set
            If ((Me._lAssignmentTypeID = value)  _
                        = false) Then
                Me._lAssignmentTypeID = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' TinyInt maps to Byte, so any value present lies between 0 and 255. A NULL in the view shows
    ''' up as HasValue False, not as 0.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytDeleteFlag", DbType:="TinyInt")>  _
    Public Property bytDeleteFlag() As System.Nullable(Of Byte)
        Get
            Return Me._bytDeleteFlag
        End Get
        Set
            ' Nullable Equals counts two empty values as equal, so assigning Nothing over Nothing
            ' is skipped. An empty value against one holding 0 is unequal, so setting 0 over
            ' Nothing is stored. The same rule applies to every nullable setter below.
            If (Me._bytDeleteFlag.Equals(value) = false) Then
                Me._bytDeleteFlag = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAssignmentStatusID", DbType:="Int NOT NULL")>  _
    Public Property lAssignmentStatusID() As Integer
        Get
            Return Me._lAssignmentStatusID
        End Get
        Set
            If ((Me._lAssignmentStatusID = value)  _
                        = false) Then
                Me._lAssignmentStatusID = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtAssignmentStatusDate", DbType:="DateTime NOT NULL")>  _
    Public Property dtAssignmentStatusDate() As Date
        Get
            Return Me._dtAssignmentStatusDate
        End Get
        Set
            ' Date.Compare compares ticks only and ignores DateTimeKind. Assigning a Utc value
            ' with the same ticks as a stored Local value returns 0 and is skipped, so the field
            ' keeps its old Kind.
            If (Date.Compare(Me._dtAssignmentStatusDate, value) <> 0) Then
                Me._dtAssignmentStatusDate = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtInsertDate", DbType:="DateTime")>  _
    Public Property dtInsertDate() As System.Nullable(Of Date)
        Get
            Return Me._dtInsertDate
        End Get
        Set
            ' Nullable(Of Date) Equals defers to DateTime.Equals, which also ignores Kind. It
            ' therefore behaves like the Date.Compare check above once both sides have values.
            If (Me._dtInsertDate.Equals(value) = false) Then
                Me._dtInsertDate = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lDebtorTypeID", DbType:="Int")>  _
    Public Property lDebtorTypeID() As System.Nullable(Of Integer)
        Get
            Return Me._lDebtorTypeID
        End Get
        Set
            If (Me._lDebtorTypeID.Equals(value) = false) Then
                Me._lDebtorTypeID = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' szFullName is stored independently of szFirstName and szLastName. Nothing in this class
    ''' builds it from them, and setting either of those leaves szFullName as it was.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szFullName", DbType:="VarChar(100)")>  _
    Public Property szFullName() As String
        Get
            Return Me._szFullName
        End Get
        Set
            If (String.Equals(Me._szFullName, value) = false) Then
                Me._szFullName = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szFirstName", DbType:="VarChar(30)")>  _
    Public Property szFirstName() As String
        Get
            Return Me._szFirstName
        End Get
        Set
            If (String.Equals(Me._szFirstName, value) = false) Then
                Me._szFirstName = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLastName", DbType:="VarChar(40)")>  _
    Public Property szLastName() As String
        Get
            Return Me._szLastName
        End Get
        Set
            If (String.Equals(Me._szLastName, value) = false) Then
                Me._szLastName = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szCompanyName", DbType:="VarChar(70)")>  _
    Public Property szCompanyName() As String
        Get
            Return Me._szCompanyName
        End Get
        Set
            If (String.Equals(Me._szCompanyName, value) = false) Then
                Me._szCompanyName = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLocationName", DbType:="VarChar(70)")>  _
    Public Property szLocationName() As String
        Get
            Return Me._szLocationName
        End Get
        Set
            If (String.Equals(Me._szLocationName, value) = false) Then
                Me._szLocationName = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szVIN", DbType:="VarChar(50)")>  _
    Public Property szVIN() As String
        Get
            Return Me._szVIN
        End Get
        Set
            If (String.Equals(Me._szVIN, value) = false) Then
                Me._szVIN = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' bytPrimary and AssignmentUsersPrimary are separate TinyInt columns with separate fields.
    ''' Setting one never changes the other.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytPrimary", DbType:="TinyInt")>  _
    Public Property bytPrimary() As System.Nullable(Of Byte)
        Get
            Return Me._bytPrimary
        End Get
        Set
            If (Me._bytPrimary.Equals(value) = false) Then
                Me._bytPrimary = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' The asset year arrives as a plain nullable Integer. No range is checked here, so any
    ''' Integer, including 0 or a negative value, is accepted.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iAssetYear", DbType:="Int")>  _
    Public Property iAssetYear() As System.Nullable(Of Integer)
        Get
            Return Me._iAssetYear
        End Get
        Set
            If (Me._iAssetYear.Equals(value) = false) Then
                Me._iAssetYear = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szMake", DbType:="VarChar(50)")>  _
    Public Property szMake() As String
        Get
            Return Me._szMake
        End Get
        Set
            If (String.Equals(Me._szMake, value) = false) Then
                Me._szMake = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szModel", DbType:="VarChar(50)")>  _
    Public Property szModel() As String
        Get
            Return Me._szModel
        End Get
        Set
            If (String.Equals(Me._szModel, value) = false) Then
                Me._szModel = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' VarChar(10) is the narrowest string column in the class. A longer value assigned in memory
    ''' is kept whole by the setter.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLicenseNumber", DbType:="VarChar(10)")>  _
    Public Property szLicenseNumber() As String
        Get
            Return Me._szLicenseNumber
        End Get
        Set
            If (String.Equals(Me._szLicenseNumber, value) = false) Then
                Me._szLicenseNumber = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szModelNumber", DbType:="VarChar(50)")>  _
    Public Property szModelNumber() As String
        Get
            Return Me._szModelNumber
        End Get
        Set
            If (String.Equals(Me._szModelNumber, value) = false) Then
                Me._szModelNumber = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szSerialNumber", DbType:="VarChar(50)")>  _
    Public Property szSerialNumber() As String
        Get
            Return Me._szSerialNumber
        End Get
        Set
            If (String.Equals(Me._szSerialNumber, value) = false) Then
                Me._szSerialNumber = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_AssignmentUsersPrimary", DbType:="TinyInt")>  _
    Public Property AssignmentUsersPrimary() As System.Nullable(Of Byte)
        Get
            Return Me._AssignmentUsersPrimary
        End Get
        Set
            If (Me._AssignmentUsersPrimary.Equals(value) = false) Then
                Me._AssignmentUsersPrimary = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCompanyTypeID", DbType:="Int")>  _
    Public Property lCompanyTypeID() As System.Nullable(Of Integer)
        Get
            Return Me._lCompanyTypeID
        End Get
        Set
            If (Me._lCompanyTypeID.Equals(value) = false) Then
                Me._lCompanyTypeID = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lUsersID", DbType:="Int")>  _
    Public Property lUsersID() As System.Nullable(Of Integer)
        Get
            Return Me._lUsersID
        End Get
        Set
            If (Me._lUsersID.Equals(value) = false) Then
                Me._lUsersID = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtRecoveryDate", DbType:="DateTime")>  _
    Public Property dtRecoveryDate() As System.Nullable(Of Date)
        Get
            Return Me._dtRecoveryDate
        End Get
        Set
            If (Me._dtRecoveryDate.Equals(value) = false) Then
                Me._dtRecoveryDate = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lRecoveryUsersID", DbType:="Int")>  _
    Public Property lRecoveryUsersID() As System.Nullable(Of Integer)
        Get
            Return Me._lRecoveryUsersID
        End Get
        Set
            If (Me._lRecoveryUsersID.Equals(value) = false) Then
                Me._lRecoveryUsersID = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' This is one of four string properties marked CanBeNull:=false. As with sAssignmentID, that
    ''' marking describes the column only, and the setter itself does not reject Nothing.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szBranchLocationName", DbType:="VarChar(70) NOT NULL", CanBeNull:=false)>  _
    Public Property szBranchLocationName() As String
        Get
            Return Me._szBranchLocationName
        End Get
        Set
            If (String.Equals(Me._szBranchLocationName, value) = false) Then
                Me._szBranchLocationName = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' VarChar(128) gives this column more room than szClientAccountNumber. The two are held and
    ''' compared separately, and nothing in this class converts one into the other.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szEncClientAccountNumber", DbType:="VarChar(128)")>  _
    Public Property szEncClientAccountNumber() As String
        Get
            Return Me._szEncClientAccountNumber
        End Get
        Set
            If (String.Equals(Me._szEncClientAccountNumber, value) = false) Then
                Me._szEncClientAccountNumber = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' SQL Server money holds four decimal places.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_cLoanBalance", DbType:="Money")>  _
    Public Property cLoanBalance() As System.Nullable(Of Decimal)
        Get
            Return Me._cLoanBalance
        End Get
        Set
            ' Decimal equality ignores trailing zeros: 1.0 and 1.00 compare equal. If the field
            ' holds 1.0 and 1.00 is assigned, the write is skipped and the field keeps scale 1, so
            ' it formats as "1.0" rather than "1.00".
            If (Me._cLoanBalance.Equals(value) = false) Then
                Me._cLoanBalance = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lRecoveryStateID", DbType:="Int")>  _
    Public Property lRecoveryStateID() As System.Nullable(Of Integer)
        Get
            Return Me._lRecoveryStateID
        End Get
        Set
            If (Me._lRecoveryStateID.Equals(value) = false) Then
                Me._lRecoveryStateID = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lStateID", DbType:="Int")>  _
    Public Property lStateID() As System.Nullable(Of Integer)
        Get
            Return Me._lStateID
        End Get
        Set
            If (Me._lStateID.Equals(value) = false) Then
                Me._lStateID = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtRecoverySaveDate", DbType:="DateTime")>  _
    Public Property dtRecoverySaveDate() As System.Nullable(Of Date)
        Get
            Return Me._dtRecoverySaveDate
        End Get
        Set
            If (Me._dtRecoverySaveDate.Equals(value) = false) Then
                Me._dtRecoverySaveDate = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtAssignmentUpdateDate", DbType:="DateTime")>  _
    Public Property dtAssignmentUpdateDate() As System.Nullable(Of Date)
        Get
            Return Me._dtAssignmentUpdateDate
        End Get
        Set
            ' As with the other nullable date setters, an empty field accepts any Date, and a
            ' stored Date is cleared when Nothing is assigned.
            If (Me._dtAssignmentUpdateDate.Equals(value) = false) Then
                Me._dtAssignmentUpdateDate = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lIRepoClientCompanyID", DbType:="Int")>  _
    Public Property lIRepoClientCompanyID() As System.Nullable(Of Integer)
        Get
            Return Me._lIRepoClientCompanyID
        End Get
        Set
            If (Me._lIRepoClientCompanyID.Equals(value) = false) Then
                Me._lIRepoClientCompanyID = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lIRepoClientLocationID", DbType:="Int")>  _
    Public Property lIRepoClientLocationID() As System.Nullable(Of Integer)
        Get
            Return Me._lIRepoClientLocationID
        End Get
        Set
            If (Me._lIRepoClientLocationID.Equals(value) = false) Then
                Me._lIRepoClientLocationID = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtCompletedRecoveryDate", DbType:="DateTime")>  _
    Public Property dtCompletedRecoveryDate() As System.Nullable(Of Date)
        Get
            Return Me._dtCompletedRecoveryDate
        End Get
        Set
            If (Me._dtCompletedRecoveryDate.Equals(value) = false) Then
                Me._dtCompletedRecoveryDate = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' lCurrentClientHold is an Integer column that is independent of szCurrentClientHold below.
    ''' Assigning one does not update the other, so the pair can disagree on an instance changed in
    ''' memory.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCurrentClientHold", DbType:="Int")>  _
    Public Property lCurrentClientHold() As System.Nullable(Of Integer)
        Get
            Return Me._lCurrentClientHold
        End Get
        Set
            If (Me._lCurrentClientHold.Equals(value) = false) Then
                Me._lCurrentClientHold = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Like sAssignmentID this is Char(36), so stored values come back space-padded to 36
    ''' characters. Unlike it, this column is nullable.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sDebtorID", DbType:="Char(36)")>  _
    Public Property sDebtorID() As String
        Get
            Return Me._sDebtorID
        End Get
        Set
            If (String.Equals(Me._sDebtorID, value) = false) Then
                Me._sDebtorID = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lLicenseStateID", DbType:="Int")>  _
    Public Property lLicenseStateID() As System.Nullable(Of Integer)
        Get
            Return Me._lLicenseStateID
        End Get
        Set
            If (Me._lLicenseStateID.Equals(value) = false) Then
                Me._lLicenseStateID = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' This name has no sz prefix, but it is still a VarChar(70) string column handled the same way
    ''' as the other name properties.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_IRepoClientCompanyName", DbType:="VarChar(70)")>  _
    Public Property IRepoClientCompanyName() As String
        Get
            Return Me._IRepoClientCompanyName
        End Get
        Set
            If (String.Equals(Me._IRepoClientCompanyName, value) = false) Then
                Me._IRepoClientCompanyName = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' This column is declared non-null, while IRepoClientCompanyName above may be null. A query
    ''' row can therefore carry a VendorName with no IRepoClientCompanyName.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_VendorName", DbType:="VarChar(70) NOT NULL", CanBeNull:=false)>  _
    Public Property VendorName() As String
        Get
            Return Me._VendorName
        End Get
        Set
            If (String.Equals(Me._VendorName, value) = false) Then
                Me._VendorName = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLegalOwnerName", DbType:="VarChar(50)")>  _
    Public Property szLegalOwnerName() As String
        Get
            Return Me._szLegalOwnerName
        End Get
        Set
            If (String.Equals(Me._szLegalOwnerName, value) = false) Then
                Me._szLegalOwnerName = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szAssignmentStatusName", DbType:="VarChar(50)")>  _
    Public Property szAssignmentStatusName() As String
        Get
            Return Me._szAssignmentStatusName
        End Get
        Set
            If (String.Equals(Me._szAssignmentStatusName, value) = false) Then
                Me._szAssignmentStatusName = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' NVarChar(MAX) is the only Unicode column here and has no fixed length limit.
    ''' CanBeNull:=false marks it non-null in the database, yet its value can differ from
    ''' lCurrentClientHold.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szCurrentClientHold", DbType:="NVarChar(MAX) NOT NULL", CanBeNull:=false)>  _
    Public Property szCurrentClientHold() As String
        Get
            Return Me._szCurrentClientHold
        End Get
        Set
            ' The ordinal comparison is exact, so strings differing only in Unicode normalization
            ' or letter case count as different and are stored.
            If (String.Equals(Me._szCurrentClientHold, value) = false) Then
                Me._szCurrentClientHold = value
            End If
        End Set
    End Property
End Class
