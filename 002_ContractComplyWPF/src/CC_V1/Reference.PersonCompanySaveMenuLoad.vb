' Defines four message shapes that a remote service exchanges through the DataContractSerializer:
' a person row, a person phone-number row, the result of a company save, and a main-menu load
' request that carries one token string. Each class keeps its data in private fields and exposes
' it through properties marked as data members. The data-contract serializer reads and writes
' those properties, while binary serialization, enabled by the Serializable attribute, works
' directly on the fields. Every property setter stores a value and raises PropertyChanged only
' when its comparison finds a difference, so WPF bindings refresh once per real change. Each class
' also has an ExtensionData slot that keeps elements a sender included but the class does not
' declare, so those elements survive a read-then-write round trip; the classes share no state and
' need no call order.
Option Strict On
Option Explicit On

Namespace CC_V1
    
    ''' <summary>
    ''' The Name and Namespace strings, not the VB class name, are what the serializer matches
    ''' against the element names in a message, so both must stay identical to the service's
    ''' contract. Renaming the VB class is harmless, but editing either string stops incoming data
    ''' from binding to this type. DebuggerStepThrough makes the debugger step over these accessors
    ''' instead of into them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="tblPerson_ALL", [Namespace]:="http://schemas.datacontract.org/2004/07/MIROREL"),  _
     System.SerializableAttribute()>  _
    Public Class tblPerson_ALL
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The serializer fills this with any members of an incoming tblPerson_ALL that this class
        ''' does not declare, and writes them out again on the next serialization. NonSerialized
        ''' leaves it out of binary serialization, so only the data-contract path carries unknown
        ''' members.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets binary deserialization accept a stream that lacks this field instead
        ''' of throwing, and the field then keeps its default. Nullable(Of Byte) holds Nothing or a
        ''' value from 0 to 255, and a wire value outside that range cannot be read into it.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private bytCompanyPersonField As System.Nullable(Of Byte)
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private dtInsertDateField As System.Nullable(Of Date)
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private dtLastSyncDateField As System.Nullable(Of Date)
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private dtLastUpdateDateField As System.Nullable(Of Date)
        
        ''' <summary>
        ''' A Short, so values run from -32768 to 32767; Nothing means the message carried no value
        ''' for it.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private iConcurrencyIDField As System.Nullable(Of Short)
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private lCompanyIDField As System.Nullable(Of Integer)
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private lCompanyLocationIDField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' Unlike most numeric fields in this class, lOCID is a plain Integer. When the element is
        ''' absent it stays 0, so callers cannot tell a missing value from a real 0.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private lOCIDField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private lOLIDField As System.Nullable(Of Integer)
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private lORIDField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' lPersonID is also a plain Integer that defaults to 0, so this property alone cannot show
        ''' whether an id was ever supplied.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private lPersonIDField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private lPersonTypeIDField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' String fields default to Nothing and stay Nothing when the element is missing, which
        ''' differs from an empty string for callers that test with Is Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private szEmailAddressField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private szEmailAddress2Field As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private szEmailAddress3Field As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private szFirstNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private szFullNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private szIMAddressField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private szInsertIDField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private szJobTitleField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private szLastNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private szLastUpdateIDField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private szMiddleNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private szNoteField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private szURLAddressField As String
        
        ''' <summary>
        ''' Assigns without comparing and without raising PropertyChanged, so replacing the
        ''' extension data never notifies bindings.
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
        ''' No IsRequired or Order is given, so the element may be absent on input and the
        ''' serializer emits members in alphabetical order of their names. The property name is the
        ''' element name, so renaming a property changes the wire format.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property bytCompanyPerson() As System.Nullable(Of Byte)
            Get
                Return Me.bytCompanyPersonField
            End Get
            Set
                ' Nullable.Equals treats two Nothing values as equal and otherwise compares the
                ' stored values. With 3 stored, setting 3 raises nothing, while setting 4 or
                ' Nothing stores the new value and raises one event.
                If (Me.bytCompanyPersonField.Equals(value) <> True) Then
                    Me.bytCompanyPersonField = value
                    Me.RaisePropertyChanged("bytCompanyPerson")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property dtInsertDate() As System.Nullable(Of Date)
            Get
                Return Me.dtInsertDateField
            End Get
            Set
                ' Date equality compares only the tick count and ignores Kind. Assigning a value
                ' with the same ticks but a different Kind therefore neither stores the new Kind
                ' nor raises the event.
                If (Me.dtInsertDateField.Equals(value) <> True) Then
                    Me.dtInsertDateField = value
                    Me.RaisePropertyChanged("dtInsertDate")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property dtLastSyncDate() As System.Nullable(Of Date)
            Get
                Return Me.dtLastSyncDateField
            End Get
            Set
                If (Me.dtLastSyncDateField.Equals(value) <> True) Then
                    Me.dtLastSyncDateField = value
                    Me.RaisePropertyChanged("dtLastSyncDate")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property dtLastUpdateDate() As System.Nullable(Of Date)
            Get
                Return Me.dtLastUpdateDateField
            End Get
            Set
                ' With both old and new values Nothing the setter is a no-op; a value replacing
                ' Nothing, or Nothing replacing a value, always counts as a change.
                If (Me.dtLastUpdateDateField.Equals(value) <> True) Then
                    Me.dtLastUpdateDateField = value
                    Me.RaisePropertyChanged("dtLastUpdateDate")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property iConcurrencyID() As System.Nullable(Of Short)
            Get
                Return Me.iConcurrencyIDField
            End Get
            Set
                ' The comparison is by value, so reassigning an unchanged number to force a
                ' refresh raises no event. Only a subclass can force one, through the protected
                ' RaisePropertyChanged.
                If (Me.iConcurrencyIDField.Equals(value) <> True) Then
                    Me.iConcurrencyIDField = value
                    Me.RaisePropertyChanged("iConcurrencyID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property lCompanyID() As System.Nullable(Of Integer)
            Get
                Return Me.lCompanyIDField
            End Get
            Set
                ' Nothing and 0 are different here: replacing Nothing with 0 stores it and
                ' notifies, because HasValue differs between the two.
                If (Me.lCompanyIDField.Equals(value) <> True) Then
                    Me.lCompanyIDField = value
                    Me.RaisePropertyChanged("lCompanyID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property lCompanyLocationID() As System.Nullable(Of Integer)
            Get
                Return Me.lCompanyLocationIDField
            End Get
            Set
                If (Me.lCompanyLocationIDField.Equals(value) <> True) Then
                    Me.lCompanyLocationIDField = value
                    Me.RaisePropertyChanged("lCompanyLocationID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property lOCID() As Integer
            Get
                Return Me.lOCIDField
            End Get
            Set
                ' Because lOCIDField is not nullable, setting 0 on a new instance matches the
                ' default 0 and raises no event.
                If (Me.lOCIDField.Equals(value) <> True) Then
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
                If (Me.lOLIDField.Equals(value) <> True) Then
                    Me.lOLIDField = value
                    Me.RaisePropertyChanged("lOLID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property lORID() As System.Nullable(Of Integer)
            Get
                Return Me.lORIDField
            End Get
            Set
                If (Me.lORIDField.Equals(value) <> True) Then
                    Me.lORIDField = value
                    Me.RaisePropertyChanged("lORID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property lPersonID() As Integer
            Get
                Return Me.lPersonIDField
            End Get
            Set
                ' Setting lPersonID to the number it already holds leaves the field and listeners
                ' untouched.
                If (Me.lPersonIDField.Equals(value) <> True) Then
                    Me.lPersonIDField = value
                    Me.RaisePropertyChanged("lPersonID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property lPersonTypeID() As System.Nullable(Of Integer)
            Get
                Return Me.lPersonTypeIDField
            End Get
            Set
                If (Me.lPersonTypeIDField.Equals(value) <> True) Then
                    Me.lPersonTypeIDField = value
                    Me.RaisePropertyChanged("lPersonTypeID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property szEmailAddress() As String
            Get
                Return Me.szEmailAddressField
            End Get
            Set
                ' Strings are compared by reference, not by content. If the field holds "x" and a
                ' different String instance also containing "x" is assigned, the new instance is
                ' stored and PropertyChanged fires even though the text did not change. Assigning
                ' the same instance, or Nothing over Nothing, does nothing.
                If (Object.ReferenceEquals(Me.szEmailAddressField, value) <> True) Then
                    Me.szEmailAddressField = value
                    Me.RaisePropertyChanged("szEmailAddress")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property szEmailAddress2() As String
            Get
                Return Me.szEmailAddress2Field
            End Get
            Set
                If (Object.ReferenceEquals(Me.szEmailAddress2Field, value) <> True) Then
                    Me.szEmailAddress2Field = value
                    Me.RaisePropertyChanged("szEmailAddress2")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property szEmailAddress3() As String
            Get
                Return Me.szEmailAddress3Field
            End Get
            Set
                If (Object.ReferenceEquals(Me.szEmailAddress3Field, value) <> True) Then
                    Me.szEmailAddress3Field = value
                    Me.RaisePropertyChanged("szEmailAddress3")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property szFirstName() As String
            Get
                Return Me.szFirstNameField
            End Get
            Set
                ' The event name string must match the property name exactly, because bindings
                ' look the property up by that string. A mismatch leaves the UI stale without
                ' raising any error.
                If (Object.ReferenceEquals(Me.szFirstNameField, value) <> True) Then
                    Me.szFirstNameField = value
                    Me.RaisePropertyChanged("szFirstName")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property szFullName() As String
            Get
                Return Me.szFullNameField
            End Get
            Set
                ' szFullName is stored independently of the first, middle and last name
                ' properties. Nothing in this class rebuilds it when those change, so each has to
                ' be set on its own.
                If (Object.ReferenceEquals(Me.szFullNameField, value) <> True) Then
                    Me.szFullNameField = value
                    Me.RaisePropertyChanged("szFullName")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property szIMAddress() As String
            Get
                Return Me.szIMAddressField
            End Get
            Set
                If (Object.ReferenceEquals(Me.szIMAddressField, value) <> True) Then
                    Me.szIMAddressField = value
                    Me.RaisePropertyChanged("szIMAddress")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property szInsertID() As String
            Get
                Return Me.szInsertIDField
            End Get
            Set
                If (Object.ReferenceEquals(Me.szInsertIDField, value) <> True) Then
                    ' Replacing Nothing with an empty string counts as a change and notifies,
                    ' since the two are different references.
                    Me.szInsertIDField = value
                    Me.RaisePropertyChanged("szInsertID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property szJobTitle() As String
            Get
                Return Me.szJobTitleField
            End Get
            Set
                If (Object.ReferenceEquals(Me.szJobTitleField, value) <> True) Then
                    Me.szJobTitleField = value
                    Me.RaisePropertyChanged("szJobTitle")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property szLastName() As String
            Get
                Return Me.szLastNameField
            End Get
            Set
                If (Object.ReferenceEquals(Me.szLastNameField, value) <> True) Then
                    Me.szLastNameField = value
                    Me.RaisePropertyChanged("szLastName")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property szLastUpdateID() As String
            Get
                Return Me.szLastUpdateIDField
            End Get
            Set
                ' Same reference check as the other strings: any new instance with equal text
                ' still stores and notifies, so handlers may see events with no visible change.
                If (Object.ReferenceEquals(Me.szLastUpdateIDField, value) <> True) Then
                    Me.szLastUpdateIDField = value
                    Me.RaisePropertyChanged("szLastUpdateID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property szMiddleName() As String
            Get
                Return Me.szMiddleNameField
            End Get
            Set
                If (Object.ReferenceEquals(Me.szMiddleNameField, value) <> True) Then
                    Me.szMiddleNameField = value
                    Me.RaisePropertyChanged("szMiddleName")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property szNote() As String
            Get
                Return Me.szNoteField
            End Get
            Set
                If (Object.ReferenceEquals(Me.szNoteField, value) <> True) Then
                    Me.szNoteField = value
                    Me.RaisePropertyChanged("szNote")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property szURLAddress() As String
            Get
                Return Me.szURLAddressField
            End Get
            Set
                ' This is the last data member of the class, and its value is emitted last because
                ' szURLAddress sorts last alphabetically.
                If (Object.ReferenceEquals(Me.szURLAddressField, value) <> True) Then
                    Me.szURLAddressField = value
                    Me.RaisePropertyChanged("szURLAddress")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Declared as a VB event, so RaiseEvent does nothing when no handler is attached and no
        ''' null check is needed.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected, so derived classes can raise notifications for their own properties. The name
        ''' passed becomes PropertyName in the event args, which WPF uses to pick the binding to
        ''' refresh, and handlers run synchronously before the setter returns.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Same contract pattern as tblPerson_ALL, for a single phone-number row. It carries lPersonID,
    ''' the member name tblPerson_ALL also uses, and lPersonPhoneNumberID for the row itself, and
    ''' follows the same rules for name matching, defaults and notification.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="tblPersonPhoneNumber_ALL", [Namespace]:="http://schemas.datacontract.org/2004/07/MIROREL"),  _
     System.SerializableAttribute()>  _
    Public Class tblPersonPhoneNumber_ALL
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds members of an incoming phone-number message that this class does not declare, so
        ''' they are sent back unchanged if the object is serialized again.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private dtInsertDateField As System.Nullable(Of Date)
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private dtLastSyncDateField As System.Nullable(Of Date)
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private dtLastUpdateDateField As System.Nullable(Of Date)
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private iConcurrencyIDField As System.Nullable(Of Short)
        
        ''' <summary>
        ''' A plain Integer like lPersonID and lPersonPhoneNumberID below, so each of the three
        ''' reads as 0 when its element is absent.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private lOCIDField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private lOLIDField As System.Nullable(Of Integer)
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private lORIDField As System.Nullable(Of Integer)
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private lPersonIDField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private lPersonPhoneNumberIDField As Integer
        
        ''' <summary>
        ''' Nullable, so a row with no type stays Nothing rather than 0, unlike the three plain
        ''' Integer ids.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private lPhoneNumberTypeIDField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' Area code, country code and number are strings, so leading zeros and any formatting in
        ''' the message are kept as text and never parsed.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private sAreaCodeField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private sCountryCodeField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private sPhoneNumberField As String
        
        ''' <summary>
        ''' szExtension is a data member of the phone row and is unrelated to the ExtensionData
        ''' property, which holds undeclared members.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private szExtensionField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private szInsertIDField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private szLastUpdateIDField As String
        
        ''' <summary>
        ''' Plain assignment with no change check or event, matching the other classes'
        ''' ExtensionData.
        ''' </summary>
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property dtInsertDate() As System.Nullable(Of Date)
            Get
                Return Me.dtInsertDateField
            End Get
            Set
                ' With both values Nothing, or both holding the same ticks, nothing is stored or
                ' raised; any other pairing replaces the value and notifies once.
                If (Me.dtInsertDateField.Equals(value) <> True) Then
                    Me.dtInsertDateField = value
                    Me.RaisePropertyChanged("dtInsertDate")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property dtLastSyncDate() As System.Nullable(Of Date)
            Get
                Return Me.dtLastSyncDateField
            End Get
            Set
                If (Me.dtLastSyncDateField.Equals(value) <> True) Then
                    Me.dtLastSyncDateField = value
                    Me.RaisePropertyChanged("dtLastSyncDate")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property dtLastUpdateDate() As System.Nullable(Of Date)
            Get
                Return Me.dtLastUpdateDateField
            End Get
            Set
                If (Me.dtLastUpdateDateField.Equals(value) <> True) Then
                    Me.dtLastUpdateDateField = value
                    Me.RaisePropertyChanged("dtLastUpdateDate")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property iConcurrencyID() As System.Nullable(Of Short)
            Get
                Return Me.iConcurrencyIDField
            End Get
            Set
                ' Compares by value, so a Short 7 replacing a stored 7 is ignored, while 8 or
                ' Nothing stores the new value and notifies.
                If (Me.iConcurrencyIDField.Equals(value) <> True) Then
                    Me.iConcurrencyIDField = value
                    Me.RaisePropertyChanged("iConcurrencyID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property lOCID() As Integer
            Get
                Return Me.lOCIDField
            End Get
            Set
                If (Me.lOCIDField.Equals(value) <> True) Then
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
                If (Me.lOLIDField.Equals(value) <> True) Then
                    Me.lOLIDField = value
                    Me.RaisePropertyChanged("lOLID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property lORID() As System.Nullable(Of Integer)
            Get
                Return Me.lORIDField
            End Get
            Set
                If (Me.lORIDField.Equals(value) <> True) Then
                    Me.lORIDField = value
                    Me.RaisePropertyChanged("lORID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property lPersonID() As Integer
            Get
                Return Me.lPersonIDField
            End Get
            Set
                If (Me.lPersonIDField.Equals(value) <> True) Then
                    Me.lPersonIDField = value
                    Me.RaisePropertyChanged("lPersonID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property lPersonPhoneNumberID() As Integer
            Get
                Return Me.lPersonPhoneNumberIDField
            End Get
            Set
                ' Setting the same id number again leaves the field and listeners untouched; only
                ' a different number stores it and notifies.
                If (Me.lPersonPhoneNumberIDField.Equals(value) <> True) Then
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
                If (Me.lPhoneNumberTypeIDField.Equals(value) <> True) Then
                    Me.lPhoneNumberTypeIDField = value
                    Me.RaisePropertyChanged("lPhoneNumberTypeID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property sAreaCode() As String
            Get
                Return Me.sAreaCodeField
            End Get
            Set
                ' Reference comparison again: a fresh string with the same digits, such as one
                ' read from a text box, still fires PropertyChanged.
                If (Object.ReferenceEquals(Me.sAreaCodeField, value) <> True) Then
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
                If (Object.ReferenceEquals(Me.sCountryCodeField, value) <> True) Then
                    Me.sCountryCodeField = value
                    Me.RaisePropertyChanged("sCountryCode")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property sPhoneNumber() As String
            Get
                Return Me.sPhoneNumberField
            End Get
            Set
                ' Nothing and an empty string are treated as different values, so switching
                ' between them notifies bindings.
                If (Object.ReferenceEquals(Me.sPhoneNumberField, value) <> True) Then
                    Me.sPhoneNumberField = value
                    Me.RaisePropertyChanged("sPhoneNumber")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property szExtension() As String
            Get
                Return Me.szExtensionField
            End Get
            Set
                If (Object.ReferenceEquals(Me.szExtensionField, value) <> True) Then
                    Me.szExtensionField = value
                    Me.RaisePropertyChanged("szExtension")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property szInsertID() As String
            Get
                Return Me.szInsertIDField
            End Get
            Set
                If (Object.ReferenceEquals(Me.szInsertIDField, value) <> True) Then
                    Me.szInsertIDField = value
                    Me.RaisePropertyChanged("szInsertID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property szLastUpdateID() As String
            Get
                Return Me.szLastUpdateIDField
            End Get
            Set
                ' szLastUpdateID follows the same reference rule, so setting it to Nothing from
                ' Nothing is the only no-op besides reassigning the same instance.
                If (Object.ReferenceEquals(Me.szLastUpdateIDField, value) <> True) Then
                    Me.szLastUpdateIDField = value
                    Me.RaisePropertyChanged("szLastUpdateID")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The event has no handlers until a binding or other code attaches one, and raising it
        ''' before that has no effect.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Same helper as in the other classes. The name passed is not checked against real
        ''' properties, so a misspelled name raises an event that no binding acts on.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Carries the result of a company save: ids for the company, person and phone row, plus a
    ''' status code and message. Every numeric member is a plain Integer, so any id the message
    ''' omits reads as 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Result_Company_Save", [Namespace]:="http://schemas.datacontract.org/2004/07/MIROREL"),  _
     System.SerializableAttribute()>  _
    Public Class Result_Company_Save
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' An id left at 0 is indistinguishable from an id the message explicitly set to 0.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CompanyIDField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PersonIDField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PersonPhoneNumberIDField As Integer
        
        ''' <summary>
        ''' Plain Integer, so an omitted status reads as 0. No codes are defined in this class; it
        ''' only carries the number.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private StatusCodeField As Integer
        
        ''' <summary>
        ''' Stays Nothing when the message has no StatusMessage element, so callers need a Nothing
        ''' check before using its text.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private StatusMessageField As String
        
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same value-compare setter as the other integer members: CompanyID 12 assigned twice
        ''' raises one event.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CompanyID() As Integer
            Get
                Return Me.CompanyIDField
            End Get
            Set
                If (Me.CompanyIDField.Equals(value) <> True) Then
                    Me.CompanyIDField = value
                    Me.RaisePropertyChanged("CompanyID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PersonID() As Integer
            Get
                Return Me.PersonIDField
            End Get
            Set
                If (Me.PersonIDField.Equals(value) <> True) Then
                    Me.PersonIDField = value
                    Me.RaisePropertyChanged("PersonID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PersonPhoneNumberID() As Integer
            Get
                Return Me.PersonPhoneNumberIDField
            End Get
            Set
                ' Assigning 0 to a new instance raises nothing, because the field already defaults
                ' to 0.
                If (Me.PersonPhoneNumberIDField.Equals(value) <> True) Then
                    Me.PersonPhoneNumberIDField = value
                    Me.RaisePropertyChanged("PersonPhoneNumberID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property StatusCode() As Integer
            Get
                Return Me.StatusCodeField
            End Get
            Set
                If (Me.StatusCodeField.Equals(value) <> True) Then
                    Me.StatusCodeField = value
                    Me.RaisePropertyChanged("StatusCode")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property StatusMessage() As String
            Get
                Return Me.StatusMessageField
            End Get
            Set
                ' Reference comparison, so a status text equal to the current one but held in a
                ' new string instance still notifies.
                If (Object.ReferenceEquals(Me.StatusMessageField, value) <> True) Then
                    Me.StatusMessageField = value
                    Me.RaisePropertyChanged("StatusMessage")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Raises synchronously on the calling thread. If the serializer fills the object off the
        ''' UI thread, handlers run on that thread.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Request whose only declared member is AuthenticationToken. Anything else a sender includes
    ''' lands in ExtensionData instead of being lost.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Request_MainMenu_Load", [Namespace]:="http://schemas.datacontract.org/2004/07/MIROREL"),  _
     System.SerializableAttribute()>  _
    Public Class Request_MainMenu_Load
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' The token is held as an ordinary string field and is written into the message like any
        ''' other member.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AuthenticationTokenField As String
        
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AuthenticationToken() As String
            Get
                Return Me.AuthenticationTokenField
            End Get
            Set
                ' Reference comparison: assigning a new string with the same token text stores it
                ' and raises PropertyChanged.
                If (Object.ReferenceEquals(Me.AuthenticationTokenField, value) <> True) Then
                    Me.AuthenticationTokenField = value
                    Me.RaisePropertyChanged("AuthenticationToken")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' The event carries only the property name. Handlers that need the new value read it back
        ''' from AuthenticationToken.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
