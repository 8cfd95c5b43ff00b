Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.viewAssignmentDetailSummary")> _
Public Class viewAssignmentDetailSummary_All
	
	Private _sAssignmentID As String
	
	Private _lAssignmentIdentity As Integer
	
	Private _lCompanyID As System.Nullable(Of Integer)
	
	Private _szCompanyName As String
	
	Private _lPrimaryLocationID As System.Nullable(Of Integer)
	
	Private _lCompanyLocationID As System.Nullable(Of Integer)
	
	Private _szLocationName As String
	
	Private _sBusinessPhoneCountryCode As String
	
	Private _sBusinessPhoneAreaCode As String
	
	Private _sBusinessPhone As String
	
	Private _sBusinessFAXCountryCode As String
	
	Private _sBusinessFAXAreaCode As String
	
	Private _sBusinessFAX As String
	
	Private _szBillAddress1 As String
	
	Private _szBillAddress2 As String
	
	Private _szBillCity As String
	
	Private _szStateName As String
	
	Private _sStateCode As String
	
	Private _szBillZipcode As String
	
	Private _ClientLocationID As System.Nullable(Of Integer)
	
	Private _ClientCompanyID As System.Nullable(Of Integer)
	
	Private _ClientAccountNumber As String
	
	Private _ClientCompanyName As String
	
	Private _ClientLocationName As String
	
	Private _ClientBusinessPhoneCountryCode As String
	
	Private _ClientBusinessPhoneAreaCode As String
	
	Private _ClientBusinessPhone As String
	
	Private _ClientBusinessFAXCountryCode As String
	
	Private _ClientBusinessFAXAreaCode As String
	
	Private _ClientBusinessFAX As String
	
	Private _ClientBillAddress1 As String
	
	Private _ClientBillAddress2 As String
	
	Private _ClientBillCity As String
	
	Private _ClientStateName As String
	
	Private _ClientStateCode As String
	
	Private _ClientBillZipcode As String
	
	Private _szLegalOwnerName As String
	
	Private _szLegalOwnerAccountNumber As String
	
	Private _lAssignmentStatusID As Integer
	
	Private _szAssignmentStatusName As String
	
	Private _dtAssignmentStatusDate As Date
	
	Private _szAssignmentTypeName As String
	
	Private _bytDispatchedFlag As System.Nullable(Of Byte)
	
	Private _dtDispatchedDate As System.Nullable(Of Date)
	
	Private _bytPhotosRequiredFlag As System.Nullable(Of Byte)
	
	Private _bytAuthorityNotifiedFlag As System.Nullable(Of Byte)
	
	Private _lPaycardQuantity As System.Nullable(Of Integer)
	
	Private _lInvoiceQuantity As System.Nullable(Of Integer)
	
	Private _bytHotFlag As System.Nullable(Of Byte)
	
	Private _szSpecialInstructions As String
	
	Private _szLoanNumber As String
	
	Private _dtPastDueDate As System.Nullable(Of Date)
	
	Private _lDaysPastDue As System.Nullable(Of Integer)
	
	Private _cPayment As System.Nullable(Of Decimal)
	
	Private _cPastDueBalance As System.Nullable(Of Decimal)
	
	Private _cLoanBalance As System.Nullable(Of Decimal)
	
	Private _szAuthorizedBy As String
	
	Private _dtAuthorizedByDate As System.Nullable(Of Date)
	
	Private _szAcceptedBy As String
	
	Private _dtAcceptedDate As System.Nullable(Of Date)
	
	Private _dtAssignmentUpdateDate As System.Nullable(Of Date)
	
	Private _bytDeleteFlag As System.Nullable(Of Byte)
	
	Private _dtInsertDate As System.Nullable(Of Date)
	
	Private _ClientLocationDisabled As System.Nullable(Of Byte)
	
	Private _ClientLocationPastDueStatusID As System.Nullable(Of Integer)
	
	Private _ClientLocationAutoSyncAR As System.Nullable(Of Byte)
	
	Private _lCompanyRestrictionTypeID As System.Nullable(Of Integer)
	
	Public Sub New()
		MyBase.New
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAssignmentID", DbType:="Char(36) NOT NULL", CanBeNull:=false)>  _
	Public Property sAssignmentID() As String
		Get
			Return Me._sAssignmentID
		End Get
		Set
			If (String.Equals(Me._sAssignmentID, value) = false) Then
				Me._sAssignmentID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAssignmentIdentity", DbType:="Int NOT NULL")>  _
	Public Property lAssignmentIdentity() As Integer
		Get
			Return Me._lAssignmentIdentity
		End Get
		Set
			If ((Me._lAssignmentIdentity = value)  _
						= false) Then
				Me._lAssignmentIdentity = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCompanyID", DbType:="Int")>  _
	Public Property lCompanyID() As System.Nullable(Of Integer)
		Get
			Return Me._lCompanyID
		End Get
		Set
			If (Me._lCompanyID.Equals(value) = false) Then
				Me._lCompanyID = value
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lPrimaryLocationID", DbType:="Int")>  _
	Public Property lPrimaryLocationID() As System.Nullable(Of Integer)
		Get
			Return Me._lPrimaryLocationID
		End Get
		Set
			If (Me._lPrimaryLocationID.Equals(value) = false) Then
				Me._lPrimaryLocationID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCompanyLocationID", DbType:="Int")>  _
	Public Property lCompanyLocationID() As System.Nullable(Of Integer)
		Get
			Return Me._lCompanyLocationID
		End Get
		Set
			If (Me._lCompanyLocationID.Equals(value) = false) Then
				Me._lCompanyLocationID = value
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sBusinessPhoneCountryCode", DbType:="Char(3)")>  _
	Public Property sBusinessPhoneCountryCode() As String
		Get
			Return Me._sBusinessPhoneCountryCode
		End Get
		Set
			If (String.Equals(Me._sBusinessPhoneCountryCode, value) = false) Then
				Me._sBusinessPhoneCountryCode = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sBusinessPhoneAreaCode", DbType:="Char(3)")>  _
	Public Property sBusinessPhoneAreaCode() As String
		Get
			Return Me._sBusinessPhoneAreaCode
		End Get
		Set
			If (String.Equals(Me._sBusinessPhoneAreaCode, value) = false) Then
				Me._sBusinessPhoneAreaCode = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sBusinessPhone", DbType:="Char(7)")>  _
	Public Property sBusinessPhone() As String
		Get
			Return Me._sBusinessPhone
		End Get
		Set
			If (String.Equals(Me._sBusinessPhone, value) = false) Then
				Me._sBusinessPhone = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sBusinessFAXCountryCode", DbType:="Char(3)")>  _
	Public Property sBusinessFAXCountryCode() As String
		Get
			Return Me._sBusinessFAXCountryCode
		End Get
		Set
			If (String.Equals(Me._sBusinessFAXCountryCode, value) = false) Then
				Me._sBusinessFAXCountryCode = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sBusinessFAXAreaCode", DbType:="Char(3)")>  _
	Public Property sBusinessFAXAreaCode() As String
		Get
			Return Me._sBusinessFAXAreaCode
		End Get
		Set
			If (String.Equals(Me._sBusinessFAXAreaCode, value) = false) Then
				Me._sBusinessFAXAreaCode = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sBusinessFAX", DbType:="Char(7)")>  _
	Public Property sBusinessFAX() As String
		Get
			Return Me._sBusinessFAX
		End Get
		Set
			If (String.Equals(Me._sBusinessFAX, value) = false) Then
				Me._sBusinessFAX = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szBillAddress1", DbType:="VarChar(50)")>  _
	Public Property szBillAddress1() As String
		Get
			Return Me._szBillAddress1
		End Get
		Set
			If (String.Equals(Me._szBillAddress1, value) = false) Then
				Me._szBillAddress1 = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szBillAddress2", DbType:="VarChar(50)")>  _
	Public Property szBillAddress2() As String
		Get
			Return Me._szBillAddress2
		End Get
		Set
			If (String.Equals(Me._szBillAddress2, value) = false) Then
				Me._szBillAddress2 = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szBillCity", DbType:="VarChar(30)")>  _
	Public Property szBillCity() As String
		Get
			Return Me._szBillCity
		End Get
		Set
			If (String.Equals(Me._szBillCity, value) = false) Then
				Me._szBillCity = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szStateName", DbType:="VarChar(50)")>  _
	Public Property szStateName() As String
		Get
			Return Me._szStateName
		End Get
		Set
			If (String.Equals(Me._szStateName, value) = false) Then
				Me._szStateName = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sStateCode", DbType:="Char(2)")>  _
	Public Property sStateCode() As String
		Get
			Return Me._sStateCode
		End Get
		Set
			If (String.Equals(Me._sStateCode, value) = false) Then
				Me._sStateCode = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szBillZipcode", DbType:="VarChar(10)")>  _
	Public Property szBillZipcode() As String
		Get
			Return Me._szBillZipcode
		End Get
		Set
			If (String.Equals(Me._szBillZipcode, value) = false) Then
				Me._szBillZipcode = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ClientLocationID", DbType:="Int")>  _
	Public Property ClientLocationID() As System.Nullable(Of Integer)
		Get
			Return Me._ClientLocationID
		End Get
		Set
			If (Me._ClientLocationID.Equals(value) = false) Then
				Me._ClientLocationID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ClientCompanyID", DbType:="Int")>  _
	Public Property ClientCompanyID() As System.Nullable(Of Integer)
		Get
			Return Me._ClientCompanyID
		End Get
		Set
			If (Me._ClientCompanyID.Equals(value) = false) Then
				Me._ClientCompanyID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ClientAccountNumber", DbType:="VarChar(50)")>  _
	Public Property ClientAccountNumber() As String
		Get
			Return Me._ClientAccountNumber
		End Get
		Set
			If (String.Equals(Me._ClientAccountNumber, value) = false) Then
				Me._ClientAccountNumber = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ClientCompanyName", DbType:="VarChar(70)")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ClientLocationName", DbType:="VarChar(70)")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ClientBusinessPhoneCountryCode", DbType:="Char(3)")>  _
	Public Property ClientBusinessPhoneCountryCode() As String
		Get
			Return Me._ClientBusinessPhoneCountryCode
		End Get
		Set
			If (String.Equals(Me._ClientBusinessPhoneCountryCode, value) = false) Then
				Me._ClientBusinessPhoneCountryCode = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ClientBusinessPhoneAreaCode", DbType:="Char(3)")>  _
	Public Property ClientBusinessPhoneAreaCode() As String
		Get
			Return Me._ClientBusinessPhoneAreaCode
		End Get
		Set
			If (String.Equals(Me._ClientBusinessPhoneAreaCode, value) = false) Then
				Me._ClientBusinessPhoneAreaCode = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ClientBusinessPhone", DbType:="Char(7)")>  _
	Public Property ClientBusinessPhone() As String
		Get
			Return Me._ClientBusinessPhone
		End Get
		Set
			If (String.Equals(Me._ClientBusinessPhone, value) = false) Then
				Me._ClientBusinessPhone = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ClientBusinessFAXCountryCode", DbType:="Char(3)")>  _
	Public Property ClientBusinessFAXCountryCode() As String
		Get
			Return Me._ClientBusinessFAXCountryCode
		End Get
		Set
			If (String.Equals(Me._ClientBusinessFAXCountryCode, value) = false) Then
				Me._ClientBusinessFAXCountryCode = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ClientBusinessFAXAreaCode", DbType:="Char(3)")>  _
	Public Property ClientBusinessFAXAreaCode() As String
		Get
			Return Me._ClientBusinessFAXAreaCode
		End Get
		Set
			If (String.Equals(Me._ClientBusinessFAXAreaCode, value) = false) Then
				Me._ClientBusinessFAXAreaCode = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ClientBusinessFAX", DbType:="Char(7)")>  _
	Public Property ClientBusinessFAX() As String
		Get
			Return Me._ClientBusinessFAX
		End Get
		Set
			If (String.Equals(Me._ClientBusinessFAX, value) = false) Then
				Me._ClientBusinessFAX = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ClientBillAddress1", DbType:="VarChar(50)")>  _
	Public Property ClientBillAddress1() As String
		Get
			Return Me._ClientBillAddress1
		End Get
		Set
			If (String.Equals(Me._ClientBillAddress1, value) = false) Then
				Me._ClientBillAddress1 = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ClientBillAddress2", DbType:="VarChar(50)")>  _
	Public Property ClientBillAddress2() As String
		Get
			Return Me._ClientBillAddress2
		End Get
		Set
			If (String.Equals(Me._ClientBillAddress2, value) = false) Then
				Me._ClientBillAddress2 = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ClientBillCity", DbType:="VarChar(30)")>  _
	Public Property ClientBillCity() As String
		Get
			Return Me._ClientBillCity
		End Get
		Set
			If (String.Equals(Me._ClientBillCity, value) = false) Then
				Me._ClientBillCity = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ClientStateName", DbType:="VarChar(50)")>  _
	Public Property ClientStateName() As String
		Get
			Return Me._ClientStateName
		End Get
		Set
			If (String.Equals(Me._ClientStateName, value) = false) Then
				Me._ClientStateName = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ClientStateCode", DbType:="Char(2)")>  _
	Public Property ClientStateCode() As String
		Get
			Return Me._ClientStateCode
		End Get
		Set
			If (String.Equals(Me._ClientStateCode, value) = false) Then
				Me._ClientStateCode = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ClientBillZipcode", DbType:="VarChar(10)")>  _
	Public Property ClientBillZipcode() As String
		Get
			Return Me._ClientBillZipcode
		End Get
		Set
			If (String.Equals(Me._ClientBillZipcode, value) = false) Then
				Me._ClientBillZipcode = value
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLegalOwnerAccountNumber", DbType:="VarChar(50)")>  _
	Public Property szLegalOwnerAccountNumber() As String
		Get
			Return Me._szLegalOwnerAccountNumber
		End Get
		Set
			If (String.Equals(Me._szLegalOwnerAccountNumber, value) = false) Then
				Me._szLegalOwnerAccountNumber = value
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtAssignmentStatusDate", DbType:="DateTime NOT NULL")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szAssignmentTypeName", DbType:="VarChar(50)")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytDispatchedFlag", DbType:="TinyInt")>  _
	Public Property bytDispatchedFlag() As System.Nullable(Of Byte)
		Get
			Return Me._bytDispatchedFlag
		End Get
		Set
			If (Me._bytDispatchedFlag.Equals(value) = false) Then
				Me._bytDispatchedFlag = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtDispatchedDate", DbType:="DateTime")>  _
	Public Property dtDispatchedDate() As System.Nullable(Of Date)
		Get
			Return Me._dtDispatchedDate
		End Get
		Set
			If (Me._dtDispatchedDate.Equals(value) = false) Then
				Me._dtDispatchedDate = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytPhotosRequiredFlag", DbType:="TinyInt")>  _
	Public Property bytPhotosRequiredFlag() As System.Nullable(Of Byte)
		Get
			Return Me._bytPhotosRequiredFlag
		End Get
		Set
			If (Me._bytPhotosRequiredFlag.Equals(value) = false) Then
				Me._bytPhotosRequiredFlag = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytAuthorityNotifiedFlag", DbType:="TinyInt")>  _
	Public Property bytAuthorityNotifiedFlag() As System.Nullable(Of Byte)
		Get
			Return Me._bytAuthorityNotifiedFlag
		End Get
		Set
			If (Me._bytAuthorityNotifiedFlag.Equals(value) = false) Then
				Me._bytAuthorityNotifiedFlag = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lPaycardQuantity", DbType:="Int")>  _
	Public Property lPaycardQuantity() As System.Nullable(Of Integer)
		Get
			Return Me._lPaycardQuantity
		End Get
		Set
			If (Me._lPaycardQuantity.Equals(value) = false) Then
				Me._lPaycardQuantity = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lInvoiceQuantity", DbType:="Int")>  _
	Public Property lInvoiceQuantity() As System.Nullable(Of Integer)
		Get
			Return Me._lInvoiceQuantity
		End Get
		Set
			If (Me._lInvoiceQuantity.Equals(value) = false) Then
				Me._lInvoiceQuantity = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytHotFlag", DbType:="TinyInt")>  _
	Public Property bytHotFlag() As System.Nullable(Of Byte)
		Get
			Return Me._bytHotFlag
		End Get
		Set
			If (Me._bytHotFlag.Equals(value) = false) Then
				Me._bytHotFlag = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szSpecialInstructions", DbType:="VarChar(1024)")>  _
	Public Property szSpecialInstructions() As String
		Get
			Return Me._szSpecialInstructions
		End Get
		Set
			If (String.Equals(Me._szSpecialInstructions, value) = false) Then
				Me._szSpecialInstructions = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLoanNumber", DbType:="VarChar(50)")>  _
	Public Property szLoanNumber() As String
		Get
			Return Me._szLoanNumber
		End Get
		Set
			If (String.Equals(Me._szLoanNumber, value) = false) Then
				Me._szLoanNumber = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtPastDueDate", DbType:="DateTime")>  _
	Public Property dtPastDueDate() As System.Nullable(Of Date)
		Get
			Return Me._dtPastDueDate
		End Get
		Set
			If (Me._dtPastDueDate.Equals(value) = false) Then
				Me._dtPastDueDate = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lDaysPastDue", DbType:="Int")>  _
	Public Property lDaysPastDue() As System.Nullable(Of Integer)
		Get
			Return Me._lDaysPastDue
		End Get
		Set
			If (Me._lDaysPastDue.Equals(value) = false) Then
				Me._lDaysPastDue = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_cPayment", DbType:="Money")>  _
	Public Property cPayment() As System.Nullable(Of Decimal)
		Get
			Return Me._cPayment
		End Get
		Set
			If (Me._cPayment.Equals(value) = false) Then
				Me._cPayment = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_cPastDueBalance", DbType:="Money")>  _
	Public Property cPastDueBalance() As System.Nullable(Of Decimal)
		Get
			Return Me._cPastDueBalance
		End Get
		Set
			If (Me._cPastDueBalance.Equals(value) = false) Then
				Me._cPastDueBalance = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_cLoanBalance", DbType:="Money")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szAuthorizedBy", DbType:="VarChar(50)")>  _
	Public Property szAuthorizedBy() As String
		Get
			Return Me._szAuthorizedBy
		End Get
		Set
			If (String.Equals(Me._szAuthorizedBy, value) = false) Then
				Me._szAuthorizedBy = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtAuthorizedByDate", DbType:="DateTime")>  _
	Public Property dtAuthorizedByDate() As System.Nullable(Of Date)
		Get
			Return Me._dtAuthorizedByDate
		End Get
		Set
			If (Me._dtAuthorizedByDate.Equals(value) = false) Then
				Me._dtAuthorizedByDate = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szAcceptedBy", DbType:="VarChar(50)")>  _
	Public Property szAcceptedBy() As String
		Get
			Return Me._szAcceptedBy
		End Get
		Set
			If (String.Equals(Me._szAcceptedBy, value) = false) Then
				Me._szAcceptedBy = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtAcceptedDate", DbType:="DateTime")>  _
	Public Property dtAcceptedDate() As System.Nullable(Of Date)
		Get
			Return Me._dtAcceptedDate
		End Get
		Set
			If (Me._dtAcceptedDate.Equals(value) = false) Then
				Me._dtAcceptedDate = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtAssignmentUpdateDate", DbType:="DateTime")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytDeleteFlag", DbType:="TinyInt")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtInsertDate", DbType:="DateTime")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ClientLocationDisabled", DbType:="TinyInt")>  _
	Public Property ClientLocationDisabled() As System.Nullable(Of Byte)
		Get
			Return Me._ClientLocationDisabled
		End Get
		Set
			If (Me._ClientLocationDisabled.Equals(value) = false) Then
				Me._ClientLocationDisabled = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ClientLocationPastDueStatusID", DbType:="Int")>  _
	Public Property ClientLocationPastDueStatusID() As System.Nullable(Of Integer)
		Get
			Return Me._ClientLocationPastDueStatusID
		End Get
		Set
			If (Me._ClientLocationPastDueStatusID.Equals(value) = false) Then
				Me._ClientLocationPastDueStatusID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ClientLocationAutoSyncAR", DbType:="TinyInt")>  _
	Public Property ClientLocationAutoSyncAR() As System.Nullable(Of Byte)
		Get
			Return Me._ClientLocationAutoSyncAR
		End Get
		Set
			If (Me._ClientLocationAutoSyncAR.Equals(value) = false) Then
				Me._ClientLocationAutoSyncAR = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCompanyRestrictionTypeID", DbType:="Int")>  _
	Public Property lCompanyRestrictionTypeID() As System.Nullable(Of Integer)
		Get
			Return Me._lCompanyRestrictionTypeID
		End Get
		Set
			If (Me._lCompanyRestrictionTypeID.Equals(value) = false) Then
				Me._lCompanyRestrictionTypeID = value
			End If
		End Set
	End Property
End Class
