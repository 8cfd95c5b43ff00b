' Defines three serializable data contracts that carry company data between a service and this
' client: a wide company record with address, phone, contact and flag columns, a company-location
' list entry, and a company-type list entry. Each class keeps its values in private backing fields
' and exposes them through DataMember properties, which the data-contract serializer reads and
' writes by property name. Each DataMember setter raises PropertyChanged only when the stored
' value actually changes. Elements in an incoming message that match no member are parked in
' ExtensionData so they can be written back out unchanged. The three classes share no state, and
' no call order is required beyond creating an instance before subscribing to it.
Option Strict On
Option Explicit On


Namespace CC_V1
    
    ''' <summary>
    ''' The explicit Name in DataContractAttribute fixes the element name on the wire, so renaming
    ''' the VB class would not break messages, but changing Name or the namespace string would stop
    ''' the serializer from matching what the service sends. SerializableAttribute also lets
    ''' field-based formatters persist the instance. DebuggerStepThrough makes the debugger step
    ''' over these simple accessors.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ViewCompany_RC_ALL", [Namespace]:="http://schemas.datacontract.org/2004/07/MIROREL"),  _
     System.SerializableAttribute()>  _
    Public Class ViewCompany_RC_ALL
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' NonSerialized keeps the extension bag out of field-based serialization. Only the
        ''' data-contract serializer fills it, through the ExtensionData property.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets field-based deserialization accept a stream that lacks this field
        ''' without throwing; the field then keeps its default, which is Nothing for every nullable
        ''' and string field in this class.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private Expr1Field As System.Nullable(Of Integer)
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private Expr2Field As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' A Nullable(Of Byte) has three states here: Nothing when the column was absent or null,
        ''' or a value from 0 to 255. Code reading it must check HasValue before using Value,
        ''' because Value on Nothing throws.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private byt3rdPartyADField As System.Nullable(Of Byte)
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private byt3rdPartyARField As System.Nullable(Of Byte)
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private byt3rdPartyCRField As System.Nullable(Of Byte)
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private byt3rdPartyInvField As System.Nullable(Of Byte)
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private byt3rdPartyUpdatesField As System.Nullable(Of Byte)
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private bytBlackBookField As System.Nullable(Of Byte)
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private bytContractedFeeField As System.Nullable(Of Byte)
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private bytCreditInvoiceField As System.Nullable(Of Byte)
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private bytInvoiceApprovalField As System.Nullable(Of Byte)
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private bytLPRExclusionField As System.Nullable(Of Byte)
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private bytShowInvoiceNoteOnPrintedFormField As System.Nullable(Of Byte)
        
        ''' <summary>
        ''' Short, so a present value falls between -32768 and 32767. Nothing stays distinct from 0.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private iDRNStatusField As System.Nullable(Of Short)
        
        ''' <summary>
        ''' Unlike most ID fields in this class, this one is a plain Integer. A message without the
        ''' element leaves it at 0, so 0 cannot be told apart from "not sent".
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private lCompanyIDField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private lCompanyLocationIDField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' Also non-nullable, so it has the same 0-when-absent behaviour as lCompanyIDField.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private lCompanyTypeIDField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private lCountryIDField As System.Nullable(Of Integer)
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private lIntDefaultCRField As System.Nullable(Of Integer)
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private lInvoiceTermsField As System.Nullable(Of Integer)
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private lOCIDField As System.Nullable(Of Integer)
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private lOLIDField As System.Nullable(Of Integer)
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private lPersonIDField As System.Nullable(Of Integer)
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private lPersonPhoneNumberIDField As System.Nullable(Of Integer)
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private lPhoneNumberTypeIDField As System.Nullable(Of Integer)
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private lPrimaryLocationIDField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' String fields start as Nothing, and Nothing is not the same as an empty string, either
        ''' in the setter comparison or in what the serializer writes back.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private sAreaCodeField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private sCountryCodeField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private sFaxAreaCodeField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private sFaxCountryCodeField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private sFaxPhoneNumberField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private sMainAreaCodeField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private sMainCountryCodeField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private sMainPhoneNumberField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private sPhoneNumberField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private sStateCodeField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private szAddress1Field As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private szAddress2Field As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private szCityField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private szCompanyNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private szCompanyTypeNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private szCountyField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private szDisplayField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private szEmailAddressField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private szExtensionField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private szFirstNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private szInvoiceTextField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private szLastNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private szURLNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private szZipcodeField As String
        
        ''' <summary>
        ''' During reading, the serializer stores elements it cannot map to a DataMember here, and
        ''' during writing it emits them again, so a newer service's extra columns survive a
        ''' load-and-save cycle. Browsable(false) hides the property from designer property grids.
        ''' Its setter raises no PropertyChanged, because the bag is not display data.
        ''' </summary>
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' With no Name argument, the element name on the wire is exactly the property name, so the
        ''' casing here must match the service. With no Order argument, members are serialized in
        ''' ordinal alphabetical order. That puts "Expr1" (starting with 'E', code 69) ahead of
        ''' "byt3rdPartyAD" (starting with 'b', code 98).
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Expr1() As System.Nullable(Of Integer)
            Get
                Return Me.Expr1Field
            End Get
            Set
                ' Nullable.Equals decides whether anything happens. If the field is Nothing and
                ' value is 5, Equals returns False, so the field is assigned and the event fires.
                ' If the field is 5 and value is 5, Equals returns True and the setter does
                ' nothing. If the field is 5 and value is Nothing, Equals returns False and the
                ' change to Nothing is raised.
                If (Me.Expr1Field.Equals(value) <> true) Then
                    Me.Expr1Field = value
                    ' The string passed here must spell the property name exactly. A typo compiles
                    ' fine, but listeners bound to "Expr1" would never refresh.
                    Me.RaisePropertyChanged("Expr1")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Expr2() As System.Nullable(Of Integer)
            Get
                Return Me.Expr2Field
            End Get
            Set
                ' Same change-only rule as Expr1. Assigning the current value, including Nothing
                ' over Nothing, raises nothing.
                If (Me.Expr2Field.Equals(value) <> true) Then
                    Me.Expr2Field = value
                    Me.RaisePropertyChanged("Expr2")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The serializer calls this setter when it reads the element. Because a freshly created
        ''' object has no subscribers, RaisePropertyChanged finds no handler during deserialization
        ''' and does nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property byt3rdPartyAD() As System.Nullable(Of Byte)
            Get
                Return Me.byt3rdPartyADField
            End Get
            Set
                ' Comparison is by numeric value, so replacing 1 with another Nullable holding 1
                ' is treated as no change.
                If (Me.byt3rdPartyADField.Equals(value) <> true) Then
                    Me.byt3rdPartyADField = value
                    Me.RaisePropertyChanged("byt3rdPartyAD")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property byt3rdPartyAR() As System.Nullable(Of Byte)
            Get
                Return Me.byt3rdPartyARField
            End Get
            Set
                If (Me.byt3rdPartyARField.Equals(value) <> true) Then
                    Me.byt3rdPartyARField = value
                    Me.RaisePropertyChanged("byt3rdPartyAR")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property byt3rdPartyCR() As System.Nullable(Of Byte)
            Get
                Return Me.byt3rdPartyCRField
            End Get
            Set
                If (Me.byt3rdPartyCRField.Equals(value) <> true) Then
                    Me.byt3rdPartyCRField = value
                    Me.RaisePropertyChanged("byt3rdPartyCR")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property byt3rdPartyInv() As System.Nullable(Of Byte)
            Get
                Return Me.byt3rdPartyInvField
            End Get
            Set
                If (Me.byt3rdPartyInvField.Equals(value) <> true) Then
                    Me.byt3rdPartyInvField = value
                    Me.RaisePropertyChanged("byt3rdPartyInv")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property byt3rdPartyUpdates() As System.Nullable(Of Byte)
            Get
                Return Me.byt3rdPartyUpdatesField
            End Get
            Set
                If (Me.byt3rdPartyUpdatesField.Equals(value) <> true) Then
                    Me.byt3rdPartyUpdatesField = value
                    Me.RaisePropertyChanged("byt3rdPartyUpdates")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Follows the same nullable-byte pattern as the third-party flags. Only a real change of
        ''' value or of null-ness reaches RaisePropertyChanged.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property bytBlackBook() As System.Nullable(Of Byte)
            Get
                Return Me.bytBlackBookField
            End Get
            Set
                If (Me.bytBlackBookField.Equals(value) <> true) Then
                    Me.bytBlackBookField = value
                    Me.RaisePropertyChanged("bytBlackBook")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property bytContractedFee() As System.Nullable(Of Byte)
            Get
                Return Me.bytContractedFeeField
            End Get
            Set
                If (Me.bytContractedFeeField.Equals(value) <> true) Then
                    Me.bytContractedFeeField = value
                    Me.RaisePropertyChanged("bytContractedFee")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property bytCreditInvoice() As System.Nullable(Of Byte)
            Get
                Return Me.bytCreditInvoiceField
            End Get
            Set
                If (Me.bytCreditInvoiceField.Equals(value) <> true) Then
                    Me.bytCreditInvoiceField = value
                    Me.RaisePropertyChanged("bytCreditInvoice")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property bytInvoiceApproval() As System.Nullable(Of Byte)
            Get
                Return Me.bytInvoiceApprovalField
            End Get
            Set
                If (Me.bytInvoiceApprovalField.Equals(value) <> true) Then
                    Me.bytInvoiceApprovalField = value
                    Me.RaisePropertyChanged("bytInvoiceApproval")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property bytLPRExclusion() As System.Nullable(Of Byte)
            Get
                Return Me.bytLPRExclusionField
            End Get
            Set
                ' When value is Nothing and the field already holds Nothing, Equals returns True
                ' and no event is raised. Clearing a flag that is already clear is therefore
                ' silent.
                If (Me.bytLPRExclusionField.Equals(value) <> true) Then
                    Me.bytLPRExclusionField = value
                    Me.RaisePropertyChanged("bytLPRExclusion")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property bytShowInvoiceNoteOnPrintedForm() As System.Nullable(Of Byte)
            Get
                Return Me.bytShowInvoiceNoteOnPrintedFormField
            End Get
            Set
                If (Me.bytShowInvoiceNoteOnPrintedFormField.Equals(value) <> true) Then
                    Me.bytShowInvoiceNoteOnPrintedFormField = value
                    Me.RaisePropertyChanged("bytShowInvoiceNoteOnPrintedForm")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Listeners receive only the name "iDRNStatus", not the old or new value. They must read
        ''' the property again to see what changed.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property iDRNStatus() As System.Nullable(Of Short)
            Get
                Return Me.iDRNStatusField
            End Get
            Set
                If (Me.iDRNStatusField.Equals(value) <> true) Then
                    Me.iDRNStatusField = value
                    Me.RaisePropertyChanged("iDRNStatus")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Because the field is a plain Integer, a new instance starts at 0. Setting 0 on it raises
        ''' nothing, while setting 42 assigns the value and raises "lCompanyID" once.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property lCompanyID() As Integer
            Get
                Return Me.lCompanyIDField
            End Get
            Set
                If (Me.lCompanyIDField.Equals(value) <> true) Then
                    Me.lCompanyIDField = value
                    Me.RaisePropertyChanged("lCompanyID")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Nullable in this class, whereas the same-named member of tblCompanyLocation_ListBox is a
        ''' plain Integer. Code copying between the two must handle Nothing explicitly.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property lCompanyLocationID() As System.Nullable(Of Integer)
            Get
                Return Me.lCompanyLocationIDField
            End Get
            Set
                If (Me.lCompanyLocationIDField.Equals(value) <> true) Then
                    Me.lCompanyLocationIDField = value
                    Me.RaisePropertyChanged("lCompanyLocationID")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Non-nullable, matching lCompanyTypeID in tblValidCompanyType_List. The two can be
        ''' compared directly without unwrapping.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property lCompanyTypeID() As Integer
            Get
                Return Me.lCompanyTypeIDField
            End Get
            Set
                If (Me.lCompanyTypeIDField.Equals(value) <> true) Then
                    Me.lCompanyTypeIDField = value
                    Me.RaisePropertyChanged("lCompanyTypeID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property lCountryID() As System.Nullable(Of Integer)
            Get
                Return Me.lCountryIDField
            End Get
            Set
                If (Me.lCountryIDField.Equals(value) <> true) Then
                    Me.lCountryIDField = value
                    Me.RaisePropertyChanged("lCountryID")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Like every nullable ID in this class, Nothing here means the value was absent or null in
        ''' the message, not 0. A caller that treats Nothing as 0 must do so itself.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property lIntDefaultCR() As System.Nullable(Of Integer)
            Get
                Return Me.lIntDefaultCRField
            End Get
            Set
                If (Me.lIntDefaultCRField.Equals(value) <> true) Then
                    Me.lIntDefaultCRField = value
                    Me.RaisePropertyChanged("lIntDefaultCR")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property lInvoiceTerms() As System.Nullable(Of Integer)
            Get
                Return Me.lInvoiceTermsField
            End Get
            Set
                If (Me.lInvoiceTermsField.Equals(value) <> true) Then
                    Me.lInvoiceTermsField = value
                    Me.RaisePropertyChanged("lInvoiceTerms")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property lOCID() As System.Nullable(Of Integer)
            Get
                Return Me.lOCIDField
            End Get
            Set
                If (Me.lOCIDField.Equals(value) <> true) Then
                    Me.lOCIDField = value
                    Me.RaisePropertyChanged("lOCID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property lOLID() As System.Nullable(Of Integer)
            Get
                Return Me.lOLIDField
            End Get
            Set
                If (Me.lOLIDField.Equals(value) <> true) Then
                    Me.lOLIDField = value
                    Me.RaisePropertyChanged("lOLID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property lPersonID() As System.Nullable(Of Integer)
            Get
                Return Me.lPersonIDField
            End Get
            Set
                If (Me.lPersonIDField.Equals(value) <> true) Then
                    Me.lPersonIDField = value
                    Me.RaisePropertyChanged("lPersonID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property lPersonPhoneNumberID() As System.Nullable(Of Integer)
            Get
                Return Me.lPersonPhoneNumberIDField
            End Get
            Set
                If (Me.lPersonPhoneNumberIDField.Equals(value) <> true) Then
                    Me.lPersonPhoneNumberIDField = value
                    Me.RaisePropertyChanged("lPersonPhoneNumberID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property lPhoneNumberTypeID() As System.Nullable(Of Integer)
            Get
                Return Me.lPhoneNumberTypeIDField
            End Get
            Set
                If (Me.lPhoneNumberTypeIDField.Equals(value) <> true) Then
                    Me.lPhoneNumberTypeIDField = value
                    Me.RaisePropertyChanged("lPhoneNumberTypeID")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Stored and raised independently of lCompanyLocationID. The class enforces no
        ''' relationship between the two IDs.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property lPrimaryLocationID() As System.Nullable(Of Integer)
            Get
                Return Me.lPrimaryLocationIDField
            End Get
            Set
                If (Me.lPrimaryLocationIDField.Equals(value) <> true) Then
                    Me.lPrimaryLocationIDField = value
                    Me.RaisePropertyChanged("lPrimaryLocationID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property sAreaCode() As String
            Get
                Return Me.sAreaCodeField
            End Get
            Set
                ' Strings are compared by reference, not by text. If the field holds "555" read
                ' from the service and the caller assigns an equal string built at runtime,
                ' ReferenceEquals returns False, so the field is replaced and the event fires even
                ' though the text is the same. Assigning Nothing over Nothing is skipped.
                If (Object.ReferenceEquals(Me.sAreaCodeField, value) <> true) Then
                    Me.sAreaCodeField = value
                    Me.RaisePropertyChanged("sAreaCode")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property sCountryCode() As String
            Get
                Return Me.sCountryCodeField
            End Get
            Set
                ' Same reference comparison as sAreaCode, so assigning the very same string
                ' instance back is the only non-Nothing assignment that stays silent.
                If (Object.ReferenceEquals(Me.sCountryCodeField, value) <> true) Then
                    Me.sCountryCodeField = value
                    Me.RaisePropertyChanged("sCountryCode")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property sFaxAreaCode() As String
            Get
                Return Me.sFaxAreaCodeField
            End Get
            Set
                If (Object.ReferenceEquals(Me.sFaxAreaCodeField, value) <> true) Then
                    Me.sFaxAreaCodeField = value
                    Me.RaisePropertyChanged("sFaxAreaCode")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property sFaxCountryCode() As String
            Get
                Return Me.sFaxCountryCodeField
            End Get
            Set
                If (Object.ReferenceEquals(Me.sFaxCountryCodeField, value) <> true) Then
                    Me.sFaxCountryCodeField = value
                    Me.RaisePropertyChanged("sFaxCountryCode")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property sFaxPhoneNumber() As String
            Get
                Return Me.sFaxPhoneNumberField
            End Get
            Set
                If (Object.ReferenceEquals(Me.sFaxPhoneNumberField, value) <> true) Then
                    Me.sFaxPhoneNumberField = value
                    Me.RaisePropertyChanged("sFaxPhoneNumber")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The Main, Fax and unprefixed phone fields are separate members. Setting one never
        ''' changes or notifies the others.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property sMainAreaCode() As String
            Get
                Return Me.sMainAreaCodeField
            End Get
            Set
                If (Object.ReferenceEquals(Me.sMainAreaCodeField, value) <> true) Then
                    Me.sMainAreaCodeField = value
                    Me.RaisePropertyChanged("sMainAreaCode")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property sMainCountryCode() As String
            Get
                Return Me.sMainCountryCodeField
            End Get
            Set
                If (Object.ReferenceEquals(Me.sMainCountryCodeField, value) <> true) Then
                    Me.sMainCountryCodeField = value
                    Me.RaisePropertyChanged("sMainCountryCode")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property sMainPhoneNumber() As String
            Get
                Return Me.sMainPhoneNumberField
            End Get
            Set
                If (Object.ReferenceEquals(Me.sMainPhoneNumberField, value) <> true) Then
                    Me.sMainPhoneNumberField = value
                    Me.RaisePropertyChanged("sMainPhoneNumber")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property sPhoneNumber() As String
            Get
                Return Me.sPhoneNumberField
            End Get
            Set
                If (Object.ReferenceEquals(Me.sPhoneNumberField, value) <> true) Then
                    Me.sPhoneNumberField = value
                    Me.RaisePropertyChanged("sPhoneNumber")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property sStateCode() As String
            Get
                Return Me.sStateCodeField
            End Get
            Set
                If (Object.ReferenceEquals(Me.sStateCodeField, value) <> true) Then
                    Me.sStateCodeField = value
                    Me.RaisePropertyChanged("sStateCode")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' No trimming, length check or validation happens here. Whatever string the caller or
        ''' serializer supplies is stored as is.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property szAddress1() As String
            Get
                Return Me.szAddress1Field
            End Get
            Set
                If (Object.ReferenceEquals(Me.szAddress1Field, value) <> true) Then
                    Me.szAddress1Field = value
                    Me.RaisePropertyChanged("szAddress1")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property szAddress2() As String
            Get
                Return Me.szAddress2Field
            End Get
            Set
                If (Object.ReferenceEquals(Me.szAddress2Field, value) <> true) Then
                    Me.szAddress2Field = value
                    Me.RaisePropertyChanged("szAddress2")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property szCity() As String
            Get
                Return Me.szCityField
            End Get
            Set
                If (Object.ReferenceEquals(Me.szCityField, value) <> true) Then
                    Me.szCityField = value
                    Me.RaisePropertyChanged("szCity")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' A bound display updates only after this setter raises "szCompanyName". Writing
        ''' szCompanyNameField directly from inside the class would change the value without telling
        ''' listeners.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property szCompanyName() As String
            Get
                Return Me.szCompanyNameField
            End Get
            Set
                If (Object.ReferenceEquals(Me.szCompanyNameField, value) <> true) Then
                    Me.szCompanyNameField = value
                    Me.RaisePropertyChanged("szCompanyName")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property szCompanyTypeName() As String
            Get
                Return Me.szCompanyTypeNameField
            End Get
            Set
                If (Object.ReferenceEquals(Me.szCompanyTypeNameField, value) <> true) Then
                    Me.szCompanyTypeNameField = value
                    Me.RaisePropertyChanged("szCompanyTypeName")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property szCounty() As String
            Get
                Return Me.szCountyField
            End Get
            Set
                If (Object.ReferenceEquals(Me.szCountyField, value) <> true) Then
                    Me.szCountyField = value
                    Me.RaisePropertyChanged("szCounty")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Stored and raised exactly like the other strings. The class never fills it from other
        ''' fields, so it holds only what the service sends or the caller sets.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property szDisplay() As String
            Get
                Return Me.szDisplayField
            End Get
            Set
                If (Object.ReferenceEquals(Me.szDisplayField, value) <> true) Then
                    Me.szDisplayField = value
                    Me.RaisePropertyChanged("szDisplay")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property szEmailAddress() As String
            Get
                Return Me.szEmailAddressField
            End Get
            Set
                If (Object.ReferenceEquals(Me.szEmailAddressField, value) <> true) Then
                    Me.szEmailAddressField = value
                    Me.RaisePropertyChanged("szEmailAddress")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property szExtension() As String
            Get
                Return Me.szExtensionField
            End Get
            Set
                If (Object.ReferenceEquals(Me.szExtensionField, value) <> true) Then
                    Me.szExtensionField = value
                    Me.RaisePropertyChanged("szExtension")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property szFirstName() As String
            Get
                Return Me.szFirstNameField
            End Get
            Set
                If (Object.ReferenceEquals(Me.szFirstNameField, value) <> true) Then
                    Me.szFirstNameField = value
                    Me.RaisePropertyChanged("szFirstName")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Any length of text is accepted. An empty string and Nothing are kept as different
        ''' values, and the reference comparison treats them as a change.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property szInvoiceText() As String
            Get
                Return Me.szInvoiceTextField
            End Get
            Set
                If (Object.ReferenceEquals(Me.szInvoiceTextField, value) <> true) Then
                    Me.szInvoiceTextField = value
                    Me.RaisePropertyChanged("szInvoiceText")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property szLastName() As String
            Get
                Return Me.szLastNameField
            End Get
            Set
                If (Object.ReferenceEquals(Me.szLastNameField, value) <> true) Then
                    Me.szLastNameField = value
                    Me.RaisePropertyChanged("szLastName")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property szURLName() As String
            Get
                Return Me.szURLNameField
            End Get
            Set
                If (Object.ReferenceEquals(Me.szURLNameField, value) <> true) Then
                    Me.szURLNameField = value
                    Me.RaisePropertyChanged("szURLName")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Last DataMember of this class, and also last in the serializer's ordinal ordering, since
        ''' "szZipcode" sorts after "szURLName".
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property szZipcode() As String
            Get
                Return Me.szZipcodeField
            End Get
            Set
                If (Object.ReferenceEquals(Me.szZipcodeField, value) <> true) Then
                    Me.szZipcodeField = value
                    Me.RaisePropertyChanged("szZipcode")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' VB creates a hidden backing field named PropertyChangedEvent for this event, and
        ''' RaisePropertyChanged reads that field directly.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected, so a derived class can raise notifications for members it adds. Every
        ''' DataMember setter in this class routes its notification through here.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Copies the delegate into a local first. If another thread removes the last handler
            ' after the null check, the local still holds the old delegate, so the call cannot hit
            ' Nothing.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' With no subscribers the delegate is Nothing and the notification is dropped. That is
            ' the normal case right after deserialization.
            If (Not (propertyChanged) Is Nothing) Then
                ' Handlers run synchronously on the caller's thread, in subscription order. An
                ' exception thrown by a handler propagates out of the property setter after the
                ' field has already been assigned.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' A small list entry for company locations, with its own fixed wire name in the same contract
    ''' namespace as ViewCompany_RC_ALL. It follows the same field, property and notification
    ''' pattern, but has its own event and raise method.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="tblCompanyLocation_ListBox", [Namespace]:="http://schemas.datacontract.org/2004/07/MIROREL"),  _
     System.SerializableAttribute()>  _
    Public Class tblCompanyLocation_ListBox
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Excluded from field-based serialization, as in ViewCompany_RC_ALL. It is filled only
        ''' through ExtensionData.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Two separate nullable byte flags. The class ties neither to the other, so one can be set
        ''' while the other stays Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private bytDisabledField As System.Nullable(Of Byte)
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private bytDisabledLocationField As System.Nullable(Of Byte)
        
        ''' <summary>
        ''' Nullability is the reverse of ViewCompany_RC_ALL: here the company ID may be Nothing
        ''' while the location ID below is a plain Integer that defaults to 0.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private lCompanyIDField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' Non-nullable. An entry deserialized without this element carries 0, which callers cannot
        ''' tell apart from an explicit 0.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private lCompanyLocationIDField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private szAccountingCodeField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private szLocationNameField As String
        
        ''' <summary>
        ''' Holds unknown elements so they are written back unchanged. Browsable(false) hides it
        ''' from designer grids, and setting it raises no notification.
        ''' </summary>
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Nullable.Equals gates the assignment. A change from Nothing to 0 counts as a change and
        ''' raises "bytDisabled", but 0 to 0 does not.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property bytDisabled() As System.Nullable(Of Byte)
            Get
                Return Me.bytDisabledField
            End Get
            Set
                If (Me.bytDisabledField.Equals(value) <> true) Then
                    Me.bytDisabledField = value
                    Me.RaisePropertyChanged("bytDisabled")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property bytDisabledLocation() As System.Nullable(Of Byte)
            Get
                Return Me.bytDisabledLocationField
            End Get
            Set
                If (Me.bytDisabledLocationField.Equals(value) <> true) Then
                    Me.bytDisabledLocationField = value
                    Me.RaisePropertyChanged("bytDisabledLocation")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property lCompanyID() As System.Nullable(Of Integer)
            Get
                Return Me.lCompanyIDField
            End Get
            Set
                If (Me.lCompanyIDField.Equals(value) <> true) Then
                    Me.lCompanyIDField = value
                    Me.RaisePropertyChanged("lCompanyID")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Setting the current number again is ignored. A new instance going from 0 to 7 raises
        ''' "lCompanyLocationID" once.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property lCompanyLocationID() As Integer
            Get
                Return Me.lCompanyLocationIDField
            End Get
            Set
                If (Me.lCompanyLocationIDField.Equals(value) <> true) Then
                    Me.lCompanyLocationIDField = value
                    Me.RaisePropertyChanged("lCompanyLocationID")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Reference comparison again, so an equal but separately built string still replaces the
        ''' field and notifies listeners.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property szAccountingCode() As String
            Get
                Return Me.szAccountingCodeField
            End Get
            Set
                If (Object.ReferenceEquals(Me.szAccountingCodeField, value) <> true) Then
                    Me.szAccountingCodeField = value
                    Me.RaisePropertyChanged("szAccountingCode")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Last DataMember here. Its notification name must stay identical to the property name for
        ''' bindings to refresh.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property szLocationName() As String
            Get
                Return Me.szLocationNameField
            End Get
            Set
                If (Object.ReferenceEquals(Me.szLocationNameField, value) <> true) Then
                    Me.szLocationNameField = value
                    Me.RaisePropertyChanged("szLocationName")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' A separate event per class. Subscribing to one instance never reports changes made to
        ''' another.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Same pattern as in ViewCompany_RC_ALL: it takes a local copy of the hidden event field,
        ''' checks for Nothing, then invokes synchronously with this instance as sender.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' A company-type list entry with a fixed wire name. Its lCompanyTypeID and szCompanyTypeName
    ''' members have the same names and types as those in ViewCompany_RC_ALL, so values can be
    ''' compared directly.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="tblValidCompanyType_List", [Namespace]:="http://schemas.datacontract.org/2004/07/MIROREL"),  _
     System.SerializableAttribute()>  _
    Public Class tblValidCompanyType_List
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Not written by field-based formatters. The data-contract serializer manages it through
        ''' ExtensionData.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' A plain Short, so an entry without this element gets 0 and sorts alongside any real 0. A
        ''' present value ranges from -32768 to 32767.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private iSequenceField As Short
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private lCompanyTypeIDField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private szCompanyTypeNameField As String
        
        ''' <summary>
        ''' The round-trip bag for unrecognised elements, hidden from property grids by
        ''' Browsable(false). Its setter raises no notification.
        ''' </summary>
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The serializer writes this member first, because "iSequence" sorts before
        ''' "lCompanyTypeID" and "szCompanyTypeName" in ordinal order.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property iSequence() As Short
            Get
                Return Me.iSequenceField
            End Get
            Set
                ' Short.Equals compares numbers, so assigning 3 when the field already holds 3 is
                ' silent, while 3 to 4 raises "iSequence".
                If (Me.iSequenceField.Equals(value) <> true) Then
                    Me.iSequenceField = value
                    Me.RaisePropertyChanged("iSequence")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property lCompanyTypeID() As Integer
            Get
                Return Me.lCompanyTypeIDField
            End Get
            Set
                ' Integer.Equals compares by value. Only a different number raises
                ' "lCompanyTypeID", and setting 0 on a new instance changes nothing.
                If (Me.lCompanyTypeIDField.Equals(value) <> true) Then
                    Me.lCompanyTypeIDField = value
                    Me.RaisePropertyChanged("lCompanyTypeID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property szCompanyTypeName() As String
            Get
                Return Me.szCompanyTypeNameField
            End Get
            Set
                ' Strings are compared by instance, not text. A name equal in content but built
                ' separately is still stored and still raises "szCompanyTypeName".
                If (Object.ReferenceEquals(Me.szCompanyTypeNameField, value) <> true) Then
                    Me.szCompanyTypeNameField = value
                    Me.RaisePropertyChanged("szCompanyTypeName")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' VB stores subscribers in the hidden PropertyChangedEvent field. It stays Nothing until
        ''' the first handler is added.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Reads the event field once into a local so the check and the call see the same delegate.
        ''' It does nothing when no handler is attached, and otherwise invokes every handler with
        ''' this instance and the given property name.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
End Namespace
