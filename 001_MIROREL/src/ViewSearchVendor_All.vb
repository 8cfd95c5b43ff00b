''' <summary>
''' This maps to dbo.ViewSearchVendor. With the attribute mapping source, any DataContext can query
''' it through GetTable(Of ViewSearchVendor_All), and each property name must match a column of the
''' view.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.ViewSearchVendor")>
Public Class ViewSearchVendor_All

    ''' <summary>
    ''' No primary key is mapped, so the context neither tracks nor writes these rows. One object is
    ''' built per returned row, duplicates included.
    ''' </summary>
    Private _sAssignmentID As String
    ''' <summary>
    ''' Each field is the backing store named by a Storage argument below. LINQ to SQL writes these
    ''' fields directly when it reads a row, so renaming a field without changing its matching
    ''' Storage string breaks materialization of that column.
    ''' </summary>
    Private _lAssignmentIdentity As Integer
    ''' <summary>
    ''' Int NOT NULL columns use plain Integer, so on an instance built with New the value is 0
    ''' until set, and that 0 cannot be told apart from a stored 0.
    ''' </summary>
    Private _lOCID As Integer
    Private _lOLID As Integer
    Private _lClientCompanyID As Integer
    Private _lClientLocationID As Integer
    Private _szClientAccountNumber As String
    Private _lAssignmentTypeID As Integer
    Private _bytDeleteFlag As Byte
    Private _lAssignmentStatusID As Integer
    Private _dtAssignmentStatusDate As Date
    ''' <summary>
    ''' Columns without NOT NULL that map to value types use System.Nullable, so Nothing stands for
    ''' SQL NULL; a plain Date or Integer could not hold it and would read as its default instead.
    ''' </summary>
    Private _dtInsertDate As System.Nullable(Of Date)
    Private _lDebtorTypeID As Integer
    ''' <summary>
    ''' String fields start as Nothing on an instance built in code, whether or not the column is
    ''' declared NOT NULL, because neither the constructor nor any initializer gives them a value.
    ''' </summary>
    Private _szFullName As String
    Private _szFirstName As String
    Private _szLastName As String
    Private _szClientName As String
    Private _szClientLocationName As String
    Private _szVIN As String
    Private _bytPrimary As System.Nullable(Of Byte)
    Private _iAssetYear As System.Nullable(Of Integer)
    Private _szMake As String
    Private _szModel As String
    Private _szLicenseNumber As String
    Private _szModelNumber As String
    Private _szSerialNumber As String
    Private _AssignmentUsersPrimary As System.Nullable(Of Byte)
    Private _lCompanyTypeID As Integer
    Private _lUsersID As System.Nullable(Of Integer)
    Private _dtRecoveryDate As System.Nullable(Of Date)
    Private _lRecoveryUsersID As System.Nullable(Of Integer)
    Private _szBranchLocationName As String
    Private _szEncClientAccountNumber As String
    Private _cLoanBalance As System.Nullable(Of Decimal)
    Private _lRecoveryStateID As System.Nullable(Of Integer)
    Private _lStateID As System.Nullable(Of Integer)
    Private _dtRecoverySaveDate As System.Nullable(Of Date)
    Private _dtAssignmentUpdateDate As System.Nullable(Of Date)
    Private _lIRepoClientCompanyID As Integer
    Private _lIRepoClientLocationID As System.Nullable(Of Integer)
    Private _dtCompletedRecoveryDate As System.Nullable(Of Date)
    Private _lCurrentClientHold As Integer
    Private _sDebtorID As String
    Private _lLicenseStateID As Integer
    Private _IRepoClientCompanyName As String
    Private _VendorName As String
    Private _szLegalOwnerName As String
    Private _szAssignmentStatusName As String
    Private _szCurrentClientHold As String

    ''' <summary>
    ''' LINQ to SQL needs this public parameterless constructor to materialize rows; the fields are
    ''' then filled through the Storage names.
    ''' </summary>
    Sub New()
        ' This runs only Object's constructor and sets no field, so every field keeps its type
        ' default until a row is read or a setter runs.
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Char(36) is fixed width, so a shorter value comes back padded. For example, a 30-character
    ''' ID reads back with 6 trailing spaces, and String.Equals counts those spaces in the setter
    ''' and in any caller comparison.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAssignmentID", DbType:="Char(36) NOT NULL", CanBeNull:=False)> _
    Public Property sAssignmentID() As String
        Get
            ' The getter returns the stored field as is, with no trimming or conversion, so
            ' callers see exactly what materialization or the last setter call placed there.
            Return Me._sAssignmentID
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals compares ordinally and case-sensitively; two Nothing values
            ' are equal, but Nothing and an empty string are not. Setting "ab" over "AB" assigns,
            ' and setting "" over Nothing also assigns.
            If (String.Equals(Me._sAssignmentID, value) = False) Then
                ' Setters run only when code assigns the property. Rows read by LINQ to SQL are
                ' filled through the Storage field, so this check is skipped while a query builds
                ' objects.
                Me._sAssignmentID = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' The attribute sets neither IsPrimaryKey nor IsDbGenerated, so the mapping treats this column
    ''' like any other Int and generates no value for it.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAssignmentIdentity", DbType:="Int NOT NULL")> _
    Public Property lAssignmentIdentity() As Integer
        Get
            Return Me._lAssignmentIdentity
        End Get
        Set(ByVal value As Integer)
            ' Equal values are not reassigned, and because no event is raised, nothing depends on
            ' whether the assignment happens.
            If ((Me._lAssignmentIdentity = value) = False) Then
                Me._lAssignmentIdentity = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' No CanBeNull is given for Integer columns because a value type cannot hold Nothing anyway.
    ''' String columns must state CanBeNull:=False explicitly, since the mapping's default for a
    ''' reference type allows NULL.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", DbType:="Int NOT NULL")> _
    Public Property lOCID() As Integer
        Get
            Return Me._lOCID
        End Get
        Set(ByVal value As Integer)
            ' Writing (x = value) = False is the same test as x <> value; for a plain Integer
            ' there is no Nothing case to handle.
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

    ''' <summary>
    ''' Both the client company and client location IDs are NOT NULL here, unlike the IRepo pair
    ''' further down, where only the company ID is required.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lClientCompanyID", DbType:="Int NOT NULL")> _
    Public Property lClientCompanyID() As Integer
        Get
            Return Me._lClientCompanyID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lClientCompanyID = value) = False) Then
                Me._lClientCompanyID = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lClientLocationID", DbType:="Int NOT NULL")> _
    Public Property lClientLocationID() As Integer
        Get
            Return Me._lClientLocationID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lClientLocationID = value) = False) Then
                Me._lClientLocationID = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' The VarChar(50) length is not enforced by the setter; a 60-character string is stored in the
    ''' object as is, and the limit matters only when the value is sent to the database.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szClientAccountNumber", DbType:="VarChar(50)")> _
    Public Property szClientAccountNumber() As String
        Get
            Return Me._szClientAccountNumber
        End Get
        Set(ByVal value As String)
            ' This in-memory test is ordinal, but in a LINQ query translated to SQL a string
            ' comparison follows the database collation, so a filter may match "abc" with "ABC"
            ' while this setter treats them as different.
            If (String.Equals(Me._szClientAccountNumber, value) = False) Then
                Me._szClientAccountNumber = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAssignmentTypeID", DbType:="Int NOT NULL")> _
    Public Property lAssignmentTypeID() As Integer
        Get
            Return Me._lAssignmentTypeID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lAssignmentTypeID = value) = False) Then
                Me._lAssignmentTypeID = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' TinyInt spans 0 to 255, the same range as Byte, so every value fits without conversion.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytDeleteFlag", DbType:="TinyInt NOT NULL")> _
    Public Property bytDeleteFlag() As Byte
        Get
            Return Me._bytDeleteFlag
        End Get
        Set(ByVal value As Byte)
            ' Byte equality is exact, so any change from 0 to 1 or back is assigned; there is no
            ' Nothing case because this TinyInt column is NOT NULL.
            If ((Me._bytDeleteFlag = value) = False) Then
                Me._bytDeleteFlag = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAssignmentStatusID", DbType:="Int NOT NULL")> _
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
    ''' This Date is non-nullable, so on an instance built in code it defaults to Date.MinValue.
    ''' That value is earlier than SQL DateTime accepts, and sending it as a query parameter raises
    ''' an error.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtAssignmentStatusDate", DbType:="DateTime NOT NULL")> _
    Public Property dtAssignmentStatusDate() As Date
        Get
            Return Me._dtAssignmentStatusDate
        End Get
        Set(ByVal value As Date)
            ' Date comparison includes ticks, but SQL DateTime rounds to steps of .000, .003 and
            ' .007 seconds. A value written as 10:00:00.001 reads back as 10:00:00.000 and
            ' compares unequal to the original.
            If ((Me._dtAssignmentStatusDate = value) = False) Then
                ' Date equality compares ticks and ignores Kind. A Utc value with the same ticks
                ' as a stored Local value is judged equal, so the assignment is skipped and the
                ' stored Kind stays Local.
                Me._dtAssignmentStatusDate = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' This is Nothing when the view returns NULL. Reading .Value without checking HasValue throws.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtInsertDate", DbType:="DateTime")> _
    Public Property dtInsertDate() As System.Nullable(Of Date)
        Get
            ' In VB, a test such as dtInsertDate > someDate yields Nothing when this property is
            ' Nothing, and an If treats that as False, so rows without an insert date silently
            ' fail such a test.
            Return Me._dtInsertDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            ' Nullable.Equals treats two Nothing values as equal and Nothing as unequal to any
            ' date, so setting Nothing over Nothing is skipped while setting any date over Nothing
            ' assigns.
            If (Me._dtInsertDate.Equals(value) = False) Then
                Me._dtInsertDate = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lDebtorTypeID", DbType:="Int NOT NULL")> _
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szFullName", DbType:="VarChar(100)")> _
    Public Property szFullName() As String
        Get
            Return Me._szFullName
        End Get
        Set(ByVal value As String)
            ' The same ordinal comparison applies here; a name differing only in letter case, such
            ' as "smith" against "Smith", counts as a change and is assigned.
            If (String.Equals(Me._szFullName, value) = False) Then
                Me._szFullName = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szFirstName", DbType:="VarChar(30)")> _
    Public Property szFirstName() As String
        Get
            Return Me._szFirstName
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szFirstName, value) = False) Then
                Me._szFirstName = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Only the last name is declared NOT NULL. szFullName and szFirstName may be Nothing, so code
    ''' that builds a name from them must allow for it.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLastName", DbType:="VarChar(40) NOT NULL", CanBeNull:=False)> _
    Public Property szLastName() As String
        Get
            Return Me._szLastName
        End Get
        Set(ByVal value As String)
            ' The setter does not reject Nothing even though the column is NOT NULL;
            ' CanBeNull:=False describes the column to the mapping and is not checked here, so
            ' assigning Nothing stores Nothing.
            If (String.Equals(Me._szLastName, value) = False) Then
                Me._szLastName = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szClientName", DbType:="VarChar(70)")> _
    Public Property szClientName() As String
        Get
            Return Me._szClientName
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szClientName, value) = False) Then
                Me._szClientName = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szClientLocationName", DbType:="VarChar(70)")> _
    Public Property szClientLocationName() As String
        Get
            Return Me._szClientLocationName
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szClientLocationName, value) = False) Then
                Me._szClientLocationName = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Like the other VarChar(50) asset fields, szVIN may be Nothing, and nothing in this class
    ''' checks its length or content.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szVIN", DbType:="VarChar(50)")> _
    Public Property szVIN() As String
        Get
            Return Me._szVIN
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szVIN, value) = False) Then
                Me._szVIN = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytPrimary", DbType:="TinyInt")> _
    Public Property bytPrimary() As System.Nullable(Of Byte)
        Get
            Return Me._bytPrimary
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            ' For a nullable Byte, Equals compares HasValue first and then the value, so Nothing
            ' against 1 is a change and 1 against 1 is not.
            If (Me._bytPrimary.Equals(value) = False) Then
                Me._bytPrimary = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iAssetYear", DbType:="Int")> _
    Public Property iAssetYear() As System.Nullable(Of Integer)
        Get
            Return Me._iAssetYear
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            ' GetValueOrDefault on this property returns 0 when the view gave NULL, so code that
            ' uses it loses the difference between a missing year and a year of 0.
            If (Me._iAssetYear.Equals(value) = False) Then
                Me._iAssetYear = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szMake", DbType:="VarChar(50)")> _
    Public Property szMake() As String
        Get
            Return Me._szMake
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szMake, value) = False) Then
                Me._szMake = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szModel", DbType:="VarChar(50)")> _
    Public Property szModel() As String
        Get
            Return Me._szModel
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szModel, value) = False) Then
                Me._szModel = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' At VarChar(10) this is the narrowest string column in the view; an 11-character value is
    ''' still accepted by the setter and kept in the object unchanged.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLicenseNumber", DbType:="VarChar(10)")> _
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szModelNumber", DbType:="VarChar(50)")> _
    Public Property szModelNumber() As String
        Get
            Return Me._szModelNumber
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szModelNumber, value) = False) Then
                Me._szModelNumber = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szSerialNumber", DbType:="VarChar(50)")> _
    Public Property szSerialNumber() As String
        Get
            Return Me._szSerialNumber
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szSerialNumber, value) = False) Then
                Me._szSerialNumber = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' For this nullable TinyInt, Nothing is distinct from 0, so the setter's Equals treats a
    ''' change from Nothing to 0 as a change and assigns it.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_AssignmentUsersPrimary", DbType:="TinyInt")> _
    Public Property AssignmentUsersPrimary() As System.Nullable(Of Byte)
        Get
            Return Me._AssignmentUsersPrimary
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (Me._AssignmentUsersPrimary.Equals(value) = False) Then
                Me._AssignmentUsersPrimary = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCompanyTypeID", DbType:="Int NOT NULL")> _
    Public Property lCompanyTypeID() As Integer
        Get
            Return Me._lCompanyTypeID
        End Get
        Set(ByVal value As Integer)
            ' lCompanyTypeID is NOT NULL, so on every row read from the view it carries a value,
            ' while the user IDs below may be Nothing.
            If ((Me._lCompanyTypeID = value) = False) Then
                Me._lCompanyTypeID = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lUsersID", DbType:="Int")> _
    Public Property lUsersID() As System.Nullable(Of Integer)
        Get
            Return Me._lUsersID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            ' lUsersID and lRecoveryUsersID are separate nullable fields, and the setters do
            ' nothing to keep them equal or related when code changes either one.
            If (Me._lUsersID.Equals(value) = False) Then
                Me._lUsersID = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Each recovery date can be Nothing independently. The mapping does not require
    ''' dtCompletedRecoveryDate or dtRecoverySaveDate to be set when dtRecoveryDate is.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtRecoveryDate", DbType:="DateTime")> _
    Public Property dtRecoveryDate() As System.Nullable(Of Date)
        Get
            Return Me._dtRecoveryDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._dtRecoveryDate.Equals(value) = False) Then
                Me._dtRecoveryDate = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lRecoveryUsersID", DbType:="Int")> _
    Public Property lRecoveryUsersID() As System.Nullable(Of Integer)
        Get
            Return Me._lRecoveryUsersID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lRecoveryUsersID.Equals(value) = False) Then
                Me._lRecoveryUsersID = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' This branch name is NOT NULL while szClientName and szClientLocationName, also VarChar(70),
    ''' may be Nothing, so only those two need a Nothing check before use.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szBranchLocationName", DbType:="VarChar(70) NOT NULL", CanBeNull:=False)> _
    Public Property szBranchLocationName() As String
        Get
            Return Me._szBranchLocationName
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szBranchLocationName, value) = False) Then
                Me._szBranchLocationName = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' szEncClientAccountNumber and szClientAccountNumber are independent fields; changing one
    ''' through its setter leaves the other untouched, and the widths differ, 128 against 50.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szEncClientAccountNumber", DbType:="VarChar(128)")> _
    Public Property szEncClientAccountNumber() As String
        Get
            Return Me._szEncClientAccountNumber
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szEncClientAccountNumber, value) = False) Then
                Me._szEncClientAccountNumber = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Money keeps four decimal places, while Decimal keeps more, so 12.34567 sent as a Money
    ''' parameter is rounded to 12.3457. Money also spans only about plus or minus 922 trillion, a
    ''' narrower range than Decimal.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_cLoanBalance", DbType:="Money")> _
    Public Property cLoanBalance() As System.Nullable(Of Decimal)
        Get
            Return Me._cLoanBalance
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            ' Decimal equality ignores scale, so 12.5 equals a stored 12.50; the assignment is
            ' then skipped and the field keeps 12.50, which still prints with two decimals.
            If (Me._cLoanBalance.Equals(value) = False) Then
                Me._cLoanBalance = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Both lRecoveryStateID and lStateID may be Nothing, while lLicenseStateID below is a NOT NULL
    ''' Integer, so only the license state always carries a number.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lRecoveryStateID", DbType:="Int")> _
    Public Property lRecoveryStateID() As System.Nullable(Of Integer)
        Get
            Return Me._lRecoveryStateID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lRecoveryStateID.Equals(value) = False) Then
                Me._lRecoveryStateID = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lStateID", DbType:="Int")> _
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtRecoverySaveDate", DbType:="DateTime")> _
    Public Property dtRecoverySaveDate() As System.Nullable(Of Date)
        Get
            Return Me._dtRecoverySaveDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            ' As with the other nullable dates, a new value that differs from the stored one only
            ' in Kind, with equal ticks, is judged equal and not assigned.
            If (Me._dtRecoverySaveDate.Equals(value) = False) Then
                Me._dtRecoverySaveDate = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtAssignmentUpdateDate", DbType:="DateTime")> _
    Public Property dtAssignmentUpdateDate() As System.Nullable(Of Date)
        Get
            Return Me._dtAssignmentUpdateDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            ' The update date may be Nothing even when dtAssignmentStatusDate, which is NOT NULL,
            ' holds a value; nothing in this class ties the two together.
            If (Me._dtAssignmentUpdateDate.Equals(value) = False) Then
                Me._dtAssignmentUpdateDate = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' The company ID is always present, but lIRepoClientLocationID may be Nothing, so code using
    ''' the pair must handle a company with no location.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lIRepoClientCompanyID", DbType:="Int NOT NULL")> _
    Public Property lIRepoClientCompanyID() As Integer
        Get
            Return Me._lIRepoClientCompanyID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lIRepoClientCompanyID = value) = False) Then
                Me._lIRepoClientCompanyID = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lIRepoClientLocationID", DbType:="Int")> _
    Public Property lIRepoClientLocationID() As System.Nullable(Of Integer)
        Get
            Return Me._lIRepoClientLocationID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            ' Setting Nothing over a stored location ID is a change under Nullable.Equals and is
            ' assigned, while the company ID beside it can never be cleared this way.
            If (Me._lIRepoClientLocationID.Equals(value) = False) Then
                Me._lIRepoClientLocationID = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtCompletedRecoveryDate", DbType:="DateTime")> _
    Public Property dtCompletedRecoveryDate() As System.Nullable(Of Date)
        Get
            Return Me._dtCompletedRecoveryDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            ' A completed recovery date can be set here without any check that dtRecoveryDate
            ' holds a value or comes earlier.
            If (Me._dtCompletedRecoveryDate.Equals(value) = False) Then
                Me._dtCompletedRecoveryDate = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCurrentClientHold", DbType:="Int NOT NULL")> _
    Public Property lCurrentClientHold() As Integer
        Get
            Return Me._lCurrentClientHold
        End Get
        Set(ByVal value As Integer)
            ' lCurrentClientHold and szCurrentClientHold are separate fields, and their setters do
            ' not keep one in step with the other.
            If ((Me._lCurrentClientHold = value) = False) Then
                Me._lCurrentClientHold = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' The same fixed-width padding as sAssignmentID applies to this Char(36) column.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sDebtorID", DbType:="Char(36) NOT NULL", CanBeNull:=False)> _
    Public Property sDebtorID() As String
        Get
            Return Me._sDebtorID
        End Get
        Set(ByVal value As String)
            ' SQL Server ignores trailing spaces when it compares strings with =, so a query
            ' filter on sDebtorID can match a padded value even though the same comparison done in
            ' memory does not.
            If (String.Equals(Me._sDebtorID, value) = False) Then
                Me._sDebtorID = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lLicenseStateID", DbType:="Int NOT NULL")> _
    Public Property lLicenseStateID() As Integer
        Get
            Return Me._lLicenseStateID
        End Get
        Set(ByVal value As Integer)
            ' A license state ID of 0 on an instance built in code is indistinguishable from a
            ' stored 0, unlike the nullable state IDs, where Nothing marks a missing value.
            If ((Me._lLicenseStateID = value) = False) Then
                Me._lLicenseStateID = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_IRepoClientCompanyName", DbType:="VarChar(70)")> _
    Public Property IRepoClientCompanyName() As String
        Get
            Return Me._IRepoClientCompanyName
        End Get
        Set(ByVal value As String)
            ' Comparing IRepoClientCompanyName with VendorName in memory is ordinal and
            ' case-sensitive, and the result is False whenever IRepoClientCompanyName is Nothing.
            If (String.Equals(Me._IRepoClientCompanyName, value) = False) Then
                Me._IRepoClientCompanyName = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' VendorName is declared NOT NULL, while IRepoClientCompanyName is not, so only the latter
    ''' needs a Nothing check.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_VendorName", DbType:="VarChar(70) NOT NULL", CanBeNull:=False)> _
    Public Property VendorName() As String
        Get
            Return Me._VendorName
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._VendorName, value) = False) Then
                Me._VendorName = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLegalOwnerName", DbType:="VarChar(50)")> _
    Public Property szLegalOwnerName() As String
        Get
            Return Me._szLegalOwnerName
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szLegalOwnerName, value) = False) Then
                Me._szLegalOwnerName = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szAssignmentStatusName", DbType:="VarChar(50)")> _
    Public Property szAssignmentStatusName() As String
        Get
            Return Me._szAssignmentStatusName
        End Get
        Set(ByVal value As String)
            ' The status name and lAssignmentStatusID are both read from the view, but nothing
            ' here keeps them consistent when either one is set from code.
            If (String.Equals(Me._szAssignmentStatusName, value) = False) Then
                Me._szAssignmentStatusName = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' This is the only NVarChar(MAX) column here: it is Unicode and unbounded. Every other string
    ''' is VarChar or Char with a fixed limit, so this value can be far longer than any other field.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szCurrentClientHold", DbType:="NVarChar(MAX) NOT NULL", CanBeNull:=False)> _
    Public Property szCurrentClientHold() As String
        Get
            Return Me._szCurrentClientHold
        End Get
        Set(ByVal value As String)
            ' .NET strings are UTF-16, so any character fits in this NVarChar column, whereas
            ' characters outside the code page of the VarChar columns may be altered when values
            ' are sent to them.
            If (String.Equals(Me._szCurrentClientHold, value) = False) Then
                Me._szCurrentClientHold = value
            End If
        End Set
    End Property
End Class
