<Global.System.Data.Linq.Mapping.Database(Name:="BrivaNo_Test")> _
Public Class ViewDebtorAddressPhone_DCDataContext
	Inherits System.Data.Linq.DataContext
	
	Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New System.Data.Linq.Mapping.AttributeMappingSource
	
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
	
	Public ReadOnly Property viewDebtorAddressPhone_Alls() As System.Data.Linq.Table(Of viewDebtorAddressPhone_All)
		Get
			Return Me.GetTable(Of viewDebtorAddressPhone_All)
		End Get
	End Property
	
	Public ReadOnly Property viewDebtorAddressPhone_Lists() As System.Data.Linq.Table(Of viewDebtorAddressPhone_List)
		Get
			Return Me.GetTable(Of viewDebtorAddressPhone_List)
		End Get
	End Property
End Class

<Global.System.Data.Linq.Mapping.Table(Name:="dbo.viewDebtorAddressPhone")> _
Public Class viewDebtorAddressPhone_All
	
	Private _sDebtorID As String
	
	Private _lOCID As Integer
	
	Private _lOLID As Integer
	
	Private _sAssignmentID As String
	
	Private _szDebtorTypeName As String
	
	Private _sSSN As String
	
	Private _dtBirthdate As System.Nullable(Of Date)
	
	Private _szDriversLicenseNumber As String
	
	Private _lDriversLicenseStateID As System.Nullable(Of Integer)
	
	Private _lDriversLicenseCountryID As System.Nullable(Of Integer)
	
	Private _lDebtorTypeID As Integer
	
	Private _szFirstName As String
	
	Private _szMiddleName As String
	
	Private _szLastName As String
	
	Private _szFullName As String
	
	Private _sDebtorAddressID As String
	
	Private _lAddressTypeID As System.Nullable(Of Integer)
	
	Private _szAddressTypeName As String
	
	Private _szCompanyName As String
	
	Private _szAddress1 As String
	
	Private _szAddress2 As String
	
	Private _szCity As String
	
	Private _szStateName As String
	
	Private _sStateCode As String
	
	Private _szCounty As String
	
	Private _szCountryName As String
	
	Private _szZipcode As String
	
	Private _bytZipCode5Success As System.Nullable(Of Byte)
	
	Private _bytZipCode9Success As System.Nullable(Of Byte)
	
	Private _szLatitude As String
	
	Private _szLongitude As String
	
	Private _dtAddressLastUpdateDate As System.Nullable(Of Date)
	
	Private _lAddressStatusID As System.Nullable(Of Integer)
	
	Private _dtAddressStatusDate As System.Nullable(Of Date)
	
	Private _szAddressStatusNote As String
	
	Private _szComments As String
	
	Private _DebtorAddressInsertDate As System.Nullable(Of Date)
	
	Private _sDebtorPhoneNumberID As String
	
	Private _lPhoneNumberTypeID As System.Nullable(Of Integer)
	
	Private _szPhoneNumberTypeName As String
	
	Private _sCountryCode As String
	
	Private _sAreaCode As String
	
	Private _sPhoneNumber As String
	
	Private _szExtension As String
	
	Private _szAddressStatusName As String
	
	Private _Phone As String
	
	Private _bytAssetVisible As System.Nullable(Of Byte)
	
	Private _bytPriority As System.Nullable(Of Byte)
	
	Private _lAddressSourceID As System.Nullable(Of Integer)
	
	Public Sub New()
		MyBase.New
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sDebtorID", DbType:="Char(36) NOT NULL", CanBeNull:=false)>  _
	Public Property sDebtorID() As String
		Get
			Return Me._sDebtorID
		End Get
		Set
			If (String.Equals(Me._sDebtorID, value) = false) Then
				Me._sDebtorID = value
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szDebtorTypeName", DbType:="VarChar(50)")>  _
	Public Property szDebtorTypeName() As String
		Get
			Return Me._szDebtorTypeName
		End Get
		Set
			If (String.Equals(Me._szDebtorTypeName, value) = false) Then
				Me._szDebtorTypeName = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sSSN", DbType:="Char(9)")>  _
	Public Property sSSN() As String
		Get
			Return Me._sSSN
		End Get
		Set
			If (String.Equals(Me._sSSN, value) = false) Then
				Me._sSSN = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtBirthdate", DbType:="DateTime")>  _
	Public Property dtBirthdate() As System.Nullable(Of Date)
		Get
			Return Me._dtBirthdate
		End Get
		Set
			If (Me._dtBirthdate.Equals(value) = false) Then
				Me._dtBirthdate = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szDriversLicenseNumber", DbType:="VarChar(50)")>  _
	Public Property szDriversLicenseNumber() As String
		Get
			Return Me._szDriversLicenseNumber
		End Get
		Set
			If (String.Equals(Me._szDriversLicenseNumber, value) = false) Then
				Me._szDriversLicenseNumber = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lDriversLicenseStateID", DbType:="Int")>  _
	Public Property lDriversLicenseStateID() As System.Nullable(Of Integer)
		Get
			Return Me._lDriversLicenseStateID
		End Get
		Set
			If (Me._lDriversLicenseStateID.Equals(value) = false) Then
				Me._lDriversLicenseStateID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lDriversLicenseCountryID", DbType:="Int")>  _
	Public Property lDriversLicenseCountryID() As System.Nullable(Of Integer)
		Get
			Return Me._lDriversLicenseCountryID
		End Get
		Set
			If (Me._lDriversLicenseCountryID.Equals(value) = false) Then
				Me._lDriversLicenseCountryID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lDebtorTypeID", DbType:="Int NOT NULL")>  _
	Public Property lDebtorTypeID() As Integer
		Get
			Return Me._lDebtorTypeID
		End Get
		Set
			If ((Me._lDebtorTypeID = value)  _
						= false) Then
				Me._lDebtorTypeID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szFirstName", DbType:="VarChar(30)")>  _
	Public Property szFirstName() As String
		Get
			Return Me._szFirstName
		End Get
		Set
			If (String.Equals(Me._szFirstName, value) = false) Then
				Me._szFirstName = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szMiddleName", DbType:="VarChar(30)")>  _
	Public Property szMiddleName() As String
		Get
			Return Me._szMiddleName
		End Get
		Set
			If (String.Equals(Me._szMiddleName, value) = false) Then
				Me._szMiddleName = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLastName", DbType:="VarChar(40) NOT NULL", CanBeNull:=false)>  _
	Public Property szLastName() As String
		Get
			Return Me._szLastName
		End Get
		Set
			If (String.Equals(Me._szLastName, value) = false) Then
				Me._szLastName = value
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sDebtorAddressID", DbType:="Char(36)")>  _
	Public Property sDebtorAddressID() As String
		Get
			Return Me._sDebtorAddressID
		End Get
		Set
			If (String.Equals(Me._sDebtorAddressID, value) = false) Then
				Me._sDebtorAddressID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAddressTypeID", DbType:="Int")>  _
	Public Property lAddressTypeID() As System.Nullable(Of Integer)
		Get
			Return Me._lAddressTypeID
		End Get
		Set
			If (Me._lAddressTypeID.Equals(value) = false) Then
				Me._lAddressTypeID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szAddressTypeName", DbType:="VarChar(50)")>  _
	Public Property szAddressTypeName() As String
		Get
			Return Me._szAddressTypeName
		End Get
		Set
			If (String.Equals(Me._szAddressTypeName, value) = false) Then
				Me._szAddressTypeName = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szCompanyName", DbType:="VarChar(50)")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szAddress1", DbType:="VarChar(50)")>  _
	Public Property szAddress1() As String
		Get
			Return Me._szAddress1
		End Get
		Set
			If (String.Equals(Me._szAddress1, value) = false) Then
				Me._szAddress1 = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szAddress2", DbType:="VarChar(50)")>  _
	Public Property szAddress2() As String
		Get
			Return Me._szAddress2
		End Get
		Set
			If (String.Equals(Me._szAddress2, value) = false) Then
				Me._szAddress2 = value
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szCounty", DbType:="VarChar(50)")>  _
	Public Property szCounty() As String
		Get
			Return Me._szCounty
		End Get
		Set
			If (String.Equals(Me._szCounty, value) = false) Then
				Me._szCounty = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szCountryName", DbType:="VarChar(50)")>  _
	Public Property szCountryName() As String
		Get
			Return Me._szCountryName
		End Get
		Set
			If (String.Equals(Me._szCountryName, value) = false) Then
				Me._szCountryName = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szZipcode", DbType:="VarChar(10)")>  _
	Public Property szZipcode() As String
		Get
			Return Me._szZipcode
		End Get
		Set
			If (String.Equals(Me._szZipcode, value) = false) Then
				Me._szZipcode = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytZipCode5Success", DbType:="TinyInt")>  _
	Public Property bytZipCode5Success() As System.Nullable(Of Byte)
		Get
			Return Me._bytZipCode5Success
		End Get
		Set
			If (Me._bytZipCode5Success.Equals(value) = false) Then
				Me._bytZipCode5Success = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytZipCode9Success", DbType:="TinyInt")>  _
	Public Property bytZipCode9Success() As System.Nullable(Of Byte)
		Get
			Return Me._bytZipCode9Success
		End Get
		Set
			If (Me._bytZipCode9Success.Equals(value) = false) Then
				Me._bytZipCode9Success = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLatitude", DbType:="VarChar(20)")>  _
	Public Property szLatitude() As String
		Get
			Return Me._szLatitude
		End Get
		Set
			If (String.Equals(Me._szLatitude, value) = false) Then
				Me._szLatitude = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLongitude", DbType:="VarChar(20)")>  _
	Public Property szLongitude() As String
		Get
			Return Me._szLongitude
		End Get
		Set
			If (String.Equals(Me._szLongitude, value) = false) Then
				Me._szLongitude = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtAddressLastUpdateDate", DbType:="DateTime")>  _
	Public Property dtAddressLastUpdateDate() As System.Nullable(Of Date)
		Get
			Return Me._dtAddressLastUpdateDate
		End Get
		Set
			If (Me._dtAddressLastUpdateDate.Equals(value) = false) Then
				Me._dtAddressLastUpdateDate = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAddressStatusID", DbType:="Int")>  _
	Public Property lAddressStatusID() As System.Nullable(Of Integer)
		Get
			Return Me._lAddressStatusID
		End Get
		Set
			If (Me._lAddressStatusID.Equals(value) = false) Then
				Me._lAddressStatusID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtAddressStatusDate", DbType:="DateTime")>  _
	Public Property dtAddressStatusDate() As System.Nullable(Of Date)
		Get
			Return Me._dtAddressStatusDate
		End Get
		Set
			If (Me._dtAddressStatusDate.Equals(value) = false) Then
				Me._dtAddressStatusDate = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szAddressStatusNote", DbType:="VarChar(1024)")>  _
	Public Property szAddressStatusNote() As String
		Get
			Return Me._szAddressStatusNote
		End Get
		Set
			If (String.Equals(Me._szAddressStatusNote, value) = false) Then
				Me._szAddressStatusNote = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szComments", DbType:="VarChar(1024)")>  _
	Public Property szComments() As String
		Get
			Return Me._szComments
		End Get
		Set
			If (String.Equals(Me._szComments, value) = false) Then
				Me._szComments = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DebtorAddressInsertDate", DbType:="DateTime")>  _
	Public Property DebtorAddressInsertDate() As System.Nullable(Of Date)
		Get
			Return Me._DebtorAddressInsertDate
		End Get
		Set
			If (Me._DebtorAddressInsertDate.Equals(value) = false) Then
				Me._DebtorAddressInsertDate = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sDebtorPhoneNumberID", DbType:="Char(36)")>  _
	Public Property sDebtorPhoneNumberID() As String
		Get
			Return Me._sDebtorPhoneNumberID
		End Get
		Set
			If (String.Equals(Me._sDebtorPhoneNumberID, value) = false) Then
				Me._sDebtorPhoneNumberID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lPhoneNumberTypeID", DbType:="Int")>  _
	Public Property lPhoneNumberTypeID() As System.Nullable(Of Integer)
		Get
			Return Me._lPhoneNumberTypeID
		End Get
		Set
			If (Me._lPhoneNumberTypeID.Equals(value) = false) Then
				Me._lPhoneNumberTypeID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szPhoneNumberTypeName", DbType:="VarChar(50)")>  _
	Public Property szPhoneNumberTypeName() As String
		Get
			Return Me._szPhoneNumberTypeName
		End Get
		Set
			If (String.Equals(Me._szPhoneNumberTypeName, value) = false) Then
				Me._szPhoneNumberTypeName = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sCountryCode", DbType:="Char(3)")>  _
	Public Property sCountryCode() As String
		Get
			Return Me._sCountryCode
		End Get
		Set
			If (String.Equals(Me._sCountryCode, value) = false) Then
				Me._sCountryCode = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAreaCode", DbType:="Char(3)")>  _
	Public Property sAreaCode() As String
		Get
			Return Me._sAreaCode
		End Get
		Set
			If (String.Equals(Me._sAreaCode, value) = false) Then
				Me._sAreaCode = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sPhoneNumber", DbType:="Char(7)")>  _
	Public Property sPhoneNumber() As String
		Get
			Return Me._sPhoneNumber
		End Get
		Set
			If (String.Equals(Me._sPhoneNumber, value) = false) Then
				Me._sPhoneNumber = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szExtension", DbType:="VarChar(10)")>  _
	Public Property szExtension() As String
		Get
			Return Me._szExtension
		End Get
		Set
			If (String.Equals(Me._szExtension, value) = false) Then
				Me._szExtension = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szAddressStatusName", DbType:="VarChar(50)")>  _
	Public Property szAddressStatusName() As String
		Get
			Return Me._szAddressStatusName
		End Get
		Set
			If (String.Equals(Me._szAddressStatusName, value) = false) Then
				Me._szAddressStatusName = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Phone", DbType:="VarChar(81)")>  _
	Public Property Phone() As String
		Get
			Return Me._Phone
		End Get
		Set
			If (String.Equals(Me._Phone, value) = false) Then
				Me._Phone = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytAssetVisible", DbType:="TinyInt")>  _
	Public Property bytAssetVisible() As System.Nullable(Of Byte)
		Get
			Return Me._bytAssetVisible
		End Get
		Set
			If (Me._bytAssetVisible.Equals(value) = false) Then
				Me._bytAssetVisible = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytPriority", DbType:="TinyInt")>  _
	Public Property bytPriority() As System.Nullable(Of Byte)
		Get
			Return Me._bytPriority
		End Get
		Set
			If (Me._bytPriority.Equals(value) = false) Then
				Me._bytPriority = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAddressSourceID", DbType:="Int")>  _
	Public Property lAddressSourceID() As System.Nullable(Of Integer)
		Get
			Return Me._lAddressSourceID
		End Get
		Set
			If (Me._lAddressSourceID.Equals(value) = false) Then
				Me._lAddressSourceID = value
			End If
		End Set
	End Property
End Class
