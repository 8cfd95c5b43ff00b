' Maps one row of the dbo.tblAssignment table for LINQ to SQL, with one public property per column
' and a private field behind each. Every column attribute names a Storage field, so LINQ to SQL
' fills the fields directly when it reads a row, and loading raises no events. Code that later
' assigns a property goes through a setter that compares the new value with the stored one. Only
' on a difference does the setter raise PropertyChanging, store the value, then raise
' PropertyChanged. That order lets a DataContext's change tracker record the original value before
' it is replaced and later emit an UPDATE for the changed columns.
Imports System.Linq.Expressions
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping


''' <summary>
''' The Table attribute binds this class to dbo.tblAssignment, and the class name plays no part in
''' the mapping. LINQ to SQL reads only the attributes on the class and its members, so a property
''' without a Column attribute would be neither loaded nor saved.
''' </summary>
<Table(Name:="dbo.tblAssignment")> _
Public Class tblAssignment_All
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' One shared args object is reused for every PropertyChanging event of every instance, so no
    ''' allocation happens per write. It carries no property name, so a listener learns that some
    ''' column of the sender is about to change but not which one. The name arrives only with the
    ''' following PropertyChanged.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)


#Region "Private Variables"
    ''' <summary>
    ''' Backing field for the primary key. Every field here is written in two ways: directly by LINQ
    ''' to SQL through the Storage setting when a row is materialized, with no events, and through
    ''' the property setter, with events. Any code that assigns a field directly likewise bypasses
    ''' change tracking.
    ''' </summary>
    Private _sAssignmentID As String

    Private _lOCID As Integer

    ''' <summary>
    ''' Nullable fields stand for columns that allow NULL: Nothing is written as NULL, and a NULL
    ''' column is read back as Nothing. Each field of plain Integer, Date or Guid type maps to a NOT
    ''' NULL column and cannot hold Nothing.
    ''' </summary>
    Private _lORID As Nullable(Of Integer)

    Private _lOLID As Integer

    ''' <summary>
    ''' Filled by the database's IDENTITY on insert. A new instance holds 0 until the row is
    ''' inserted and LINQ to SQL reads the generated number back into this field.
    ''' </summary>
    Private _lAssignmentIdentity As Integer

    Private _szClientAccountNumber As String

    Private _szEncClientAccountNumber As String

    Private _lClientCompanyID As Integer

    Private _lClientLocationID As Integer

    Private _szLegalOwnerName As String

    Private _szLegalOwnerAccountNumber As String

    ''' <summary>
    ''' A new instance starts with the default Date value, which lies before the earliest value SQL
    ''' Server's datetime type accepts. This field and the status date must therefore be assigned
    ''' before the row is inserted, or the insert fails.
    ''' </summary>
    Private _dtAssignmentDate As Date

    Private _lAssignmentStatusID As Integer

    Private _dtAssignmentStatusDate As Date

    Private _lAssignmentTypeID As Integer

    ''' <summary>
    ''' Flag columns are TinyInt, which matches Byte's range of 0 to 255. Nothing in the type limits
    ''' a flag to two values, so any byte is stored as given.
    ''' </summary>
    Private _bytDispatchedFlag As Nullable(Of Byte)

    Private _dtDispatchedDate As Nullable(Of Date)

    Private _dtDataEntryStart As Nullable(Of Date)

    Private _dtDataEntryComplete As Nullable(Of Date)

    Private _bytPhotosRequiredFlag As Nullable(Of Byte)

    Private _bytAuthorityNotifiedFlag As Nullable(Of Byte)

    Private _lPaycardQuantity As Nullable(Of Integer)

    Private _lInvoiceQuantity As Nullable(Of Integer)

    Private _bytHotFlag As Nullable(Of Byte)

    Private _szSpecialInstructions As String

    Private _szLoanNumber As String

    Private _dtPastDueDate As Nullable(Of Date)

    Private _dtLastPaymentDate As Nullable(Of Date)

    Private _lDaysPastDue As Nullable(Of Integer)

    ''' <summary>
    ''' Money columns map to Decimal. SQL Server money keeps four decimal places, so a Decimal with
    ''' more digits after the point will not come back unchanged after a save and reload.
    ''' </summary>
    Private _cPayment As Nullable(Of Decimal)

    Private _cPastDueBalance As Nullable(Of Decimal)

    Private _cLoanBalance As Nullable(Of Decimal)

    Private _szAuthorizedBy As String

    Private _dtAuthorizedByDate As Nullable(Of Date)

    Private _szAcceptedBy As String

    Private _dtAcceptedDate As Nullable(Of Date)

    Private _dtAssignmentUpdateDate As Nullable(Of Date)

    Private _bytPositiveResolution As Nullable(Of Byte)

    Private _bytVoidFlag As Nullable(Of Byte)

    Private _bytDeleteFlag As Nullable(Of Byte)

    Private _bytAssignmentSharedFlag As Nullable(Of Byte)

    Private _bytTinyint1 As Nullable(Of Byte)

    Private _bytTinyint2 As Nullable(Of Byte)

    Private _lint1 As Nullable(Of Integer)

    Private _lint2 As Nullable(Of Integer)

    Private _szVarchar1 As String

    Private _szVarchar2 As String

    Private _dtDate1 As Nullable(Of Date)

    Private _dtDate2 As Nullable(Of Date)

    Private _dtLastSyncDate As Nullable(Of Date)

    Private _szInsertID As String

    Private _dtInsertDate As Nullable(Of Date)

    Private _szLastUpdateID As String

    Private _dtLastUpdateDate As Nullable(Of Date)

    ''' <summary>
    ''' SmallInt column held as Short, with a range of -32768 to 32767. It is not marked as a
    ''' version column, so LINQ to SQL treats it like any other column, and nothing in this class
    ''' changes it automatically.
    ''' </summary>
    Private _iConcurrencyID As Nullable(Of Short)

    ''' <summary>
    ''' Guid backing a NOT NULL UniqueIdentifier column. As a value type it can never be Nothing, so
    ''' an instance always supplies some value for this column.
    ''' </summary>
    Private _msrepl_tran_version As System.Guid

    Private _bytGatewayCalled As Nullable(Of Byte)

    Private _bytClientRequestUpdate As Nullable(Of Byte)

    Private _lPendingStatusChange As Nullable(Of Integer)

    Private _lGatewayType As Nullable(Of Integer)

    Private _lIRepoClientCompanyID As Nullable(Of Integer)

    Private _lIRepoClientLocationID As Nullable(Of Integer)

    Private _bytLPRFlag As Nullable(Of Byte)

#End Region

    ''' <summary>
    ''' LINQ to SQL needs a public parameterless constructor to create an instance for each row it
    ''' reads. This one leaves every field at its type's default.
    ''' </summary>
    Public Sub New()
        MyBase.New()

    End Sub

#Region "Columns"

    ''' <summary>
    ''' Primary key of the mapping; LINQ to SQL uses it to keep one object per row within a
    ''' DataContext and to locate the row for updates and deletes. The column is Char(36), which is
    ''' fixed width, so the database pads a shorter value with trailing spaces. A 10-character key
    ''' therefore comes back as 36 characters, and the ordinal comparison in the setter treats the
    ''' padded and unpadded strings as different.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAssignmentID", DbType:="Char(36) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)> _
    Public Property sAssignmentID() As String
        Get
            Return Me._sAssignmentID
        End Get
        Set(ByVal value As String)
            ' Shared String.Equals handles Nothing on either side: two Nothing values count as
            ' equal and raise nothing, while Nothing against "A1" counts as a change. The
            ' comparison is ordinal and case-sensitive, so replacing "a1" with "A1" raises both
            ' events.
            If (String.Equals(Me._sAssignmentID, value) = False) Then
                ' Raised before the field is written so that a listener, such as a DataContext
                ' tracking this object, can still see the old value. If this call came after the
                ' assignment, a tracker would capture the new value as the original and miss the
                ' change. If a handler throws here, the field stays unchanged.
                Me.SendPropertyChanging()
                Me._sAssignmentID = value
                ' The name passed must match the property name exactly, because listeners such as
                ' data bindings look the property up by this string. Renaming the property
                ' requires renaming this literal too. A handler that throws here leaves the new
                ' value already stored.
                Me.SendPropertyChanged("sAssignmentID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", DbType:="Int NOT NULL")> _
    Public Property lOCID() As Integer
        Get
            Return Me._lOCID
        End Get
        Set(ByVal value As Integer)
            ' With 7 stored, assigning 7 makes the comparison True, the outer test fails and
            ' nothing is raised. Assigning 8 raises PropertyChanging, stores 8, then raises
            ' PropertyChanged with "lOCID". Every value-type setter below follows this shape, so
            ' assigning an unchanged value never marks the row as modified.
            If ((Me._lOCID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._lOCID = value
                Me.SendPropertyChanged("lOCID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lORID", DbType:="Int")> _
    Public Property lORID() As Nullable(Of Integer)
        Get
            Return Me._lORID
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ' Nullable.Equals treats two empty values as equal, and an empty value against any
            ' number as different. Nothing then Nothing raises nothing, and Nothing then 3 raises
            ' both events. Going from 3 to Nothing also raises both, which is how code clears the
            ' column to NULL.
            If Me._lORID.Equals(value) = False Then
                Me.SendPropertyChanging()
                Me._lORID = value
                Me.SendPropertyChanged("lORID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOLID", DbType:="Int NOT NULL")> _
    Public Property lOLID() As Integer
        Get
            Return Me._lOLID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lOLID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._lOLID = value
                Me.SendPropertyChanged("lOLID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' IsDbGenerated makes the database supply this value on insert, and AutoSync.Always makes LINQ
    ''' to SQL read it back into the Storage field after both insert and update. A value assigned
    ''' through the setter before insert therefore does not reach the IDENTITY column. It is
    ''' replaced by the generated number once changes are submitted.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAssignmentIdentity", AutoSync:=AutoSync.Always, DbType:="Int NOT NULL IDENTITY", IsDbGenerated:=True)> _
    Public Property lAssignmentIdentity() As Integer
        Get
            Return Me._lAssignmentIdentity
        End Get
        Set(ByVal value As Integer)
            If ((Me._lAssignmentIdentity = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._lAssignmentIdentity = value
                Me.SendPropertyChanged("lAssignmentIdentity")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The setter does not check length, so the 50-character limit of VarChar(50) applies only when
    ''' the value reaches the database.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szClientAccountNumber", DbType:="VarChar(50)")> _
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
    ''' This column is wider, at 128 characters. Like every string setter here, this one stores the
    ''' value as given, and Nothing is written as NULL.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szEncClientAccountNumber", DbType:="VarChar(128)")> _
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

    ''' <summary>
    ''' NOT NULL Integer. A new instance holds 0 here and in lClientLocationID, and 0 is written
    ''' unless code assigns another value before insert.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lClientCompanyID", DbType:="Int NOT NULL")> _
    Public Property lClientCompanyID() As Integer
        Get
            Return Me._lClientCompanyID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lClientCompanyID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._lClientCompanyID = value
                Me.SendPropertyChanged("lClientCompanyID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lClientLocationID", DbType:="Int NOT NULL")> _
    Public Property lClientLocationID() As Integer
        Get
            Return Me._lClientLocationID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lClientLocationID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._lClientLocationID = value
                Me.SendPropertyChanged("lClientLocationID")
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
                Me.SendPropertyChanging()
                Me._szLegalOwnerName = value
                Me.SendPropertyChanged("szLegalOwnerName")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLegalOwnerAccountNumber", DbType:="VarChar(50)")> _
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtAssignmentDate", DbType:="DateTime NOT NULL")> _
    Public Property dtAssignmentDate() As Date
        Get
            Return Me._dtAssignmentDate
        End Get
        Set(ByVal value As Date)
            ' Date equality compares ticks only, so two values at the same instant count as equal
            ' even when their Kind differs, and assigning such a value raises nothing. SQL Server
            ' datetime stores time to roughly a three-hundredth of a second, so a value reloaded
            ' after saving may differ in its last ticks from the one assigned.
            If ((Me._dtAssignmentDate = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._dtAssignmentDate = value
                Me.SendPropertyChanged("dtAssignmentDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAssignmentStatusID", DbType:="Int NOT NULL")> _
    Public Property lAssignmentStatusID() As Integer
        Get
            Return Me._lAssignmentStatusID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lAssignmentStatusID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._lAssignmentStatusID = value
                Me.SendPropertyChanged("lAssignmentStatusID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtAssignmentStatusDate", DbType:="DateTime NOT NULL")> _
    Public Property dtAssignmentStatusDate() As Date
        Get
            Return Me._dtAssignmentStatusDate
        End Get
        Set(ByVal value As Date)
            If ((Me._dtAssignmentStatusDate = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._dtAssignmentStatusDate = value
                Me.SendPropertyChanged("dtAssignmentStatusDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAssignmentTypeID", DbType:="Int NOT NULL")> _
    Public Property lAssignmentTypeID() As Integer
        Get
            Return Me._lAssignmentTypeID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lAssignmentTypeID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._lAssignmentTypeID = value
                Me.SendPropertyChanged("lAssignmentTypeID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytDispatchedFlag", DbType:="TinyInt")> _
    Public Property bytDispatchedFlag() As Nullable(Of Byte)
        Get
            Return Me._bytDispatchedFlag
        End Get
        Set(ByVal value As Nullable(Of Byte))
            ' Uses the same Nullable comparison as lORID. Nothing against 0 counts as a change, so
            ' setting a NULL flag to 0 raises both events and marks the column modified.
            If Me._bytDispatchedFlag.Equals(value) = False Then
                Me.SendPropertyChanging()
                Me._bytDispatchedFlag = value
                Me.SendPropertyChanged("bytDispatchedFlag")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtDispatchedDate", DbType:="DateTime")> _
    Public Property dtDispatchedDate() As Nullable(Of Date)
        Get
            Return Me._dtDispatchedDate
        End Get
        Set(ByVal value As Nullable(Of Date))
            If Me._dtDispatchedDate.Equals(value) = False Then
                Me.SendPropertyChanging()
                Me._dtDispatchedDate = value
                Me.SendPropertyChanged("dtDispatchedDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtDataEntryStart", DbType:="DateTime")> _
    Public Property dtDataEntryStart() As Nullable(Of Date)
        Get
            Return Me._dtDataEntryStart
        End Get
        Set(ByVal value As Nullable(Of Date))
            If Me._dtDataEntryStart.Equals(value) = False Then
                Me.SendPropertyChanging()
                Me._dtDataEntryStart = value
                Me.SendPropertyChanged("dtDataEntryStart")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtDataEntryComplete", DbType:="DateTime")> _
    Public Property dtDataEntryComplete() As Nullable(Of Date)
        Get
            Return Me._dtDataEntryComplete
        End Get
        Set(ByVal value As Nullable(Of Date))
            If Me._dtDataEntryComplete.Equals(value) = False Then
                Me.SendPropertyChanging()
                Me._dtDataEntryComplete = value
                Me.SendPropertyChanged("dtDataEntryComplete")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytPhotosRequiredFlag", DbType:="TinyInt")> _
    Public Property bytPhotosRequiredFlag() As Nullable(Of Byte)
        Get
            Return Me._bytPhotosRequiredFlag
        End Get
        Set(ByVal value As Nullable(Of Byte))
            If Me._bytPhotosRequiredFlag.Equals(value) = False Then
                Me.SendPropertyChanging()
                Me._bytPhotosRequiredFlag = value
                Me.SendPropertyChanged("bytPhotosRequiredFlag")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytAuthorityNotifiedFlag", DbType:="TinyInt")> _
    Public Property bytAuthorityNotifiedFlag() As Nullable(Of Byte)
        Get
            Return Me._bytAuthorityNotifiedFlag
        End Get
        Set(ByVal value As Nullable(Of Byte))
            If Me._bytAuthorityNotifiedFlag.Equals(value) = False Then
                Me.SendPropertyChanging()
                Me._bytAuthorityNotifiedFlag = value
                Me.SendPropertyChanged("bytAuthorityNotifiedFlag")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Quantity columns are nullable Int, so Nothing, stored as NULL, and 0 are distinct values,
    ''' and changing one into the other raises both events.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lPaycardQuantity", DbType:="Int")> _
    Public Property lPaycardQuantity() As Nullable(Of Integer)
        Get
            Return Me._lPaycardQuantity
        End Get
        Set(ByVal value As Nullable(Of Integer))
            If Me._lPaycardQuantity.Equals(value) = False Then
                Me.SendPropertyChanging()
                Me._lPaycardQuantity = value
                Me.SendPropertyChanged("lPaycardQuantity")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lInvoiceQuantity", DbType:="Int")> _
    Public Property lInvoiceQuantity() As Nullable(Of Integer)
        Get
            Return Me._lInvoiceQuantity
        End Get
        Set(ByVal value As Nullable(Of Integer))
            If Me._lInvoiceQuantity.Equals(value) = False Then
                Me.SendPropertyChanging()
                Me._lInvoiceQuantity = value
                Me.SendPropertyChanged("lInvoiceQuantity")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytHotFlag", DbType:="TinyInt")> _
    Public Property bytHotFlag() As Nullable(Of Byte)
        Get
            Return Me._bytHotFlag
        End Get
        Set(ByVal value As Nullable(Of Byte))
            If Me._bytHotFlag.Equals(value) = False Then
                Me.SendPropertyChanging()
                Me._bytHotFlag = value
                Me.SendPropertyChanged("bytHotFlag")
            End If
        End Set
    End Property

    ''' <summary>
    ''' VarChar(1024) free-text column. The length limit is enforced only by the database, not by
    ''' this setter.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szSpecialInstructions", DbType:="VarChar(1024)")> _
    Public Property szSpecialInstructions() As String
        Get
            Return Me._szSpecialInstructions
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szSpecialInstructions, value) = False) Then
                Me.SendPropertyChanging()
                Me._szSpecialInstructions = value
                Me.SendPropertyChanged("szSpecialInstructions")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLoanNumber", DbType:="VarChar(50)")> _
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtPastDueDate", DbType:="DateTime")> _
    Public Property dtPastDueDate() As Nullable(Of Date)
        Get
            Return Me._dtPastDueDate
        End Get
        Set(ByVal value As Nullable(Of Date))
            If Me._dtPastDueDate.Equals(value) = False Then
                Me.SendPropertyChanging()
                Me._dtPastDueDate = value
                Me.SendPropertyChanged("dtPastDueDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastPaymentDate", DbType:="DateTime")> _
    Public Property dtLastPaymentDate() As Nullable(Of Date)
        Get
            Return Me._dtLastPaymentDate
        End Get
        Set(ByVal value As Nullable(Of Date))
            If Me._dtLastPaymentDate.Equals(value) = False Then
                Me.SendPropertyChanging()
                Me._dtLastPaymentDate = value
                Me.SendPropertyChanged("dtLastPaymentDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lDaysPastDue", DbType:="Int")> _
    Public Property lDaysPastDue() As Nullable(Of Integer)
        Get
            Return Me._lDaysPastDue
        End Get
        Set(ByVal value As Nullable(Of Integer))
            If Me._lDaysPastDue.Equals(value) = False Then
                Me.SendPropertyChanging()
                Me._lDaysPastDue = value
                Me.SendPropertyChanged("lDaysPastDue")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_cPayment", DbType:="Money")> _
    Public Property cPayment() As Nullable(Of Decimal)
        Get
            Return Me._cPayment
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            ' Decimal equality is by numeric value. With 125.5 stored, assigning 125.50 counts as
            ' unchanged and raises nothing, even though the two Decimals print differently.
            If Me._cPayment.Equals(value) = False Then
                Me.SendPropertyChanging()
                Me._cPayment = value
                Me.SendPropertyChanged("cPayment")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_cPastDueBalance", DbType:="Money")> _
    Public Property cPastDueBalance() As Nullable(Of Decimal)
        Get
            Return Me._cPastDueBalance
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If Me._cPastDueBalance.Equals(value) = False Then
                Me.SendPropertyChanging()
                Me._cPastDueBalance = value
                Me.SendPropertyChanged("cPastDueBalance")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_cLoanBalance", DbType:="Money")> _
    Public Property cLoanBalance() As Nullable(Of Decimal)
        Get
            Return Me._cLoanBalance
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If Me._cLoanBalance.Equals(value) = False Then
                Me.SendPropertyChanging()
                Me._cLoanBalance = value
                Me.SendPropertyChanged("cLoanBalance")
            End If
        End Set
    End Property

    ''' <summary>
    ''' No code in this class ties this column to dtAuthorizedByDate. Each property is set and
    ''' tracked on its own, so callers must keep the pair consistent.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szAuthorizedBy", DbType:="VarChar(50)")> _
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtAuthorizedByDate", DbType:="DateTime")> _
    Public Property dtAuthorizedByDate() As Nullable(Of Date)
        Get
            Return Me._dtAuthorizedByDate
        End Get
        Set(ByVal value As Nullable(Of Date))
            If Me._dtAuthorizedByDate.Equals(value) = False Then
                Me.SendPropertyChanging()
                Me._dtAuthorizedByDate = value
                Me.SendPropertyChanged("dtAuthorizedByDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szAcceptedBy", DbType:="VarChar(50)")> _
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtAcceptedDate", DbType:="DateTime")> _
    Public Property dtAcceptedDate() As Nullable(Of Date)
        Get
            Return Me._dtAcceptedDate
        End Get
        Set(ByVal value As Nullable(Of Date))
            If Me._dtAcceptedDate.Equals(value) = False Then
                Me.SendPropertyChanging()
                Me._dtAcceptedDate = value
                Me.SendPropertyChanged("dtAcceptedDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtAssignmentUpdateDate", DbType:="DateTime")> _
    Public Property dtAssignmentUpdateDate() As Nullable(Of Date)
        Get
            Return Me._dtAssignmentUpdateDate
        End Get
        Set(ByVal value As Nullable(Of Date))
            If Me._dtAssignmentUpdateDate.Equals(value) = False Then
                Me.SendPropertyChanging()
                Me._dtAssignmentUpdateDate = value
                Me.SendPropertyChanged("dtAssignmentUpdateDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytPositiveResolution", DbType:="TinyInt")> _
    Public Property bytPositiveResolution() As Nullable(Of Byte)
        Get
            Return Me._bytPositiveResolution
        End Get
        Set(ByVal value As Nullable(Of Byte))
            If Me._bytPositiveResolution.Equals(value) = False Then
                Me.SendPropertyChanging()
                Me._bytPositiveResolution = value
                Me.SendPropertyChanged("bytPositiveResolution")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytVoidFlag", DbType:="TinyInt")> _
    Public Property bytVoidFlag() As Nullable(Of Byte)
        Get
            Return Me._bytVoidFlag
        End Get
        Set(ByVal value As Nullable(Of Byte))
            If Me._bytVoidFlag.Equals(value) = False Then
                Me.SendPropertyChanging()
                Me._bytVoidFlag = value
                Me.SendPropertyChanged("bytVoidFlag")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytDeleteFlag", DbType:="TinyInt")> _
    Public Property bytDeleteFlag() As Nullable(Of Byte)
        Get
            Return Me._bytDeleteFlag
        End Get
        Set(ByVal value As Nullable(Of Byte))
            If Me._bytDeleteFlag.Equals(value) = False Then
                Me.SendPropertyChanging()
                Me._bytDeleteFlag = value
                Me.SendPropertyChanged("bytDeleteFlag")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytAssignmentSharedFlag", DbType:="TinyInt")> _
    Public Property bytAssignmentSharedFlag() As Nullable(Of Byte)
        Get
            Return Me._bytAssignmentSharedFlag
        End Get
        Set(ByVal value As Nullable(Of Byte))
            If Me._bytAssignmentSharedFlag.Equals(value) = False Then
                Me.SendPropertyChanging()
                Me._bytAssignmentSharedFlag = value
                Me.SendPropertyChanged("bytAssignmentSharedFlag")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The properties from bytTinyint1 through dtDate2 follow the same pattern as the named
    ''' columns. Their column types are TinyInt, Int, VarChar(1024) and DateTime, two of each.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytTinyint1", DbType:="TinyInt")> _
    Public Property bytTinyint1() As Nullable(Of Byte)
        Get
            Return Me._bytTinyint1
        End Get
        Set(ByVal value As Nullable(Of Byte))
            If Me._bytTinyint1.Equals(value) = False Then
                Me.SendPropertyChanging()
                Me._bytTinyint1 = value
                Me.SendPropertyChanged("bytTinyint1")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytTinyint2", DbType:="TinyInt")> _
    Public Property bytTinyint2() As Nullable(Of Byte)
        Get
            Return Me._bytTinyint2
        End Get
        Set(ByVal value As Nullable(Of Byte))
            If Me._bytTinyint2.Equals(value) = False Then
                Me.SendPropertyChanging()
                Me._bytTinyint2 = value
                Me.SendPropertyChanged("bytTinyint2")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lint1", DbType:="Int")> _
    Public Property lint1() As Nullable(Of Integer)
        Get
            Return Me._lint1
        End Get
        Set(ByVal value As Nullable(Of Integer))
            If Me._lint1.Equals(value) = False Then
                Me.SendPropertyChanging()
                Me._lint1 = value
                Me.SendPropertyChanged("lint1")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lint2", DbType:="Int")> _
    Public Property lint2() As Nullable(Of Integer)
        Get
            Return Me._lint2
        End Get
        Set(ByVal value As Nullable(Of Integer))
            If Me._lint2.Equals(value) = False Then
                Me.SendPropertyChanging()
                Me._lint2 = value
                Me.SendPropertyChanged("lint2")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szVarchar1", DbType:="VarChar(1024)")> _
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szVarchar2", DbType:="VarChar(1024)")> _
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtDate1", DbType:="DateTime")> _
    Public Property dtDate1() As Nullable(Of Date)
        Get
            Return Me._dtDate1
        End Get
        Set(ByVal value As Nullable(Of Date))
            If Me._dtDate1.Equals(value) = False Then
                Me.SendPropertyChanging()
                Me._dtDate1 = value
                Me.SendPropertyChanged("dtDate1")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtDate2", DbType:="DateTime")> _
    Public Property dtDate2() As Nullable(Of Date)
        Get
            Return Me._dtDate2
        End Get
        Set(ByVal value As Nullable(Of Date))
            If Me._dtDate2.Equals(value) = False Then
                Me.SendPropertyChanging()
                Me._dtDate2 = value
                Me.SendPropertyChanged("dtDate2")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable DateTime. Like every column in this class, it changes only when code assigns it,
    ''' since the class fills no column on its own.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastSyncDate", DbType:="DateTime")> _
    Public Property dtLastSyncDate() As Nullable(Of Date)
        Get
            Return Me._dtLastSyncDate
        End Get
        Set(ByVal value As Nullable(Of Date))
            If Me._dtLastSyncDate.Equals(value) = False Then
                Me.SendPropertyChanging()
                Me._dtLastSyncDate = value
                Me.SendPropertyChanged("dtLastSyncDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' szInsertID, dtInsertDate, szLastUpdateID and dtLastUpdateDate are ordinary mapped columns
    ''' here. The class fills none of them itself on insert or update, and their VarChar(30) limits
    ''' are checked only by the database.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInsertID", DbType:="VarChar(30)")> _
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtInsertDate", DbType:="DateTime")> _
    Public Property dtInsertDate() As Nullable(Of Date)
        Get
            Return Me._dtInsertDate
        End Get
        Set(ByVal value As Nullable(Of Date))
            If Me._dtInsertDate.Equals(value) = False Then
                Me.SendPropertyChanging()
                Me._dtInsertDate = value
                Me.SendPropertyChanged("dtInsertDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLastUpdateID", DbType:="VarChar(30)")> _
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastUpdateDate", DbType:="DateTime")> _
    Public Property dtLastUpdateDate() As Nullable(Of Date)
        Get
            Return Me._dtLastUpdateDate
        End Get
        Set(ByVal value As Nullable(Of Date))
            If Me._dtLastUpdateDate.Equals(value) = False Then
                Me.SendPropertyChanging()
                Me._dtLastUpdateDate = value
                Me.SendPropertyChanged("dtLastUpdateDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iConcurrencyID", DbType:="SmallInt")> _
    Public Property iConcurrencyID() As Nullable(Of Short)
        Get
            Return Me._iConcurrencyID
        End Get
        Set(ByVal value As Nullable(Of Short))
            ' Changing this value from 4 to 5 raises both events like any other column. No code
            ' here increments it, so any counting scheme lives outside this class.
            If Me._iConcurrencyID.Equals(value) = False Then
                Me.SendPropertyChanging()
                Me._iConcurrencyID = value
                Me.SendPropertyChanged("iConcurrencyID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' No IsDbGenerated setting appears here, so LINQ to SQL sends whatever Guid this object holds
    ''' on insert rather than reading a database value back.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_msrepl_tran_version", DbType:="UniqueIdentifier NOT NULL")> _
    Public Property msrepl_tran_version() As System.Guid
        Get
            Return Me._msrepl_tran_version
        End Get
        Set(ByVal value As System.Guid)
            ' Guid equality compares all 16 bytes, so only a different Guid raises the events.
            If ((Me._msrepl_tran_version = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._msrepl_tran_version = value
                Me.SendPropertyChanged("msrepl_tran_version")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytGatewayCalled", DbType:="TinyInt")> _
    Public Property bytGatewayCalled() As Nullable(Of Byte)
        Get
            Return Me._bytGatewayCalled
        End Get
        Set(ByVal value As Nullable(Of Byte))
            If Me._bytGatewayCalled.Equals(value) = False Then
                Me.SendPropertyChanging()
                Me._bytGatewayCalled = value
                Me.SendPropertyChanged("bytGatewayCalled")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytClientRequestUpdate", DbType:="TinyInt")> _
    Public Property bytClientRequestUpdate() As Nullable(Of Byte)
        Get
            Return Me._bytClientRequestUpdate
        End Get
        Set(ByVal value As Nullable(Of Byte))
            If Me._bytClientRequestUpdate.Equals(value) = False Then
                Me.SendPropertyChanging()
                Me._bytClientRequestUpdate = value
                Me.SendPropertyChanged("bytClientRequestUpdate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lPendingStatusChange", DbType:="Int")> _
    Public Property lPendingStatusChange() As Nullable(Of Integer)
        Get
            Return Me._lPendingStatusChange
        End Get
        Set(ByVal value As Nullable(Of Integer))
            If Me._lPendingStatusChange.Equals(value) = False Then
                Me.SendPropertyChanging()
                Me._lPendingStatusChange = value
                Me.SendPropertyChanged("lPendingStatusChange")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lGatewayType", DbType:="Int")> _
    Public Property lGatewayType() As Nullable(Of Integer)
        Get
            Return Me._lGatewayType
        End Get
        Set(ByVal value As Nullable(Of Integer))
            If Me._lGatewayType.Equals(value) = False Then
                Me.SendPropertyChanging()
                Me._lGatewayType = value
                Me.SendPropertyChanged("lGatewayType")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable Int, kept separate from the NOT NULL lClientCompanyID. No code here links the two
    ''' values.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lIRepoClientCompanyID", DbType:="Int")> _
    Public Property lIRepoClientCompanyID() As Nullable(Of Integer)
        Get
            Return Me._lIRepoClientCompanyID
        End Get
        Set(ByVal value As Nullable(Of Integer))
            If Me._lIRepoClientCompanyID.Equals(value) = False Then
                Me.SendPropertyChanging()
                Me._lIRepoClientCompanyID = value
                Me.SendPropertyChanged("lIRepoClientCompanyID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lIRepoClientLocationID", DbType:="Int")> _
    Public Property lIRepoClientLocationID() As Nullable(Of Integer)
        Get
            Return Me._lIRepoClientLocationID
        End Get
        Set(ByVal value As Nullable(Of Integer))
            If Me._lIRepoClientLocationID.Equals(value) = False Then
                Me.SendPropertyChanging()
                Me._lIRepoClientLocationID = value
                Me.SendPropertyChanged("lIRepoClientLocationID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Last column mapping. Adding a column means adding a field, a property whose ColumnAttribute
    ''' names that field as Storage, and a setter that keeps the changing, store, changed order.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytLPRFlag", DbType:="TinyInt")> _
    Public Property bytLPRFlag() As Nullable(Of Byte)
        Get
            Return Me._bytLPRFlag
        End Get
        Set(ByVal value As Nullable(Of Byte))
            If Me._bytLPRFlag.Equals(value) = False Then
                Me.SendPropertyChanging()
                Me._bytLPRFlag = value
                Me.SendPropertyChanged("bytLPRFlag")
            End If
        End Set
    End Property

#End Region

#Region "INotifyPropertyChanged"
    ''' <summary>
    ''' Declared with Implements so that the DataContext and other listeners reach it through
    ''' INotifyPropertyChanging. VB creates a hidden PropertyChangingEvent field holding the
    ''' attached handlers, which SendPropertyChanging reads.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    ''' <summary>
    ''' Implements INotifyPropertyChanged. Its handlers are held in the hidden PropertyChangedEvent
    ''' field that SendPropertyChanged checks.
    ''' </summary>
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Overridable so that a derived class can add work before every column change. An override
    ''' that does not call the base method stops the event, and with it change tracking for every
    ''' property.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        ' Handlers are checked first, so an instance no code has subscribed to does nothing extra
        ' on each write.
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            ' Handlers run synchronously on the thread that called the setter, before the field
            ' changes.
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Called by every setter after the field is written, with that property's name. An override
    ''' must keep raising the event for bindings and other listeners to see new values.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            ' A new args object is created on each call because it carries the property name,
            ' unlike the shared one used for PropertyChanging. Handlers run synchronously, after
            ' the field already holds the new value.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

#End Region

End Class
