' Holds one company record as a serializable data contract that a WPF client can bind to. Each
' value lives in a private backing field and is exposed through a DataMember property whose setter
' compares the incoming value with the stored one. When the two differ, the setter stores the new
' value and then passes the property's name to RaisePropertyChanged, which raises PropertyChanged
' for any bound controls or other listeners. Members that deserialization does not recognise are
' kept in ExtensionData, so serializing the object again writes them back out. No member checks
' ranges or consistency between fields, so any combination of values, including Nothing, is
' accepted.
Namespace CC_V1
    
    ''' <summary>
    ''' DataContractAttribute fixes the contract name and XML namespace that DataContractSerializer
    ''' reads and writes, so renaming the class or changing the namespace breaks compatibility
    ''' unless the other side changes too. DebuggerStepThroughAttribute makes the debugger step over
    ''' these accessors, so stopping inside one needs an explicit breakpoint. SerializableAttribute
    ''' also opts the type into field-based formatters, and the OptionalField and NonSerialized
    ''' markers on the fields below apply to those formatters.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="tblCompany_ALL", [Namespace]:="http://schemas.datacontract.org/2004/07/MIROREL"),  _
     System.SerializableAttribute()>  _
    Public Class tblCompany_ALL
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Field-based serialization skips this field. DataContractSerializer reaches the
        ''' unknown-member data through the ExtensionData property instead, filling it on read and
        ''' writing it back out on write.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalFieldAttribute lets a field-based formatter read an older stream that lacks this
        ''' field, leaving the field at its default (Nothing here) instead of failing. The same
        ''' marker on each field below works the same way.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private byt3rdPartyADField As System.Nullable(Of Byte)
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private byt3rdPartyARField As System.Nullable(Of Byte)
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private byt3rdPartyCRField As System.Nullable(Of Byte)
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private byt3rdPartyInvField As System.Nullable(Of Byte)
        
        ''' <summary>
        ''' A Nullable(Of Byte) field holds 0 to 255 or Nothing. Nothing is distinct from 0, so a
        ''' reader must check HasValue before treating the value as a number.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private byt3rdPartyUpdatesField As System.Nullable(Of Byte)
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private bytBlackBookField As System.Nullable(Of Byte)
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private bytContractedFeeField As System.Nullable(Of Byte)
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private bytCreditInvoiceField As System.Nullable(Of Byte)
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private bytLPRExclusionField As System.Nullable(Of Byte)
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private bytLimitedUsersField As System.Nullable(Of Byte)
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private bytShowInvoiceNoteOnPrintedFormField As System.Nullable(Of Byte)
        
        ''' <summary>
        ''' A Nullable(Of Date) field starts as Nothing. A Date carries a Kind, but the setter's
        ''' equality check ignores Kind (see the dtInsertDate setter).
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private dtInsertDateField As System.Nullable(Of Date)
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private dtLastSyncDateField As System.Nullable(Of Date)
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private dtLastUpdateDateField As System.Nullable(Of Date)
        
        ''' <summary>
        ''' A Nullable(Of Short) field covers -32768 to 32767 plus Nothing. Converting a larger
        ''' Integer to Short before assignment throws OverflowException under VB's default overflow
        ''' checking, so the caller must range-check wider values first.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private iAuctionDeliveryGuaranteeField As System.Nullable(Of Short)
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private iConcurrencyIDField As System.Nullable(Of Short)
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private iDRNStatusField As System.Nullable(Of Short)
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private iDataEntryGuaranteeField As System.Nullable(Of Short)
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private iDeliveryNotificationGuaranteeField As System.Nullable(Of Short)
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private iDispatchGuaranteeField As System.Nullable(Of Short)
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private iInitialUpdateGuaranteeField As System.Nullable(Of Short)
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private iLocksmithServiceGuaranteeField As System.Nullable(Of Short)
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private iRecoveryNotificationGuaranteeField As System.Nullable(Of Short)
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private iReportCompletionGuaranteeField As System.Nullable(Of Short)
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private iStorageNotificationGuaranteeField As System.Nullable(Of Short)
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private iUpdateGuaranteeField As System.Nullable(Of Short)
        
        ''' <summary>
        ''' Unlike most numeric fields here, this is a plain Integer, so it can never be Nothing. A
        ''' new instance, or incoming data without this member, leaves it at 0, which a reader
        ''' cannot tell apart from a real 0.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private lCompanyIDField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private lCompanyPaymentTypeField As System.Nullable(Of Integer)
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private lCompanyRestrictionTypeIDField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' This is also a plain Integer that defaults to 0. It and lCompanyIDField are the two
        ''' numeric fields that cannot be sent as nil.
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
        Private lMaxDaysField As System.Nullable(Of Integer)
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private lOCIDField As System.Nullable(Of Integer)
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private lOLIDField As System.Nullable(Of Integer)
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private lORIDField As System.Nullable(Of Integer)
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private lPrimaryLocationIDField As System.Nullable(Of Integer)
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private lStateIDField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' String fields start as Nothing, not as an empty string. Their properties compare by
        ''' reference, as described at the sFaxAreaCode setter.
        ''' </summary>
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
        Private szAddress1Field As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private szAddress2Field As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private szCityField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private szCompanyNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private szCountyField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private szInsertIDField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private szInvoiceTextField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private szLastUpdateIDField As String
        
        ''' <summary>
        ''' The value is stored as text, not as a number, so no parsing or range check happens. Any
        ''' string, including one that is not a coordinate, is kept exactly as given.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private szLatitudeField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private szLongitudeField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private szRISCAllianceIDField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private szURLNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private szZipcodeField As String
        
        ''' <summary>
        ''' Listeners subscribe to this event through INotifyPropertyChanged. Handlers run
        ''' synchronously on the thread that called the setter, so a setter called off the UI thread
        ''' raises the event on that thread.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' IExtensibleDataObject requires this property. DataContractSerializer stores unrecognised
        ''' members here during deserialization and writes them back during serialization, so a
        ''' record read from a newer contract and sent back keeps those members. Replacing or
        ''' clearing this object discards that data, and unlike the other properties it raises no
        ''' change notification.
        ''' </summary>
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' With no Name given, the DataMember name defaults to the property name, so the wire
        ''' element is byt3rdPartyAD and renaming the property changes the contract. With no Order
        ''' set, DataContractSerializer writes members alphabetically rather than in declaration
        ''' order.
        ''' </summary>
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property byt3rdPartyAD() As System.Nullable(Of Byte)
            Get
                Return Me.byt3rdPartyADField
            End Get
            Set
                ' Nullable(Of Byte).Equals boxes value and compares. Nothing against Nothing
                ' counts as equal, so setting Nothing on a new instance raises no event. A stored
                ' Nothing against 1 is unequal, so 1 is stored and one PropertyChanged fires;
                ' setting 1 again then does nothing.
                If (Me.byt3rdPartyADField.Equals(value) <> true) Then
                    ' The field is assigned before the event is raised, so handlers that read
                    ' byt3rdPartyAD back see the new value. Swapping the two lines would give
                    ' listeners the stale value.
                    Me.byt3rdPartyADField = value
                    ' This string must match the property name exactly. WPF compares it with
                    ' binding paths, so a typo leaves bound controls showing the old value without
                    ' any error.
                    Me.RaisePropertyChanged("byt3rdPartyAD")
                End If
            End Set
        End Property
        
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property byt3rdPartyAR() As System.Nullable(Of Byte)
            Get
                Return Me.byt3rdPartyARField
            End Get
            Set
                ' Skipping the assignment when the value is unchanged means a two-way binding that
                ' writes the same value back raises no further notification, which avoids
                ' redundant refreshes.
                If (Me.byt3rdPartyARField.Equals(value) <> true) Then
                    Me.byt3rdPartyARField = value
                    Me.RaisePropertyChanged("byt3rdPartyAR")
                End If
            End Set
        End Property
        
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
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
        
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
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
        
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property byt3rdPartyUpdates() As System.Nullable(Of Byte)
            Get
                Return Me.byt3rdPartyUpdatesField
            End Get
            Set
                ' Like the other members, setting this one raises a single event naming only this
                ' property; no related member is announced.
                If (Me.byt3rdPartyUpdatesField.Equals(value) <> true) Then
                    Me.byt3rdPartyUpdatesField = value
                    Me.RaisePropertyChanged("byt3rdPartyUpdates")
                End If
            End Set
        End Property
        
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property bytBlackBook() As System.Nullable(Of Byte)
            Get
                Return Me.bytBlackBookField
            End Get
            Set
                ' Any Byte is accepted. 0, 1 and 255 are compared and stored the same way, so
                ' nothing here limits the field to a 0/1 range.
                If (Me.bytBlackBookField.Equals(value) <> true) Then
                    Me.bytBlackBookField = value
                    Me.RaisePropertyChanged("bytBlackBook")
                End If
            End Set
        End Property
        
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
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
        
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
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
        
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property bytLPRExclusion() As System.Nullable(Of Byte)
            Get
                Return Me.bytLPRExclusionField
            End Get
            Set
                If (Me.bytLPRExclusionField.Equals(value) <> true) Then
                    Me.bytLPRExclusionField = value
                    Me.RaisePropertyChanged("bytLPRExclusion")
                End If
            End Set
        End Property
        
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property bytLimitedUsers() As System.Nullable(Of Byte)
            Get
                Return Me.bytLimitedUsersField
            End Get
            Set
                If (Me.bytLimitedUsersField.Equals(value) <> true) Then
                    Me.bytLimitedUsersField = value
                    Me.RaisePropertyChanged("bytLimitedUsers")
                End If
            End Set
        End Property
        
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property bytShowInvoiceNoteOnPrintedForm() As System.Nullable(Of Byte)
            Get
                Return Me.bytShowInvoiceNoteOnPrintedFormField
            End Get
            Set
                ' This member is stored independently of szInvoiceText; setting one never changes
                ' or checks the other.
                If (Me.bytShowInvoiceNoteOnPrintedFormField.Equals(value) <> true) Then
                    Me.bytShowInvoiceNoteOnPrintedFormField = value
                    Me.RaisePropertyChanged("bytShowInvoiceNoteOnPrintedForm")
                End If
            End Set
        End Property
        
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property dtInsertDate() As System.Nullable(Of Date)
            Get
                Return Me.dtInsertDateField
            End Get
            Set
                ' Date equality compares ticks only and ignores Kind. Replacing a value with one
                ' of the same tick count but a different Kind therefore counts as no change: the
                ' field keeps the old Kind and no event fires. For example, stored 10:00 Local and
                ' assigned 10:00 Utc causes no update.
                If (Me.dtInsertDateField.Equals(value) <> true) Then
                    Me.dtInsertDateField = value
                    Me.RaisePropertyChanged("dtInsertDate")
                End If
            End Set
        End Property
        
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property dtLastSyncDate() As System.Nullable(Of Date)
            Get
                Return Me.dtLastSyncDateField
            End Get
            Set
                ' Nothing and a value are unequal, so clearing a date that was set before (value
                ' to Nothing) does store Nothing and raise PropertyChanged.
                If (Me.dtLastSyncDateField.Equals(value) <> true) Then
                    Me.dtLastSyncDateField = value
                    Me.RaisePropertyChanged("dtLastSyncDate")
                End If
            End Set
        End Property
        
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property dtLastUpdateDate() As System.Nullable(Of Date)
            Get
                Return Me.dtLastUpdateDateField
            End Get
            Set
                ' Nothing in this class sets this date when other properties change. Whoever
                ' changes the record must assign it explicitly.
                If (Me.dtLastUpdateDateField.Equals(value) <> true) Then
                    Me.dtLastUpdateDateField = value
                    Me.RaisePropertyChanged("dtLastUpdateDate")
                End If
            End Set
        End Property
        
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property iAuctionDeliveryGuarantee() As System.Nullable(Of Short)
            Get
                Return Me.iAuctionDeliveryGuaranteeField
            End Get
            Set
                ' Nullable(Of Short).Equals compares the numeric value. Stored 24 against assigned
                ' 24 is equal and ignored; stored 24 against assigned 48 stores 48 and notifies
                ' once.
                If (Me.iAuctionDeliveryGuaranteeField.Equals(value) <> true) Then
                    Me.iAuctionDeliveryGuaranteeField = value
                    Me.RaisePropertyChanged("iAuctionDeliveryGuarantee")
                End If
            End Set
        End Property
        
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property iConcurrencyID() As System.Nullable(Of Short)
            Get
                Return Me.iConcurrencyIDField
            End Get
            Set
                ' This value is updated like any other member. The class neither increments it nor
                ' checks it, so any comparison with an earlier copy is left to the caller.
                If (Me.iConcurrencyIDField.Equals(value) <> true) Then
                    Me.iConcurrencyIDField = value
                    Me.RaisePropertyChanged("iConcurrencyID")
                End If
            End Set
        End Property
        
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property iDRNStatus() As System.Nullable(Of Short)
            Get
                Return Me.iDRNStatusField
            End Get
            Set
                ' No enumeration backs this Short in this class, so any in-range value, including
                ' a negative one, is stored unchanged.
                If (Me.iDRNStatusField.Equals(value) <> true) Then
                    Me.iDRNStatusField = value
                    Me.RaisePropertyChanged("iDRNStatus")
                End If
            End Set
        End Property
        
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property iDataEntryGuarantee() As System.Nullable(Of Short)
            Get
                Return Me.iDataEntryGuaranteeField
            End Get
            Set
                If (Me.iDataEntryGuaranteeField.Equals(value) <> true) Then
                    Me.iDataEntryGuaranteeField = value
                    Me.RaisePropertyChanged("iDataEntryGuarantee")
                End If
            End Set
        End Property
        
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property iDeliveryNotificationGuarantee() As System.Nullable(Of Short)
            Get
                Return Me.iDeliveryNotificationGuaranteeField
            End Get
            Set
                If (Me.iDeliveryNotificationGuaranteeField.Equals(value) <> true) Then
                    Me.iDeliveryNotificationGuaranteeField = value
                    Me.RaisePropertyChanged("iDeliveryNotificationGuarantee")
                End If
            End Set
        End Property
        
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property iDispatchGuarantee() As System.Nullable(Of Short)
            Get
                Return Me.iDispatchGuaranteeField
            End Get
            Set
                If (Me.iDispatchGuaranteeField.Equals(value) <> true) Then
                    Me.iDispatchGuaranteeField = value
                    Me.RaisePropertyChanged("iDispatchGuarantee")
                End If
            End Set
        End Property
        
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property iInitialUpdateGuarantee() As System.Nullable(Of Short)
            Get
                Return Me.iInitialUpdateGuaranteeField
            End Get
            Set
                If (Me.iInitialUpdateGuaranteeField.Equals(value) <> true) Then
                    Me.iInitialUpdateGuaranteeField = value
                    Me.RaisePropertyChanged("iInitialUpdateGuarantee")
                End If
            End Set
        End Property
        
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property iLocksmithServiceGuarantee() As System.Nullable(Of Short)
            Get
                Return Me.iLocksmithServiceGuaranteeField
            End Get
            Set
                If (Me.iLocksmithServiceGuaranteeField.Equals(value) <> true) Then
                    Me.iLocksmithServiceGuaranteeField = value
                    Me.RaisePropertyChanged("iLocksmithServiceGuarantee")
                End If
            End Set
        End Property
        
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property iRecoveryNotificationGuarantee() As System.Nullable(Of Short)
            Get
                Return Me.iRecoveryNotificationGuaranteeField
            End Get
            Set
                If (Me.iRecoveryNotificationGuaranteeField.Equals(value) <> true) Then
                    Me.iRecoveryNotificationGuaranteeField = value
                    Me.RaisePropertyChanged("iRecoveryNotificationGuarantee")
                End If
            End Set
        End Property
        
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property iReportCompletionGuarantee() As System.Nullable(Of Short)
            Get
                Return Me.iReportCompletionGuaranteeField
            End Get
            Set
                If (Me.iReportCompletionGuaranteeField.Equals(value) <> true) Then
                    Me.iReportCompletionGuaranteeField = value
                    Me.RaisePropertyChanged("iReportCompletionGuarantee")
                End If
            End Set
        End Property
        
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property iStorageNotificationGuarantee() As System.Nullable(Of Short)
            Get
                Return Me.iStorageNotificationGuaranteeField
            End Get
            Set
                If (Me.iStorageNotificationGuaranteeField.Equals(value) <> true) Then
                    Me.iStorageNotificationGuaranteeField = value
                    Me.RaisePropertyChanged("iStorageNotificationGuarantee")
                End If
            End Set
        End Property
        
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property iUpdateGuarantee() As System.Nullable(Of Short)
            Get
                Return Me.iUpdateGuaranteeField
            End Get
            Set
                If (Me.iUpdateGuaranteeField.Equals(value) <> true) Then
                    Me.iUpdateGuaranteeField = value
                    Me.RaisePropertyChanged("iUpdateGuarantee")
                End If
            End Set
        End Property
        
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property lCompanyID() As Integer
            Get
                Return Me.lCompanyIDField
            End Get
            Set
                ' Integer.Equals compares plain values. On a new instance the field is already 0,
                ' so assigning 0 raises nothing, while assigning 42 stores it and notifies.
                If (Me.lCompanyIDField.Equals(value) <> true) Then
                    Me.lCompanyIDField = value
                    Me.RaisePropertyChanged("lCompanyID")
                End If
            End Set
        End Property
        
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property lCompanyPaymentType() As System.Nullable(Of Integer)
            Get
                Return Me.lCompanyPaymentTypeField
            End Get
            Set
                ' For a Nullable(Of Integer), Nothing and 0 are unequal, so assigning 0 to a new
                ' instance stores 0 and raises PropertyChanged. This differs from lCompanyID,
                ' where 0 is already the default.
                If (Me.lCompanyPaymentTypeField.Equals(value) <> true) Then
                    Me.lCompanyPaymentTypeField = value
                    Me.RaisePropertyChanged("lCompanyPaymentType")
                End If
            End Set
        End Property
        
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property lCompanyRestrictionTypeID() As System.Nullable(Of Integer)
            Get
                Return Me.lCompanyRestrictionTypeIDField
            End Get
            Set
                If (Me.lCompanyRestrictionTypeIDField.Equals(value) <> true) Then
                    Me.lCompanyRestrictionTypeIDField = value
                    Me.RaisePropertyChanged("lCompanyRestrictionTypeID")
                End If
            End Set
        End Property
        
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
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
        
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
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
        
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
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
        
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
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
        
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property lMaxDays() As System.Nullable(Of Integer)
            Get
                Return Me.lMaxDaysField
            End Get
            Set
                ' Zero and negative values are accepted as readily as positive ones; no bound is
                ' enforced.
                If (Me.lMaxDaysField.Equals(value) <> true) Then
                    Me.lMaxDaysField = value
                    Me.RaisePropertyChanged("lMaxDays")
                End If
            End Set
        End Property
        
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property lOCID() As System.Nullable(Of Integer)
            Get
                Return Me.lOCIDField
            End Get
            Set
                ' Nothing here means no value was supplied, which differs from 0, and it is
                ' serialized as a nil element rather than as a number.
                If (Me.lOCIDField.Equals(value) <> true) Then
                    Me.lOCIDField = value
                    Me.RaisePropertyChanged("lOCID")
                End If
            End Set
        End Property
        
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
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
        
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property lORID() As System.Nullable(Of Integer)
            Get
                Return Me.lORIDField
            End Get
            Set
                If (Me.lORIDField.Equals(value) <> true) Then
                    Me.lORIDField = value
                    Me.RaisePropertyChanged("lORID")
                End If
            End Set
        End Property
        
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property lPrimaryLocationID() As System.Nullable(Of Integer)
            Get
                Return Me.lPrimaryLocationIDField
            End Get
            Set
                ' Only an ID is held. The class keeps no reference to the related location, so
                ' resolving it is left to whoever reads this value.
                If (Me.lPrimaryLocationIDField.Equals(value) <> true) Then
                    Me.lPrimaryLocationIDField = value
                    Me.RaisePropertyChanged("lPrimaryLocationID")
                End If
            End Set
        End Property
        
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property lStateID() As System.Nullable(Of Integer)
            Get
                Return Me.lStateIDField
            End Get
            Set
                ' No check ties lStateID to lCountryID. Each is set independently, so a state ID
                ' can sit beside an unrelated country ID.
                If (Me.lStateIDField.Equals(value) <> true) Then
                    Me.lStateIDField = value
                    Me.RaisePropertyChanged("lStateID")
                End If
            End Set
        End Property
        
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property sFaxAreaCode() As String
            Get
                Return Me.sFaxAreaCodeField
            End Get
            Set
                ' Strings are compared with ReferenceEquals, not by content. A different String
                ' instance holding the same text counts as a change, so the field is replaced and
                ' PropertyChanged fires although the text is the same. For example, a stored "12"
                ' from deserialization and an assigned "12" typed into a text box raise the event.
                ' Nothing against Nothing is equal and skipped; Nothing against "" is a change.
                If (Object.ReferenceEquals(Me.sFaxAreaCodeField, value) <> true) Then
                    Me.sFaxAreaCodeField = value
                    Me.RaisePropertyChanged("sFaxAreaCode")
                End If
            End Set
        End Property
        
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property sFaxCountryCode() As String
            Get
                Return Me.sFaxCountryCodeField
            End Get
            Set
                ' An empty string and Nothing are different references, so switching between them
                ' notifies, even though a bound TextBox shows both as blank.
                If (Object.ReferenceEquals(Me.sFaxCountryCodeField, value) <> true) Then
                    Me.sFaxCountryCodeField = value
                    Me.RaisePropertyChanged("sFaxCountryCode")
                End If
            End Set
        End Property
        
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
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
        
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property sMainAreaCode() As String
            Get
                Return Me.sMainAreaCodeField
            End Get
            Set
                ' The phone details are split across three strings. Setting one raises a
                ' notification for that part only, so a display that joins them must listen for
                ' all three names.
                If (Object.ReferenceEquals(Me.sMainAreaCodeField, value) <> true) Then
                    Me.sMainAreaCodeField = value
                    Me.RaisePropertyChanged("sMainAreaCode")
                End If
            End Set
        End Property
        
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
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
        
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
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
        
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property szAddress1() As String
            Get
                Return Me.szAddress1Field
            End Get
            Set
                ' No trimming or length limit is applied. Whitespace-only or very long text is
                ' stored exactly as assigned and serialized as is.
                If (Object.ReferenceEquals(Me.szAddress1Field, value) <> true) Then
                    Me.szAddress1Field = value
                    Me.RaisePropertyChanged("szAddress1")
                End If
            End Set
        End Property
        
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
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
        
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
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
        
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property szCompanyName() As String
            Get
                Return Me.szCompanyNameField
            End Get
            Set
                ' A name is not required here. Nothing is a legal value, and because
                ' EmitDefaultValue is left at its default of True, it is written as a nil element
                ' instead of being omitted.
                If (Object.ReferenceEquals(Me.szCompanyNameField, value) <> true) Then
                    Me.szCompanyNameField = value
                    Me.RaisePropertyChanged("szCompanyName")
                End If
            End Set
        End Property
        
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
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
        
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property szInsertID() As String
            Get
                Return Me.szInsertIDField
            End Get
            Set
                ' The class does not fill this in, and nothing prevents changing it after the
                ' record exists.
                If (Object.ReferenceEquals(Me.szInsertIDField, value) <> true) Then
                    Me.szInsertIDField = value
                    Me.RaisePropertyChanged("szInsertID")
                End If
            End Set
        End Property
        
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property szInvoiceText() As String
            Get
                Return Me.szInvoiceTextField
            End Get
            Set
                ' This is free-form text of any length; line breaks and markup in it are kept
                ' unchanged.
                If (Object.ReferenceEquals(Me.szInvoiceTextField, value) <> true) Then
                    Me.szInvoiceTextField = value
                    Me.RaisePropertyChanged("szInvoiceText")
                End If
            End Set
        End Property
        
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property szLastUpdateID() As String
            Get
                Return Me.szLastUpdateIDField
            End Get
            Set
                If (Object.ReferenceEquals(Me.szLastUpdateIDField, value) <> true) Then
                    Me.szLastUpdateIDField = value
                    Me.RaisePropertyChanged("szLastUpdateID")
                End If
            End Set
        End Property
        
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property szLatitude() As String
            Get
                Return Me.szLatitudeField
            End Get
            Set
                ' szLatitude and szLongitude are set separately, so one can change without the
                ' other. A listener that needs both receives two separate PropertyChanged events.
                If (Object.ReferenceEquals(Me.szLatitudeField, value) <> true) Then
                    Me.szLatitudeField = value
                    Me.RaisePropertyChanged("szLatitude")
                End If
            End Set
        End Property
        
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property szLongitude() As String
            Get
                Return Me.szLongitudeField
            End Get
            Set
                If (Object.ReferenceEquals(Me.szLongitudeField, value) <> true) Then
                    Me.szLongitudeField = value
                    Me.RaisePropertyChanged("szLongitude")
                End If
            End Set
        End Property
        
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property szRISCAllianceID() As String
            Get
                Return Me.szRISCAllianceIDField
            End Get
            Set
                If (Object.ReferenceEquals(Me.szRISCAllianceIDField, value) <> true) Then
                    Me.szRISCAllianceIDField = value
                    Me.RaisePropertyChanged("szRISCAllianceID")
                End If
            End Set
        End Property
        
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property szURLName() As String
            Get
                Return Me.szURLNameField
            End Get
            Set
                ' The value is kept as plain text with no URI parsing, so a malformed address is
                ' stored without error.
                If (Object.ReferenceEquals(Me.szURLNameField, value) <> true) Then
                    Me.szURLNameField = value
                    Me.RaisePropertyChanged("szURLName")
                End If
            End Set
        End Property
        
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property szZipcode() As String
            Get
                Return Me.szZipcodeField
            End Get
            Set
                ' Because the value is text rather than a number, leading zeros survive: "02110"
                ' stays five characters, whereas an Integer would hold 2110.
                If (Object.ReferenceEquals(Me.szZipcodeField, value) <> true) Then
                    Me.szZipcodeField = value
                    Me.RaisePropertyChanged("szZipcode")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Every setter above calls this method. It is Protected, so a derived class can also
        ''' announce changes to its own properties. The name is a plain string, so no compile-time
        ''' check ties it to a real property.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' VB's RaiseEvent does nothing when no handler is attached, so no null check is
            ' needed. The sender is this instance, and each call allocates a new
            ' PropertyChangedEventArgs.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
