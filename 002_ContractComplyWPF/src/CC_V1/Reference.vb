' Declares request and result message types that the DataContractSerializer reads and writes: a
' settings row, an impersonation request, an admin challenge request and result, a forgot-password
' request and result, a company request, and a password-rules result. Each class uses the same
' pattern. Private backing fields sit behind public properties marked as data members, and a
' PropertyChanged event lets WPF bindings refresh when a value actually changes. Callers fill a
' request's properties and the serializer writes them as XML elements. Replies are read back by
' assigning the same properties. Elements that match no member are kept in ExtensionData, so a
' received object can be re-sent without losing them.
Namespace CC_V1
    
    ''' <summary>
    ''' The contract Name and Namespace decide the XML element names the serializer matches, not the
    ''' VB class name, so changing either breaks exchange with any peer using the current names.
    ''' DebuggerStepThrough makes the debugger step over these accessors instead of into them.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="tblRCSetting_List", [Namespace]:="http://schemas.datacontract.org/2004/07/MIROREL"),  _
     System.SerializableAttribute()>  _
    Public Class tblRCSetting_List
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds received XML elements that match no data member. NonSerialized keeps it out of
        ''' formatters driven by SerializableAttribute, so only the data contract path round-trips
        ''' it.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets SerializableAttribute-based formatters read a stream that lacks this
        ''' field. The field is then left at its default: 0 for the numeric fields, Nothing for the
        ''' strings and the nullable date.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private bytEnabledField As Byte
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private dtLastUpdateDateField As System.Nullable(Of Date)
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private lChildSettingIDField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private lMasterSettingIDField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private lOCIDField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private lOLIDField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private lRCSettingIDField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private lUsersIDField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private valueField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private value2Field As String
        
        ''' <summary>
        ''' The serializer stores unmatched elements here while reading and writes them back out
        ''' while writing, so extra data survives a read-then-send cycle. Browsable(False) hides the
        ''' property from property grids and designers.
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
        ''' Data members without an explicit Order are written alphabetically by name, which is why
        ''' the members run from bytEnabled to value2. Renaming one can move its element to a
        ''' different position in the XML.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property bytEnabled() As Byte
            Get
                Return Me.bytEnabledField
            End Get
            Set
                ' Value-type setters compare with Equals. If the field already holds 1, assigning
                ' 1 again stores nothing and raises no event, while changing 0 to 1 stores and
                ' notifies. A Byte only holds 0 to 255.
                If (Me.bytEnabledField.Equals(value) <> true) Then
                    Me.bytEnabledField = value
                    ' The field is updated before the event is raised, so a handler that reads
                    ' bytEnabled sees the new value.
                    Me.RaisePropertyChanged("bytEnabled")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Nothing means no date; an absent element on read also leaves it Nothing, unlike the
        ''' Integer members, which fall back to 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property dtLastUpdateDate() As System.Nullable(Of Date)
            Get
                Return Me.dtLastUpdateDateField
            End Get
            Set
                ' Nullable Equals treats two Nothing values as equal and Nothing versus any date
                ' as unequal, so clearing a set date notifies but clearing an already empty one
                ' does not.
                If (Me.dtLastUpdateDateField.Equals(value) <> true) Then
                    Me.dtLastUpdateDateField = value
                    Me.RaisePropertyChanged("dtLastUpdateDate")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Integer members default to 0, so a reader cannot tell a 0 sent by the peer from an
        ''' element that was absent.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property lChildSettingID() As Integer
            Get
                Return Me.lChildSettingIDField
            End Get
            Set
                If (Me.lChildSettingIDField.Equals(value) <> true) Then
                    Me.lChildSettingIDField = value
                    Me.RaisePropertyChanged("lChildSettingID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property lMasterSettingID() As Integer
            Get
                Return Me.lMasterSettingIDField
            End Get
            Set
                If (Me.lMasterSettingIDField.Equals(value) <> true) Then
                    Me.lMasterSettingIDField = value
                    Me.RaisePropertyChanged("lMasterSettingID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property lOCID() As Integer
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
        Public Property lOLID() As Integer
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
        Public Property lRCSettingID() As Integer
            Get
                Return Me.lRCSettingIDField
            End Get
            Set
                If (Me.lRCSettingIDField.Equals(value) <> true) Then
                    Me.lRCSettingIDField = value
                    Me.RaisePropertyChanged("lRCSettingID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property lUsersID() As Integer
            Get
                Return Me.lUsersIDField
            End Get
            Set
                If (Me.lUsersIDField.Equals(value) <> true) Then
                    Me.lUsersIDField = value
                    Me.RaisePropertyChanged("lUsersID")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The member is named value, the same as the implicit Set parameter; inside this setter,
        ''' value means the incoming parameter, not the property, which is why the assignment below
        ''' reads the argument.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property value() As String
            Get
                Return Me.valueField
            End Get
            Set
                ' String setters compare references, not text. Assigning a different string
                ' instance with the same characters still stores it and raises PropertyChanged,
                ' while assigning the identical instance, or Nothing over Nothing, does neither.
                If (Object.ReferenceEquals(Me.valueField, value) <> true) Then
                    Me.valueField = value
                    Me.RaisePropertyChanged("value")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property value2() As String
            Get
                Return Me.value2Field
            End Get
            Set
                If (Object.ReferenceEquals(Me.value2Field, value) <> true) Then
                    Me.value2Field = value
                    Me.RaisePropertyChanged("value2")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' WPF bindings and other listeners subscribe here per instance. The event carries only the
        ''' property name, not the old or new value, so a handler must read the property to learn
        ''' the current value.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected so a derived class can raise notifications for members it adds through the
        ''' same event.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' VB RaiseEvent does nothing when no handler is attached, so setters behave the same
            ' on objects nothing is bound to. Handlers run synchronously on whichever thread
            ' assigns the property.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Carries an admin token together with company, device, module and software-package details in
    ''' one message. Its members, like all others in this namespace, are optional on the wire
    ''' because no DataMember sets IsRequired.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Request_Impersonate", [Namespace]:="http://schemas.datacontract.org/2004/07/MIROREL"),  _
     System.SerializableAttribute()>  _
    Public Class Request_Impersonate
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Kept as an opaque string; this class neither checks nor transforms it before it is
        ''' serialized.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AdminAuthenticationTokenField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CompanyIDField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DeviceNameField As String
        
        ''' <summary>
        ''' Typed with an enum declared elsewhere; when never assigned it holds the underlying value
        ''' 0.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ModuleIDField As Enums_SoltaZoModules
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SoftwarePackageAndVersionField As String
        
        ''' <summary>
        ''' A Boolean defaults to False and is still written out, so the peer receives False unless
        ''' a caller sets it.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TokenVerificationField As Boolean
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AdminAuthenticationToken() As String
            Get
                Return Me.AdminAuthenticationTokenField
            End Get
            Set
                If (Object.ReferenceEquals(Me.AdminAuthenticationTokenField, value) <> true) Then
                    Me.AdminAuthenticationTokenField = value
                    Me.RaisePropertyChanged("AdminAuthenticationToken")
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
        
        ''' <summary>
        ''' An unassigned string stays Nothing; by default the serializer then writes the element as
        ''' nil rather than omitting it.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property DeviceName() As String
            Get
                Return Me.DeviceNameField
            End Get
            Set
                If (Object.ReferenceEquals(Me.DeviceNameField, value) <> true) Then
                    Me.DeviceNameField = value
                    Me.RaisePropertyChanged("DeviceName")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ModuleID() As Enums_SoltaZoModules
            Get
                Return Me.ModuleIDField
            End Get
            Set
                ' Enum values compare by their underlying number, so reassigning the module
                ' already held raises no event.
                If (Me.ModuleIDField.Equals(value) <> true) Then
                    Me.ModuleIDField = value
                    Me.RaisePropertyChanged("ModuleID")
                End If
            End Set
        End Property
        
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
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TokenVerification() As Boolean
            Get
                Return Me.TokenVerificationField
            End Get
            Set
                If (Me.TokenVerificationField.Equals(value) <> true) Then
                    Me.TokenVerificationField = value
                    Me.RaisePropertyChanged("TokenVerification")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' The contract Name uses this exact spelling, which differs from the Result_AdminChallenge
    ''' name below. The serializer matches names character for character, so neither spelling may be
    ''' changed on one side alone.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Request_AdminChallange", [Namespace]:="http://schemas.datacontract.org/2004/07/MIROREL"),  _
     System.SerializableAttribute()>  _
    Public Class Request_AdminChallange
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AuthenticationTokenField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PasswordField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private UserNameField As String
        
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
        ''' This element is named AuthenticationToken, while Request_Impersonate uses
        ''' AdminAuthenticationToken, so code that copies members by name will not carry a token
        ''' between the two types.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AuthenticationToken() As String
            Get
                Return Me.AuthenticationTokenField
            End Get
            Set
                If (Object.ReferenceEquals(Me.AuthenticationTokenField, value) <> true) Then
                    Me.AuthenticationTokenField = value
                    Me.RaisePropertyChanged("AuthenticationToken")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Password() As String
            Get
                Return Me.PasswordField
            End Get
            Set
                If (Object.ReferenceEquals(Me.PasswordField, value) <> true) Then
                    Me.PasswordField = value
                    Me.RaisePropertyChanged("Password")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property UserName() As String
            Get
                Return Me.UserNameField
            End Get
            Set
                If (Object.ReferenceEquals(Me.UserNameField, value) <> true) Then
                    Me.UserNameField = value
                    Me.RaisePropertyChanged("UserName")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Returns an AuthToken string together with a StatusCode and StatusMessage. This class
    ''' attaches no meaning to particular codes; interpreting them is left to the caller.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Result_AdminChallenge", [Namespace]:="http://schemas.datacontract.org/2004/07/MIROREL"),  _
     System.SerializableAttribute()>  _
    Public Class Result_AdminChallenge
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AuthTokenField As String
        
        ''' <summary>
        ''' StatusCode is 0 when the reply omits it, exactly as if 0 had been sent.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private StatusCodeField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private StatusMessageField As String
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AuthToken() As String
            Get
                Return Me.AuthTokenField
            End Get
            Set
                If (Object.ReferenceEquals(Me.AuthTokenField, value) <> true) Then
                    Me.AuthTokenField = value
                    Me.RaisePropertyChanged("AuthToken")
                End If
            End Set
        End Property
        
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
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Carries only a UserName. Its ExtensionData still lets any extra elements in a received copy
    ''' survive being sent again.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Request_ForgotPassword", [Namespace]:="http://schemas.datacontract.org/2004/07/MIROREL"),  _
     System.SerializableAttribute()>  _
    Public Class Request_ForgotPassword
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private UserNameField As String
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property UserName() As String
            Get
                Return Me.UserNameField
            End Get
            Set
                If (Object.ReferenceEquals(Me.UserNameField, value) <> true) Then
                    Me.UserNameField = value
                    Me.RaisePropertyChanged("UserName")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Repeats the StatusCode and StatusMessage pair as members of its own. No base class is shared
    ''' between the result types, so a change to one does not carry over to the others.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Result_ForgotPassword", [Namespace]:="http://schemas.datacontract.org/2004/07/MIROREL"),  _
     System.SerializableAttribute()>  _
    Public Class Result_ForgotPassword
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private StatusCodeField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private StatusMessageField As String
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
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
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Identifies a company by CompanyID alongside an AuthenticationToken string, each serialized
    ''' as its own element.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Request_Company", [Namespace]:="http://schemas.datacontract.org/2004/07/MIROREL"),  _
     System.SerializableAttribute()>  _
    Public Class Request_Company
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AuthenticationTokenField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CompanyIDField As Integer
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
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
                If (Object.ReferenceEquals(Me.AuthenticationTokenField, value) <> true) Then
                    Me.AuthenticationTokenField = value
                    Me.RaisePropertyChanged("AuthenticationToken")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CompanyID() As Integer
            Get
                Return Me.CompanyIDField
            End Get
            Set
                ' An unset CompanyID stays 0 and is sent to the peer as that value, not omitted.
                If (Me.CompanyIDField.Equals(value) <> true) Then
                    Me.CompanyIDField = value
                    Me.RaisePropertyChanged("CompanyID")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Returns rules both as a single Rules string and as a Col_Rules collection, alongside
    ''' Duration and the status pair. The two rule forms are independent members, and nothing here
    ''' keeps them consistent.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Result_PasswordRules", [Namespace]:="http://schemas.datacontract.org/2004/07/MIROREL"),  _
     System.SerializableAttribute()>  _
    Public Class Result_PasswordRules
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' ObservableCollection lets a bound list control update as items are added or removed.
        ''' When reading, the serializer builds the collection from the XML list and assigns it
        ''' through the property setter.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private Col_RulesField As System.Collections.ObjectModel.ObservableCollection(Of ViewPasswordRestriction_All)
        
        ''' <summary>
        ''' Duration is 0 when the element is absent from the reply.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DurationField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private RulesField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private StatusCodeField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private StatusMessageField As String
        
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
        ''' Stays Nothing when the reply carries no element for it, so callers must check before
        ''' iterating or binding to items.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Col_Rules() As System.Collections.ObjectModel.ObservableCollection(Of ViewPasswordRestriction_All)
            Get
                Return Me.Col_RulesField
            End Get
            Set
                ' Only replacing the whole collection raises PropertyChanged for Col_Rules.
                ' Calling Col_Rules.Add(x) raises none here and is reported through the
                ' collection's own CollectionChanged event, while assigning a New
                ' ObservableCollection does notify.
                If (Object.ReferenceEquals(Me.Col_RulesField, value) <> true) Then
                    Me.Col_RulesField = value
                    Me.RaisePropertyChanged("Col_Rules")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Duration() As Integer
            Get
                Return Me.DurationField
            End Get
            Set
                If (Me.DurationField.Equals(value) <> true) Then
                    Me.DurationField = value
                    Me.RaisePropertyChanged("Duration")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Rules() As String
            Get
                Return Me.RulesField
            End Get
            Set
                If (Object.ReferenceEquals(Me.RulesField, value) <> true) Then
                    Me.RulesField = value
                    Me.RaisePropertyChanged("Rules")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Follows the same change detection as the other result classes: Equals for the number,
        ''' reference comparison for the message text.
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
        ''' Each class declares its own event rather than sharing one, so listeners attach to a
        ''' specific instance and see nothing from a replacement object.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The name passed in must match the public property exactly, including case, or WPF
            ' bindings to that property will not refresh.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
