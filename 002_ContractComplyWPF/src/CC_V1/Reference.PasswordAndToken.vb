' These classes are data contracts for request and result messages exchanged with a service, all
' under one contract namespace: a password rule row, password change, token request, token save
' and token validation. Each class keeps private backing fields and exposes them through
' DataMember properties. The serializer fills these properties when reading a message and reads
' them when writing one. Each setter raises PropertyChanged only when its comparison finds a
' change, so WPF bindings refresh without redundant notifications. ExtensionData holds any members
' the contract does not declare, so they survive a read-then-write round trip. The classes are
' Partial, so further members can be added in another file of the same class.
Option Strict On
Option Explicit On

Imports System
Imports System.Runtime.Serialization

Namespace CC_V1
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ViewPasswordRestriction_All", [Namespace]:="http://schemas.datacontract.org/2004/07/MIROREL"),  _
     System.SerializableAttribute()>  _
    Partial Public Class ViewPasswordRestriction_All
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Receives any XML members the serializer cannot map to a declared property, and replays
        ''' them when the object is written again. NonSerialized keeps it out of binary Serializable
        ''' streams, where it would have no meaning.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Nullable, so a missing or nil element leaves it Nothing rather than 0. Readers must
        ''' check HasValue before using .Value, or an InvalidOperationException follows.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private lEditModeField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' OptionalField lets a binary Serializable stream that lacks this field still deserialize;
        ''' the field then keeps its default of 0. The same holds for each OptionalField member
        ''' below.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private lOCIDField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private lOLIDField As Integer
        
        ''' <summary>
        ''' Byte limits the group number to 0–255. A message value outside that range fails
        ''' deserialization instead of wrapping.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private lPasswordGroupField As Byte
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private lPasswordOptionIDField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private lPasswordRestrictionDetailIDField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private lPasswordRestrictionMasterIDField As Integer
        
        ''' <summary>
        ''' Every String member here defaults to Nothing when its element is absent, so callers
        ''' should test for Nothing as well as for an empty string.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private szPasswordOptionField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private szPasswordOptionCodeField As String
        
        ''' <summary>
        ''' Held only as text. Nothing in this class compiles the pattern or checks that it is
        ''' valid; a consumer that builds a Regex from it gets any parse error at that point.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private szRegexField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private szValueField As String
        
        ''' <summary>
        ''' Browsable(false) hides this member from property grids. Its setter raises no
        ''' PropertyChanged, unlike the data properties, because it is serializer plumbing and not
        ''' user data.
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
        ''' DataMember with no Order or Name: the wire name equals the property name, and
        ''' DataContractSerializer orders members alphabetically, so here lEditMode precedes lOCID,
        ''' then lOLID. IsRequired defaults to False, so an absent element is accepted and the field
        ''' keeps its default.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property lEditMode() As System.Nullable(Of Integer)
            Get
                Return Me.lEditModeField
            End Get
            Set
                ' Nullable.Equals treats two empty values as equal and an empty value as unequal
                ' to any number. Nothing to Nothing raises no event; Nothing to 3 raises
                ' "lEditMode"; 3 to 3 raises nothing.
                If (Me.lEditModeField.Equals(value) <> true) Then
                    Me.lEditModeField = value
                    Me.RaisePropertyChanged("lEditMode")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property lOCID() As Integer
            Get
                Return Me.lOCIDField
            End Get
            Set
                ' Integer Equals compares by value: a change from 5 to 5 is skipped, while 5 to 6
                ' stores 6 and raises "lOCID". Each Integer and enum setter in these classes
                ' follows this pattern.
                If (Me.lOCIDField.Equals(value) <> true) Then
                    Me.lOCIDField = value
                    ' The string passed must match the property name exactly; WPF bindings look
                    ' the property up by this name, and a rename without updating it would leave
                    ' bound controls stale.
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
        Public Property lPasswordGroup() As Byte
            Get
                Return Me.lPasswordGroupField
            End Get
            Set
                ' The incoming Byte is boxed and compared by value, so assigning 0 to a fresh
                ' instance raises nothing, because 0 is already the default.
                If (Me.lPasswordGroupField.Equals(value) <> true) Then
                    Me.lPasswordGroupField = value
                    Me.RaisePropertyChanged("lPasswordGroup")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property lPasswordOptionID() As Integer
            Get
                Return Me.lPasswordOptionIDField
            End Get
            Set
                If (Me.lPasswordOptionIDField.Equals(value) <> true) Then
                    Me.lPasswordOptionIDField = value
                    Me.RaisePropertyChanged("lPasswordOptionID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property lPasswordRestrictionDetailID() As Integer
            Get
                Return Me.lPasswordRestrictionDetailIDField
            End Get
            Set
                If (Me.lPasswordRestrictionDetailIDField.Equals(value) <> true) Then
                    Me.lPasswordRestrictionDetailIDField = value
                    Me.RaisePropertyChanged("lPasswordRestrictionDetailID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property lPasswordRestrictionMasterID() As Integer
            Get
                Return Me.lPasswordRestrictionMasterIDField
            End Get
            Set
                If (Me.lPasswordRestrictionMasterIDField.Equals(value) <> true) Then
                    Me.lPasswordRestrictionMasterIDField = value
                    Me.RaisePropertyChanged("lPasswordRestrictionMasterID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property szPasswordOption() As String
            Get
                Return Me.szPasswordOptionField
            End Get
            Set
                ' ReferenceEquals compares object identity, not text. Two separate String
                ' instances that both hold "abc" are not the same reference, so assigning one
                ' after the other still stores the value and raises the event. Nothing to Nothing
                ' is the same reference and raises nothing. Each String setter below follows this
                ' rule.
                If (Object.ReferenceEquals(Me.szPasswordOptionField, value) <> true) Then
                    Me.szPasswordOptionField = value
                    Me.RaisePropertyChanged("szPasswordOption")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property szPasswordOptionCode() As String
            Get
                Return Me.szPasswordOptionCodeField
            End Get
            Set
                If (Object.ReferenceEquals(Me.szPasswordOptionCodeField, value) <> true) Then
                    Me.szPasswordOptionCodeField = value
                    Me.RaisePropertyChanged("szPasswordOptionCode")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property szRegex() As String
            Get
                Return Me.szRegexField
            End Get
            Set
                ' Assigning a pattern raises "szRegex" even when its text matches the current one,
                ' if it is a different String instance.
                If (Object.ReferenceEquals(Me.szRegexField, value) <> true) Then
                    Me.szRegexField = value
                    Me.RaisePropertyChanged("szRegex")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property szValue() As String
            Get
                Return Me.szValueField
            End Get
            Set
                If (Object.ReferenceEquals(Me.szValueField, value) <> true) Then
                    Me.szValueField = value
                    Me.RaisePropertyChanged("szValue")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Raised from RaisePropertyChanged after the backing field has been updated, so a handler
        ''' that reads the property sees the new value.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' RaiseEvent does nothing when no handler is attached. Handlers run synchronously on the
        ''' thread that called the setter, which includes the serializer's thread during
        ''' deserialization. Each class declares its own copy of this method and event.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Request_NewPassword", [Namespace]:="http://schemas.datacontract.org/2004/07/MIROREL"),  _
     System.SerializableAttribute()>  _
    Partial Public Class Request_NewPassword
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Request_NewPassword carries four strings: the token, the new and old password, and the
        ''' user name. DataContractSerializer writes them in alphabetical order:
        ''' AuthenticationToken, NewPassword, OldPassword, UserName.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Holds the token text exactly as supplied; no format check happens on this side.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AuthenticationTokenField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NewPasswordField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private OldPasswordField As String
        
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
        Public Property NewPassword() As String
            Get
                Return Me.NewPasswordField
            End Get
            Set
                ' Both password setters use the reference check, so assigning a new String with
                ' the same text still raises the event and updates any bound control.
                If (Object.ReferenceEquals(Me.NewPasswordField, value) <> true) Then
                    Me.NewPasswordField = value
                    Me.RaisePropertyChanged("NewPassword")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property OldPassword() As String
            Get
                Return Me.OldPasswordField
            End Get
            Set
                If (Object.ReferenceEquals(Me.OldPasswordField, value) <> true) Then
                    Me.OldPasswordField = value
                    Me.RaisePropertyChanged("OldPassword")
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
        
        ''' <summary>
        ''' Each setter passes a literal name such as "UserName", which must stay in step with the
        ''' property name for binding updates to arrive.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Result_NewPassword", [Namespace]:="http://schemas.datacontract.org/2004/07/MIROREL"),  _
     System.SerializableAttribute()>  _
    Partial Public Class Result_NewPassword
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' A reply that omits StatusCode leaves this at 0, which cannot be told apart from a reply
        ''' that sends 0 explicitly.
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
                ' For example, a reply with StatusCode 2 sets 0 to 2 and raises "StatusCode" once;
                ' setting 2 again afterwards raises nothing.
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
                ' The message text is stored as received. Nothing in the class ties StatusMessage
                ' to StatusCode, so either may arrive without the other.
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
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Request_AuthenticationToken_Save", [Namespace]:="http://schemas.datacontract.org/2004/07/MIROREL"),  _
     System.SerializableAttribute()>  _
    Partial Public Class Request_AuthenticationToken_Save
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Request_AuthenticationToken_Save sends a token together with two enum values. The enums
        ''' cross the wire by their member names, not their numbers.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AuthenticationTokenField As String
        
        ''' <summary>
        ''' When the message omits this member, the field holds the enum's zero value. A value that
        ''' is not a member of Enums_SoltaZoEditMode fails deserialization.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private EditModeField As Enums_SoltaZoEditMode
        
        ''' <summary>
        ''' When the message omits this member, the field holds the enum's zero value, whether or
        ''' not the enum declares a member for 0.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ModuleIDField As Enums_SoltaZoModules
        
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
        ''' EditMode is exposed with the enum type, so callers assign named members. A number cast
        ''' to the enum compiles but may still fail when the serializer writes it, if no member has
        ''' that value.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property EditMode() As Enums_SoltaZoEditMode
            Get
                Return Me.EditModeField
            End Get
            Set
                ' The enum values are compared by value after boxing, so the event fires only when
                ' the member actually changes.
                If (Me.EditModeField.Equals(value) <> true) Then
                    Me.EditModeField = value
                    Me.RaisePropertyChanged("EditMode")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ModuleID() As Enums_SoltaZoModules
            Get
                Return Me.ModuleIDField
            End Get
            Set
                ' Uses the same enum-by-value comparison as EditMode. Assigning the member that is
                ' already set raises nothing.
                If (Me.ModuleIDField.Equals(value) <> true) Then
                    Me.ModuleIDField = value
                    Me.RaisePropertyChanged("ModuleID")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Result_AuthenticationToken_Save", [Namespace]:="http://schemas.datacontract.org/2004/07/MIROREL"),  _
     System.SerializableAttribute()>  _
    Partial Public Class Result_AuthenticationToken_Save
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Same shape as Result_NewPassword: StatusCode is 0 and StatusMessage is Nothing when the
        ''' reply leaves them out.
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
                ' Raises "StatusCode" only on a real change, so a caller polling the same status
                ' twice gets one notification.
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
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Request_AuthenticationToken", [Namespace]:="http://schemas.datacontract.org/2004/07/MIROREL"),  _
     System.SerializableAttribute()>  _
    Partial Public Class Request_AuthenticationToken
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Login request for a token. ModuleID here is a plain Integer, unlike the
        ''' Enums_SoltaZoModules used by the save and validate requests, so any number
        ''' passes through on this side.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Absent in a message, this stays 0. Callers set it directly with any Integer, for example
        ''' 7, and it is written as 7 with no membership check on this side.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ModuleIDField As Integer
        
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
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ModuleID() As Integer
            Get
                Return Me.ModuleIDField
            End Get
            Set
                ' The Integer compare means moving from 7 to 7 raises nothing, while 7 to 8 raises
                ' "ModuleID".
                If (Me.ModuleIDField.Equals(value) <> true) Then
                    Me.ModuleIDField = value
                    Me.RaisePropertyChanged("ModuleID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Password() As String
            Get
                Return Me.PasswordField
            End Get
            Set
                ' Uses the reference check like the other strings; the value is kept in a regular
                ' managed String and written into the outgoing message as is.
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
                ' Wire order for this request is ModuleID, Password, UserName, from the
                ' alphabetical rule for DataMember without Order.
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
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Result_AuthenticationToken", [Namespace]:="http://schemas.datacontract.org/2004/07/MIROREL"),  _
     System.SerializableAttribute()>  _
    Partial Public Class Result_AuthenticationToken
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Filled from the reply. It stays Nothing if the reply omits it, so callers should check
        ''' it together with StatusCode before using it.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AuthenticationTokenField As String
        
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
        ''' This is the value a caller would then place in the AuthenticationToken member of the
        ''' save and validate requests, which use the same name.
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
        Public Property StatusCode() As Integer
            Get
                Return Me.StatusCodeField
            End Get
            Set
                ' Raises "StatusCode" only when the received number differs from the current one,
                ' starting from the default 0.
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
                ' Raises "StatusMessage" on each new String instance, even when the text repeats
                ' an earlier message.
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
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Request_AuthenticationToken_Validate", [Namespace]:="http://schemas.datacontract.org/2004/07/MIROREL"),  _
     System.SerializableAttribute()>  _
    Partial Public Class Request_AuthenticationToken_Validate
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Carries the token to be checked. It is sent as is, with no trimming or format check
        ''' here.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AuthenticationTokenField As String
        
        ''' <summary>
        ''' Typed with the same enum as ModuleID in the save request, so only named members
        ''' serialize; a missing element leaves the zero value.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private Module_Field As Enums_SoltaZoModules
        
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
        ''' Without a Name on DataMember, the element on the wire is "Module_", underscore included.
        ''' Renaming the property changes the element name and would stop it from matching the
        ''' contract.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Module_() As Enums_SoltaZoModules
            Get
                Return Me.Module_Field
            End Get
            Set
                ' Enum compare by value: re-assigning the current member raises nothing.
                If (Me.Module_Field.Equals(value) <> true) Then
                    Me.Module_Field = value
                    Me.RaisePropertyChanged("Module_")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Result_AuthenticationToken_Validate", [Namespace]:="http://schemas.datacontract.org/2004/07/MIROREL"),  _
     System.SerializableAttribute()>  _
    Partial Public Class Result_AuthenticationToken_Validate
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Kept as text, not DateTime. No parsing or culture conversion happens here, so callers
        ''' must parse it themselves and handle a Nothing or malformed value.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private LastUpdateDateField As String
        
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
        Public Property LastUpdateDate() As String
            Get
                Return Me.LastUpdateDateField
            End Get
            Set
                ' A new String instance holding the same date text still counts as a change under
                ' the reference check and raises "LastUpdateDate".
                If (Object.ReferenceEquals(Me.LastUpdateDateField, value) <> true) Then
                    Me.LastUpdateDateField = value
                    Me.RaisePropertyChanged("LastUpdateDate")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property StatusCode() As Integer
            Get
                Return Me.StatusCodeField
            End Get
            Set
                ' Default 0 when the reply omits StatusCode, the same as the other result classes.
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
                ' StatusMessage is independent of StatusCode and LastUpdateDate; any of the three
                ' may be absent from a reply.
                If (Object.ReferenceEquals(Me.StatusMessageField, value) <> true) Then
                    Me.StatusMessageField = value
                    Me.RaisePropertyChanged("StatusMessage")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Like every class here, the notification is raised only from this class's own setters.
        ''' ExtensionData changes never reach it.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
