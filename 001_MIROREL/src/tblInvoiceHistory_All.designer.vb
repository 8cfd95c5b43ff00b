<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblInvoiceHistory")>  _
Partial Public Class tblInvoiceHistory_All
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    Private _sInvoiceHistoryID As String

    Private _lOCID As Integer

    Private _lORID As System.Nullable(Of Integer)

    Private _lOLID As Integer

    Private _sInvoiceID As String

    Private _sAssignmentID As String

    Private _lAssignmentIdentity As System.Nullable(Of Integer)

    Private _lInvoiceTag As System.Nullable(Of Short)

    Private _szInvoiceNumber As String

    Private _szInvoiceClientCode As String

    Private _cInvoiceAmount As System.Nullable(Of Decimal)

    Private _szInvoiceStatus As String

    Private _szInvoiceParagraph As String

    Private _szSubmittedID As String

    Private _dtSubmittedDate As System.Nullable(Of Date)

    Private _szApprovedID As String

    Private _dtApprovedDate As System.Nullable(Of Date)

    Private _dtMailedDate As System.Nullable(Of Date)

    Private _dtFaxedDate As System.Nullable(Of Date)

    Private _dtEDTDate As System.Nullable(Of Date)

    Private _dtEmailedDate As System.Nullable(Of Date)

    Private _dtPaymentReceivedDate As System.Nullable(Of Date)

    Private _szInvoiceToFederalTaxID As String

    Private _szInvoiceToStateTaxID As String

    Private _sInvoiceToPhoneCountryCode As String

    Private _sInvoiceToPhoneAreaCode As String

    Private _sInvoiceToPhoneLocalNumber As String

    Private _szInvoiceToPhoneExtension As String

    Private _sInvoiceToFAXCountryCode As String

    Private _sInvoiceToFAXAreaCode As String

    Private _sInvoiceToFAXLocalNumber As String

    Private _szInvoiceToFAXExtension As String

    Private _szInvoiceToCompany As String

    Private _szInvoiceToLocation As String

    Private _szInvoiceToAddress1 As String

    Private _szInvoiceToAddress2 As String

    Private _szInvoiceToCity As String

    Private _sInvoiceToStateCode As String

    Private _szInvoiceToZipcode As String

    Private _szInvoiceToCounty As String

    Private _szInvoiceToCountry As String

    Private _szInvoiceFromFederalTaxID As String

    Private _szInvoiceFromStateTaxID As String

    Private _szInvoiceFromCompany As String

    Private _szInvoiceFromLocation As String

    Private _szInvoiceFromAddress1 As String

    Private _szInvoiceFromAddress2 As String

    Private _szInvoiceFromCity As String

    Private _sInvoiceFromStateCode As String

    Private _szInvoiceFromZipcode As String

    Private _szInvoiceFromCounty As String

    Private _szInvoiceFromCountry As String

    Private _sziRepoStatus As String

    Private _sziRepoStatusNote As String

    Private _dtLastSyncDate As System.Nullable(Of Date)

    Private _szInsertID As String

    Private _dtInsertDate As System.Nullable(Of Date)

    Private _szLastUpdateID As String

    Private _dtLastUpdateDate As System.Nullable(Of Date)

    Private _iConcurrencyID As System.Nullable(Of Short)

#Region "Extensibility Method Definitions"
    Partial Private Sub OnLoaded()
    End Sub
    Partial Private Sub OnValidate(action As System.Data.Linq.ChangeAction)
    End Sub
    Partial Private Sub OnCreated()
    End Sub
    Partial Private Sub OnsInvoiceHistoryIDChanging(value As String)
    End Sub
    Partial Private Sub OnsInvoiceHistoryIDChanged()
    End Sub
    Partial Private Sub OnlOCIDChanging(value As Integer)
    End Sub
    Partial Private Sub OnlOCIDChanged()
    End Sub
    Partial Private Sub OnlORIDChanging(value As System.Nullable(Of Integer))
    End Sub
    Partial Private Sub OnlORIDChanged()
    End Sub
    Partial Private Sub OnlOLIDChanging(value As Integer)
    End Sub
    Partial Private Sub OnlOLIDChanged()
    End Sub
    Partial Private Sub OnsInvoiceIDChanging(value As String)
    End Sub
    Partial Private Sub OnsInvoiceIDChanged()
    End Sub
    Partial Private Sub OnsAssignmentIDChanging(value As String)
    End Sub
    Partial Private Sub OnsAssignmentIDChanged()
    End Sub
    Partial Private Sub OnlAssignmentIdentityChanging(value As System.Nullable(Of Integer))
    End Sub
    Partial Private Sub OnlAssignmentIdentityChanged()
    End Sub
    Partial Private Sub OnlInvoiceTagChanging(value As System.Nullable(Of Short))
    End Sub
    Partial Private Sub OnlInvoiceTagChanged()
    End Sub
    Partial Private Sub OnszInvoiceNumberChanging(value As String)
    End Sub
    Partial Private Sub OnszInvoiceNumberChanged()
    End Sub
    Partial Private Sub OnszInvoiceClientCodeChanging(value As String)
    End Sub
    Partial Private Sub OnszInvoiceClientCodeChanged()
    End Sub
    Partial Private Sub OncInvoiceAmountChanging(value As System.Nullable(Of Decimal))
    End Sub
    Partial Private Sub OncInvoiceAmountChanged()
    End Sub
    Partial Private Sub OnszInvoiceStatusChanging(value As String)
    End Sub
    Partial Private Sub OnszInvoiceStatusChanged()
    End Sub
    Partial Private Sub OnszInvoiceParagraphChanging(value As String)
    End Sub
    Partial Private Sub OnszInvoiceParagraphChanged()
    End Sub
    Partial Private Sub OnszSubmittedIDChanging(value As String)
    End Sub
    Partial Private Sub OnszSubmittedIDChanged()
    End Sub
    Partial Private Sub OndtSubmittedDateChanging(value As System.Nullable(Of Date))
    End Sub
    Partial Private Sub OndtSubmittedDateChanged()
    End Sub
    Partial Private Sub OnszApprovedIDChanging(value As String)
    End Sub
    Partial Private Sub OnszApprovedIDChanged()
    End Sub
    Partial Private Sub OndtApprovedDateChanging(value As System.Nullable(Of Date))
    End Sub
    Partial Private Sub OndtApprovedDateChanged()
    End Sub
    Partial Private Sub OndtMailedDateChanging(value As System.Nullable(Of Date))
    End Sub
    Partial Private Sub OndtMailedDateChanged()
    End Sub
    Partial Private Sub OndtFaxedDateChanging(value As System.Nullable(Of Date))
    End Sub
    Partial Private Sub OndtFaxedDateChanged()
    End Sub
    Partial Private Sub OndtEDTDateChanging(value As System.Nullable(Of Date))
    End Sub
    Partial Private Sub OndtEDTDateChanged()
    End Sub
    Partial Private Sub OndtEmailedDateChanging(value As System.Nullable(Of Date))
    End Sub
    Partial Private Sub OndtEmailedDateChanged()
    End Sub
    Partial Private Sub OndtPaymentReceivedDateChanging(value As System.Nullable(Of Date))
    End Sub
    Partial Private Sub OndtPaymentReceivedDateChanged()
    End Sub
    Partial Private Sub OnszInvoiceToFederalTaxIDChanging(value As String)
    End Sub
    Partial Private Sub OnszInvoiceToFederalTaxIDChanged()
    End Sub
    Partial Private Sub OnszInvoiceToStateTaxIDChanging(value As String)
    End Sub
    Partial Private Sub OnszInvoiceToStateTaxIDChanged()
    End Sub
    Partial Private Sub OnsInvoiceToPhoneCountryCodeChanging(value As String)
    End Sub
    Partial Private Sub OnsInvoiceToPhoneCountryCodeChanged()
    End Sub
    Partial Private Sub OnsInvoiceToPhoneAreaCodeChanging(value As String)
    End Sub
    Partial Private Sub OnsInvoiceToPhoneAreaCodeChanged()
    End Sub
    Partial Private Sub OnsInvoiceToPhoneLocalNumberChanging(value As String)
    End Sub
    Partial Private Sub OnsInvoiceToPhoneLocalNumberChanged()
    End Sub
    Partial Private Sub OnszInvoiceToPhoneExtensionChanging(value As String)
    End Sub
    Partial Private Sub OnszInvoiceToPhoneExtensionChanged()
    End Sub
    Partial Private Sub OnsInvoiceToFAXCountryCodeChanging(value As String)
    End Sub
    Partial Private Sub OnsInvoiceToFAXCountryCodeChanged()
    End Sub
    Partial Private Sub OnsInvoiceToFAXAreaCodeChanging(value As String)
    End Sub
    Partial Private Sub OnsInvoiceToFAXAreaCodeChanged()
    End Sub
    Partial Private Sub OnsInvoiceToFAXLocalNumberChanging(value As String)
    End Sub
    Partial Private Sub OnsInvoiceToFAXLocalNumberChanged()
    End Sub
    Partial Private Sub OnszInvoiceToFAXExtensionChanging(value As String)
    End Sub
    Partial Private Sub OnszInvoiceToFAXExtensionChanged()
    End Sub
    Partial Private Sub OnszInvoiceToCompanyChanging(value As String)
    End Sub
    Partial Private Sub OnszInvoiceToCompanyChanged()
    End Sub
    Partial Private Sub OnszInvoiceToLocationChanging(value As String)
    End Sub
    Partial Private Sub OnszInvoiceToLocationChanged()
    End Sub
    Partial Private Sub OnszInvoiceToAddress1Changing(value As String)
    End Sub
    Partial Private Sub OnszInvoiceToAddress1Changed()
    End Sub
    Partial Private Sub OnszInvoiceToAddress2Changing(value As String)
    End Sub
    Partial Private Sub OnszInvoiceToAddress2Changed()
    End Sub
    Partial Private Sub OnszInvoiceToCityChanging(value As String)
    End Sub
    Partial Private Sub OnszInvoiceToCityChanged()
    End Sub
    Partial Private Sub OnsInvoiceToStateCodeChanging(value As String)
    End Sub
    Partial Private Sub OnsInvoiceToStateCodeChanged()
    End Sub
    Partial Private Sub OnszInvoiceToZipcodeChanging(value As String)
    End Sub
    Partial Private Sub OnszInvoiceToZipcodeChanged()
    End Sub
    Partial Private Sub OnszInvoiceToCountyChanging(value As String)
    End Sub
    Partial Private Sub OnszInvoiceToCountyChanged()
    End Sub
    Partial Private Sub OnszInvoiceToCountryChanging(value As String)
    End Sub
    Partial Private Sub OnszInvoiceToCountryChanged()
    End Sub
    Partial Private Sub OnszInvoiceFromFederalTaxIDChanging(value As String)
    End Sub
    Partial Private Sub OnszInvoiceFromFederalTaxIDChanged()
    End Sub
    Partial Private Sub OnszInvoiceFromStateTaxIDChanging(value As String)
    End Sub
    Partial Private Sub OnszInvoiceFromStateTaxIDChanged()
    End Sub
    Partial Private Sub OnszInvoiceFromCompanyChanging(value As String)
    End Sub
    Partial Private Sub OnszInvoiceFromCompanyChanged()
    End Sub
    Partial Private Sub OnszInvoiceFromLocationChanging(value As String)
    End Sub
    Partial Private Sub OnszInvoiceFromLocationChanged()
    End Sub
    Partial Private Sub OnszInvoiceFromAddress1Changing(value As String)
    End Sub
    Partial Private Sub OnszInvoiceFromAddress1Changed()
    End Sub
    Partial Private Sub OnszInvoiceFromAddress2Changing(value As String)
    End Sub
    Partial Private Sub OnszInvoiceFromAddress2Changed()
    End Sub
    Partial Private Sub OnszInvoiceFromCityChanging(value As String)
    End Sub
    Partial Private Sub OnszInvoiceFromCityChanged()
    End Sub
    Partial Private Sub OnsInvoiceFromStateCodeChanging(value As String)
    End Sub
    Partial Private Sub OnsInvoiceFromStateCodeChanged()
    End Sub
    Partial Private Sub OnszInvoiceFromZipcodeChanging(value As String)
    End Sub
    Partial Private Sub OnszInvoiceFromZipcodeChanged()
    End Sub
    Partial Private Sub OnszInvoiceFromCountyChanging(value As String)
    End Sub
    Partial Private Sub OnszInvoiceFromCountyChanged()
    End Sub
    Partial Private Sub OnszInvoiceFromCountryChanging(value As String)
    End Sub
    Partial Private Sub OnszInvoiceFromCountryChanged()
    End Sub
    Partial Private Sub OnsziRepoStatusChanging(value As String)
    End Sub
    Partial Private Sub OnsziRepoStatusChanged()
    End Sub
    Partial Private Sub OnsziRepoStatusNoteChanging(value As String)
    End Sub
    Partial Private Sub OnsziRepoStatusNoteChanged()
    End Sub
    Partial Private Sub OndtLastSyncDateChanging(value As System.Nullable(Of Date))
    End Sub
    Partial Private Sub OndtLastSyncDateChanged()
    End Sub
    Partial Private Sub OnszInsertIDChanging(value As String)
    End Sub
    Partial Private Sub OnszInsertIDChanged()
    End Sub
    Partial Private Sub OndtInsertDateChanging(value As System.Nullable(Of Date))
    End Sub
    Partial Private Sub OndtInsertDateChanged()
    End Sub
    Partial Private Sub OnszLastUpdateIDChanging(value As String)
    End Sub
    Partial Private Sub OnszLastUpdateIDChanged()
    End Sub
    Partial Private Sub OndtLastUpdateDateChanging(value As System.Nullable(Of Date))
    End Sub
    Partial Private Sub OndtLastUpdateDateChanged()
    End Sub
    Partial Private Sub OniConcurrencyIDChanging(value As System.Nullable(Of Short))
    End Sub
    Partial Private Sub OniConcurrencyIDChanged()
    End Sub
#End Region
    
    Public Sub New()
        MyBase.New()
        OnCreated
    End Sub
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sInvoiceHistoryID", DbType:="Char(36) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>  _
    Public Property sInvoiceHistoryID() As String
        Get
            Return Me._sInvoiceHistoryID
        End Get
        Set
            If (String.Equals(Me._sInvoiceHistoryID, value) = false) Then
                Me.OnsInvoiceHistoryIDChanging(value)
                Me.SendPropertyChanging
                Me._sInvoiceHistoryID = value
                Me.SendPropertyChanged("sInvoiceHistoryID")
                Me.OnsInvoiceHistoryIDChanged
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
                Me.OnlOCIDChanging(value)
                Me.SendPropertyChanging
                Me._lOCID = value
                Me.SendPropertyChanged("lOCID")
                Me.OnlOCIDChanged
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
                Me.OnlORIDChanging(value)
                Me.SendPropertyChanging
                Me._lORID = value
                Me.SendPropertyChanged("lORID")
                Me.OnlORIDChanged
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
                Me.OnlOLIDChanging(value)
                Me.SendPropertyChanging
                Me._lOLID = value
                Me.SendPropertyChanged("lOLID")
                Me.OnlOLIDChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sInvoiceID", DbType:="Char(36) NOT NULL", CanBeNull:=false)>  _
    Public Property sInvoiceID() As String
        Get
            Return Me._sInvoiceID
        End Get
        Set
            If (String.Equals(Me._sInvoiceID, value) = false) Then
                Me.OnsInvoiceIDChanging(value)
                Me.SendPropertyChanging
                Me._sInvoiceID = value
                Me.SendPropertyChanged("sInvoiceID")
                Me.OnsInvoiceIDChanged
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
                Me.OnsAssignmentIDChanging(value)
                Me.SendPropertyChanging
                Me._sAssignmentID = value
                Me.SendPropertyChanged("sAssignmentID")
                Me.OnsAssignmentIDChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAssignmentIdentity", DbType:="Int")>  _
    Public Property lAssignmentIdentity() As System.Nullable(Of Integer)
        Get
            Return Me._lAssignmentIdentity
        End Get
        Set
            If (Me._lAssignmentIdentity.Equals(value) = false) Then
                Me.OnlAssignmentIdentityChanging(value)
                Me.SendPropertyChanging
                Me._lAssignmentIdentity = value
                Me.SendPropertyChanged("lAssignmentIdentity")
                Me.OnlAssignmentIdentityChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lInvoiceTag", DbType:="SmallInt")>  _
    Public Property lInvoiceTag() As System.Nullable(Of Short)
        Get
            Return Me._lInvoiceTag
        End Get
        Set
            If (Me._lInvoiceTag.Equals(value) = false) Then
                Me.OnlInvoiceTagChanging(value)
                Me.SendPropertyChanging
                Me._lInvoiceTag = value
                Me.SendPropertyChanged("lInvoiceTag")
                Me.OnlInvoiceTagChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInvoiceNumber", DbType:="VarChar(50)")>  _
    Public Property szInvoiceNumber() As String
        Get
            Return Me._szInvoiceNumber
        End Get
        Set
            If (String.Equals(Me._szInvoiceNumber, value) = false) Then
                Me.OnszInvoiceNumberChanging(value)
                Me.SendPropertyChanging
                Me._szInvoiceNumber = value
                Me.SendPropertyChanged("szInvoiceNumber")
                Me.OnszInvoiceNumberChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInvoiceClientCode", DbType:="VarChar(50)")>  _
    Public Property szInvoiceClientCode() As String
        Get
            Return Me._szInvoiceClientCode
        End Get
        Set
            If (String.Equals(Me._szInvoiceClientCode, value) = false) Then
                Me.OnszInvoiceClientCodeChanging(value)
                Me.SendPropertyChanging
                Me._szInvoiceClientCode = value
                Me.SendPropertyChanged("szInvoiceClientCode")
                Me.OnszInvoiceClientCodeChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_cInvoiceAmount", DbType:="Money")>  _
    Public Property cInvoiceAmount() As System.Nullable(Of Decimal)
        Get
            Return Me._cInvoiceAmount
        End Get
        Set
            If (Me._cInvoiceAmount.Equals(value) = false) Then
                Me.OncInvoiceAmountChanging(value)
                Me.SendPropertyChanging
                Me._cInvoiceAmount = value
                Me.SendPropertyChanged("cInvoiceAmount")
                Me.OncInvoiceAmountChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInvoiceStatus", DbType:="VarChar(50)")>  _
    Public Property szInvoiceStatus() As String
        Get
            Return Me._szInvoiceStatus
        End Get
        Set
            If (String.Equals(Me._szInvoiceStatus, value) = false) Then
                Me.OnszInvoiceStatusChanging(value)
                Me.SendPropertyChanging
                Me._szInvoiceStatus = value
                Me.SendPropertyChanged("szInvoiceStatus")
                Me.OnszInvoiceStatusChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInvoiceParagraph", DbType:="VarChar(1024)")>  _
    Public Property szInvoiceParagraph() As String
        Get
            Return Me._szInvoiceParagraph
        End Get
        Set
            If (String.Equals(Me._szInvoiceParagraph, value) = false) Then
                Me.OnszInvoiceParagraphChanging(value)
                Me.SendPropertyChanging
                Me._szInvoiceParagraph = value
                Me.SendPropertyChanged("szInvoiceParagraph")
                Me.OnszInvoiceParagraphChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szSubmittedID", DbType:="VarChar(50)")>  _
    Public Property szSubmittedID() As String
        Get
            Return Me._szSubmittedID
        End Get
        Set
            If (String.Equals(Me._szSubmittedID, value) = false) Then
                Me.OnszSubmittedIDChanging(value)
                Me.SendPropertyChanging
                Me._szSubmittedID = value
                Me.SendPropertyChanged("szSubmittedID")
                Me.OnszSubmittedIDChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtSubmittedDate", DbType:="DateTime")>  _
    Public Property dtSubmittedDate() As System.Nullable(Of Date)
        Get
            Return Me._dtSubmittedDate
        End Get
        Set
            If (Me._dtSubmittedDate.Equals(value) = false) Then
                Me.OndtSubmittedDateChanging(value)
                Me.SendPropertyChanging
                Me._dtSubmittedDate = value
                Me.SendPropertyChanged("dtSubmittedDate")
                Me.OndtSubmittedDateChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szApprovedID", DbType:="VarChar(50)")>  _
    Public Property szApprovedID() As String
        Get
            Return Me._szApprovedID
        End Get
        Set
            If (String.Equals(Me._szApprovedID, value) = false) Then
                Me.OnszApprovedIDChanging(value)
                Me.SendPropertyChanging
                Me._szApprovedID = value
                Me.SendPropertyChanged("szApprovedID")
                Me.OnszApprovedIDChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtApprovedDate", DbType:="DateTime")>  _
    Public Property dtApprovedDate() As System.Nullable(Of Date)
        Get
            Return Me._dtApprovedDate
        End Get
        Set
            If (Me._dtApprovedDate.Equals(value) = false) Then
                Me.OndtApprovedDateChanging(value)
                Me.SendPropertyChanging
                Me._dtApprovedDate = value
                Me.SendPropertyChanged("dtApprovedDate")
                Me.OndtApprovedDateChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtMailedDate", DbType:="DateTime")>  _
    Public Property dtMailedDate() As System.Nullable(Of Date)
        Get
            Return Me._dtMailedDate
        End Get
        Set
            If (Me._dtMailedDate.Equals(value) = false) Then
                Me.OndtMailedDateChanging(value)
                Me.SendPropertyChanging
                Me._dtMailedDate = value
                Me.SendPropertyChanged("dtMailedDate")
                Me.OndtMailedDateChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtFaxedDate", DbType:="DateTime")>  _
    Public Property dtFaxedDate() As System.Nullable(Of Date)
        Get
            Return Me._dtFaxedDate
        End Get
        Set
            If (Me._dtFaxedDate.Equals(value) = false) Then
                Me.OndtFaxedDateChanging(value)
                Me.SendPropertyChanging
                Me._dtFaxedDate = value
                Me.SendPropertyChanged("dtFaxedDate")
                Me.OndtFaxedDateChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtEDTDate", DbType:="DateTime")>  _
    Public Property dtEDTDate() As System.Nullable(Of Date)
        Get
            Return Me._dtEDTDate
        End Get
        Set
            If (Me._dtEDTDate.Equals(value) = false) Then
                Me.OndtEDTDateChanging(value)
                Me.SendPropertyChanging
                Me._dtEDTDate = value
                Me.SendPropertyChanged("dtEDTDate")
                Me.OndtEDTDateChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtEmailedDate", DbType:="DateTime")>  _
    Public Property dtEmailedDate() As System.Nullable(Of Date)
        Get
            Return Me._dtEmailedDate
        End Get
        Set
            If (Me._dtEmailedDate.Equals(value) = false) Then
                Me.OndtEmailedDateChanging(value)
                Me.SendPropertyChanging
                Me._dtEmailedDate = value
                Me.SendPropertyChanged("dtEmailedDate")
                Me.OndtEmailedDateChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtPaymentReceivedDate", DbType:="DateTime")>  _
    Public Property dtPaymentReceivedDate() As System.Nullable(Of Date)
        Get
            Return Me._dtPaymentReceivedDate
        End Get
        Set
            If (Me._dtPaymentReceivedDate.Equals(value) = false) Then
                Me.OndtPaymentReceivedDateChanging(value)
                Me.SendPropertyChanging
                Me._dtPaymentReceivedDate = value
                Me.SendPropertyChanged("dtPaymentReceivedDate")
                Me.OndtPaymentReceivedDateChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInvoiceToFederalTaxID", DbType:="VarChar(25)")>  _
    Public Property szInvoiceToFederalTaxID() As String
        Get
            Return Me._szInvoiceToFederalTaxID
        End Get
        Set
            If (String.Equals(Me._szInvoiceToFederalTaxID, value) = false) Then
                Me.OnszInvoiceToFederalTaxIDChanging(value)
                Me.SendPropertyChanging
                Me._szInvoiceToFederalTaxID = value
                Me.SendPropertyChanged("szInvoiceToFederalTaxID")
                Me.OnszInvoiceToFederalTaxIDChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInvoiceToStateTaxID", DbType:="VarChar(25)")>  _
    Public Property szInvoiceToStateTaxID() As String
        Get
            Return Me._szInvoiceToStateTaxID
        End Get
        Set
            If (String.Equals(Me._szInvoiceToStateTaxID, value) = false) Then
                Me.OnszInvoiceToStateTaxIDChanging(value)
                Me.SendPropertyChanging
                Me._szInvoiceToStateTaxID = value
                Me.SendPropertyChanged("szInvoiceToStateTaxID")
                Me.OnszInvoiceToStateTaxIDChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sInvoiceToPhoneCountryCode", DbType:="Char(2)")>  _
    Public Property sInvoiceToPhoneCountryCode() As String
        Get
            Return Me._sInvoiceToPhoneCountryCode
        End Get
        Set
            If (String.Equals(Me._sInvoiceToPhoneCountryCode, value) = false) Then
                Me.OnsInvoiceToPhoneCountryCodeChanging(value)
                Me.SendPropertyChanging
                Me._sInvoiceToPhoneCountryCode = value
                Me.SendPropertyChanged("sInvoiceToPhoneCountryCode")
                Me.OnsInvoiceToPhoneCountryCodeChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sInvoiceToPhoneAreaCode", DbType:="Char(3)")>  _
    Public Property sInvoiceToPhoneAreaCode() As String
        Get
            Return Me._sInvoiceToPhoneAreaCode
        End Get
        Set
            If (String.Equals(Me._sInvoiceToPhoneAreaCode, value) = false) Then
                Me.OnsInvoiceToPhoneAreaCodeChanging(value)
                Me.SendPropertyChanging
                Me._sInvoiceToPhoneAreaCode = value
                Me.SendPropertyChanged("sInvoiceToPhoneAreaCode")
                Me.OnsInvoiceToPhoneAreaCodeChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sInvoiceToPhoneLocalNumber", DbType:="Char(7)")>  _
    Public Property sInvoiceToPhoneLocalNumber() As String
        Get
            Return Me._sInvoiceToPhoneLocalNumber
        End Get
        Set
            If (String.Equals(Me._sInvoiceToPhoneLocalNumber, value) = false) Then
                Me.OnsInvoiceToPhoneLocalNumberChanging(value)
                Me.SendPropertyChanging
                Me._sInvoiceToPhoneLocalNumber = value
                Me.SendPropertyChanged("sInvoiceToPhoneLocalNumber")
                Me.OnsInvoiceToPhoneLocalNumberChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInvoiceToPhoneExtension", DbType:="VarChar(10)")>  _
    Public Property szInvoiceToPhoneExtension() As String
        Get
            Return Me._szInvoiceToPhoneExtension
        End Get
        Set
            If (String.Equals(Me._szInvoiceToPhoneExtension, value) = false) Then
                Me.OnszInvoiceToPhoneExtensionChanging(value)
                Me.SendPropertyChanging
                Me._szInvoiceToPhoneExtension = value
                Me.SendPropertyChanged("szInvoiceToPhoneExtension")
                Me.OnszInvoiceToPhoneExtensionChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sInvoiceToFAXCountryCode", DbType:="Char(2)")>  _
    Public Property sInvoiceToFAXCountryCode() As String
        Get
            Return Me._sInvoiceToFAXCountryCode
        End Get
        Set
            If (String.Equals(Me._sInvoiceToFAXCountryCode, value) = false) Then
                Me.OnsInvoiceToFAXCountryCodeChanging(value)
                Me.SendPropertyChanging
                Me._sInvoiceToFAXCountryCode = value
                Me.SendPropertyChanged("sInvoiceToFAXCountryCode")
                Me.OnsInvoiceToFAXCountryCodeChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sInvoiceToFAXAreaCode", DbType:="Char(3)")>  _
    Public Property sInvoiceToFAXAreaCode() As String
        Get
            Return Me._sInvoiceToFAXAreaCode
        End Get
        Set
            If (String.Equals(Me._sInvoiceToFAXAreaCode, value) = false) Then
                Me.OnsInvoiceToFAXAreaCodeChanging(value)
                Me.SendPropertyChanging
                Me._sInvoiceToFAXAreaCode = value
                Me.SendPropertyChanged("sInvoiceToFAXAreaCode")
                Me.OnsInvoiceToFAXAreaCodeChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sInvoiceToFAXLocalNumber", DbType:="Char(7)")>  _
    Public Property sInvoiceToFAXLocalNumber() As String
        Get
            Return Me._sInvoiceToFAXLocalNumber
        End Get
        Set
            If (String.Equals(Me._sInvoiceToFAXLocalNumber, value) = false) Then
                Me.OnsInvoiceToFAXLocalNumberChanging(value)
                Me.SendPropertyChanging
                Me._sInvoiceToFAXLocalNumber = value
                Me.SendPropertyChanged("sInvoiceToFAXLocalNumber")
                Me.OnsInvoiceToFAXLocalNumberChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInvoiceToFAXExtension", DbType:="VarChar(10)")>  _
    Public Property szInvoiceToFAXExtension() As String
        Get
            Return Me._szInvoiceToFAXExtension
        End Get
        Set
            If (String.Equals(Me._szInvoiceToFAXExtension, value) = false) Then
                Me.OnszInvoiceToFAXExtensionChanging(value)
                Me.SendPropertyChanging
                Me._szInvoiceToFAXExtension = value
                Me.SendPropertyChanged("szInvoiceToFAXExtension")
                Me.OnszInvoiceToFAXExtensionChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInvoiceToCompany", DbType:="VarChar(50)")>  _
    Public Property szInvoiceToCompany() As String
        Get
            Return Me._szInvoiceToCompany
        End Get
        Set
            If (String.Equals(Me._szInvoiceToCompany, value) = false) Then
                Me.OnszInvoiceToCompanyChanging(value)
                Me.SendPropertyChanging
                Me._szInvoiceToCompany = value
                Me.SendPropertyChanged("szInvoiceToCompany")
                Me.OnszInvoiceToCompanyChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInvoiceToLocation", DbType:="VarChar(50)")>  _
    Public Property szInvoiceToLocation() As String
        Get
            Return Me._szInvoiceToLocation
        End Get
        Set
            If (String.Equals(Me._szInvoiceToLocation, value) = false) Then
                Me.OnszInvoiceToLocationChanging(value)
                Me.SendPropertyChanging
                Me._szInvoiceToLocation = value
                Me.SendPropertyChanged("szInvoiceToLocation")
                Me.OnszInvoiceToLocationChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInvoiceToAddress1", DbType:="VarChar(50)")>  _
    Public Property szInvoiceToAddress1() As String
        Get
            Return Me._szInvoiceToAddress1
        End Get
        Set
            If (String.Equals(Me._szInvoiceToAddress1, value) = false) Then
                Me.OnszInvoiceToAddress1Changing(value)
                Me.SendPropertyChanging
                Me._szInvoiceToAddress1 = value
                Me.SendPropertyChanged("szInvoiceToAddress1")
                Me.OnszInvoiceToAddress1Changed
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInvoiceToAddress2", DbType:="VarChar(50)")>  _
    Public Property szInvoiceToAddress2() As String
        Get
            Return Me._szInvoiceToAddress2
        End Get
        Set
            If (String.Equals(Me._szInvoiceToAddress2, value) = false) Then
                Me.OnszInvoiceToAddress2Changing(value)
                Me.SendPropertyChanging
                Me._szInvoiceToAddress2 = value
                Me.SendPropertyChanged("szInvoiceToAddress2")
                Me.OnszInvoiceToAddress2Changed
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInvoiceToCity", DbType:="VarChar(50)")>  _
    Public Property szInvoiceToCity() As String
        Get
            Return Me._szInvoiceToCity
        End Get
        Set
            If (String.Equals(Me._szInvoiceToCity, value) = false) Then
                Me.OnszInvoiceToCityChanging(value)
                Me.SendPropertyChanging
                Me._szInvoiceToCity = value
                Me.SendPropertyChanged("szInvoiceToCity")
                Me.OnszInvoiceToCityChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sInvoiceToStateCode", DbType:="Char(2)")>  _
    Public Property sInvoiceToStateCode() As String
        Get
            Return Me._sInvoiceToStateCode
        End Get
        Set
            If (String.Equals(Me._sInvoiceToStateCode, value) = false) Then
                Me.OnsInvoiceToStateCodeChanging(value)
                Me.SendPropertyChanging
                Me._sInvoiceToStateCode = value
                Me.SendPropertyChanged("sInvoiceToStateCode")
                Me.OnsInvoiceToStateCodeChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInvoiceToZipcode", DbType:="VarChar(10)")>  _
    Public Property szInvoiceToZipcode() As String
        Get
            Return Me._szInvoiceToZipcode
        End Get
        Set
            If (String.Equals(Me._szInvoiceToZipcode, value) = false) Then
                Me.OnszInvoiceToZipcodeChanging(value)
                Me.SendPropertyChanging
                Me._szInvoiceToZipcode = value
                Me.SendPropertyChanged("szInvoiceToZipcode")
                Me.OnszInvoiceToZipcodeChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInvoiceToCounty", DbType:="VarChar(50)")>  _
    Public Property szInvoiceToCounty() As String
        Get
            Return Me._szInvoiceToCounty
        End Get
        Set
            If (String.Equals(Me._szInvoiceToCounty, value) = false) Then
                Me.OnszInvoiceToCountyChanging(value)
                Me.SendPropertyChanging
                Me._szInvoiceToCounty = value
                Me.SendPropertyChanged("szInvoiceToCounty")
                Me.OnszInvoiceToCountyChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInvoiceToCountry", DbType:="VarChar(50)")>  _
    Public Property szInvoiceToCountry() As String
        Get
            Return Me._szInvoiceToCountry
        End Get
        Set
            If (String.Equals(Me._szInvoiceToCountry, value) = false) Then
                Me.OnszInvoiceToCountryChanging(value)
                Me.SendPropertyChanging
                Me._szInvoiceToCountry = value
                Me.SendPropertyChanged("szInvoiceToCountry")
                Me.OnszInvoiceToCountryChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInvoiceFromFederalTaxID", DbType:="VarChar(25)")>  _
    Public Property szInvoiceFromFederalTaxID() As String
        Get
            Return Me._szInvoiceFromFederalTaxID
        End Get
        Set
            If (String.Equals(Me._szInvoiceFromFederalTaxID, value) = false) Then
                Me.OnszInvoiceFromFederalTaxIDChanging(value)
                Me.SendPropertyChanging
                Me._szInvoiceFromFederalTaxID = value
                Me.SendPropertyChanged("szInvoiceFromFederalTaxID")
                Me.OnszInvoiceFromFederalTaxIDChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInvoiceFromStateTaxID", DbType:="VarChar(25)")>  _
    Public Property szInvoiceFromStateTaxID() As String
        Get
            Return Me._szInvoiceFromStateTaxID
        End Get
        Set
            If (String.Equals(Me._szInvoiceFromStateTaxID, value) = false) Then
                Me.OnszInvoiceFromStateTaxIDChanging(value)
                Me.SendPropertyChanging
                Me._szInvoiceFromStateTaxID = value
                Me.SendPropertyChanged("szInvoiceFromStateTaxID")
                Me.OnszInvoiceFromStateTaxIDChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInvoiceFromCompany", DbType:="VarChar(50)")>  _
    Public Property szInvoiceFromCompany() As String
        Get
            Return Me._szInvoiceFromCompany
        End Get
        Set
            If (String.Equals(Me._szInvoiceFromCompany, value) = false) Then
                Me.OnszInvoiceFromCompanyChanging(value)
                Me.SendPropertyChanging
                Me._szInvoiceFromCompany = value
                Me.SendPropertyChanged("szInvoiceFromCompany")
                Me.OnszInvoiceFromCompanyChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInvoiceFromLocation", DbType:="VarChar(50)")>  _
    Public Property szInvoiceFromLocation() As String
        Get
            Return Me._szInvoiceFromLocation
        End Get
        Set
            If (String.Equals(Me._szInvoiceFromLocation, value) = false) Then
                Me.OnszInvoiceFromLocationChanging(value)
                Me.SendPropertyChanging
                Me._szInvoiceFromLocation = value
                Me.SendPropertyChanged("szInvoiceFromLocation")
                Me.OnszInvoiceFromLocationChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInvoiceFromAddress1", DbType:="VarChar(50)")>  _
    Public Property szInvoiceFromAddress1() As String
        Get
            Return Me._szInvoiceFromAddress1
        End Get
        Set
            If (String.Equals(Me._szInvoiceFromAddress1, value) = false) Then
                Me.OnszInvoiceFromAddress1Changing(value)
                Me.SendPropertyChanging
                Me._szInvoiceFromAddress1 = value
                Me.SendPropertyChanged("szInvoiceFromAddress1")
                Me.OnszInvoiceFromAddress1Changed
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInvoiceFromAddress2", DbType:="VarChar(50)")>  _
    Public Property szInvoiceFromAddress2() As String
        Get
            Return Me._szInvoiceFromAddress2
        End Get
        Set
            If (String.Equals(Me._szInvoiceFromAddress2, value) = false) Then
                Me.OnszInvoiceFromAddress2Changing(value)
                Me.SendPropertyChanging
                Me._szInvoiceFromAddress2 = value
                Me.SendPropertyChanged("szInvoiceFromAddress2")
                Me.OnszInvoiceFromAddress2Changed
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInvoiceFromCity", DbType:="VarChar(50)")>  _
    Public Property szInvoiceFromCity() As String
        Get
            Return Me._szInvoiceFromCity
        End Get
        Set
            If (String.Equals(Me._szInvoiceFromCity, value) = false) Then
                Me.OnszInvoiceFromCityChanging(value)
                Me.SendPropertyChanging
                Me._szInvoiceFromCity = value
                Me.SendPropertyChanged("szInvoiceFromCity")
                Me.OnszInvoiceFromCityChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sInvoiceFromStateCode", DbType:="Char(2)")>  _
    Public Property sInvoiceFromStateCode() As String
        Get
            Return Me._sInvoiceFromStateCode
        End Get
        Set
            If (String.Equals(Me._sInvoiceFromStateCode, value) = false) Then
                Me.OnsInvoiceFromStateCodeChanging(value)
                Me.SendPropertyChanging
                Me._sInvoiceFromStateCode = value
                Me.SendPropertyChanged("sInvoiceFromStateCode")
                Me.OnsInvoiceFromStateCodeChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInvoiceFromZipcode", DbType:="VarChar(10)")>  _
    Public Property szInvoiceFromZipcode() As String
        Get
            Return Me._szInvoiceFromZipcode
        End Get
        Set
            If (String.Equals(Me._szInvoiceFromZipcode, value) = false) Then
                Me.OnszInvoiceFromZipcodeChanging(value)
                Me.SendPropertyChanging
                Me._szInvoiceFromZipcode = value
                Me.SendPropertyChanged("szInvoiceFromZipcode")
                Me.OnszInvoiceFromZipcodeChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInvoiceFromCounty", DbType:="VarChar(50)")>  _
    Public Property szInvoiceFromCounty() As String
        Get
            Return Me._szInvoiceFromCounty
        End Get
        Set
            If (String.Equals(Me._szInvoiceFromCounty, value) = false) Then
                Me.OnszInvoiceFromCountyChanging(value)
                Me.SendPropertyChanging
                Me._szInvoiceFromCounty = value
                Me.SendPropertyChanged("szInvoiceFromCounty")
                Me.OnszInvoiceFromCountyChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInvoiceFromCountry", DbType:="VarChar(50)")>  _
    Public Property szInvoiceFromCountry() As String
        Get
            Return Me._szInvoiceFromCountry
        End Get
        Set
            If (String.Equals(Me._szInvoiceFromCountry, value) = false) Then
                Me.OnszInvoiceFromCountryChanging(value)
                Me.SendPropertyChanging
                Me._szInvoiceFromCountry = value
                Me.SendPropertyChanged("szInvoiceFromCountry")
                Me.OnszInvoiceFromCountryChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sziRepoStatus", DbType:="VarChar(50)")>  _
    Public Property sziRepoStatus() As String
        Get
            Return Me._sziRepoStatus
        End Get
        Set
            If (String.Equals(Me._sziRepoStatus, value) = false) Then
                Me.OnsziRepoStatusChanging(value)
                Me.SendPropertyChanging
                Me._sziRepoStatus = value
                Me.SendPropertyChanged("sziRepoStatus")
                Me.OnsziRepoStatusChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sziRepoStatusNote", DbType:="VarChar(1024)")>  _
    Public Property sziRepoStatusNote() As String
        Get
            Return Me._sziRepoStatusNote
        End Get
        Set
            If (String.Equals(Me._sziRepoStatusNote, value) = false) Then
                Me.OnsziRepoStatusNoteChanging(value)
                Me.SendPropertyChanging
                Me._sziRepoStatusNote = value
                Me.SendPropertyChanged("sziRepoStatusNote")
                Me.OnsziRepoStatusNoteChanged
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
                Me.OndtLastSyncDateChanging(value)
                Me.SendPropertyChanging
                Me._dtLastSyncDate = value
                Me.SendPropertyChanged("dtLastSyncDate")
                Me.OndtLastSyncDateChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInsertID", DbType:="VarChar(50)")>  _
    Public Property szInsertID() As String
        Get
            Return Me._szInsertID
        End Get
        Set
            If (String.Equals(Me._szInsertID, value) = false) Then
                Me.OnszInsertIDChanging(value)
                Me.SendPropertyChanging
                Me._szInsertID = value
                Me.SendPropertyChanged("szInsertID")
                Me.OnszInsertIDChanged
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
                Me.OndtInsertDateChanging(value)
                Me.SendPropertyChanging
                Me._dtInsertDate = value
                Me.SendPropertyChanged("dtInsertDate")
                Me.OndtInsertDateChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLastUpdateID", DbType:="VarChar(50)")>  _
    Public Property szLastUpdateID() As String
        Get
            Return Me._szLastUpdateID
        End Get
        Set
            If (String.Equals(Me._szLastUpdateID, value) = false) Then
                Me.OnszLastUpdateIDChanging(value)
                Me.SendPropertyChanging
                Me._szLastUpdateID = value
                Me.SendPropertyChanged("szLastUpdateID")
                Me.OnszLastUpdateIDChanged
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
                Me.OndtLastUpdateDateChanging(value)
                Me.SendPropertyChanging
                Me._dtLastUpdateDate = value
                Me.SendPropertyChanged("dtLastUpdateDate")
                Me.OndtLastUpdateDateChanged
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
                Me.OniConcurrencyIDChanging(value)
                Me.SendPropertyChanging
                Me._iConcurrencyID = value
                Me.SendPropertyChanged("iConcurrencyID")
                Me.OniConcurrencyIDChanged
            End If
        End Set
    End Property
    
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Me.PropertyChangedEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
