' Maps every column of dbo.tblCCVendorContractedFee, 38 in all, to a LINQ to SQL entity that a
' DataContext can query, insert and update. Each private field is the storage behind one
' Column-attributed property. When LINQ to SQL loads rows it fills these fields directly, so
' loading raises no events. Each setter compares the new value with the stored one. Only on a real
' change does it call SendPropertyChanging before the assignment and SendPropertyChanged after it.
' That fixed order lets a change tracker copy the old values on the first edit, and lets bound
' views refresh once the new value is in place.
Imports System.ComponentModel
Imports System.Data.Linq.Mapping

''' <summary>
''' Shares its table with tblCCVendorContractedFee_List, but the two classes share no state. An edit
''' made through an instance of one class is not seen by an instance of the other until the row is
''' read again.
''' </summary>
<Table(Name:="dbo.tblCCVendorContractedFee")> _
Public Class tblCCVendorContractedFee_All
    Implements INotifyPropertyChanging, INotifyPropertyChanged

#Region "Private Variables"
    ''' <summary>
    ''' Each field's type follows its DbType: NOT NULL Int columns use plain Integer, and nullable
    ''' columns use Nullable(Of T). A NULL read from the database therefore arrives as Nothing
    ''' rather than as a default value.
    ''' </summary>
    Private _lCCVendorContractedFeeID As Integer
    Private _lContractedFeesRuleTypeID As System.Nullable(Of Integer)
    ''' <summary>
    ''' The NOT NULL Integer fields start at 0 in a new instance, and 0 is what an insert writes if
    ''' they are never set.
    ''' </summary>
    Private _lClientID As Integer
    Private _lClientRegionID As System.Nullable(Of Integer)
    Private _lClientLocationID As Integer
    Private _lVendorCompanyID As Integer
    Private _lVendorLocationID As Integer
    Private _lInvoiceServiceTypeID As Integer
    Private _lAssignmentTypeID As Integer
    Private _lAssignmentStatusID As Integer
    ''' <summary>
    ''' TinyInt columns surface as Byte, so they range from 0 to 255.
    ''' </summary>
    Private _bytRequiresLenderApproval As System.Nullable(Of Byte)
    Private _iRestrictedDaysMinimum As System.Nullable(Of Short)
    Private _iRestrictedDaysMaximum As System.Nullable(Of Short)
    Private _bytRecoveryContingent As System.Nullable(Of Byte)
    ''' <summary>
    ''' Money columns map to Decimal. SQL Server money keeps four decimal places, so a value with
    ''' more places comes back rounded after a save and reload.
    ''' </summary>
    Private _cFee As System.Nullable(Of Decimal)
    Private _bytVendorEditFeeWithApproval As System.Nullable(Of Byte)
    Private _iInvoiceFrequency As System.Nullable(Of Short)
    Private _iAssignmentFrequency As System.Nullable(Of Short)
    ''' <summary>
    ''' String fields start as Nothing, which is written as NULL. Nothing and an empty string are
    ''' different values, both here and in the setters' comparisons.
    ''' </summary>
    Private _szInsertID As String
    Private _dtInsertDate As System.Nullable(Of Date)
    Private _szLastUpdateID As String
    Private _dtLastUpdateDate As System.Nullable(Of Date)
    Private _dtLastSyncDate As System.Nullable(Of Date)
    Private _iConcurrencyID As System.Nullable(Of Short)
    Private _sManualID As String
    Private _bytTaxable As System.Nullable(Of Byte)
    Private _bytStateTax As System.Nullable(Of Byte)
    Private _bytCountyTax As System.Nullable(Of Byte)
    Private _bytCityTax As System.Nullable(Of Byte)
    Private _bytVendorEditFeeWithoutApproval As System.Nullable(Of Byte)
    Private _cMaxFeeBeforeReview As System.Nullable(Of Decimal)
    Private _bytAutoInvoice As System.Nullable(Of Byte)
    Private _szRequiredAttachmentTypes As String
    Private _bytInvoice1 As System.Nullable(Of Byte)
    Private _bytSingleInvoice As System.Nullable(Of Byte)
    Private _szDepartmentCode As String
    Private _bytVendorFeeApproval As System.Nullable(Of Byte)
    Private _lContractedFeeTierLevelID As System.Nullable(Of Integer)

    ''' <summary>
    ''' A single shared instance with an empty property name is reused by every setter. The changing
    ''' event therefore says only that the entity is about to change, not which property, and no
    ''' allocation is made per edit.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

#End Region

    ''' <summary>
    ''' Leaves every field at its type default (0, Nothing) and raises no events, so a caller must
    ''' set the NOT NULL columns before inserting.
    ''' </summary>
    Public Sub New()
        MyBase.New()

    End Sub

#Region ""
    ''' <summary>
    ''' IsPrimaryKey makes this the identity a DataContext uses to recognise an already-loaded row
    ''' and to target updates and deletes. No IsDbGenerated is set, so an insert sends whatever
    ''' value this field holds.
    ''' </summary>
    <Column(Storage:="_lCCVendorContractedFeeID", DbType:="Int NOT NULL", IsPrimaryKey:=True)> _
    Public Property lCCVendorContractedFeeID() As Integer
        Get
            Return Me._lCCVendorContractedFeeID
        End Get
        Set(ByVal value As Integer)
            ' Plain integer comparison: setting 42 when 42 is stored skips both notifications and
            ' marks nothing as changed.
            If ((Me._lCCVendorContractedFeeID = value) = false) Then
                Me.SendPropertyChanging
                Me._lCCVendorContractedFeeID = value
                Me.SendPropertyChanged("lCCVendorContractedFeeID")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Nullable columns compare with Nullable.Equals, which treats two Nothing values as equal and
    ''' Nothing versus any value as different.
    ''' </summary>
    <Column(Storage:="_lContractedFeesRuleTypeID", DbType:="Int")>  _
    Public Property lContractedFeesRuleTypeID() As System.Nullable(Of Integer)
        Get
            Return Me._lContractedFeesRuleTypeID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            ' Example: stored Nothing with new value 3 gives Equals False, so both events fire.
            ' Stored 3 with new value 3 gives True, so the setter does nothing.
            If (Me._lContractedFeesRuleTypeID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lContractedFeesRuleTypeID = value
                Me.SendPropertyChanged("lContractedFeesRuleTypeID")
            End If
        End Set
    End Property
    
    <Column(Storage:="_lClientID", DbType:="Int NOT NULL")>  _
    Public Property lClientID() As Integer
        Get
            Return Me._lClientID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lClientID = value) = false) Then
                Me.SendPropertyChanging
                Me._lClientID = value
                Me.SendPropertyChanged("lClientID")
            End If
        End Set
    End Property
    
    <Column(Storage:="_lClientRegionID", DbType:="Int")>  _
    Public Property lClientRegionID() As System.Nullable(Of Integer)
        Get
            Return Me._lClientRegionID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lClientRegionID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lClientRegionID = value
                Me.SendPropertyChanged("lClientRegionID")
            End If
        End Set
    End Property
    
    <Column(Storage:="_lClientLocationID", DbType:="Int NOT NULL")>  _
    Public Property lClientLocationID() As Integer
        Get
            Return Me._lClientLocationID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lClientLocationID = value) = false) Then
                Me.SendPropertyChanging
                Me._lClientLocationID = value
                Me.SendPropertyChanged("lClientLocationID")
            End If
        End Set
    End Property
    
    <Column(Storage:="_lVendorCompanyID", DbType:="Int NOT NULL")>  _
    Public Property lVendorCompanyID() As Integer
        Get
            Return Me._lVendorCompanyID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lVendorCompanyID = value) = false) Then
                Me.SendPropertyChanging
                Me._lVendorCompanyID = value
                Me.SendPropertyChanged("lVendorCompanyID")
            End If
        End Set
    End Property
    
    <Column(Storage:="_lVendorLocationID", DbType:="Int NOT NULL")>  _
    Public Property lVendorLocationID() As Integer
        Get
            Return Me._lVendorLocationID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lVendorLocationID = value) = false) Then
                Me.SendPropertyChanging
                Me._lVendorLocationID = value
                Me.SendPropertyChanged("lVendorLocationID")
            End If
        End Set
    End Property
    
    <Column(Storage:="_lInvoiceServiceTypeID", DbType:="Int NOT NULL")>  _
    Public Property lInvoiceServiceTypeID() As Integer
        Get
            Return Me._lInvoiceServiceTypeID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lInvoiceServiceTypeID = value) = false) Then
                Me.SendPropertyChanging
                Me._lInvoiceServiceTypeID = value
                Me.SendPropertyChanged("lInvoiceServiceTypeID")
            End If
        End Set
    End Property
    
    <Column(Storage:="_lAssignmentTypeID", DbType:="Int NOT NULL")>  _
    Public Property lAssignmentTypeID() As Integer
        Get
            Return Me._lAssignmentTypeID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lAssignmentTypeID = value) = false) Then
                Me.SendPropertyChanging
                Me._lAssignmentTypeID = value
                Me.SendPropertyChanged("lAssignmentTypeID")
            End If
        End Set
    End Property
    
    <Column(Storage:="_lAssignmentStatusID", DbType:="Int NOT NULL")>  _
    Public Property lAssignmentStatusID() As Integer
        Get
            Return Me._lAssignmentStatusID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lAssignmentStatusID = value) = false) Then
                Me.SendPropertyChanging
                Me._lAssignmentStatusID = value
                Me.SendPropertyChanged("lAssignmentStatusID")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' As with the other Byte flags, the setter accepts any 0 to 255 value or Nothing and does not
    ''' narrow it.
    ''' </summary>
    <Column(Storage:="_bytRequiresLenderApproval", DbType:="TinyInt")>  _
    Public Property bytRequiresLenderApproval() As System.Nullable(Of Byte)
        Get
            Return Me._bytRequiresLenderApproval
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (Me._bytRequiresLenderApproval.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._bytRequiresLenderApproval = value
                Me.SendPropertyChanged("bytRequiresLenderApproval")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Each of the two restricted-days properties checks only for a change. Their relative order
    ''' (minimum not above maximum) is not enforced in this class.
    ''' </summary>
    <Column(Storage:="_iRestrictedDaysMinimum", DbType:="SmallInt")>  _
    Public Property iRestrictedDaysMinimum() As System.Nullable(Of Short)
        Get
            Return Me._iRestrictedDaysMinimum
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._iRestrictedDaysMinimum.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._iRestrictedDaysMinimum = value
                Me.SendPropertyChanged("iRestrictedDaysMinimum")
            End If
        End Set
    End Property
    
    <Column(Storage:="_iRestrictedDaysMaximum", DbType:="SmallInt")>  _
    Public Property iRestrictedDaysMaximum() As System.Nullable(Of Short)
        Get
            Return Me._iRestrictedDaysMaximum
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._iRestrictedDaysMaximum.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._iRestrictedDaysMaximum = value
                Me.SendPropertyChanged("iRestrictedDaysMaximum")
            End If
        End Set
    End Property
    
    <Column(Storage:="_bytRecoveryContingent", DbType:="TinyInt")>  _
    Public Property bytRecoveryContingent() As System.Nullable(Of Byte)
        Get
            Return Me._bytRecoveryContingent
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (Me._bytRecoveryContingent.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._bytRecoveryContingent = value
                Me.SendPropertyChanged("bytRecoveryContingent")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The fee is compared and stored as Decimal; rounding to the money column's scale happens only
    ''' in the database.
    ''' </summary>
    <Column(Storage:="_cFee", DbType:="Money")>  _
    Public Property cFee() As System.Nullable(Of Decimal)
        Get
            Return Me._cFee
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            ' Decimal equality compares numeric value, not scale. If 5.0 is stored, setting 5.00
            ' finds them equal, raises nothing and keeps 5.0.
            If (Me._cFee.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._cFee = value
                Me.SendPropertyChanged("cFee")
            End If
        End Set
    End Property
    
    <Column(Storage:="_bytVendorEditFeeWithApproval", DbType:="TinyInt")>  _
    Public Property bytVendorEditFeeWithApproval() As System.Nullable(Of Byte)
        Get
            Return Me._bytVendorEditFeeWithApproval
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (Me._bytVendorEditFeeWithApproval.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._bytVendorEditFeeWithApproval = value
                Me.SendPropertyChanged("bytVendorEditFeeWithApproval")
            End If
        End Set
    End Property
    
    <Column(Storage:="_iInvoiceFrequency", DbType:="SmallInt")>  _
    Public Property iInvoiceFrequency() As System.Nullable(Of Short)
        Get
            Return Me._iInvoiceFrequency
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._iInvoiceFrequency.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._iInvoiceFrequency = value
                Me.SendPropertyChanged("iInvoiceFrequency")
            End If
        End Set
    End Property
    
    <Column(Storage:="_iAssignmentFrequency", DbType:="SmallInt")>  _
    Public Property iAssignmentFrequency() As System.Nullable(Of Short)
        Get
            Return Me._iAssignmentFrequency
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._iAssignmentFrequency.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._iAssignmentFrequency = value
                Me.SendPropertyChanged("iAssignmentFrequency")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' VarChar(50) is not checked here. A longer string is accepted by the setter and fails only
    ''' when the change is submitted to SQL Server.
    ''' </summary>
    <Column(Storage:="_szInsertID", DbType:="VarChar(50)")>  _
    Public Property szInsertID() As String
        Get
            Return Me._szInsertID
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals compares ordinally and case-sensitively, and treats two
            ' Nothing values as equal. Replacing Nothing with an empty string counts as a change,
            ' as does changing "abc" to "ABC".
            If (String.Equals(Me._szInsertID, value) = false) Then
                Me.SendPropertyChanging
                Me._szInsertID = value
                Me.SendPropertyChanged("szInsertID")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' DateTime columns round-trip through SQL Server datetime, which stores time to about a
    ''' three-millisecond step. A reloaded value may differ slightly from the one assigned.
    ''' </summary>
    <Column(Storage:="_dtInsertDate", DbType:="DateTime")>  _
    Public Property dtInsertDate() As System.Nullable(Of Date)
        Get
            Return Me._dtInsertDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            ' DateTime equality compares ticks only. Assigning the same instant with a different
            ' Kind is seen as no change and raises nothing.
            If (Me._dtInsertDate.Equals(value) = false) Then
                Me.SendPropertyChanging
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
            If (String.Equals(Me._szLastUpdateID, value) = false) Then
                ' Same calls as the other setters; the parentheses make no difference in VB.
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
            If (Me._dtLastUpdateDate.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._dtLastUpdateDate = value
                Me.SendPropertyChanged("dtLastUpdateDate")
            End If
        End Set
    End Property
    
    <Column(Storage:="_dtLastSyncDate", DbType:="DateTime")>  _
    Public Property dtLastSyncDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastSyncDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._dtLastSyncDate.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._dtLastSyncDate = value
                Me.SendPropertyChanged("dtLastSyncDate")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Stored and compared like any other SmallInt column. Nothing in this class increments it or
    ''' marks it with IsVersion, so update conflict checks follow LINQ to SQL's default per-column
    ''' rules.
    ''' </summary>
    <Column(Storage:="_iConcurrencyID", DbType:="SmallInt")>  _
    Public Property iConcurrencyID() As System.Nullable(Of Short)
        Get
            Return Me._iConcurrencyID
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._iConcurrencyID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._iConcurrencyID = value
                Me.SendPropertyChanged("iConcurrencyID")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Char(36) is fixed width, so SQL Server pads a shorter value with trailing spaces. A value
    ''' read back can then differ from the one set, and String.Equals will count it as different.
    ''' </summary>
    <Column(Storage:="_sManualID", DbType:="Char(36)")>  _
    Public Property sManualID() As String
        Get
            Return Me._sManualID
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._sManualID, value) = false) Then
                Me.SendPropertyChanging
                Me._sManualID = value
                Me.SendPropertyChanged("sManualID")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The four tax flags (taxable, state, county, city) are independent Byte columns. No setter
    ''' reads or adjusts another.
    ''' </summary>
    <Column(Storage:="_bytTaxable", DbType:="TinyInt")>  _
    Public Property bytTaxable() As System.Nullable(Of Byte)
        Get
            Return Me._bytTaxable
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (Me._bytTaxable.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._bytTaxable = value
                Me.SendPropertyChanged("bytTaxable")
            End If
        End Set
    End Property
    
    <Column(Storage:="_bytStateTax", DbType:="TinyInt")>  _
    Public Property bytStateTax() As System.Nullable(Of Byte)
        Get
            Return Me._bytStateTax
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (Me._bytStateTax.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._bytStateTax = value
                Me.SendPropertyChanged("bytStateTax")
            End If
        End Set
    End Property
    
    <Column(Storage:="_bytCountyTax", DbType:="TinyInt")>  _
    Public Property bytCountyTax() As System.Nullable(Of Byte)
        Get
            Return Me._bytCountyTax
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (Me._bytCountyTax.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._bytCountyTax = value
                Me.SendPropertyChanged("bytCountyTax")
            End If
        End Set
    End Property
    
    <Column(Storage:="_bytCityTax", DbType:="TinyInt")>  _
    Public Property bytCityTax() As System.Nullable(Of Byte)
        Get
            Return Me._bytCityTax
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (Me._bytCityTax.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._bytCityTax = value
                Me.SendPropertyChanged("bytCityTax")
            End If
        End Set
    End Property
    
    <Column(Storage:="_bytVendorEditFeeWithoutApproval", DbType:="TinyInt")>  _
    Public Property bytVendorEditFeeWithoutApproval() As System.Nullable(Of Byte)
        Get
            Return Me._bytVendorEditFeeWithoutApproval
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (Me._bytVendorEditFeeWithoutApproval.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._bytVendorEditFeeWithoutApproval = value
                Me.SendPropertyChanged("bytVendorEditFeeWithoutApproval")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Another Money column, compared by value exactly as cFee is.
    ''' </summary>
    <Column(Storage:="_cMaxFeeBeforeReview", DbType:="Money")>  _
    Public Property cMaxFeeBeforeReview() As System.Nullable(Of Decimal)
        Get
            Return Me._cMaxFeeBeforeReview
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._cMaxFeeBeforeReview.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._cMaxFeeBeforeReview = value
                Me.SendPropertyChanged("cMaxFeeBeforeReview")
            End If
        End Set
    End Property
    
    <Column(Storage:="_bytAutoInvoice", DbType:="TinyInt")>  _
    Public Property bytAutoInvoice() As System.Nullable(Of Byte)
        Get
            Return Me._bytAutoInvoice
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (Me._bytAutoInvoice.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._bytAutoInvoice = value
                Me.SendPropertyChanged("bytAutoInvoice")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Held as a single VarChar(200) string. Any inner structure belongs to its callers; the setter
    ''' compares and stores it as given.
    ''' </summary>
    <Column(Storage:="_szRequiredAttachmentTypes", DbType:="VarChar(200)")>  _
    Public Property szRequiredAttachmentTypes() As String
        Get
            Return Me._szRequiredAttachmentTypes
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szRequiredAttachmentTypes, value) = false) Then
                Me.SendPropertyChanging
                Me._szRequiredAttachmentTypes = value
                Me.SendPropertyChanged("szRequiredAttachmentTypes")
            End If
        End Set
    End Property
    
    <Column(Storage:="_bytInvoice1", DbType:="TinyInt")>  _
    Public Property bytInvoice1() As System.Nullable(Of Byte)
        Get
            Return Me._bytInvoice1
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (Me._bytInvoice1.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._bytInvoice1 = value
                Me.SendPropertyChanged("bytInvoice1")
            End If
        End Set
    End Property
    
    <Column(Storage:="_bytSingleInvoice", DbType:="TinyInt")>  _
    Public Property bytSingleInvoice() As System.Nullable(Of Byte)
        Get
            Return Me._bytSingleInvoice
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (Me._bytSingleInvoice.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._bytSingleInvoice = value
                Me.SendPropertyChanged("bytSingleInvoice")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' VarChar(25): as with the other strings, an over-long value is accepted here and rejected
    ''' only on submit.
    ''' </summary>
    <Column(Storage:="_szDepartmentCode", DbType:="VarChar(25)")>  _
    Public Property szDepartmentCode() As String
        Get
            Return Me._szDepartmentCode
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szDepartmentCode, value) = false) Then
                Me.SendPropertyChanging
                Me._szDepartmentCode = value
                Me.SendPropertyChanged("szDepartmentCode")
            End If
        End Set
    End Property
    
    <Column(Storage:="_bytVendorFeeApproval", DbType:="TinyInt")>  _
    Public Property bytVendorFeeApproval() As System.Nullable(Of Byte)
        Get
            Return Me._bytVendorFeeApproval
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (Me._bytVendorFeeApproval.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._bytVendorFeeApproval = value
                Me.SendPropertyChanged("bytVendorFeeApproval")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The final mapped column. Its setter follows the same compare, notify, assign, notify pattern
    ''' as every other property.
    ''' </summary>
    <Column(Storage:="_lContractedFeeTierLevelID", DbType:="Int")>  _
    Public Property lContractedFeeTierLevelID() As System.Nullable(Of Integer)
        Get
            Return Me._lContractedFeeTierLevelID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lContractedFeeTierLevelID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lContractedFeeTierLevelID = value
                Me.SendPropertyChanged("lContractedFeeTierLevelID")
            End If
        End Set
    End Property
#End Region
   
#Region "Change Property"
    ''' <summary>
    ''' A DataContext attaching to a tracked entity subscribes here. Firing before the field changes
    ''' is what lets it record the original values.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    ''' <summary>
    ''' Raised after the field holds the new value, so handlers that read the property see the
    ''' update.
    ''' </summary>
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Overridable so a subclass can add work before any edit. Every setter calls it, before its
    ''' assignment and only after detecting a real change.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the backing delegate VB generates for the event; with no
        ' subscribers the call does nothing.
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Called after the assignment with the property's own name, so handlers can tell which value
    ''' changed.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            ' A new args object is built per call because, unlike the changing event, each one
            ' carries a different property name.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
#End Region
End Class
