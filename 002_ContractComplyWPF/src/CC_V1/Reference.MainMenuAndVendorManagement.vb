' Defines the data contracts that DataContractSerializer exchanges for loading the main menu,
' clicking a main menu group and loading vendor management. Request classes carry an
' authentication token plus a selection, and result classes carry a status code and message plus
' the data to display. Each class maps private fields to data members through public properties
' and keeps unrecognised incoming elements in ExtensionData so they survive a round trip. Setters
' raise INotifyPropertyChanged only when they see a different value, so WPF bindings can show the
' objects directly. Two small hierarchies share members: Request_VendorManagement_Load extends
' Request_Common, Result_VendorManagement_Load extends Result_Status, and each base names its
' subclass as a known type.
Namespace CC_V1
    
    ''' <summary>
    ''' Result of loading the main menu: a status code and message, a CertifiedLots count, a
    ''' LotCertificationID string, and two flat collections, one of groups and one of items. The
    ''' serializer matches the Name and Namespace given in the attribute on the wire, not the class
    ''' name. Renaming the class therefore leaves messages unchanged, but changing Name or Namespace
    ''' stops the two sides from recognising each other's data.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Result_MainMenu_Load", [Namespace]:="http://schemas.datacontract.org/2004/07/MIROREL"),  _
     System.SerializableAttribute()>  _
    Public Class Result_MainMenu_Load
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds elements of an incoming message that match none of this contract's members, so
        ''' reserialising the object writes them back unchanged. It is marked NonSerialized so the
        ''' binary formatter enabled by SerializableAttribute skips it. Only the data contract
        ''' serializer uses it, through the ExtensionData property.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets the binary formatter read a stream that lacks this field and leave it
        ''' at its default of 0. The same holds for every OptionalField field in these classes:
        ''' strings and collections stay Nothing, and Booleans stay False.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CertifiedLotsField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private Col_Model_ListBarGroupField As System.Collections.ObjectModel.ObservableCollection(Of Model_ListBarGroup)
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private Col_Model_ListBarItemField As System.Collections.ObjectModel.ObservableCollection(Of Model_ListBarItem)
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private LotCertificationIDField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private StatusCodeField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private StatusMessageField As String
        
        ''' <summary>
        ''' Browsable(False) hides this member from property grids. The data contract serializer
        ''' fills and reads it itself, so callers only need it to carry unknown data from one object
        ''' to another.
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
        ''' No Name or Order is given, so the wire name is the property name and members are ordered
        ''' alphabetically; renaming a property changes the message format. IsRequired defaults to
        ''' False, so a message without this element leaves the value at 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CertifiedLots() As Integer
            Get
                Return Me.CertifiedLotsField
            End Get
            Set
                ' Integers are compared by value. Setting 5 when the field already holds 5 does
                ' nothing, while going from 0 to 5 stores 5 and raises PropertyChanged with
                ' "CertifiedLots". The serializer also goes through this setter when it reads a
                ' message, but a freshly created object has no handlers attached yet.
                If (Me.CertifiedLotsField.Equals(value) <> true) Then
                    Me.CertifiedLotsField = value
                    Me.RaisePropertyChanged("CertifiedLots")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Col_Model_ListBarGroup() As Global.System.Collections.ObjectModel.ObservableCollection(Of Model_ListBarGroup)
            Get
                Return Me.Col_Model_ListBarGroupField
            End Get
            Set
                ' Collections are compared by reference, so assigning the same
                ' ObservableCollection instance raises nothing even if its items changed. Adds and
                ' removes inside the collection are reported only by the collection's own
                ' CollectionChanged event. Assigning a new collection, or Nothing, raises
                ' "Col_Model_ListBarGroup" so a binding switches to the new list.
                If (Object.ReferenceEquals(Me.Col_Model_ListBarGroupField, value) <> true) Then
                    Me.Col_Model_ListBarGroupField = value
                    Me.RaisePropertyChanged("Col_Model_ListBarGroup")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Col_Model_ListBarItem() As Global.System.Collections.ObjectModel.ObservableCollection(Of Model_ListBarItem)
            Get
                Return Me.Col_Model_ListBarItemField
            End Get
            Set
                If (Object.ReferenceEquals(Me.Col_Model_ListBarItemField, value) <> true) Then
                    Me.Col_Model_ListBarItemField = value
                    Me.RaisePropertyChanged("Col_Model_ListBarItem")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property LotCertificationID() As String
            Get
                Return Me.LotCertificationIDField
            End Get
            Set
                ' Strings are compared by reference, not by content. Two literal "A" values are
                ' interned to one instance and raise nothing. An equal string built at run time,
                ' for example by concatenation or by deserialising, is a different instance and
                ' still raises PropertyChanged.
                If (Object.ReferenceEquals(Me.LotCertificationIDField, value) <> true) Then
                    Me.LotCertificationIDField = value
                    Me.RaisePropertyChanged("LotCertificationID")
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
        
        ''' <summary>
        ''' The event WPF bindings subscribe to; RaisePropertyChanged below is the only place in
        ''' this class that raises it.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected so derived contract classes can notify through this class's event. Visual
        ''' Basic's RaiseEvent does nothing when no handler is attached, so setters may call this at
        ''' any time without a null check. The name passed must match the property name exactly, or
        ''' bound controls will not refresh.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' One group of the main menu list bar, as returned in
    ''' Result_MainMenu_Load.Col_Model_ListBarGroup, with a Key string, display Text, a URL string
    ''' and an integer ListBarGroupID.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Model_ListBarGroup", [Namespace]:="http://schemas.datacontract.org/2004/07/MIROREL"),  _
     System.SerializableAttribute()>  _
    Public Class Model_ListBarGroup
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Key, Text and URL are plain strings with no format checks, and any of them is Nothing if
        ''' the sender omits it.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private KeyField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ListBarGroupIDField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TextField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private URLField As String
        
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
        Public Property Key() As String
            Get
                Return Me.KeyField
            End Get
            Set
                ' Uses the same reference comparison as the other string setters, so assigning
                ' Nothing to a Key that already holds Nothing raises nothing.
                If (Object.ReferenceEquals(Me.KeyField, value) <> true) Then
                    Me.KeyField = value
                    Me.RaisePropertyChanged("Key")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ListBarGroupID() As Integer
            Get
                Return Me.ListBarGroupIDField
            End Get
            Set
                If (Me.ListBarGroupIDField.Equals(value) <> true) Then
                    Me.ListBarGroupIDField = value
                    Me.RaisePropertyChanged("ListBarGroupID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Text() As String
            Get
                Return Me.TextField
            End Get
            Set
                If (Object.ReferenceEquals(Me.TextField, value) <> true) Then
                    Me.TextField = value
                    Me.RaisePropertyChanged("Text")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property URL() As String
            Get
                Return Me.URLField
            End Get
            Set
                If (Object.ReferenceEquals(Me.URLField, value) <> true) Then
                    Me.URLField = value
                    Me.RaisePropertyChanged("URL")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' One entry of the main menu list bar, returned in Result_MainMenu_Load.Col_Model_ListBarItem.
    ''' Items arrive in a collection separate from the groups. The ListBarGroupID carried here is
    ''' the same kind of integer that Model_ListBarGroup carries, and it is the only link between
    ''' the two lists in these types.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Model_ListBarItem", [Namespace]:="http://schemas.datacontract.org/2004/07/MIROREL"),  _
     System.SerializableAttribute()>  _
    Public Class Model_ListBarItem
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private KeyField As String
        
        ''' <summary>
        ''' An item whose message omits this element keeps 0 here, which no group ID distinguishes
        ''' from a real zero.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ListBarGroupIDField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ListBarItemIDField As Integer
        
        ''' <summary>
        ''' TargetURL on an item and URL on a group are separate members with different wire names,
        ''' so the two contracts cannot stand in for each other in a message.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TargetURLField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TextField As String
        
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
        Public Property Key() As String
            Get
                Return Me.KeyField
            End Get
            Set
                If (Object.ReferenceEquals(Me.KeyField, value) <> true) Then
                    Me.KeyField = value
                    Me.RaisePropertyChanged("Key")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ListBarGroupID() As Integer
            Get
                Return Me.ListBarGroupIDField
            End Get
            Set
                If (Me.ListBarGroupIDField.Equals(value) <> true) Then
                    Me.ListBarGroupIDField = value
                    Me.RaisePropertyChanged("ListBarGroupID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ListBarItemID() As Integer
            Get
                Return Me.ListBarItemIDField
            End Get
            Set
                If (Me.ListBarItemIDField.Equals(value) <> true) Then
                    Me.ListBarItemIDField = value
                    Me.RaisePropertyChanged("ListBarItemID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TargetURL() As String
            Get
                Return Me.TargetURLField
            End Get
            Set
                If (Object.ReferenceEquals(Me.TargetURLField, value) <> true) Then
                    Me.TargetURLField = value
                    Me.RaisePropertyChanged("TargetURL")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Text() As String
            Get
                Return Me.TextField
            End Get
            Set
                If (Object.ReferenceEquals(Me.TextField, value) <> true) Then
                    Me.TextField = value
                    Me.RaisePropertyChanged("Text")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Request sent when a main menu group is clicked, holding the caller's authentication token
    ''' and the group's ListBarGroupID; Result_MainMenu_Click answers it. It does not derive from
    ''' Request_Common, so it declares its own AuthenticationToken member.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Request_MainMenu_Click", [Namespace]:="http://schemas.datacontract.org/2004/07/MIROREL"),  _
     System.SerializableAttribute()>  _
    Public Class Request_MainMenu_Click
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' The token string is taken as supplied, and nothing here checks or trims it. With the
        ''' serializer's default settings, Nothing is written as a nil element.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AuthenticationTokenField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ListBarGroupIDField As Integer
        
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
        
        ''' <summary>
        ''' 0 is both the field default and what a message without this element produces, so a group
        ''' ID of 0 cannot be told apart from a missing one.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ListBarGroupID() As Integer
            Get
                Return Me.ListBarGroupIDField
            End Get
            Set
                If (Me.ListBarGroupIDField.Equals(value) <> true) Then
                    Me.ListBarGroupIDField = value
                    Me.RaisePropertyChanged("ListBarGroupID")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Result of a main menu click, holding only StatusCode and StatusMessage. It repeats the
    ''' members of Result_Status instead of inheriting them, so code that accepts a Result_Status
    ''' cannot take this type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Result_MainMenu_Click", [Namespace]:="http://schemas.datacontract.org/2004/07/MIROREL"),  _
     System.SerializableAttribute()>  _
    Public Class Result_MainMenu_Click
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
        
        ''' <summary>
        ''' These members have the same names as in Result_Status, so the two contracts' data
        ''' differs only in the contract name.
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
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Base request that carries only the authentication token.
    ''' KnownType(Request_VendorManagement_Load) lets the data contract serializer read and write
    ''' that subclass where a Request_Common is declared, marking it with xsi:type. A new subclass
    ''' needs its own KnownType entry here, or serialising it as a Request_Common throws.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Request_Common", [Namespace]:="http://schemas.datacontract.org/2004/07/MIROREL"),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(Request_VendorManagement_Load)),  _
     System.SerializableAttribute()>  _
    Public Class Request_Common
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AuthenticationTokenField As String
        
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
        ''' Request_VendorManagement_Load inherits this property, so a vendor management request
        ''' sets its token through this setter and reports the change through this class's
        ''' PropertyChanged event.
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
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Vendor management load request: the inherited AuthenticationToken plus a CompanyID. It has
    ''' no ExtensionData or PropertyChanged of its own and uses those of Request_Common. The
    ''' serializer writes base members before derived ones, so the message lists
    ''' AuthenticationToken, then CompanyID.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Request_VendorManagement_Load", [Namespace]:="http://schemas.datacontract.org/2004/07/MIROREL"),  _
     System.SerializableAttribute()>  _
    Public Class Request_VendorManagement_Load
        Inherits Request_Common
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CompanyIDField As Integer
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CompanyID() As Integer
            Get
                Return Me.CompanyIDField
            End Get
            Set
                ' Calls the protected RaisePropertyChanged inherited from Request_Common. For
                ' example, changing CompanyID from 0 to 12 raises "CompanyID" on the base class's
                ' event, while setting 12 again raises nothing.
                If (Me.CompanyIDField.Equals(value) <> true) Then
                    Me.CompanyIDField = value
                    Me.RaisePropertyChanged("CompanyID")
                End If
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Base result holding StatusCode and StatusMessage, with Result_VendorManagement_Load declared
    ''' as a known type for the same reason as in Request_Common. These types do not define what
    ''' particular StatusCode values mean.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Result_Status", [Namespace]:="http://schemas.datacontract.org/2004/07/MIROREL"),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(Result_VendorManagement_Load)),  _
     System.SerializableAttribute()>  _
    Public Class Result_Status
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
    ''' Vendor management load result: the inherited status members plus five collections, four of
    ''' Model_ListBoxItem entries and one of ViewCCVendorManagement rows. Each setter compares by
    ''' reference, so replacing a list notifies bindings but editing one in place does not raise
    ''' PropertyChanged.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Result_VendorManagement_Load", [Namespace]:="http://schemas.datacontract.org/2004/07/MIROREL"),  _
     System.SerializableAttribute()>  _
    Public Class Result_VendorManagement_Load
        Inherits Result_Status
        
        ''' <summary>
        ''' Each of these collections is Nothing when its element is missing from the message, so
        ''' consumers must check for Nothing before iterating. An element that is present but empty
        ''' yields an empty collection instead.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private Col_CitiesField As System.Collections.ObjectModel.ObservableCollection(Of Model_ListBoxItem)
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private Col_LotInspectionsField As System.Collections.ObjectModel.ObservableCollection(Of Model_ListBoxItem)
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private Col_RCMField As System.Collections.ObjectModel.ObservableCollection(Of Model_ListBoxItem)
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private Col_RCOField As System.Collections.ObjectModel.ObservableCollection(Of Model_ListBoxItem)
        
        ''' <summary>
        ''' The only collection here that is not of Model_ListBoxItem; its element contract is
        ''' ViewCCVendorManagement.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private Col_ViewCCVendorManagementField As System.Collections.ObjectModel.ObservableCollection(Of ViewCCVendorManagement)
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Col_Cities() As Global.System.Collections.ObjectModel.ObservableCollection(Of Model_ListBoxItem)
            Get
                Return Me.Col_CitiesField
            End Get
            Set
                ' Raises through the RaisePropertyChanged inherited from Result_Status, because
                ' this class declares no event of its own.
                If (Object.ReferenceEquals(Me.Col_CitiesField, value) <> true) Then
                    Me.Col_CitiesField = value
                    Me.RaisePropertyChanged("Col_Cities")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Col_LotInspections() As Global.System.Collections.ObjectModel.ObservableCollection(Of Model_ListBoxItem)
            Get
                Return Me.Col_LotInspectionsField
            End Get
            Set
                If (Object.ReferenceEquals(Me.Col_LotInspectionsField, value) <> true) Then
                    Me.Col_LotInspectionsField = value
                    Me.RaisePropertyChanged("Col_LotInspections")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Col_RCM() As Global.System.Collections.ObjectModel.ObservableCollection(Of Model_ListBoxItem)
            Get
                Return Me.Col_RCMField
            End Get
            Set
                If (Object.ReferenceEquals(Me.Col_RCMField, value) <> true) Then
                    Me.Col_RCMField = value
                    Me.RaisePropertyChanged("Col_RCM")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Col_RCO() As Global.System.Collections.ObjectModel.ObservableCollection(Of Model_ListBoxItem)
            Get
                Return Me.Col_RCOField
            End Get
            Set
                If (Object.ReferenceEquals(Me.Col_RCOField, value) <> true) Then
                    Me.Col_RCOField = value
                    Me.RaisePropertyChanged("Col_RCO")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Col_ViewCCVendorManagement() As Global.System.Collections.ObjectModel.ObservableCollection(Of ViewCCVendorManagement)
            Get
                Return Me.Col_ViewCCVendorManagementField
            End Get
            Set
                ' Assigning a new instance raises "Col_Viewccvendormanagement" only when the
                ' reference differs, which is how a binding learns that a fresh list has been
                ' assigned.
                If (Object.ReferenceEquals(Me.Col_ViewCCVendorManagementField, value) <> true) Then
                    Me.Col_ViewCCVendorManagementField = value
                    Me.RaisePropertyChanged("Col_ViewCCVendorManagement")
                End If
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' General list entry used for the Col_Cities, Col_LotInspections, Col_RCM and Col_RCO lists,
    ''' holding an integer ItemID, a display ItemName and an IsSelected flag.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Model_ListBoxItem", [Namespace]:="http://schemas.datacontract.org/2004/07/MIROREL"),  _
     System.SerializableAttribute()>  _
    Public Class Model_ListBoxItem
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' IsSelected is a data member, so a value changed on the client is included whenever the
        ''' item is serialised again. It defaults to False when absent from the message.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IsSelectedField As Boolean
        
        ''' <summary>
        ''' This class defines no equality of its own, so two entries with the same ItemID are still
        ''' different objects to collection lookups.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ItemIDField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ItemNameField As String
        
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
        Public Property IsSelected() As Boolean
            Get
                Return Me.IsSelectedField
            End Get
            Set
                ' Booleans are compared with Equals, so changing True to False raises "IsSelected"
                ' once, while setting False again raises nothing.
                If (Me.IsSelectedField.Equals(value) <> true) Then
                    Me.IsSelectedField = value
                    Me.RaisePropertyChanged("IsSelected")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ItemID() As Integer
            Get
                Return Me.ItemIDField
            End Get
            Set
                If (Me.ItemIDField.Equals(value) <> true) Then
                    Me.ItemIDField = value
                    Me.RaisePropertyChanged("ItemID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ItemName() As String
            Get
                Return Me.ItemNameField
            End Get
            Set
                ' The string the list shows. Its setter compares references like the other string
                ' setters, so an equal but separately built name still raises "ItemName".
                If (Object.ReferenceEquals(Me.ItemNameField, value) <> true) Then
                    Me.ItemNameField = value
                    Me.RaisePropertyChanged("ItemName")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' The same notification helper as in the other contracts. Each class keeps its own copy
        ''' because these types share no common base apart from the two hierarchies.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
