' Defines three serializable message types that carry data between this client and a service: a
' request carrying an authentication token and a byte payload, a status-only result, and a result
' bundling company lists, a contact, tooltip texts and a status. Each class exposes its data as
' properties marked for the data contract serializer, so on deserialization the serializer writes
' through the property setters rather than the private fields. Every setter stores the new value
' and raises PropertyChanged only when the value differs, so bound views refresh on real changes.
' Each class also keeps unknown incoming members in ExtensionData, so fields added by the service
' survive a read-modify-send round trip.
Namespace CC_V1
    
    ''' <summary>
    ''' The contract Name and Namespace must match what the service declares. If either is changed,
    ''' the serializer no longer recognises incoming elements and leaves the properties at their
    ''' defaults instead of failing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Request_Logs", [Namespace]:="http://schemas.datacontract.org/2004/07/MIROREL"),  _
     System.SerializableAttribute()>  _
    Public Class Request_Logs
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds members the serializer found in incoming data but could not map to a property. It
        ''' is excluded from binary serialization because ExtensionDataObject is only meaningful to
        ''' the data contract serializer.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets binary deserialization of older payloads that lack this field
        ''' succeed, leaving the field Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AuthenticationTokenField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private zipBytesField() As Byte
        
        ''' <summary>
        ''' The serializer fills and reads this during deserialization and serialization. Assigning
        ''' it raises no PropertyChanged, and Browsable false hides it from property grids.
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
        ''' With no Name given, the wire element name is the property name exactly, so renaming this
        ''' property changes the contract.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AuthenticationToken() As String
            Get
                Return Me.AuthenticationTokenField
            End Get
            Set
                ' The check is by reference, not by text. If the field holds one "abc" instance
                ' and a separately built "abc" string is assigned, the check fails, so the field
                ' is replaced and the event still fires.
                If (Object.ReferenceEquals(Me.AuthenticationTokenField, value) <> true) Then
                    Me.AuthenticationTokenField = value
                    Me.RaisePropertyChanged("AuthenticationToken")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The byte array is stored by reference. Changing elements inside the current array
        ''' neither raises PropertyChanged nor is noticed by this setter, and assigning the same
        ''' array instance again is ignored.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property zipBytes() As Byte()
            Get
                Return Me.zipBytesField
            End Get
            Set
                ' A new array with identical contents is a different reference, so it is stored
                ' and reported as a change.
                If (Object.ReferenceEquals(Me.zipBytesField, value) <> true) Then
                    Me.zipBytesField = value
                    Me.RaisePropertyChanged("zipBytes")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' On an object the serializer has just created no handlers are attached, so setter calls
        ''' made during deserialization notify nobody.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' VB RaiseEvent does nothing when no handler is subscribed, so setters can call this
        ''' without a null check. The name passed must match the property name exactly, or WPF
        ''' bindings watching that property will not refresh.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' A plain status result, with the same contract-name and namespace rules as the request type
    ''' above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Result_Logs", [Namespace]:="http://schemas.datacontract.org/2004/07/MIROREL"),  _
     System.SerializableAttribute()>  _
    Public Class Result_Logs
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' As a value type, this field keeps 0 when the element is absent from the incoming data. A
        ''' status of 0 therefore cannot be told apart from a missing status.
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
        Public Property StatusCode() As Integer
            Get
                Return Me.StatusCodeField
            End Get
            Set
                ' Value comparison is used here instead of reference comparison. On a new object,
                ' setting 0 matches the default and raises nothing, while setting 5 stores it and
                ' raises "StatusCode" once, and setting 5 again raises nothing.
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
                ' Reference comparison applies here as well, so an equal but distinct message
                ' string still counts as a change.
                If (Object.ReferenceEquals(Me.StatusMessageField, value) <> true) Then
                    Me.StatusMessageField = value
                    Me.RaisePropertyChanged("StatusMessage")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Each class declares its own event and raiser. Changes in one result object never notify
        ''' listeners of another.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' The result of loading company information: two lists for choosing location and type, a
    ''' contact record, a CompanyOptions flag, tooltip strings for individual fields, and the same
    ''' status pair as Result_Logs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Result_CompanyInfo_Load", [Namespace]:="http://schemas.datacontract.org/2004/07/MIROREL"),  _
     System.SerializableAttribute()>  _
    Public Class Result_CompanyInfo_Load
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AddressTooltipField As String
        
        ''' <summary>
        ''' The collection types raise their own CollectionChanged when items are added or removed.
        ''' This class raises PropertyChanged only when the whole collection reference is replaced.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private Col_CompanyLocationsField As System.Collections.ObjectModel.ObservableCollection(Of tblCompanyLocation_ListBox)
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private Col_CompanyTypesField As System.Collections.ObjectModel.ObservableCollection(Of tblValidCompanyType_List)
        
        ''' <summary>
        ''' The contact is held by reference. Edits made through the returned object do not pass
        ''' through this class, so this class raises no PropertyChanged for them.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CompanyContactField As ViewCompany_RC_ALL
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CompanyNameTooltipField As String
        
        ''' <summary>
        ''' Like the other value-type fields, this is False when absent from the incoming data.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CompanyOptionsField As Boolean
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CompanyPhoneTooltipField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ContactPhoneTooltipField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private EmailTooltipField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FirstNameTooltipField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private LastNameTooltipField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PhoneTypeTooltipField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private StatusCodeField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private StatusMessageField As String
        
        ''' <summary>
        ''' The serializer fills this with elements the service sends but this class does not
        ''' declare. The leftovers are kept so they are not lost if the object is serialized again.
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
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AddressTooltip() As String
            Get
                Return Me.AddressTooltipField
            End Get
            Set
                If (Object.ReferenceEquals(Me.AddressTooltipField, value) <> true) Then
                    Me.AddressTooltipField = value
                    Me.RaisePropertyChanged("AddressTooltip")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Replacing the collection with a new instance raises "Col_CompanyLocations" so list
        ''' controls rebind. Assigning the same instance after changing its items raises nothing
        ''' here, but the collection itself still reports the item changes.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Col_CompanyLocations() As System.Collections.ObjectModel.ObservableCollection(Of tblCompanyLocation_ListBox)
            Get
                Return Me.Col_CompanyLocationsField
            End Get
            Set
                If (Object.ReferenceEquals(Me.Col_CompanyLocationsField, value) <> true) Then
                    Me.Col_CompanyLocationsField = value
                    Me.RaisePropertyChanged("Col_CompanyLocations")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The same replace-versus-mutate rule holds as for Col_CompanyLocations: only a different
        ''' collection instance raises "Col_CompanyTypes".
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Col_CompanyTypes() As System.Collections.ObjectModel.ObservableCollection(Of tblValidCompanyType_List)
            Get
                Return Me.Col_CompanyTypesField
            End Get
            Set
                If (Object.ReferenceEquals(Me.Col_CompanyTypesField, value) <> true) Then
                    Me.Col_CompanyTypesField = value
                    Me.RaisePropertyChanged("Col_CompanyTypes")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Only assigning a different contact instance raises "CompanyContact". Assigning the
        ''' current instance again is ignored even if its contents have changed.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CompanyContact() As ViewCompany_RC_ALL
            Get
                Return Me.CompanyContactField
            End Get
            Set
                If (Object.ReferenceEquals(Me.CompanyContactField, value) <> true) Then
                    Me.CompanyContactField = value
                    Me.RaisePropertyChanged("CompanyContact")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CompanyNameTooltip() As String
            Get
                Return Me.CompanyNameTooltipField
            End Get
            Set
                If (Object.ReferenceEquals(Me.CompanyNameTooltipField, value) <> true) Then
                    Me.CompanyNameTooltipField = value
                    Me.RaisePropertyChanged("CompanyNameTooltip")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Booleans are compared by value, so setting the flag to its current value raises nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CompanyOptions() As Boolean
            Get
                Return Me.CompanyOptionsField
            End Get
            Set
                If (Me.CompanyOptionsField.Equals(value) <> true) Then
                    Me.CompanyOptionsField = value
                    Me.RaisePropertyChanged("CompanyOptions")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Each tooltip property below follows the same reference-check rule. A UI bound to a
        ''' tooltip refreshes only when a different string instance is assigned.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CompanyPhoneTooltip() As String
            Get
                Return Me.CompanyPhoneTooltipField
            End Get
            Set
                If (Object.ReferenceEquals(Me.CompanyPhoneTooltipField, value) <> true) Then
                    Me.CompanyPhoneTooltipField = value
                    Me.RaisePropertyChanged("CompanyPhoneTooltip")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ContactPhoneTooltip() As String
            Get
                Return Me.ContactPhoneTooltipField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ContactPhoneTooltipField, value) <> true) Then
                    Me.ContactPhoneTooltipField = value
                    Me.RaisePropertyChanged("ContactPhoneTooltip")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property EmailTooltip() As String
            Get
                Return Me.EmailTooltipField
            End Get
            Set
                If (Object.ReferenceEquals(Me.EmailTooltipField, value) <> true) Then
                    Me.EmailTooltipField = value
                    Me.RaisePropertyChanged("EmailTooltip")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property FirstNameTooltip() As String
            Get
                Return Me.FirstNameTooltipField
            End Get
            Set
                If (Object.ReferenceEquals(Me.FirstNameTooltipField, value) <> true) Then
                    Me.FirstNameTooltipField = value
                    Me.RaisePropertyChanged("FirstNameTooltip")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property LastNameTooltip() As String
            Get
                Return Me.LastNameTooltipField
            End Get
            Set
                If (Object.ReferenceEquals(Me.LastNameTooltipField, value) <> true) Then
                    Me.LastNameTooltipField = value
                    Me.RaisePropertyChanged("LastNameTooltip")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PhoneTypeTooltip() As String
            Get
                Return Me.PhoneTypeTooltipField
            End Get
            Set
                If (Object.ReferenceEquals(Me.PhoneTypeTooltipField, value) <> true) Then
                    Me.PhoneTypeTooltipField = value
                    Me.RaisePropertyChanged("PhoneTypeTooltip")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' This status pair is kept separate from the one in Result_Logs, since this result type
        ''' does not inherit from that one.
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
        ''' Nothing here guards against null. An absent StatusMessage element leaves the field
        ''' Nothing, and callers must handle that.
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
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' The name strings passed by the setters are literals that must match their properties. If
        ''' a property is renamed, its literal must change with it, or views silently stop updating.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
