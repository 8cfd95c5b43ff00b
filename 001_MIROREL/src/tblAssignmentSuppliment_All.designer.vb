Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblAssignmentSuppliment")>  _
Public Class tblAssignmentSuppliment_All
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _sAssignmentSupplimentID As String
	
	Private _lOCID As Integer
	
	Private _lORID As System.Nullable(Of Integer)
	
	Private _lOLID As Integer
	
	Private _sAssignmentID As String
	
	Private _szHiddenAccountNumber As String
	
	Private _lBillingDueDay As System.Nullable(Of Integer)
	
	Private _dtChargeOffDate As System.Nullable(Of Date)
	
	Private _cChargeOffAmount As System.Nullable(Of Decimal)
	
	Private _cPrincipalAmount As System.Nullable(Of Decimal)
	
	Private _cLastPaymentAmount As System.Nullable(Of Decimal)
	
	Private _cInterestAmount As System.Nullable(Of Decimal)
	
	Private _cFeesAndOtherAmount As System.Nullable(Of Decimal)
	
	Private _lNumberOfPaymentsMade As System.Nullable(Of Integer)
	
	Private _dtContractDate As System.Nullable(Of Date)
	
	Private _dtRecallDate As System.Nullable(Of Date)
	
	Private _lPlacementPeriod As System.Nullable(Of Integer)
	
	Private _cPlacementAmount As System.Nullable(Of Decimal)
	
	Private _lCollectionStoppedReasonCode As System.Nullable(Of Integer)
	
	Private _dtRepossessionDate As System.Nullable(Of Date)
	
	Private _cRepossessionFeeAmount As System.Nullable(Of Decimal)
	
	Private _szStorageName As String
	
	Private _szStorageAddress1 As String
	
	Private _szStorageAddress2 As String
	
	Private _szStorageCity As String
	
	Private _szStorageStateCode As String
	
	Private _szStorageZip As String
	
	Private _szBankruptcyCaseID As String
	
	Private _lBankruptcyChapterCode As System.Nullable(Of Integer)
	
	Private _dtBankruptcyFileDate As System.Nullable(Of Date)
	
	Private _szBankruptcyAttyName As String
	
	Private _sBankruptcyAttyCountryCode As String
	
	Private _sBankruptcyAttyAreaCode As String
	
	Private _sBankruptcyAttyPhoneNumber As String
	
	Private _szBankruptcyAttyExtension As String
	
	Private _dtDeceasedDate As System.Nullable(Of Date)
	
	Private _szDeceasedCity As String
	
	Private _szDeceasedInformantName As String
	
	Private _szDeceasedInformantAddress1 As String
	
	Private _szDeceasedInformantAddress2 As String
	
	Private _szDeceasedInformantCity As String
	
	Private _szDeceasedInformantStateCode As String
	
	Private _szDeceasedInformantZip As String
	
	Private _sDeceasedInformantCountryCode As String
	
	Private _sDeceasedInformantAreaCode As String
	
	Private _sDeceasedInformantPhoneNumber As String
	
	Private _szDeceasedInformantExtension As String
	
	Private _szDeceasedCounty As String
	
	Private _bytGatewayCalled As System.Nullable(Of Byte)
	
	Private _lGatewayType As System.Nullable(Of Integer)
	
	Private _dtLastSyncDate As System.Nullable(Of Date)
	
	Private _szInsertID As String
	
	Private _dtInsertDate As System.Nullable(Of Date)
	
	Private _szLastUpdateID As String
	
	Private _dtLastUpdateDate As System.Nullable(Of Date)
	
	Private _iConcurrencyID As System.Nullable(Of Short)
	
	Private _bytContactMade As System.Nullable(Of Byte)
	
	Private _dtLastRepNoteDate As System.Nullable(Of Date)
	
	Private _sDebtorHasUnitID As String
	
	Private _sDebtorAddressHasUnitID As String
	
	Private _lAssignmentSubStatusID As System.Nullable(Of Integer)
	
	Private _szLenderTier As String
	
	Private _szAcctType As String
	
	Private _dtLossDate As System.Nullable(Of Date)
	
	Private _cUnPaidBalance As System.Nullable(Of Decimal)
	
	Private _szLastPaymentType As String
	
	Private _lNumberPaymentsDelinquent As System.Nullable(Of Integer)
	
	Private _bytFlagLPR As System.Nullable(Of Byte)
	
	Private _cVehicleValue As System.Nullable(Of Decimal)
	
	Private _cPrincipalValue As System.Nullable(Of Decimal)
	
	Private _cOSB As System.Nullable(Of Decimal)
	
	Private _cAWV As System.Nullable(Of Decimal)
	
	Private _dtLienSaleDate As System.Nullable(Of Date)
	
	Public Sub New()
		MyBase.New
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAssignmentSupplimentID", DbType:="Char(36) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>  _
	Public Property sAssignmentSupplimentID() As String
		Get
			Return Me._sAssignmentSupplimentID
		End Get
		Set
			If (String.Equals(Me._sAssignmentSupplimentID, value) = false) Then
				Me.SendPropertyChanging()
				Me._sAssignmentSupplimentID = value
				Me.SendPropertyChanged("sAssignmentSupplimentID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", DbType:="Int NOT NULL")>  _
	Public Property lOCID() As Integer
		Get
			Return Me._lOCID
		End Get
		Set
			If ((Me._lOCID = value)  _
						= false) Then
				Me.SendPropertyChanging()
				Me._lOCID = value
				Me.SendPropertyChanged("lOCID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lORID", DbType:="Int")>  _
	Public Property lORID() As System.Nullable(Of Integer)
		Get
			Return Me._lORID
		End Get
		Set
			If (Me._lORID.Equals(value) = false) Then
				Me.SendPropertyChanging()
				Me._lORID = value
				Me.SendPropertyChanged("lORID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOLID", DbType:="Int NOT NULL")>  _
	Public Property lOLID() As Integer
		Get
			Return Me._lOLID
		End Get
		Set
			If ((Me._lOLID = value)  _
						= false) Then
				Me.SendPropertyChanging()
				Me._lOLID = value
				Me.SendPropertyChanged("lOLID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAssignmentID", DbType:="Char(36) NOT NULL", CanBeNull:=false)>  _
	Public Property sAssignmentID() As String
		Get
			Return Me._sAssignmentID
		End Get
		Set
			If (String.Equals(Me._sAssignmentID, value) = false) Then
				Me.SendPropertyChanging()
				Me._sAssignmentID = value
				Me.SendPropertyChanged("sAssignmentID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szHiddenAccountNumber", DbType:="VarChar(128)")>  _
	Public Property szHiddenAccountNumber() As String
		Get
			Return Me._szHiddenAccountNumber
		End Get
		Set
			If (String.Equals(Me._szHiddenAccountNumber, value) = false) Then
				Me.SendPropertyChanging()
				Me._szHiddenAccountNumber = value
				Me.SendPropertyChanged("szHiddenAccountNumber")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lBillingDueDay", DbType:="Int")>  _
	Public Property lBillingDueDay() As System.Nullable(Of Integer)
		Get
			Return Me._lBillingDueDay
		End Get
		Set
			If (Me._lBillingDueDay.Equals(value) = false) Then
				Me.SendPropertyChanging()
				Me._lBillingDueDay = value
				Me.SendPropertyChanged("lBillingDueDay")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtChargeOffDate", DbType:="DateTime")>  _
	Public Property dtChargeOffDate() As System.Nullable(Of Date)
		Get
			Return Me._dtChargeOffDate
		End Get
		Set
			If (Me._dtChargeOffDate.Equals(value) = false) Then
				Me.SendPropertyChanging()
				Me._dtChargeOffDate = value
				Me.SendPropertyChanged("dtChargeOffDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_cChargeOffAmount", DbType:="Money")>  _
	Public Property cChargeOffAmount() As System.Nullable(Of Decimal)
		Get
			Return Me._cChargeOffAmount
		End Get
		Set
			If (Me._cChargeOffAmount.Equals(value) = false) Then
				Me.SendPropertyChanging()
				Me._cChargeOffAmount = value
				Me.SendPropertyChanged("cChargeOffAmount")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_cPrincipalAmount", DbType:="Money")>  _
	Public Property cPrincipalAmount() As System.Nullable(Of Decimal)
		Get
			Return Me._cPrincipalAmount
		End Get
		Set
			If (Me._cPrincipalAmount.Equals(value) = false) Then
				Me.SendPropertyChanging()
				Me._cPrincipalAmount = value
				Me.SendPropertyChanged("cPrincipalAmount")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_cLastPaymentAmount", DbType:="Money")>  _
	Public Property cLastPaymentAmount() As System.Nullable(Of Decimal)
		Get
			Return Me._cLastPaymentAmount
		End Get
		Set
			If (Me._cLastPaymentAmount.Equals(value) = false) Then
				Me.SendPropertyChanging()
				Me._cLastPaymentAmount = value
				Me.SendPropertyChanged("cLastPaymentAmount")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_cInterestAmount", DbType:="Money")>  _
	Public Property cInterestAmount() As System.Nullable(Of Decimal)
		Get
			Return Me._cInterestAmount
		End Get
		Set
			If (Me._cInterestAmount.Equals(value) = false) Then
				Me.SendPropertyChanging()
				Me._cInterestAmount = value
				Me.SendPropertyChanged("cInterestAmount")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_cFeesAndOtherAmount", DbType:="Money")>  _
	Public Property cFeesAndOtherAmount() As System.Nullable(Of Decimal)
		Get
			Return Me._cFeesAndOtherAmount
		End Get
		Set
			If (Me._cFeesAndOtherAmount.Equals(value) = false) Then
				Me.SendPropertyChanging()
				Me._cFeesAndOtherAmount = value
				Me.SendPropertyChanged("cFeesAndOtherAmount")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lNumberOfPaymentsMade", DbType:="Int")>  _
	Public Property lNumberOfPaymentsMade() As System.Nullable(Of Integer)
		Get
			Return Me._lNumberOfPaymentsMade
		End Get
		Set
			If (Me._lNumberOfPaymentsMade.Equals(value) = false) Then
				Me.SendPropertyChanging()
				Me._lNumberOfPaymentsMade = value
				Me.SendPropertyChanged("lNumberOfPaymentsMade")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtContractDate", DbType:="DateTime")>  _
	Public Property dtContractDate() As System.Nullable(Of Date)
		Get
			Return Me._dtContractDate
		End Get
		Set
			If (Me._dtContractDate.Equals(value) = false) Then
				Me.SendPropertyChanging()
				Me._dtContractDate = value
				Me.SendPropertyChanged("dtContractDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtRecallDate", DbType:="DateTime")>  _
	Public Property dtRecallDate() As System.Nullable(Of Date)
		Get
			Return Me._dtRecallDate
		End Get
		Set
			If (Me._dtRecallDate.Equals(value) = false) Then
				Me.SendPropertyChanging()
				Me._dtRecallDate = value
				Me.SendPropertyChanged("dtRecallDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lPlacementPeriod", DbType:="Int")>  _
	Public Property lPlacementPeriod() As System.Nullable(Of Integer)
		Get
			Return Me._lPlacementPeriod
		End Get
		Set
			If (Me._lPlacementPeriod.Equals(value) = false) Then
				Me.SendPropertyChanging()
				Me._lPlacementPeriod = value
				Me.SendPropertyChanged("lPlacementPeriod")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_cPlacementAmount", DbType:="Money")>  _
	Public Property cPlacementAmount() As System.Nullable(Of Decimal)
		Get
			Return Me._cPlacementAmount
		End Get
		Set
			If (Me._cPlacementAmount.Equals(value) = false) Then
				Me.SendPropertyChanging()
				Me._cPlacementAmount = value
				Me.SendPropertyChanged("cPlacementAmount")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCollectionStoppedReasonCode", DbType:="Int")>  _
	Public Property lCollectionStoppedReasonCode() As System.Nullable(Of Integer)
		Get
			Return Me._lCollectionStoppedReasonCode
		End Get
		Set
			If (Me._lCollectionStoppedReasonCode.Equals(value) = false) Then
				Me.SendPropertyChanging()
				Me._lCollectionStoppedReasonCode = value
				Me.SendPropertyChanged("lCollectionStoppedReasonCode")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtRepossessionDate", DbType:="DateTime")>  _
	Public Property dtRepossessionDate() As System.Nullable(Of Date)
		Get
			Return Me._dtRepossessionDate
		End Get
		Set
			If (Me._dtRepossessionDate.Equals(value) = false) Then
				Me.SendPropertyChanging()
				Me._dtRepossessionDate = value
				Me.SendPropertyChanged("dtRepossessionDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_cRepossessionFeeAmount", DbType:="Money")>  _
	Public Property cRepossessionFeeAmount() As System.Nullable(Of Decimal)
		Get
			Return Me._cRepossessionFeeAmount
		End Get
		Set
			If (Me._cRepossessionFeeAmount.Equals(value) = false) Then
				Me.SendPropertyChanging()
				Me._cRepossessionFeeAmount = value
				Me.SendPropertyChanged("cRepossessionFeeAmount")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szStorageName", DbType:="VarChar(50)")>  _
	Public Property szStorageName() As String
		Get
			Return Me._szStorageName
		End Get
		Set
			If (String.Equals(Me._szStorageName, value) = false) Then
				Me.SendPropertyChanging()
				Me._szStorageName = value
				Me.SendPropertyChanged("szStorageName")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szStorageAddress1", DbType:="VarChar(30)")>  _
	Public Property szStorageAddress1() As String
		Get
			Return Me._szStorageAddress1
		End Get
		Set
			If (String.Equals(Me._szStorageAddress1, value) = false) Then
				Me.SendPropertyChanging()
				Me._szStorageAddress1 = value
				Me.SendPropertyChanged("szStorageAddress1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szStorageAddress2", DbType:="VarChar(30)")>  _
	Public Property szStorageAddress2() As String
		Get
			Return Me._szStorageAddress2
		End Get
		Set
			If (String.Equals(Me._szStorageAddress2, value) = false) Then
				Me.SendPropertyChanging()
				Me._szStorageAddress2 = value
				Me.SendPropertyChanged("szStorageAddress2")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szStorageCity", DbType:="VarChar(30)")>  _
	Public Property szStorageCity() As String
		Get
			Return Me._szStorageCity
		End Get
		Set
			If (String.Equals(Me._szStorageCity, value) = false) Then
				Me.SendPropertyChanging()
				Me._szStorageCity = value
				Me.SendPropertyChanged("szStorageCity")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szStorageStateCode", DbType:="VarChar(2)")>  _
	Public Property szStorageStateCode() As String
		Get
			Return Me._szStorageStateCode
		End Get
		Set
			If (String.Equals(Me._szStorageStateCode, value) = false) Then
				Me.SendPropertyChanging()
				Me._szStorageStateCode = value
				Me.SendPropertyChanged("szStorageStateCode")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szStorageZip", DbType:="VarChar(10)")>  _
	Public Property szStorageZip() As String
		Get
			Return Me._szStorageZip
		End Get
		Set
			If (String.Equals(Me._szStorageZip, value) = false) Then
				Me.SendPropertyChanging()
				Me._szStorageZip = value
				Me.SendPropertyChanged("szStorageZip")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szBankruptcyCaseID", DbType:="VarChar(25)")>  _
	Public Property szBankruptcyCaseID() As String
		Get
			Return Me._szBankruptcyCaseID
		End Get
		Set
			If (String.Equals(Me._szBankruptcyCaseID, value) = false) Then
				Me.SendPropertyChanging()
				Me._szBankruptcyCaseID = value
				Me.SendPropertyChanged("szBankruptcyCaseID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lBankruptcyChapterCode", DbType:="Int")>  _
	Public Property lBankruptcyChapterCode() As System.Nullable(Of Integer)
		Get
			Return Me._lBankruptcyChapterCode
		End Get
		Set
			If (Me._lBankruptcyChapterCode.Equals(value) = false) Then
				Me.SendPropertyChanging()
				Me._lBankruptcyChapterCode = value
				Me.SendPropertyChanged("lBankruptcyChapterCode")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtBankruptcyFileDate", DbType:="DateTime")>  _
	Public Property dtBankruptcyFileDate() As System.Nullable(Of Date)
		Get
			Return Me._dtBankruptcyFileDate
		End Get
		Set
			If (Me._dtBankruptcyFileDate.Equals(value) = false) Then
				Me.SendPropertyChanging()
				Me._dtBankruptcyFileDate = value
				Me.SendPropertyChanged("dtBankruptcyFileDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szBankruptcyAttyName", DbType:="VarChar(50)")>  _
	Public Property szBankruptcyAttyName() As String
		Get
			Return Me._szBankruptcyAttyName
		End Get
		Set
			If (String.Equals(Me._szBankruptcyAttyName, value) = false) Then
				Me.SendPropertyChanging()
				Me._szBankruptcyAttyName = value
				Me.SendPropertyChanged("szBankruptcyAttyName")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sBankruptcyAttyCountryCode", DbType:="Char(3)")>  _
	Public Property sBankruptcyAttyCountryCode() As String
		Get
			Return Me._sBankruptcyAttyCountryCode
		End Get
		Set
			If (String.Equals(Me._sBankruptcyAttyCountryCode, value) = false) Then
				Me.SendPropertyChanging()
				Me._sBankruptcyAttyCountryCode = value
				Me.SendPropertyChanged("sBankruptcyAttyCountryCode")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sBankruptcyAttyAreaCode", DbType:="Char(3)")>  _
	Public Property sBankruptcyAttyAreaCode() As String
		Get
			Return Me._sBankruptcyAttyAreaCode
		End Get
		Set
			If (String.Equals(Me._sBankruptcyAttyAreaCode, value) = false) Then
				Me.SendPropertyChanging()
				Me._sBankruptcyAttyAreaCode = value
				Me.SendPropertyChanged("sBankruptcyAttyAreaCode")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sBankruptcyAttyPhoneNumber", DbType:="Char(7)")>  _
	Public Property sBankruptcyAttyPhoneNumber() As String
		Get
			Return Me._sBankruptcyAttyPhoneNumber
		End Get
		Set
			If (String.Equals(Me._sBankruptcyAttyPhoneNumber, value) = false) Then
				Me.SendPropertyChanging()
				Me._sBankruptcyAttyPhoneNumber = value
				Me.SendPropertyChanged("sBankruptcyAttyPhoneNumber")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szBankruptcyAttyExtension", DbType:="VarChar(10)")>  _
	Public Property szBankruptcyAttyExtension() As String
		Get
			Return Me._szBankruptcyAttyExtension
		End Get
		Set
			If (String.Equals(Me._szBankruptcyAttyExtension, value) = false) Then
				Me.SendPropertyChanging()
				Me._szBankruptcyAttyExtension = value
				Me.SendPropertyChanged("szBankruptcyAttyExtension")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtDeceasedDate", DbType:="DateTime")>  _
	Public Property dtDeceasedDate() As System.Nullable(Of Date)
		Get
			Return Me._dtDeceasedDate
		End Get
		Set
			If (Me._dtDeceasedDate.Equals(value) = false) Then
				Me.SendPropertyChanging()
				Me._dtDeceasedDate = value
				Me.SendPropertyChanged("dtDeceasedDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szDeceasedCity", DbType:="VarChar(30)")>  _
	Public Property szDeceasedCity() As String
		Get
			Return Me._szDeceasedCity
		End Get
		Set
			If (String.Equals(Me._szDeceasedCity, value) = false) Then
				Me.SendPropertyChanging()
				Me._szDeceasedCity = value
				Me.SendPropertyChanged("szDeceasedCity")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szDeceasedInformantName", DbType:="VarChar(50)")>  _
	Public Property szDeceasedInformantName() As String
		Get
			Return Me._szDeceasedInformantName
		End Get
		Set
			If (String.Equals(Me._szDeceasedInformantName, value) = false) Then
				Me.SendPropertyChanging()
				Me._szDeceasedInformantName = value
				Me.SendPropertyChanged("szDeceasedInformantName")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szDeceasedInformantAddress1", DbType:="VarChar(30)")>  _
	Public Property szDeceasedInformantAddress1() As String
		Get
			Return Me._szDeceasedInformantAddress1
		End Get
		Set
			If (String.Equals(Me._szDeceasedInformantAddress1, value) = false) Then
				Me.SendPropertyChanging()
				Me._szDeceasedInformantAddress1 = value
				Me.SendPropertyChanged("szDeceasedInformantAddress1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szDeceasedInformantAddress2", DbType:="VarChar(30)")>  _
	Public Property szDeceasedInformantAddress2() As String
		Get
			Return Me._szDeceasedInformantAddress2
		End Get
		Set
			If (String.Equals(Me._szDeceasedInformantAddress2, value) = false) Then
				Me.SendPropertyChanging()
				Me._szDeceasedInformantAddress2 = value
				Me.SendPropertyChanged("szDeceasedInformantAddress2")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szDeceasedInformantCity", DbType:="VarChar(30)")>  _
	Public Property szDeceasedInformantCity() As String
		Get
			Return Me._szDeceasedInformantCity
		End Get
		Set
			If (String.Equals(Me._szDeceasedInformantCity, value) = false) Then
				Me.SendPropertyChanging()
				Me._szDeceasedInformantCity = value
				Me.SendPropertyChanged("szDeceasedInformantCity")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szDeceasedInformantStateCode", DbType:="VarChar(2)")>  _
	Public Property szDeceasedInformantStateCode() As String
		Get
			Return Me._szDeceasedInformantStateCode
		End Get
		Set
			If (String.Equals(Me._szDeceasedInformantStateCode, value) = false) Then
				Me.SendPropertyChanging()
				Me._szDeceasedInformantStateCode = value
				Me.SendPropertyChanged("szDeceasedInformantStateCode")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szDeceasedInformantZip", DbType:="VarChar(10)")>  _
	Public Property szDeceasedInformantZip() As String
		Get
			Return Me._szDeceasedInformantZip
		End Get
		Set
			If (String.Equals(Me._szDeceasedInformantZip, value) = false) Then
				Me.SendPropertyChanging()
				Me._szDeceasedInformantZip = value
				Me.SendPropertyChanged("szDeceasedInformantZip")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sDeceasedInformantCountryCode", DbType:="Char(3)")>  _
	Public Property sDeceasedInformantCountryCode() As String
		Get
			Return Me._sDeceasedInformantCountryCode
		End Get
		Set
			If (String.Equals(Me._sDeceasedInformantCountryCode, value) = false) Then
				Me.SendPropertyChanging()
				Me._sDeceasedInformantCountryCode = value
				Me.SendPropertyChanged("sDeceasedInformantCountryCode")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sDeceasedInformantAreaCode", DbType:="Char(3)")>  _
	Public Property sDeceasedInformantAreaCode() As String
		Get
			Return Me._sDeceasedInformantAreaCode
		End Get
		Set
			If (String.Equals(Me._sDeceasedInformantAreaCode, value) = false) Then
				Me.SendPropertyChanging()
				Me._sDeceasedInformantAreaCode = value
				Me.SendPropertyChanged("sDeceasedInformantAreaCode")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sDeceasedInformantPhoneNumber", DbType:="Char(7)")>  _
	Public Property sDeceasedInformantPhoneNumber() As String
		Get
			Return Me._sDeceasedInformantPhoneNumber
		End Get
		Set
			If (String.Equals(Me._sDeceasedInformantPhoneNumber, value) = false) Then
				Me.SendPropertyChanging()
				Me._sDeceasedInformantPhoneNumber = value
				Me.SendPropertyChanged("sDeceasedInformantPhoneNumber")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szDeceasedInformantExtension", DbType:="VarChar(10)")>  _
	Public Property szDeceasedInformantExtension() As String
		Get
			Return Me._szDeceasedInformantExtension
		End Get
		Set
			If (String.Equals(Me._szDeceasedInformantExtension, value) = false) Then
				Me.SendPropertyChanging()
				Me._szDeceasedInformantExtension = value
				Me.SendPropertyChanged("szDeceasedInformantExtension")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szDeceasedCounty", DbType:="VarChar(30)")>  _
	Public Property szDeceasedCounty() As String
		Get
			Return Me._szDeceasedCounty
		End Get
		Set
			If (String.Equals(Me._szDeceasedCounty, value) = false) Then
				Me.SendPropertyChanging()
				Me._szDeceasedCounty = value
				Me.SendPropertyChanged("szDeceasedCounty")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytGatewayCalled", DbType:="TinyInt")>  _
	Public Property bytGatewayCalled() As System.Nullable(Of Byte)
		Get
			Return Me._bytGatewayCalled
		End Get
		Set
			If (Me._bytGatewayCalled.Equals(value) = false) Then
				Me.SendPropertyChanging()
				Me._bytGatewayCalled = value
				Me.SendPropertyChanged("bytGatewayCalled")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lGatewayType", DbType:="Int")>  _
	Public Property lGatewayType() As System.Nullable(Of Integer)
		Get
			Return Me._lGatewayType
		End Get
		Set
			If (Me._lGatewayType.Equals(value) = false) Then
				Me.SendPropertyChanging()
				Me._lGatewayType = value
				Me.SendPropertyChanged("lGatewayType")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastSyncDate", DbType:="DateTime")>  _
	Public Property dtLastSyncDate() As System.Nullable(Of Date)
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInsertID", DbType:="VarChar(30)")>  _
	Public Property szInsertID() As String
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtInsertDate", DbType:="DateTime")>  _
	Public Property dtInsertDate() As System.Nullable(Of Date)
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLastUpdateID", DbType:="VarChar(30)")>  _
	Public Property szLastUpdateID() As String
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastUpdateDate", DbType:="DateTime")>  _
	Public Property dtLastUpdateDate() As System.Nullable(Of Date)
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iConcurrencyID", DbType:="SmallInt")>  _
	Public Property iConcurrencyID() As System.Nullable(Of Short)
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytContactMade", DbType:="TinyInt")>  _
	Public Property bytContactMade() As System.Nullable(Of Byte)
		Get
			Return Me._bytContactMade
		End Get
		Set
			If (Me._bytContactMade.Equals(value) = false) Then
				Me.SendPropertyChanging()
				Me._bytContactMade = value
				Me.SendPropertyChanged("bytContactMade")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastRepNoteDate", DbType:="DateTime")>  _
	Public Property dtLastRepNoteDate() As System.Nullable(Of Date)
		Get
			Return Me._dtLastRepNoteDate
		End Get
		Set
			If (Me._dtLastRepNoteDate.Equals(value) = false) Then
				Me.SendPropertyChanging()
				Me._dtLastRepNoteDate = value
				Me.SendPropertyChanged("dtLastRepNoteDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sDebtorHasUnitID", DbType:="Char(36)")>  _
	Public Property sDebtorHasUnitID() As String
		Get
			Return Me._sDebtorHasUnitID
		End Get
		Set
			If (String.Equals(Me._sDebtorHasUnitID, value) = false) Then
				Me.SendPropertyChanging()
				Me._sDebtorHasUnitID = value
				Me.SendPropertyChanged("sDebtorHasUnitID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sDebtorAddressHasUnitID", DbType:="Char(36)")>  _
	Public Property sDebtorAddressHasUnitID() As String
		Get
			Return Me._sDebtorAddressHasUnitID
		End Get
		Set
			If (String.Equals(Me._sDebtorAddressHasUnitID, value) = false) Then
				Me.SendPropertyChanging()
				Me._sDebtorAddressHasUnitID = value
				Me.SendPropertyChanged("sDebtorAddressHasUnitID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAssignmentSubStatusID", DbType:="Int")>  _
	Public Property lAssignmentSubStatusID() As System.Nullable(Of Integer)
		Get
			Return Me._lAssignmentSubStatusID
		End Get
		Set
			If (Me._lAssignmentSubStatusID.Equals(value) = false) Then
				Me.SendPropertyChanging()
				Me._lAssignmentSubStatusID = value
				Me.SendPropertyChanged("lAssignmentSubStatusID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLenderTier", DbType:="VarChar(50)")>  _
	Public Property szLenderTier() As String
		Get
			Return Me._szLenderTier
		End Get
		Set
			If (String.Equals(Me._szLenderTier, value) = false) Then
				Me.SendPropertyChanging()
				Me._szLenderTier = value
				Me.SendPropertyChanged("szLenderTier")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szAcctType", DbType:="VarChar(50)")>  _
	Public Property szAcctType() As String
		Get
			Return Me._szAcctType
		End Get
		Set
			If (String.Equals(Me._szAcctType, value) = false) Then
				Me.SendPropertyChanging()
				Me._szAcctType = value
				Me.SendPropertyChanged("szAcctType")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLossDate", DbType:="DateTime")>  _
	Public Property dtLossDate() As System.Nullable(Of Date)
		Get
			Return Me._dtLossDate
		End Get
		Set
			If (Me._dtLossDate.Equals(value) = false) Then
				Me.SendPropertyChanging()
				Me._dtLossDate = value
				Me.SendPropertyChanged("dtLossDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_cUnPaidBalance", DbType:="Money")>  _
	Public Property cUnPaidBalance() As System.Nullable(Of Decimal)
		Get
			Return Me._cUnPaidBalance
		End Get
		Set
			If (Me._cUnPaidBalance.Equals(value) = false) Then
				Me.SendPropertyChanging()
				Me._cUnPaidBalance = value
				Me.SendPropertyChanged("cUnPaidBalance")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLastPaymentType", DbType:="VarChar(50)")>  _
	Public Property szLastPaymentType() As String
		Get
			Return Me._szLastPaymentType
		End Get
		Set
			If (String.Equals(Me._szLastPaymentType, value) = false) Then
				Me.SendPropertyChanging()
				Me._szLastPaymentType = value
				Me.SendPropertyChanged("szLastPaymentType")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lNumberPaymentsDelinquent", DbType:="Int")>  _
	Public Property lNumberPaymentsDelinquent() As System.Nullable(Of Integer)
		Get
			Return Me._lNumberPaymentsDelinquent
		End Get
		Set
			If (Me._lNumberPaymentsDelinquent.Equals(value) = false) Then
				Me.SendPropertyChanging()
				Me._lNumberPaymentsDelinquent = value
				Me.SendPropertyChanged("lNumberPaymentsDelinquent")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytFlagLPR", DbType:="TinyInt")>  _
	Public Property bytFlagLPR() As System.Nullable(Of Byte)
		Get
			Return Me._bytFlagLPR
		End Get
		Set
			If (Me._bytFlagLPR.Equals(value) = false) Then
				Me.SendPropertyChanging()
				Me._bytFlagLPR = value
				Me.SendPropertyChanged("bytFlagLPR")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_cVehicleValue", DbType:="Money")>  _
	Public Property cVehicleValue() As System.Nullable(Of Decimal)
		Get
			Return Me._cVehicleValue
		End Get
		Set
			If (Me._cVehicleValue.Equals(value) = false) Then
				Me.SendPropertyChanging()
				Me._cVehicleValue = value
				Me.SendPropertyChanged("cVehicleValue")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_cPrincipalValue", DbType:="Money")>  _
	Public Property cPrincipalValue() As System.Nullable(Of Decimal)
		Get
			Return Me._cPrincipalValue
		End Get
		Set
			If (Me._cPrincipalValue.Equals(value) = false) Then
				Me.SendPropertyChanging()
				Me._cPrincipalValue = value
				Me.SendPropertyChanged("cPrincipalValue")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_cOSB", DbType:="Money")>  _
	Public Property cOSB() As System.Nullable(Of Decimal)
		Get
			Return Me._cOSB
		End Get
		Set
			If (Me._cOSB.Equals(value) = false) Then
				Me.SendPropertyChanging()
				Me._cOSB = value
				Me.SendPropertyChanged("cOSB")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_cAWV", DbType:="Money")>  _
	Public Property cAWV() As System.Nullable(Of Decimal)
		Get
			Return Me._cAWV
		End Get
		Set
			If (Me._cAWV.Equals(value) = false) Then
				Me.SendPropertyChanging()
				Me._cAWV = value
				Me.SendPropertyChanged("cAWV")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLienSaleDate", DbType:="DateTime")>  _
	Public Property dtLienSaleDate() As System.Nullable(Of Date)
		Get
			Return Me._dtLienSaleDate
		End Get
		Set
			If (Me._dtLienSaleDate.Equals(value) = false) Then
				Me.SendPropertyChanging()
				Me._dtLienSaleDate = value
				Me.SendPropertyChanged("dtLienSaleDate")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If (Not (Me.PropertyChangingEvent) Is Nothing) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub


End Class
