' Maps the database views dbo.viewInvoice and dbo.viewInvoiceItems onto plain row classes for
' reading through LINQ to SQL, with viewInvoiceItem_DCDataContext as the entry point for item
' rows. When a query on a context is enumerated, its AttributeMappingSource reads the Table and
' Column attributes, and each value read is written straight into the private field named by
' Storage, bypassing the property setters. The properties are guarded getters and setters over
' those fields, and each property's nullability matches its column's NOT NULL flag.
' viewInvoice_All is reached through a GetTable(Of viewInvoice_All) call on a DataContext, since
' neither table property here returns it.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

''' <summary>
''' No member is marked IsPrimaryKey, so LINQ to SQL treats rows of this type as read-only: they are
''' not identity-tracked, and SubmitChanges cannot insert, update or delete them. Setting a property
''' changes only the object in memory.
''' </summary>
<Table(Name:="dbo.viewInvoice")> _
Public Class viewInvoice_All


    ''' <summary>
    ''' Char(36) is fixed width, so SQL Server pads shorter stored text with trailing spaces, and
    ''' those spaces arrive in this field; compare with Trim or with values of the same width.
    ''' </summary>
    Private _sInvoiceID As String

    ''' <summary>
    ''' Integer rather than Nullable, to match Int NOT NULL. If the view returned NULL here,
    ''' materializing the row would throw, because Integer has no value for NULL; change this to
    ''' Nullable(Of Integer) together with the column if the view changes.
    ''' </summary>
    Private _lOCID As Integer

    Private _lOLID As Integer

    Private _sAssignmentID As String

    ''' <summary>
    ''' Nullable because the column is plain Int: a NULL in the view arrives as a value with
    ''' HasValue False, not as 0, so 0 and an absent value stay distinguishable.
    ''' </summary>
    Private _lAssignmentIdentity As System.Nullable(Of Integer)

    Private _szInvoiceNumber As String

    Private _szInsertID As String

    Private _dtInsertDate As System.Nullable(Of Date)

    ''' <summary>
    ''' Money maps to Decimal, which keeps cents exact. A NULL amount stays Nothing, and in VB
    ''' adding Nothing to a running total yields Nothing, so check HasValue or use GetValueOrDefault
    ''' before summing.
    ''' </summary>
    Private _cInvoiceAmount As System.Nullable(Of Decimal)

    Private _szSubmittedID As String

    Private _szFullName_Submitted As String

    Private _dtSubmittedDate As System.Nullable(Of Date)

    Private _szApprovedID As String

    Private _szFullName_Approved As String

    Private _dtApprovedDate As System.Nullable(Of Date)

    Private _ClientCompanyName As String

    Private _szInvoiceParagraph As String

    Private _liRepoStatusID As System.Nullable(Of Integer)

    Private _sziRepoStatusNote As String

    Private _lInvoiceStatusID As System.Nullable(Of Integer)

    Private _lInvoiceToClientCompanyID As System.Nullable(Of Integer)

    Private _sziRepoStatusName As String

    Private _szInvoiceStatusName As String

    ''' <summary>
    ''' SmallInt maps to Short, range -32768 to 32767. The column has no IsVersion setting, so LINQ
    ''' to SQL treats it as an ordinary column and not as a row version.
    ''' </summary>
    Private _iConcurrencyID As System.Nullable(Of Short)

    Private _lInvoiceFromLocationID As System.Nullable(Of Integer)

    ''' <summary>
    ''' Leaves every field at its default: Nothing for strings and Nullable fields, and 0 for the
    ''' non-nullable Integer fields. Rows read by a query are filled in afterwards through the
    ''' Storage fields.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    <Column(Storage:="_sInvoiceID", DbType:="Char(36) NOT NULL", CanBeNull:=False)> _
    Public Property sInvoiceID() As String
        Get
            Return Me._sInvoiceID
        End Get
        Set(ByVal value As String)
            ' The Shared String.Equals accepts Nothing on either side. Nothing against Nothing is
            ' True, so nothing is assigned; Nothing against "A" is False, so "A" is stored. It
            ' compares ordinally, so "abc" replaces "ABC".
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
            ' Plain value comparison with =, so setting the same number again leaves the field
            ' untouched. An object made with New and never filled from a row reads 0 here.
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

    <Column(Storage:="_lAssignmentIdentity", DbType:="Int")> _
    Public Property lAssignmentIdentity() As System.Nullable(Of Integer)
        Get
            Return Me._lAssignmentIdentity
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            ' Nullable(Of Integer).Equals is True when both sides lack a value or both hold the
            ' same number. Nothing to Nothing changes nothing, Nothing to 5 stores 5, and 5 to
            ' Nothing clears the field.
            If (Me._lAssignmentIdentity.Equals(value) = False) Then
                Me._lAssignmentIdentity = value
            End If
        End Set
    End Property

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
    Public Property dtInsertDate() As System.Nullable(Of Date)
        Get
            Return Me._dtInsertDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            ' Nullable(Of Date).Equals compares ticks and ignores DateTimeKind. The same ticks
            ' marked Local and marked Utc count as equal, so the stored value keeps its own Kind,
            ' while values one tick apart count as different.
            If (Me._dtInsertDate.Equals(value) = False) Then
                Me._dtInsertDate = value
            End If
        End Set
    End Property

    <Column(Storage:="_cInvoiceAmount", DbType:="Money")> _
    Public Property cInvoiceAmount() As System.Nullable(Of Decimal)
        Get
            Return Me._cInvoiceAmount
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            ' Decimal equality ignores scale. With 10.5 stored, setting 10.50 finds the two equal
            ' and keeps 10.5, so the digits after the point in the stored value can differ from
            ' what was last assigned.
            If (Me._cInvoiceAmount.Equals(value) = False) Then
                Me._cInvoiceAmount = value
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

    ''' <summary>
    ''' The setter does not check the VarChar(100) length, so a longer name is held in memory
    ''' without error.
    ''' </summary>
    <Column(Storage:="_szFullName_Submitted", DbType:="VarChar(100)")> _
    Public Property szFullName_Submitted() As String
        Get
            Return Me._szFullName_Submitted
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szFullName_Submitted, value) = False) Then
                Me._szFullName_Submitted = value
            End If
        End Set
    End Property

    <Column(Storage:="_dtSubmittedDate", DbType:="DateTime")> _
    Public Property dtSubmittedDate() As System.Nullable(Of Date)
        Get
            Return Me._dtSubmittedDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._dtSubmittedDate.Equals(value) = False) Then
                Me._dtSubmittedDate = value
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

    <Column(Storage:="_szFullName_Approved", DbType:="VarChar(100)")> _
    Public Property szFullName_Approved() As String
        Get
            Return Me._szFullName_Approved
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szFullName_Approved, value) = False) Then
                Me._szFullName_Approved = value
            End If
        End Set
    End Property

    <Column(Storage:="_dtApprovedDate", DbType:="DateTime")> _
    Public Property dtApprovedDate() As System.Nullable(Of Date)
        Get
            Return Me._dtApprovedDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._dtApprovedDate.Equals(value) = False) Then
                Me._dtApprovedDate = value
            End If
        End Set
    End Property

    <Column(Storage:="_ClientCompanyName", DbType:="VarChar(70)")> _
    Public Property ClientCompanyName() As String
        Get
            Return Me._ClientCompanyName
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._ClientCompanyName, value) = False) Then
                Me._ClientCompanyName = value
            End If
        End Set
    End Property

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

    ''' <summary>
    ''' Nullable Int like the other status and company IDs here. The matching text arrives
    ''' separately in sziRepoStatusName, and setting one property does not change the other.
    ''' </summary>
    <Column(Storage:="_liRepoStatusID", DbType:="Int")> _
    Public Property liRepoStatusID() As System.Nullable(Of Integer)
        Get
            Return Me._liRepoStatusID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._liRepoStatusID.Equals(value) = False) Then
                Me._liRepoStatusID = value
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
                Me._sziRepoStatusNote = value
            End If
        End Set
    End Property

    <Column(Storage:="_lInvoiceStatusID", DbType:="Int")> _
    Public Property lInvoiceStatusID() As System.Nullable(Of Integer)
        Get
            Return Me._lInvoiceStatusID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lInvoiceStatusID.Equals(value) = False) Then
                Me._lInvoiceStatusID = value
            End If
        End Set
    End Property

    <Column(Storage:="_lInvoiceToClientCompanyID", DbType:="Int")> _
    Public Property lInvoiceToClientCompanyID() As System.Nullable(Of Integer)
        Get
            Return Me._lInvoiceToClientCompanyID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lInvoiceToClientCompanyID.Equals(value) = False) Then
                Me._lInvoiceToClientCompanyID = value
            End If
        End Set
    End Property

    <Column(Storage:="_sziRepoStatusName", DbType:="VarChar(50)")> _
    Public Property sziRepoStatusName() As String
        Get
            Return Me._sziRepoStatusName
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._sziRepoStatusName, value) = False) Then
                Me._sziRepoStatusName = value
            End If
        End Set
    End Property

    <Column(Storage:="_szInvoiceStatusName", DbType:="VarChar(50)")> _
    Public Property szInvoiceStatusName() As String
        Get
            Return Me._szInvoiceStatusName
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szInvoiceStatusName, value) = False) Then
                Me._szInvoiceStatusName = value
            End If
        End Set
    End Property

    <Column(Storage:="_iConcurrencyID", DbType:="SmallInt")> _
    Public Property iConcurrencyID() As System.Nullable(Of Short)
        Get
            Return Me._iConcurrencyID
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            ' Compared with Nullable(Of Short).Equals, so Nothing and 0 count as different:
            ' clearing a stored 0 to Nothing does assign.
            If (Me._iConcurrencyID.Equals(value) = False) Then
                Me._iConcurrencyID = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same column name and type as lInvoiceFromLocationID on viewInvoiceItem_All below, so values
    ''' from the two types can be compared directly as Nullable(Of Integer).
    ''' </summary>
    <Column(Storage:="_lInvoiceFromLocationID", DbType:="Int")> _
    Public Property lInvoiceFromLocationID() As System.Nullable(Of Integer)
        Get
            Return Me._lInvoiceFromLocationID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lInvoiceFromLocationID.Equals(value) = False) Then
                Me._lInvoiceFromLocationID = value
            End If
        End Set
    End Property
End Class

''' <summary>
''' Context class for dbo.viewInvoiceItems rows. Its Shared mappingSource belongs to this class
''' alone, separate from the one in viewInvoiceItemsCC_DCDataContext. The Database attribute gives
''' the database name that DataContext uses when the connection string names none.
''' </summary>
<Database(Name:="BrivaNo_Test")> _
Public Class viewInvoiceItem_DCDataContext
    Inherits System.Data.Linq.DataContext

    ''' <summary>
    ''' Created once when the class is first used and handed to every instance built by the first
    ''' three constructors, so the model read from the attributes is reused rather than rebuilt for
    ''' each new context.
    ''' </summary>
    Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New AttributeMappingSource

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Sub New()
        ' Uses the BrivaNoConnectionString application setting. The other overloads point the
        ' same mappings at a connection the caller supplies.
        MyBase.New(My.MySettings.Default.BrivaNoConnectionString, mappingSource)
    End Sub

    ''' <summary>
    ''' DataContext accepts either a full connection string or a path to a database file here; both
    ''' forms use the Shared attribute mapping.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Sub New(ByVal connection As String)
        MyBase.New(connection, mappingSource)
    End Sub

    ''' <summary>
    ''' Shares a connection the caller owns. If the connection is closed, the context opens it for
    ''' each query and closes it again; if it was passed in open, the context leaves it open.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Sub New(ByVal connection As System.Data.IDbConnection)
        MyBase.New(connection, mappingSource)
    End Sub

    ''' <summary>
    ''' Here the parameter hides the Shared field of the same name, so the caller's mapping source
    ''' is used, and the attributes on the row classes count only if that source reads them.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Sub New(ByVal connection As String, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub

    ''' <summary>
    ''' Gives the context's Table for this row type. Operators applied to it are turned into SQL
    ''' against dbo.viewInvoiceItems and run when the result is enumerated, so Where(Function(r)
    ''' r.sInvoiceID = id) fetches only the rows for that invoice ID.
    ''' </summary>
    Public ReadOnly Property viewInvoiceItem_Alls() As System.Data.Linq.Table(Of viewInvoiceItem_All)
        Get
            Return Me.GetTable(Of viewInvoiceItem_All)()
        End Get
    End Property
End Class

''' <summary>
''' Carries the invoice columns also found on viewInvoice_All, such as sInvoiceID, szInvoiceNumber
''' and cInvoiceAmount, alongside its own columns such as sInvoiceLineItemID and the service fee
''' values. No Association attribute links it to viewInvoice_All, so relating the two needs an
''' explicit join on sInvoiceID. It has no primary key column either, so SubmitChanges treats it as
''' read-only.
''' </summary>
<Table(Name:="dbo.viewInvoiceItems")> _
Public Class viewInvoiceItem_All

    Private _sInvoiceID As String

    Private _lOCID As Integer

    ''' <summary>
    ''' Unlike lOCID and lOLID, this Int column allows NULL, so read it through HasValue or
    ''' GetValueOrDefault.
    ''' </summary>
    Private _lORID As Nullable(Of Integer)

    Private _lOLID As Integer

    Private _sAssignmentID As String

    Private _szInvoiceNumber As String

    Private _szInvoiceClientCode As String

    Private _cInvoiceAmount As Nullable(Of Decimal)

    Private _lInvoiceToClientCompanyID As Nullable(Of Integer)

    Private _lInvoiceToClientLocationID As Nullable(Of Integer)

    Private _lInvoiceFromCompanyID As Nullable(Of Integer)

    Private _lInvoiceFromLocationID As Nullable(Of Integer)

    Private _lInvoiceStatusID As Nullable(Of Integer)

    Private _szInvoiceParagraph As String

    ''' <summary>
    ''' TinyInt maps to Nullable(Of Byte), range 0 to 255, not to Boolean. A test such as
    ''' bytSubmitted = 1 yields Nothing when the column is NULL, and If treats Nothing as False, so
    ''' a NULL row takes the Else branch.
    ''' </summary>
    Private _bytSubmitted As Nullable(Of Byte)

    Private _szSubmittedID As String

    Private _dtSubmittedDate As Nullable(Of Date)

    Private _bytApproved As Nullable(Of Byte)

    Private _szApprovedID As String

    Private _dtApprovedDate As Nullable(Of Date)

    ''' <summary>
    ''' Char(36) NOT NULL like sInvoiceID, so the same trailing-space padding applies to shorter
    ''' stored values.
    ''' </summary>
    Private _sInvoiceLineItemID As String

    Private _szInvoiceServiceTypeName As String

    ''' <summary>
    ''' Nullable Short, while cServiceFee and cServiceTotal are non-nullable Decimal, so a row can
    ''' carry a fee and a total with no quantity.
    ''' </summary>
    Private _iServiceQty As Nullable(Of Short)

    Private _szServiceUnit As String

    Private _cServiceFee As Decimal

    ''' <summary>
    ''' Read from the view as stored; nothing in this class recomputes it, so changing iServiceQty
    ''' or cServiceFee on an object leaves cServiceTotal as it was.
    ''' </summary>
    Private _cServiceTotal As Decimal

    Private _iServiceFreeQty As Nullable(Of Short)

    Private _bytAdjustedFee As Nullable(Of Byte)

    Private _szServiceParagraph As String

    ''' <summary>
    ''' Nullable Money held apart from cServiceFee. The mapping does not tie it to bytAdjustedFee,
    ''' so either one can have a value while the other is Nothing.
    ''' </summary>
    Private _cAdjustedServiceFee As Nullable(Of Decimal)

    Private _szAuthorizedID As String

    Private _dtAuthorizedDate As Nullable(Of Date)

    Private _szInsertID As String

    Private _dtInsertDate As Nullable(Of Date)

    Private _szLocationName As String

    ''' <summary>
    ''' Non-nullable Integer and, like szLocationName, declared NOT NULL, so a NULL location in the
    ''' view would make materialization fail.
    ''' </summary>
    Private _lCompanyLocationID As Integer

    ''' <summary>
    ''' Nullable even though szInvoiceServiceTypeName is NOT NULL, so code that looks up service
    ''' types by this ID must handle Nothing.
    ''' </summary>
    Private _lInvoiceServiceTypeID As Nullable(Of Integer)

    Public Sub New()
        MyBase.New()
    End Sub

    <Column(Storage:="_sInvoiceID", DbType:="Char(36) NOT NULL", CanBeNull:=False)> _
    Public Property sInvoiceID() As String
        Get
            Return Me._sInvoiceID
        End Get
        Set(ByVal value As String)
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
    Public Property lORID() As Nullable(Of Integer)
        Get
            Return Me._lORID
        End Get
        Set(ByVal value As Nullable(Of Integer))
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

    ''' <summary>
    ''' Read from the view as one value; this class does not derive it from the item fees or totals.
    ''' </summary>
    <Column(Storage:="_cInvoiceAmount", DbType:="Money")> _
    Public Property cInvoiceAmount() As Nullable(Of Decimal)
        Get
            Return Me._cInvoiceAmount
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._cInvoiceAmount.Equals(value) = False) Then
                Me._cInvoiceAmount = value
            End If
        End Set
    End Property

    <Column(Storage:="_lInvoiceToClientCompanyID", DbType:="Int")> _
    Public Property lInvoiceToClientCompanyID() As Nullable(Of Integer)
        Get
            Return Me._lInvoiceToClientCompanyID
        End Get
        Set(ByVal value As Nullable(Of Integer))
            If (Me._lInvoiceToClientCompanyID.Equals(value) = False) Then
                Me._lInvoiceToClientCompanyID = value
            End If
        End Set
    End Property

    <Column(Storage:="_lInvoiceToClientLocationID", DbType:="Int")> _
    Public Property lInvoiceToClientLocationID() As Nullable(Of Integer)
        Get
            Return Me._lInvoiceToClientLocationID
        End Get
        Set(ByVal value As Nullable(Of Integer))
            If (Me._lInvoiceToClientLocationID.Equals(value) = False) Then
                Me._lInvoiceToClientLocationID = value
            End If
        End Set
    End Property

    <Column(Storage:="_lInvoiceFromCompanyID", DbType:="Int")> _
    Public Property lInvoiceFromCompanyID() As Nullable(Of Integer)
        Get
            Return Me._lInvoiceFromCompanyID
        End Get
        Set(ByVal value As Nullable(Of Integer))
            If (Me._lInvoiceFromCompanyID.Equals(value) = False) Then
                Me._lInvoiceFromCompanyID = value
            End If
        End Set
    End Property

    <Column(Storage:="_lInvoiceFromLocationID", DbType:="Int")> _
    Public Property lInvoiceFromLocationID() As Nullable(Of Integer)
        Get
            Return Me._lInvoiceFromLocationID
        End Get
        Set(ByVal value As Nullable(Of Integer))
            If (Me._lInvoiceFromLocationID.Equals(value) = False) Then
                Me._lInvoiceFromLocationID = value
            End If
        End Set
    End Property

    <Column(Storage:="_lInvoiceStatusID", DbType:="Int")> _
    Public Property lInvoiceStatusID() As Nullable(Of Integer)
        Get
            Return Me._lInvoiceStatusID
        End Get
        Set(ByVal value As Nullable(Of Integer))
            If (Me._lInvoiceStatusID.Equals(value) = False) Then
                Me._lInvoiceStatusID = value
            End If
        End Set
    End Property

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
    Public Property bytSubmitted() As Nullable(Of Byte)
        Get
            Return Me._bytSubmitted
        End Get
        Set(ByVal value As Nullable(Of Byte))
            ' Same Nullable.Equals guard as the other nullable setters: with 1 stored, setting
            ' Nothing assigns Nothing, and setting 1 again assigns nothing.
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
    Public Property dtSubmittedDate() As Nullable(Of Date)
        Get
            Return Me._dtSubmittedDate
        End Get
        Set(ByVal value As Nullable(Of Date))
            If (Me._dtSubmittedDate.Equals(value) = False) Then
                Me._dtSubmittedDate = value
            End If
        End Set
    End Property

    <Column(Storage:="_bytApproved", DbType:="TinyInt")> _
    Public Property bytApproved() As Nullable(Of Byte)
        Get
            Return Me._bytApproved
        End Get
        Set(ByVal value As Nullable(Of Byte))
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
    Public Property dtApprovedDate() As Nullable(Of Date)
        Get
            Return Me._dtApprovedDate
        End Get
        Set(ByVal value As Nullable(Of Date))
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

    ''' <summary>
    ''' CanBeNull False marks this VarChar(50) column as NOT NULL in the mapping, unlike
    ''' szInvoiceNumber and the other nullable strings, which can arrive as Nothing.
    ''' </summary>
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
    Public Property iServiceQty() As Nullable(Of Short)
        Get
            Return Me._iServiceQty
        End Get
        Set(ByVal value As Nullable(Of Short))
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

    ''' <summary>
    ''' Money NOT NULL maps to plain Decimal, so an unfilled object reads 0 here, the same as a zero
    ''' fee read from the view.
    ''' </summary>
    <Column(Storage:="_cServiceFee", DbType:="Money NOT NULL")> _
    Public Property cServiceFee() As Decimal
        Get
            Return Me._cServiceFee
        End Get
        Set(ByVal value As Decimal)
            ' Decimal = ignores scale, so setting 25.00 over a stored 25 keeps 25; this
            ' non-nullable field has no Nothing case to handle.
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
    Public Property iServiceFreeQty() As Nullable(Of Short)
        Get
            Return Me._iServiceFreeQty
        End Get
        Set(ByVal value As Nullable(Of Short))
            If (Me._iServiceFreeQty.Equals(value) = False) Then
                Me._iServiceFreeQty = value
            End If
        End Set
    End Property

    <Column(Storage:="_bytAdjustedFee", DbType:="TinyInt")> _
    Public Property bytAdjustedFee() As Nullable(Of Byte)
        Get
            Return Me._bytAdjustedFee
        End Get
        Set(ByVal value As Nullable(Of Byte))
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
    Public Property cAdjustedServiceFee() As Nullable(Of Decimal)
        Get
            Return Me._cAdjustedServiceFee
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._cAdjustedServiceFee.Equals(value) = False) Then
                Me._cAdjustedServiceFee = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' The authorization fields are independent nullable values; nothing here checks that
    ''' dtAuthorizedDate is set when szAuthorizedID is.
    ''' </summary>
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
    Public Property dtAuthorizedDate() As Nullable(Of Date)
        Get
            Return Me._dtAuthorizedDate
        End Get
        Set(ByVal value As Nullable(Of Date))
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
    Public Property dtInsertDate() As Nullable(Of Date)
        Get
            Return Me._dtInsertDate
        End Get
        Set(ByVal value As Nullable(Of Date))
            If (Me._dtInsertDate.Equals(value) = False) Then
                Me._dtInsertDate = value
            End If
        End Set
    End Property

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

    ''' <summary>
    ''' A queried column is filled only when it has a Column attribute whose Storage names its
    ''' field, so a new view column needs a field, an attribute and a property to reach this class.
    ''' </summary>
    <Column(Storage:="_lInvoiceServiceTypeID", DbType:="Int")> _
    Public Property lInvoiceServiceTypeID() As Nullable(Of Integer)
        Get
            Return Me._lInvoiceServiceTypeID
        End Get
        Set(ByVal value As Nullable(Of Integer))
            If (Me._lInvoiceServiceTypeID.Equals(value) = False) Then
                Me._lInvoiceServiceTypeID = value
            End If
        End Set
    End Property
End Class
