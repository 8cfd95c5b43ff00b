' Maps rows of several database views onto plain classes through LINQ to SQL attributes, and adds
' a DataContext that exposes tables for the RC row types. ViewCompanyLocation_All and
' ViewCompanyLocation_List both map to dbo.viewCompanyLocation: the first maps every column and
' the second maps six, so a query can choose how wide a row it reads. ViewCompanyLocation_New_List
' and ViewCompanyLocation_RC_List map to their own views. A query on a context creates one
' instance per row and fills its private fields through the Storage name on each column. No column
' is marked as a primary key, so LINQ to SQL can read these types but cannot insert, update or
' delete through them.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ServiceModel
Imports System.ServiceModel.Description

''' <summary>
''' Full-width row of dbo.viewCompanyLocation: identifiers, tax and accounting codes, split phone
''' and fax numbers, and parallel billing and shipping address blocks. ViewCompanyLocation_List maps
''' the same view. A column added to the view stays unread until it gets a field and a
''' ColumnAttribute here, with Storage and DbType matching the view, and in the list class too if
''' list queries need it.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.viewCompanyLocation")>
Public Class ViewCompanyLocation_All

    ''' <summary>
    ''' Non-nullable Integer mapped to an Int NOT NULL column, so the view must supply a value in
    ''' every row for LINQ to SQL to load it. No column in this class carries IsPrimaryKey, so rows
    ''' are not identity-tracked: two queries that return the same location produce two separate
    ''' objects.
    ''' </summary>
    Private _lCompanyLocationID As Integer

    ''' <summary>
    ''' lOCID is the only other non-nullable integer here. Like lCompanyLocationID, it holds 0 on an
    ''' instance created with New that was never loaded, so a 0 cannot be told apart from an unset
    ''' value.
    ''' </summary>
    Private _lOCID As Integer

    ''' <summary>
    ''' Nullable Int columns map to Nullable(Of Integer), so a database NULL arrives as Nothing.
    ''' Check HasValue before reading Value, because Value throws InvalidOperationException when the
    ''' field is Nothing.
    ''' </summary>
    Private _lORID As System.Nullable(Of Integer)

    Private _lOLID As System.Nullable(Of Integer)

    ''' <summary>
    ''' lCompanyID is nullable here and in every class of this file. A row whose lCompanyID is NULL
    ''' never matches an equality filter on a company value once the query is translated to SQL.
    ''' </summary>
    Private _lCompanyID As System.Nullable(Of Integer)

    ''' <summary>
    ''' Location name, declared VarChar(70) NOT NULL. DbType lengths in this file describe the
    ''' column only and are not checked when a property is set, so nothing in these classes stops a
    ''' longer string from being held in memory.
    ''' </summary>
    Private _szLocationName As String

    ''' <summary>
    ''' szAccountingCode is also mapped in ViewCompanyLocation_List and ViewCompanyLocation_RC_List
    ''' with the same VarChar(25) type, so the value can be compared across the three row types
    ''' without conversion.
    ''' </summary>
    Private _szAccountingCode As String

    ''' <summary>
    ''' Tax identifiers are kept as strings, so any leading zeros or separators come back exactly as
    ''' the view stores them, and no numeric validation happens here.
    ''' </summary>
    Private _szFederalTaxID As String

    Private _szStateTaxID As String

    ''' <summary>
    ''' Phone and fax numbers are split into country code, area code and number parts, each declared
    ''' as a fixed-width Char column. SQL Server pads a char value to its full width, so a
    ''' two-character code in a Char(3) column comes back with a trailing space. Trim before
    ''' comparing or joining the parts.
    ''' </summary>
    Private _sBusinessPhoneCountryCode As String

    Private _sBusinessPhoneAreaCode As String

    Private _sBusinessPhone As String

    Private _sBusinessFAXCountryCode As String

    Private _sBusinessFAXAreaCode As String

    Private _sBusinessFAX As String

    ''' <summary>
    ''' Billing address block: two street lines, city, state (as ID, name and code), zip,
    ''' coordinates, county and country. Each part is a separate, independently nullable value, and
    ''' no member here builds a full address from them.
    ''' </summary>
    Private _szBillAddress1 As String

    Private _szBillAddress2 As String

    Private _szBillCity As String

    ''' <summary>
    ''' State appears three ways: lBillStateID, BillStateName and BillStateCode. All three are
    ''' filled from the same row but are separate fields, so changing lBillStateID on an instance
    ''' does not update the name or the code.
    ''' </summary>
    Private _lBillStateID As System.Nullable(Of Integer)

    Private _BillStateName As String

    Private _BillStateCode As String

    ''' <summary>
    ''' Zip code is a VarChar(10) string, so a leading zero or a hyphenated extension survives as
    ''' stored.
    ''' </summary>
    Private _szBillZipcode As String

    ''' <summary>
    ''' Coordinates are strings, not numbers. To get a Double, parse with a fixed culture such as
    ''' CultureInfo.InvariantCulture. If a value is stored with a decimal point, "12.5" parsed under
    ''' a culture that uses the point as a group separator becomes 125.
    ''' </summary>
    Private _szBillLatitude As String

    Private _szBillLongitude As String

    Private _szBillCounty As String

    Private _lBillCountryID As System.Nullable(Of Integer)

    Private _BillCountryName As String

    ''' <summary>
    ''' Shipping address block. It mirrors the billing block field for field, with the same DbType
    ''' lengths, and it is loaded from its own columns in the view.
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
    ''' Bit column mapped to Nullable(Of Boolean), so it has three states: True, False, and Nothing
    ''' for NULL. No code in this class copies billing fields into shipping fields when it is True;
    ''' both blocks hold exactly what the view returns.
    ''' </summary>
    Private _boolShipSameAsBill As System.Nullable(Of Boolean)

    ''' <summary>
    ''' VarChar(256) string. ViewCompanyLocation_RC_List maps szURLName with the same length.
    ''' </summary>
    Private _LocationURLName As String

    ''' <summary>
    ''' TinyInt maps to Nullable(Of Byte), range 0 to 255. In VB, bytDisabled = 1 evaluates to
    ''' Nothing rather than False when the field is Nothing, and an If treats that as False. Use
    ''' GetValueOrDefault or HasValue to make the NULL case explicit when filtering in memory.
    ''' </summary>
    Private _bytDisabled As System.Nullable(Of Byte)

    ''' <summary>
    ''' Kept as a raw nullable ID; this class holds no mapping from its values to meanings.
    ''' </summary>
    Private _lPastDueStatusID As System.Nullable(Of Integer)

    Private _szLicenseNumber As String

    ''' <summary>
    ''' Single address string read alongside the separate bill and ship parts. It is not rebuilt
    ''' when those parts change on an instance, so after an in-memory edit the two can disagree.
    ''' </summary>
    Private _szLocationAddress As String

    ''' <summary>
    ''' Public parameterless constructor, which LINQ to SQL needs to create one instance per row
    ''' before filling its fields. It sets nothing, so a bare New instance has 0 in the Integer
    ''' fields and Nothing in every other field.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Storage names the private field that LINQ to SQL writes directly while loading rows,
    ''' bypassing this setter. Renaming the field without updating the Storage string breaks the
    ''' mapping at run time, not at compile time.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCompanyLocationID", DbType:="Int NOT NULL")>
    Public Property lCompanyLocationID() As Integer
        Get
            Return Me._lCompanyLocationID
        End Get
        Set(ByVal value As Integer)
            ' Assigns only when the value differs: setting 5 over 5 skips the store, and setting 6
            ' over 5 stores 6. No change notification is raised in either branch, so the caller
            ' sees the same result as a plain assignment.
            If ((Me._lCompanyLocationID = value) _
                = false) Then
                Me._lCompanyLocationID = value
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", DbType:="Int NOT NULL")>
    Public Property lOCID() As Integer
        Get
            Return Me._lOCID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lOCID = value) _
                = false) Then
                Me._lOCID = value
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lORID", DbType:="Int")>
    Public Property lORID() As System.Nullable(Of Integer)
        Get
            Return Me._lORID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            ' Nullable.Equals compares HasValue and the value together. Nothing against Nothing
            ' counts as equal and skips the store; 3 against Nothing differs and stores 3. This
            ' avoids the = operator, whose result is itself Nothing when either side is Nothing.
            If (Me._lORID.Equals(value) = false) Then
                Me._lORID = value
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOLID", DbType:="Int")>
    Public Property lOLID() As System.Nullable(Of Integer)
        Get
            Return Me._lOLID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lOLID.Equals(value) = false) Then
                Me._lOLID = value
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCompanyID", DbType:="Int")>
    Public Property lCompanyID() As System.Nullable(Of Integer)
        Get
            Return Me._lCompanyID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lCompanyID.Equals(value) = false) Then
                Me._lCompanyID = value
            End If

        End Set
    End Property

    ''' <summary>
    ''' CanBeNull:=false tells LINQ to SQL that the column is never NULL, matching VarChar(70) NOT
    ''' NULL. The property still accepts Nothing, and an instance made with New holds Nothing here
    ''' until it is set.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLocationName", DbType:="VarChar(70) NOT NULL", CanBeNull:=false)>
    Public Property szLocationName() As String
        Get
            Return Me._szLocationName
        End Get
        Set(ByVal value As String)
            ' String.Equals compares ordinally and case-sensitively and accepts Nothing on either
            ' side. Nothing against Nothing skips the store, "A" against Nothing stores "A", and
            ' "Main" against "MAIN" stores the new casing.
            If (String.Equals(Me._szLocationName, value) = false) Then
                Me._szLocationName = value
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szAccountingCode", DbType:="VarChar(25)")>
    Public Property szAccountingCode() As String
        Get
            Return Me._szAccountingCode
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szAccountingCode, value) = false) Then
                Me._szAccountingCode = value
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szFederalTaxID", DbType:="VarChar(20)")>
    Public Property szFederalTaxID() As String
        Get
            Return Me._szFederalTaxID
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szFederalTaxID, value) = false) Then
                Me._szFederalTaxID = value
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szStateTaxID", DbType:="VarChar(25)")>
    Public Property szStateTaxID() As String
        Get
            Return Me._szStateTaxID
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szStateTaxID, value) = false) Then
                Me._szStateTaxID = value
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sBusinessPhoneCountryCode", DbType:="Char(3)")>
    Public Property sBusinessPhoneCountryCode() As String
        Get
            Return Me._sBusinessPhoneCountryCode
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._sBusinessPhoneCountryCode, value) = false) Then
                Me._sBusinessPhoneCountryCode = value
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sBusinessPhoneAreaCode", DbType:="Char(3)")>
    Public Property sBusinessPhoneAreaCode() As String
        Get
            Return Me._sBusinessPhoneAreaCode
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._sBusinessPhoneAreaCode, value) = false) Then
                Me._sBusinessPhoneAreaCode = value
            End If

        End Set
    End Property

    ''' <summary>
    ''' Seven-character number part, without area or country code. Combining the three parts into
    ''' one display string is left to callers, and any part may be Nothing.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sBusinessPhone", DbType:="Char(7)")>
    Public Property sBusinessPhone() As String
        Get
            Return Me._sBusinessPhone
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._sBusinessPhone, value) = false) Then
                Me._sBusinessPhone = value
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sBusinessFAXCountryCode", DbType:="Char(3)")>
    Public Property sBusinessFAXCountryCode() As String
        Get
            Return Me._sBusinessFAXCountryCode
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._sBusinessFAXCountryCode, value) = false) Then
                Me._sBusinessFAXCountryCode = value
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sBusinessFAXAreaCode", DbType:="Char(3)")>
    Public Property sBusinessFAXAreaCode() As String
        Get
            Return Me._sBusinessFAXAreaCode
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._sBusinessFAXAreaCode, value) = false) Then
                Me._sBusinessFAXAreaCode = value
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sBusinessFAX", DbType:="Char(7)")>
    Public Property sBusinessFAX() As String
        Get
            Return Me._sBusinessFAX
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._sBusinessFAX, value) = false) Then
                Me._sBusinessFAX = value
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szBillAddress1", DbType:="VarChar(50)")>
    Public Property szBillAddress1() As String
        Get
            Return Me._szBillAddress1
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szBillAddress1, value) = false) Then
                Me._szBillAddress1 = value
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szBillAddress2", DbType:="VarChar(50)")>
    Public Property szBillAddress2() As String
        Get
            Return Me._szBillAddress2
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szBillAddress2, value) = false) Then
                Me._szBillAddress2 = value
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szBillCity", DbType:="VarChar(30)")>
    Public Property szBillCity() As String
        Get
            Return Me._szBillCity
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szBillCity, value) = false) Then
                Me._szBillCity = value
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lBillStateID", DbType:="Int")>
    Public Property lBillStateID() As System.Nullable(Of Integer)
        Get
            Return Me._lBillStateID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lBillStateID.Equals(value) = false) Then
                Me._lBillStateID = value
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BillStateName", DbType:="VarChar(50)")>
    Public Property BillStateName() As String
        Get
            Return Me._BillStateName
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._BillStateName, value) = false) Then
                Me._BillStateName = value
            End If

        End Set
    End Property

    ''' <summary>
    ''' Two-character state code from a Char(2) column, so a one-character value would come back
    ''' padded to two.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BillStateCode", DbType:="Char(2)")>
    Public Property BillStateCode() As String
        Get
            Return Me._BillStateCode
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._BillStateCode, value) = false) Then
                Me._BillStateCode = value
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szBillZipcode", DbType:="VarChar(10)")>
    Public Property szBillZipcode() As String
        Get
            Return Me._szBillZipcode
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szBillZipcode, value) = false) Then
                Me._szBillZipcode = value
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szBillLatitude", DbType:="VarChar(20)")>
    Public Property szBillLatitude() As String
        Get
            Return Me._szBillLatitude
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szBillLatitude, value) = false) Then
                Me._szBillLatitude = value
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szBillLongitude", DbType:="VarChar(20)")>
    Public Property szBillLongitude() As String
        Get
            Return Me._szBillLongitude
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szBillLongitude, value) = false) Then
                Me._szBillLongitude = value
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szBillCounty", DbType:="VarChar(50)")>
    Public Property szBillCounty() As String
        Get
            Return Me._szBillCounty
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szBillCounty, value) = false) Then
                Me._szBillCounty = value
            End If

        End Set
    End Property

    ''' <summary>
    ''' Country is carried as an ID plus a name. There is no country code column here, unlike the
    ''' state fields.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lBillCountryID", DbType:="Int")>
    Public Property lBillCountryID() As System.Nullable(Of Integer)
        Get
            Return Me._lBillCountryID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lBillCountryID.Equals(value) = false) Then
                Me._lBillCountryID = value
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BillCountryName", DbType:="VarChar(50)")>
    Public Property BillCountryName() As String
        Get
            Return Me._BillCountryName
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._BillCountryName, value) = false) Then
                Me._BillCountryName = value
            End If

        End Set
    End Property

    ''' <summary>
    ''' First shipping street line, VarChar(50) like szBillAddress1. It is read from its own column
    ''' even when boolShipSameAsBill is True.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szShipAddress1", DbType:="VarChar(50)")>
    Public Property szShipAddress1() As String
        Get
            Return Me._szShipAddress1
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szShipAddress1, value) = false) Then
                Me._szShipAddress1 = value
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szShipAddress2", DbType:="VarChar(50)")>
    Public Property szShipAddress2() As String
        Get
            Return Me._szShipAddress2
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szShipAddress2, value) = false) Then
                Me._szShipAddress2 = value
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szShipCity", DbType:="VarChar(30)")>
    Public Property szShipCity() As String
        Get
            Return Me._szShipCity
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szShipCity, value) = false) Then
                Me._szShipCity = value
            End If

        End Set
    End Property

    ''' <summary>
    ''' lShipStateID, ShipStateName and ShipStateCode are separate from the billing state fields and
    ''' from each other, so keeping them consistent is up to the view.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lShipStateID", DbType:="Int")>
    Public Property lShipStateID() As System.Nullable(Of Integer)
        Get
            Return Me._lShipStateID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lShipStateID.Equals(value) = false) Then
                Me._lShipStateID = value
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ShipStateName", DbType:="VarChar(50)")>
    Public Property ShipStateName() As String
        Get
            Return Me._ShipStateName
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._ShipStateName, value) = false) Then
                Me._ShipStateName = value
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ShipStateCode", DbType:="Char(2)")>
    Public Property ShipStateCode() As String
        Get
            Return Me._ShipStateCode
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._ShipStateCode, value) = false) Then
                Me._ShipStateCode = value
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szShipZipcode", DbType:="VarChar(10)")>
    Public Property szShipZipcode() As String
        Get
            Return Me._szShipZipcode
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szShipZipcode, value) = false) Then
                Me._szShipZipcode = value
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szShipLatitude", DbType:="VarChar(20)")>
    Public Property szShipLatitude() As String
        Get
            Return Me._szShipLatitude
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szShipLatitude, value) = false) Then
                Me._szShipLatitude = value
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szShipLongitude", DbType:="VarChar(20)")>
    Public Property szShipLongitude() As String
        Get
            Return Me._szShipLongitude
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szShipLongitude, value) = false) Then
                Me._szShipLongitude = value
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szShipCounty", DbType:="VarChar(50)")>
    Public Property szShipCounty() As String
        Get
            Return Me._szShipCounty
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szShipCounty, value) = false) Then
                Me._szShipCounty = value
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lShipCountryID", DbType:="Int")>
    Public Property lShipCountryID() As System.Nullable(Of Integer)
        Get
            Return Me._lShipCountryID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lShipCountryID.Equals(value) = false) Then
                Me._lShipCountryID = value
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ShipCountryName", DbType:="VarChar(50)")>
    Public Property ShipCountryName() As String
        Get
            Return Me._ShipCountryName
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._ShipCountryName, value) = false) Then
                Me._ShipCountryName = value
            End If

        End Set
    End Property

    ''' <summary>
    ''' Nullable(Of Boolean).Equals treats Nothing and False as different, so setting False over a
    ''' value loaded as NULL stores False.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_boolShipSameAsBill", DbType:="Bit")>
    Public Property boolShipSameAsBill() As System.Nullable(Of Boolean)
        Get
            Return Me._boolShipSameAsBill
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            If (Me._boolShipSameAsBill.Equals(value) = false) Then
                Me._boolShipSameAsBill = value
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LocationURLName", DbType:="VarChar(256)")>
    Public Property LocationURLName() As String
        Get
            Return Me._LocationURLName
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._LocationURLName, value) = false) Then
                Me._LocationURLName = value
            End If

        End Set
    End Property

    ''' <summary>
    ''' Same nullable TinyInt as the bytDisabled fields in ViewCompanyLocation_List and
    ''' ViewCompanyLocation_RC_List, so one filter expression works on all three types.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytDisabled", DbType:="TinyInt")>
    Public Property bytDisabled() As System.Nullable(Of Byte)
        Get
            Return Me._bytDisabled
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (Me._bytDisabled.Equals(value) = false) Then
                Me._bytDisabled = value
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lPastDueStatusID", DbType:="Int")>
    Public Property lPastDueStatusID() As System.Nullable(Of Integer)
        Get
            Return Me._lPastDueStatusID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lPastDueStatusID.Equals(value) = false) Then
                Me._lPastDueStatusID = value
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLicenseNumber", DbType:="VarChar(50)")>
    Public Property szLicenseNumber() As String
        Get
            Return Me._szLicenseNumber
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szLicenseNumber, value) = false) Then
                Me._szLicenseNumber = value
            End If

        End Set
    End Property

    ''' <summary>
    ''' Declared VarChar(227), the same as in ViewCompanyLocation_List, so the wide and narrow rows
    ''' carry identical text for a location.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLocationAddress", DbType:="VarChar(227)")>
    Public Property szLocationAddress() As String
        Get
            Return Me._szLocationAddress
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szLocationAddress, value) = false) Then
                Me._szLocationAddress = value
            End If

        End Set
    End Property

End Class

''' <summary>
''' Narrow row over the same dbo.viewCompanyLocation view, with six columns for listing locations.
''' LINQ to SQL selects only mapped columns, so querying this type reads fewer columns than
''' ViewCompanyLocation_All. Shared columns keep the same names, types and DbTypes as the wide
''' class, so rows can be matched on lCompanyLocationID.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.viewCompanyLocation")>
Public Class ViewCompanyLocation_List

    ''' <summary>
    ''' Non-nullable Int NOT NULL, as in the wide class. A bare New instance reports 0 here.
    ''' </summary>
    Private _lCompanyLocationID As Integer

    Private _lCompanyID As System.Nullable(Of Integer)

    Private _szLocationName As String

    Private _bytDisabled As System.Nullable(Of Byte)

    Private _szLocationAddress As String

    Private _szAccountingCode As String

    ''' <summary>
    ''' Parameterless constructor for LINQ to SQL materialization; it leaves every field at its
    ''' default.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCompanyLocationID", DbType:="Int NOT NULL")>
    Public Property lCompanyLocationID() As Integer
        Get
            Return Me._lCompanyLocationID
        End Get
        Set(ByVal value As Integer)
            ' Same compare-then-assign pattern as the wide class. Equal values skip the store, and
            ' no notification is raised either way.
            If ((Me._lCompanyLocationID = value) _
                = false) Then
                Me._lCompanyLocationID = value
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCompanyID", DbType:="Int")>
    Public Property lCompanyID() As System.Nullable(Of Integer)
        Get
            Return Me._lCompanyID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lCompanyID.Equals(value) = false) Then
                Me._lCompanyID = value
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLocationName", DbType:="VarChar(70) NOT NULL", CanBeNull:=false)>
    Public Property szLocationName() As String
        Get
            Return Me._szLocationName
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szLocationName, value) = false) Then
                Me._szLocationName = value
            End If

        End Set
    End Property

    ''' <summary>
    ''' Nullable TinyInt, so a row with NULL here must be handled separately from 0 when filtering
    ''' out disabled locations.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytDisabled", DbType:="TinyInt")>
    Public Property bytDisabled() As System.Nullable(Of Byte)
        Get
            Return Me._bytDisabled
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (Me._bytDisabled.Equals(value) = false) Then
                Me._bytDisabled = value
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLocationAddress", DbType:="VarChar(227)")>
    Public Property szLocationAddress() As String
        Get
            Return Me._szLocationAddress
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szLocationAddress, value) = false) Then
                Me._szLocationAddress = value
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szAccountingCode", DbType:="VarChar(25)")>
    Public Property szAccountingCode() As String
        Get
            Return Me._szAccountingCode
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szAccountingCode, value) = false) Then
                Me._szAccountingCode = value
            End If

        End Set
    End Property

End Class

''' <summary>
''' Row of dbo.ViewCompanyLocation_New: location ID and name, billing city, state ID, zip,
''' coordinates, county and country ID, company type, and phone and fax parts. It has no street
''' lines, shipping block or disabled flag. It is the only class in this file with lCompanyTypeID.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.ViewCompanyLocation_New")>
Public Class ViewCompanyLocation_New_List

    ''' <summary>
    ''' Non-nullable Int NOT NULL, so every row of this view must supply it. It is the value to
    ''' match against lCompanyLocationID in the other row types.
    ''' </summary>
    Private _lCompanyLocationID As Integer

    Private _lCompanyID As System.Nullable(Of Integer)

    Private _szLocationName As String

    ''' <summary>
    ''' Billing city only; this view carries no street lines, so an address built from this row has
    ''' city, state ID, zip and county at most.
    ''' </summary>
    Private _szBillCity As String

    Private _lBillStateID As System.Nullable(Of Integer)

    Private _szBillZipcode As String

    Private _szBillLatitude As String

    Private _szBillLongitude As String

    Private _szBillCounty As String

    Private _lBillCountryID As System.Nullable(Of Integer)

    ''' <summary>
    ''' Nullable company type ID, unique to this class. A location with no type arrives as Nothing.
    ''' </summary>
    Private _lCompanyTypeID As System.Nullable(Of Integer)

    Private _sBusinessPhoneCountryCode As String

    Private _sBusinessPhoneAreaCode As String

    Private _sBusinessPhone As String

    Private _sBusinessFAXCountryCode As String

    Private _sBusinessFAXAreaCode As String

    Private _sBusinessFAX As String

    ''' <summary>
    ''' Parameterless constructor for LINQ to SQL materialization; it sets no fields.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCompanyLocationID", DbType:="Int NOT NULL")>
    Public Property lCompanyLocationID() As Integer
        Get
            Return Me._lCompanyLocationID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lCompanyLocationID = value) _
                = false) Then
                Me._lCompanyLocationID = value
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCompanyID", DbType:="Int")>
    Public Property lCompanyID() As System.Nullable(Of Integer)
        Get
            Return Me._lCompanyID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lCompanyID.Equals(value) = false) Then
                Me._lCompanyID = value
            End If

        End Set
    End Property

    ''' <summary>
    ''' Same required VarChar(70) name mapping as in the classes over dbo.viewCompanyLocation, with
    ''' CanBeNull:=false.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLocationName", DbType:="VarChar(70) NOT NULL", CanBeNull:=false)>
    Public Property szLocationName() As String
        Get
            Return Me._szLocationName
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szLocationName, value) = false) Then
                Me._szLocationName = value
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szBillCity", DbType:="VarChar(30)")>
    Public Property szBillCity() As String
        Get
            Return Me._szBillCity
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szBillCity, value) = false) Then
                Me._szBillCity = value
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lBillStateID", DbType:="Int")>
    Public Property lBillStateID() As System.Nullable(Of Integer)
        Get
            Return Me._lBillStateID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lBillStateID.Equals(value) = false) Then
                Me._lBillStateID = value
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szBillZipcode", DbType:="VarChar(10)")>
    Public Property szBillZipcode() As String
        Get
            Return Me._szBillZipcode
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szBillZipcode, value) = false) Then
                Me._szBillZipcode = value
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szBillLatitude", DbType:="VarChar(20)")>
    Public Property szBillLatitude() As String
        Get
            Return Me._szBillLatitude
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szBillLatitude, value) = false) Then
                Me._szBillLatitude = value
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szBillLongitude", DbType:="VarChar(20)")>
    Public Property szBillLongitude() As String
        Get
            Return Me._szBillLongitude
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szBillLongitude, value) = false) Then
                Me._szBillLongitude = value
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szBillCounty", DbType:="VarChar(50)")>
    Public Property szBillCounty() As String
        Get
            Return Me._szBillCounty
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szBillCounty, value) = false) Then
                Me._szBillCounty = value
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lBillCountryID", DbType:="Int")>
    Public Property lBillCountryID() As System.Nullable(Of Integer)
        Get
            Return Me._lBillCountryID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lBillCountryID.Equals(value) = false) Then
                Me._lBillCountryID = value
            End If

        End Set
    End Property

    ''' <summary>
    ''' Setter uses Nullable.Equals, so assigning Nothing over Nothing or 4 over 4 leaves the field
    ''' untouched.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCompanyTypeID", DbType:="Int")>
    Public Property lCompanyTypeID() As System.Nullable(Of Integer)
        Get
            Return Me._lCompanyTypeID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lCompanyTypeID.Equals(value) = false) Then
                Me._lCompanyTypeID = value
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sBusinessPhoneCountryCode", DbType:="Char(3)")>
    Public Property sBusinessPhoneCountryCode() As String
        Get
            Return Me._sBusinessPhoneCountryCode
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._sBusinessPhoneCountryCode, value) = false) Then
                Me._sBusinessPhoneCountryCode = value
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sBusinessPhoneAreaCode", DbType:="Char(3)")>
    Public Property sBusinessPhoneAreaCode() As String
        Get
            Return Me._sBusinessPhoneAreaCode
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._sBusinessPhoneAreaCode, value) = false) Then
                Me._sBusinessPhoneAreaCode = value
            End If

        End Set
    End Property

    ''' <summary>
    ''' Char(7) here, as in ViewCompanyLocation_All, so shorter values come back padded with
    ''' trailing spaces.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sBusinessPhone", DbType:="Char(7)")>
    Public Property sBusinessPhone() As String
        Get
            Return Me._sBusinessPhone
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._sBusinessPhone, value) = false) Then
                Me._sBusinessPhone = value
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sBusinessFAXCountryCode", DbType:="Char(3)")>
    Public Property sBusinessFAXCountryCode() As String
        Get
            Return Me._sBusinessFAXCountryCode
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._sBusinessFAXCountryCode, value) = false) Then
                Me._sBusinessFAXCountryCode = value
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sBusinessFAXAreaCode", DbType:="Char(3)")>
    Public Property sBusinessFAXAreaCode() As String
        Get
            Return Me._sBusinessFAXAreaCode
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._sBusinessFAXAreaCode, value) = false) Then
                Me._sBusinessFAXAreaCode = value
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sBusinessFAX", DbType:="Char(7)")>
    Public Property sBusinessFAX() As String
        Get
            Return Me._sBusinessFAX
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._sBusinessFAX, value) = false) Then
                Me._sBusinessFAX = value
            End If

        End Set
    End Property
End Class

''' <summary>
''' LINQ to SQL DataContext for querying the RC views. Table mappings come from the attributes on
''' the row classes. It exposes ViewCompanyLocation_RC_List and ViewCompanyLocation_RC_All as
''' properties; the other row types in this file are reachable through GetTable(Of T) on a context.
''' A DataContext holds a connection, so dispose it, usually with a Using block.
''' </summary>
<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")>
Public Class ViewCompanyLocation_RC_DCDataContext
    Inherits Global.System.Data.Linq.DataContext

    ''' <summary>
    ''' One shared AttributeMappingSource reads TableAttribute and ColumnAttribute from the row
    ''' classes. Every context built through the overloads without a mapping-source parameter reuses
    ''' it, so the metadata it builds is not rebuilt per context.
    ''' </summary>
    Private Shared mappingSource As Global.System.Data.Linq.Mapping.MappingSource = New Global.System.Data.Linq.Mapping.AttributeMappingSource()


    ''' <summary>
    ''' Takes its connection string from the project's application settings through
    ''' My.MySettings.Default, so changing that setting redirects every context created with this
    ''' constructor.
    ''' </summary>
    Public Sub New()
        MyBase.New(My.MySettings.Default.BrivaNo_TestConnectionString3, mappingSource)
    End Sub

    ''' <summary>
    ''' Uses the given connection string with the shared attribute mapping.
    ''' </summary>
    Public Sub New(ByVal connection As String)
        MyBase.New(connection, mappingSource)
    End Sub

    ''' <summary>
    ''' Uses an existing connection supplied by the caller, who keeps responsibility for that
    ''' connection's lifetime.
    ''' </summary>
    Public Sub New(ByVal connection As System.Data.IDbConnection)
        MyBase.New(connection, mappingSource)
    End Sub

    ''' <summary>
    ''' In this overload and the next, the mappingSource parameter hides the shared field of the
    ''' same name, so the caller's mapping source is used instead of the attribute-based one.
    ''' </summary>
    Public Sub New(ByVal connection As String, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub

    ''' <summary>
    ''' Returns the context's table of ViewCompanyLocation_RC_List rows. No SQL runs until a query
    ''' over it is enumerated, for example with ToList or For Each, and the context must still be
    ''' undisposed at that point.
    ''' </summary>
    Public ReadOnly Property ViewCompanyLocation_RC_Lists() As Global.System.Data.Linq.Table(Of ViewCompanyLocation_RC_List)
        Get
            Return Me.GetTable(Of ViewCompanyLocation_RC_List)()
        End Get
    End Property

    ''' <summary>
    ''' Same deferred behaviour as ViewCompanyLocation_RC_Lists, for the ViewCompanyLocation_RC_All
    ''' row type.
    ''' </summary>
    Public ReadOnly Property ViewCompanyLocation_RC_Alls() As Global.System.Data.Linq.Table(Of ViewCompanyLocation_RC_All)
        Get
            Return Me.GetTable(Of ViewCompanyLocation_RC_All)()
        End Get
    End Property
End Class

''' <summary>
''' Row of dbo.ViewCompanyLocation_RC. It combines location columns with szCompanyName, szURLName,
''' szDisplay and szNotificationEmail. It carries two separate disabled flags, bytDisabledLocation
''' and bytDisabled; which one a filter should test depends on the view's columns, not on this
''' class.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.ViewCompanyLocation_RC")>
Public Class ViewCompanyLocation_RC_List

    ''' <summary>
    ''' Non-nullable Int NOT NULL, matched by value against lCompanyLocationID in the other row
    ''' types of this file.
    ''' </summary>
    Private _lCompanyLocationID As Integer

    Private _lOCID As Integer

    Private _lOLID As System.Nullable(Of Integer)

    Private _lCompanyID As System.Nullable(Of Integer)

    Private _szLocationName As String

    Private _szAccountingCode As String

    ''' <summary>
    ''' Nullable TinyInt read from its own column, distinct from bytDisabled below. A row can have
    ''' different values in the two.
    ''' </summary>
    Private _bytDisabledLocation As System.Nullable(Of Byte)

    ''' <summary>
    ''' VarChar(247) display string, read as the view supplies it. It is not derived from other
    ''' properties here, so edits to szLocationName on an instance do not change it.
    ''' </summary>
    Private _szDisplay As String

    Private _bytDisabled As System.Nullable(Of Byte)

    ''' <summary>
    ''' Single VarChar(1024) string. This class neither splits nor validates it; any parsing of its
    ''' contents happens in callers.
    ''' </summary>
    Private _szNotificationEmail As String

    ''' <summary>
    ''' Here the phone and fax parts are VarChar, not Char as in the other classes, so values come
    ''' back unpadded. Trim both sides before comparing with values from ViewCompanyLocation_All.
    ''' </summary>
    Private _sBusinessPhoneCountryCode As String

    Private _sBusinessPhoneAreaCode As String

    Private _sBusinessPhone As String

    Private _sBusinessFAXCountryCode As String

    Private _sBusinessFAXAreaCode As String

    Private _sBusinessFAX As String

    ''' <summary>
    ''' VarChar(256), the same length as LocationURLName in ViewCompanyLocation_All.
    ''' </summary>
    Private _szURLName As String

    ''' <summary>
    ''' Company name, declared VarChar(70) NOT NULL and mapped with CanBeNull:=false like
    ''' szLocationName.
    ''' </summary>
    Private _szCompanyName As String

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Storage points at _lCompanyLocationID, so LINQ to SQL fills the field directly and this
    ''' setter runs only for assignments made in code.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCompanyLocationID", DbType:="Int NOT NULL")>
    Public Property lCompanyLocationID() As Integer
        Get
            Return Me._lCompanyLocationID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lCompanyLocationID = value) _
                = false) Then
                Me._lCompanyLocationID = value
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", DbType:="Int NOT NULL")>
    Public Property lOCID() As Integer
        Get
            Return Me._lOCID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lOCID = value) _
                = false) Then
                Me._lOCID = value
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOLID", DbType:="Int")>
    Public Property lOLID() As System.Nullable(Of Integer)
        Get
            Return Me._lOLID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lOLID.Equals(value) = false) Then
                Me._lOLID = value
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCompanyID", DbType:="Int")>
    Public Property lCompanyID() As System.Nullable(Of Integer)
        Get
            Return Me._lCompanyID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lCompanyID.Equals(value) = false) Then
                Me._lCompanyID = value
            End If

        End Set
    End Property

    ''' <summary>
    ''' Required location name, mapped the same way as in the other row types, so it can be compared
    ''' directly with their szLocationName.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLocationName", DbType:="VarChar(70) NOT NULL", CanBeNull:=false)>
    Public Property szLocationName() As String
        Get
            Return Me._szLocationName
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szLocationName, value) = false) Then
                Me._szLocationName = value
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szAccountingCode", DbType:="VarChar(25)")>
    Public Property szAccountingCode() As String
        Get
            Return Me._szAccountingCode
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szAccountingCode, value) = false) Then
                Me._szAccountingCode = value
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytDisabledLocation", DbType:="TinyInt")>
    Public Property bytDisabledLocation() As System.Nullable(Of Byte)
        Get
            Return Me._bytDisabledLocation
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (Me._bytDisabledLocation.Equals(value) = false) Then
                Me._bytDisabledLocation = value
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szDisplay", DbType:="VarChar(247)")>
    Public Property szDisplay() As String
        Get
            Return Me._szDisplay
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szDisplay, value) = false) Then
                Me._szDisplay = value
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytDisabled", DbType:="TinyInt")>
    Public Property bytDisabled() As System.Nullable(Of Byte)
        Get
            Return Me._bytDisabled
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (Me._bytDisabled.Equals(value) = false) Then
                Me._bytDisabled = value
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szNotificationEmail", DbType:="VarChar(1024)")>
    Public Property szNotificationEmail() As String
        Get
            Return Me._szNotificationEmail
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szNotificationEmail, value) = false) Then
                Me._szNotificationEmail = value
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sBusinessPhoneCountryCode", DbType:="VarChar(3)")>
    Public Property sBusinessPhoneCountryCode() As String
        Get
            Return Me._sBusinessPhoneCountryCode
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._sBusinessPhoneCountryCode, value) = false) Then
                Me._sBusinessPhoneCountryCode = value
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sBusinessPhoneAreaCode", DbType:="VarChar(3)")>
    Public Property sBusinessPhoneAreaCode() As String
        Get
            Return Me._sBusinessPhoneAreaCode
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._sBusinessPhoneAreaCode, value) = false) Then
                Me._sBusinessPhoneAreaCode = value
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sBusinessPhone", DbType:="VarChar(7)")>
    Public Property sBusinessPhone() As String
        Get
            Return Me._sBusinessPhone
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._sBusinessPhone, value) = false) Then
                Me._sBusinessPhone = value
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sBusinessFAXCountryCode", DbType:="VarChar(3)")>
    Public Property sBusinessFAXCountryCode() As String
        Get
            Return Me._sBusinessFAXCountryCode
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._sBusinessFAXCountryCode, value) = false) Then
                Me._sBusinessFAXCountryCode = value
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sBusinessFAXAreaCode", DbType:="VarChar(3)")>
    Public Property sBusinessFAXAreaCode() As String
        Get
            Return Me._sBusinessFAXAreaCode
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._sBusinessFAXAreaCode, value) = false) Then
                Me._sBusinessFAXAreaCode = value
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sBusinessFAX", DbType:="VarChar(7)")>
    Public Property sBusinessFAX() As String
        Get
            Return Me._sBusinessFAX
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._sBusinessFAX, value) = false) Then
                Me._sBusinessFAX = value
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szURLName", DbType:="VarChar(256)")>
    Public Property szURLName() As String
        Get
            Return Me._szURLName
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szURLName, value) = false) Then
                Me._szURLName = value
            End If

        End Set
    End Property

    ''' <summary>
    ''' String.Equals is ordinal here too, so a company name that differs only in case from the
    ''' stored value is treated as a change and stored.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szCompanyName", DbType:="VarChar(70) NOT NULL", CanBeNull:=false)>
    Public Property szCompanyName() As String
        Get
            Return Me._szCompanyName
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szCompanyName, value) = false) Then
                Me._szCompanyName = value
            End If

        End Set
    End Property

End Class
