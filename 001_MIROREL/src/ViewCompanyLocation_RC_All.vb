' Maps each row of the database view dbo.ViewCompanyLocation_RC onto a plain object, with one
' private field per column and one public property per field, so that LINQ to SQL can turn query
' results into instances of this class. Each Column attribute ties its property to a backing field
' through Storage, so LINQ to SQL fills the fields directly when it reads a row and does not go
' through the setters. The setters only compare and then assign. They raise no change notification
' and validate nothing, so the lengths and NOT NULL rules in DbType hold only inside the database.
Option Strict Off
Option Explicit On

''' <summary>
''' The Name must match the view's schema-qualified name as the server resolves it. Renaming the
''' class is harmless, but changing this string points every query at a different object. Because no
''' column below is marked IsPrimaryKey, LINQ to SQL does not track these objects, and they cannot
''' be inserted, updated or deleted through a Table.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.ViewCompanyLocation_RC")>  _
Public Class ViewCompanyLocation_RC_All
	
	''' <summary>
	''' _lCompanyLocationID and _lOCID are the only value-typed fields that are not Nullable, which
	''' matches their NOT NULL columns. A new instance holds 0 in both until a row is loaded or a
	''' caller sets them.
	''' </summary>
	Private _lCompanyLocationID As Integer
	
	Private _lOCID As Integer
	
	''' <summary>
	''' Nullable fields start as Nothing (HasValue = False), which stands for SQL NULL. Reading
	''' .Value on one without first checking HasValue throws InvalidOperationException.
	''' </summary>
	Private _lORID As System.Nullable(Of Integer)
	
	Private _lOLID As System.Nullable(Of Integer)
	
	Private _lCompanyID As System.Nullable(Of Integer)
	
	''' <summary>
	''' String fields start as Nothing and stay Nothing when the column is NULL, so callers must
	''' check for Nothing before calling string members on them.
	''' </summary>
	Private _szLocationName As String
	
	Private _szAccountingCode As String
	
	Private _szURLName As String
	
	Private _lBillStateID As System.Nullable(Of Integer)
	
	Private _lShipStateID As System.Nullable(Of Integer)
	
	Private _lShipCountryID As System.Nullable(Of Integer)
	
	Private _lBillCountryID As System.Nullable(Of Integer)
	
	Private _szBillCountry As String
	
	Private _szShipCountryName As String
	
	''' <summary>
	''' Char columns are fixed width, and SQL Server pads shorter stored values with trailing
	''' spaces. A one-letter code "A" comes back as "A ", and an ordinal comparison with the
	''' unpadded "A" then fails.
	''' </summary>
	Private _sBillStateCode As String
	
	Private _sShipStateCode As String
	
	''' <summary>
	''' Short fits SmallInt, whose range is -32768 to 32767. Under Option Strict Off, assigning a
	''' larger Integer such as 40000 is converted implicitly and throws OverflowException at run
	''' time, not at build time.
	''' </summary>
	Private _iPastDue As System.Nullable(Of Short)
	
	Private _szFederalTaxID As String
	
	Private _szStateTaxID As String
	
	Private _sBusinessPhoneCountryCode As String
	
	Private _sBusinessPhoneAreaCode As String
	
	Private _sBusinessPhone As String
	
	Private _sBusinessFAXCountryCode As String
	
	Private _sBusinessFAXAreaCode As String
	
	Private _sBusinessFAX As String
	
	Private _szBillAddress1 As String
	
	Private _szBillAddress2 As String
	
	Private _szBillCity As String
	
	Private _szBillZipcode As String
	
	Private _szBillCounty As String
	
	Private _szShipAddress1 As String
	
	Private _szShipAddress2 As String
	
	Private _szShipCity As String
	
	Private _szShipZipcode As String
	
	Private _szShipCounty As String
	
	''' <summary>
	''' This field has three states: True, False, and Nothing for a NULL Bit. An If on the Nothing
	''' value takes the Else branch, just as False does, so the two cases are told apart only by
	''' checking HasValue.
	''' </summary>
	Private _boolShipSameAsBill As System.Nullable(Of Boolean)
	
	Private _szLicenseNumber As String
	
	Private _sGatewayFAXCountryCode As String
	
	Private _sGatewayFAXAreaCode As String
	
	Private _sGatewayFAX As String
	
	''' <summary>
	''' Each byt field maps TinyInt to Byte, so it holds 0 to 255 or Nothing. This class gives no
	''' meaning to particular values and does not restrict them.
	''' </summary>
	Private _bytContingent As System.Nullable(Of Byte)
	
	Private _bytAssetDeliveryInstructions As System.Nullable(Of Byte)
	
	Private _szAssetDeliveryInstructionsNote As String
	
	Private _lPastDueStatusID As System.Nullable(Of Integer)
	
	Private _bytAutoSyncAR As System.Nullable(Of Byte)
	
	Private _szNotificationEmail As String
	
	Private _bytDisplayLocationInfo As System.Nullable(Of Byte)
	
	Private _bytNoInternalNotification As System.Nullable(Of Byte)
	
	Private _lTimeZone As System.Nullable(Of Integer)
	
	Private _lDST As System.Nullable(Of Integer)
	
	Private _bytDisabledLocation As System.Nullable(Of Byte)
	
	Private _bytDisabled As System.Nullable(Of Byte)
	
	Private _szDisplay As String
	
	Private _lLPRProviderID As System.Nullable(Of Integer)
	
	Private _bytLPRAvailable As System.Nullable(Of Byte)
	
	Private _szCompanyName As String
	
	''' <summary>
	''' LINQ to SQL needs a public parameterless constructor so it can create one instance per row
	''' before filling the fields. No field is initialised here, so every field starts at its type
	''' default.
	''' </summary>
	Public Sub New()
		MyBase.New
	End Sub
	
	''' <summary>
	''' Storage names the private field that LINQ to SQL writes when it loads a row. If
	''' _lCompanyLocationID is renamed without updating this string, the mapping fails when the
	''' model is first built at run time, not when the project builds.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCompanyLocationID", Dbtype:="Int NOT NULL")>  _
	Public Property lCompanyLocationID() As Integer
		Get
			Return Me._lCompanyLocationID
		End Get
		Set
			' VB supplies the implicit value argument, typed as the property's type. The field is
			' assigned only when the stored Integer differs: setting 5 over 5 leaves it alone, and
			' setting 7 over 5 stores 7. Since nothing else happens on a change, the outcome
			' equals a plain assignment.
			If ((Me._lCompanyLocationID = value)  _
						= false) Then
				Me._lCompanyLocationID = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' The attribute has no Name, so LINQ to SQL takes the column name from the property name.
	''' Renaming lOCID would make queries ask the view for a column that does not exist.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", Dbtype:="Int NOT NULL")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lORID", Dbtype:="Int")>  _
	Public Property lORID() As System.Nullable(Of Integer)
		Get
			Return Me._lORID
		End Get
		Set
			' Nullable.Equals compares by value and treats two Nothing values as equal. Setting
			' Nothing over Nothing, or 3 over 3, skips the assignment. Setting Nothing over 3, or
			' 3 over Nothing, assigns.
			If (Me._lORID.Equals(value) = false) Then
				Me._lORID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOLID", Dbtype:="Int")>  _
	Public Property lOLID() As System.Nullable(Of Integer)
		Get
			Return Me._lOLID
		End Get
		Set
			If (Me._lOLID.Equals(value) = false) Then
				Me._lOLID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCompanyID", Dbtype:="Int")>  _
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
	
	''' <summary>
	''' CanBeNull:=False and NOT NULL describe only the column. The setter accepts Nothing, and an
	''' instance built by hand holds Nothing here until it is set.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLocationName", Dbtype:="VarChar(70) NOT NULL", CanBeNull:=false)>  _
	Public Property szLocationName() As String
		Get
			Return Me._szLocationName
		End Get
		Set
			' The shared String.Equals is an ordinal, case-sensitive comparison that accepts
			' Nothing on either side. Nothing against Nothing counts as equal. Nothing against ""
			' and "Main" against "main" both count as different, so those two cases assign.
			If (String.Equals(Me._szLocationName, value) = false) Then
				Me._szLocationName = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' The 25 in VarChar(25) is not checked on assignment, so a 30-character string is kept in full
	''' in memory.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szAccountingCode", Dbtype:="VarChar(25)")>  _
	Public Property szAccountingCode() As String
		Get
			Return Me._szAccountingCode
		End Get
		Set
			If (String.Equals(Me._szAccountingCode, value) = false) Then
				Me._szAccountingCode = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szURLName", Dbtype:="VarChar(256)")>  _
	Public Property szURLName() As String
		Get
			Return Me._szURLName
		End Get
		Set
			If (String.Equals(Me._szURLName, value) = false) Then
				Me._szURLName = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lBillStateID", Dbtype:="Int")>  _
	Public Property lBillStateID() As System.Nullable(Of Integer)
		Get
			Return Me._lBillStateID
		End Get
		Set
			' lBillStateID and sBillStateCode are separate columns of the view. Changing one here
			' leaves the other as it was loaded, so the two can disagree in memory.
			If (Me._lBillStateID.Equals(value) = false) Then
				Me._lBillStateID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lShipStateID", Dbtype:="Int")>  _
	Public Property lShipStateID() As System.Nullable(Of Integer)
		Get
			Return Me._lShipStateID
		End Get
		Set
			If (Me._lShipStateID.Equals(value) = false) Then
				Me._lShipStateID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lShipCountryID", Dbtype:="Int")>  _
	Public Property lShipCountryID() As System.Nullable(Of Integer)
		Get
			Return Me._lShipCountryID
		End Get
		Set
			If (Me._lShipCountryID.Equals(value) = false) Then
				Me._lShipCountryID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lBillCountryID", Dbtype:="Int")>  _
	Public Property lBillCountryID() As System.Nullable(Of Integer)
		Get
			Return Me._lBillCountryID
		End Get
		Set
			If (Me._lBillCountryID.Equals(value) = false) Then
				Me._lBillCountryID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szBillCountry", Dbtype:="VarChar(50)")>  _
	Public Property szBillCountry() As String
		Get
			Return Me._szBillCountry
		End Get
		Set
			If (String.Equals(Me._szBillCountry, value) = false) Then
				Me._szBillCountry = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' The ship side uses szShipCountryName while the bill side uses szBillCountry. Queries must
	''' use each property name exactly as spelled, because that spelling is also the column name.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szShipCountryName", Dbtype:="VarChar(50)")>  _
	Public Property szShipCountryName() As String
		Get
			Return Me._szShipCountryName
		End Get
		Set
			If (String.Equals(Me._szShipCountryName, value) = false) Then
				Me._szShipCountryName = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sBillStateCode", Dbtype:="Char(2)")>  _
	Public Property sBillStateCode() As String
		Get
			Return Me._sBillStateCode
		End Get
		Set
			If (String.Equals(Me._sBillStateCode, value) = false) Then
				Me._sBillStateCode = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sShipStateCode", Dbtype:="Char(2)")>  _
	Public Property sShipStateCode() As String
		Get
			Return Me._sShipStateCode
		End Get
		Set
			If (String.Equals(Me._sShipStateCode, value) = false) Then
				Me._sShipStateCode = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iPastDue", Dbtype:="SmallInt")>  _
	Public Property iPastDue() As System.Nullable(Of Short)
		Get
			Return Me._iPastDue
		End Get
		Set
			' iPastDue and lPastDueStatusID are independent columns; setting one does not derive
			' or update the other.
			If (Me._iPastDue.Equals(value) = false) Then
				Me._iPastDue = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szFederalTaxID", Dbtype:="VarChar(20)")>  _
	Public Property szFederalTaxID() As String
		Get
			Return Me._szFederalTaxID
		End Get
		Set
			If (String.Equals(Me._szFederalTaxID, value) = false) Then
				Me._szFederalTaxID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szStateTaxID", Dbtype:="VarChar(25)")>  _
	Public Property szStateTaxID() As String
		Get
			Return Me._szStateTaxID
		End Get
		Set
			If (String.Equals(Me._szStateTaxID, value) = false) Then
				Me._szStateTaxID = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' A phone number is held as three columns of up to 3, 3 and 7 characters. Nothing in this
	''' class joins them or checks that they contain digits.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sBusinessPhoneCountryCode", Dbtype:="VarChar(3)")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sBusinessPhoneAreaCode", Dbtype:="VarChar(3)")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sBusinessPhone", Dbtype:="VarChar(7)")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sBusinessFAXCountryCode", Dbtype:="VarChar(3)")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sBusinessFAXAreaCode", Dbtype:="VarChar(3)")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sBusinessFAX", Dbtype:="VarChar(7)")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szBillAddress1", Dbtype:="VarChar(50)")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szBillAddress2", Dbtype:="VarChar(50)")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szBillCity", Dbtype:="VarChar(30)")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szBillZipcode", Dbtype:="VarChar(10)")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szBillCounty", Dbtype:="VarChar(50)")>  _
	Public Property szBillCounty() As String
		Get
			Return Me._szBillCounty
		End Get
		Set
			If (String.Equals(Me._szBillCounty, value) = false) Then
				Me._szBillCounty = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szShipAddress1", Dbtype:="VarChar(50)")>  _
	Public Property szShipAddress1() As String
		Get
			Return Me._szShipAddress1
		End Get
		Set
			If (String.Equals(Me._szShipAddress1, value) = false) Then
				Me._szShipAddress1 = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szShipAddress2", Dbtype:="VarChar(50)")>  _
	Public Property szShipAddress2() As String
		Get
			Return Me._szShipAddress2
		End Get
		Set
			If (String.Equals(Me._szShipAddress2, value) = false) Then
				Me._szShipAddress2 = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szShipCity", Dbtype:="VarChar(30)")>  _
	Public Property szShipCity() As String
		Get
			Return Me._szShipCity
		End Get
		Set
			If (String.Equals(Me._szShipCity, value) = false) Then
				Me._szShipCity = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szShipZipcode", Dbtype:="VarChar(10)")>  _
	Public Property szShipZipcode() As String
		Get
			Return Me._szShipZipcode
		End Get
		Set
			If (String.Equals(Me._szShipZipcode, value) = false) Then
				Me._szShipZipcode = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szShipCounty", Dbtype:="VarChar(50)")>  _
	Public Property szShipCounty() As String
		Get
			Return Me._szShipCounty
		End Get
		Set
			If (String.Equals(Me._szShipCounty, value) = false) Then
				Me._szShipCounty = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' Setting boolShipSameAsBill does not copy or clear the ship address fields, which keep
	''' whatever values the row or a caller supplied.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_boolShipSameAsBill", Dbtype:="Bit")>  _
	Public Property boolShipSameAsBill() As System.Nullable(Of Boolean)
		Get
			Return Me._boolShipSameAsBill
		End Get
		Set
			If (Me._boolShipSameAsBill.Equals(value) = false) Then
				Me._boolShipSameAsBill = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLicenseNumber", Dbtype:="VarChar(50)")>  _
	Public Property szLicenseNumber() As String
		Get
			Return Me._szLicenseNumber
		End Get
		Set
			If (String.Equals(Me._szLicenseNumber, value) = false) Then
				Me._szLicenseNumber = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' Unlike the business FAX columns, the gateway FAX parts are fixed-width Char. Values shorter
	''' than 3 or 7 characters therefore come back padded with trailing spaces.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sGatewayFAXCountryCode", Dbtype:="Char(3)")>  _
	Public Property sGatewayFAXCountryCode() As String
		Get
			Return Me._sGatewayFAXCountryCode
		End Get
		Set
			If (String.Equals(Me._sGatewayFAXCountryCode, value) = false) Then
				Me._sGatewayFAXCountryCode = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sGatewayFAXAreaCode", Dbtype:="Char(3)")>  _
	Public Property sGatewayFAXAreaCode() As String
		Get
			Return Me._sGatewayFAXAreaCode
		End Get
		Set
			If (String.Equals(Me._sGatewayFAXAreaCode, value) = false) Then
				Me._sGatewayFAXAreaCode = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sGatewayFAX", Dbtype:="Char(7)")>  _
	Public Property sGatewayFAX() As String
		Get
			Return Me._sGatewayFAX
		End Get
		Set
			If (String.Equals(Me._sGatewayFAX, value) = false) Then
				Me._sGatewayFAX = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytContingent", Dbtype:="TinyInt")>  _
	Public Property bytContingent() As System.Nullable(Of Byte)
		Get
			Return Me._bytContingent
		End Get
		Set
			If (Me._bytContingent.Equals(value) = false) Then
				Me._bytContingent = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytAssetDeliveryInstructions", Dbtype:="TinyInt")>  _
	Public Property bytAssetDeliveryInstructions() As System.Nullable(Of Byte)
		Get
			Return Me._bytAssetDeliveryInstructions
		End Get
		Set
			If (Me._bytAssetDeliveryInstructions.Equals(value) = false) Then
				Me._bytAssetDeliveryInstructions = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szAssetDeliveryInstructionsNote", Dbtype:="VarChar(500)")>  _
	Public Property szAssetDeliveryInstructionsNote() As String
		Get
			Return Me._szAssetDeliveryInstructionsNote
		End Get
		Set
			If (String.Equals(Me._szAssetDeliveryInstructionsNote, value) = false) Then
				Me._szAssetDeliveryInstructionsNote = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lPastDueStatusID", Dbtype:="Int")>  _
	Public Property lPastDueStatusID() As System.Nullable(Of Integer)
		Get
			Return Me._lPastDueStatusID
		End Get
		Set
			If (Me._lPastDueStatusID.Equals(value) = false) Then
				Me._lPastDueStatusID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytAutoSyncAR", Dbtype:="TinyInt")>  _
	Public Property bytAutoSyncAR() As System.Nullable(Of Byte)
		Get
			Return Me._bytAutoSyncAR
		End Get
		Set
			If (Me._bytAutoSyncAR.Equals(value) = false) Then
				Me._bytAutoSyncAR = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' The column holds up to 1024 characters. This class treats the value as one opaque string and
	''' neither splits it nor validates it.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szNotificationEmail", Dbtype:="VarChar(1024)")>  _
	Public Property szNotificationEmail() As String
		Get
			Return Me._szNotificationEmail
		End Get
		Set
			If (String.Equals(Me._szNotificationEmail, value) = false) Then
				Me._szNotificationEmail = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytDisplayLocationInfo", Dbtype:="TinyInt")>  _
	Public Property bytDisplayLocationInfo() As System.Nullable(Of Byte)
		Get
			Return Me._bytDisplayLocationInfo
		End Get
		Set
			If (Me._bytDisplayLocationInfo.Equals(value) = false) Then
				Me._bytDisplayLocationInfo = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytNoInternalNotification", Dbtype:="TinyInt")>  _
	Public Property bytNoInternalNotification() As System.Nullable(Of Byte)
		Get
			Return Me._bytNoInternalNotification
		End Get
		Set
			If (Me._bytNoInternalNotification.Equals(value) = false) Then
				Me._bytNoInternalNotification = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lTimeZone", Dbtype:="Int")>  _
	Public Property lTimeZone() As System.Nullable(Of Integer)
		Get
			Return Me._lTimeZone
		End Get
		Set
			' lTimeZone and lDST are plain integers. This class applies no conversion and no range
			' check to them.
			If (Me._lTimeZone.Equals(value) = false) Then
				Me._lTimeZone = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lDST", Dbtype:="Int")>  _
	Public Property lDST() As System.Nullable(Of Integer)
		Get
			Return Me._lDST
		End Get
		Set
			If (Me._lDST.Equals(value) = false) Then
				Me._lDST = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytDisabledLocation", Dbtype:="TinyInt")>  _
	Public Property bytDisabledLocation() As System.Nullable(Of Byte)
		Get
			Return Me._bytDisabledLocation
		End Get
		Set
			' bytDisabledLocation and bytDisabled are separate columns, and nothing in this class
			' combines them into one state.
			If (Me._bytDisabledLocation.Equals(value) = false) Then
				Me._bytDisabledLocation = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytDisabled", Dbtype:="TinyInt")>  _
	Public Property bytDisabled() As System.Nullable(Of Byte)
		Get
			Return Me._bytDisabled
		End Get
		Set
			If (Me._bytDisabled.Equals(value) = false) Then
				Me._bytDisabled = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szDisplay", Dbtype:="VarChar(247)")>  _
	Public Property szDisplay() As String
		Get
			Return Me._szDisplay
		End Get
		Set
			If (String.Equals(Me._szDisplay, value) = false) Then
				Me._szDisplay = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lLPRProviderID", Dbtype:="Int")>  _
	Public Property lLPRProviderID() As System.Nullable(Of Integer)
		Get
			Return Me._lLPRProviderID
		End Get
		Set
			If (Me._lLPRProviderID.Equals(value) = false) Then
				Me._lLPRProviderID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytLPRAvailable", Dbtype:="TinyInt")>  _
	Public Property bytLPRAvailable() As System.Nullable(Of Byte)
		Get
			Return Me._bytLPRAvailable
		End Get
		Set
			If (Me._bytLPRAvailable.Equals(value) = false) Then
				Me._bytLPRAvailable = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szCompanyName", Dbtype:="VarChar(70) NOT NULL", CanBeNull:=false)>  _
	Public Property szCompanyName() As String
		Get
			Return Me._szCompanyName
		End Get
		Set
			' szCompanyName, like szLocationName, is declared NOT NULL, yet a new instance holds
			' Nothing here until a row or a caller fills it.
			If (String.Equals(Me._szCompanyName, value) = false) Then
				Me._szCompanyName = value
			End If
		End Set
	End Property
End Class
