Imports System.ServiceModel

''' <summary>
''' The service contract of CC_V1, as its clients' proxy declares it: operation names, actions and
''' parameter names are the names on the wire.
''' </summary>
<ServiceContract()>
Public Interface ICC_V1

    ''' <summary>
    ''' Every operation takes one request object and answers one result object; renaming an
    ''' operation or a parameter breaks clients built on this contract, even where a name is
    ''' misspelt, such as objRequest_AdminChallange.
    ''' </summary>
    <OperationContract()>
    Function Authenticate(ByVal objRequest_Authenticate As Request_Authenticate) As Result_Authenticate

    ''' <summary>
    ''' Impersonate answers with the same Result_Authenticate as Authenticate, though its parameter
    ''' is named objRequest_Authenticate over a Request_Impersonate.
    ''' </summary>
    <OperationContract()>
    Function Impersonate(ByVal objRequest_Authenticate As Request_Impersonate) As Result_Authenticate

    <OperationContract()>
    Function AdminChallenge(ByVal objRequest_AdminChallange As Request_AdminChallange) As Result_AdminChallenge

    <OperationContract()>
    Function ForgotPassword(ByVal objRequest_ForgotPassword As Request_ForgotPassword) As Result_ForgotPassword

    ''' <summary>
    ''' GetPasswordRules, CompanyInfo_Load and CompanyAddress_Load share Request_Company instead of
    ''' a request type of their own.
    ''' </summary>
    <OperationContract()>
    Function GetPasswordRules(ByVal objRequest_Company As Request_Company) As Result_PasswordRules

    <OperationContract()>
    Function NewPassword(ByVal objRequest_NewPassword As Request_NewPassword) As Result_NewPassword

    ''' <summary>
    ''' The three AuthenticationToken operations each have their own request and result types.
    ''' </summary>
    <OperationContract()>
    Function AuthenticationToken_Save(ByVal pobjRequest As Request_AuthenticationToken_Save) As Result_AuthenticationToken_Save

    <OperationContract()>
    Function AuthenticationToken(ByVal pobjRequest As Request_AuthenticationToken) As Result_AuthenticationToken

    <OperationContract()>
    Function AuthenticationToken_Validate(ByVal pobjRequest As Request_AuthenticationToken_Validate) As Result_AuthenticationToken_Validate

    <OperationContract()>
    Function Logs(ByVal objRequest As Request_Logs) As Result_Logs

    <OperationContract()>
    Function CompanyInfo_Load(ByVal pobjRequest_CompanyInfo_Load As Request_Company) As Result_CompanyInfo_Load

    <OperationContract()>
    Function CompanyAddress_Load(ByVal objRequest_Company As Request_Company) As Result_CompanyAddress_Load

    <OperationContract()>
    Function Company_Save(ByVal objRequest_Company_Save As Request_Company_Save) As Result_Company_Save

    ''' <summary>
    ''' MainMenu_Load and MainMenu_Click take separate request types, though both concern the main
    ''' menu.
    ''' </summary>
    <OperationContract()>
    Function MainMenu_Load(ByVal objRequest_MainMenu_Load As Request_MainMenu_Load) As Result_MainMenu_Load

    <OperationContract()>
    Function MainMenu_Click(ByVal objRequest As Request_MainMenu_Click) As Result_MainMenu_Click

    <OperationContract()>
    Function VendorManagement_Load(ByVal objRequest_VendorManagement_Load As Request_VendorManagement_Load) As Result_VendorManagement_Load

    ''' <summary>
    ''' SharedClasses answers a bare Integer instead of a result object, so it carries no status
    ''' code or message back.
    ''' </summary>
    <OperationContract()>
    Function SharedClasses(ByVal pModel_Validation As Model_Validation) As Integer
End Interface
