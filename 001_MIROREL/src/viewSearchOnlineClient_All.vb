Imports System.Data.Linq.Mapping

''' <summary>
''' Maps each row of dbo.viewSearchOnlineClient to one instance. No member is marked IsPrimaryKey,
''' so LINQ to SQL treats this type as read-only. Rows can be queried, but inserting, updating or
''' deleting them through a DataContext throws. Each property maps to the view column of the same
''' name, and its Storage field receives the value. Renaming a property changes which column it
''' reads unless a Name is added to its Column attribute.
''' </summary>
<Table(Name:="dbo.viewSearchOnlineClient")> _
Public Class viewSearchOnlineClient_All
    
    ''' <summary>
    ''' Holds Nothing on an instance made with New until something fills it, even though the mapping
    ''' below declares the column cannot be NULL.
    ''' </summary>
    Private _sAssignmentID As String
    
    ''' <summary>
    ''' LINQ to SQL writes the column value straight into this field through the Storage name, so
    ''' the property setter does not run while a row is read.
    ''' </summary>
    Private _lAssignmentIdentity As Integer
    
    ''' <summary>
    ''' Filled directly from an Int NOT NULL column. An Integer field has no way to represent NULL,
    ''' so the view has to supply a number for every row.
    ''' </summary>
    Private _lOCID As Integer
    
    Private _lOLID As Integer
    
    Private _lClientCompanyID As Integer
    
    Private _lClientLocationID As Integer
    
    ''' <summary>
    ''' Starts as Nothing. Values read from VarChar(50) are at most 50 characters, but nothing in
    ''' this class limits the length of what code assigns.
    ''' </summary>
    Private _szClientAccountNumber As String
    
    Private _lAssignmentTypeID As Integer
    
    ''' <summary>
    ''' Reading .Value while HasValue is False throws InvalidOperationException. GetValueOrDefault
    ''' returns 0 instead, which hides the difference between a NULL flag and a 0 flag.
    ''' </summary>
    Private _bytDeleteFlag As System.Nullable(Of Byte)
    
    Private _lAssignmentStatusID As Integer
    
    ''' <summary>
    ''' Left unset, this holds Date.MinValue (year 1), which is below the 1753 floor of SQL
    ''' DateTime. It can never equal a value read from the column.
    ''' </summary>
    Private _dtAssignmentStatusDate As Date
    
    ''' <summary>
    ''' When this holds Nothing, a VB comparison such as dtInsertDate &gt; d yields Nothing, and an
    ''' If treats that as False. A row with a NULL insert date therefore skips the Then branch.
    ''' </summary>
    Private _dtInsertDate As System.Nullable(Of Date)
    
    ''' <summary>
    ''' Comparing this with 0 in VB while it holds Nothing gives Nothing, not True or False, so a
    ''' NULL debtor type and a 0 debtor type are separate cases.
    ''' </summary>
    Private _lDebtorTypeID As System.Nullable(Of Integer)
    
    Private _szFullName As String
    
    Private _szFirstName As String
    
    Private _szLastName As String
    
    Private _szCompanyName As String
    
    Private _szLocationName As String
    
    ''' <summary>
    ''' The setter compares ordinally, so an uppercase and a lowercase spelling of the same VIN
    ''' count as different values and the new one is stored.
    ''' </summary>
    Private _szVIN As String
    
    Private _bytPrimary As System.Nullable(Of Byte)
    
    ''' <summary>
    ''' Nullable arithmetic carries NULL through. iAssetYear + 1 is Nothing for a row whose column
    ''' was NULL, not 1. The Int type puts no year range on the value.
    ''' </summary>
    Private _iAssetYear As System.Nullable(Of Integer)
    
    Private _szMake As String
    
    Private _szModel As String
    
    Private _szLicenseNumber As String
    
    Private _szModelNumber As String
    
    Private _szSerialNumber As String
    
    ''' <summary>
    ''' Kept apart from bytDeleteFlag and bytPrimary in its own nullable Byte. A NULL in one of
    ''' these TinyInt columns does not affect what the others hold.
    ''' </summary>
    Private _AssignmentUsersPrimary As System.Nullable(Of Byte)
    
    Private _lCompanyTypeID As System.Nullable(Of Integer)
    
    Private _lUsersID As System.Nullable(Of Integer)
    
    Private _dtRecoveryDate As System.Nullable(Of Date)
    
    Private _lRecoveryUsersID As System.Nullable(Of Integer)
    
    Private _szBranchLocationName As String
    
    Private _szEncClientAccountNumber As String
    
    ''' <summary>
    ''' Decimal carries 28 to 29 significant digits, more than the 19 of Money, so every Money value
    ''' read here fits without rounding.
    ''' </summary>
    Private _cLoanBalance As System.Nullable(Of Decimal)
    
    Private _lRecoveryStateID As System.Nullable(Of Integer)
    
    Private _lStateID As System.Nullable(Of Integer)
    
    Private _dtRecoverySaveDate As System.Nullable(Of Date)
    
    Private _dtAssignmentUpdateDate As System.Nullable(Of Date)
    
    Private _lIRepoClientCompanyID As System.Nullable(Of Integer)
    
    Private _lIRepoClientLocationID As System.Nullable(Of Integer)
    
    Private _dtCompletedRecoveryDate As System.Nullable(Of Date)
    
    ''' <summary>
    ''' Nullable Int, so a row can report no hold value at all. GetValueOrDefault would turn that
    ''' into 0, the same as a stored 0.
    ''' </summary>
    Private _lCurrentClientHold As System.Nullable(Of Integer)
    
    Private _sDebtorID As String
    
    ''' <summary>
    ''' Last storage field. It is one of three state-ID fields, alongside lStateID and
    ''' lRecoveryStateID, and nothing in this class derives one from another.
    ''' </summary>
    Private _lLicenseStateID As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' LINQ to SQL creates instances through this parameterless constructor before filling the
    ''' storage fields of each row.
    ''' </summary>
    Public Sub New()
        ' Only chains to the Object constructor and sets no field. Each field keeps its type
        ' default until LINQ to SQL or caller code assigns it.
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Char(36) is fixed width, so a shorter stored value comes back padded with trailing spaces to
    ''' 36 characters. The mapping declares the column never NULL (CanBeNull false).
    ''' </summary>
    <Column(Storage:="_sAssignmentID", DbType:="Char(36) NOT NULL", CanBeNull:=false)> _
    Public Property sAssignmentID() As String
        Get
            ' Returns the field as stored, padding included. A 32-character ID read from Char(36)
            ' comes back with 4 trailing spaces, so String.Equals against the unpadded ID returns
            ' False.
            Return Me._sAssignmentID
        End Get
        Set
            ' String.Equals is ordinal and case-sensitive. "abc" replacing "ABC" is stored, while
            ' Nothing replacing Nothing is not. No change event is raised either way; the check
            ' only skips a redundant write. Every string setter below follows the same pattern.
            If (String.Equals(Me._sAssignmentID, value) = false) Then
                ' String.Equals(Nothing, "") returns False, so assigning an empty string over
                ' Nothing counts as a change and the empty string is stored.
                Me._sAssignmentID = value
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' A non-nullable Integer backs this Int NOT NULL column. If the view returned NULL here,
    ''' materializing the row would fail instead of yielding 0.
    ''' </summary>
    <Column(Storage:="_lAssignmentIdentity", DbType:="Int NOT NULL")> _
    Public Property lAssignmentIdentity() As Integer
        Get
            Return Me._lAssignmentIdentity
        End Get
        Set
            ' Plain value comparison. An instance not filled from the database reports 0 here,
            ' which looks the same as a stored 0.
            If ((Me._lAssignmentIdentity = value)  _
                        = false) Then
                ' Any Integer, negative values included, is accepted. The class adds no range
                ' check of its own to any of its Integer properties.
                Me._lAssignmentIdentity = value
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Int NOT NULL is read into a plain Integer. The column's NULL rule and the property type
    ''' agree, so no Nullable wrapper is needed.
    ''' </summary>
    <Column(Storage:="_lOCID", DbType:="Int NOT NULL")> _
    Public Property lOCID() As Integer
        Get
            Return Me._lOCID
        End Get
        Set
            ' (x = value) = false is a plain inequality test. An Integer cannot be Nothing, so
            ' unlike the lifted comparisons on the nullable properties this test never yields
            ' Nothing.
            If ((Me._lOCID = value)  _
                        = false) Then
                Me._lOCID = value
            End If
        End Set
    End Property
    
    <Column(Storage:="_lOLID", DbType:="Int NOT NULL")> _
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
    
    <Column(Storage:="_lClientCompanyID", DbType:="Int NOT NULL")> _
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
    
    <Column(Storage:="_lClientLocationID", DbType:="Int NOT NULL")> _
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
    ''' This column has no counterpart in viewSearchOnlineClient_RCM.
    ''' </summary>
    <Column(Storage:="_szClientAccountNumber", DbType:="VarChar(50)")> _
    Public Property szClientAccountNumber() As String
        Get
            Return Me._szClientAccountNumber
        End Get
        Set
            ' Assigning Nothing over a stored value counts as a change and clears the field. The
            ' Column attribute sets no CanBeNull, so its default of True lets this column be NULL.
            If (String.Equals(Me._szClientAccountNumber, value) = false) Then
                Me._szClientAccountNumber = value
            End If
        End Set
    End Property
    
    <Column(Storage:="_lAssignmentTypeID", DbType:="Int NOT NULL")> _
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
    ''' TinyInt maps to Byte (0 to 255). The Nullable wrapper keeps a database NULL distinct from 0.
    ''' </summary>
    <Column(Storage:="_bytDeleteFlag", DbType:="TinyInt")> _
    Public Property bytDeleteFlag() As System.Nullable(Of Byte)
        Get
            Return Me._bytDeleteFlag
        End Get
        Set
            ' Nullable.Equals returns True when both sides are Nothing and when both hold the same
            ' value. Assigning Nothing over Nothing, or 1 over 1, leaves the field untouched. The
            ' same holds for every nullable setter below.
            If (Me._bytDeleteFlag.Equals(value) = false) Then
                Me._bytDeleteFlag = value
            End If
        End Set
    End Property
    
    <Column(Storage:="_lAssignmentStatusID", DbType:="Int NOT NULL")> _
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
    
    ''' <summary>
    ''' SQL DateTime stores time in steps of about 3.33 ms, rounding to .000, .003 or .007. A .NET
    ''' value of 23:59:59.999 compared against this column in a query rounds up to 00:00:00.000 of
    ''' the next day.
    ''' </summary>
    <Column(Storage:="_dtAssignmentStatusDate", DbType:="DateTime NOT NULL")> _
    Public Property dtAssignmentStatusDate() As Date
        Get
            ' Returns Date.MinValue on an instance never filled, because the Date field has no
            ' NULL state of its own.
            Return Me._dtAssignmentStatusDate
        End Get
        Set
            ' Date equality compares ticks only and ignores DateTimeKind. A Utc value and a Local
            ' value with the same ticks count as equal, so a new Kind alone is not stored.
            If ((Me._dtAssignmentStatusDate = value)  _
                        = false) Then
                Me._dtAssignmentStatusDate = value
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Nullable DateTime, so a row may have no insert date. Unlike dtAssignmentStatusDate, an
    ''' unfilled instance reports Nothing here rather than Date.MinValue.
    ''' </summary>
    <Column(Storage:="_dtInsertDate", DbType:="DateTime")> _
    Public Property dtInsertDate() As System.Nullable(Of Date)
        Get
            Return Me._dtInsertDate
        End Get
        Set
            ' Once both sides hold values, Nullable(Of Date).Equals compares ticks only. As with
            ' dtAssignmentStatusDate, a change of Kind alone is not stored.
            If (Me._dtInsertDate.Equals(value) = false) Then
                Me._dtInsertDate = value
            End If
        End Set
    End Property
    
    <Column(Storage:="_lDebtorTypeID", DbType:="Int")> _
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
    ''' szFullName is read as its own column, independent of szFirstName and szLastName. None of the
    ''' three name columns has a counterpart in viewSearchOnlineClient_RCM.
    ''' </summary>
    <Column(Storage:="_szFullName", DbType:="VarChar(100)")> _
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
    
    ''' <summary>
    ''' VarChar(30) here and VarChar(40) for szLastName, against VarChar(100) for szFullName. Values
    ''' read from the view stay within those widths.
    ''' </summary>
    <Column(Storage:="_szFirstName", DbType:="VarChar(30)")> _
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
    
    <Column(Storage:="_szLastName", DbType:="VarChar(40)")> _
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
    
    ''' <summary>
    ''' VarChar(70) like szLocationName and szBranchLocationName, but nullable, so a company name
    ''' may come back as Nothing.
    ''' </summary>
    <Column(Storage:="_szCompanyName", DbType:="VarChar(70)")> _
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
    
    <Column(Storage:="_szLocationName", DbType:="VarChar(70)")> _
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
    
    <Column(Storage:="_szVIN", DbType:="VarChar(50)")> _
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
    ''' In VB, If bytPrimary = 1 Then takes the same path for 0 as for Nothing, because Nothing = 1
    ''' yields Nothing and If treats that as False. Test HasValue to tell the two apart.
    ''' </summary>
    <Column(Storage:="_bytPrimary", DbType:="TinyInt")> _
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
    ''' Any 32-bit value or NULL can arrive from this Int column. Reading .Value on a NULL row
    ''' throws, while GetValueOrDefault reports 0.
    ''' </summary>
    <Column(Storage:="_iAssetYear", DbType:="Int")> _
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
    
    ''' <summary>
    ''' VarChar(50), like szModel, szModelNumber and szSerialNumber. Each of the four is a nullable
    ''' string read independently of the others.
    ''' </summary>
    <Column(Storage:="_szMake", DbType:="VarChar(50)")> _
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
    
    <Column(Storage:="_szModel", DbType:="VarChar(50)")> _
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
    ''' As read from this column, a license number never exceeds 10 characters.
    ''' </summary>
    <Column(Storage:="_szLicenseNumber", DbType:="VarChar(10)")> _
    Public Property szLicenseNumber() As String
        Get
            ' Returns the stored text unchanged. The setter applies no length limit, so in-memory
            ' values can exceed the width the column delivers.
            Return Me._szLicenseNumber
        End Get
        Set
            If (String.Equals(Me._szLicenseNumber, value) = false) Then
                Me._szLicenseNumber = value
            End If
        End Set
    End Property
    
    <Column(Storage:="_szModelNumber", DbType:="VarChar(50)")> _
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
    
    <Column(Storage:="_szSerialNumber", DbType:="VarChar(50)")> _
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
    
    ''' <summary>
    ''' Follows the same TinyInt rules as bytPrimary but is stored separately, so one row can hold
    ''' different values in the two.
    ''' </summary>
    <Column(Storage:="_AssignmentUsersPrimary", DbType:="TinyInt")> _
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
    
    <Column(Storage:="_lCompanyTypeID", DbType:="Int")> _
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
    
    ''' <summary>
    ''' When no user is set, lUsersID = 7 in VB is Nothing rather than False, so an If on that test
    ''' skips the Then branch.
    ''' </summary>
    <Column(Storage:="_lUsersID", DbType:="Int")> _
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
    
    ''' <summary>
    ''' Rows with no recovery date report Nothing. Nullable.Compare orders Nothing before every
    ''' value, so such rows come first in an ascending sort built on it.
    ''' </summary>
    <Column(Storage:="_dtRecoveryDate", DbType:="DateTime")> _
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
    
    <Column(Storage:="_lRecoveryUsersID", DbType:="Int")> _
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
    ''' Unlike szCompanyName and szLocationName, this name column is declared NOT NULL with
    ''' CanBeNull false.
    ''' </summary>
    <Column(Storage:="_szBranchLocationName", DbType:="VarChar(70) NOT NULL", CanBeNull:=false)> _
    Public Property szBranchLocationName() As String
        Get
            ' A materialized row does not return Nothing here, because the column is NOT NULL. An
            ' instance made with New returns Nothing until the property is assigned.
            Return Me._szBranchLocationName
        End Get
        Set
            If (String.Equals(Me._szBranchLocationName, value) = false) Then
                Me._szBranchLocationName = value
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' This class reads it as an independent column; nothing here relates it to
    ''' szClientAccountNumber. It has no counterpart in viewSearchOnlineClient_RCM.
    ''' </summary>
    <Column(Storage:="_szEncClientAccountNumber", DbType:="VarChar(128)")> _
    Public Property szEncClientAccountNumber() As String
        Get
            ' Up to 128 characters as read from VarChar(128), more than the 50 allowed for
            ' szClientAccountNumber.
            Return Me._szEncClientAccountNumber
        End Get
        Set
            If (String.Equals(Me._szEncClientAccountNumber, value) = false) Then
                Me._szEncClientAccountNumber = value
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Money keeps four decimal places and ranges up to about ±922 trillion. A balance of 1234.5
    ''' reads back as 1234.5000.
    ''' </summary>
    <Column(Storage:="_cLoanBalance", DbType:="Money")> _
    Public Property cLoanBalance() As System.Nullable(Of Decimal)
        Get
            ' Returns Nothing for a NULL balance. When nullable balances are added with +, the
            ' whole total becomes Nothing as soon as one of them is Nothing.
            Return Me._cLoanBalance
        End Get
        Set
            ' Decimal equality ignores scale, so 1234.5 and 1234.5000 count as the same value and
            ' the write is skipped.
            If (Me._cLoanBalance.Equals(value) = false) Then
                Me._cLoanBalance = value
            End If
        End Set
    End Property
    
    <Column(Storage:="_lRecoveryStateID", DbType:="Int")> _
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
    
    <Column(Storage:="_lStateID", DbType:="Int")> _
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
    
    ''' <summary>
    ''' Rows with no save date report Nothing. A plain Date field would have shown Date.MinValue
    ''' instead, as dtAssignmentStatusDate does.
    ''' </summary>
    <Column(Storage:="_dtRecoverySaveDate", DbType:="DateTime")> _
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
    
    <Column(Storage:="_dtAssignmentUpdateDate", DbType:="DateTime")> _
    Public Property dtAssignmentUpdateDate() As System.Nullable(Of Date)
        Get
            Return Me._dtAssignmentUpdateDate
        End Get
        Set
            If (Me._dtAssignmentUpdateDate.Equals(value) = false) Then
                Me._dtAssignmentUpdateDate = value
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Nullable Int, unlike the NOT NULL lClientCompanyID. A row can carry a value in
    ''' lClientCompanyID and Nothing here.
    ''' </summary>
    <Column(Storage:="_lIRepoClientCompanyID", DbType:="Int")> _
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
    
    <Column(Storage:="_lIRepoClientLocationID", DbType:="Int")> _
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
    
    <Column(Storage:="_dtCompletedRecoveryDate", DbType:="DateTime")> _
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
    
    <Column(Storage:="_lCurrentClientHold", DbType:="Int")> _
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
    ''' Char(36) like sAssignmentID but nullable. When present, a value is padded to 36 characters
    ''' the same way. It has no counterpart in viewSearchOnlineClient_RCM.
    ''' </summary>
    <Column(Storage:="_sDebtorID", DbType:="Char(36)")> _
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
    
    ''' <summary>
    ''' Separate from lStateID and lRecoveryStateID. Each of the three state IDs maps to its own
    ''' nullable column and is read as it stands.
    ''' </summary>
    <Column(Storage:="_lLicenseStateID", DbType:="Int")> _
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
End Class

''' <summary>
''' A second mapping of the same view. It inherits viewSearchOnlineClient_All and redeclares most
''' members with identical names, DbTypes and storage names, but backs them with its own fields. It
''' declares no member for szClientAccountNumber, szFullName, szFirstName, szLastName,
''' szEncClientAccountNumber or sDebtorID.
''' </summary>
<Table(Name:="dbo.viewSearchOnlineClient")> _
Public Class viewSearchOnlineClient_RCM
    Inherits viewSearchOnlineClient_All
    
    ''' <summary>
    ''' The base class fields of the same names are Private, so code in this class never reads or
    ''' writes them. Every property here works only on the fields declared in this class.
    ''' </summary>
    Private _sAssignmentID As String
    
    ''' <summary>
    ''' Second storage slot for lAssignmentIdentity on every instance. The base field still exists
    ''' and stays 0 unless it is set through the base property.
    ''' </summary>
    Private _lAssignmentIdentity As Integer
    
    Private _lOCID As Integer
    
    Private _lOLID As Integer
    
    Private _lClientCompanyID As Integer
    
    Private _lClientLocationID As Integer
    
    ''' <summary>
    ''' No field here backs szClientAccountNumber. On an instance of this class, that property
    ''' resolves to the inherited one and reads the base field.
    ''' </summary>
    Private _lAssignmentTypeID As Integer
    
    Private _bytDeleteFlag As System.Nullable(Of Byte)
    
    Private _lAssignmentStatusID As Integer
    
    Private _dtAssignmentStatusDate As Date
    
    Private _dtInsertDate As System.Nullable(Of Date)
    
    Private _lDebtorTypeID As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' szFullName, szFirstName and szLastName are not redeclared, so on this class they reach the
    ''' base fields through the inherited properties.
    ''' </summary>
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
    
    ''' <summary>
    ''' szEncClientAccountNumber has no field here and is reached through the inherited property and
    ''' its base storage.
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
    
    ''' <summary>
    ''' sDebtorID is also not redeclared. On this class it reads the base storage, which a reference
    ''' of this type shares with a reference typed as the base.
    ''' </summary>
    Private _lLicenseStateID As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' Chains to the base constructor, so every instance carries both the base fields and the
    ''' fields redeclared here.
    ''' </summary>
    Public Sub New()
        ' The base constructor sets no fields, so both sets start at type defaults: 0 for the
        ' Integers, Nothing for strings and nullables, and Date.MinValue for both status-date
        ' fields.
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Redeclared without Shadows or Overrides, so this property hides the base property of the
    ''' same name rather than replacing it. A reference typed as viewSearchOnlineClient_All reads
    ''' the base field; a reference typed as this class reads the field declared here. The same
    ''' holds for every property below.
    ''' </summary>
    <Column(Storage:="_sAssignmentID", DbType:="Char(36) NOT NULL", CanBeNull:=false)> _
    Public Property sAssignmentID() As String
        Get
            ' Given r As viewSearchOnlineClient_RCM, r.sAssignmentID = "X" stores into this field,
            ' while CType(r, viewSearchOnlineClient_All).sAssignmentID still returns Nothing on a
            ' fresh instance.
            Return Me._sAssignmentID
        End Get
        Set
            If (String.Equals(Me._sAssignmentID, value) = false) Then
                Me._sAssignmentID = value
            End If
        End Set
    End Property
    
    <Column(Storage:="_lAssignmentIdentity", DbType:="Int NOT NULL")> _
    Public Property lAssignmentIdentity() As Integer
        Get
            ' Reads this class's field. After r.lAssignmentIdentity = 5 on a new instance, this
            ' getter returns 5, while the base getter reached through a reference typed as
            ' viewSearchOnlineClient_All returns 0.
            Return Me._lAssignmentIdentity
        End Get
        Set
            If ((Me._lAssignmentIdentity = value)  _
                        = false) Then
                Me._lAssignmentIdentity = value
            End If
        End Set
    End Property
    
    <Column(Storage:="_lOCID", DbType:="Int NOT NULL")> _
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
    
    <Column(Storage:="_lOLID", DbType:="Int NOT NULL")> _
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
    
    ''' <summary>
    ''' The attribute text repeats the base declaration. Editing one declaration does not change the
    ''' other, so the two mappings can drift apart.
    ''' </summary>
    <Column(Storage:="_lClientCompanyID", DbType:="Int NOT NULL")> _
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
    
    <Column(Storage:="_lClientLocationID", DbType:="Int NOT NULL")> _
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
    
    <Column(Storage:="_lAssignmentTypeID", DbType:="Int NOT NULL")> _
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
    ''' Same TinyInt mapping as the base bytDeleteFlag, but held in this class's own nullable field.
    ''' </summary>
    <Column(Storage:="_bytDeleteFlag", DbType:="TinyInt")> _
    Public Property bytDeleteFlag() As System.Nullable(Of Byte)
        Get
            Return Me._bytDeleteFlag
        End Get
        Set
            If (Me._bytDeleteFlag.Equals(value) = false) Then
                Me._bytDeleteFlag = value
            End If
        End Set
    End Property
    
    <Column(Storage:="_lAssignmentStatusID", DbType:="Int NOT NULL")> _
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
    
    ''' <summary>
    ''' Left unfilled, this field and the base one both hold Date.MinValue. Setting one through its
    ''' property leaves the other at that value.
    ''' </summary>
    <Column(Storage:="_dtAssignmentStatusDate", DbType:="DateTime NOT NULL")> _
    Public Property dtAssignmentStatusDate() As Date
        Get
            Return Me._dtAssignmentStatusDate
        End Get
        Set
            If ((Me._dtAssignmentStatusDate = value)  _
                        = false) Then
                Me._dtAssignmentStatusDate = value
            End If
        End Set
    End Property
    
    <Column(Storage:="_dtInsertDate", DbType:="DateTime")> _
    Public Property dtInsertDate() As System.Nullable(Of Date)
        Get
            Return Me._dtInsertDate
        End Get
        Set
            If (Me._dtInsertDate.Equals(value) = false) Then
                Me._dtInsertDate = value
            End If
        End Set
    End Property
    
    <Column(Storage:="_lDebtorTypeID", DbType:="Int")> _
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
    ''' Redeclared, unlike the person-name properties, so on this type szCompanyName reads the field
    ''' declared here and not the base field.
    ''' </summary>
    <Column(Storage:="_szCompanyName", DbType:="VarChar(70)")> _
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
    
    <Column(Storage:="_szLocationName", DbType:="VarChar(70)")> _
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
    
    <Column(Storage:="_szVIN", DbType:="VarChar(50)")> _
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
    
    <Column(Storage:="_bytPrimary", DbType:="TinyInt")> _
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
    
    <Column(Storage:="_iAssetYear", DbType:="Int")> _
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
    
    <Column(Storage:="_szMake", DbType:="VarChar(50)")> _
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
    
    <Column(Storage:="_szModel", DbType:="VarChar(50)")> _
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
    
    <Column(Storage:="_szLicenseNumber", DbType:="VarChar(10)")> _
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
    
    <Column(Storage:="_szModelNumber", DbType:="VarChar(50)")> _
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
    
    <Column(Storage:="_szSerialNumber", DbType:="VarChar(50)")> _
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
    
    <Column(Storage:="_AssignmentUsersPrimary", DbType:="TinyInt")> _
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
    
    <Column(Storage:="_lCompanyTypeID", DbType:="Int")> _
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
    
    <Column(Storage:="_lUsersID", DbType:="Int")> _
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
    
    <Column(Storage:="_dtRecoveryDate", DbType:="DateTime")> _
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
    
    <Column(Storage:="_lRecoveryUsersID", DbType:="Int")> _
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
    ''' Keeps the NOT NULL, CanBeNull false mapping of the base declaration. An unfilled instance
    ''' still returns Nothing from this field.
    ''' </summary>
    <Column(Storage:="_szBranchLocationName", DbType:="VarChar(70) NOT NULL", CanBeNull:=false)> _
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
    ''' Same Money mapping as the base. The setter's Decimal equality still ignores scale, so 1234.5
    ''' over 1234.5000 is skipped.
    ''' </summary>
    <Column(Storage:="_cLoanBalance", DbType:="Money")> _
    Public Property cLoanBalance() As System.Nullable(Of Decimal)
        Get
            Return Me._cLoanBalance
        End Get
        Set
            If (Me._cLoanBalance.Equals(value) = false) Then
                Me._cLoanBalance = value
            End If
        End Set
    End Property
    
    <Column(Storage:="_lRecoveryStateID", DbType:="Int")> _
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
    
    <Column(Storage:="_lStateID", DbType:="Int")> _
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
    
    <Column(Storage:="_dtRecoverySaveDate", DbType:="DateTime")> _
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
    
    <Column(Storage:="_dtAssignmentUpdateDate", DbType:="DateTime")> _
    Public Property dtAssignmentUpdateDate() As System.Nullable(Of Date)
        Get
            Return Me._dtAssignmentUpdateDate
        End Get
        Set
            If (Me._dtAssignmentUpdateDate.Equals(value) = false) Then
                Me._dtAssignmentUpdateDate = value
            End If
        End Set
    End Property
    
    <Column(Storage:="_lIRepoClientCompanyID", DbType:="Int")> _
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
    
    <Column(Storage:="_lIRepoClientLocationID", DbType:="Int")> _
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
    
    <Column(Storage:="_dtCompletedRecoveryDate", DbType:="DateTime")> _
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
    
    <Column(Storage:="_lCurrentClientHold", DbType:="Int")> _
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
    ''' Last redeclared property. Any member this class does not redeclare still resolves to the
    ''' base class on this type.
    ''' </summary>
    <Column(Storage:="_lLicenseStateID", DbType:="Int")> _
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
End Class
