' Maps the invoice line item table's columns onto a LINQ to SQL entity, and each Column attribute
' names the private field that LINQ to SQL fills directly when it reads a row. Every property
' setter follows the same steps. It compares the incoming value with the field, and only on a
' difference does it raise PropertyChanging, store the value, then raise PropertyChanged with the
' property's name. PropertyChanging fires before the field is overwritten, so a DataContext change
' tracker can capture original values, and PropertyChanged lets bound controls or other listeners
' refresh. The only shared state is the single reusable changing-event argument object.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions

''' <summary>
''' The table name must match the database exactly. tblInvoiceLineItem_Grid maps the same table with
''' its own attributes, so edits to the column attributes here do not carry over to it.
''' </summary>
<Table(Name:="dbo.tblInvoiceLineItem")>
Public Class tblInvoiceLineItem_All
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' A single instance is created once and passed on every PropertyChanging raise from every
    ''' object of this class. Its property name is empty, so listeners learn only that something on
    ''' the sender is about to change, not which property.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' LINQ to SQL writes these backing fields directly through the Storage names and bypasses the
    ''' setters, so loading a row from the database raises no change events.
    ''' </summary>
    Private _sInvoiceLineItemID As String

    Private _lOCID As Integer

    Private _lORID As System.Nullable(Of Integer)

    Private _lOLID As Integer

    Private _sInvoiceID As String

    Private _szInvoiceServiceTypeName As String

    Private _iServiceQty As System.Nullable(Of Short)

    Private _szServiceUnit As String

    Private _cServiceFee As Decimal

    Private _cServiceTotal As Decimal

    Private _iServiceFreeQty As System.Nullable(Of Short)

    Private _bytAdjustedFee As System.Nullable(Of Byte)

    Private _szServiceParagraph As String

    Private _cAdjustedServiceFee As System.Nullable(Of Decimal)

    Private _szAuthorizedID As String

    Private _dtAuthorizedDate As System.Nullable(Of Date)

    Private _dtLastSyncDate As System.Nullable(Of Date)

    Private _szInsertID As String

    Private _dtInsertDate As System.Nullable(Of Date)

    Private _szLastUpdateID As String

    Private _dtLastUpdateDate As System.Nullable(Of Date)

    Private _iConcurrencyID As System.Nullable(Of Short)

    Private _bytItemContingent As System.Nullable(Of Byte)

    Private _lInvoiceLineItemStatusID As System.Nullable(Of Integer)

    Private _szGLAccountNumber As String

    Private _szExpenseType As String

    Private _szCostCenter As String

    Private _szProductCode As String

    Private _szBranchCode As String

    Private _szDistCode As String

    Private _lInvoiceServiceTypeID As System.Nullable(Of Integer)

    ''' <summary>
    ''' Leaves every field at its type default. Strings are Nothing, Integer and Decimal fields are
    ''' 0, and nullable fields have no value, so an unassigned lOCID, lOLID, cServiceFee or
    ''' cServiceTotal is written as 0.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' This is the sole primary key, so LINQ to SQL identifies, updates and deletes rows by this
    ''' value. LINQ to SQL does not allow the key to change once the object is tracked, so set it
    ''' before the object is attached for insert.
    ''' </summary>
    <Column(Storage:="_sInvoiceLineItemID", DbType:="Char(36) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>
    Public Property sInvoiceLineItemID As String
        Get
            Return Me._sInvoiceLineItemID
        End Get
        Set
            ' The shared String.Equals is null-safe and ordinal. Nothing to Nothing raises no
            ' events, while changing "ab" to "AB" counts as a change and raises both.
            If (String.Equals(Me._sInvoiceLineItemID, value) = false) Then
                ' Raised before the assignment so listeners still see the old value on the object.
                ' Reversing the order would let a tracker record the new value as the original.
                Me.SendPropertyChanging()
                Me._sInvoiceLineItemID = value
                Me.SendPropertyChanged("sInvoiceLineItemID")
            End If

        End Set
    End Property

    ''' <summary>
    ''' Non-nullable Integer, so this column can never be read or written as NULL through this
    ''' class, and a new object carries 0 until assigned.
    ''' </summary>
    <Column(Storage:="_lOCID", DbType:="Int NOT NULL")>
    Public Property lOCID As Integer
        Get
            Return Me._lOCID
        End Get
        Set
            ' Plain value comparison, so assigning the number already held raises no events and
            ' leaves the object unmodified as far as listeners know.
            If ((Me._lOCID = value) = false) Then
                Me.SendPropertyChanging()
                Me._lOCID = value
                Me.SendPropertyChanged("lOCID")
            End If

        End Set
    End Property

    ''' <summary>
    ''' Nullable column: Nothing in the property corresponds to NULL in the row.
    ''' </summary>
    <Column(Storage:="_lORID", DbType:="Int")>
    Public Property lORID As System.Nullable(Of Integer)
        Get
            Return Me._lORID
        End Get
        Set
            ' Nullable.Equals treats two empty values as equal and an empty value as different
            ' from any number. Going from Nothing to 0 raises both events, while Nothing to
            ' Nothing raises none.
            If (Me._lORID.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._lORID = value
                Me.SendPropertyChanged("lORID")
            End If

        End Set
    End Property

    <Column(Storage:="_lOLID", DbType:="Int NOT NULL")>
    Public Property lOLID As Integer
        Get
            Return Me._lOLID
        End Get
        Set
            If ((Me._lOLID = value) = false) Then
                Me.SendPropertyChanging()
                Me._lOLID = value
                Me.SendPropertyChanged("lOLID")
            End If

        End Set
    End Property

    ''' <summary>
    ''' Declared NOT NULL with CanBeNull false, but the setter does not refuse Nothing, so a missing
    ''' value is caught only at submit time by LINQ to SQL or the database.
    ''' </summary>
    <Column(Storage:="_sInvoiceID", DbType:="Char(36) NOT NULL", CanBeNull:=false)>
    Public Property sInvoiceID As String
        Get
            Return Me._sInvoiceID
        End Get
        Set
            If (String.Equals(Me._sInvoiceID, value) = false) Then
                Me.SendPropertyChanging()
                Me._sInvoiceID = value
                Me.SendPropertyChanged("sInvoiceID")
            End If

        End Set
    End Property

    ''' <summary>
    ''' The length limit in DbType, 50 characters here, is not checked by the setter or anywhere
    ''' else in this class.
    ''' </summary>
    <Column(Storage:="_szInvoiceServiceTypeName", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>
    Public Property szInvoiceServiceTypeName As String
        Get
            Return Me._szInvoiceServiceTypeName
        End Get
        Set
            If (String.Equals(Me._szInvoiceServiceTypeName, value) = false) Then
                Me.SendPropertyChanging()
                Me._szInvoiceServiceTypeName = value
                Me.SendPropertyChanged("szInvoiceServiceTypeName")
            End If

        End Set
    End Property

    ''' <summary>
    ''' SmallInt maps to Short, so a quantity outside -32768 to 32767, such as 40000, fails with an
    ''' overflow when converted to Short, before the setter runs.
    ''' </summary>
    <Column(Storage:="_iServiceQty", DbType:="SmallInt")>
    Public Property iServiceQty As System.Nullable(Of Short)
        Get
            Return Me._iServiceQty
        End Get
        Set
            If (Me._iServiceQty.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._iServiceQty = value
                Me.SendPropertyChanged("iServiceQty")
            End If

        End Set
    End Property

    <Column(Storage:="_szServiceUnit", DbType:="VarChar(20) NOT NULL", CanBeNull:=false)>
    Public Property szServiceUnit As String
        Get
            Return Me._szServiceUnit
        End Get
        Set
            If (String.Equals(Me._szServiceUnit, value) = false) Then
                Me.SendPropertyChanging()
                Me._szServiceUnit = value
                Me.SendPropertyChanged("szServiceUnit")
            End If

        End Set
    End Property

    ''' <summary>
    ''' Money NOT NULL is held as a plain Decimal, so a missing fee cannot be represented and
    ''' defaults to 0.
    ''' </summary>
    <Column(Storage:="_cServiceFee", DbType:="Money NOT NULL")>
    Public Property cServiceFee As Decimal
        Get
            Return Me._cServiceFee
        End Get
        Set
            ' Decimal equality compares numeric value, not scale. Replacing 5.0 with 5.00 counts
            ' as equal, raises no events, and the field keeps 5.0.
            If ((Me._cServiceFee = value) = false) Then
                Me.SendPropertyChanging()
                Me._cServiceFee = value
                Me.SendPropertyChanged("cServiceFee")
            End If

        End Set
    End Property

    ''' <summary>
    ''' Stored exactly as assigned. No code here computes it from cServiceFee, iServiceQty or
    ''' iServiceFreeQty, so any agreement with those fields is up to whoever sets it.
    ''' </summary>
    <Column(Storage:="_cServiceTotal", DbType:="Money NOT NULL")>
    Public Property cServiceTotal As Decimal
        Get
            Return Me._cServiceTotal
        End Get
        Set
            If ((Me._cServiceTotal = value) = false) Then
                Me.SendPropertyChanging()
                Me._cServiceTotal = value
                Me.SendPropertyChanged("cServiceTotal")
            End If

        End Set
    End Property

    <Column(Storage:="_iServiceFreeQty", DbType:="SmallInt")>
    Public Property iServiceFreeQty As System.Nullable(Of Short)
        Get
            Return Me._iServiceFreeQty
        End Get
        Set
            If (Me._iServiceFreeQty.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._iServiceFreeQty = value
                Me.SendPropertyChanged("iServiceFreeQty")
            End If

        End Set
    End Property

    ''' <summary>
    ''' TinyInt maps to Byte, so this holds 0 to 255 or Nothing.
    ''' </summary>
    <Column(Storage:="_bytAdjustedFee", DbType:="TinyInt")>
    Public Property bytAdjustedFee As System.Nullable(Of Byte)
        Get
            Return Me._bytAdjustedFee
        End Get
        Set
            If (Me._bytAdjustedFee.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._bytAdjustedFee = value
                Me.SendPropertyChanged("bytAdjustedFee")
            End If

        End Set
    End Property

    <Column(Storage:="_szServiceParagraph", DbType:="VarChar(1024)")>
    Public Property szServiceParagraph As String
        Get
            Return Me._szServiceParagraph
        End Get
        Set
            If (String.Equals(Me._szServiceParagraph, value) = false) Then
                Me.SendPropertyChanging()
                Me._szServiceParagraph = value
                Me.SendPropertyChanged("szServiceParagraph")
            End If

        End Set
    End Property

    ''' <summary>
    ''' Kept separately from cServiceFee, and nothing in this class links the two. Nothing here
    ''' means the column is NULL.
    ''' </summary>
    <Column(Storage:="_cAdjustedServiceFee", DbType:="Money")>
    Public Property cAdjustedServiceFee As System.Nullable(Of Decimal)
        Get
            Return Me._cAdjustedServiceFee
        End Get
        Set
            If (Me._cAdjustedServiceFee.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._cAdjustedServiceFee = value
                Me.SendPropertyChanged("cAdjustedServiceFee")
            End If

        End Set
    End Property

    <Column(Storage:="_szAuthorizedID", DbType:="VarChar(50)")>
    Public Property szAuthorizedID As String
        Get
            Return Me._szAuthorizedID
        End Get
        Set
            If (String.Equals(Me._szAuthorizedID, value) = false) Then
                Me.SendPropertyChanging()
                Me._szAuthorizedID = value
                Me.SendPropertyChanged("szAuthorizedID")
            End If

        End Set
    End Property

    ''' <summary>
    ''' The SQL Server datetime type starts in 1753, so earlier Date values such as Date.MinValue
    ''' cannot be stored in this column or in the other DateTime columns below.
    ''' </summary>
    <Column(Storage:="_dtAuthorizedDate", DbType:="DateTime")>
    Public Property dtAuthorizedDate As System.Nullable(Of Date)
        Get
            Return Me._dtAuthorizedDate
        End Get
        Set
            If (Me._dtAuthorizedDate.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._dtAuthorizedDate = value
                Me.SendPropertyChanged("dtAuthorizedDate")
            End If

        End Set
    End Property

    <Column(Storage:="_dtLastSyncDate", DbType:="DateTime")>
    Public Property dtLastSyncDate As System.Nullable(Of Date)
        Get
            Return Me._dtLastSyncDate
        End Get
        Set
            If (Me._dtLastSyncDate.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._dtLastSyncDate = value
                Me.SendPropertyChanged("dtLastSyncDate")
            End If

        End Set
    End Property

    ''' <summary>
    ''' szInsertID, dtInsertDate, szLastUpdateID and dtLastUpdateDate are ordinary mapped values.
    ''' Nothing in this class sets them automatically on insert or update.
    ''' </summary>
    <Column(Storage:="_szInsertID", DbType:="VarChar(50)")>
    Public Property szInsertID As String
        Get
            Return Me._szInsertID
        End Get
        Set
            If (String.Equals(Me._szInsertID, value) = false) Then
                Me.SendPropertyChanging()
                Me._szInsertID = value
                Me.SendPropertyChanged("szInsertID")
            End If

        End Set
    End Property

    <Column(Storage:="_dtInsertDate", DbType:="DateTime")>
    Public Property dtInsertDate As System.Nullable(Of Date)
        Get
            Return Me._dtInsertDate
        End Get
        Set
            If (Me._dtInsertDate.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._dtInsertDate = value
                Me.SendPropertyChanged("dtInsertDate")
            End If

        End Set
    End Property

    <Column(Storage:="_szLastUpdateID", DbType:="VarChar(50)")>
    Public Property szLastUpdateID As String
        Get
            Return Me._szLastUpdateID
        End Get
        Set
            If (String.Equals(Me._szLastUpdateID, value) = false) Then
                Me.SendPropertyChanging()
                Me._szLastUpdateID = value
                Me.SendPropertyChanged("szLastUpdateID")
            End If

        End Set
    End Property

    <Column(Storage:="_dtLastUpdateDate", DbType:="DateTime")>
    Public Property dtLastUpdateDate As System.Nullable(Of Date)
        Get
            Return Me._dtLastUpdateDate
        End Get
        Set
            If (Me._dtLastUpdateDate.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._dtLastUpdateDate = value
                Me.SendPropertyChanged("dtLastUpdateDate")
            End If

        End Set
    End Property

    ''' <summary>
    ''' Mapped with no IsVersion or UpdateCheck setting, so LINQ to SQL treats it like any other
    ''' column and does not increment it. With no version column declared, LINQ to SQL's default
    ''' update check compares the original values of the mapped columns.
    ''' </summary>
    <Column(Storage:="_iConcurrencyID", DbType:="SmallInt")>
    Public Property iConcurrencyID As System.Nullable(Of Short)
        Get
            Return Me._iConcurrencyID
        End Get
        Set
            If (Me._iConcurrencyID.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._iConcurrencyID = value
                Me.SendPropertyChanged("iConcurrencyID")
            End If

        End Set
    End Property

    <Column(Storage:="_bytItemContingent", DbType:="TinyInt")>
    Public Property bytItemContingent As System.Nullable(Of Byte)
        Get
            Return Me._bytItemContingent
        End Get
        Set
            If (Me._bytItemContingent.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._bytItemContingent = value
                Me.SendPropertyChanged("bytItemContingent")
            End If

        End Set
    End Property

    <Column(Storage:="_lInvoiceLineItemStatusID", DbType:="Int")>
    Public Property lInvoiceLineItemStatusID As System.Nullable(Of Integer)
        Get
            Return Me._lInvoiceLineItemStatusID
        End Get
        Set
            If (Me._lInvoiceLineItemStatusID.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._lInvoiceLineItemStatusID = value
                Me.SendPropertyChanged("lInvoiceLineItemStatusID")
            End If

        End Set
    End Property

    ''' <summary>
    ''' The code columns from here to szDistCode are optional VarChar(50) text and use the same
    ''' null-safe, case-sensitive change check as the other strings.
    ''' </summary>
    <Column(Storage:="_szGLAccountNumber", DbType:="VarChar(50)")>
    Public Property szGLAccountNumber As String
        Get
            Return Me._szGLAccountNumber
        End Get
        Set
            If (String.Equals(Me._szGLAccountNumber, value) = false) Then
                Me.SendPropertyChanging()
                Me._szGLAccountNumber = value
                Me.SendPropertyChanged("szGLAccountNumber")
            End If

        End Set
    End Property

    <Column(Storage:="_szExpenseType", DbType:="VarChar(50)")>
    Public Property szExpenseType As String
        Get
            Return Me._szExpenseType
        End Get
        Set
            If (String.Equals(Me._szExpenseType, value) = false) Then
                Me.SendPropertyChanging()
                Me._szExpenseType = value
                Me.SendPropertyChanged("szExpenseType")
            End If

        End Set
    End Property

    <Column(Storage:="_szCostCenter", DbType:="VarChar(50)")>
    Public Property szCostCenter As String
        Get
            Return Me._szCostCenter
        End Get
        Set
            If (String.Equals(Me._szCostCenter, value) = false) Then
                Me.SendPropertyChanging()
                Me._szCostCenter = value
                Me.SendPropertyChanged("szCostCenter")
            End If

        End Set
    End Property

    <Column(Storage:="_szProductCode", DbType:="VarChar(50)")>
    Public Property szProductCode As String
        Get
            Return Me._szProductCode
        End Get
        Set
            If (String.Equals(Me._szProductCode, value) = false) Then
                Me.SendPropertyChanging()
                Me._szProductCode = value
                Me.SendPropertyChanged("szProductCode")
            End If

        End Set
    End Property

    <Column(Storage:="_szBranchCode", DbType:="VarChar(50)")>
    Public Property szBranchCode As String
        Get
            Return Me._szBranchCode
        End Get
        Set
            If (String.Equals(Me._szBranchCode, value) = false) Then
                Me.SendPropertyChanging()
                Me._szBranchCode = value
                Me.SendPropertyChanged("szBranchCode")
            End If

        End Set
    End Property

    <Column(Storage:="_szDistCode", DbType:="VarChar(50)")>
    Public Property szDistCode As String
        Get
            Return Me._szDistCode
        End Get
        Set
            If (String.Equals(Me._szDistCode, value) = false) Then
                Me.SendPropertyChanging()
                Me._szDistCode = value
                Me.SendPropertyChanged("szDistCode")
            End If

        End Set
    End Property

    ''' <summary>
    ''' Nullable integer stored alongside the required szInvoiceServiceTypeName. Nothing in this
    ''' class keeps the two in step.
    ''' </summary>
    <Column(Storage:="_lInvoiceServiceTypeID", DbType:="Int")>
    Public Property lInvoiceServiceTypeID As System.Nullable(Of Integer)
        Get
            Return Me._lInvoiceServiceTypeID
        End Get
        Set
            If (Me._lInvoiceServiceTypeID.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._lInvoiceServiceTypeID = value
                Me.SendPropertyChanged("lInvoiceServiceTypeID")
            End If

        End Set
    End Property

    ''' <summary>
    ''' LINQ to SQL's change tracker subscribes to this event when it tracks the object, and uses
    ''' the first notification to copy the object's original values.
    ''' </summary>
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    ''' <summary>
    ''' Raised after each real change, carrying the public property's name so data binding can
    ''' refresh just that field.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Overridable so a derived class can add work for every setter at once. An override that skips
    ''' the base call would hide edits from the change tracker.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the hidden backing field VB creates for the event. It is
        ' Nothing when no handler is attached, and then nothing is raised.
        If ((Me.PropertyChangingEvent Is Nothing) _
                    = false) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Builds a new argument object on every call, unlike the shared changing arguments, because
    ''' each call carries a different property name.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing) _
                    = false) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
