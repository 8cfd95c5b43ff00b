Option Strict On
Option Explicit On

Imports System
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<Table(Name:="dbo.viewCCVendorContractedFee")>  _
Partial Public Class viewCCVendorContractedFee_All
	
	Private _lCCVendorContractedFeeID As Integer
	
	Private _lContractedFeesRuleTypeID As System.Nullable(Of Integer)
	
	Private _lClientID As Integer
	
	Private _ClientCompanyName As String
	
	Private _ClientLocationID As Integer
	
	Private _ClientLocationName As String
	
	Private _VendorCompanyID As Integer
	
	Private _VendorCompanyName As String
	
	Private _VendorLocationID As Integer
	
	Private _VendorLocationName As String
	
	Private _lInvoiceServiceTypeID As Integer
	
	Private _szInvoiceServiceTypeName As String
	
	Private _szServiceUnitName As String
	
	Private _lAssignmentTypeID As Integer
	
	Private _szAssignmentTypeName As String
	
	Private _lAssignmentStatusID As Integer
	
	Private _szAssignmentStatusName As String
	
	Private _bytRequiresLenderApproval As System.Nullable(Of Byte)
	
	Private _iRestrictedDaysMinimum As System.Nullable(Of Short)
	
	Private _iRestrictedDaysMaximum As System.Nullable(Of Short)
	
	Private _bytRecoveryContingent As System.Nullable(Of Byte)
	
	Private _cFee As System.Nullable(Of Decimal)
	
	Private _iInvoiceFrequency As System.Nullable(Of Short)
	
	Private _iAssignmentFrequency As System.Nullable(Of Short)
	
	Private _szInsertID As String
	
	Private _dtInsertDate As System.Nullable(Of Date)
	
	Private _szLastUpdateID As String
	
	Private _dtLastUpdateDate As System.Nullable(Of Date)
	
	Private _dtLastSyncDate As System.Nullable(Of Date)
	
	Private _bytTaxable As System.Nullable(Of Byte)
	
	Private _bytStateTax As System.Nullable(Of Byte)
	
	Private _bytCountyTax As System.Nullable(Of Byte)
	
	Private _bytCityTax As System.Nullable(Of Byte)
	
	Private _bytVendorEditFeeWithoutApproval As System.Nullable(Of Byte)
	
	Private _cMaxFeeBeforeReview As System.Nullable(Of Decimal)
	
	Private _bytVendorEditFeeWithApproval As System.Nullable(Of Byte)
	
	Private _bytAutoInvoice As System.Nullable(Of Byte)
	
	Private _szRequiredAttachmentTypes As String
	
	Private _bytInvoice1 As System.Nullable(Of Byte)
	
	Private _bytSingleInvoice As System.Nullable(Of Byte)
	
	Private _szDepartmentCode As String
	
	Private _bytVendorFeeApproval As System.Nullable(Of Byte)
	
	Private _lContractedFeeTierLevelID As System.Nullable(Of Integer)
	
	Private _szTierName As String
	
	Private _lTierLevel As System.Nullable(Of Integer)
	
	Public Sub New()
		MyBase.New
	End Sub
	
	<Column(Storage:="_lCCVendorContractedFeeID", DbType:="Int NOT NULL")>  _
	Public Property lCCVendorContractedFeeID() As Integer
		Get
			Return Me._lCCVendorContractedFeeID
		End Get
		Set
			If ((Me._lCCVendorContractedFeeID = value)  _
						= false) Then
				Me._lCCVendorContractedFeeID = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_lContractedFeesRuleTypeID", DbType:="Int")>  _
	Public Property lContractedFeesRuleTypeID() As System.Nullable(Of Integer)
		Get
			Return Me._lContractedFeesRuleTypeID
		End Get
		Set
			If (Me._lContractedFeesRuleTypeID.Equals(value) = false) Then
				Me._lContractedFeesRuleTypeID = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_lClientID", DbType:="Int NOT NULL")>  _
	Public Property lClientID() As Integer
		Get
			Return Me._lClientID
		End Get
		Set
			If ((Me._lClientID = value)  _
						= false) Then
				Me._lClientID = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_ClientCompanyName", DbType:="VarChar(70)")>  _
	Public Property ClientCompanyName() As String
		Get
			Return Me._ClientCompanyName
		End Get
		Set
			If (String.Equals(Me._ClientCompanyName, value) = false) Then
				Me._ClientCompanyName = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_ClientLocationID", DbType:="Int NOT NULL")>  _
	Public Property ClientLocationID() As Integer
		Get
			Return Me._ClientLocationID
		End Get
		Set
			If ((Me._ClientLocationID = value)  _
						= false) Then
				Me._ClientLocationID = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_ClientLocationName", DbType:="VarChar(70)")>  _
	Public Property ClientLocationName() As String
		Get
			Return Me._ClientLocationName
		End Get
		Set
			If (String.Equals(Me._ClientLocationName, value) = false) Then
				Me._ClientLocationName = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_VendorCompanyID", DbType:="Int NOT NULL")>  _
	Public Property VendorCompanyID() As Integer
		Get
			Return Me._VendorCompanyID
		End Get
		Set
			If ((Me._VendorCompanyID = value)  _
						= false) Then
				Me._VendorCompanyID = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_VendorCompanyName", DbType:="VarChar(70)")>  _
	Public Property VendorCompanyName() As String
		Get
			Return Me._VendorCompanyName
		End Get
		Set
			If (String.Equals(Me._VendorCompanyName, value) = false) Then
				Me._VendorCompanyName = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_VendorLocationID", DbType:="Int NOT NULL")>  _
	Public Property VendorLocationID() As Integer
		Get
			Return Me._VendorLocationID
		End Get
		Set
			If ((Me._VendorLocationID = value)  _
						= false) Then
				Me._VendorLocationID = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_VendorLocationName", DbType:="VarChar(70)")>  _
	Public Property VendorLocationName() As String
		Get
			Return Me._VendorLocationName
		End Get
		Set
			If (String.Equals(Me._VendorLocationName, value) = false) Then
				Me._VendorLocationName = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_lInvoiceServiceTypeID", DbType:="Int NOT NULL")>  _
	Public Property lInvoiceServiceTypeID() As Integer
		Get
			Return Me._lInvoiceServiceTypeID
		End Get
		Set
			If ((Me._lInvoiceServiceTypeID = value)  _
						= false) Then
				Me._lInvoiceServiceTypeID = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_szInvoiceServiceTypeName", DbType:="VarChar(50)")>  _
	Public Property szInvoiceServiceTypeName() As String
		Get
			Return Me._szInvoiceServiceTypeName
		End Get
		Set
			If (String.Equals(Me._szInvoiceServiceTypeName, value) = false) Then
				Me._szInvoiceServiceTypeName = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_szServiceUnitName", DbType:="VarChar(50)")>  _
	Public Property szServiceUnitName() As String
		Get
			Return Me._szServiceUnitName
		End Get
		Set
			If (String.Equals(Me._szServiceUnitName, value) = false) Then
				Me._szServiceUnitName = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_lAssignmentTypeID", DbType:="Int NOT NULL")>  _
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
	
	<Column(Storage:="_szAssignmentTypeName", DbType:="VarChar(50)")>  _
	Public Property szAssignmentTypeName() As String
		Get
			Return Me._szAssignmentTypeName
		End Get
		Set
			If (String.Equals(Me._szAssignmentTypeName, value) = false) Then
				Me._szAssignmentTypeName = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_lAssignmentStatusID", DbType:="Int NOT NULL")>  _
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
	
	<Column(Storage:="_szAssignmentStatusName", DbType:="VarChar(50)")>  _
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
	
	<Column(Storage:="_bytRequiresLenderApproval", DbType:="TinyInt")>  _
	Public Property bytRequiresLenderApproval() As System.Nullable(Of Byte)
		Get
			Return Me._bytRequiresLenderApproval
		End Get
		Set
			If (Me._bytRequiresLenderApproval.Equals(value) = false) Then
				Me._bytRequiresLenderApproval = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_iRestrictedDaysMinimum", DbType:="SmallInt")>  _
	Public Property iRestrictedDaysMinimum() As System.Nullable(Of Short)
		Get
			Return Me._iRestrictedDaysMinimum
		End Get
		Set
			If (Me._iRestrictedDaysMinimum.Equals(value) = false) Then
				Me._iRestrictedDaysMinimum = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_iRestrictedDaysMaximum", DbType:="SmallInt")>  _
	Public Property iRestrictedDaysMaximum() As System.Nullable(Of Short)
		Get
			Return Me._iRestrictedDaysMaximum
		End Get
		Set
			If (Me._iRestrictedDaysMaximum.Equals(value) = false) Then
				Me._iRestrictedDaysMaximum = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_bytRecoveryContingent", DbType:="TinyInt")>  _
	Public Property bytRecoveryContingent() As System.Nullable(Of Byte)
		Get
			Return Me._bytRecoveryContingent
		End Get
		Set
			If (Me._bytRecoveryContingent.Equals(value) = false) Then
				Me._bytRecoveryContingent = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_cFee", DbType:="Money")>  _
	Public Property cFee() As System.Nullable(Of Decimal)
		Get
			Return Me._cFee
		End Get
		Set
			If (Me._cFee.Equals(value) = false) Then
				Me._cFee = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_iInvoiceFrequency", DbType:="SmallInt")>  _
	Public Property iInvoiceFrequency() As System.Nullable(Of Short)
		Get
			Return Me._iInvoiceFrequency
		End Get
		Set
			If (Me._iInvoiceFrequency.Equals(value) = false) Then
				Me._iInvoiceFrequency = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_iAssignmentFrequency", DbType:="SmallInt")>  _
	Public Property iAssignmentFrequency() As System.Nullable(Of Short)
		Get
			Return Me._iAssignmentFrequency
		End Get
		Set
			If (Me._iAssignmentFrequency.Equals(value) = false) Then
				Me._iAssignmentFrequency = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_szInsertID", DbType:="VarChar(50)")>  _
	Public Property szInsertID() As String
		Get
			Return Me._szInsertID
		End Get
		Set
			If (String.Equals(Me._szInsertID, value) = false) Then
				Me._szInsertID = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_dtInsertDate", DbType:="DateTime")>  _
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
	
	<Column(Storage:="_szLastUpdateID", DbType:="VarChar(50)")>  _
	Public Property szLastUpdateID() As String
		Get
			Return Me._szLastUpdateID
		End Get
		Set
			If (String.Equals(Me._szLastUpdateID, value) = false) Then
				Me._szLastUpdateID = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_dtLastUpdateDate", DbType:="DateTime")>  _
	Public Property dtLastUpdateDate() As System.Nullable(Of Date)
		Get
			Return Me._dtLastUpdateDate
		End Get
		Set
			If (Me._dtLastUpdateDate.Equals(value) = false) Then
				Me._dtLastUpdateDate = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_dtLastSyncDate", DbType:="DateTime")>  _
	Public Property dtLastSyncDate() As System.Nullable(Of Date)
		Get
			Return Me._dtLastSyncDate
		End Get
		Set
			If (Me._dtLastSyncDate.Equals(value) = false) Then
				Me._dtLastSyncDate = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_bytTaxable", DbType:="TinyInt")>  _
	Public Property bytTaxable() As System.Nullable(Of Byte)
		Get
			Return Me._bytTaxable
		End Get
		Set
			If (Me._bytTaxable.Equals(value) = false) Then
				Me._bytTaxable = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_bytStateTax", DbType:="TinyInt")>  _
	Public Property bytStateTax() As System.Nullable(Of Byte)
		Get
			Return Me._bytStateTax
		End Get
		Set
			If (Me._bytStateTax.Equals(value) = false) Then
				Me._bytStateTax = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_bytCountyTax", DbType:="TinyInt")>  _
	Public Property bytCountyTax() As System.Nullable(Of Byte)
		Get
			Return Me._bytCountyTax
		End Get
		Set
			If (Me._bytCountyTax.Equals(value) = false) Then
				Me._bytCountyTax = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_bytCityTax", DbType:="TinyInt")>  _
	Public Property bytCityTax() As System.Nullable(Of Byte)
		Get
			Return Me._bytCityTax
		End Get
		Set
			If (Me._bytCityTax.Equals(value) = false) Then
				Me._bytCityTax = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_bytVendorEditFeeWithoutApproval", DbType:="TinyInt")>  _
	Public Property bytVendorEditFeeWithoutApproval() As System.Nullable(Of Byte)
		Get
			Return Me._bytVendorEditFeeWithoutApproval
		End Get
		Set
			If (Me._bytVendorEditFeeWithoutApproval.Equals(value) = false) Then
				Me._bytVendorEditFeeWithoutApproval = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_cMaxFeeBeforeReview", DbType:="Money")>  _
	Public Property cMaxFeeBeforeReview() As System.Nullable(Of Decimal)
		Get
			Return Me._cMaxFeeBeforeReview
		End Get
		Set
			If (Me._cMaxFeeBeforeReview.Equals(value) = false) Then
				Me._cMaxFeeBeforeReview = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_bytVendorEditFeeWithApproval", DbType:="TinyInt")>  _
	Public Property bytVendorEditFeeWithApproval() As System.Nullable(Of Byte)
		Get
			Return Me._bytVendorEditFeeWithApproval
		End Get
		Set
			If (Me._bytVendorEditFeeWithApproval.Equals(value) = false) Then
				Me._bytVendorEditFeeWithApproval = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_bytAutoInvoice", DbType:="TinyInt")>  _
	Public Property bytAutoInvoice() As System.Nullable(Of Byte)
		Get
			Return Me._bytAutoInvoice
		End Get
		Set
			If (Me._bytAutoInvoice.Equals(value) = false) Then
				Me._bytAutoInvoice = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_szRequiredAttachmentTypes", DbType:="VarChar(200)")>  _
	Public Property szRequiredAttachmentTypes() As String
		Get
			Return Me._szRequiredAttachmentTypes
		End Get
		Set
			If (String.Equals(Me._szRequiredAttachmentTypes, value) = false) Then
				Me._szRequiredAttachmentTypes = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_bytInvoice1", DbType:="TinyInt")>  _
	Public Property bytInvoice1() As System.Nullable(Of Byte)
		Get
			Return Me._bytInvoice1
		End Get
		Set
			If (Me._bytInvoice1.Equals(value) = false) Then
				Me._bytInvoice1 = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_bytSingleInvoice", DbType:="TinyInt")>  _
	Public Property bytSingleInvoice() As System.Nullable(Of Byte)
		Get
			Return Me._bytSingleInvoice
		End Get
		Set
			If (Me._bytSingleInvoice.Equals(value) = false) Then
				Me._bytSingleInvoice = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_szDepartmentCode", DbType:="VarChar(25)")>  _
	Public Property szDepartmentCode() As String
		Get
			Return Me._szDepartmentCode
		End Get
		Set
			If (String.Equals(Me._szDepartmentCode, value) = false) Then
				Me._szDepartmentCode = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_bytVendorFeeApproval", DbType:="TinyInt")>  _
	Public Property bytVendorFeeApproval() As System.Nullable(Of Byte)
		Get
			Return Me._bytVendorFeeApproval
		End Get
		Set
			If (Me._bytVendorFeeApproval.Equals(value) = false) Then
				Me._bytVendorFeeApproval = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_lContractedFeeTierLevelID", DbType:="Int")>  _
	Public Property lContractedFeeTierLevelID() As System.Nullable(Of Integer)
		Get
			Return Me._lContractedFeeTierLevelID
		End Get
		Set
			If (Me._lContractedFeeTierLevelID.Equals(value) = false) Then
				Me._lContractedFeeTierLevelID = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_szTierName", DbType:="VarChar(50)")>  _
	Public Property szTierName() As String
		Get
			Return Me._szTierName
		End Get
		Set
			If (String.Equals(Me._szTierName, value) = false) Then
				Me._szTierName = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_lTierLevel", DbType:="Int")>  _
	Public Property lTierLevel() As System.Nullable(Of Integer)
		Get
			Return Me._lTierLevel
		End Get
		Set
			If (Me._lTierLevel.Equals(value) = false) Then
				Me._lTierLevel = value
			End If
		End Set
	End Property
End Class
