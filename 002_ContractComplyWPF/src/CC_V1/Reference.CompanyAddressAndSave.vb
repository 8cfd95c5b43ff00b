' Two data-contract classes carry company data to and from a remote service. One holds a company's
' name and address plus a status code and message returned together. The other bundles what a save
' needs: company, person and phone records, an image, flags, an edit mode and an authentication
' token. Every property setter compares the incoming value with its backing field, and only on a
' difference stores it and raises PropertyChanged through RaisePropertyChanged, so bound views
' refresh on real changes. Data-contract serialization moves the public DataMember properties by
' name, while the backing-field attributes matter only to classic runtime serialization.
Option Strict On
Option Explicit On


Namespace CC_V1
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Result_CompanyAddress_Load", [Namespace]:="http://schemas.datacontract.org/2004/07/MIROREL"),  _
     System.SerializableAttribute()>  _
    Partial Public Class Result_CompanyAddress_Load
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds members found in incoming data that this contract does not declare, so that a
        ''' received object sent back keeps them. NonSerialized keeps this holder out of classic
        ''' runtime serialization, where it has no meaning.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets classic runtime deserialization accept a stream that lacks this
        ''' field, leaving it Nothing instead of failing; the same holds for each field below.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AddressField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CityField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CompanyNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private StateField As String
        
        ''' <summary>
        ''' As a value type this defaults to 0 when the incoming data omits the member, so a missing
        ''' code and an explicit 0 cannot be told apart here.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private StatusCodeField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private StatusMessageField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ZipCodeField As String
        
        ''' <summary>
        ''' The serializer fills this while reading and reads it back while writing. The setter
        ''' stores the object as given and raises no change notification, unlike the data
        ''' properties.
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
        ''' The DataMember attribute makes this property, not its private field, the serialized
        ''' member, so the wire name is the property name "Address".
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Address() As String
            Get
                Return Me.AddressField
            End Get
            Set
                ' Strings are compared by reference, not content: assigning an equal string held
                ' in a different instance still counts as a change and raises the event, while
                ' assigning the same instance again or Nothing over Nothing does nothing.
                If (Object.ReferenceEquals(Me.AddressField, value) <> true) Then
                    Me.AddressField = value
                    Me.RaisePropertyChanged("Address")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property City() As String
            Get
                Return Me.CityField
            End Get
            Set
                If (Object.ReferenceEquals(Me.CityField, value) <> true) Then
                    Me.CityField = value
                    Me.RaisePropertyChanged("City")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CompanyName() As String
            Get
                Return Me.CompanyNameField
            End Get
            Set
                If (Object.ReferenceEquals(Me.CompanyNameField, value) <> true) Then
                    Me.CompanyNameField = value
                    Me.RaisePropertyChanged("CompanyName")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property State() As String
            Get
                Return Me.StateField
            End Get
            Set
                If (Object.ReferenceEquals(Me.StateField, value) <> true) Then
                    Me.StateField = value
                    Me.RaisePropertyChanged("State")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Value-type properties compare with Equals, so setting 200 when 200 is stored raises
        ''' nothing, while 200 to 404 stores and notifies.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property StatusCode() As Integer
            Get
                Return Me.StatusCodeField
            End Get
            Set
                ' Equals compares the integer values, so the check is by content here, unlike the
                ' string properties above.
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
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ZipCode() As String
            Get
                Return Me.ZipCodeField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ZipCodeField, value) <> true) Then
                    Me.ZipCodeField = value
                    Me.RaisePropertyChanged("ZipCode")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Raised by RaisePropertyChanged with the name of the property that changed; UI bindings
        ''' listen to it to refresh single values.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' The name passed must match the property name exactly, since listeners match on it.
        ''' RaiseEvent does nothing when no handler is attached, so setting properties before any
        ''' binding exists is harmless.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Request_Company_Save", [Namespace]:="http://schemas.datacontract.org/2004/07/MIROREL"),  _
     System.SerializableAttribute()>  _
    Partial Public Class Request_Company_Save
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Same role as in the load result: it round-trips unknown members and is excluded from
        ''' classic runtime serialization.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Booleans default to False when absent from the data, so an omitted flag reads as off.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AddAsLocationField As Boolean
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AddressCheckField As Boolean
        
        ''' <summary>
        ''' Travels inside the request body as a plain string member, so whoever builds the request
        ''' must set it before sending.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AuthenticationTokenField As String
        
        ''' <summary>
        ''' Holds a reference to a complex record whose own contract defines its members; the setter
        ''' treats any different instance as a change, even if its contents match.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CompanyField As tblCompany_ALL
        
        ''' <summary>
        ''' Arrays compare by reference in the setter, so changing bytes inside the stored array
        ''' raises no notification; only assigning a different array does.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CompanyImageField() As Byte
        
        ''' <summary>
        ''' An integer whose meaning is defined by the service; it defaults to 0 when not set, so
        ''' callers must assign the mode they intend.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private EditModeField As Integer
        
        ''' <summary>
        ''' Like Company, this is a reference to a separately defined record; Nothing is a valid
        ''' value and simply leaves the member empty.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PersonField As tblPerson_ALL
        
        ''' <summary>
        ''' Stores the phone record by reference; swapping in a new instance raises PropertyChanged
        ''' even when the number is unchanged.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PersonPhoneNumberField As tblPersonPhoneNumber_ALL
        
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AddAsLocation() As Boolean
            Get
                Return Me.AddAsLocationField
            End Get
            Set
                If (Me.AddAsLocationField.Equals(value) <> true) Then
                    Me.AddAsLocationField = value
                    Me.RaisePropertyChanged("AddAsLocation")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AddressCheck() As Boolean
            Get
                Return Me.AddressCheckField
            End Get
            Set
                If (Me.AddressCheckField.Equals(value) <> true) Then
                    Me.AddressCheckField = value
                    Me.RaisePropertyChanged("AddressCheck")
                End If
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
        Public Property Company() As tblCompany_ALL
            Get
                Return Me.CompanyField
            End Get
            Set
                If (Object.ReferenceEquals(Me.CompanyField, value) <> true) Then
                    Me.CompanyField = value
                    Me.RaisePropertyChanged("Company")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CompanyImage() As Byte()
            Get
                Return Me.CompanyImageField
            End Get
            Set
                ' A new array with identical bytes is still a different reference, so it replaces
                ' the stored array and raises the event.
                If (Object.ReferenceEquals(Me.CompanyImageField, value) <> true) Then
                    Me.CompanyImageField = value
                    Me.RaisePropertyChanged("CompanyImage")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property EditMode() As Integer
            Get
                Return Me.EditModeField
            End Get
            Set
                ' Assigning 0 to a fresh request raises nothing, because the field already holds
                ' the default 0.
                If (Me.EditModeField.Equals(value) <> true) Then
                    Me.EditModeField = value
                    Me.RaisePropertyChanged("EditMode")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Person() As tblPerson_ALL
            Get
                Return Me.PersonField
            End Get
            Set
                If (Object.ReferenceEquals(Me.PersonField, value) <> true) Then
                    Me.PersonField = value
                    Me.RaisePropertyChanged("Person")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PersonPhoneNumber() As tblPersonPhoneNumber_ALL
            Get
                Return Me.PersonPhoneNumberField
            End Get
            Set
                If (Object.ReferenceEquals(Me.PersonPhoneNumberField, value) <> true) Then
                    Me.PersonPhoneNumberField = value
                    Me.RaisePropertyChanged("PersonPhoneNumber")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The save request exposes its own event, so a client form bound to it can react to each
        ''' field being edited.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Each setter in this class calls this after storing the new value, so listeners that read
        ''' the property during the event see the updated value.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
