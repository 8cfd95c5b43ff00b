Option Strict On
Option Explicit On

Namespace CC_V1
    
    ''' <summary>
    ''' Sign-in request (the service's plain Request_Authenticate); only the members the client sends. Its other members (TokenVerification, PlatformID, IP) stay unset.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Request_Authenticate", [Namespace]:="http://schemas.datacontract.org/2004/07/MIROREL"),  _
     System.SerializableAttribute()>  _
    Public Class Request_Authenticate
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Kept out of [Serializable] runtime serialization by NonSerialized; the data contract
        ''' serializer reaches this field only through the ExtensionData property, and uses it to
        ''' carry wire members that match no DataMember here.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets runtime deserialization of older payloads succeed when this field is
        ''' absent, leaving it Nothing; the same holds for every OptionalField member below.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DeviceNameField As String
        
        ''' <summary>
        ''' Holds an enum, so an absent value deserializes as the enum's zero member rather than
        ''' Nothing; code that reads ModuleID cannot tell "not sent" from that member.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ModuleIDField As Enums_SoltaZoModules
        
        ''' <summary>
        ''' Plain string, sent as-is inside the message body; any protection of it depends on the
        ''' binding security configured for the endpoint, not on this class.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PasswordField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SoftwarePackageAndVersionField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private UserNameField As String
        
        ''' <summary>
        ''' The data contract serializer fills this on deserialization with any incoming elements
        ''' that have no matching DataMember, and writes them back out when the same instance is
        ''' serialized again. An instance built with New has it set to Nothing, so only the declared
        ''' members go on the wire.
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
        ''' DataMember without a Name uses the property name as the wire element name, so renaming
        ''' this property changes what the service receives; the renamed value would be ignored by
        ''' the service and an incoming value would land in ExtensionData instead.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property DeviceName() As String
            Get
                Return Me.DeviceNameField
            End Get
            Set
                ' Strings are compared by reference, not by content. Assigning a different String
                ' instance with equal text still raises PropertyChanged, while assigning the very
                ' same instance does nothing; Nothing to Nothing also raises nothing.
                If (Object.ReferenceEquals(Me.DeviceNameField, value) <> true) Then
                    Me.DeviceNameField = value
                    Me.RaisePropertyChanged("DeviceName")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The properties appear in alphabetical order, which is the order the data contract
        ''' serializer uses by default when no Order is given, so the declaration order here does
        ''' not change the wire order.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ModuleID() As Enums_SoltaZoModules
            Get
                Return Me.ModuleIDField
            End Get
            Set
                ' Value-type members compare with Equals, so re-assigning the same enum value is
                ' silent and only a real change raises PropertyChanged, for example ModuleID going
                ' from one member to another.
                If (Me.ModuleIDField.Equals(value) <> true) Then
                    Me.ModuleIDField = value
                    Me.RaisePropertyChanged("ModuleID")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Raising PropertyChanged for Password lets bound UI see it like any other member; no
        ''' listener gets the value itself, only the name "Password" and the sender.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Password() As String
            Get
                Return Me.PasswordField
            End Get
            Set
                ' Same reference test as DeviceName, so clearing the password by assigning Nothing
                ' raises the event only if a value was held before.
                If (Object.ReferenceEquals(Me.PasswordField, value) <> true) Then
                    Me.PasswordField = value
                    Me.RaisePropertyChanged("Password")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Carried to the service as a single free-form string; the class neither parses nor checks
        ''' it.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property SoftwarePackageAndVersion() As String
            Get
                Return Me.SoftwarePackageAndVersionField
            End Get
            Set
                If (Object.ReferenceEquals(Me.SoftwarePackageAndVersionField, value) <> true) Then
                    Me.SoftwarePackageAndVersionField = value
                    Me.RaisePropertyChanged("SoftwarePackageAndVersion")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' UserName, Password, DeviceName, ModuleID and SoftwarePackageAndVersion are the only
        ''' members this request can send; anything else the service expects must reach it by other
        ''' means or stay at its service-side default.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property UserName() As String
            Get
                Return Me.UserNameField
            End Get
            Set
                ' As with the other string setters, the check is reference equality, so data
                ' binding that writes back a fresh copy of the same text will re-raise
                ' PropertyChanged.
                If (Object.ReferenceEquals(Me.UserNameField, value) <> true) Then
                    Me.UserNameField = value
                    Me.RaisePropertyChanged("UserName")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Handlers receive the instance as sender and the property name as it appears in the
        ''' setter's string literal; renaming a property without updating that literal makes
        ''' bindings miss the change.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Called only after a field has actually been replaced; the setters skip it when the new
        ''' value matches the old, which keeps bindings from looping on write-back.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' VB's RaiseEvent does nothing when no handler is attached, so this is harmless on
            ' instances that are never bound, such as ones just deserialized.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Sign-in reply (the service's plain Result_Authenticate); only the members the client reads. The rest arrive in ExtensionData.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Result_Authenticate", [Namespace]:="http://schemas.datacontract.org/2004/07/MIROREL"),  _
     System.SerializableAttribute()>  _
    Public Class Result_Authenticate
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Not runtime-serialized; holds reply members the service sends beyond the seven declared
        ''' below, so they survive if this reply object is serialized again.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' A Boolean that defaults to False when the service omits it, so a missing value reads the
        ''' same as an explicit denial.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AccessModuleField As Boolean
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AuthenticationTokenField As String
        
        ''' <summary>
        ''' Whole list is replaced only through the setter; adding or removing items inside the
        ''' collection raises the collection's own CollectionChanged, not this object's
        ''' PropertyChanged.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private Col_StatesField As Global.System.Collections.ObjectModel.ObservableCollection(Of tblValidState_ListBox)
        
        ''' <summary>
        ''' Integer members default to 0 when absent from the reply, so 0 here cannot be told apart
        ''' from "not sent".
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CompanyIDField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CompanyTypeIDField As Integer
        
        ''' <summary>
        ''' Like CompanyID, StatusCode falls back to 0 if the element is missing from the reply; any
        ''' check of this code must allow for that.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private StatusCodeField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private StatusMessageField As String
        
        ''' <summary>
        ''' Members of the reply that this class does not declare end up here after deserialization
        ''' and are reachable only through this object, not through typed properties.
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
        ''' Equals on the Boolean makes the setter silent when the value is unchanged, so setting
        ''' False on a fresh instance raises no event.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AccessModule() As Boolean
            Get
                Return Me.AccessModuleField
            End Get
            Set
                If (Me.AccessModuleField.Equals(value) <> true) Then
                    Me.AccessModuleField = value
                    Me.RaisePropertyChanged("AccessModule")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Nothing when the reply carries no token; the setter and getter do no trimming or
        ''' validation of the string.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AuthenticationToken() As String
            Get
                Return Me.AuthenticationTokenField
            End Get
            Set
                ' Reference comparison again: a token with the same text but a new String instance
                ' still raises PropertyChanged.
                If (Object.ReferenceEquals(Me.AuthenticationTokenField, value) <> true) Then
                    Me.AuthenticationTokenField = value
                    Me.RaisePropertyChanged("AuthenticationToken")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Typed as ObservableCollection, so the list can be bound directly and item changes made
        ''' by the client are seen by item controls; Nothing when the service sends no list.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Col_States() As Global.System.Collections.ObjectModel.ObservableCollection(Of tblValidState_ListBox)
            Get
                Return Me.Col_StatesField
            End Get
            Set
                ' Assigning the same collection instance raises nothing even if its contents were
                ' changed in place; only a different instance raises
                ' PropertyChanged("Col_States").
                If (Object.ReferenceEquals(Me.Col_StatesField, value) <> true) Then
                    Me.Col_StatesField = value
                    Me.RaisePropertyChanged("Col_States")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CompanyID() As Integer
            Get
                Return Me.CompanyIDField
            End Get
            Set
                If (Me.CompanyIDField.Equals(value) <> true) Then
                    Me.CompanyIDField = value
                    Me.RaisePropertyChanged("CompanyID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CompanyTypeID() As Integer
            Get
                Return Me.CompanyTypeIDField
            End Get
            Set
                If (Me.CompanyTypeIDField.Equals(value) <> true) Then
                    Me.CompanyTypeIDField = value
                    Me.RaisePropertyChanged("CompanyTypeID")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Integer comparison by Equals: setting StatusCode from 0 to 0 is silent, from 0 to 1
        ''' raises PropertyChanged("StatusCode").
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property StatusCode() As Integer
            Get
                Return Me.StatusCodeField
            End Get
            Set
                If (Me.StatusCodeField.Equals(value) <> true) Then
                    Me.StatusCodeField = value
                    Me.RaisePropertyChanged("StatusCode")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Text passed through unchanged from the reply; Nothing when the service sends none.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property StatusMessage() As String
            Get
                Return Me.StatusMessageField
            End Get
            Set
                If (Object.ReferenceEquals(Me.StatusMessageField, value) <> true) Then
                    Me.StatusMessageField = value
                    Me.RaisePropertyChanged("StatusMessage")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Raised only by the setters above; deserialization assigns the private fields directly,
        ''' so a freshly received reply raises no PropertyChanged events.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected, so a derived class can raise change notice for values it adds, using the same
        ''' sender and event.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Validation model the service publishes through SharedClasses (ValidationID, ValidationDescription, ValidationCode); the client reads none of its members, so they travel in ExtensionData.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Model_Validation", [Namespace]:="http://schemas.datacontract.org/2004/07/MIROREL"),  _
     System.SerializableAttribute()>  _
    Public Class Model_Validation
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The only state this class holds; every member of the validation model the service sends
        ''' or expects travels inside this object.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' An instance built with New has no extension data, so passing it to SharedClasses sends
        ''' an element with no members; only an instance that came from a deserialized message
        ''' carries content.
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
        ''' No property in this class raises this event, so handlers attached here are not called by
        ''' anything in the class itself.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Row of the service's viewCCVendorManagement; only the columns the vendor page shows and filters on.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ViewCCVendorManagement", [Namespace]:="http://schemas.datacontract.org/2004/07/MIROREL"),  _
     System.SerializableAttribute()>  _
    Public Class ViewCCVendorManagement
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds any vendor-view columns the service returns beyond the seven declared here, such
        ''' that they are kept but not exposed as properties.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AgentCityField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AgentCompanyIDField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AgentCompanyNameField As String
        
        ''' <summary>
        ''' Nullable so that a missing state from the service deserializes as Nothing rather than 0;
        ''' code filtering on state must handle Nothing before comparing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AgentStateIDField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' Kept as a string rather than a number, so sorting or comparing it in the client is done
        ''' on text, for example "10" ordering before "9".
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private LotsInspectedField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private RCMActiveField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private RCOActiveField As String
        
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
        ''' Each property below is bindable in a list or grid; the setter raises PropertyChanged
        ''' only when the stored value actually changes.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AgentCity() As String
            Get
                Return Me.AgentCityField
            End Get
            Set
                If (Object.ReferenceEquals(Me.AgentCityField, value) <> true) Then
                    Me.AgentCityField = value
                    Me.RaisePropertyChanged("AgentCity")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AgentCompanyID() As Integer
            Get
                Return Me.AgentCompanyIDField
            End Get
            Set
                If (Me.AgentCompanyIDField.Equals(value) <> true) Then
                    Me.AgentCompanyIDField = value
                    Me.RaisePropertyChanged("AgentCompanyID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AgentCompanyName() As String
            Get
                Return Me.AgentCompanyNameField
            End Get
            Set
                If (Object.ReferenceEquals(Me.AgentCompanyNameField, value) <> true) Then
                    Me.AgentCompanyNameField = value
                    Me.RaisePropertyChanged("AgentCompanyName")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' For a Nullable(Of Integer), Equals treats two Nothing values as equal, so Nothing to
        ''' Nothing is silent while Nothing to 5 or 5 to Nothing raises
        ''' PropertyChanged("AgentStateID").
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AgentStateID() As System.Nullable(Of Integer)
            Get
                Return Me.AgentStateIDField
            End Get
            Set
                ' Nullable Equals compares HasValue first and then the value, so 5 to 5 is silent
                ' and 5 to 6 raises the event.
                If (Me.AgentStateIDField.Equals(value) <> true) Then
                    Me.AgentStateIDField = value
                    Me.RaisePropertyChanged("AgentStateID")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Reference-compared like the other strings; the setter does no parsing of the text.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property LotsInspected() As String
            Get
                Return Me.LotsInspectedField
            End Get
            Set
                If (Object.ReferenceEquals(Me.LotsInspectedField, value) <> true) Then
                    Me.LotsInspectedField = value
                    Me.RaisePropertyChanged("LotsInspected")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' RCMActive and RCOActive are strings, not Booleans, so any test of them in the client
        ''' compares text and must match whatever exact values the service sends.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property RCMActive() As String
            Get
                Return Me.RCMActiveField
            End Get
            Set
                If (Object.ReferenceEquals(Me.RCMActiveField, value) <> true) Then
                    Me.RCMActiveField = value
                    Me.RaisePropertyChanged("RCMActive")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Same handling as RCMActive; a Nothing value means the service sent no element or sent
        ''' nil.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property RCOActive() As String
            Get
                Return Me.RCOActiveField
            End Get
            Set
                If (Object.ReferenceEquals(Me.RCOActiveField, value) <> true) Then
                    Me.RCOActiveField = value
                    Me.RaisePropertyChanged("RCOActive")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Lets a grid bound to rows of this type refresh a single cell when one property is set
        ''' from code.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Phone number type list entry (the service's tblValidPhoneNumberType_ListBox).
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="tblValidPhoneNumberType_ListBox", [Namespace]:="http://schemas.datacontract.org/2004/07/MIROREL"),  _
     System.SerializableAttribute()>  _
    Public Class tblValidPhoneNumberType_ListBox
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Carries any members of the phone number type entry that the class does not declare.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Integer ID defaults to 0 when absent, so 0 should not be treated as a valid selected
        ''' type without checking.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private lPhoneNumberTypeIDField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private szPhoneNumberTypeNameField As String
        
        ''' <summary>
        ''' Same pass-through role as in the other classes: unknown incoming members are stored and
        ''' written back out unchanged.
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
        ''' Suits a list control that uses this as the value member and szPhoneNumberTypeName as the
        ''' display member; the class itself does no such binding.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property lPhoneNumberTypeID() As Integer
            Get
                Return Me.lPhoneNumberTypeIDField
            End Get
            Set
                ' Equals on Integer: only a different ID raises
                ' PropertyChanged("lPhoneNumberTypeID").
                If (Me.lPhoneNumberTypeIDField.Equals(value) <> true) Then
                    Me.lPhoneNumberTypeIDField = value
                    Me.RaisePropertyChanged("lPhoneNumberTypeID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property szPhoneNumberTypeName() As String
            Get
                Return Me.szPhoneNumberTypeNameField
            End Get
            Set
                If (Object.ReferenceEquals(Me.szPhoneNumberTypeNameField, value) <> true) Then
                    Me.szPhoneNumberTypeNameField = value
                    Me.RaisePropertyChanged("szPhoneNumberTypeName")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' State list entry (the service's tblValidState_ListBox); iSequence is left to ExtensionData.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="tblValidState_ListBox", [Namespace]:="http://schemas.datacontract.org/2004/07/MIROREL"),  _
     System.SerializableAttribute()>  _
    Public Class tblValidState_ListBox
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds iSequence and any other state members the service sends, since they have no
        ''' property here.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Defaults to 0 if missing from the message, same as the other Integer IDs.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private lStateIDField As Integer
        
        ''' <summary>
        ''' Short code and full name are stored separately; neither is derived from the other or
        ''' checked against it.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private sStateCodeField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private szStateNameField As String
        
        ''' <summary>
        ''' Because iSequence stays in here, any client-side ordering of states cannot use it
        ''' through a typed property.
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
        ''' These items are what Result_Authenticate.Col_States holds, so the state list arrives
        ''' with the sign-in reply.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property lStateID() As Integer
            Get
                Return Me.lStateIDField
            End Get
            Set
                If (Me.lStateIDField.Equals(value) <> true) Then
                    Me.lStateIDField = value
                    Me.RaisePropertyChanged("lStateID")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Reference comparison: the same text in a new String instance still raises
        ''' PropertyChanged("sStateCode").
        ''' </summary>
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
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property szStateName() As String
            Get
                Return Me.szStateNameField
            End Get
            Set
                If (Object.ReferenceEquals(Me.szStateNameField, value) <> true) Then
                    Me.szStateNameField = value
                    Me.RaisePropertyChanged("szStateName")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Raised only by the setters; items produced by deserialization start with no change
        ''' events fired.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Joins the service contract with IClientChannel, so one object can both make service calls
    ''' and be opened, closed or aborted as a channel, for example when made by a ChannelFactory for
    ''' this interface.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Interface ICC_V1Channel
        Inherits ICC_V1, System.ServiceModel.IClientChannel
    End Interface
    
    ''' <summary>
    ''' CC_V1 client: New() takes the one endpoint App.config gives for contract CC_V1.ICC_V1.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Partial Public Class CC_V1Client
        Inherits System.ServiceModel.ClientBase(Of ICC_V1)
        Implements ICC_V1
        
        ''' <summary>
        ''' ClientBase reads the endpoint from configuration here and throws
        ''' InvalidOperationException if none, or more than one, is found for the contract. The
        ''' channel is not opened yet; it opens on the first call.
        ''' </summary>
        Public Sub New()
            ' The parameterless base constructor means the address and binding cannot be set in
            ' code through this class; changing the target service means changing configuration.
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Sends the request synchronously and blocks the calling thread until the reply or an
        ''' exception arrives; on a UI thread this freezes the window for the whole round trip.
        ''' </summary>
        Public Function Authenticate(ByVal objRequest_Authenticate As Request_Authenticate) As Result_Authenticate Implements ICC_V1.Authenticate
            ' Channel is created on first use and reused by every later call on this client. If a
            ' call leaves the channel Faulted, later calls on the same client fail, so a new
            ' CC_V1Client must be made.
            Return MyBase.Channel.Authenticate(objRequest_Authenticate)
        End Function
        
        ''' <summary>
        ''' Returns at once with a Task; service faults and communication errors surface when the
        ''' Task is awaited, not when this method returns.
        ''' </summary>
        Public Function AuthenticateAsync(ByVal objRequest_Authenticate As Request_Authenticate) As System.Threading.Tasks.Task(Of Result_Authenticate) Implements ICC_V1.AuthenticateAsync
            ' Uses the same shared channel as the synchronous methods, so a fault from either
            ' style of call affects both.
            Return MyBase.Channel.AuthenticateAsync(objRequest_Authenticate)
        End Function
        
        ''' <summary>
        ''' Takes a Request_Impersonate but returns the same Result_Authenticate reply as
        ''' Authenticate, so the caller can handle both replies through one path.
        ''' </summary>
        Public Function Impersonate(ByVal objRequest_Authenticate As Request_Impersonate) As Result_Authenticate Implements ICC_V1.Impersonate
            Return MyBase.Channel.Impersonate(objRequest_Authenticate)
        End Function
        
        ''' <summary>
        ''' Async form of Impersonate; like the other Async methods, it only forwards to the channel
        ''' and adds no retry or timeout of its own.
        ''' </summary>
        Public Function ImpersonateAsync(ByVal objRequest_Authenticate As Request_Impersonate) As System.Threading.Tasks.Task(Of Result_Authenticate) Implements ICC_V1.ImpersonateAsync
            Return MyBase.Channel.ImpersonateAsync(objRequest_Authenticate)
        End Function
        
        ''' <summary>
        ''' Request type name is spelled Request_AdminChallange while the reply type is
        ''' Result_AdminChallenge; both are used exactly as declared.
        ''' </summary>
        Public Function AdminChallenge(ByVal objRequest_AdminChallange As Request_AdminChallange) As Result_AdminChallenge Implements ICC_V1.AdminChallenge
            Return MyBase.Channel.AdminChallenge(objRequest_AdminChallange)
        End Function
        
        Public Function AdminChallengeAsync(ByVal objRequest_AdminChallange As Request_AdminChallange) As System.Threading.Tasks.Task(Of Result_AdminChallenge) Implements ICC_V1.AdminChallengeAsync
            Return MyBase.Channel.AdminChallengeAsync(objRequest_AdminChallange)
        End Function
        
        ''' <summary>
        ''' Forwards the request unchanged; whatever the service does with it is decided on the
        ''' service side.
        ''' </summary>
        Public Function ForgotPassword(ByVal objRequest_ForgotPassword As Request_ForgotPassword) As Result_ForgotPassword Implements ICC_V1.ForgotPassword
            Return MyBase.Channel.ForgotPassword(objRequest_ForgotPassword)
        End Function
        
        Public Function ForgotPasswordAsync(ByVal objRequest_ForgotPassword As Request_ForgotPassword) As System.Threading.Tasks.Task(Of Result_ForgotPassword) Implements ICC_V1.ForgotPasswordAsync
            Return MyBase.Channel.ForgotPasswordAsync(objRequest_ForgotPassword)
        End Function
        
        ''' <summary>
        ''' Shares Request_Company with CompanyInfo_Load and CompanyAddress_Load, so one
        ''' Request_Company instance can be passed to all three calls.
        ''' </summary>
        Public Function GetPasswordRules(ByVal objRequest_Company As Request_Company) As Result_PasswordRules Implements ICC_V1.GetPasswordRules
            Return MyBase.Channel.GetPasswordRules(objRequest_Company)
        End Function
        
        Public Function GetPasswordRulesAsync(ByVal objRequest_Company As Request_Company) As System.Threading.Tasks.Task(Of Result_PasswordRules) Implements ICC_V1.GetPasswordRulesAsync
            Return MyBase.Channel.GetPasswordRulesAsync(objRequest_Company)
        End Function
        
        ''' <summary>
        ''' Synchronous, so the same blocking and Faulted-channel rules as Authenticate apply.
        ''' </summary>
        Public Function NewPassword(ByVal objRequest_NewPassword As Request_NewPassword) As Result_NewPassword Implements ICC_V1.NewPassword
            Return MyBase.Channel.NewPassword(objRequest_NewPassword)
        End Function
        
        Public Function NewPasswordAsync(ByVal objRequest_NewPassword As Request_NewPassword) As System.Threading.Tasks.Task(Of Result_NewPassword) Implements ICC_V1.NewPasswordAsync
            Return MyBase.Channel.NewPasswordAsync(objRequest_NewPassword)
        End Function
        
        ''' <summary>
        ''' The token calls differ only in request and reply types; each is a direct pass-through to
        ''' the channel with no caching on the client.
        ''' </summary>
        Public Function AuthenticationToken_Save(ByVal pobjRequest As Request_AuthenticationToken_Save) As Result_AuthenticationToken_Save Implements ICC_V1.AuthenticationToken_Save
            Return MyBase.Channel.AuthenticationToken_Save(pobjRequest)
        End Function
        
        Public Function AuthenticationToken_SaveAsync(ByVal pobjRequest As Request_AuthenticationToken_Save) As System.Threading.Tasks.Task(Of Result_AuthenticationToken_Save) Implements ICC_V1.AuthenticationToken_SaveAsync
            Return MyBase.Channel.AuthenticationToken_SaveAsync(pobjRequest)
        End Function
        
        ''' <summary>
        ''' Shares its name with Result_Authenticate.AuthenticationToken, but this is a separate
        ''' service operation with its own request and reply types.
        ''' </summary>
        Public Function AuthenticationToken(ByVal pobjRequest As Request_AuthenticationToken) As Result_AuthenticationToken Implements ICC_V1.AuthenticationToken
            Return MyBase.Channel.AuthenticationToken(pobjRequest)
        End Function
        
        Public Function AuthenticationTokenAsync(ByVal pobjRequest As Request_AuthenticationToken) As System.Threading.Tasks.Task(Of Result_AuthenticationToken) Implements ICC_V1.AuthenticationTokenAsync
            Return MyBase.Channel.AuthenticationTokenAsync(pobjRequest)
        End Function
        
        ''' <summary>
        ''' Like every method here, any validation happens in the service; the client adds no checks
        ''' before sending.
        ''' </summary>
        Public Function AuthenticationToken_Validate(ByVal pobjRequest As Request_AuthenticationToken_Validate) As Result_AuthenticationToken_Validate Implements ICC_V1.AuthenticationToken_Validate
            Return MyBase.Channel.AuthenticationToken_Validate(pobjRequest)
        End Function
        
        Public Function AuthenticationToken_ValidateAsync(ByVal pobjRequest As Request_AuthenticationToken_Validate) As System.Threading.Tasks.Task(Of Result_AuthenticationToken_Validate) Implements ICC_V1.AuthenticationToken_ValidateAsync
            Return MyBase.Channel.AuthenticationToken_ValidateAsync(pobjRequest)
        End Function
        
        ''' <summary>
        ''' Request_Logs and Result_Logs are passed through as-is; the client neither batches nor
        ''' retries.
        ''' </summary>
        Public Function Logs(ByVal objRequest As Request_Logs) As Result_Logs Implements ICC_V1.Logs
            Return MyBase.Channel.Logs(objRequest)
        End Function
        
        Public Function LogsAsync(ByVal objRequest As Request_Logs) As System.Threading.Tasks.Task(Of Result_Logs) Implements ICC_V1.LogsAsync
            Return MyBase.Channel.LogsAsync(objRequest)
        End Function
        
        ''' <summary>
        ''' Returns Result_CompanyInfo_Load, while CompanyAddress_Load returns
        ''' Result_CompanyAddress_Load, though both take the same request type.
        ''' </summary>
        Public Function CompanyInfo_Load(ByVal pobjRequest_CompanyInfo_Load As Request_Company) As Result_CompanyInfo_Load Implements ICC_V1.CompanyInfo_Load
            Return MyBase.Channel.CompanyInfo_Load(pobjRequest_CompanyInfo_Load)
        End Function
        
        Public Function CompanyInfo_LoadAsync(ByVal pobjRequest_CompanyInfo_Load As Request_Company) As System.Threading.Tasks.Task(Of Result_CompanyInfo_Load) Implements ICC_V1.CompanyInfo_LoadAsync
            Return MyBase.Channel.CompanyInfo_LoadAsync(pobjRequest_CompanyInfo_Load)
        End Function
        
        ''' <summary>
        ''' Each call is a separate round trip on the shared channel; calls on one client do not run
        ''' inside a single transaction.
        ''' </summary>
        Public Function CompanyAddress_Load(ByVal objRequest_Company As Request_Company) As Result_CompanyAddress_Load Implements ICC_V1.CompanyAddress_Load
            Return MyBase.Channel.CompanyAddress_Load(objRequest_Company)
        End Function
        
        Public Function CompanyAddress_LoadAsync(ByVal objRequest_Company As Request_Company) As System.Threading.Tasks.Task(Of Result_CompanyAddress_Load) Implements ICC_V1.CompanyAddress_LoadAsync
            Return MyBase.Channel.CompanyAddress_LoadAsync(objRequest_Company)
        End Function
        
        ''' <summary>
        ''' Sends the whole Request_Company_Save object; any members the caller leaves unset go to
        ''' the service at their defaults.
        ''' </summary>
        Public Function Company_Save(ByVal objRequest_Company_Save As Request_Company_Save) As Result_Company_Save Implements ICC_V1.Company_Save
            Return MyBase.Channel.Company_Save(objRequest_Company_Save)
        End Function
        
        Public Function Company_SaveAsync(ByVal objRequest_Company_Save As Request_Company_Save) As System.Threading.Tasks.Task(Of Result_Company_Save) Implements ICC_V1.Company_SaveAsync
            Return MyBase.Channel.Company_SaveAsync(objRequest_Company_Save)
        End Function
        
        ''' <summary>
        ''' Loading and clicking the main menu are two separate operations with their own request
        ''' types, called independently.
        ''' </summary>
        Public Function MainMenu_Load(ByVal objRequest_MainMenu_Load As Request_MainMenu_Load) As Result_MainMenu_Load Implements ICC_V1.MainMenu_Load
            Return MyBase.Channel.MainMenu_Load(objRequest_MainMenu_Load)
        End Function
        
        Public Function MainMenu_LoadAsync(ByVal objRequest_MainMenu_Load As Request_MainMenu_Load) As System.Threading.Tasks.Task(Of Result_MainMenu_Load) Implements ICC_V1.MainMenu_LoadAsync
            Return MyBase.Channel.MainMenu_LoadAsync(objRequest_MainMenu_Load)
        End Function
        
        ''' <summary>
        ''' The parameter is named objRequest here but is passed to the channel exactly as in the
        ''' other methods.
        ''' </summary>
        Public Function MainMenu_Click(ByVal objRequest As Request_MainMenu_Click) As Result_MainMenu_Click Implements ICC_V1.MainMenu_Click
            Return MyBase.Channel.MainMenu_Click(objRequest)
        End Function
        
        Public Function MainMenu_ClickAsync(ByVal objRequest As Request_MainMenu_Click) As System.Threading.Tasks.Task(Of Result_MainMenu_Click) Implements ICC_V1.MainMenu_ClickAsync
            Return MyBase.Channel.MainMenu_ClickAsync(objRequest)
        End Function
        
        ''' <summary>
        ''' The reply type is Result_VendorManagement_Load; this forwards only the request and
        ''' returns whatever the channel gives back.
        ''' </summary>
        Public Function VendorManagement_Load(ByVal objRequest_VendorManagement_Load As Request_VendorManagement_Load) As Result_VendorManagement_Load Implements ICC_V1.VendorManagement_Load
            Return MyBase.Channel.VendorManagement_Load(objRequest_VendorManagement_Load)
        End Function
        
        Public Function VendorManagement_LoadAsync(ByVal objRequest_VendorManagement_Load As Request_VendorManagement_Load) As System.Threading.Tasks.Task(Of Result_VendorManagement_Load) Implements ICC_V1.VendorManagement_LoadAsync
            Return MyBase.Channel.VendorManagement_LoadAsync(objRequest_VendorManagement_Load)
        End Function
        
        ''' <summary>
        ''' Returns a plain Integer and takes a Model_Validation whose content lives entirely in
        ''' ExtensionData, so a new, empty instance sends no validation data.
        ''' </summary>
        Public Function SharedClasses(ByVal pModel_Validation As Model_Validation) As Integer Implements ICC_V1.SharedClasses
            Return MyBase.Channel.SharedClasses(pModel_Validation)
        End Function
        
        ''' <summary>
        ''' Task(Of Integer) form of SharedClasses; an exception from the service surfaces when the
        ''' Task is awaited.
        ''' </summary>
        Public Function SharedClassesAsync(ByVal pModel_Validation As Model_Validation) As System.Threading.Tasks.Task(Of Integer) Implements ICC_V1.SharedClassesAsync
            Return MyBase.Channel.SharedClassesAsync(pModel_Validation)
        End Function
            End Class
End Namespace
