Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")>  _
Public Class Feat_AssignmentsWithoutInvoice_DCDataContext
	Inherits System.Data.Linq.DataContext
	
	Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New AttributeMappingSource()
	
	Public Sub New()
		MyBase.New(My.MySettings.Default.BrivaNoConnectionString, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As String)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As System.Data.IDbConnection)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As String, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public ReadOnly Property viewAssignmentListWithoutInvoice_Alls() As System.Data.Linq.Table(Of viewAssignmentListWithoutInvoice_All)
		Get
			Return Me.GetTable(Of viewAssignmentListWithoutInvoice_All)
		End Get
	End Property
	
	Public ReadOnly Property viewAssignmentListWithoutInvoiceHistory_Alls() As System.Data.Linq.Table(Of viewAssignmentListWithoutInvoiceHistory_All)
		Get
			Return Me.GetTable(Of viewAssignmentListWithoutInvoiceHistory_All)
		End Get
	End Property
End Class

<Global.System.Data.Linq.Mapping.Table(Name:="dbo.viewAssignmentListWithoutInvoice")>  _
Public Class viewAssignmentListWithoutInvoice_All
	
	Private _sInvoiceAssignmentID As String
	
	Private _sAssignmentID As String
	
	Private _lOCID As Integer
	
	Private _lOLID As Integer
	
	Private _lAssignmentIdentity As Integer
	
	Private _szClientAccountNumber As String
	
	Private _szEncClientAccountNumber As String
	
	Private _lClientCompanyID As Integer
	
	Private _lClientLocationID As Integer
	
	Private _szAssignmentStatusName As String
	
	Private _dtAssignmentStatusDate As Date
	
	Private _szAssignmentTypeName As String
	
	Private _szFullName As String
	
	Private _szCity As String
	
	Private _dtRecoveryDate As Global.System.Nullable(Of Date)
	
	Private _szCompanyName As String
	
	Private _lint2 As Global.System.Nullable(Of Integer)
	
	Private _bytDeleteFlag As Global.System.Nullable(Of Byte)
	
	Private _szVIN As String
	
	Private _iAssetYear As Global.System.Nullable(Of Integer)
	
	Private _szMake As String
	
	Private _szModel As String
	
	Public Sub New()
		MyBase.New
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sInvoiceAssignmentID", DbType:="Char(36)")>  _
	Public Property sInvoiceAssignmentID() As String
		Get
			Return Me._sInvoiceAssignmentID
		End Get
		Set
			If (String.Equals(Me._sInvoiceAssignmentID, value) = false) Then
				Me._sInvoiceAssignmentID = value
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
				Me._sAssignmentID = value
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
				Me._lOCID = value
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
				Me._lOLID = value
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szClientAccountNumber", DbType:="VarChar(50)")>  _
	Public Property szClientAccountNumber() As String
		Get
			Return Me._szClientAccountNumber
		End Get
		Set
			If (String.Equals(Me._szClientAccountNumber, value) = false) Then
				Me._szClientAccountNumber = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szEncClientAccountNumber", DbType:="VarChar(128)")>  _
	Public Property szEncClientAccountNumber() As String
		Get
			Return Me._szEncClientAccountNumber
		End Get
		Set
			If (String.Equals(Me._szEncClientAccountNumber, value) = false) Then
				Me._szEncClientAccountNumber = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lClientCompanyID", DbType:="Int NOT NULL")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lClientLocationID", DbType:="Int NOT NULL")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szAssignmentStatusName", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szAssignmentTypeName", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szFullName", DbType:="VarChar(100)")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szCity", DbType:="VarChar(50)")>  _
	Public Property szCity() As String
		Get
			Return Me._szCity
		End Get
		Set
			If (String.Equals(Me._szCity, value) = false) Then
				Me._szCity = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtRecoveryDate", DbType:="DateTime")>  _
	Public Property dtRecoveryDate() As Global.System.Nullable(Of Date)
		Get
			Return Me._dtRecoveryDate
		End Get
		Set
			If (Me._dtRecoveryDate.Equals(value) = false) Then
				Me._dtRecoveryDate = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szCompanyName", DbType:="VarChar(70) NOT NULL", CanBeNull:=false)>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lint2", DbType:="Int")>  _
	Public Property lint2() As Global.System.Nullable(Of Integer)
		Get
			Return Me._lint2
		End Get
		Set
			If (Me._lint2.Equals(value) = false) Then
				Me._lint2 = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytDeleteFlag", DbType:="TinyInt")>  _
	Public Property bytDeleteFlag() As Global.System.Nullable(Of Byte)
		Get
			Return Me._bytDeleteFlag
		End Get
		Set
			If (Me._bytDeleteFlag.Equals(value) = false) Then
				Me._bytDeleteFlag = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szVIN", DbType:="VarChar(50)")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iAssetYear", DbType:="Int")>  _
	Public Property iAssetYear() As Global.System.Nullable(Of Integer)
		Get
			Return Me._iAssetYear
		End Get
		Set
			If (Me._iAssetYear.Equals(value) = false) Then
				Me._iAssetYear = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szMake", DbType:="VarChar(50)")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szModel", DbType:="VarChar(50)")>  _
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
End Class

<Global.System.Data.Linq.Mapping.Table(Name:="dbo.viewAssignmentListWithoutInvoiceHistory")>  _
Public Class viewAssignmentListWithoutInvoiceHistory_All
	
	Private _sAssignmentID As String
	
	Private _lOCID As Integer
	
	Private _lOLID As Integer
	
	Private _Acct__ As Integer
	
	Private _Debtor_Name As String
	
	Private _Client_Name As String
	
	Private _Client_Account__ As String
	
	Private _szEncClientAccountNumber As String
	
	Private _lAssignmentStatusID As Integer
	
	Private _dtAssignmentStatusDate As Date
	
	Private _dtRecoveryDate As Global.System.Nullable(Of Date)
	
	Private _Contingent As Global.System.Nullable(Of Byte)
	
	Private _bytSubmitted As Global.System.Nullable(Of Byte)
	
	Private _dtSubmittedDate As Global.System.Nullable(Of Date)
	
	Private _dtInsertDate As Global.System.Nullable(Of Date)
	
	Private _sInvoiceID As String
	
	Private _Invoice_Status As String
	
	Private _Assignment_Status As String
	
	Private _Adjuster_Location As String
	
	Private _dtClosedDate As Global.System.Nullable(Of Date)
	
	Private _szVIN As String
	
	Private _iAssetYear As Global.System.Nullable(Of Integer)
	
	Private _szMake As String
	
	Private _szModel As String
	
	Private _lint1 As Global.System.Nullable(Of Integer)
	
	Private _lint2 As Global.System.Nullable(Of Integer)
	
	Private _szAssignmentTypeName As String
	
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", DbType:="Int NOT NULL")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOLID", DbType:="Int NOT NULL")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[Acct #]", Storage:="_Acct__", DbType:="Int NOT NULL")>  _
	Public Property Acct__() As Integer
		Get
			Return Me._Acct__
		End Get
		Set
			If ((Me._Acct__ = value)  _
						= false) Then
				Me._Acct__ = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[Debtor Name]", Storage:="_Debtor_Name", DbType:="VarChar(100)")>  _
	Public Property Debtor_Name() As String
		Get
			Return Me._Debtor_Name
		End Get
		Set
			If (String.Equals(Me._Debtor_Name, value) = false) Then
				Me._Debtor_Name = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[Client Name]", Storage:="_Client_Name", DbType:="VarChar(70) NOT NULL", CanBeNull:=false)>  _
	Public Property Client_Name() As String
		Get
			Return Me._Client_Name
		End Get
		Set
			If (String.Equals(Me._Client_Name, value) = false) Then
				Me._Client_Name = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[Client Account #]", Storage:="_Client_Account__", DbType:="VarChar(50)")>  _
	Public Property Client_Account__() As String
		Get
			Return Me._Client_Account__
		End Get
		Set
			If (String.Equals(Me._Client_Account__, value) = false) Then
				Me._Client_Account__ = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szEncClientAccountNumber", DbType:="VarChar(128)")>  _
	Public Property szEncClientAccountNumber() As String
		Get
			Return Me._szEncClientAccountNumber
		End Get
		Set
			If (String.Equals(Me._szEncClientAccountNumber, value) = false) Then
				Me._szEncClientAccountNumber = value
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtRecoveryDate", DbType:="DateTime")>  _
	Public Property dtRecoveryDate() As Global.System.Nullable(Of Date)
		Get
			Return Me._dtRecoveryDate
		End Get
		Set
			If (Me._dtRecoveryDate.Equals(value) = false) Then
				Me._dtRecoveryDate = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Contingent", DbType:="TinyInt")>  _
	Public Property Contingent() As Global.System.Nullable(Of Byte)
		Get
			Return Me._Contingent
		End Get
		Set
			If (Me._Contingent.Equals(value) = false) Then
				Me._Contingent = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytSubmitted", DbType:="TinyInt")>  _
	Public Property bytSubmitted() As Global.System.Nullable(Of Byte)
		Get
			Return Me._bytSubmitted
		End Get
		Set
			If (Me._bytSubmitted.Equals(value) = false) Then
				Me._bytSubmitted = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtSubmittedDate", DbType:="DateTime")>  _
	Public Property dtSubmittedDate() As Global.System.Nullable(Of Date)
		Get
			Return Me._dtSubmittedDate
		End Get
		Set
			If (Me._dtSubmittedDate.Equals(value) = false) Then
				Me._dtSubmittedDate = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtInsertDate", DbType:="DateTime")>  _
	Public Property dtInsertDate() As Global.System.Nullable(Of Date)
		Get
			Return Me._dtInsertDate
		End Get
		Set
			If (Me._dtInsertDate.Equals(value) = false) Then
				Me._dtInsertDate = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sInvoiceID", DbType:="Char(36)")>  _
	Public Property sInvoiceID() As String
		Get
			Return Me._sInvoiceID
		End Get
		Set
			If (String.Equals(Me._sInvoiceID, value) = false) Then
				Me._sInvoiceID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[Invoice Status]", Storage:="_Invoice_Status", DbType:="VarChar(50)")>  _
	Public Property Invoice_Status() As String
		Get
			Return Me._Invoice_Status
		End Get
		Set
			If (String.Equals(Me._Invoice_Status, value) = false) Then
				Me._Invoice_Status = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[Assignment Status]", Storage:="_Assignment_Status", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>  _
	Public Property Assignment_Status() As String
		Get
			Return Me._Assignment_Status
		End Get
		Set
			If (String.Equals(Me._Assignment_Status, value) = false) Then
				Me._Assignment_Status = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[Adjuster Location]", Storage:="_Adjuster_Location", DbType:="VarChar(70) NOT NULL", CanBeNull:=false)>  _
	Public Property Adjuster_Location() As String
		Get
			Return Me._Adjuster_Location
		End Get
		Set
			If (String.Equals(Me._Adjuster_Location, value) = false) Then
				Me._Adjuster_Location = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtClosedDate", DbType:="DateTime")>  _
	Public Property dtClosedDate() As Global.System.Nullable(Of Date)
		Get
			Return Me._dtClosedDate
		End Get
		Set
			If (Me._dtClosedDate.Equals(value) = false) Then
				Me._dtClosedDate = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szVIN", DbType:="VarChar(50)")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iAssetYear", DbType:="Int")>  _
	Public Property iAssetYear() As Global.System.Nullable(Of Integer)
		Get
			Return Me._iAssetYear
		End Get
		Set
			If (Me._iAssetYear.Equals(value) = false) Then
				Me._iAssetYear = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szMake", DbType:="VarChar(50)")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szModel", DbType:="VarChar(50)")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lint1", DbType:="Int")>  _
	Public Property lint1() As Global.System.Nullable(Of Integer)
		Get
			Return Me._lint1
		End Get
		Set
			If (Me._lint1.Equals(value) = false) Then
				Me._lint1 = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lint2", DbType:="Int")>  _
	Public Property lint2() As Global.System.Nullable(Of Integer)
		Get
			Return Me._lint2
		End Get
		Set
			If (Me._lint2.Equals(value) = false) Then
				Me._lint2 = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szAssignmentTypeName", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>  _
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
End Class
