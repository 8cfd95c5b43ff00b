' Maps one row of the dbo.tblInvoice table to an object for LINQ to SQL, with one property per
' column whose Column attribute names the private field that LINQ to SQL reads and writes
' directly. Every setter follows the same order. It compares the new value with the stored one,
' and only when they differ does it call SendPropertyChanging, assign the field, then call
' SendPropertyChanged with the property's own name. Raising PropertyChanging before the assignment
' lets a change tracker listening to it capture the row as it was, and bound listeners learn
' afterwards which column changed. Assigning a value equal to the current one does nothing and
' raises no event.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

''' <summary>
''' No member here sets IsVersion or UpdateCheck, so LINQ to SQL's default applies. When a changed
''' row is updated, each mapped column's original value takes part in the optimistic concurrency
''' check.
''' </summary>
<Table(Name:="dbo.tblInvoice")> _
Public Class tblInvoice_All
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' Shared by every instance and reused on every PropertyChanging raise, so no arguments object
    ''' is allocated per edit. Because of this, listeners cannot learn from these arguments which
    ''' property is about to change; only PropertyChanged carries a name.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = _
        New PropertyChangingEventArgs(String.Empty)

#Region "Table Column Definitions"
    ''' <summary>
    ''' Each field below is named by a Column attribute's Storage, so LINQ to SQL fills it directly
    ''' when it loads a row, bypassing the setter and raising neither event. Nullable value types
    ''' match columns that allow NULL, and plain Integer matches the two Int NOT NULL columns.
    ''' </summary>
    Private _sInvoiceID As String

    ''' <summary>
    ''' Plain Integer because the column is NOT NULL; a new object holds 0 here until a caller
    ''' assigns a value.
    ''' </summary>
    Private _lOCID As Integer

    Private _lORID As Integer?

    ''' <summary>
    ''' Same rule as _lOCID: NOT NULL, so not nullable, and 0 by default on a new object.
    ''' </summary>
    Private _lOLID As Integer

    Private _sAssignmentID As String

    Private _lInvoiceTag As Short?

    Private _szInvoiceNumber As String

    Private _szInvoiceClientCode As String

    Private _cInvoiceAmount As Decimal?

    Private _lInvoiceToClientCompanyID As Integer?

    Private _lInvoiceToClientLocationID As Integer?

    Private _lInvoiceFromCompanyID As Integer?

    Private _lInvoiceFromLocationID As Integer?

    Private _lInvoiceStatusID As Integer?

    Private _szInvoiceParagraph As String

    Private _bytSubmitted As Byte?

    Private _szSubmittedID As String

    Private _dtSubmittedDate As DateTime?

    Private _bytApproved As Byte?

    Private _szApprovedID As String

    Private _dtApprovedDate As DateTime?

    Private _dtMailedDate As DateTime?

    Private _dtFaxedDate As DateTime?

    Private _dtEmailedDate As DateTime?

    Private _dtEDTDate As DateTime?

    Private _dtPaymentReceivedDate As DateTime?

    Private _cPaymentAmount As Decimal?

    Private _szPaymentReceiptID As String

    Private _bytInvoiceWriteOff As Byte?

    Private _dtInvoiceWriteOff As DateTime?

    Private _szInvoiceWriteOffNotes As String

    Private _szInvoiceWriteOffInsertID As String

    Private _dtLastSyncDate As DateTime?

    Private _szInsertID As String

    Private _dtInsertDate As DateTime?

    Private _szLastUpdateID As String

    Private _dtLastUpdateDate As DateTime?

    Private _iConcurrencyID As Short?

    Private _liRepoStatusID As Integer?

    Private _sziRepoStatusNote As String

    Private _szClientApprovedID As String

    Private _dtClientApprovedDate As DateTime?

    Private _lClientAPUsersID As Integer?

    Private _szClientVendorNumber As String

    Private _szOtherReferenceNumber As String

    Private _szClientRemitNumber As String

    Private _lOutsourcerInvoiceStatusID As Integer?

    Private _dtOutsourcerInvoiceStatusDate As DateTime?

    Private _szOutsourcerInvoiceStatusUpdateID As String

    Private _sOutsourcerAssignmentUpdateID As String

#End Region

    ''' <summary>
    ''' Leaves every field at its type default: strings and nullables are Nothing, lOCID and lOLID
    ''' are 0. The NOT NULL columns, including the key, therefore have to be assigned before the
    ''' object is inserted.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' The only primary key member, so LINQ to SQL identifies the object by this value. LINQ to SQL
    ''' does not accept a change to the identity member of an entity it already tracks, so it is set
    ''' once, before the object is attached or inserted.
    ''' </summary>
    <Column(Storage:="_sInvoiceID", DbType:="Char(36) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)> _
    Public Property sInvoiceID() As String
        Get
            Return Me._sInvoiceID
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals compares ordinally and accepts Nothing on either side.
            ' Changing "abc" to "ABC" therefore raises both events, while assigning Nothing over
            ' Nothing raises none.
            If (String.Equals(Me._sInvoiceID, value) = False) Then
                Me.SendPropertyChanging()
                Me._sInvoiceID = value
                Me.SendPropertyChanged("sInvoiceID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Int NOT NULL maps to a non-nullable Integer, so a NULL can never be written to this column
    ''' from this property.
    ''' </summary>
    <Column(Storage:="_lOCID", DbType:="Int NOT NULL")> _
    Public Property lOCID() As Integer
        Get
            Return Me._lOCID
        End Get
        Set(ByVal value As Integer)
            ' A plain = is enough for a non-nullable Integer. On a new object, assigning 0 matches
            ' the default, so no event fires and the member is not marked as changed.
            If ((Me._lOCID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._lOCID = value
                Me.SendPropertyChanged("lOCID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable Integer, so Nothing here is written to the column as NULL.
    ''' </summary>
    <Column(Storage:="_lORID", DbType:="Int")> _
    Public Property lORID() As Integer?
        Get
            Return Me._lORID
        End Get
        Set(ByVal value As Integer?)
            ' Equals is used instead of = because with nullables = yields Nothing when either side
            ' is Nothing, and the If would then skip the assignment. For example, going from
            ' Nothing to 5 would be silently ignored. Equals treats Nothing and Nothing as equal,
            ' and Nothing and 5 as unequal.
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
            If ((Me._lOLID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._lOLID = value
                Me.SendPropertyChanged("lOLID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Fixed-length Char(36) NOT NULL, like the key. The setter does not check the length, so a
    ''' value of the wrong length is only caught by the database or stored padded.
    ''' </summary>
    <Column(Storage:="_sAssignmentID", DbType:="Char(36) NOT NULL", CanBeNull:=False)> _
    Public Property sAssignmentID() As String
        Get
            Return Me._sAssignmentID
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._sAssignmentID, value) = False) Then
                Me.SendPropertyChanging()
                Me._sAssignmentID = value
                Me.SendPropertyChanged("sAssignmentID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' SmallInt maps to Short?, so the value is limited to -32768 through 32767 before it ever
    ''' reaches the setter.
    ''' </summary>
    <Column(Storage:="_lInvoiceTag", DbType:="SmallInt")> _
    Public Property lInvoiceTag() As Short?
        Get
            Return Me._lInvoiceTag
        End Get
        Set(ByVal value As Short?)
            If (Me._lInvoiceTag.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lInvoiceTag = value
                Me.SendPropertyChanged("lInvoiceTag")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The column holds at most 50 characters. The setter checks only equality, not length, so a
    ''' longer string is accepted here and only fails when changes are submitted.
    ''' </summary>
    <Column(Storage:="_szInvoiceNumber", DbType:="VarChar(50)")> _
    Public Property szInvoiceNumber() As String
        Get
            Return Me._szInvoiceNumber
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szInvoiceNumber, value) = False) Then
                Me.SendPropertyChanging()
                Me._szInvoiceNumber = value
                Me.SendPropertyChanged("szInvoiceNumber")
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
                Me.SendPropertyChanging()
                Me._szInvoiceClientCode = value
                Me.SendPropertyChanged("szInvoiceClientCode")
            End If
        End Set
    End Property

    ''' <summary>
    ''' SQL Server money keeps four decimal places, so a value such as 12.34567 set here is stored
    ''' as 12.3457. The object keeps the unrounded value until it is reloaded.
    ''' </summary>
    <Column(Storage:="_cInvoiceAmount", DbType:="Money")> _
    Public Property cInvoiceAmount() As Decimal?
        Get
            Return Me._cInvoiceAmount
        End Get
        Set(ByVal value As Decimal?)
            ' Decimal equality compares numeric value, not scale, so changing 1.0 to 1.00 raises
            ' no event and leaves the member unchanged.
            If (Me._cInvoiceAmount.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._cInvoiceAmount = value
                Me.SendPropertyChanged("cInvoiceAmount")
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
                Me.SendPropertyChanging()
                Me._lInvoiceToClientCompanyID = value
                Me.SendPropertyChanged("lInvoiceToClientCompanyID")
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
                Me.SendPropertyChanging()
                Me._lInvoiceToClientLocationID = value
                Me.SendPropertyChanged("lInvoiceToClientLocationID")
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
                Me.SendPropertyChanging()
                Me._lInvoiceFromCompanyID = value
                Me.SendPropertyChanged("lInvoiceFromCompanyID")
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
                Me.SendPropertyChanging()
                Me._lInvoiceFromLocationID = value
                Me.SendPropertyChanged("lInvoiceFromLocationID")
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
                Me.SendPropertyChanging()
                Me._lInvoiceStatusID = value
                Me.SendPropertyChanged("lInvoiceStatusID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Wider than most text columns here at 1024 characters; like the others, the length is not
    ''' checked by the setter.
    ''' </summary>
    <Column(Storage:="_szInvoiceParagraph", DbType:="VarChar(1024)")> _
    Public Property szInvoiceParagraph() As String
        Get
            Return Me._szInvoiceParagraph
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szInvoiceParagraph, value) = False) Then
                Me.SendPropertyChanging()
                Me._szInvoiceParagraph = value
                Me.SendPropertyChanged("szInvoiceParagraph")
            End If
        End Set
    End Property

    ''' <summary>
    ''' TinyInt maps to Byte?, so only 0 through 255 or Nothing can be held. Out-of-range numbers
    ''' fail when they are converted to Byte, before this setter runs.
    ''' </summary>
    <Column(Storage:="_bytSubmitted", DbType:="TinyInt")> _
    Public Property bytSubmitted() As Byte?
        Get
            Return Me._bytSubmitted
        End Get
        Set(ByVal value As Byte?)
            If (Me._bytSubmitted.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._bytSubmitted = value
                Me.SendPropertyChanged("bytSubmitted")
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
                Me.SendPropertyChanging()
                Me._szSubmittedID = value
                Me.SendPropertyChanged("szSubmittedID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' SQL Server datetime starts at the year 1753 and keeps about a three-hundredth of a second.
    ''' DateTime.MinValue cannot be stored, and a value read back may differ in its milliseconds
    ''' from the one set.
    ''' </summary>
    <Column(Storage:="_dtSubmittedDate", DbType:="DateTime")> _
    Public Property dtSubmittedDate() As DateTime?
        Get
            Return Me._dtSubmittedDate
        End Get
        Set(ByVal value As DateTime?)
            ' DateTime equality compares ticks only and ignores Kind, so replacing a local time
            ' with a UTC time of the same ticks raises no event.
            If (Me._dtSubmittedDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtSubmittedDate = value
                Me.SendPropertyChanged("dtSubmittedDate")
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
                Me.SendPropertyChanging()
                Me._bytApproved = value
                Me.SendPropertyChanged("bytApproved")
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
                Me.SendPropertyChanging()
                Me._szApprovedID = value
                Me.SendPropertyChanged("szApprovedID")
            End If
        End Set
    End Property

    <Column(Storage:="_dtApprovedDate", DbType:="DateTime")> _
    Public Property dtApprovedDate() As DateTime?
        Get
            Return Me._dtApprovedDate
        End Get
        Set(ByVal value As DateTime?)
            If (Me._dtApprovedDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtApprovedDate = value
                Me.SendPropertyChanged("dtApprovedDate")
            End If
        End Set
    End Property

    <Column(Storage:="_dtMailedDate", DbType:="DateTime")> _
    Public Property dtMailedDate() As DateTime?
        Get
            Return Me._dtMailedDate
        End Get
        Set(ByVal value As DateTime?)
            If (Me._dtMailedDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtMailedDate = value
                Me.SendPropertyChanged("dtMailedDate")
            End If
        End Set
    End Property

    <Column(Storage:="_dtFaxedDate", DbType:="DateTime")> _
    Public Property dtFaxedDate() As DateTime?
        Get
            Return Me._dtFaxedDate
        End Get
        Set(ByVal value As DateTime?)
            If (Me._dtFaxedDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtFaxedDate = value
                Me.SendPropertyChanged("dtFaxedDate")
            End If
        End Set
    End Property

    <Column(Storage:="_dtEmailedDate", DbType:="DateTime")> _
    Public Property dtEmailedDate() As DateTime?
        Get
            Return Me._dtEmailedDate
        End Get
        Set(ByVal value As DateTime?)
            If (Me._dtEmailedDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtEmailedDate = value
                Me.SendPropertyChanged("dtEmailedDate")
            End If
        End Set
    End Property

    <Column(Storage:="_dtEDTDate", DbType:="DateTime")> _
    Public Property dtEDTDate() As DateTime?
        Get
            Return Me._dtEDTDate
        End Get
        Set(ByVal value As DateTime?)
            If (Me._dtEDTDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtEDTDate = value
                Me.SendPropertyChanged("dtEDTDate")
            End If
        End Set
    End Property

    <Column(Storage:="_dtPaymentReceivedDate", DbType:="DateTime")> _
    Public Property dtPaymentReceivedDate() As DateTime?
        Get
            Return Me._dtPaymentReceivedDate
        End Get
        Set(ByVal value As DateTime?)
            If (Me._dtPaymentReceivedDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtPaymentReceivedDate = value
                Me.SendPropertyChanged("dtPaymentReceivedDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' A separate Money column from cInvoiceAmount. Nothing in this class relates the two amounts,
    ''' and the same four-decimal rounding applies.
    ''' </summary>
    <Column(Storage:="_cPaymentAmount", DbType:="Money")> _
    Public Property cPaymentAmount() As Decimal?
        Get
            Return Me._cPaymentAmount
        End Get
        Set(ByVal value As Decimal?)
            If (Me._cPaymentAmount.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._cPaymentAmount = value
                Me.SendPropertyChanged("cPaymentAmount")
            End If
        End Set
    End Property

    <Column(Storage:="_szPaymentReceiptID", DbType:="VarChar(50)")> _
    Public Property szPaymentReceiptID() As String
        Get
            Return Me._szPaymentReceiptID
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szPaymentReceiptID, value) = False) Then
                Me.SendPropertyChanging()
                Me._szPaymentReceiptID = value
                Me.SendPropertyChanged("szPaymentReceiptID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Each setter is independent: setting this does not touch dtInvoiceWriteOff,
    ''' szInvoiceWriteOffNotes or szInvoiceWriteOffInsertID, so a caller that wants them to agree
    ''' assigns each one.
    ''' </summary>
    <Column(Storage:="_bytInvoiceWriteOff", DbType:="TinyInt")> _
    Public Property bytInvoiceWriteOff() As Byte?
        Get
            Return Me._bytInvoiceWriteOff
        End Get
        Set(ByVal value As Byte?)
            If (Me._bytInvoiceWriteOff.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._bytInvoiceWriteOff = value
                Me.SendPropertyChanged("bytInvoiceWriteOff")
            End If
        End Set
    End Property

    <Column(Storage:="_dtInvoiceWriteOff", DbType:="DateTime")> _
    Public Property dtInvoiceWriteOff() As DateTime?
        Get
            Return Me._dtInvoiceWriteOff
        End Get
        Set(ByVal value As DateTime?)
            If (Me._dtInvoiceWriteOff.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtInvoiceWriteOff = value
                Me.SendPropertyChanged("dtInvoiceWriteOff")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The widest text column in the table at 2048 characters; the setter applies no length limit
    ''' of its own.
    ''' </summary>
    <Column(Storage:="_szInvoiceWriteOffNotes", DbType:="VarChar(2048)")> _
    Public Property szInvoiceWriteOffNotes() As String
        Get
            Return Me._szInvoiceWriteOffNotes
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szInvoiceWriteOffNotes, value) = False) Then
                Me.SendPropertyChanging()
                Me._szInvoiceWriteOffNotes = value
                Me.SendPropertyChanged("szInvoiceWriteOffNotes")
            End If
        End Set
    End Property

    <Column(Storage:="_szInvoiceWriteOffInsertID", DbType:="VarChar(50)")> _
    Public Property szInvoiceWriteOffInsertID() As String
        Get
            Return Me._szInvoiceWriteOffInsertID
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szInvoiceWriteOffInsertID, value) = False) Then
                Me.SendPropertyChanging()
                Me._szInvoiceWriteOffInsertID = value
                Me.SendPropertyChanged("szInvoiceWriteOffInsertID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Stored like every other date column. No code here assigns it automatically, so it changes
    ''' only when a caller sets it.
    ''' </summary>
    <Column(Storage:="_dtLastSyncDate", DbType:="DateTime")> _
    Public Property dtLastSyncDate() As DateTime?
        Get
            Return Me._dtLastSyncDate
        End Get
        Set(ByVal value As DateTime?)
            If (Me._dtLastSyncDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtLastSyncDate = value
                Me.SendPropertyChanged("dtLastSyncDate")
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
                Me.SendPropertyChanging()
                Me._szInsertID = value
                Me.SendPropertyChanged("szInsertID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Not filled in by this class on insert; it stays Nothing unless a caller sets it or the row
    ''' is loaded with a value.
    ''' </summary>
    <Column(Storage:="_dtInsertDate", DbType:="DateTime")> _
    Public Property dtInsertDate() As DateTime?
        Get
            Return Me._dtInsertDate
        End Get
        Set(ByVal value As DateTime?)
            If (Me._dtInsertDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtInsertDate = value
                Me.SendPropertyChanged("dtInsertDate")
            End If
        End Set
    End Property

    <Column(Storage:="_szLastUpdateID", DbType:="VarChar(50)")> _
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

    ''' <summary>
    ''' Like dtInsertDate, not stamped automatically by the setters of other properties; callers set
    ''' it themselves.
    ''' </summary>
    <Column(Storage:="_dtLastUpdateDate", DbType:="DateTime")> _
    Public Property dtLastUpdateDate() As DateTime?
        Get
            Return Me._dtLastUpdateDate
        End Get
        Set(ByVal value As DateTime?)
            If (Me._dtLastUpdateDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtLastUpdateDate = value
                Me.SendPropertyChanged("dtLastUpdateDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Despite its name, it is mapped as an ordinary nullable SmallInt with no IsVersion flag. LINQ
    ''' to SQL neither increments it nor treats it specially, and its value changes only through
    ''' this setter or a reload.
    ''' </summary>
    <Column(Storage:="_iConcurrencyID", DbType:="SmallInt")> _
    Public Property iConcurrencyID() As Short?
        Get
            Return Me._iConcurrencyID
        End Get
        Set(ByVal value As Short?)
            If (Me._iConcurrencyID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._iConcurrencyID = value
                Me.SendPropertyChanged("iConcurrencyID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable Int like the other ID columns; the setter uses the same Nothing-aware Equals
    ''' comparison.
    ''' </summary>
    <Column(Storage:="_liRepoStatusID", DbType:="Int")> _
    Public Property liRepoStatusID() As Integer?
        Get
            Return Me._liRepoStatusID
        End Get
        Set(ByVal value As Integer?)
            If (Me._liRepoStatusID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._liRepoStatusID = value
                Me.SendPropertyChanged("liRepoStatusID")
            End If
        End Set
    End Property

    <Column(Storage:="_sziRepoStatusNote", DbType:="VarChar(1024)")> _
    Public Property sziRepoStatusNote() As String
        Get
            Return Me._sziRepoStatusNote
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._sziRepoStatusNote, value) = False) Then
                Me.SendPropertyChanging()
                Me._sziRepoStatusNote = value
                Me.SendPropertyChanged("sziRepoStatusNote")
            End If
        End Set
    End Property

    <Column(Storage:="_szClientApprovedID", DbType:="VarChar(50)")> _
    Public Property szClientApprovedID() As String
        Get
            Return Me._szClientApprovedID
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szClientApprovedID, value) = False) Then
                Me.SendPropertyChanging()
                Me._szClientApprovedID = value
                Me.SendPropertyChanged("szClientApprovedID")
            End If
        End Set
    End Property

    <Column(Storage:="_dtClientApprovedDate", DbType:="DateTime")> _
    Public Property dtClientApprovedDate() As DateTime?
        Get
            Return Me._dtClientApprovedDate
        End Get
        Set(ByVal value As DateTime?)
            If (Me._dtClientApprovedDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtClientApprovedDate = value
                Me.SendPropertyChanged("dtClientApprovedDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable Int; Nothing writes NULL, and going between Nothing and a number always raises both
    ''' events.
    ''' </summary>
    <Column(Storage:="_lClientAPUsersID", DbType:="Int")> _
    Public Property lClientAPUsersID() As Integer?
        Get
            Return Me._lClientAPUsersID
        End Get
        Set(ByVal value As Integer?)
            If (Me._lClientAPUsersID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lClientAPUsersID = value
                Me.SendPropertyChanged("lClientAPUsersID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Allows up to 70 characters, unlike the 50-character reference columns around it; the setter
    ''' does not enforce either limit.
    ''' </summary>
    <Column(Storage:="_szClientVendorNumber", DbType:="VarChar(70)")> _
    Public Property szClientVendorNumber() As String
        Get
            Return Me._szClientVendorNumber
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szClientVendorNumber, value) = False) Then
                Me.SendPropertyChanging()
                Me._szClientVendorNumber = value
                Me.SendPropertyChanged("szClientVendorNumber")
            End If
        End Set
    End Property

    <Column(Storage:="_szOtherReferenceNumber", DbType:="VarChar(50)")> _
    Public Property szOtherReferenceNumber() As String
        Get
            Return Me._szOtherReferenceNumber
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szOtherReferenceNumber, value) = False) Then
                Me.SendPropertyChanging()
                Me._szOtherReferenceNumber = value
                Me.SendPropertyChanged("szOtherReferenceNumber")
            End If
        End Set
    End Property

    <Column(Storage:="_szClientRemitNumber", DbType:="VarChar(50)")> _
    Public Property szClientRemitNumber() As String
        Get
            Return Me._szClientRemitNumber
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szClientRemitNumber, value) = False) Then
                Me.SendPropertyChanging()
                Me._szClientRemitNumber = value
                Me.SendPropertyChanged("szClientRemitNumber")
            End If
        End Set
    End Property

    <Column(Storage:="_lOutsourcerInvoiceStatusID", DbType:="Int")> _
    Public Property lOutsourcerInvoiceStatusID() As Integer?
        Get
            Return Me._lOutsourcerInvoiceStatusID
        End Get
        Set(ByVal value As Integer?)
            If (Me._lOutsourcerInvoiceStatusID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lOutsourcerInvoiceStatusID = value
                Me.SendPropertyChanged("lOutsourcerInvoiceStatusID")
            End If
        End Set
    End Property

    <Column(Storage:="_dtOutsourcerInvoiceStatusDate", DbType:="DateTime")> _
    Public Property dtOutsourcerInvoiceStatusDate() As DateTime?
        Get
            Return Me._dtOutsourcerInvoiceStatusDate
        End Get
        Set(ByVal value As DateTime?)
            If (Me._dtOutsourcerInvoiceStatusDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtOutsourcerInvoiceStatusDate = value
                Me.SendPropertyChanged("dtOutsourcerInvoiceStatusDate")
            End If
        End Set
    End Property

    <Column(Storage:="_szOutsourcerInvoiceStatusUpdateID", DbType:="VarChar(50)")> _
    Public Property szOutsourcerInvoiceStatusUpdateID() As String
        Get
            Return Me._szOutsourcerInvoiceStatusUpdateID
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szOutsourcerInvoiceStatusUpdateID, value) = False) Then
                Me.SendPropertyChanging()
                Me._szOutsourcerInvoiceStatusUpdateID = value
                Me.SendPropertyChanged("szOutsourcerInvoiceStatusUpdateID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Unlike sInvoiceID and sAssignmentID, this Char(36) column allows NULL and has no
    ''' CanBeNull:=False, so Nothing is a valid value here.
    ''' </summary>
    <Column(Storage:="_sOutsourcerAssignmentUpdateID", DbType:="Char(36)")> _
    Public Property sOutsourcerAssignmentUpdateID() As String
        Get
            Return Me._sOutsourcerAssignmentUpdateID
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._sOutsourcerAssignmentUpdateID, value) = False) Then
                Me.SendPropertyChanging()
                Me._sOutsourcerAssignmentUpdateID = value
                Me.SendPropertyChanged("sOutsourcerAssignmentUpdateID")
            End If
        End Set
    End Property

#Region "Change-Logging"
    ''' <summary>
    ''' Raised before a column's field is overwritten, always with the shared
    ''' emptyChangingEventArgs. LINQ to SQL's change tracking subscribes to it to keep the original
    ''' values of a tracked row.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    ''' <summary>
    ''' Raised after the field has been assigned, carrying the property name, so data-bound
    ''' listeners can refresh the one column that changed.
    ''' </summary>
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Overridable so a derived class can add behaviour. Every setter calls it before assigning,
    ''' and an override that skips the raise keeps change tracking from seeing the original value.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the delegate field VB declares for the PropertyChanging event;
        ' it is Nothing while no handler is attached.
        If ((Me.PropertyChangingEvent Is Nothing) _
                    = False) Then
            ' Passes the shared instance rather than a new one, so raising costs no allocation.
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Receives the property name as a string literal from each setter. Renaming a property without
    ''' updating its literal makes listeners hear a name that no longer exists.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        ' PropertyChangedEvent is the event's delegate field and is Nothing until a handler is
        ' attached, so nothing is raised when no one is listening.
        If ((Me.PropertyChangedEvent Is Nothing) _
                    = False) Then
            ' A new arguments object is built on each call because, unlike PropertyChanging, it
            ' carries the specific property name.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
#End Region

End Class
