' Declares the client-side WCF types for the CC_V1 service: two data-contract enums and the ICC_V1
' service contract through which calls to the service are made. The enums take their XML type
' names and the RC_Common namespace from their attributes, so they match the service's own types
' whatever their VB names are. Each operation appears twice, once blocking and once returning a
' Task. Both forms of a pair carry the same Action and ReplyAction, so WCF treats them as one
' operation. Option Strict On turns implicit narrowing conversions, such as Integer to either
' enum, into compile errors, so such values must be converted explicitly.
Option Strict On
Option Explicit On

Imports System
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports System.Threading.Tasks

Namespace CC_V1
    
    ''' <summary>
    ''' The Name and Namespace given here, not the VB name Enums_SoltaZoEditMode, are what the XML
    ''' type is called on the wire; they must match the service's RC_Common contract exactly, or
    ''' EditMode values sent in either direction will not deserialize.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")>  _
    <System.Runtime.Serialization.DataContractAttribute(Name:="Enums_SoltaZo.EditMode", [Namespace]:="http://schemas.datacontract.org/2004/07/RC_Common")>  _
    Public Enum Enums_SoltaZoEditMode
        
        ''' <summary>
        ''' None is the zero value, so an EditMode field that is never assigned defaults to None and
        ''' still serializes, because it is a listed member; the Modules enum below has no such zero
        ''' member.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        None = 0
        
        ''' <summary>
        ''' Each member is marked EnumMember with no Value, so the serializer writes its name, for
        ''' example the text Add, not the number 1; renumbering changes only local integer casts and
        ''' comparisons, while renaming changes the wire form.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Add = 1
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Update = 2
        
        ''' <summary>
        ''' Delete is the highest member; an Integer such as 4 converted into this enum with CType
        ''' is accepted by VB but has no member name, so DataContractSerializer throws when asked to
        ''' serialize it.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Delete = 3
    End Enum
    
    '''<summary>
    '''Describes application modules for identification and membership validation
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")>  _
    <System.Runtime.Serialization.DataContractAttribute(Name:="Enums_SoltaZo.Modules", [Namespace]:="http://schemas.datacontract.org/2004/07/RC_Common")>  _
    Public Enum Enums_SoltaZoModules
        
        '''<summary>
        '''Represents the Desktop Module
        '''</summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        RCD = 1
        
        '''<summary>
        '''Represents the Management Module
        '''</summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        RCM = 2
        
        '''<summary>
        '''Represents the Vendor Connect Module
        '''</summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        VC = 3
        
        '''<summary>
        '''Represents the RepoRoute Module
        '''</summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        RepoRoute = 4
        
        '''<summary>
        '''Represents the Contract Comply Module
        '''</summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        CC = 5
        
        '''<summary>
        '''Represents the Title Check Module
        '''</summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        TC = 6
        
        '''<summary>
        '''Represents the RepoIntel Module
        '''</summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        RepoIntel = 7
        
        '''<summary>
        '''Represents the LPRKloud Module
        '''</summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        LPRKloud = 8
        
        '''<summary>
        '''Represents the RDNiRepo Module
        '''</summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        RDNiRepo = 9
        
        '''<summary>
        '''Represents the iRepoRDN  Module
        '''</summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        IRepoRDN = 10
        
        '''<summary>
        '''Represents the DRN Module
        '''</summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        DRN = 11
        
        '''<summary>
        '''Represents the MQ (messaging-service) Module
        '''</summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        MQ = 12
        
        '''<summary>
        '''Represents the AutoIMS Module
        '''</summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        AutoIMS = 13
        
        '''<summary>
        '''Represents the Vendor WebServices Module
        '''</summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        VendorWebServices = 14
        
        '''<summary>
        '''Represents the Lender WebServices Module
        '''</summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        LenderWebServices = 15
        
        '''<summary>
        '''Represents the Invoice WebServices Module
        '''</summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        InvoiceWebServices = 16
        
        '''<summary>
        '''Represents the PriOS Module
        '''</summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Prios = 17
        
        '''<summary>
        '''Represents AribaInvoiceService
        '''</summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        AribaInvoiceService = 18
        
        '''<summary>
        '''Represents Automated Invoicing
        '''</summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        AutomatedInvoicing = 19
        
        '''<summary>
        '''Represents the Quickbooks integration
        '''</summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        QuickBooks = 20
        
        '''<summary>
        '''Represents the CNI integration
        '''</summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        CNI = 21
        
        '''<summary>
        '''Represents the PlatePurchase integration
        '''</summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        PlatePurchase = 22
        
        '''<summary>
        '''Respresents Portfolio Monitoring
        '''</summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        PortfolioMonitoring = 23
        
        '''<summary>
        '''Represents Impound Release
        '''</summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        ImpoundRelease = 24
        
        '''<summary>
        '''Represents MV Trac Integration
        '''</summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        MVTracIntegration = 25
        
        '''<summary>
        '''Represents OptimizedRemarketing
        '''</summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        OptimizedRemarketing = 26
        
        '''<summary>
        '''Represents VehicleValue
        '''</summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        VehicleValue = 27
        
        '''<summary>
        '''Represents AssetTransport
        '''</summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        AssetTransport = 28
        
        '''<summary>
        '''Represents CutAndShipKeys
        '''</summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        CutAndShipKeys = 29
        
        '''<summary>
        '''Represents FieldServices
        '''</summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        FieldServices = 30
        
        ''' <summary>
        ''' RepoIntelUser (31) is a separate member from RepoIntel (7), and the serializer writes
        ''' and reads the member name. Neither the gap between 38 and the 1000-range members
        ''' (ExternalModule, IRepo, Brivano) nor the lack of a 0 member affects the wire. They
        ''' matter only in code, where an unassigned value of this enum equals 0 and so has no name
        ''' to be serialized under.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        RepoIntelUser = 31
        
        ''' <summary>
        ''' Name matching is case-sensitive, so MBSIQ here and CalmeTecQImport below are separate values
        ''' that cannot be swapped.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        MBSIQ = 32
        
        '''<summary>
        '''Represents CAN Membership (CarsApprovedNetwork)
        '''</summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        CanMembership = 33
        
        '''<summary>
        '''Represents CarsCertification
        '''</summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        CarsCertification = 34
        
        '''<summary>
        '''Represents Assignment Outsource (aka LoanVantage)
        '''</summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        AssignmentOutsource = 35
        
        '''<summary>
        '''Represents CalmeTecQ
        '''</summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        CalmeTecQImport = 36
        
        '''<summary>
        '''Represents ACA Integration
        '''</summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        ACA = 37
        
        '''<summary>
        '''Represents ProcessKeys
        '''</summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        ProcessKeys = 38
        
        '''<summary>
        '''Represents an external module
        '''</summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        ExternalModule = 1000
        
        '''<summary>
        '''Represents the Vendor IRepo Module
        '''</summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        IRepo = 1001
        
        '''<summary>
        '''Represents the Brivano web application
        '''</summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Brivano = 1002
    End Enum
    
    '''<summary>
    '''CC_V1 client proxy
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="CC_V1.ICC_V1")>  _
    Public Interface ICC_V1
        
        ''' <summary>
        ''' The Action and ReplyAction URIs are the SOAP actions the request and reply carry; they
        ''' must equal the ones the service declares or the call fails with an action-not-supported
        ''' fault, and tempuri.org is WCF's default namespace for contracts that set none.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICC_V1/Authenticate", ReplyAction:="http://tempuri.org/ICC_V1/AuthenticateResponse")>  _
        Function Authenticate(ByVal objRequest_Authenticate As Request_Authenticate) As Result_Authenticate
        
        ''' <summary>
        ''' Because this Task-returning method has the Async suffix and the same Action as
        ''' Authenticate, WCF folds both into one operation; awaiting it leaves the calling thread
        ''' free, which matters when the caller is the WPF UI thread.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICC_V1/Authenticate", ReplyAction:="http://tempuri.org/ICC_V1/AuthenticateResponse")>  _
        Function AuthenticateAsync(ByVal objRequest_Authenticate As Request_Authenticate) As System.Threading.Tasks.Task(Of Result_Authenticate)
        
        ''' <summary>
        ''' Impersonate takes a Request_Impersonate but answers with the same Result_Authenticate
        ''' type as Authenticate, so code that handles an authentication result can handle this
        ''' reply unchanged.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICC_V1/Impersonate", ReplyAction:="http://tempuri.org/ICC_V1/ImpersonateResponse")>  _
        Function Impersonate(ByVal objRequest_Authenticate As Request_Impersonate) As Result_Authenticate
        
        ''' <summary>
        ''' As with every Async twin here, a fault returned by the service arrives through the
        ''' returned task and is thrown where the task is awaited, not where the method is called.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICC_V1/Impersonate", ReplyAction:="http://tempuri.org/ICC_V1/ImpersonateResponse")>  _
        Function ImpersonateAsync(ByVal objRequest_Authenticate As Request_Impersonate) As System.Threading.Tasks.Task(Of Result_Authenticate)
        
        ''' <summary>
        ''' The Action is the literal string given here, built from the operation name
        ''' AdminChallenge; the spelling of the request type Request_AdminChallange plays no part in
        ''' it.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICC_V1/AdminChallenge", ReplyAction:="http://tempuri.org/ICC_V1/AdminChallengeResponse")>  _
        Function AdminChallenge(ByVal objRequest_AdminChallange As Request_AdminChallange) As Result_AdminChallenge
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICC_V1/AdminChallenge", ReplyAction:="http://tempuri.org/ICC_V1/AdminChallengeResponse")>  _
        Function AdminChallengeAsync(ByVal objRequest_AdminChallange As Request_AdminChallange) As System.Threading.Tasks.Task(Of Result_AdminChallenge)
        
        ''' <summary>
        ''' No operation in this contract sets IsOneWay, so ForgotPassword, like the rest, is
        ''' request-reply: the synchronous form blocks until the ForgotPasswordResponse arrives, a
        ''' fault comes back, or the binding's timeout expires.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICC_V1/ForgotPassword", ReplyAction:="http://tempuri.org/ICC_V1/ForgotPasswordResponse")>  _
        Function ForgotPassword(ByVal objRequest_ForgotPassword As Request_ForgotPassword) As Result_ForgotPassword
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICC_V1/ForgotPassword", ReplyAction:="http://tempuri.org/ICC_V1/ForgotPasswordResponse")>  _
        Function ForgotPasswordAsync(ByVal objRequest_ForgotPassword As Request_ForgotPassword) As System.Threading.Tasks.Task(Of Result_ForgotPassword)
        
        ''' <summary>
        ''' GetPasswordRules, CompanyInfo_Load and CompanyAddress_Load all take the same
        ''' Request_Company type, so one populated request object can be passed to each of them.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICC_V1/GetPasswordRules", ReplyAction:="http://tempuri.org/ICC_V1/GetPasswordRulesResponse")>  _
        Function GetPasswordRules(ByVal objRequest_Company As Request_Company) As Result_PasswordRules
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICC_V1/GetPasswordRules", ReplyAction:="http://tempuri.org/ICC_V1/GetPasswordRulesResponse")>  _
        Function GetPasswordRulesAsync(ByVal objRequest_Company As Request_Company) As System.Threading.Tasks.Task(Of Result_PasswordRules)
        
        ''' <summary>
        ''' The contract places no constraint on the content of Request_NewPassword; any check
        ''' against the rules returned by GetPasswordRules is not expressed in this interface.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICC_V1/NewPassword", ReplyAction:="http://tempuri.org/ICC_V1/NewPasswordResponse")>  _
        Function NewPassword(ByVal objRequest_NewPassword As Request_NewPassword) As Result_NewPassword
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICC_V1/NewPassword", ReplyAction:="http://tempuri.org/ICC_V1/NewPasswordResponse")>  _
        Function NewPasswordAsync(ByVal objRequest_NewPassword As Request_NewPassword) As System.Threading.Tasks.Task(Of Result_NewPassword)
        
        ''' <summary>
        ''' The three AuthenticationToken operations (_Save, the plain one and _Validate) each have
        ''' their own request and result types; nothing in this contract, such as session initiating
        ''' or terminating flags, ties them together or fixes an order of calls.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICC_V1/AuthenticationToken_Save", ReplyAction:="http://tempuri.org/ICC_V1/AuthenticationToken_SaveResponse")>  _
        Function AuthenticationToken_Save(ByVal pobjRequest As Request_AuthenticationToken_Save) As Result_AuthenticationToken_Save
        
        ''' <summary>
        ''' This shares the AuthenticationToken_Save Action with the method above; choosing between
        ''' the two changes only how the caller waits, not the message that is sent.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICC_V1/AuthenticationToken_Save", ReplyAction:="http://tempuri.org/ICC_V1/AuthenticationToken_SaveResponse")>  _
        Function AuthenticationToken_SaveAsync(ByVal pobjRequest As Request_AuthenticationToken_Save) As System.Threading.Tasks.Task(Of Result_AuthenticationToken_Save)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICC_V1/AuthenticationToken", ReplyAction:="http://tempuri.org/ICC_V1/AuthenticationTokenResponse")>  _
        Function AuthenticationToken(ByVal pobjRequest As Request_AuthenticationToken) As Result_AuthenticationToken
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICC_V1/AuthenticationToken", ReplyAction:="http://tempuri.org/ICC_V1/AuthenticationTokenResponse")>  _
        Function AuthenticationTokenAsync(ByVal pobjRequest As Request_AuthenticationToken) As System.Threading.Tasks.Task(Of Result_AuthenticationToken)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICC_V1/AuthenticationToken_Validate", ReplyAction:="http://tempuri.org/ICC_V1/AuthenticationToken_ValidateResponse")>  _
        Function AuthenticationToken_Validate(ByVal pobjRequest As Request_AuthenticationToken_Validate) As Result_AuthenticationToken_Validate
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICC_V1/AuthenticationToken_Validate", ReplyAction:="http://tempuri.org/ICC_V1/AuthenticationToken_ValidateResponse")>  _
        Function AuthenticationToken_ValidateAsync(ByVal pobjRequest As Request_AuthenticationToken_Validate) As System.Threading.Tasks.Task(Of Result_AuthenticationToken_Validate)
        
        ''' <summary>
        ''' Logs follows the same request-reply pattern, so even a logging call in its synchronous
        ''' form holds the caller until the service replies.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICC_V1/Logs", ReplyAction:="http://tempuri.org/ICC_V1/LogsResponse")>  _
        Function Logs(ByVal objRequest As Request_Logs) As Result_Logs
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICC_V1/Logs", ReplyAction:="http://tempuri.org/ICC_V1/LogsResponse")>  _
        Function LogsAsync(ByVal objRequest As Request_Logs) As System.Threading.Tasks.Task(Of Result_Logs)
        
        ''' <summary>
        ''' Parameter names such as pobjRequest_CompanyInfo_Load become element names in the request
        ''' body, so renaming one here without the service doing the same breaks the match between
        ''' the argument and what the service reads.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICC_V1/CompanyInfo_Load", ReplyAction:="http://tempuri.org/ICC_V1/CompanyInfo_LoadResponse")>  _
        Function CompanyInfo_Load(ByVal pobjRequest_CompanyInfo_Load As Request_Company) As Result_CompanyInfo_Load
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICC_V1/CompanyInfo_Load", ReplyAction:="http://tempuri.org/ICC_V1/CompanyInfo_LoadResponse")>  _
        Function CompanyInfo_LoadAsync(ByVal pobjRequest_CompanyInfo_Load As Request_Company) As System.Threading.Tasks.Task(Of Result_CompanyInfo_Load)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICC_V1/CompanyAddress_Load", ReplyAction:="http://tempuri.org/ICC_V1/CompanyAddress_LoadResponse")>  _
        Function CompanyAddress_Load(ByVal objRequest_Company As Request_Company) As Result_CompanyAddress_Load
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICC_V1/CompanyAddress_Load", ReplyAction:="http://tempuri.org/ICC_V1/CompanyAddress_LoadResponse")>  _
        Function CompanyAddress_LoadAsync(ByVal objRequest_Company As Request_Company) As System.Threading.Tasks.Task(Of Result_CompanyAddress_Load)
        
        ''' <summary>
        ''' Company_Save is the only company operation with its own request type; the two load
        ''' operations above reuse Request_Company.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICC_V1/Company_Save", ReplyAction:="http://tempuri.org/ICC_V1/Company_SaveResponse")>  _
        Function Company_Save(ByVal objRequest_Company_Save As Request_Company_Save) As Result_Company_Save
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICC_V1/Company_Save", ReplyAction:="http://tempuri.org/ICC_V1/Company_SaveResponse")>  _
        Function Company_SaveAsync(ByVal objRequest_Company_Save As Request_Company_Save) As System.Threading.Tasks.Task(Of Result_Company_Save)
        
        ''' <summary>
        ''' MainMenu_Load and MainMenu_Click are separate operations with their own request types,
        ''' so loading the menu and reacting to a click are each a full round trip to the service.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICC_V1/MainMenu_Load", ReplyAction:="http://tempuri.org/ICC_V1/MainMenu_LoadResponse")>  _
        Function MainMenu_Load(ByVal objRequest_MainMenu_Load As Request_MainMenu_Load) As Result_MainMenu_Load
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICC_V1/MainMenu_Load", ReplyAction:="http://tempuri.org/ICC_V1/MainMenu_LoadResponse")>  _
        Function MainMenu_LoadAsync(ByVal objRequest_MainMenu_Load As Request_MainMenu_Load) As System.Threading.Tasks.Task(Of Result_MainMenu_Load)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICC_V1/MainMenu_Click", ReplyAction:="http://tempuri.org/ICC_V1/MainMenu_ClickResponse")>  _
        Function MainMenu_Click(ByVal objRequest As Request_MainMenu_Click) As Result_MainMenu_Click
        
        ''' <summary>
        ''' The Async form of MainMenu_Click lets a click handler await the reply instead of
        ''' blocking the UI thread while the service responds.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICC_V1/MainMenu_Click", ReplyAction:="http://tempuri.org/ICC_V1/MainMenu_ClickResponse")>  _
        Function MainMenu_ClickAsync(ByVal objRequest As Request_MainMenu_Click) As System.Threading.Tasks.Task(Of Result_MainMenu_Click)
        
        ''' <summary>
        ''' VendorManagement_Load takes its own Request_VendorManagement_Load rather than the shared
        ''' Request_Company.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICC_V1/VendorManagement_Load", ReplyAction:="http://tempuri.org/ICC_V1/VendorManagement_LoadResponse")>  _
        Function VendorManagement_Load(ByVal objRequest_VendorManagement_Load As Request_VendorManagement_Load) As Result_VendorManagement_Load
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICC_V1/VendorManagement_Load", ReplyAction:="http://tempuri.org/ICC_V1/VendorManagement_LoadResponse")>  _
        Function VendorManagement_LoadAsync(ByVal objRequest_VendorManagement_Load As Request_VendorManagement_Load) As System.Threading.Tasks.Task(Of Result_VendorManagement_Load)
        
        ''' <summary>
        ''' SharedClasses is the only operation that returns a plain Integer rather than a Result_
        ''' type; the value comes back as a primitive in the reply body.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICC_V1/SharedClasses", ReplyAction:="http://tempuri.org/ICC_V1/SharedClassesResponse")>  _
        Function SharedClasses(ByVal pModel_Validation As Model_Validation) As Integer
        
        ''' <summary>
        ''' The async twin yields Task(Of Integer), so awaiting it gives the same primitive result
        ''' as the blocking call.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ICC_V1/SharedClasses", ReplyAction:="http://tempuri.org/ICC_V1/SharedClassesResponse")>  _
        Function SharedClassesAsync(ByVal pModel_Validation As Model_Validation) As System.Threading.Tasks.Task(Of Integer)
    End Interface
    
End Namespace
