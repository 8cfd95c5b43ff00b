Imports System.Net
Imports System.Xml.Linq
Imports Xunit

''' <summary>
''' Checks the service's published schema against the operation and parameter element names the
''' client proxy sends, so a rename on either side fails here instead of as a call whose element the
''' other side doesn't recognise.
''' </summary>
Public Class HostingTests

    ''' <summary>
    ''' The operations and parameter names of the client's proxy (CC_V1/Reference.EnumsAndServiceContract.vb): the element names on the wire.
    ''' </summary>
    Private Shared ReadOnly ProxyOperations As String(,) = {
        {"Authenticate", "objRequest_Authenticate"},
        {"Impersonate", "objRequest_Authenticate"},
        {"AdminChallenge", "objRequest_AdminChallange"},
        {"ForgotPassword", "objRequest_ForgotPassword"},
        {"GetPasswordRules", "objRequest_Company"},
        {"NewPassword", "objRequest_NewPassword"},
        {"AuthenticationToken_Save", "pobjRequest"},
        {"AuthenticationToken", "pobjRequest"},
        {"AuthenticationToken_Validate", "pobjRequest"},
        {"Logs", "objRequest"},
        {"CompanyInfo_Load", "pobjRequest_CompanyInfo_Load"},
        {"CompanyAddress_Load", "objRequest_Company"},
        {"Company_Save", "objRequest_Company_Save"},
        {"MainMenu_Load", "objRequest_MainMenu_Load"},
        {"MainMenu_Click", "objRequest"},
        {"VendorManagement_Load", "objRequest_VendorManagement_Load"},
        {"SharedClasses", "pModel_Validation"}}

    <Fact>
    Public Sub ServiceDescriptionOffersEveryProxyOperation()
        Dim xs As XNamespace = "http://www.w3.org/2001/XMLSchema"
        ' The xsd0 document's top-level xs:element entries are the operation wrappers; each row of
        ' ProxyOperations names one of them and the element nested inside it.
        Dim objSchema = XDocument.Parse(New WebClient().DownloadString(Service.Address & "?xsd=xsd0"))
        For i = 0 To ProxyOperations.GetLength(0) - 1
            Dim strOperation = ProxyOperations(i, 0)
            ' Single throws if the schema has no top-level element of that name, or more than one,
            ' so a missing or duplicated operation fails as well.
            Dim objElement = objSchema.Root.Elements(xs + "element").Single(Function(e) e.@name = strOperation)
            ' The wrapper must hold exactly one nested element, and it must carry the parameter
            ' name; for example, Authenticate holds objRequest_Authenticate.
            Assert.Equal(ProxyOperations(i, 1), objElement.Descendants(xs + "element").Single().@name)
        Next
    End Sub

End Class
