' Maps one row of the dbo.tblAssignment table to an object that LINQ to SQL can query, insert and
' update, with one private field and one public property per column. Each Column attribute names
' its backing field through Storage, so when a row is loaded LINQ to SQL writes the fields
' directly and no change events fire. Every setter follows the same sequence: compare the new
' value with the stored one, call SendPropertyChanging, assign the field, then call
' SendPropertyChanged with the property's name. A tracking DataContext depends on that order,
' because it listens for PropertyChanging to capture original values before the first edit and
' compares them at SubmitChanges. Setters never validate, convert or update other columns, so
' lengths, NOT NULL rules and ranges are enforced only outside this class, by LINQ to SQL or the
' database when changes are submitted.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

''' <summary>
''' No Column attribute here sets a Name, so LINQ to SQL takes each column name from the property
''' name. Renaming a property therefore renames the column used in generated SQL. Changing a Storage
''' value repoints reads and writes to another field, and changing a DbType value changes the type
''' LINQ to SQL uses when it creates the table.
''' </summary>
<Table(Name:="dbo.tblAssignment")> _
Public Class tblAssignment
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' The backing fields hold the current column values. LINQ to SQL writes them directly on load,
    ''' and after that only the setters below change them. Non-nullable fields start at their type's
    ''' default until a row is loaded or a value is assigned. For example, a new object's Integer
    ''' NOT NULL columns hold 0 and are inserted as 0 if never set.
    ''' </summary>
    Private _sAssignmentID As String
    Private _lOCID As Integer
    Private _lORID As System.Nullable(Of Integer)
    Private _lOLID As Integer
    ''' <summary>
    ''' This field is filled by the database rather than by callers; the attributes on
    ''' lAssignmentIdentity govern how the value gets here.
    ''' </summary>
    Private _lAssignmentIdentity As Integer
    Private _szClientAccountNumber As String
    Private _szEncClientAccountNumber As String
    Private _lClientCompanyID As Integer
    Private _lClientLocationID As Integer
    Private _szLegalOwnerName As String
    Private _szLegalOwnerAccountNumber As String
    ''' <summary>
    ''' _dtAssignmentDate and _dtAssignmentStatusDate are non-nullable Date fields, so a new object
    ''' holds Date.MinValue in both. That value lies before the earliest value the SQL DateTime type
    ''' accepts, so a new row must have both set before insert or the submit is rejected.
    ''' </summary>
    Private _dtAssignmentDate As Date
    Private _lAssignmentStatusID As Integer
    Private _dtAssignmentStatusDate As Date
    Private _lAssignmentTypeID As Integer
    ''' <summary>
    ''' Each Nullable(Of Byte) field for a TinyInt column has three kinds of state: Nothing for SQL
    ''' NULL, 0, or any value up to 255. Nothing in this class restricts these flags to 0 and 1, and
    ''' Nothing and 0 count as different values.
    ''' </summary>
    Private _bytDispatchedFlag As System.Nullable(Of Byte)
    Private _dtDispatchedDate As System.Nullable(Of Date)
    Private _dtDataEntryStart As System.Nullable(Of Date)
    Private _dtDataEntryComplete As System.Nullable(Of Date)
    Private _bytPhotosRequiredFlag As System.Nullable(Of Byte)
    Private _bytAuthorityNotifiedFlag As System.Nullable(Of Byte)
    Private _lPaycardQuantity As System.Nullable(Of Integer)
    Private _lInvoiceQuantity As System.Nullable(Of Integer)
    Private _bytHotFlag As System.Nullable(Of Byte)
    Private _szSpecialInstructions As String
    Private _szLoanNumber As String
    Private _dtPastDueDate As System.Nullable(Of Date)
    Private _dtLastPaymentDate As System.Nullable(Of Date)
    Private _lDaysPastDue As System.Nullable(Of Integer)
    ''' <summary>
    ''' The Money columns map to Nullable(Of Decimal). Nothing stands for SQL NULL and is distinct
    ''' from 0.
    ''' </summary>
    Private _cPayment As System.Nullable(Of Decimal)
    Private _cPastDueBalance As System.Nullable(Of Decimal)
    Private _cLoanBalance As System.Nullable(Of Decimal)
    Private _szAuthorizedBy As String
    Private _dtAuthorizedByDate As System.Nullable(Of Date)
    Private _szAcceptedBy As String
    Private _dtAcceptedDate As System.Nullable(Of Date)
    Private _dtAssignmentUpdateDate As System.Nullable(Of Date)
    Private _bytPositiveResolution As System.Nullable(Of Byte)
    Private _bytVoidFlag As System.Nullable(Of Byte)
    Private _bytDeleteFlag As System.Nullable(Of Byte)
    Private _bytAssignmentSharedFlag As System.Nullable(Of Byte)
    Private _bytTinyint1 As System.Nullable(Of Byte)
    Private _bytTinyint2 As System.Nullable(Of Byte)
    Private _lint1 As System.Nullable(Of Integer)
    Private _lint2 As System.Nullable(Of Integer)
    Private _szVarchar1 As String
    Private _szVarchar2 As String
    Private _dtDate1 As System.Nullable(Of Date)
    Private _dtDate2 As System.Nullable(Of Date)
    Private _dtLastSyncDate As System.Nullable(Of Date)
    Private _szInsertID As String
    Private _dtInsertDate As System.Nullable(Of Date)
    Private _szLastUpdateID As String
    Private _dtLastUpdateDate As System.Nullable(Of Date)
    ''' <summary>
    ''' _iConcurrencyID is an ordinary nullable SmallInt field. Only its own setter changes it;
    ''' nothing else in this class increments or checks it.
    ''' </summary>
    Private _iConcurrencyID As System.Nullable(Of Short)
    ''' <summary>
    ''' This is the only non-nullable Guid column. A loaded row always fills it, because the column
    ''' is declared NOT NULL.
    ''' </summary>
    Private _msrepl_tran_version As System.Guid
    Private _bytGatewayCalled As System.Nullable(Of Byte)
    Private _bytClientRequestUpdate As System.Nullable(Of Byte)
    Private _lPendingStatusChange As System.Nullable(Of Integer)
    Private _lGatewayType As System.Nullable(Of Integer)
    Private _lIRepoClientCompanyID As System.Nullable(Of Integer)
    Private _lIRepoClientLocationID As System.Nullable(Of Integer)
    Private _bytLPRFlag As System.Nullable(Of Byte)

#Region "diagnostics"
    ''' <summary>
    ''' A single shared PropertyChangingEventArgs with an empty property name is reused for every
    ''' change on every instance, which avoids one allocation per set. As a result, PropertyChanging
    ''' listeners cannot tell which property is about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
#End Region

    ''' <summary>
    ''' sAssignmentID is the primary key, declared Char(36) NOT NULL with CanBeNull False. LINQ to
    ''' SQL uses it for identity tracking, so changing it on an object a DataContext already tracks
    ''' makes the submit fail. A Char column is fixed-length, so a stored value shorter than 36
    ''' characters is padded with trailing spaces when read back.
    ''' </summary>
    <Column(Storage:="_sAssignmentID", DbType:="Char(36) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)> _
    Public Property sAssignmentID() As String
        Get
            Return Me._sAssignmentID
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals(a, b) accepts Nothing on either side. Two Nothing values
            ' are equal, while Nothing and an empty string are not, so replacing Nothing with an
            ' empty string raises both events and marks the row changed.
            If (String.Equals(Me._sAssignmentID, value) = False) Then
                ' PropertyChanging must fire while the field still holds the old value, so that a
                ' tracking DataContext can snapshot the original state. Moving this call after the
                ' assignment would make the tracker record the new value as the original.
                Me.SendPropertyChanging()
                Me._sAssignmentID = value
                ' PropertyChanged fires only after the field is updated. Handlers that read the
                ' property therefore see the new value.
                Me.SendPropertyChanged("sAssignmentID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' lOCID, lOLID, lClientCompanyID and lClientLocationID are Int NOT NULL columns mapped to
    ''' plain Integer, so this class cannot represent a missing value for them.
    ''' </summary>
    <Column(Storage:="_lOCID", DbType:="Int NOT NULL")> _
    Public Property lOCID() As Integer
        Get
            Return Me._lOCID
        End Get
        Set(ByVal value As Integer)
            ' For Integer values, (a = b) = False is the same as a <> b. For example, assigning 5
            ' when 5 is already stored raises no events and leaves the row unmodified.
            If ((Me._lOCID = value) = False) Then
                Me.SendPropertyChanging()
                Me._lOCID = value
                Me.SendPropertyChanged("lOCID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' lORID is the only identifier among the first few columns that maps to Nullable(Of Integer),
    ''' because its column allows NULL.
    ''' </summary>
    <Column(Storage:="_lORID", DbType:="Int")> _
    Public Property lORID() As System.Nullable(Of Integer)
        Get
            Return Me._lORID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            ' Nullable.Equals treats two empty values as equal and an empty value as unequal to
            ' any number. For example, stored Nothing and new 0 differ, so events fire, while
            ' Nothing replacing Nothing raises nothing.
            If (Me._lORID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lORID = value
                Me.SendPropertyChanged("lORID")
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
                Me.SendPropertyChanging()
                Me._lOLID = value
                Me.SendPropertyChanged("lOLID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The database generates this column, as IsDbGenerated and IDENTITY show. AutoSync.Always
    ''' makes LINQ to SQL read the column back into _lAssignmentIdentity after each insert and
    ''' update, so after SubmitChanges the field holds the server's value.
    ''' </summary>
    <Column(Storage:="_lAssignmentIdentity", AutoSync:=AutoSync.Always, DbType:="Int NOT NULL IDENTITY", IsDbGenerated:=True)> _
    Public Property lAssignmentIdentity() As Integer
        Get
            Return Me._lAssignmentIdentity
        End Get
        Set(ByVal value As Integer)
            ' Assigning this property changes only the in-memory value. Because the column is
            ' database-generated, LINQ to SQL leaves it out of INSERT statements, and AutoSync
            ' then overwrites the field with the server's number.
            If ((Me._lAssignmentIdentity = value) = False) Then
                Me.SendPropertyChanging()
                Me._lAssignmentIdentity = value
                Me.SendPropertyChanged("lAssignmentIdentity")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The VarChar(50) limit is not checked here. A 60-character account number passes this setter,
    ''' and the problem only shows up when the database receives it at submit.
    ''' </summary>
    <Column(Storage:="_szClientAccountNumber", DbType:="VarChar(50)")> _
    Public Property szClientAccountNumber() As String
        Get
            Return Me._szClientAccountNumber
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szClientAccountNumber, value) = False) Then
                Me.SendPropertyChanging()
                Me._szClientAccountNumber = value
                Me.SendPropertyChanged("szClientAccountNumber")
            End If
        End Set
    End Property

    ''' <summary>
    ''' szEncClientAccountNumber is a separate VarChar(128) column. Setting it never updates
    ''' szClientAccountNumber, and setting szClientAccountNumber never updates it, so callers must
    ''' keep the two in step themselves.
    ''' </summary>
    <Column(Storage:="_szEncClientAccountNumber", DbType:="VarChar(128)")> _
    Public Property szEncClientAccountNumber() As String
        Get
            Return Me._szEncClientAccountNumber
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szEncClientAccountNumber, value) = False) Then
                Me.SendPropertyChanging()
                Me._szEncClientAccountNumber = value
                Me.SendPropertyChanged("szEncClientAccountNumber")
            End If
        End Set
    End Property

    <Column(Storage:="_lClientCompanyID", DbType:="Int NOT NULL")> _
    Public Property lClientCompanyID() As Integer
        Get
            Return Me._lClientCompanyID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lClientCompanyID = value) = False) Then
                Me.SendPropertyChanging()
                Me._lClientCompanyID = value
                Me.SendPropertyChanged("lClientCompanyID")
            End If
        End Set
    End Property

    <Column(Storage:="_lClientLocationID", DbType:="Int NOT NULL")> _
    Public Property lClientLocationID() As Integer
        Get
            Return Me._lClientLocationID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lClientLocationID = value) = False) Then
                Me.SendPropertyChanging()
                Me._lClientLocationID = value
                Me.SendPropertyChanged("lClientLocationID")
            End If
        End Set
    End Property

    <Column(Storage:="_szLegalOwnerName", DbType:="VarChar(50)")> _
    Public Property szLegalOwnerName() As String
        Get
            Return Me._szLegalOwnerName
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szLegalOwnerName, value) = False) Then
                Me.SendPropertyChanging()
                Me._szLegalOwnerName = value
                Me.SendPropertyChanged("szLegalOwnerName")
            End If
        End Set
    End Property

    <Column(Storage:="_szLegalOwnerAccountNumber", DbType:="VarChar(50)")> _
    Public Property szLegalOwnerAccountNumber() As String
        Get
            Return Me._szLegalOwnerAccountNumber
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szLegalOwnerAccountNumber, value) = False) Then
                Me.SendPropertyChanging()
                Me._szLegalOwnerAccountNumber = value
                Me.SendPropertyChanged("szLegalOwnerAccountNumber")
            End If
        End Set
    End Property

    ''' <summary>
    ''' A non-nullable DateTime column. SQL DateTime keeps less precision than a .NET Date, so a
    ''' value read back after a round trip can differ from the assigned one by a few milliseconds.
    ''' </summary>
    <Column(Storage:="_dtAssignmentDate", DbType:="DateTime NOT NULL")> _
    Public Property dtAssignmentDate() As Date
        Get
            Return Me._dtAssignmentDate
        End Get
        Set(ByVal value As Date)
            ' Date equality compares ticks only and ignores Kind. A UTC value and a local value
            ' with the same ticks therefore count as equal, and assigning one over the other
            ' raises no events.
            If ((Me._dtAssignmentDate = value) = False) Then
                Me.SendPropertyChanging()
                Me._dtAssignmentDate = value
                Me.SendPropertyChanged("dtAssignmentDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' lAssignmentStatusID and dtAssignmentStatusDate are independent properties. Changing the
    ''' status does not touch the status date, so callers that want them to agree must set both.
    ''' </summary>
    <Column(Storage:="_lAssignmentStatusID", DbType:="Int NOT NULL")> _
    Public Property lAssignmentStatusID() As Integer
        Get
            Return Me._lAssignmentStatusID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lAssignmentStatusID = value) = False) Then
                Me.SendPropertyChanging()
                Me._lAssignmentStatusID = value
                Me.SendPropertyChanged("lAssignmentStatusID")
            End If
        End Set
    End Property

    <Column(Storage:="_dtAssignmentStatusDate", DbType:="DateTime NOT NULL")> _
    Public Property dtAssignmentStatusDate() As Date
        Get
            Return Me._dtAssignmentStatusDate
        End Get
        Set(ByVal value As Date)
            If ((Me._dtAssignmentStatusDate = value) = False) Then
                Me.SendPropertyChanging()
                Me._dtAssignmentStatusDate = value
                Me.SendPropertyChanged("dtAssignmentStatusDate")
            End If
        End Set
    End Property

    <Column(Storage:="_lAssignmentTypeID", DbType:="Int NOT NULL")> _
    Public Property lAssignmentTypeID() As Integer
        Get
            Return Me._lAssignmentTypeID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lAssignmentTypeID = value) = False) Then
                Me.SendPropertyChanging()
                Me._lAssignmentTypeID = value
                Me.SendPropertyChanged("lAssignmentTypeID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' bytDispatchedFlag and dtDispatchedDate are not linked. Either one may be set, cleared or
    ''' left as Nothing without affecting the other.
    ''' </summary>
    <Column(Storage:="_bytDispatchedFlag", DbType:="TinyInt")> _
    Public Property bytDispatchedFlag() As System.Nullable(Of Byte)
        Get
            Return Me._bytDispatchedFlag
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            ' Nullable(Of Byte).Equals compares the values when both are present. For example,
            ' stored 1 and new 1 are equal, while stored Nothing and new 0 are not.
            If (Me._bytDispatchedFlag.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._bytDispatchedFlag = value
                Me.SendPropertyChanged("bytDispatchedFlag")
            End If
        End Set
    End Property

    <Column(Storage:="_dtDispatchedDate", DbType:="DateTime")> _
    Public Property dtDispatchedDate() As System.Nullable(Of Date)
        Get
            Return Me._dtDispatchedDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._dtDispatchedDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtDispatchedDate = value
                Me.SendPropertyChanged("dtDispatchedDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' dtDataEntryStart and dtDataEntryComplete are independent. Nothing here enforces that
    ''' completion comes after start, or that start is set first.
    ''' </summary>
    <Column(Storage:="_dtDataEntryStart", DbType:="DateTime")> _
    Public Property dtDataEntryStart() As System.Nullable(Of Date)
        Get
            Return Me._dtDataEntryStart
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._dtDataEntryStart.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtDataEntryStart = value
                Me.SendPropertyChanged("dtDataEntryStart")
            End If
        End Set
    End Property

    <Column(Storage:="_dtDataEntryComplete", DbType:="DateTime")> _
    Public Property dtDataEntryComplete() As System.Nullable(Of Date)
        Get
            Return Me._dtDataEntryComplete
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._dtDataEntryComplete.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtDataEntryComplete = value
                Me.SendPropertyChanged("dtDataEntryComplete")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Like the other TinyInt flags, this stores whatever byte is assigned. Callers decide what
    ''' non-zero values mean.
    ''' </summary>
    <Column(Storage:="_bytPhotosRequiredFlag", DbType:="TinyInt")> _
    Public Property bytPhotosRequiredFlag() As System.Nullable(Of Byte)
        Get
            Return Me._bytPhotosRequiredFlag
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (Me._bytPhotosRequiredFlag.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._bytPhotosRequiredFlag = value
                Me.SendPropertyChanged("bytPhotosRequiredFlag")
            End If
        End Set
    End Property

    <Column(Storage:="_bytAuthorityNotifiedFlag", DbType:="TinyInt")> _
    Public Property bytAuthorityNotifiedFlag() As System.Nullable(Of Byte)
        Get
            Return Me._bytAuthorityNotifiedFlag
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (Me._bytAuthorityNotifiedFlag.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._bytAuthorityNotifiedFlag = value
                Me.SendPropertyChanged("bytAuthorityNotifiedFlag")
            End If
        End Set
    End Property

    ''' <summary>
    ''' lPaycardQuantity and lInvoiceQuantity are nullable counts. No lower bound is enforced, so
    ''' negative values are accepted and stored.
    ''' </summary>
    <Column(Storage:="_lPaycardQuantity", DbType:="Int")> _
    Public Property lPaycardQuantity() As System.Nullable(Of Integer)
        Get
            Return Me._lPaycardQuantity
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lPaycardQuantity.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lPaycardQuantity = value
                Me.SendPropertyChanged("lPaycardQuantity")
            End If
        End Set
    End Property

    <Column(Storage:="_lInvoiceQuantity", DbType:="Int")> _
    Public Property lInvoiceQuantity() As System.Nullable(Of Integer)
        Get
            Return Me._lInvoiceQuantity
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lInvoiceQuantity.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lInvoiceQuantity = value
                Me.SendPropertyChanged("lInvoiceQuantity")
            End If
        End Set
    End Property

    <Column(Storage:="_bytHotFlag", DbType:="TinyInt")> _
    Public Property bytHotFlag() As System.Nullable(Of Byte)
        Get
            Return Me._bytHotFlag
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (Me._bytHotFlag.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._bytHotFlag = value
                Me.SendPropertyChanged("bytHotFlag")
            End If
        End Set
    End Property

    ''' <summary>
    ''' szSpecialInstructions allows up to 1024 characters in the column. As with the other strings,
    ''' that length is checked only by the database.
    ''' </summary>
    <Column(Storage:="_szSpecialInstructions", DbType:="VarChar(1024)")> _
    Public Property szSpecialInstructions() As String
        Get
            Return Me._szSpecialInstructions
        End Get
        Set(ByVal value As String)
            ' String.Equals here is ordinal and case-sensitive. For example, "abc" replaced by
            ' "ABC" counts as a change and raises both events.
            If (String.Equals(Me._szSpecialInstructions, value) = False) Then
                Me.SendPropertyChanging()
                Me._szSpecialInstructions = value
                Me.SendPropertyChanged("szSpecialInstructions")
            End If
        End Set
    End Property

    <Column(Storage:="_szLoanNumber", DbType:="VarChar(50)")> _
    Public Property szLoanNumber() As String
        Get
            Return Me._szLoanNumber
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szLoanNumber, value) = False) Then
                Me.SendPropertyChanging()
                Me._szLoanNumber = value
                Me.SendPropertyChanged("szLoanNumber")
            End If
        End Set
    End Property

    ''' <summary>
    ''' dtPastDueDate, dtLastPaymentDate and lDaysPastDue are stored independently. Setting a
    ''' past-due date does not recompute lDaysPastDue, so a row can hold 30 days past due alongside
    ''' any date.
    ''' </summary>
    <Column(Storage:="_dtPastDueDate", DbType:="DateTime")> _
    Public Property dtPastDueDate() As System.Nullable(Of Date)
        Get
            Return Me._dtPastDueDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._dtPastDueDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtPastDueDate = value
                Me.SendPropertyChanged("dtPastDueDate")
            End If
        End Set
    End Property

    <Column(Storage:="_dtLastPaymentDate", DbType:="DateTime")> _
    Public Property dtLastPaymentDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastPaymentDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._dtLastPaymentDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtLastPaymentDate = value
                Me.SendPropertyChanged("dtLastPaymentDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' lDaysPastDue is nullable and unbounded here. Zero, negative and Nothing are all accepted as
    ''' distinct values.
    ''' </summary>
    <Column(Storage:="_lDaysPastDue", DbType:="Int")> _
    Public Property lDaysPastDue() As System.Nullable(Of Integer)
        Get
            Return Me._lDaysPastDue
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lDaysPastDue.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lDaysPastDue = value
                Me.SendPropertyChanged("lDaysPastDue")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Money keeps four decimal places. A Decimal with more places, such as 10.12345, is rounded by
    ''' the database, so the value read back can differ from the one assigned.
    ''' </summary>
    <Column(Storage:="_cPayment", DbType:="Money")> _
    Public Property cPayment() As System.Nullable(Of Decimal)
        Get
            Return Me._cPayment
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            ' Decimal equality compares numeric value and ignores trailing zeros. For example,
            ' assigning 1.00 when 1.0 is stored raises no events and does not mark the row
            ' changed.
            If (Me._cPayment.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._cPayment = value
                Me.SendPropertyChanged("cPayment")
            End If
        End Set
    End Property

    ''' <summary>
    ''' cPayment, cPastDueBalance and cLoanBalance are separate columns. No code here checks that
    ''' one balance is consistent with another.
    ''' </summary>
    <Column(Storage:="_cPastDueBalance", DbType:="Money")> _
    Public Property cPastDueBalance() As System.Nullable(Of Decimal)
        Get
            Return Me._cPastDueBalance
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._cPastDueBalance.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._cPastDueBalance = value
                Me.SendPropertyChanged("cPastDueBalance")
            End If
        End Set
    End Property

    <Column(Storage:="_cLoanBalance", DbType:="Money")> _
    Public Property cLoanBalance() As System.Nullable(Of Decimal)
        Get
            Return Me._cLoanBalance
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._cLoanBalance.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._cLoanBalance = value
                Me.SendPropertyChanged("cLoanBalance")
            End If
        End Set
    End Property

    ''' <summary>
    ''' szAuthorizedBy and dtAuthorizedByDate are set independently, and so are szAcceptedBy and
    ''' dtAcceptedDate. Setting a name does not stamp its date.
    ''' </summary>
    <Column(Storage:="_szAuthorizedBy", DbType:="VarChar(50)")> _
    Public Property szAuthorizedBy() As String
        Get
            Return Me._szAuthorizedBy
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szAuthorizedBy, value) = False) Then
                Me.SendPropertyChanging()
                Me._szAuthorizedBy = value
                Me.SendPropertyChanged("szAuthorizedBy")
            End If
        End Set
    End Property

    <Column(Storage:="_dtAuthorizedByDate", DbType:="DateTime")> _
    Public Property dtAuthorizedByDate() As System.Nullable(Of Date)
        Get
            Return Me._dtAuthorizedByDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._dtAuthorizedByDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtAuthorizedByDate = value
                Me.SendPropertyChanged("dtAuthorizedByDate")
            End If
        End Set
    End Property

    <Column(Storage:="_szAcceptedBy", DbType:="VarChar(50)")> _
    Public Property szAcceptedBy() As String
        Get
            Return Me._szAcceptedBy
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szAcceptedBy, value) = False) Then
                Me.SendPropertyChanging()
                Me._szAcceptedBy = value
                Me.SendPropertyChanged("szAcceptedBy")
            End If
        End Set
    End Property

    <Column(Storage:="_dtAcceptedDate", DbType:="DateTime")> _
    Public Property dtAcceptedDate() As System.Nullable(Of Date)
        Get
            Return Me._dtAcceptedDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._dtAcceptedDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtAcceptedDate = value
                Me.SendPropertyChanged("dtAcceptedDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' dtAssignmentUpdateDate is an ordinary nullable column. No setter in this class stamps it
    ''' when other properties change.
    ''' </summary>
    <Column(Storage:="_dtAssignmentUpdateDate", DbType:="DateTime")> _
    Public Property dtAssignmentUpdateDate() As System.Nullable(Of Date)
        Get
            Return Me._dtAssignmentUpdateDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._dtAssignmentUpdateDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtAssignmentUpdateDate = value
                Me.SendPropertyChanged("dtAssignmentUpdateDate")
            End If
        End Set
    End Property

    <Column(Storage:="_bytPositiveResolution", DbType:="TinyInt")> _
    Public Property bytPositiveResolution() As System.Nullable(Of Byte)
        Get
            Return Me._bytPositiveResolution
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (Me._bytPositiveResolution.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._bytPositiveResolution = value
                Me.SendPropertyChanged("bytPositiveResolution")
            End If
        End Set
    End Property

    ''' <summary>
    ''' bytVoidFlag and bytDeleteFlag are plain stored values. Nothing in this class excludes rows
    ''' by them, so queries see flagged rows unless they filter explicitly.
    ''' </summary>
    <Column(Storage:="_bytVoidFlag", DbType:="TinyInt")> _
    Public Property bytVoidFlag() As System.Nullable(Of Byte)
        Get
            Return Me._bytVoidFlag
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (Me._bytVoidFlag.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._bytVoidFlag = value
                Me.SendPropertyChanged("bytVoidFlag")
            End If
        End Set
    End Property

    <Column(Storage:="_bytDeleteFlag", DbType:="TinyInt")> _
    Public Property bytDeleteFlag() As System.Nullable(Of Byte)
        Get
            Return Me._bytDeleteFlag
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (Me._bytDeleteFlag.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._bytDeleteFlag = value
                Me.SendPropertyChanged("bytDeleteFlag")
            End If
        End Set
    End Property

    <Column(Storage:="_bytAssignmentSharedFlag", DbType:="TinyInt")> _
    Public Property bytAssignmentSharedFlag() As System.Nullable(Of Byte)
        Get
            Return Me._bytAssignmentSharedFlag
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (Me._bytAssignmentSharedFlag.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._bytAssignmentSharedFlag = value
                Me.SendPropertyChanged("bytAssignmentSharedFlag")
            End If
        End Set
    End Property

    ''' <summary>
    ''' bytTinyint1, bytTinyint2, lint1, lint2, szVarchar1, szVarchar2, dtDate1 and dtDate2 follow
    ''' the same patterns as their typed neighbours. The code gives them no further meaning.
    ''' </summary>
    <Column(Storage:="_bytTinyint1", DbType:="TinyInt")> _
    Public Property bytTinyint1() As System.Nullable(Of Byte)
        Get
            Return Me._bytTinyint1
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (Me._bytTinyint1.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._bytTinyint1 = value
                Me.SendPropertyChanged("bytTinyint1")
            End If
        End Set
    End Property

    <Column(Storage:="_bytTinyint2", DbType:="TinyInt")> _
    Public Property bytTinyint2() As System.Nullable(Of Byte)
        Get
            Return Me._bytTinyint2
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (Me._bytTinyint2.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._bytTinyint2 = value
                Me.SendPropertyChanged("bytTinyint2")
            End If
        End Set
    End Property

    <Column(Storage:="_lint1", DbType:="Int")> _
    Public Property lint1() As System.Nullable(Of Integer)
        Get
            Return Me._lint1
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lint1.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lint1 = value
                Me.SendPropertyChanged("lint1")
            End If
        End Set
    End Property

    <Column(Storage:="_lint2", DbType:="Int")> _
    Public Property lint2() As System.Nullable(Of Integer)
        Get
            Return Me._lint2
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lint2.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lint2 = value
                Me.SendPropertyChanged("lint2")
            End If
        End Set
    End Property

    ''' <summary>
    ''' szVarchar1 and szVarchar2 allow up to 1024 characters in the column. Nothing in the setters
    ''' enforces that limit.
    ''' </summary>
    <Column(Storage:="_szVarchar1", DbType:="VarChar(1024)")> _
    Public Property szVarchar1() As String
        Get
            Return Me._szVarchar1
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szVarchar1, value) = False) Then
                Me.SendPropertyChanging()
                Me._szVarchar1 = value
                Me.SendPropertyChanged("szVarchar1")
            End If
        End Set
    End Property

    <Column(Storage:="_szVarchar2", DbType:="VarChar(1024)")> _
    Public Property szVarchar2() As String
        Get
            Return Me._szVarchar2
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szVarchar2, value) = False) Then
                Me.SendPropertyChanging()
                Me._szVarchar2 = value
                Me.SendPropertyChanged("szVarchar2")
            End If
        End Set
    End Property

    <Column(Storage:="_dtDate1", DbType:="DateTime")> _
    Public Property dtDate1() As System.Nullable(Of Date)
        Get
            Return Me._dtDate1
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._dtDate1.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtDate1 = value
                Me.SendPropertyChanged("dtDate1")
            End If
        End Set
    End Property

    <Column(Storage:="_dtDate2", DbType:="DateTime")> _
    Public Property dtDate2() As System.Nullable(Of Date)
        Get
            Return Me._dtDate2
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._dtDate2.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtDate2 = value
                Me.SendPropertyChanged("dtDate2")
            End If
        End Set
    End Property

    ''' <summary>
    ''' dtLastSyncDate is set only when a caller assigns it. Loading, saving or changing other
    ''' properties leaves it as it was.
    ''' </summary>
    <Column(Storage:="_dtLastSyncDate", DbType:="DateTime")> _
    Public Property dtLastSyncDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastSyncDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._dtLastSyncDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtLastSyncDate = value
                Me.SendPropertyChanged("dtLastSyncDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' szInsertID, dtInsertDate, szLastUpdateID and dtLastUpdateDate are not filled automatically
    ''' by this class. The ID columns are VarChar(30), and longer values reach the database
    ''' unchecked.
    ''' </summary>
    <Column(Storage:="_szInsertID", DbType:="VarChar(30)")> _
    Public Property szInsertID() As String
        Get
            Return Me._szInsertID
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szInsertID, value) = False) Then
                Me.SendPropertyChanging()
                Me._szInsertID = value
                Me.SendPropertyChanged("szInsertID")
            End If
        End Set
    End Property

    <Column(Storage:="_dtInsertDate", DbType:="DateTime")> _
    Public Property dtInsertDate() As System.Nullable(Of Date)
        Get
            Return Me._dtInsertDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._dtInsertDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtInsertDate = value
                Me.SendPropertyChanged("dtInsertDate")
            End If
        End Set
    End Property

    <Column(Storage:="_szLastUpdateID", DbType:="VarChar(30)")> _
    Public Property szLastUpdateID() As String
        Get
            Return Me._szLastUpdateID
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szLastUpdateID, value) = False) Then
                Me.SendPropertyChanging()
                Me._szLastUpdateID = value
                Me.SendPropertyChanged("szLastUpdateID")
            End If
        End Set
    End Property

    <Column(Storage:="_dtLastUpdateDate", DbType:="DateTime")> _
    Public Property dtLastUpdateDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastUpdateDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._dtLastUpdateDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtLastUpdateDate = value
                Me.SendPropertyChanged("dtLastUpdateDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' No column here sets IsVersion or UpdateCheck, so LINQ to SQL's default applies: the original
    ''' values of the mapped columns are compared in the UPDATE's WHERE clause. iConcurrencyID gets
    ''' no special treatment in that check.
    ''' </summary>
    <Column(Storage:="_iConcurrencyID", DbType:="SmallInt")> _
    Public Property iConcurrencyID() As System.Nullable(Of Short)
        Get
            Return Me._iConcurrencyID
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._iConcurrencyID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._iConcurrencyID = value
                Me.SendPropertyChanged("iConcurrencyID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' msrepl_tran_version is a non-nullable UniqueIdentifier mapped to System.Guid. A new object
    ''' must have it assigned before insert to carry any value other than the Guid default.
    ''' </summary>
    <Column(Storage:="_msrepl_tran_version", DbType:="UniqueIdentifier NOT NULL")> _
    Public Property msrepl_tran_version() As System.Guid
        Get
            Return Me._msrepl_tran_version
        End Get
        Set(ByVal value As System.Guid)
            ' Guid equality compares all 16 bytes. Assigning an equal Guid therefore raises no
            ' events.
            If ((Me._msrepl_tran_version = value) = False) Then
                Me.SendPropertyChanging()
                Me._msrepl_tran_version = value
                Me.SendPropertyChanged("msrepl_tran_version")
            End If
        End Set
    End Property

    ''' <summary>
    ''' bytGatewayCalled, bytClientRequestUpdate, lPendingStatusChange and lGatewayType are
    ''' independent nullable columns. Setting one never alters another.
    ''' </summary>
    <Column(Storage:="_bytGatewayCalled", DbType:="TinyInt")> _
    Public Property bytGatewayCalled() As System.Nullable(Of Byte)
        Get
            Return Me._bytGatewayCalled
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (Me._bytGatewayCalled.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._bytGatewayCalled = value
                Me.SendPropertyChanged("bytGatewayCalled")
            End If
        End Set
    End Property

    <Column(Storage:="_bytClientRequestUpdate", DbType:="TinyInt")> _
    Public Property bytClientRequestUpdate() As System.Nullable(Of Byte)
        Get
            Return Me._bytClientRequestUpdate
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (Me._bytClientRequestUpdate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._bytClientRequestUpdate = value
                Me.SendPropertyChanged("bytClientRequestUpdate")
            End If
        End Set
    End Property

    <Column(Storage:="_lPendingStatusChange", DbType:="Int")> _
    Public Property lPendingStatusChange() As System.Nullable(Of Integer)
        Get
            Return Me._lPendingStatusChange
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lPendingStatusChange.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lPendingStatusChange = value
                Me.SendPropertyChanged("lPendingStatusChange")
            End If
        End Set
    End Property

    <Column(Storage:="_lGatewayType", DbType:="Int")> _
    Public Property lGatewayType() As System.Nullable(Of Integer)
        Get
            Return Me._lGatewayType
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lGatewayType.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lGatewayType = value
                Me.SendPropertyChanged("lGatewayType")
            End If
        End Set
    End Property

    ''' <summary>
    ''' lIRepoClientCompanyID and lIRepoClientLocationID are nullable and separate from the NOT NULL
    ''' lClientCompanyID and lClientLocationID. The class copies no value between the two pairs.
    ''' </summary>
    <Column(Storage:="_lIRepoClientCompanyID", DbType:="Int")> _
    Public Property lIRepoClientCompanyID() As System.Nullable(Of Integer)
        Get
            Return Me._lIRepoClientCompanyID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lIRepoClientCompanyID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lIRepoClientCompanyID = value
                Me.SendPropertyChanged("lIRepoClientCompanyID")
            End If
        End Set
    End Property

    <Column(Storage:="_lIRepoClientLocationID", DbType:="Int")> _
    Public Property lIRepoClientLocationID() As System.Nullable(Of Integer)
        Get
            Return Me._lIRepoClientLocationID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lIRepoClientLocationID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lIRepoClientLocationID = value
                Me.SendPropertyChanged("lIRepoClientLocationID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This is the last mapped column. Any new column added here needs a field, a Column attribute
    ''' with Storage, and the same compare, changing, assign, changed sequence to stay visible to
    ''' change tracking.
    ''' </summary>
    <Column(Storage:="_bytLPRFlag", DbType:="TinyInt")> _
    Public Property bytLPRFlag() As System.Nullable(Of Byte)
        Get
            Return Me._bytLPRFlag
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (Me._bytLPRFlag.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._bytLPRFlag = value
                Me.SendPropertyChanged("bytLPRFlag")
            End If
        End Set
    End Property

#Region "INotifyPropertyChanging Members"

    ''' <summary>
    ''' A DataContext that tracks this object subscribes here. A PropertyChanging notification tells
    ''' it to keep a copy of the original values before the first modification.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

#End Region

#Region "INotifyPropertyChanged Members"

    ''' <summary>
    ''' PropertyChanged carries the name of the property that changed. Data binding and other
    ''' listeners use it to refresh only that value.
    ''' </summary>
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

#End Region

#Region "Change Notification"

    ''' <summary>
    ''' Every setter calls this before assigning. An override that stops raising PropertyChanging
    ''' would hide edits from LINQ to SQL's change tracking, and those changes would not be saved.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the hidden delegate field Visual Basic creates for the event.
        ' It is Nothing until a handler is added, so with no listeners the call does nothing.
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            ' Handlers run synchronously inside the setter. If one throws, the exception leaves
            ' the setter before the assignment, so the field keeps its old value.
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Called after the field is assigned. A handler that throws here still leaves the new value in
    ''' place, because the assignment has already happened.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            ' A new PropertyChangedEventArgs is created on each call because, unlike the changing
            ' event, this one carries the specific property name.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

#End Region

End Class
