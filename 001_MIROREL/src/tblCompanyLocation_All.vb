' Maps each row of dbo.tblCompanyLocation to an object that LINQ to SQL can load, track and write
' back, with one private field and one public property per column. The Column attributes name the
' private field as Storage, so rows read from the database fill the fields directly and raise no
' events. Every setter follows the same sequence: compare the new value with the field, and only
' when they differ raise PropertyChanging, assign the field, then raise PropertyChanged with the
' property's name. Events are raised only in the two protected Send methods at the end. The
' DataContext change tracker relies on the changing event arriving before the field is
' overwritten.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel
Imports System

''' <summary>
''' The Table attribute, not the class name, decides which table queries and SubmitChanges address,
''' so the _All suffix has no effect on the SQL. The class declares no association properties, so ID
''' columns such as lCompanyID hold plain values, and loading related rows needs a separate query.
''' </summary>
<Table(Name:="dbo.tblCompanyLocation")> _
Public Class tblCompanyLocation_All
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' One shared instance with an empty property name is reused for every PropertyChanging event,
    ''' across all instances of the class. A handler therefore cannot learn from PropertyChanging
    ''' which property is about to change, only that one is. It can find out from the
    ''' PropertyChanged event that follows.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' Each backing field is named by its property's Column Storage value. LINQ to SQL fills these
    ''' fields when it materializes rows and reads them on submit, bypassing the setters. Renaming a
    ''' field without also editing the matching Storage string breaks the mapping, and the failure
    ''' shows only at run time.
    ''' </summary>
    Private _lCompanyLocationID As Integer

    ''' <summary>
    ''' _lCompanyLocationID and _lOCID are plain Integer because their columns are NOT NULL. A
    ''' freshly constructed instance holds 0 in both until something assigns them.
    ''' </summary>
    Private _lOCID As Integer

    ''' <summary>
    ''' The Nullable fields start as Nothing, and a Nothing value is sent to the database as NULL.
    ''' Reading HasValue before Value avoids an InvalidOperationException on rows where the column
    ''' is NULL.
    ''' </summary>
    Private _lORID As System.Nullable(Of Integer)

    Private _lOLID As System.Nullable(Of Integer)

    Private _lCompanyID As System.Nullable(Of Integer)

    ''' <summary>
    ''' String fields start as Nothing, not as an empty string. Nothing is written as NULL, while an
    ''' empty string is stored as a zero-length value, and the setters treat the two as different
    ''' values.
    ''' </summary>
    Private _szLocationName As String

    Private _szAccountingCode As String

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

    Private _lBillStateID As System.Nullable(Of Integer)

    Private _szBillZipcode As String

    Private _szBillLatitude As String

    Private _szBillLongitude As String

    Private _szBillCounty As String

    Private _lBillCountryID As System.Nullable(Of Integer)

    Private _szShipAddress1 As String

    Private _szShipAddress2 As String

    Private _szShipCity As String

    Private _lShipStateID As System.Nullable(Of Integer)

    Private _szShipZipcode As String

    Private _szShipLatitude As String

    Private _szShipLongitude As String

    Private _szShipCounty As String

    Private _lShipCountryID As System.Nullable(Of Integer)

    Private _boolShipSameAsBill As System.Nullable(Of Boolean)

    Private _szURLName As String

    Private _sGatewayFAXCountryCode As String

    Private _sGatewayFAXAreaCode As String

    Private _sGatewayFAX As String

    ''' <summary>
    ''' Byte-typed fields back TinyInt columns, so they can hold only 0 through 255. Converting a
    ''' larger Integer to Byte in VB throws OverflowException before the setter is ever reached.
    ''' </summary>
    Private _bytDisabled As System.Nullable(Of Byte)

    ''' <summary>
    ''' Short-typed fields back SmallInt columns and hold -32768 through 32767.
    ''' </summary>
    Private _iPastDue As System.Nullable(Of Short)

    Private _dtLastSyncDate As System.Nullable(Of Date)

    Private _szInsertID As String

    Private _dtInsertDate As System.Nullable(Of Date)

    Private _szLastUpdateID As String

    Private _dtLastUpdateDate As System.Nullable(Of Date)

    Private _iConcurrencyID As System.Nullable(Of Short)

    Private _bytContingent As System.Nullable(Of Byte)

    Private _szInvoiceHeader As String

    Private _bytAssetDeliveryInstructions As System.Nullable(Of Byte)

    Private _szAssetDeliveryInstructionsNote As String

    Private _lPastDueStatusID As System.Nullable(Of Integer)

    Private _bytAutoSyncAR As System.Nullable(Of Byte)

    Private _szLicenseNumber As String

    Private _bytDisabledLocation As System.Nullable(Of Byte)

    Private _lInventoryExceptionDays As System.Nullable(Of Integer)

    Private _lInsuranceCert As System.Nullable(Of Integer)

    Private _dtInsuranceCertExpDate As System.Nullable(Of Date)

    Private _lLicense As System.Nullable(Of Integer)

    Private _dtLicenseExpDate As System.Nullable(Of Date)

    Private _lBond As System.Nullable(Of Integer)

    Private _dtBondExpDate As System.Nullable(Of Date)

    Private _szNotificationEmail As String

    Private _lSentInsuranceID As System.Nullable(Of Integer)

    Private _lSentLicenseID As System.Nullable(Of Integer)

    Private _lSentBondID As System.Nullable(Of Integer)

    Private _bytDisplayLocationInfo As System.Nullable(Of Byte)

    Private _bytRemitInvoiceToLocation As System.Nullable(Of Byte)

    Private _bytDisplayAuctionButton As System.Nullable(Of Byte)

    Private _bytPlatePurchase As System.Nullable(Of Byte)

    Private _bytCalmeTecPlatePurchase As System.Nullable(Of Byte)

    Private _szPlatePurchaseAssignmentTypes As String

    Private _bytNoInternalNotification As System.Nullable(Of Byte)

    Private _bytPlacementAce As System.Nullable(Of Byte)

    Private _lMaxDays As System.Nullable(Of Integer)

    Private _lTimeZone As System.Nullable(Of Integer)

    Private _lDST As System.Nullable(Of Integer)

    Private _bytAutoOutsource As System.Nullable(Of Byte)

    Private _bytLPRAvailable As System.Nullable(Of Byte)

    Private _lLPRProviderID As System.Nullable(Of Integer)

    ''' <summary>
    ''' The constructor sets nothing, so every field starts at its type default: 0 for the two
    ''' Integers and Nothing for everything else. A new instance must have its required values
    ''' assigned before it is inserted.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' lCompanyLocationID is the primary key the DataContext uses to identify the entity. The
    ''' mapping does not mark it IsDbGenerated, so for an insert the value is whatever the code
    ''' assigns, 0 if nothing is set. Changing the key of an entity the DataContext is already
    ''' tracking is rejected when changes are submitted.
    ''' </summary>
    <Column(Storage:="_lCompanyLocationID", DbType:="Int NOT NULL", IsPrimaryKey:=true)> _
    Public Property lCompanyLocationID() As Integer
        Get
            Return Me._lCompanyLocationID
        End Get
        Set
            ' The Integer setters compare with = because the type cannot be Nothing. Assigning 0
            ' to a new instance equals the default, so no events fire and the tracker sees no
            ' change.
            If ((Me._lCompanyLocationID = value)  _
                        = false) Then
                ' PropertyChanging has to come before the assignment. The change tracker uses it
                ' to capture the original values, which SubmitChanges later needs to build the
                ' UPDATE and its concurrency checks. If the field were assigned first, that
                ' snapshot would already hold the new value.
                Me.SendPropertyChanging
                Me._lCompanyLocationID = value
                ' The name passed here must match the property name exactly, because bound
                ' controls and other listeners match on the string. A typo raises the event
                ' without any error, and the listener just never refreshes.
                Me.SendPropertyChanged("lCompanyLocationID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' lOCID is NOT NULL in the database and is typed Integer here, so it can never be Nothing.
    ''' Rows always carry a number, and a new instance carries 0 unless it is assigned.
    ''' </summary>
    <Column(Storage:="_lOCID", DbType:="Int NOT NULL")> _
    Public Property lOCID() As Integer
        Get
            Return Me._lOCID
        End Get
        Set
            If ((Me._lOCID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lOCID = value
                Me.SendPropertyChanged("lOCID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable Int columns like this one accept any Integer or Nothing. No range or existence
    ''' check is made against any other table.
    ''' </summary>
    <Column(Storage:="_lORID", DbType:="Int")> _
    Public Property lORID() As System.Nullable(Of Integer)
        Get
            Return Me._lORID
        End Get
        Set
            ' Nullable(Of T).Equals treats two Nothing values as equal and Nothing as unequal to
            ' any number. Going from Nothing to 0 therefore fires both events, while setting
            ' Nothing over Nothing fires none.
            If (Me._lORID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lORID = value
                Me.SendPropertyChanged("lORID")
            End If
        End Set
    End Property

    <Column(Storage:="_lOLID", DbType:="Int")> _
    Public Property lOLID() As System.Nullable(Of Integer)
        Get
            Return Me._lOLID
        End Get
        Set
            If (Me._lOLID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lOLID = value
                Me.SendPropertyChanged("lOLID")
            End If
        End Set
    End Property

    <Column(Storage:="_lCompanyID", DbType:="Int")> _
    Public Property lCompanyID() As System.Nullable(Of Integer)
        Get
            Return Me._lCompanyID
        End Get
        Set
            If (Me._lCompanyID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lCompanyID = value
                Me.SendPropertyChanged("lCompanyID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The location name is the only string mapped with CanBeNull false and a NOT NULL DbType. A
    ''' non-Nothing name has to be set before the row is written, because the database rejects NULL
    ''' in this column.
    ''' </summary>
    <Column(Storage:="_szLocationName", DbType:="VarChar(70) NOT NULL", CanBeNull:=false)> _
    Public Property szLocationName() As String
        Get
            Return Me._szLocationName
        End Get
        Set
            ' The shared String.Equals compares ordinally and is case-sensitive, and it accepts
            ' Nothing on either side without throwing. For example, changing "Main" to "MAIN"
            ' fires both events, and so does replacing Nothing with an empty string.
            If (String.Equals(Me._szLocationName, value) = false) Then
                Me.SendPropertyChanging
                Me._szLocationName = value
                Me.SendPropertyChanged("szLocationName")
            End If
        End Set
    End Property

    ''' <summary>
    ''' VarChar lengths such as 25 are not enforced by the setter. A longer string is held in memory
    ''' without complaint and fails only when SQL Server receives it during SubmitChanges.
    ''' </summary>
    <Column(Storage:="_szAccountingCode", DbType:="VarChar(25)")> _
    Public Property szAccountingCode() As String
        Get
            Return Me._szAccountingCode
        End Get
        Set
            If (String.Equals(Me._szAccountingCode, value) = false) Then
                Me.SendPropertyChanging
                Me._szAccountingCode = value
                Me.SendPropertyChanged("szAccountingCode")
            End If
        End Set
    End Property

    <Column(Storage:="_szFederalTaxID", DbType:="VarChar(20)")> _
    Public Property szFederalTaxID() As String
        Get
            Return Me._szFederalTaxID
        End Get
        Set
            If (String.Equals(Me._szFederalTaxID, value) = false) Then
                Me.SendPropertyChanging
                Me._szFederalTaxID = value
                Me.SendPropertyChanged("szFederalTaxID")
            End If
        End Set
    End Property

    <Column(Storage:="_szStateTaxID", DbType:="VarChar(25)")> _
    Public Property szStateTaxID() As String
        Get
            Return Me._szStateTaxID
        End Get
        Set
            If (String.Equals(Me._szStateTaxID, value) = false) Then
                Me.SendPropertyChanging
                Me._szStateTaxID = value
                Me.SendPropertyChanged("szStateTaxID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The phone and fax parts are fixed-width Char columns. SQL Server pads stored values with
    ''' trailing spaces up to the declared width, so a value read back may be longer than the one
    ''' that was saved.
    ''' </summary>
    <Column(Storage:="_sBusinessPhoneCountryCode", DbType:="Char(3)")> _
    Public Property sBusinessPhoneCountryCode() As String
        Get
            Return Me._sBusinessPhoneCountryCode
        End Get
        Set
            ' Because of that padding, a country code saved as "1" can load as "1  " with two
            ' spaces. Assigning "1" again then compares unequal here and marks the entity as
            ' changed. Trimming before comparing is the caller's concern; this setter compares the
            ' raw text.
            If (String.Equals(Me._sBusinessPhoneCountryCode, value) = false) Then
                Me.SendPropertyChanging
                Me._sBusinessPhoneCountryCode = value
                Me.SendPropertyChanged("sBusinessPhoneCountryCode")
            End If
        End Set
    End Property

    <Column(Storage:="_sBusinessPhoneAreaCode", DbType:="Char(3)")> _
    Public Property sBusinessPhoneAreaCode() As String
        Get
            Return Me._sBusinessPhoneAreaCode
        End Get
        Set
            If (String.Equals(Me._sBusinessPhoneAreaCode, value) = false) Then
                Me.SendPropertyChanging
                Me._sBusinessPhoneAreaCode = value
                Me.SendPropertyChanged("sBusinessPhoneAreaCode")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The local number sits in a Char(7) field apart from its country and area codes. The three
    ''' parts are never joined or validated in this class, and each one is tracked and reported on
    ''' its own.
    ''' </summary>
    <Column(Storage:="_sBusinessPhone", DbType:="Char(7)")> _
    Public Property sBusinessPhone() As String
        Get
            Return Me._sBusinessPhone
        End Get
        Set
            If (String.Equals(Me._sBusinessPhone, value) = false) Then
                Me.SendPropertyChanging
                Me._sBusinessPhone = value
                Me.SendPropertyChanged("sBusinessPhone")
            End If
        End Set
    End Property

    <Column(Storage:="_sBusinessFAXCountryCode", DbType:="Char(3)")> _
    Public Property sBusinessFAXCountryCode() As String
        Get
            Return Me._sBusinessFAXCountryCode
        End Get
        Set
            If (String.Equals(Me._sBusinessFAXCountryCode, value) = false) Then
                Me.SendPropertyChanging
                Me._sBusinessFAXCountryCode = value
                Me.SendPropertyChanged("sBusinessFAXCountryCode")
            End If
        End Set
    End Property

    <Column(Storage:="_sBusinessFAXAreaCode", DbType:="Char(3)")> _
    Public Property sBusinessFAXAreaCode() As String
        Get
            Return Me._sBusinessFAXAreaCode
        End Get
        Set
            If (String.Equals(Me._sBusinessFAXAreaCode, value) = false) Then
                Me.SendPropertyChanging
                Me._sBusinessFAXAreaCode = value
                Me.SendPropertyChanged("sBusinessFAXAreaCode")
            End If
        End Set
    End Property

    <Column(Storage:="_sBusinessFAX", DbType:="Char(7)")> _
    Public Property sBusinessFAX() As String
        Get
            Return Me._sBusinessFAX
        End Get
        Set
            If (String.Equals(Me._sBusinessFAX, value) = false) Then
                Me.SendPropertyChanging
                Me._sBusinessFAX = value
                Me.SendPropertyChanged("sBusinessFAX")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The billing address lines are independent VarChar(50) columns. Updating one line sends one
    ''' changing/changed pair, not one for the whole address.
    ''' </summary>
    <Column(Storage:="_szBillAddress1", DbType:="VarChar(50)")> _
    Public Property szBillAddress1() As String
        Get
            Return Me._szBillAddress1
        End Get
        Set
            If (String.Equals(Me._szBillAddress1, value) = false) Then
                Me.SendPropertyChanging
                Me._szBillAddress1 = value
                Me.SendPropertyChanged("szBillAddress1")
            End If
        End Set
    End Property

    <Column(Storage:="_szBillAddress2", DbType:="VarChar(50)")> _
    Public Property szBillAddress2() As String
        Get
            Return Me._szBillAddress2
        End Get
        Set
            If (String.Equals(Me._szBillAddress2, value) = false) Then
                Me.SendPropertyChanging
                Me._szBillAddress2 = value
                Me.SendPropertyChanged("szBillAddress2")
            End If
        End Set
    End Property

    <Column(Storage:="_szBillCity", DbType:="VarChar(30)")> _
    Public Property szBillCity() As String
        Get
            Return Me._szBillCity
        End Get
        Set
            If (String.Equals(Me._szBillCity, value) = false) Then
                Me.SendPropertyChanging
                Me._szBillCity = value
                Me.SendPropertyChanged("szBillCity")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The state is stored as a nullable integer ID, not as text. This class does not look it up,
    ''' so any Integer is accepted.
    ''' </summary>
    <Column(Storage:="_lBillStateID", DbType:="Int")> _
    Public Property lBillStateID() As System.Nullable(Of Integer)
        Get
            Return Me._lBillStateID
        End Get
        Set
            If (Me._lBillStateID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lBillStateID = value
                Me.SendPropertyChanged("lBillStateID")
            End If
        End Set
    End Property

    <Column(Storage:="_szBillZipcode", DbType:="VarChar(10)")> _
    Public Property szBillZipcode() As String
        Get
            Return Me._szBillZipcode
        End Get
        Set
            If (String.Equals(Me._szBillZipcode, value) = false) Then
                Me.SendPropertyChanging
                Me._szBillZipcode = value
                Me.SendPropertyChanged("szBillZipcode")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Latitude and longitude are stored as VarChar(20) text, not as numbers. No parsing or range
    ''' check happens here, and any string up to the column length is accepted.
    ''' </summary>
    <Column(Storage:="_szBillLatitude", DbType:="VarChar(20)")> _
    Public Property szBillLatitude() As String
        Get
            Return Me._szBillLatitude
        End Get
        Set
            ' Because the comparison is on text, "40.5" and "40.50" count as different values.
            ' Reformatting an unchanged coordinate therefore still fires the events and produces
            ' an UPDATE.
            If (String.Equals(Me._szBillLatitude, value) = false) Then
                Me.SendPropertyChanging
                Me._szBillLatitude = value
                Me.SendPropertyChanged("szBillLatitude")
            End If
        End Set
    End Property

    <Column(Storage:="_szBillLongitude", DbType:="VarChar(20)")> _
    Public Property szBillLongitude() As String
        Get
            Return Me._szBillLongitude
        End Get
        Set
            If (String.Equals(Me._szBillLongitude, value) = false) Then
                Me.SendPropertyChanging
                Me._szBillLongitude = value
                Me.SendPropertyChanged("szBillLongitude")
            End If
        End Set
    End Property

    <Column(Storage:="_szBillCounty", DbType:="VarChar(50)")> _
    Public Property szBillCounty() As String
        Get
            Return Me._szBillCounty
        End Get
        Set
            If (String.Equals(Me._szBillCounty, value) = false) Then
                Me.SendPropertyChanging
                Me._szBillCounty = value
                Me.SendPropertyChanged("szBillCounty")
            End If
        End Set
    End Property

    <Column(Storage:="_lBillCountryID", DbType:="Int")> _
    Public Property lBillCountryID() As System.Nullable(Of Integer)
        Get
            Return Me._lBillCountryID
        End Get
        Set
            If (Me._lBillCountryID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lBillCountryID = value
                Me.SendPropertyChanged("lBillCountryID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The shipping fields mirror the billing fields column for column but are stored separately.
    ''' Setting a billing value never touches the matching shipping value, whatever
    ''' boolShipSameAsBill holds.
    ''' </summary>
    <Column(Storage:="_szShipAddress1", DbType:="VarChar(50)")> _
    Public Property szShipAddress1() As String
        Get
            Return Me._szShipAddress1
        End Get
        Set
            If (String.Equals(Me._szShipAddress1, value) = false) Then
                Me.SendPropertyChanging
                Me._szShipAddress1 = value
                Me.SendPropertyChanged("szShipAddress1")
            End If
        End Set
    End Property

    <Column(Storage:="_szShipAddress2", DbType:="VarChar(50)")> _
    Public Property szShipAddress2() As String
        Get
            Return Me._szShipAddress2
        End Get
        Set
            If (String.Equals(Me._szShipAddress2, value) = false) Then
                Me.SendPropertyChanging
                Me._szShipAddress2 = value
                Me.SendPropertyChanged("szShipAddress2")
            End If
        End Set
    End Property

    <Column(Storage:="_szShipCity", DbType:="VarChar(30)")> _
    Public Property szShipCity() As String
        Get
            Return Me._szShipCity
        End Get
        Set
            If (String.Equals(Me._szShipCity, value) = false) Then
                Me.SendPropertyChanging
                Me._szShipCity = value
                Me.SendPropertyChanged("szShipCity")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The shipping state ID has the same nullable Int mapping as lBillStateID. It is compared and
    ''' notified independently of it.
    ''' </summary>
    <Column(Storage:="_lShipStateID", DbType:="Int")> _
    Public Property lShipStateID() As System.Nullable(Of Integer)
        Get
            Return Me._lShipStateID
        End Get
        Set
            If (Me._lShipStateID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lShipStateID = value
                Me.SendPropertyChanged("lShipStateID")
            End If
        End Set
    End Property

    <Column(Storage:="_szShipZipcode", DbType:="VarChar(10)")> _
    Public Property szShipZipcode() As String
        Get
            Return Me._szShipZipcode
        End Get
        Set
            If (String.Equals(Me._szShipZipcode, value) = false) Then
                Me.SendPropertyChanging
                Me._szShipZipcode = value
                Me.SendPropertyChanged("szShipZipcode")
            End If
        End Set
    End Property

    <Column(Storage:="_szShipLatitude", DbType:="VarChar(20)")> _
    Public Property szShipLatitude() As String
        Get
            Return Me._szShipLatitude
        End Get
        Set
            If (String.Equals(Me._szShipLatitude, value) = false) Then
                Me.SendPropertyChanging
                Me._szShipLatitude = value
                Me.SendPropertyChanged("szShipLatitude")
            End If
        End Set
    End Property

    <Column(Storage:="_szShipLongitude", DbType:="VarChar(20)")> _
    Public Property szShipLongitude() As String
        Get
            Return Me._szShipLongitude
        End Get
        Set
            If (String.Equals(Me._szShipLongitude, value) = false) Then
                Me.SendPropertyChanging
                Me._szShipLongitude = value
                Me.SendPropertyChanged("szShipLongitude")
            End If
        End Set
    End Property

    <Column(Storage:="_szShipCounty", DbType:="VarChar(50)")> _
    Public Property szShipCounty() As String
        Get
            Return Me._szShipCounty
        End Get
        Set
            If (String.Equals(Me._szShipCounty, value) = false) Then
                Me.SendPropertyChanging
                Me._szShipCounty = value
                Me.SendPropertyChanged("szShipCounty")
            End If
        End Set
    End Property

    <Column(Storage:="_lShipCountryID", DbType:="Int")> _
    Public Property lShipCountryID() As System.Nullable(Of Integer)
        Get
            Return Me._lShipCountryID
        End Get
        Set
            If (Me._lShipCountryID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lShipCountryID = value
                Me.SendPropertyChanged("lShipCountryID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The Bit column maps to a three-state Nullable(Of Boolean): True, False or Nothing for NULL.
    ''' Code reading it must decide how Nothing should be treated.
    ''' </summary>
    <Column(Storage:="_boolShipSameAsBill", DbType:="Bit")> _
    Public Property boolShipSameAsBill() As System.Nullable(Of Boolean)
        Get
            Return Me._boolShipSameAsBill
        End Get
        Set
            ' Equals here treats Nothing and False as different values. Moving a new instance's
            ' Nothing to False therefore counts as a change and fires both events.
            If (Me._boolShipSameAsBill.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._boolShipSameAsBill = value
                Me.SendPropertyChanged("boolShipSameAsBill")
            End If
        End Set
    End Property

    ''' <summary>
    ''' VarChar(256) is the longest text column besides the 500-character note and the
    ''' 1024-character notification column. The setter applies no format check to the value.
    ''' </summary>
    <Column(Storage:="_szURLName", DbType:="VarChar(256)")> _
    Public Property szURLName() As String
        Get
            Return Me._szURLName
        End Get
        Set
            If (String.Equals(Me._szURLName, value) = false) Then
                Me.SendPropertyChanging
                Me._szURLName = value
                Me.SendPropertyChanged("szURLName")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The gateway fax uses the same three Char columns as the business phone and fax, so it pads
    ''' the same way on read-back.
    ''' </summary>
    <Column(Storage:="_sGatewayFAXCountryCode", DbType:="Char(3)")> _
    Public Property sGatewayFAXCountryCode() As String
        Get
            Return Me._sGatewayFAXCountryCode
        End Get
        Set
            If (String.Equals(Me._sGatewayFAXCountryCode, value) = false) Then
                Me.SendPropertyChanging
                Me._sGatewayFAXCountryCode = value
                Me.SendPropertyChanged("sGatewayFAXCountryCode")
            End If
        End Set
    End Property

    <Column(Storage:="_sGatewayFAXAreaCode", DbType:="Char(3)")> _
    Public Property sGatewayFAXAreaCode() As String
        Get
            Return Me._sGatewayFAXAreaCode
        End Get
        Set
            If (String.Equals(Me._sGatewayFAXAreaCode, value) = false) Then
                Me.SendPropertyChanging
                Me._sGatewayFAXAreaCode = value
                Me.SendPropertyChanged("sGatewayFAXAreaCode")
            End If
        End Set
    End Property

    <Column(Storage:="_sGatewayFAX", DbType:="Char(7)")> _
    Public Property sGatewayFAX() As String
        Get
            Return Me._sGatewayFAX
        End Get
        Set
            If (String.Equals(Me._sGatewayFAX, value) = false) Then
                Me.SendPropertyChanging
                Me._sGatewayFAX = value
                Me.SendPropertyChanged("sGatewayFAX")
            End If
        End Set
    End Property

    ''' <summary>
    ''' TinyInt flags like this arrive as Nullable(Of Byte), not Boolean, so code tests against
    ''' numbers. Nothing, 0 and 1 are three distinct states to Equals, and any value up to 255 is
    ''' accepted.
    ''' </summary>
    <Column(Storage:="_bytDisabled", DbType:="TinyInt")> _
    Public Property bytDisabled() As System.Nullable(Of Byte)
        Get
            Return Me._bytDisabled
        End Get
        Set
            If (Me._bytDisabled.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._bytDisabled = value
                Me.SendPropertyChanged("bytDisabled")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Short is the CLR match for SmallInt. Assigning an Integer outside -32768..32767 throws
    ''' during conversion in VB, before the setter runs.
    ''' </summary>
    <Column(Storage:="_iPastDue", DbType:="SmallInt")> _
    Public Property iPastDue() As System.Nullable(Of Short)
        Get
            Return Me._iPastDue
        End Get
        Set
            If (Me._iPastDue.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._iPastDue = value
                Me.SendPropertyChanged("iPastDue")
            End If
        End Set
    End Property

    ''' <summary>
    ''' SQL Server DateTime stores times in steps of about 3.33 ms and cannot hold dates before
    ''' 1753. Values that leave here may be rounded or rejected by the database, not by this class.
    ''' </summary>
    <Column(Storage:="_dtLastSyncDate", DbType:="DateTime")> _
    Public Property dtLastSyncDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastSyncDate
        End Get
        Set
            ' Because of that rounding, a Date with 1 ms of fraction comes back from the database
            ' with 0 ms. Writing the original value again then compares unequal and fires the
            ' events, even though the database would store the same rounded time.
            If (Me._dtLastSyncDate.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._dtLastSyncDate = value
                Me.SendPropertyChanged("dtLastSyncDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The insert and last-update columns are plain mapped columns with no IsDbGenerated or
    ''' AutoSync setting. This class never fills them itself, so they hold only what code assigns or
    ''' what a load returns.
    ''' </summary>
    <Column(Storage:="_szInsertID", DbType:="VarChar(50)")> _
    Public Property szInsertID() As String
        Get
            Return Me._szInsertID
        End Get
        Set
            If (String.Equals(Me._szInsertID, value) = false) Then
                Me.SendPropertyChanging
                Me._szInsertID = value
                Me.SendPropertyChanged("szInsertID")
            End If
        End Set
    End Property

    <Column(Storage:="_dtInsertDate", DbType:="DateTime")> _
    Public Property dtInsertDate() As System.Nullable(Of Date)
        Get
            Return Me._dtInsertDate
        End Get
        Set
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
        Set
            If (String.Equals(Me._szLastUpdateID, value) = false) Then
                Me.SendPropertyChanging
                Me._szLastUpdateID = value
                Me.SendPropertyChanged("szLastUpdateID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' As with the other nullable dates, Nothing maps to NULL, and the comparison uses full tick
    ''' precision.
    ''' </summary>
    <Column(Storage:="_dtLastUpdateDate", DbType:="DateTime")> _
    Public Property dtLastUpdateDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastUpdateDate
        End Get
        Set
            If (Me._dtLastUpdateDate.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._dtLastUpdateDate = value
                Me.SendPropertyChanged("dtLastUpdateDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' iConcurrencyID carries no IsVersion or UpdateCheck setting in its attribute. LINQ to SQL
    ''' therefore treats it like any other column rather than as a row version it maintains. Any
    ''' increment on save has to be done by the code that sets it.
    ''' </summary>
    <Column(Storage:="_iConcurrencyID", DbType:="SmallInt")> _
    Public Property iConcurrencyID() As System.Nullable(Of Short)
        Get
            Return Me._iConcurrencyID
        End Get
        Set
            ' Nullable(Of Short).Equals compares by value. Setting the same number again raises
            ' nothing and leaves the row unchanged in the tracker.
            If (Me._iConcurrencyID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._iConcurrencyID = value
                Me.SendPropertyChanged("iConcurrencyID")
            End If
        End Set
    End Property

    <Column(Storage:="_bytContingent", DbType:="TinyInt")> _
    Public Property bytContingent() As System.Nullable(Of Byte)
        Get
            Return Me._bytContingent
        End Get
        Set
            If (Me._bytContingent.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._bytContingent = value
                Me.SendPropertyChanged("bytContingent")
            End If
        End Set
    End Property

    <Column(Storage:="_szInvoiceHeader", DbType:="VarChar(150)")> _
    Public Property szInvoiceHeader() As String
        Get
            Return Me._szInvoiceHeader
        End Get
        Set
            If (String.Equals(Me._szInvoiceHeader, value) = false) Then
                Me.SendPropertyChanging
                Me._szInvoiceHeader = value
                Me.SendPropertyChanged("szInvoiceHeader")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Another TinyInt column mapped to Byte. Its numeric values get no meaning or range check in
    ''' this class.
    ''' </summary>
    <Column(Storage:="_bytAssetDeliveryInstructions", DbType:="TinyInt")> _
    Public Property bytAssetDeliveryInstructions() As System.Nullable(Of Byte)
        Get
            Return Me._bytAssetDeliveryInstructions
        End Get
        Set
            If (Me._bytAssetDeliveryInstructions.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._bytAssetDeliveryInstructions = value
                Me.SendPropertyChanged("bytAssetDeliveryInstructions")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The note column allows up to 500 characters. A longer value is accepted in memory and fails
    ''' only when the row is submitted.
    ''' </summary>
    <Column(Storage:="_szAssetDeliveryInstructionsNote", DbType:="VarChar(500)")> _
    Public Property szAssetDeliveryInstructionsNote() As String
        Get
            Return Me._szAssetDeliveryInstructionsNote
        End Get
        Set
            If (String.Equals(Me._szAssetDeliveryInstructionsNote, value) = false) Then
                Me.SendPropertyChanging
                Me._szAssetDeliveryInstructionsNote = value
                Me.SendPropertyChanged("szAssetDeliveryInstructionsNote")
            End If
        End Set
    End Property

    ''' <summary>
    ''' A nullable Int ID held as a plain number. No related record is loaded or checked here.
    ''' </summary>
    <Column(Storage:="_lPastDueStatusID", DbType:="Int")> _
    Public Property lPastDueStatusID() As System.Nullable(Of Integer)
        Get
            Return Me._lPastDueStatusID
        End Get
        Set
            If (Me._lPastDueStatusID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lPastDueStatusID = value
                Me.SendPropertyChanged("lPastDueStatusID")
            End If
        End Set
    End Property

    <Column(Storage:="_bytAutoSyncAR", DbType:="TinyInt")> _
    Public Property bytAutoSyncAR() As System.Nullable(Of Byte)
        Get
            Return Me._bytAutoSyncAR
        End Get
        Set
            If (Me._bytAutoSyncAR.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._bytAutoSyncAR = value
                Me.SendPropertyChanged("bytAutoSyncAR")
            End If
        End Set
    End Property

    ''' <summary>
    ''' License text is stored as VarChar(50), separate from the integer lLicense column further
    ''' down. The two are never compared or synchronized in this class.
    ''' </summary>
    <Column(Storage:="_szLicenseNumber", DbType:="VarChar(50)")> _
    Public Property szLicenseNumber() As String
        Get
            Return Me._szLicenseNumber
        End Get
        Set
            If (String.Equals(Me._szLicenseNumber, value) = false) Then
                Me.SendPropertyChanging
                Me._szLicenseNumber = value
                Me.SendPropertyChanged("szLicenseNumber")
            End If
        End Set
    End Property

    <Column(Storage:="_bytDisabledLocation", DbType:="TinyInt")> _
    Public Property bytDisabledLocation() As System.Nullable(Of Byte)
        Get
            Return Me._bytDisabledLocation
        End Get
        Set
            If (Me._bytDisabledLocation.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._bytDisabledLocation = value
                Me.SendPropertyChanged("bytDisabledLocation")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The day count is an unconstrained nullable Integer. Negative numbers and zero are stored as
    ''' given.
    ''' </summary>
    <Column(Storage:="_lInventoryExceptionDays", DbType:="Int")> _
    Public Property lInventoryExceptionDays() As System.Nullable(Of Integer)
        Get
            Return Me._lInventoryExceptionDays
        End Get
        Set
            If (Me._lInventoryExceptionDays.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lInventoryExceptionDays = value
                Me.SendPropertyChanged("lInventoryExceptionDays")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Insurance, license and bond each use a nullable Int followed by a nullable DateTime. The
    ''' pairs are set and notified one column at a time, so a consistent pair needs two assignments.
    ''' </summary>
    <Column(Storage:="_lInsuranceCert", DbType:="Int")> _
    Public Property lInsuranceCert() As System.Nullable(Of Integer)
        Get
            Return Me._lInsuranceCert
        End Get
        Set
            If (Me._lInsuranceCert.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lInsuranceCert = value
                Me.SendPropertyChanged("lInsuranceCert")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The expiry date accepts any Date the database can store. No comparison against the current
    ''' date or other fields happens here.
    ''' </summary>
    <Column(Storage:="_dtInsuranceCertExpDate", DbType:="DateTime")> _
    Public Property dtInsuranceCertExpDate() As System.Nullable(Of Date)
        Get
            Return Me._dtInsuranceCertExpDate
        End Get
        Set
            If (Me._dtInsuranceCertExpDate.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._dtInsuranceCertExpDate = value
                Me.SendPropertyChanged("dtInsuranceCertExpDate")
            End If
        End Set
    End Property

    <Column(Storage:="_lLicense", DbType:="Int")> _
    Public Property lLicense() As System.Nullable(Of Integer)
        Get
            Return Me._lLicense
        End Get
        Set
            If (Me._lLicense.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lLicense = value
                Me.SendPropertyChanged("lLicense")
            End If
        End Set
    End Property

    <Column(Storage:="_dtLicenseExpDate", DbType:="DateTime")> _
    Public Property dtLicenseExpDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLicenseExpDate
        End Get
        Set
            If (Me._dtLicenseExpDate.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._dtLicenseExpDate = value
                Me.SendPropertyChanged("dtLicenseExpDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The bond pair follows the same Int-then-DateTime layout as the insurance and license pairs.
    ''' </summary>
    <Column(Storage:="_lBond", DbType:="Int")> _
    Public Property lBond() As System.Nullable(Of Integer)
        Get
            Return Me._lBond
        End Get
        Set
            If (Me._lBond.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lBond = value
                Me.SendPropertyChanged("lBond")
            End If
        End Set
    End Property

    <Column(Storage:="_dtBondExpDate", DbType:="DateTime")> _
    Public Property dtBondExpDate() As System.Nullable(Of Date)
        Get
            Return Me._dtBondExpDate
        End Get
        Set
            If (Me._dtBondExpDate.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._dtBondExpDate = value
                Me.SendPropertyChanged("dtBondExpDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The notification column is one VarChar(1024) string. The value is stored and compared whole,
    ''' so splitting or validating any addresses in it is left to callers.
    ''' </summary>
    <Column(Storage:="_szNotificationEmail", DbType:="VarChar(1024)")> _
    Public Property szNotificationEmail() As String
        Get
            Return Me._szNotificationEmail
        End Get
        Set
            If (String.Equals(Me._szNotificationEmail, value) = false) Then
                Me.SendPropertyChanging
                Me._szNotificationEmail = value
                Me.SendPropertyChanged("szNotificationEmail")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The three Sent...ID columns are nullable Int values next to the insurance, license and bond
    ''' pairs. Nothing in this class links or updates them together.
    ''' </summary>
    <Column(Storage:="_lSentInsuranceID", DbType:="Int")> _
    Public Property lSentInsuranceID() As System.Nullable(Of Integer)
        Get
            Return Me._lSentInsuranceID
        End Get
        Set
            If (Me._lSentInsuranceID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lSentInsuranceID = value
                Me.SendPropertyChanged("lSentInsuranceID")
            End If
        End Set
    End Property

    <Column(Storage:="_lSentLicenseID", DbType:="Int")> _
    Public Property lSentLicenseID() As System.Nullable(Of Integer)
        Get
            Return Me._lSentLicenseID
        End Get
        Set
            If (Me._lSentLicenseID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lSentLicenseID = value
                Me.SendPropertyChanged("lSentLicenseID")
            End If
        End Set
    End Property

    <Column(Storage:="_lSentBondID", DbType:="Int")> _
    Public Property lSentBondID() As System.Nullable(Of Integer)
        Get
            Return Me._lSentBondID
        End Get
        Set
            If (Me._lSentBondID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lSentBondID = value
                Me.SendPropertyChanged("lSentBondID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The display flags are TinyInt columns exposed as Nullable(Of Byte). Each is compared and
    ''' notified on its own.
    ''' </summary>
    <Column(Storage:="_bytDisplayLocationInfo", DbType:="TinyInt")> _
    Public Property bytDisplayLocationInfo() As System.Nullable(Of Byte)
        Get
            Return Me._bytDisplayLocationInfo
        End Get
        Set
            If (Me._bytDisplayLocationInfo.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._bytDisplayLocationInfo = value
                Me.SendPropertyChanged("bytDisplayLocationInfo")
            End If
        End Set
    End Property

    <Column(Storage:="_bytRemitInvoiceToLocation", DbType:="TinyInt")> _
    Public Property bytRemitInvoiceToLocation() As System.Nullable(Of Byte)
        Get
            Return Me._bytRemitInvoiceToLocation
        End Get
        Set
            If (Me._bytRemitInvoiceToLocation.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._bytRemitInvoiceToLocation = value
                Me.SendPropertyChanged("bytRemitInvoiceToLocation")
            End If
        End Set
    End Property

    <Column(Storage:="_bytDisplayAuctionButton", DbType:="TinyInt")> _
    Public Property bytDisplayAuctionButton() As System.Nullable(Of Byte)
        Get
            Return Me._bytDisplayAuctionButton
        End Get
        Set
            If (Me._bytDisplayAuctionButton.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._bytDisplayAuctionButton = value
                Me.SendPropertyChanged("bytDisplayAuctionButton")
            End If
        End Set
    End Property

    <Column(Storage:="_bytPlatePurchase", DbType:="TinyInt")> _
    Public Property bytPlatePurchase() As System.Nullable(Of Byte)
        Get
            Return Me._bytPlatePurchase
        End Get
        Set
            If (Me._bytPlatePurchase.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._bytPlatePurchase = value
                Me.SendPropertyChanged("bytPlatePurchase")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Another TinyInt flag mapped to Nullable(Of Byte). Its name has no effect on how it is
    ''' stored.
    ''' </summary>
    <Column(Storage:="_bytCalmeTecPlatePurchase", DbType:="TinyInt")> _
    Public Property bytCalmeTecPlatePurchase() As System.Nullable(Of Byte)
        Get
            Return Me._bytCalmeTecPlatePurchase
        End Get
        Set
            If (Me._bytCalmeTecPlatePurchase.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._bytCalmeTecPlatePurchase = value
                Me.SendPropertyChanged("bytCalmeTecPlatePurchase")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The assignment types column is one VarChar(100) string, compared in full. Two lists with the
    ''' same items in a different order count as a change.
    ''' </summary>
    <Column(Storage:="_szPlatePurchaseAssignmentTypes", DbType:="VarChar(100)")> _
    Public Property szPlatePurchaseAssignmentTypes() As String
        Get
            Return Me._szPlatePurchaseAssignmentTypes
        End Get
        Set
            If (String.Equals(Me._szPlatePurchaseAssignmentTypes, value) = false) Then
                Me.SendPropertyChanging
                Me._szPlatePurchaseAssignmentTypes = value
                Me.SendPropertyChanged("szPlatePurchaseAssignmentTypes")
            End If
        End Set
    End Property

    <Column(Storage:="_bytNoInternalNotification", DbType:="TinyInt")> _
    Public Property bytNoInternalNotification() As System.Nullable(Of Byte)
        Get
            Return Me._bytNoInternalNotification
        End Get
        Set
            If (Me._bytNoInternalNotification.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._bytNoInternalNotification = value
                Me.SendPropertyChanged("bytNoInternalNotification")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same TinyInt-to-Byte mapping as the flags above.
    ''' </summary>
    <Column(Storage:="_bytPlacementAce", DbType:="TinyInt")> _
    Public Property bytPlacementAce() As System.Nullable(Of Byte)
        Get
            Return Me._bytPlacementAce
        End Get
        Set
            If (Me._bytPlacementAce.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._bytPlacementAce = value
                Me.SendPropertyChanged("bytPlacementAce")
            End If
        End Set
    End Property

    ''' <summary>
    ''' An unconstrained nullable Integer. No minimum or maximum is applied before storing.
    ''' </summary>
    <Column(Storage:="_lMaxDays", DbType:="Int")> _
    Public Property lMaxDays() As System.Nullable(Of Integer)
        Get
            Return Me._lMaxDays
        End Get
        Set
            If (Me._lMaxDays.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lMaxDays = value
                Me.SendPropertyChanged("lMaxDays")
            End If
        End Set
    End Property

    ''' <summary>
    ''' lTimeZone and lDST are plain nullable Int columns. This class applies no time conversion and
    ''' never uses them when handling the DateTime columns.
    ''' </summary>
    <Column(Storage:="_lTimeZone", DbType:="Int")> _
    Public Property lTimeZone() As System.Nullable(Of Integer)
        Get
            Return Me._lTimeZone
        End Get
        Set
            If (Me._lTimeZone.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lTimeZone = value
                Me.SendPropertyChanged("lTimeZone")
            End If
        End Set
    End Property

    <Column(Storage:="_lDST", DbType:="Int")> _
    Public Property lDST() As System.Nullable(Of Integer)
        Get
            Return Me._lDST
        End Get
        Set
            If (Me._lDST.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lDST = value
                Me.SendPropertyChanged("lDST")
            End If
        End Set
    End Property

    <Column(Storage:="_bytAutoOutsource", DbType:="TinyInt")> _
    Public Property bytAutoOutsource() As System.Nullable(Of Byte)
        Get
            Return Me._bytAutoOutsource
        End Get
        Set
            If (Me._bytAutoOutsource.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._bytAutoOutsource = value
                Me.SendPropertyChanged("bytAutoOutsource")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Another TinyInt flag. It is stored independently of lLPRProviderID below, and setting one
    ''' never changes the other.
    ''' </summary>
    <Column(Storage:="_bytLPRAvailable", DbType:="TinyInt")> _
    Public Property bytLPRAvailable() As System.Nullable(Of Byte)
        Get
            Return Me._bytLPRAvailable
        End Get
        Set
            If (Me._bytLPRAvailable.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._bytLPRAvailable = value
                Me.SendPropertyChanged("bytLPRAvailable")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The last mapped column follows the same compare, changing, assign, changed sequence as all
    ''' the others.
    ''' </summary>
    <Column(Storage:="_lLPRProviderID", DbType:="Int")> _
    Public Property lLPRProviderID() As System.Nullable(Of Integer)
        Get
            Return Me._lLPRProviderID
        End Get
        Set
            If (Me._lLPRProviderID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lLPRProviderID = value
                Me.SendPropertyChanged("lLPRProviderID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The DataContext attaches to PropertyChanging when it starts tracking an entity. Bound
    ''' controls and other observers usually listen to PropertyChanged.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Every setter calls this just before it overwrites its field. A derived class that overrides
    ''' it without calling the base version stops the tracker from receiving change notices.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the hidden delegate field VB creates for the event. It stays
        ' Nothing until a handler is attached, so an untracked instance with no listeners skips
        ' the raise.
        If ((Not (Me.PropertyChangingEvent) Is Nothing)) Then
            ' The shared empty-name arguments are passed here, so every changing notice looks the
            ' same to handlers, whichever property triggered it.
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Called only after the field already holds the new value. Handlers that read the property
    ''' back therefore see the updated value.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Not (Me.PropertyChangedEvent) Is Nothing)) Then
            ' A new arguments object is built on each call because it carries the specific
            ' property name the setter passed in.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
