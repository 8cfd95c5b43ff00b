Imports ZenDeskConnectorV1
Imports Common
Imports ZendeskApi_v2.Models.Metrics
Imports System.Web.Script.Serialization
Imports System.Web
Imports System.Reflection
Imports TwilioConnector

Imports Infragistics.Documents.Excel
Imports System.ServiceModel
Imports System.ServiceModel.Web

Imports HelperLibrary


''' <summary>
''' Implements ICC_V1 as a thin service layer in which every operation hands its work to a MIROREL
''' logic class. Most operations first build a Logic_VerifyAuthenticationToken from the caller's
''' token. They call the logic class only when boolVerified is True, and many pass the verifier
''' along so the logic layer knows the caller. The methods share one status convention: 2 means the
''' token did not verify, and 999 means an unexpected exception whose text goes back to the caller.
''' On success, the status comes from the logic layer's own result.
''' </summary>
Public Class CC_V1
    Implements ICC_V1


#Region "Authentication"

    Public Function Authenticate(objRequest_Authenticate As Request_Authenticate) As Result_Authenticate Implements ICC_V1.Authenticate


        ' This check runs before any Try, so a ModuleID equal to its type's default value is
        ' thrown straight to the service caller instead of coming back as a status code on the
        ' result.
        If objRequest_Authenticate.ModuleID = Nothing Then
            Throw New ArgumentNullException("objRequest_Authenticate.ModuleID")
        End If
        ' The new instance is replaced by whatever fn_Auth_Login returns. Exceptions from
        ' decrypting the setting or from the login itself are not caught in this method, so they
        ' reach the caller and are not written to the event log.
        Dim Results_Authenticate As New Result_Authenticate
        Dim logAuth As New MIROREL.Logic_Authentication(HelperLibrary.Helper_EncryptDecrypt.DecryptString(My.Settings.BrivaNoConnectionString))
        Results_Authenticate = logAuth.fn_Auth_Login(objRequest_Authenticate)
        Return Results_Authenticate
        
    End Function

    ''' <summary>
    ''' Impersonate verifies the AdminAuthenticationToken, not an ordinary user token. Only when
    ''' that token verifies does fn_Auth_Impersonate build the Result_Authenticate for the requested
    ''' company.
    ''' </summary>
    Public Function Impersonate(objRequest As Request_Impersonate) As Result_Authenticate Implements ICC_V1.Impersonate


        ' A CompanyID of 0 counts as absent and raises ArgumentNullException. Because this happens
        ' before the Try, it is thrown to the caller rather than turned into status 2 or 999.
        If (objRequest.CompanyID = 0) Then
            Throw New ArgumentNullException("objRequest.CompanyID")
        End If

        If (objRequest.AdminAuthenticationToken Is Nothing) Then
            Throw New ArgumentNullException("objRequest.AdminAuthenticationToken")
        End If

        Dim Results_Authenticate As New Result_Authenticate

        Try
            ' The verifier receives the token and a freshly decrypted connection string in its
            ' constructor, and reports the outcome through boolVerified. The setting is decrypted
            ' again below for the logic object, so each verified request decrypts it twice.
            Dim logVerifyAuthenticationToken As New MIROREL.Logic_VerifyAuthenticationToken(objRequest.AdminAuthenticationToken, HelperLibrary.Helper_EncryptDecrypt.DecryptString(My.Settings.BrivaNoConnectionString))

            If logVerifyAuthenticationToken.boolVerified = True Then

                Dim logAuth As New MIROREL.Logic_Authentication(HelperLibrary.Helper_EncryptDecrypt.DecryptString(My.Settings.BrivaNoConnectionString))
                Results_Authenticate = logAuth.fn_Auth_Impersonate(objRequest)

            Else
                ' Status 2 with this fixed message is the token-failure answer used throughout the
                ' class, so callers can branch on the code without parsing the text.
                Results_Authenticate.StatusCode = 2
                Results_Authenticate.StatusMessage = "Failed to Verify Authentication Token"

            End If
        Catch ex As Exception
            ' The event log gets the stack trace and the message as separate fields. The caller
            ' instead receives ex.ToString, which combines the exception type, message and stack
            ' trace in one string.
            Helper_EventLogger.CreateErrorLogEntry(Me.GetType().FullName, MethodBase.GetCurrentMethod().ToString(), "Impersonate", ex.StackTrace, ex.Message, EventLogEntryType.Error)
            Results_Authenticate.StatusCode = 999
            Results_Authenticate.StatusMessage = ex.ToString

        End Try


        Return Results_Authenticate

    End Function

    Public Function AdminChallenge(pobjRequest As Request_AdminChallange) As Result_AdminChallenge Implements ICC_V1.AdminChallenge

        If (pobjRequest Is Nothing) Then
            Throw New ArgumentNullException("pobjRequest")
        End If

        If (pobjRequest.AuthenticationToken Is Nothing) Then
            Throw New ArgumentNullException("pobjRequest.AuthenticationToken")
        End If

        Dim Results As New Result_AdminChallenge

        Try
            ' This uses the ordinary AuthenticationToken field rather than an admin token. Unlike
            ' most methods here, fn_Auth_AdminChallange receives only the request and not the
            ' verifier.
            Dim logVerifyAuthenticationToken As New MIROREL.Logic_VerifyAuthenticationToken(pobjRequest.AuthenticationToken, HelperLibrary.Helper_EncryptDecrypt.DecryptString(My.Settings.BrivaNoConnectionString))

            If logVerifyAuthenticationToken.boolVerified = True Then

                Dim logAuth As New MIROREL.Logic_Authentication(HelperLibrary.Helper_EncryptDecrypt.DecryptString(My.Settings.BrivaNoConnectionString))
                Results = logAuth.fn_Auth_AdminChallange(pobjRequest)

            Else
                Results.StatusCode = 2
                Results.StatusMessage = "Failed to Verify Authentication Token"

            End If
        Catch ex As Exception
            Helper_EventLogger.CreateErrorLogEntry(Me.GetType().FullName, MethodBase.GetCurrentMethod().ToString(), "Admin Challange", ex.StackTrace, ex.Message, EventLogEntryType.Error)
            Results.StatusCode = 999
            Results.StatusMessage = ex.ToString

        End Try


        Return Results
    End Function

    ''' <summary>
    ''' ForgotPassword has no null checks, no token verification and no Try block. A Nothing request
    ''' or any exception from fn_Auth_ForgotPassword therefore propagates unchanged to the service
    ''' caller.
    ''' </summary>
    Public Function ForgotPassword(objRequest_ForgotPassword As Request_ForgotPassword) As Result_ForgotPassword Implements ICC_V1.ForgotPassword
        Dim Results_ForgotPassword As New Result_ForgotPassword
        Dim logAuth As New MIROREL.Logic_Authentication(HelperLibrary.Helper_EncryptDecrypt.DecryptString(My.Settings.BrivaNoConnectionString))
        Results_ForgotPassword = logAuth.fn_Auth_ForgotPassword(objRequest_ForgotPassword)
        Return Results_ForgotPassword
    End Function

    Public Function GetPasswordRules(objRequest As Request_Company) As Result_PasswordRules Implements ICC_V1.GetPasswordRules
        If (objRequest.AuthenticationToken Is Nothing) Then
            Throw New ArgumentNullException("pobjRequest.AuthenticationToken")
        End If

        Dim Results As New Result_PasswordRules

        Try
            Dim logVerifyAuthenticationToken As New MIROREL.Logic_VerifyAuthenticationToken(objRequest.AuthenticationToken, HelperLibrary.Helper_EncryptDecrypt.DecryptString(My.Settings.BrivaNoConnectionString))

            If logVerifyAuthenticationToken.boolVerified = True Then
                ' The verifier goes to the constructor, and fn_PasswordRules takes no arguments.
                ' Only the token is read from objRequest, so whose rules come back is decided by
                ' the verified token and not by any other request field.
                Dim logPasswordRules As New MIROREL.Logic_CompanyPasswordRestrictions(HelperLibrary.Helper_EncryptDecrypt.DecryptString(My.Settings.BrivaNoConnectionString), logVerifyAuthenticationToken)
                Results = logPasswordRules.fn_PasswordRules
            Else
                Results.StatusCode = 2
                Results.StatusMessage = "Failed to Verify Authentication Token"
            End If
        Catch ex As Exception
            Helper_EventLogger.CreateErrorLogEntry(Me.GetType().FullName, MethodBase.GetCurrentMethod().ToString(), "Authentication Token save", ex.StackTrace, ex.Message, EventLogEntryType.Error)
            Results.StatusCode = 999
            Results.StatusMessage = ex.ToString
        End Try

        Return Results
    End Function

    Public Function NewPassword(pobjRequest As Request_NewPassword) As Result_NewPassword Implements ICC_V1.NewPassword

        If (pobjRequest Is Nothing) Then
            Throw New ArgumentNullException("pobjRequest")
        End If

        If (pobjRequest.AuthenticationToken Is Nothing) Then
            Throw New ArgumentNullException("pobjRequest.AuthenticationToken")
        End If

        Dim Results As New Result_NewPassword

        Try
            Dim logVerifyAuthenticationToken As New MIROREL.Logic_VerifyAuthenticationToken(pobjRequest.AuthenticationToken, HelperLibrary.Helper_EncryptDecrypt.DecryptString(My.Settings.BrivaNoConnectionString))

            If logVerifyAuthenticationToken.boolVerified = True Then
                Dim NewPass As New MIROREL.Logic_Authentication(HelperLibrary.Helper_EncryptDecrypt.DecryptString(My.Settings.BrivaNoConnectionString))
                ' Both the request and the verifier go to fn_Auth_NewPassword. The verifier is the
                ' only identity information this method forwards with the new password.
                Results = NewPass.fn_Auth_NewPassword(pobjRequest, logVerifyAuthenticationToken)
            Else
                Results.StatusCode = 2
                Results.StatusMessage = "Failed to Verify Authentication Token"
            End If
        Catch ex As Exception
            Helper_EventLogger.CreateErrorLogEntry(Me.GetType().FullName, MethodBase.GetCurrentMethod().ToString(), "New Password save", ex.StackTrace, ex.Message, EventLogEntryType.Error)
            Results.StatusCode = 999
            Results.StatusMessage = ex.ToString
        End Try

        Return Results

    End Function

#End Region

#Region "Authentication Token"


    Public Function AuthenticationToken_Save(pobjRequest As Request_AuthenticationToken_Save) As Result_AuthenticationToken_Save Implements ICC_V1.AuthenticationToken_Save
        If (pobjRequest Is Nothing) Then
            Throw New ArgumentNullException("pobjRequest")
        End If

        If (pobjRequest.AuthenticationToken Is Nothing) Then
            Throw New ArgumentNullException("pobjRequest.AuthenticationToken")
        End If
        ' ModuleID is tested the same way as in Authenticate. A value equal to its type's default
        ' (0 for a numeric type) is rejected before the Try, so the caller sees the exception
        ' directly.
        If (pobjRequest.ModuleID = Nothing) Then
            Throw New ArgumentNullException("pobjRequest.ModuleID")
        End If
        Dim Results As New Result_AuthenticationToken_Save

        Try
            Dim logVerifyAuthenticationToken As New MIROREL.Logic_VerifyAuthenticationToken(pobjRequest.AuthenticationToken, HelperLibrary.Helper_EncryptDecrypt.DecryptString(My.Settings.BrivaNoConnectionString))

            If logVerifyAuthenticationToken.boolVerified = True Then
                Dim logAuthToken As New MIROREL.Logic_Authentication(HelperLibrary.Helper_EncryptDecrypt.DecryptString(My.Settings.BrivaNoConnectionString))
                ' fn_Auth_TokenSave takes the verifier first and the request second, the reverse
                ' of the argument order that fn_Auth_NewPassword uses.
                Results = logAuthToken.fn_Auth_TokenSave(logVerifyAuthenticationToken, pobjRequest)
            Else
                Results.StatusCode = 2
                Results.StatusMessage = "Failed to Verify Authentication Token"
            End If
        Catch ex As Exception
            Helper_EventLogger.CreateErrorLogEntry(Me.GetType().FullName, MethodBase.GetCurrentMethod().ToString(), "Authentication Token save", ex.StackTrace, ex.Message, EventLogEntryType.Error)
            Results.StatusCode = 999
            Results.StatusMessage = ex.ToString
        End Try

        Return Results
    End Function

    ''' <summary>
    ''' This is the only token-issuing operation in the class, and it needs no existing token.
    ''' UserName and Password must each be non-Nothing, but empty strings pass these checks and are
    ''' left to fn_Auth_AuthenticationToken.
    ''' </summary>
    Public Function AuthenticationToken(pobjRequest As Request_AuthenticationToken) As Result_AuthenticationToken Implements ICC_V1.AuthenticationToken
        If (pobjRequest Is Nothing) Then
            Throw New ArgumentNullException("pobjRequest")
        End If

        If (pobjRequest.UserName Is Nothing) Then
            Throw New ArgumentNullException("pobjRequest.UserName")
        End If

        If (pobjRequest.Password Is Nothing) Then
            Throw New ArgumentNullException("pobjRequest.Password")
        End If

        Dim Results As New Result_AuthenticationToken

        Try
            Dim logAuth As New MIROREL.Logic_Authentication(HelperLibrary.Helper_EncryptDecrypt.DecryptString(My.Settings.BrivaNoConnectionString))
            Results = logAuth.fn_Auth_AuthenticationToken(pobjRequest)
        Catch ex As Exception
            Helper_EventLogger.CreateErrorLogEntry(Me.GetType().FullName, MethodBase.GetCurrentMethod().ToString(), "User Requesting Authentication Token", ex.StackTrace, ex.Message, EventLogEntryType.Error)
            Results.StatusCode = 999
            Results.StatusMessage = ex.ToString
        End Try

        Return Results
    End Function

    Public Function AuthenticationToken_Validate(pobjRequest As Request_AuthenticationToken_Validate) As Result_AuthenticationToken_Validate Implements ICC_V1.AuthenticationToken_Validate
        Dim Results As New Result_AuthenticationToken_Validate

        Try
            ' Here the null checks sit inside the Try. A missing request or token therefore comes
            ' back as status 2 with the exception's message instead of being thrown. The specific
            ' ArgumentNullException catch comes first, so these cases are not written to the event
            ' log.
            If (pobjRequest Is Nothing) Then
                Throw New ArgumentNullException("pobjRequest")
            End If

            If (pobjRequest.AuthenticationToken Is Nothing) Then
                Throw New ArgumentNullException("pobjRequest.AuthenticationToken")
            End If

            ' The parameterless constructor does no verification. fn_Validate takes the connection
            ' string and the request and builds the whole result itself, so boolVerified is not
            ' read in this method.
            Dim logVerifyAuthenticationToken As New MIROREL.Logic_VerifyAuthenticationToken

            Results = logVerifyAuthenticationToken.fn_Validate(HelperLibrary.Helper_EncryptDecrypt.DecryptString(My.Settings.BrivaNoConnectionString), pobjRequest)

        Catch ex As ArgumentNullException
            Results.StatusCode = 2
            Results.StatusMessage = ex.Message
        Catch ex As Exception
            Helper_EventLogger.CreateErrorLogEntry(Me.GetType().FullName, MethodBase.GetCurrentMethod().ToString(), "Authentication Token Validation", ex.StackTrace, ex.Message, EventLogEntryType.Error)
            Results.StatusCode = 999
            Results.StatusMessage = ex.ToString
        End Try

        Return Results
    End Function

#End Region

#Region "Zendesk"

    Public Function Logs(objRequest As Request_Logs) As Result_Logs Implements ICC_V1.Logs

        If (objRequest Is Nothing) Then
            Throw New ArgumentNullException("objRequest")
        End If

        If (objRequest.AuthenticationToken Is Nothing) Then
            Throw New ArgumentNullException("objRequest.AuthenticationToken")
        End If

        Dim Results As New Result_Logs

        Try
            Dim logVerifyAuthenticationToken As New MIROREL.Logic_VerifyAuthenticationToken(objRequest.AuthenticationToken, HelperLibrary.Helper_EncryptDecrypt.DecryptString(My.Settings.BrivaNoConnectionString))

            If logVerifyAuthenticationToken.boolVerified = True Then

                ' Logic_Logs receives the verifier in its constructor. fn_Logs then gets only the
                ' request, so the caller's identity reaches the logic layer through the object's
                ' construction.
                Dim logAuth As New MIROREL.Logic_Logs(HelperLibrary.Helper_EncryptDecrypt.DecryptString(My.Settings.BrivaNoConnectionString), logVerifyAuthenticationToken)
                Results = logAuth.fn_Logs(objRequest)

            Else
                Results.StatusCode = 2
                Results.StatusMessage = "Failed to Verify Authentication Token"

            End If
        Catch ex As Exception
            Results.StatusCode = 999
            Results.StatusMessage = ex.ToString
            ' Unlike the authentication methods, which log the full signature via ToString, this
            ' entry logs only MethodBase.GetCurrentMethod().Name. Here the status is set before
            ' logging, but the caller gets the same ex.ToString text either way.
            Helper_EventLogger.CreateErrorLogEntry(Me.GetType().FullName, MethodBase.GetCurrentMethod().Name, "Address Check.", ex.StackTrace.ToString, ex.Message.ToString, EventLogEntryType.Error)

        End Try

        Return Results
    End Function

#End Region

#Region "CompanySetup"

    Public Function Company_Save(objRequest_Company_Save As Request_Company_Save) As Result_Company_Save Implements ICC_V1.Company_Save

        If (objRequest_Company_Save Is Nothing) Then
            Throw New ArgumentNullException("objRequest_Company_Save")
        End If

        If (objRequest_Company_Save.AuthenticationToken Is Nothing) Then
            Throw New ArgumentNullException("objRequest_Company_Save.AuthenticationToken")
        End If

        Dim Results As New Result_Company_Save

        Try
            Dim logVerifyAuthenticationToken As New MIROREL.Logic_VerifyAuthenticationToken(objRequest_Company_Save.AuthenticationToken, HelperLibrary.Helper_EncryptDecrypt.DecryptString(My.Settings.BrivaNoConnectionString))

            If logVerifyAuthenticationToken.boolVerified = True Then
                ' Logic_Company is built from the connection string alone. The caller's identity
                ' reaches fn_Co_Company_Save solely through the verifier passed as its first
                ' argument.
                Dim logCompanySetup As New MIROREL.Logic_Company(HelperLibrary.Helper_EncryptDecrypt.DecryptString(My.Settings.BrivaNoConnectionString))
                Results = logCompanySetup.fn_Co_Company_Save(logVerifyAuthenticationToken, objRequest_Company_Save)
            Else
                Results.StatusCode = 2
                Results.StatusMessage = "Failed to Verify Authentication Token"

            End If
        Catch ex As Exception
            Results.StatusCode = 999
            Results.StatusMessage = ex.ToString
            Helper_EventLogger.CreateErrorLogEntry(Me.GetType().FullName, MethodBase.GetCurrentMethod().Name, "Company Save.", ex.StackTrace.ToString, ex.Message.ToString, EventLogEntryType.Error)

        End Try

        Return Results
    End Function

#End Region

#Region "Forecash"

    Public Function CompanyInfo_Load(pobjRequest_Company As Request_Company) As Result_CompanyInfo_Load Implements ICC_V1.CompanyInfo_Load

        If (pobjRequest_Company Is Nothing) Then
            Throw New ArgumentNullException("pobjRequest_Company")
        End If

        If (pobjRequest_Company.AuthenticationToken Is Nothing) Then
            Throw New ArgumentNullException("pobjRequest_Company.AuthenticationToken")
        End If

        Dim Results As New Result_CompanyInfo_Load

        Try
            Dim logVerifyAuthenticationToken As New MIROREL.Logic_VerifyAuthenticationToken(pobjRequest_Company.AuthenticationToken, HelperLibrary.Helper_EncryptDecrypt.DecryptString(My.Settings.BrivaNoConnectionString))

            If logVerifyAuthenticationToken.boolVerified = True Then
                Dim logforecash As New MIROREL.Logic_Company(HelperLibrary.Helper_EncryptDecrypt.DecryptString(My.Settings.BrivaNoConnectionString))
                ' The verifier and the request go to fn_Co_CompanyInfo_Load together, in the same
                ' order as Company_Save.
                Results = logforecash.fn_Co_CompanyInfo_Load(logVerifyAuthenticationToken, pobjRequest_Company)
            Else
                Results.StatusCode = 2
                Results.StatusMessage = "Failed to Verify Authentication Token"

            End If
        Catch ex As Exception
            Results.StatusCode = 999
            Results.StatusMessage = ex.ToString

            Helper_EventLogger.CreateErrorLogEntry(Me.GetType().FullName, MethodBase.GetCurrentMethod().Name, "Company Information Load.", ex.StackTrace.ToString, ex.Message.ToString, EventLogEntryType.Error)

        End Try

        Return Results
    End Function
    Public Function CompanyAddress_Load(objRequest_Company As Request_Company) As Result_CompanyAddress_Load Implements ICC_V1.CompanyAddress_Load



        If (objRequest_Company Is Nothing) Then
            Throw New ArgumentNullException("objRequest_Company")
        End If

        If (objRequest_Company.AuthenticationToken Is Nothing) Then
            Throw New ArgumentNullException("objRequest_Company.AuthenticationToken")
        End If

        Dim Results As New Result_CompanyAddress_Load

        Try
            Dim logVerifyAuthenticationToken As New MIROREL.Logic_VerifyAuthenticationToken(objRequest_Company.AuthenticationToken, HelperLibrary.Helper_EncryptDecrypt.DecryptString(My.Settings.BrivaNoConnectionString))

            ' The address is the signed-in company's own: a token of another company does not verify for it.
            If logVerifyAuthenticationToken.boolVerified = True AndAlso objRequest_Company.CompanyID = logVerifyAuthenticationToken.intCompanyID Then
                Dim logforecash As New MIROREL.Logic_Company(HelperLibrary.Helper_EncryptDecrypt.DecryptString(My.Settings.BrivaNoConnectionString))
                ' Only CompanyID is forwarded, not the verifier, so the comparison in the If above
                ' is the sole link between the token and the address returned. For example, a
                ' valid token with intCompanyID 15 and a request for CompanyID 12 gets status 2
                ' and the token-failure message, even though the token itself verified.
                Results = logforecash.fn_Co_CompanyAddress_Load(objRequest_Company.CompanyID)
            Else
                Results.StatusCode = 2
                Results.StatusMessage = "Failed to Verify Authentication Token"

            End If
        Catch ex As Exception
            Results.StatusCode = 999
            Results.StatusMessage = ex.ToString

            Helper_EventLogger.CreateErrorLogEntry(Me.GetType().FullName, MethodBase.GetCurrentMethod().Name, "Company Information", ex.StackTrace.ToString, ex.Message.ToString, EventLogEntryType.Error)

        End Try

        Return Results
    End Function

#End Region

#Region "Main Menu"

    Public Function MainMenu_Load(objRequest_MainMenu_Load As Request_MainMenu_Load) As Result_MainMenu_Load Implements ICC_V1.MainMenu_Load

        If (objRequest_MainMenu_Load Is Nothing) Then
            Throw New ArgumentNullException("objRequest_MainMenu_Load")
        End If

        If (objRequest_MainMenu_Load.AuthenticationToken Is Nothing) Then
            Throw New ArgumentNullException("objRequest_MainMenu_Load.AuthenticationToken")
        End If

        Dim Results As New Result_MainMenu_Load

        Try
            Dim logVerifyAuthenticationToken As New MIROREL.Logic_VerifyAuthenticationToken(objRequest_MainMenu_Load.AuthenticationToken, HelperLibrary.Helper_EncryptDecrypt.DecryptString(My.Settings.BrivaNoConnectionString))

            If logVerifyAuthenticationToken.boolVerified = True Then
                ' MainMenu_Load and MainMenu_Click build Logic_MainMenu the same way, with the
                ' verifier in the constructor. They differ only in calling fn_Mm_Load or
                ' fn_MM_Click with the request.
                Dim logMainMenu As New MIROREL.Logic_MainMenu(HelperLibrary.Helper_EncryptDecrypt.DecryptString(My.Settings.BrivaNoConnectionString), logVerifyAuthenticationToken)
                Results = logMainMenu.fn_Mm_Load(objRequest_MainMenu_Load)
            Else
                Results.StatusCode = 2
                Results.StatusMessage = "Failed to Verify Authentication Token"
            End If
        Catch ex As Exception
            Results.StatusCode = 999
            Results.StatusMessage = ex.ToString
            ' The description text is the same fixed string as in MainMenu_Click. Entries from the
            ' two methods are told apart only by the method-name argument.
            Helper_EventLogger.CreateErrorLogEntry(Me.GetType().FullName, MethodBase.GetCurrentMethod().Name, "Testing", ex.StackTrace.ToString, ex.Message.ToString, EventLogEntryType.Error)
        End Try
        Return Results
    End Function

    Public Function MainMenu_Click(objRequest As Request_MainMenu_Click) As Result_MainMenu_Click Implements ICC_V1.MainMenu_Click

        If (objRequest Is Nothing) Then
            Throw New ArgumentNullException("objRequest")
        End If

        If (objRequest.AuthenticationToken Is Nothing) Then
            Throw New ArgumentNullException("objRequest.AuthenticationToken")
        End If

        Dim Results As New Result_MainMenu_Click

        Try
            Dim logVerifyAuthenticationToken As New MIROREL.Logic_VerifyAuthenticationToken(objRequest.AuthenticationToken, HelperLibrary.Helper_EncryptDecrypt.DecryptString(My.Settings.BrivaNoConnectionString))

            If logVerifyAuthenticationToken.boolVerified = True Then
                Dim logMainMenu As New MIROREL.Logic_MainMenu(HelperLibrary.Helper_EncryptDecrypt.DecryptString(My.Settings.BrivaNoConnectionString), logVerifyAuthenticationToken)
                Results = logMainMenu.fn_MM_Click(objRequest)
            Else
                Results.StatusCode = 2
                Results.StatusMessage = "Failed to Verify Authentication Token"
            End If
        Catch ex As Exception
            Results.StatusCode = 999
            Results.StatusMessage = ex.ToString
            Helper_EventLogger.CreateErrorLogEntry(Me.GetType().FullName, MethodBase.GetCurrentMethod().Name, "Testing", ex.StackTrace.ToString, ex.Message.ToString, EventLogEntryType.Error)
        End Try

        Return Results
    End Function

#End Region

#Region "Vendor Management"

    ''' <summary>
    ''' Validation runs inside the Try, with a status scheme of its own. Argument problems return
    ''' StatusCode 0 with only ex.Message. Unexpected errors return 999 with ex.Message alone, no
    ''' stack trace, and no event log entry is written for either case.
    ''' </summary>
    Public Function VendorManagement_Load(objRequest_VendorManagement_Load As Request_VendorManagement_Load) As Result_VendorManagement_Load Implements ICC_V1.VendorManagement_Load
        Dim Results_VendorManagement_Load As New Result_VendorManagement_Load
        Try
            ' For example, CompanyID 0 raises ArgumentNullException("Vendor Company"), which the
            ' first Catch turns into StatusCode 0 and a message naming "Vendor Company". The
            ' request object is not checked for Nothing first, so a Nothing request fails on this
            ' first property read and lands in the 999 branch.
            If ((IsNothing(objRequest_VendorManagement_Load.CompanyID)) Or (objRequest_VendorManagement_Load.CompanyID = 0)) Then
                Throw New ArgumentNullException("Vendor Company")
            End If
            ' String.IsNullOrEmpty already covers Nothing. Here an empty token "" is also
            ' rejected, whereas the other methods in this class reject only Nothing.
            If ((IsNothing(objRequest_VendorManagement_Load.AuthenticationToken)) Or (String.IsNullOrEmpty(objRequest_VendorManagement_Load.AuthenticationToken))) Then
                Throw New ArgumentNullException("Authentication Token")
            End If

            Dim logVerifyAuthenticationToken As New MIROREL.Logic_VerifyAuthenticationToken(objRequest_VendorManagement_Load.AuthenticationToken, HelperLibrary.Helper_EncryptDecrypt.DecryptString(My.Settings.BrivaNoConnectionString))
            If logVerifyAuthenticationToken.boolVerified = True Then
                Dim logVendorManagement As New MIROREL.Logic_VendorManagement(HelperLibrary.Helper_EncryptDecrypt.DecryptString(My.Settings.BrivaNoConnectionString), logVerifyAuthenticationToken)
                ' The existing result object is passed in and then assigned back. This lets
                ' fn_VendorManagement_Load either fill that instance or return a different one.
                Results_VendorManagement_Load = logVendorManagement.fn_VendorManagement_Load(objRequest_VendorManagement_Load, Results_VendorManagement_Load)

                ' These lines run after the logic call returns. Whatever StatusCode and
                ' StatusMessage fn_VendorManagement_Load set are therefore replaced with 1 and
                ' "Success" whenever the token verified and no exception was thrown.
                Results_VendorManagement_Load.StatusCode = 1
                Results_VendorManagement_Load.StatusMessage = "Success"

            Else
                Results_VendorManagement_Load.StatusCode = 2
                Results_VendorManagement_Load.StatusMessage = "Failed to Verify Authentication Token"
            End If

        Catch ex1 As ArgumentNullException

            Results_VendorManagement_Load.StatusCode = 0
            Results_VendorManagement_Load.StatusMessage = ex1.Message
        Catch ex As Exception
            Results_VendorManagement_Load.StatusCode = 999
            Results_VendorManagement_Load.StatusMessage = ex.Message
        End Try

        Return Results_VendorManagement_Load
    End Function

    ''' <summary>
    ''' Returns 0 for any Model_Validation, including Nothing, because the body reads nothing from
    ''' its argument.
    ''' </summary>
    Public Function SharedClasses(pModel_Validation As Model_Validation) As Integer Implements ICC_V1.SharedClasses
        Return 0
    End Function

#End Region

End Class
