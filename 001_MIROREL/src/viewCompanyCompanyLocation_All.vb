''' <summary>
''' Holds one row of the dbo.viewCompanyCompanyLocation view as read by LINQ to SQL. A row joins a
''' company's name, type and guarantee values with a location's identifiers, tax codes, phone and
''' fax parts, and billing and shipping addresses. The mapper writes the private fields directly
''' through each ColumnAttribute's Storage name and does not go through the setters. Code that
''' builds or edits an instance uses the setters, and each setter stores only when the new value
''' differs from the stored one. No member is marked as a primary key, so LINQ to SQL treats the
''' type as read-only and cannot submit inserts, updates or deletes for it.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.viewCompanyCompanyLocation")>  _
Public Class viewCompanyCompanyLocation_All
	
	''' <summary>
	''' Nullable because the Int column allows NULL; a NULL in the view leaves this as Nothing
	''' rather than 0.
	''' </summary>
	Private _Company_OCID As System.Nullable(Of Integer)
	
	Private _szCompanyName As String
	
	''' <summary>
	''' A plain Integer because the column is declared NOT NULL, so unlike the fields around it this
	''' one can never hold Nothing and starts at 0 on a new instance.
	''' </summary>
	Private _lCompanyTypeID As Integer
	
	Private _lPrimaryLocationID As System.Nullable(Of Integer)
	
	''' <summary>
	''' The guarantee columns are SmallInt, so each value fits in a Short (-32768 to 32767) and is
	''' Nothing wherever the view returns NULL.
	''' </summary>
	Private _iDataEntryGuarantee As System.Nullable(Of Short)
	
	Private _iDispatchGuarantee As System.Nullable(Of Short)
	
	Private _iInitialUpdateGuarantee As System.Nullable(Of Short)
	
	Private _iUpdateGuarantee As System.Nullable(Of Short)
	
	Private _iRecoveryNotificationGuarantee As System.Nullable(Of Short)
	
	Private _iReportCompletionGuarantee As System.Nullable(Of Short)
	
	Private _iLocksmithServiceGuarantee As System.Nullable(Of Short)
	
	Private _iAuctionDeliveryGuarantee As System.Nullable(Of Short)
	
	Private _iStorageNotificationGuarantee As System.Nullable(Of Short)
	
	Private _iDeliveryNotificationGuarantee As System.Nullable(Of Short)
	
	Private _CompanyURLName As String
	
	''' <summary>
	''' All the location-side ID columns from here on are nullable Int, so callers must check
	''' HasValue before reading Value.
	''' </summary>
	Private _lCompanyLocationID As System.Nullable(Of Integer)
	
	Private _lOCID As System.Nullable(Of Integer)
	
	Private _lORID As System.Nullable(Of Integer)
	
	Private _lOLID As System.Nullable(Of Integer)
	
	Private _lCompanyID As System.Nullable(Of Integer)
	
	Private _szLocationName As String
	
	Private _szAccountingCode As String
	
	Private _szFederalTaxID As String
	
	Private _szStateTaxID As String
	
	''' <summary>
	''' Phone and fax numbers are split over three fixed-length Char columns each, country code,
	''' area code and number, rather than held as one string.
	''' </summary>
	Private _sBusinessPhoneCountryCode As String
	
	Private _sBusinessPhoneAreaCode As String
	
	Private _sBusinessPhone As String
	
	Private _sBusinessFAXCountryCode As String
	
	Private _sBusinessFAXAreaCode As String
	
	Private _sBusinessFAX As String
	
	Private _szBillAddress1 As String
	
	Private _szBillAddress2 As String
	
	Private _szBillCity As String
	
	Private _lBillStateID As System.Nullable(Of Integer)
	
	Private _BillStateName As String
	
	Private _BillStateCode As String
	
	Private _szBillZipcode As String
	
	''' <summary>
	''' Coordinates are stored as VarChar(20) text, so any numeric use requires the caller to parse
	''' them.
	''' </summary>
	Private _szBillLatitude As String
	
	Private _szBillLongitude As String
	
	Private _szBillCounty As String
	
	Private _lBillCountryID As System.Nullable(Of Integer)
	
	Private _BillCountryName As String
	
	''' <summary>
	''' The ship fields mirror the bill fields one for one, with the same column types and lengths.
	''' </summary>
	Private _szShipAddress1 As String
	
	Private _szShipAddress2 As String
	
	Private _szShipCity As String
	
	Private _lShipStateID As System.Nullable(Of Integer)
	
	Private _ShipStateName As String
	
	Private _ShipStateCode As String
	
	Private _szShipZipcode As String
	
	Private _szShipLatitude As String
	
	Private _szShipLongitude As String
	
	Private _szShipCounty As String
	
	Private _lShipCountryID As System.Nullable(Of Integer)
	
	Private _ShipCountryName As String
	
	''' <summary>
	''' A Bit column read into a three-state value: True, False, or Nothing for NULL.
	''' </summary>
	Private _boolShipSameAsBill As System.Nullable(Of Boolean)
	
	Private _LocationURLName As String
	
	''' <summary>
	''' Takes no arguments so LINQ to SQL can create instances while reading rows; until then every
	''' field is Nothing, except lCompanyTypeID, which is 0.
	''' </summary>
	Public Sub New()
		MyBase.New
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Company_OCID", DbType:="Int")>  _
	Public Property Company_OCID() As System.Nullable(Of Integer)
		Get
			Return Me._Company_OCID
		End Get
		Set
			' Nullable.Equals first checks whether both sides have a value and then compares the
			' values: if the field is Nothing, setting Nothing skips the store, while setting 5
			' stores it.
			If (Me._Company_OCID.Equals(value) = false) Then
				Me._Company_OCID = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' CanBeNull:=false records the NOT NULL rule in the mapping only; the setter itself still
	''' accepts Nothing.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szCompanyName", DbType:="VarChar(70) NOT NULL", CanBeNull:=false)>  _
	Public Property szCompanyName() As String
		Get
			Return Me._szCompanyName
		End Get
		Set
			' The shared String.Equals accepts Nothing on either side and compares ordinally, so
			' "abc" and "ABC" count as different and the new value is stored.
			If (String.Equals(Me._szCompanyName, value) = false) Then
				Me._szCompanyName = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCompanyTypeID", DbType:="Int NOT NULL")>  _
	Public Property lCompanyTypeID() As Integer
		Get
			Return Me._lCompanyTypeID
		End Get
		Set
			' The split condition reads as Not (field = value); because the field is a
			' non-nullable Integer, no Nothing case arises here.
			If ((Me._lCompanyTypeID = value)  _
						= false) Then
				Me._lCompanyTypeID = value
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
	
	''' <summary>
	''' The guarantee setters below all use the same compare-then-store pattern. No setter raises a
	''' change notification, so the comparison decides only whether the field is written.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iDataEntryGuarantee", DbType:="SmallInt")>  _
	Public Property iDataEntryGuarantee() As System.Nullable(Of Short)
		Get
			Return Me._iDataEntryGuarantee
		End Get
		Set
			If (Me._iDataEntryGuarantee.Equals(value) = false) Then
				Me._iDataEntryGuarantee = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iDispatchGuarantee", DbType:="SmallInt")>  _
	Public Property iDispatchGuarantee() As System.Nullable(Of Short)
		Get
			Return Me._iDispatchGuarantee
		End Get
		Set
			If (Me._iDispatchGuarantee.Equals(value) = false) Then
				Me._iDispatchGuarantee = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iInitialUpdateGuarantee", DbType:="SmallInt")>  _
	Public Property iInitialUpdateGuarantee() As System.Nullable(Of Short)
		Get
			Return Me._iInitialUpdateGuarantee
		End Get
		Set
			If (Me._iInitialUpdateGuarantee.Equals(value) = false) Then
				Me._iInitialUpdateGuarantee = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iUpdateGuarantee", DbType:="SmallInt")>  _
	Public Property iUpdateGuarantee() As System.Nullable(Of Short)
		Get
			Return Me._iUpdateGuarantee
		End Get
		Set
			If (Me._iUpdateGuarantee.Equals(value) = false) Then
				Me._iUpdateGuarantee = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iRecoveryNotificationGuarantee", DbType:="SmallInt")>  _
	Public Property iRecoveryNotificationGuarantee() As System.Nullable(Of Short)
		Get
			Return Me._iRecoveryNotificationGuarantee
		End Get
		Set
			If (Me._iRecoveryNotificationGuarantee.Equals(value) = false) Then
				Me._iRecoveryNotificationGuarantee = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iReportCompletionGuarantee", DbType:="SmallInt")>  _
	Public Property iReportCompletionGuarantee() As System.Nullable(Of Short)
		Get
			Return Me._iReportCompletionGuarantee
		End Get
		Set
			If (Me._iReportCompletionGuarantee.Equals(value) = false) Then
				Me._iReportCompletionGuarantee = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iLocksmithServiceGuarantee", DbType:="SmallInt")>  _
	Public Property iLocksmithServiceGuarantee() As System.Nullable(Of Short)
		Get
			Return Me._iLocksmithServiceGuarantee
		End Get
		Set
			If (Me._iLocksmithServiceGuarantee.Equals(value) = false) Then
				Me._iLocksmithServiceGuarantee = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iAuctionDeliveryGuarantee", DbType:="SmallInt")>  _
	Public Property iAuctionDeliveryGuarantee() As System.Nullable(Of Short)
		Get
			Return Me._iAuctionDeliveryGuarantee
		End Get
		Set
			If (Me._iAuctionDeliveryGuarantee.Equals(value) = false) Then
				Me._iAuctionDeliveryGuarantee = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iStorageNotificationGuarantee", DbType:="SmallInt")>  _
	Public Property iStorageNotificationGuarantee() As System.Nullable(Of Short)
		Get
			Return Me._iStorageNotificationGuarantee
		End Get
		Set
			If (Me._iStorageNotificationGuarantee.Equals(value) = false) Then
				Me._iStorageNotificationGuarantee = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iDeliveryNotificationGuarantee", DbType:="SmallInt")>  _
	Public Property iDeliveryNotificationGuarantee() As System.Nullable(Of Short)
		Get
			Return Me._iDeliveryNotificationGuarantee
		End Get
		Set
			If (Me._iDeliveryNotificationGuarantee.Equals(value) = false) Then
				Me._iDeliveryNotificationGuarantee = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' DbType lengths are mapping metadata only; the setter enforces no limit, so a string longer
	''' than 256 characters is held in memory unchanged.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CompanyURLName", DbType:="VarChar(256)")>  _
	Public Property CompanyURLName() As String
		Get
			Return Me._CompanyURLName
		End Get
		Set
			If (String.Equals(Me._CompanyURLName, value) = false) Then
				Me._CompanyURLName = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' Value throws when this is Nothing, so callers should test HasValue or use GetValueOrDefault,
	''' which returns 0 for Nothing.
	''' </summary>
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
	
	''' <summary>
	''' The next three nullable Int columns are handled exactly like lCompanyLocationID; their
	''' values come straight from the view and nothing in this class derives them.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", DbType:="Int")>  _
	Public Property lOCID() As System.Nullable(Of Integer)
		Get
			Return Me._lOCID
		End Get
		Set
			If (Me._lOCID.Equals(value) = false) Then
				Me._lOCID = value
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
				Me._lORID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOLID", DbType:="Int")>  _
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
	
	''' <summary>
	''' lCompanyID and Company_OCID are independent fields here; setting one never changes the
	''' other.
	''' </summary>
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szAccountingCode", DbType:="VarChar(25)")>  _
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
	
	''' <summary>
	''' Tax identifiers are held as text, VarChar(20) here and VarChar(25) for the state ID, so
	''' leading zeros and punctuation survive as stored.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szFederalTaxID", DbType:="VarChar(20)")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szStateTaxID", DbType:="VarChar(25)")>  _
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
	''' Char(3) is fixed-length, so SQL Server returns shorter values padded with trailing spaces. A
	''' stored "1" comes back as "1" plus two spaces, and String.Equals treats the padded and
	''' unpadded strings as different.
	''' </summary>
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
	
	''' <summary>
	''' Char(7) pads in the same way, so a five-character value arrives with two trailing spaces;
	''' trim it before comparing or concatenating.
	''' </summary>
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
	
	''' <summary>
	''' The bill address lines are VarChar(50), so unlike the Char phone columns their values come
	''' back without padding.
	''' </summary>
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
	
	''' <summary>
	''' The bill state appears as an ID and also as the name and code columns beside it. The class
	''' keeps these as separate values and does not check that they agree.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lBillStateID", DbType:="Int")>  _
	Public Property lBillStateID() As System.Nullable(Of Integer)
		Get
			Return Me._lBillStateID
		End Get
		Set
			If (Me._lBillStateID.Equals(value) = false) Then
				Me._lBillStateID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BillStateName", DbType:="VarChar(50)")>  _
	Public Property BillStateName() As String
		Get
			Return Me._BillStateName
		End Get
		Set
			If (String.Equals(Me._BillStateName, value) = false) Then
				Me._BillStateName = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' Char(2) state code; a one-character value would come back padded to two characters.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BillStateCode", DbType:="Char(2)")>  _
	Public Property BillStateCode() As String
		Get
			Return Me._BillStateCode
		End Get
		Set
			If (String.Equals(Me._BillStateCode, value) = false) Then
				Me._BillStateCode = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' The ZIP code is VarChar(10) text, so a five-digit code plus a hyphen and four more digits
	''' fills exactly 10 characters, and leading zeros are kept.
	''' </summary>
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
	
	''' <summary>
	''' The latitude and longitude setters compare text, not numbers, so changing "40.5" to "40.50"
	''' counts as a change and the new string is stored.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szBillLatitude", DbType:="VarChar(20)")>  _
	Public Property szBillLatitude() As String
		Get
			Return Me._szBillLatitude
		End Get
		Set
			If (String.Equals(Me._szBillLatitude, value) = false) Then
				Me._szBillLatitude = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szBillLongitude", DbType:="VarChar(20)")>  _
	Public Property szBillLongitude() As String
		Get
			Return Me._szBillLongitude
		End Get
		Set
			If (String.Equals(Me._szBillLongitude, value) = false) Then
				Me._szBillLongitude = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szBillCounty", DbType:="VarChar(50)")>  _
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
	
	''' <summary>
	''' The country is kept as an ID plus a name, with no code column, unlike the state.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lBillCountryID", DbType:="Int")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BillCountryName", DbType:="VarChar(50)")>  _
	Public Property BillCountryName() As String
		Get
			Return Me._BillCountryName
		End Get
		Set
			If (String.Equals(Me._BillCountryName, value) = false) Then
				Me._BillCountryName = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' The ship address setters behave like the bill ones; setting a bill field never updates its
	''' ship counterpart.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szShipAddress1", DbType:="VarChar(50)")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szShipAddress2", DbType:="VarChar(50)")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szShipCity", DbType:="VarChar(30)")>  _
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
	
	''' <summary>
	''' Like the bill state, the ship state ID, name and code are stored independently with no
	''' cross-check.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lShipStateID", DbType:="Int")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ShipStateName", DbType:="VarChar(50)")>  _
	Public Property ShipStateName() As String
		Get
			Return Me._ShipStateName
		End Get
		Set
			If (String.Equals(Me._ShipStateName, value) = false) Then
				Me._ShipStateName = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' Char(2), so a shorter value is padded in the same way as BillStateCode.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ShipStateCode", DbType:="Char(2)")>  _
	Public Property ShipStateCode() As String
		Get
			Return Me._ShipStateCode
		End Get
		Set
			If (String.Equals(Me._ShipStateCode, value) = false) Then
				Me._ShipStateCode = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szShipZipcode", DbType:="VarChar(10)")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szShipLatitude", DbType:="VarChar(20)")>  _
	Public Property szShipLatitude() As String
		Get
			Return Me._szShipLatitude
		End Get
		Set
			If (String.Equals(Me._szShipLatitude, value) = false) Then
				Me._szShipLatitude = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szShipLongitude", DbType:="VarChar(20)")>  _
	Public Property szShipLongitude() As String
		Get
			Return Me._szShipLongitude
		End Get
		Set
			If (String.Equals(Me._szShipLongitude, value) = false) Then
				Me._szShipLongitude = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szShipCounty", DbType:="VarChar(50)")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lShipCountryID", DbType:="Int")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ShipCountryName", DbType:="VarChar(50)")>  _
	Public Property ShipCountryName() As String
		Get
			Return Me._ShipCountryName
		End Get
		Set
			If (String.Equals(Me._ShipCountryName, value) = false) Then
				Me._ShipCountryName = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' Setting this flag only stores it; no ship field is copied from or compared with the bill
	''' fields when it is True.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_boolShipSameAsBill", DbType:="Bit")>  _
	Public Property boolShipSameAsBill() As System.Nullable(Of Boolean)
		Get
			Return Me._boolShipSameAsBill
		End Get
		Set
			' Nullable(Of Boolean).Equals treats False and Nothing as different, so changing from
			' Nothing to False stores the new value.
			If (Me._boolShipSameAsBill.Equals(value) = false) Then
				Me._boolShipSameAsBill = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' LINQ to SQL finds each backing field by the exact Storage name in its ColumnAttribute, so a
	''' new column needs a field plus a property whose Storage string matches that field's name.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LocationURLName", DbType:="VarChar(256)")>  _
	Public Property LocationURLName() As String
		Get
			Return Me._LocationURLName
		End Get
		Set
			If (String.Equals(Me._LocationURLName, value) = false) Then
				Me._LocationURLName = value
			End If
		End Set
	End Property
End Class
 
