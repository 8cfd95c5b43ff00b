Imports Common
Imports System.Collections.ObjectModel
Imports System.Data.Linq
Imports System.Web.Security

Public Class Logic_Authentication

#Region "Objects"
    ''' <summary>
    ''' Each data context below is created in Initialize from mstrConnectionString. The ValidXxx
    ''' contexts feed the lookup lists that fn_Auth_UserLoginSuccess loads. On an instance built
    ''' with the parameterless constructor they stay Nothing, and those loads cannot run, until
    ''' Initialize has been called.
    ''' </summary>
    Protected ValidAssignmentTypeDC As ValidAssignmentTypeDataContext
    Protected ValidAssignmentStatusDC As ValidAssignmentStatus_DCDataContext
    Protected ValidStateDC As ValidState_DCDataContext
    Protected ValidSourceCodeDC As ValidationSourceCode_DCDataContext

    Protected ValidDebtorTypeDC As ValidDebtorTypeDataContext
    Protected ValidAddressTypeDC As ValidAddressTypeDataContext
    Protected ValidCountryDC As ValidCountryDataContext
    Protected ValidPhoneNumberTypeDC As ValidPhoneNumberTypeDataContext
    Protected ValidAddressStatusDC As ValidAddressStatus_DCDataContext
    Protected ValidAddressSourceDC As ValidAddressSource_DCDataContext

    Protected ValidMakeDC As ValidMake_DCDataContext
    Protected ValidChildSettingsDC As ValidChildSettings_DCDataContext


    ''' <summary>
    ''' UsersDC is the context whose tblUsers_All rows are both read and changed here.
    ''' fn_Auth_Authenticate locks a user through it, and fn_Auth_ForgotPassword and
    ''' fn_Auth_NewPassword write new passwords through it. The context lives as long as the
    ''' instance, so changes to rows it loaded are saved by SubmitChanges on this same context.
    ''' </summary>
    Protected UsersDC As Users_DCDataContext
    Protected UserEventDC As UserEvent_DCDataContext
    Protected UsersRoleDC As UsersRole_DCDataContext
    Protected SignupUsersDC As AutoSignupUsers_DCDataContext
    Protected CompanyDC As Company_DCDataContext
    Protected CompanyLocationDC As CompanyLocation_DCDataContext
    Protected IRepoCompanyLocationRelationshipDC As IRepoCompanyLocationRelationship_DCDataContext
    Protected RCClientVersionDC As RCClientVersionController_DCDataContext
    ''' <summary>
    ''' One connection string shared by every context created here. It is also passed to each helper
    ''' logic class the methods construct, such as Logic_Roles, Logic_Modules, Logic_Location and
    ''' Logic_Users.
    ''' </summary>
    Protected mstrConnectionString As String
#End Region

#Region "New"
    ''' <summary>
    ''' Leaves the connection string and every data context unset. A caller using this constructor
    ''' must set mstrConnectionString and then call Initialize, from a subclass or from within the
    ''' assembly, before calling any method that queries.
    ''' </summary>
    Public Sub New()

    End Sub
    ''' <summary>
    ''' Stores the connection string first, because Initialize reads it for every context it
    ''' creates.
    ''' </summary>
    Public Sub New(ByVal pstrConnectionString As String)
        Me.mstrConnectionString = pstrConnectionString
        Call Me.Initialize()
    End Sub
#End Region

#Region "Functions/Subs"

    ''' <summary>
    ''' Creates one data context per lookup or user table, all on mstrConnectionString. Calling it
    ''' again replaces every context, so any changes they held and had not yet submitted are
    ''' dropped.
    ''' </summary>
    Friend Sub Initialize()
        ValidAssignmentTypeDC = New ValidAssignmentTypeDataContext(Me.mstrConnectionString)
        ValidAssignmentStatusDC = New ValidAssignmentStatus_DCDataContext(Me.mstrConnectionString)
        ValidStateDC = New ValidState_DCDataContext(Me.mstrConnectionString)
        ValidSourceCodeDC = New ValidationSourceCode_DCDataContext(Me.mstrConnectionString)

        ValidDebtorTypeDC = New ValidDebtorTypeDataContext(Me.mstrConnectionString)
        ValidAddressTypeDC = New ValidAddressTypeDataContext(Me.mstrConnectionString)
        ValidCountryDC = New ValidCountryDataContext(Me.mstrConnectionString)
        ValidPhoneNumberTypeDC = New ValidPhoneNumberTypeDataContext(Me.mstrConnectionString)
        ValidAddressStatusDC = New ValidAddressStatus_DCDataContext(Me.mstrConnectionString)
        ValidAddressSourceDC = New ValidAddressSource_DCDataContext(Me.mstrConnectionString)

        ValidMakeDC = New ValidMake_DCDataContext(Me.mstrConnectionString)
        ValidChildSettingsDC = New ValidChildSettings_DCDataContext(Me.mstrConnectionString)
        UsersDC = New Users_DCDataContext(Me.mstrConnectionString)
        UserEventDC = New UserEvent_DCDataContext(Me.mstrConnectionString)
        UsersRoleDC = New UsersRole_DCDataContext(Me.mstrConnectionString)
        SignupUsersDC = New AutoSignupUsers_DCDataContext(Me.mstrConnectionString)
        CompanyDC = New Company_DCDataContext(Me.mstrConnectionString)
        CompanyLocationDC = New CompanyLocation_DCDataContext(Me.mstrConnectionString)
        IRepoCompanyLocationRelationshipDC = New IRepoCompanyLocationRelationship_DCDataContext(Me.mstrConnectionString)
        RCClientVersionDC = New RCClientVersionController_DCDataContext(Me.mstrConnectionString)
    End Sub

    ''' <summary>
    ''' Checks a login against the auto-signup table rather than the user table. For a live signup
    ''' it returns a SignupTransfer result whose token is the 256-bit encryption of the text
    ''' "UserName|Password|Transfer". fn_Auth_Login calls it only for the PDA module and returns at
    ''' once on SignupTransfer. The password is compared as given with sPassword, so the caller has
    ''' to send it in the same form it is stored in.
    ''' </summary>
    Private Function fn_SignupAuthentication(ByVal UserName As String, ByVal Password As String) As Result_Authenticate
        Dim strQueryString As New Text.StringBuilder
        Dim objResult As New Result_Authenticate
        Dim objGridData As ObservableCollection(Of tblAutoSignupUser)
        Dim Query As IQueryable(Of tblAutoSignupUser)
        Dim strCodedString As String

        'Set Connection string
        SignupUsersDC.Connection.ConnectionString = mstrConnectionString

        Query = (From SignupUsers In SignupUsersDC.tblAutoSignupUsers _
                Where SignupUsers.szLoginID = UserName _
                  And SignupUsers.sPassword = Password _
                Select SignupUsers)

        ' The query is materialized so the rows can be counted. The login and password must match
        ' exactly one signup row; zero matches and duplicate matches both fall through to
        ' AuthenticationFailed below.
        objGridData = New ObservableCollection(Of tblAutoSignupUser)(Query)

        If objGridData.Count = 1 Then 'If returned entry is not signup device screen
            With objGridData(0)
                ' A signup row whose lCompletedStep is SubmitQuery fails, and so does one whose
                ' dtLoginExpires is already earlier than the current UTC time. Only a row that
                ' passes both checks reaches the token step.
                If .lCompletedStep = Enums_SoltaZo.AutoSignupStep.SubmitQuery Then
                    objResult.StatusCode = Enums_SoltaZo.AuthenticateResult.AuthenticationFailed
                    objResult.StatusMessage = Helper_SharedFunctions.fn_HSF_GetEnumDescription(Enums_SoltaZo.AuthenticateResult.AuthenticationFailed)
                    Return objResult
                Else
                    'If user is a signup user check timeout
                    If .dtLoginExpires < Now.ToUniversalTime Then
                        objResult.StatusCode = Enums_SoltaZo.AuthenticateResult.AuthenticationFailed
                        objResult.StatusMessage = Helper_SharedFunctions.fn_HSF_GetEnumDescription(Enums_SoltaZo.AuthenticateResult.AuthenticationFailed)
                        Return objResult
                    Else
                        ' Example: UserName "dev01" with Password "abc" gives the plain text
                        ' "dev01|abc|Transfer", which is then encrypted.
                        strQueryString.Append(UserName & "|" & Password & "|Transfer")

                        strCodedString = HelperLibrary.Helper_EncryptDecrypt.EncryptString256(strQueryString.ToString)
                    End If
                End If
            End With
        Else
            objResult.StatusCode = Enums_SoltaZo.AuthenticateResult.AuthenticationFailed
            objResult.StatusMessage = Helper_SharedFunctions.fn_HSF_GetEnumDescription(Enums_SoltaZo.AuthenticateResult.AuthenticationFailed)
            Return objResult
        End If

        ' strCodedString is set only on the one path that did not return above, so it always holds
        ' the encrypted text by the time this result is filled.
        With objResult
            .AuthenticationToken = strCodedString
            .StatusCode = Enums_SoltaZo.AuthenticateResult.SignupTransfer
            .StatusMessage = Helper_SharedFunctions.fn_HSF_GetEnumDescription(Enums_SoltaZo.AuthenticateResult.SignupTransfer)
        End With

        Return objResult
    End Function

    ''' <summary>
    ''' Builds an encrypted session token without the full work of fn_Auth_Login. It authenticates
    ''' the user, optionally checks module access, then packs the user, role and company fields in
    ''' the same semicolon order fn_Auth_Login uses, so the positional edits in
    ''' fn_Auth_AdminChallange (fields 2, 3 and 6) work on tokens from either method. Refusals come
    ''' back as the integer code from fn_Auth_Authenticate, with that code's enum description as the
    ''' message.
    ''' </summary>
    Public Function fn_Auth_AuthenticationToken(ByVal objRequest As Request_AuthenticationToken) As Result_AuthenticationToken
        Dim objResult As New Result_AuthenticationToken

        Dim intRolesWantAuthToken() As Integer
        Dim intAuthentication As Integer
        Dim strQueryString As New Text.StringBuilder
        Dim blnAccessModule As Boolean

        Try
            ' Only an authentication result whose code is 0 yields a token. Every other code from
            ' fn_Auth_Authenticate goes to the Else branch and is returned unchanged as the status
            ' code.
            intRolesWantAuthToken = New Integer() {0}

            intAuthentication = fn_Auth_Authenticate(objRequest.UserName, objRequest.Password, False)

            If intRolesWantAuthToken.Contains(intAuthentication) Then
                Dim tblUser = (From Users In UsersDC.tblUsers_Alls
                               Where Users.szLoginID = objRequest.UserName).FirstOrDefault()

                blnAccessModule = False
                ' Module IDs 0 and 1000 skip the access check and leave blnAccessModule False. For
                ' any other module the user cannot reach, NoModuleAccess is returned before a
                ' token is built. fn_ModuleAccess throws when the user ID matches no row, and the
                ' Catch turns that into an Exception result.
                If Not objRequest.ModuleID = 0 And Not objRequest.ModuleID = 1000 Then
                    blnAccessModule = fn_ModuleAccess(objRequest.ModuleID, tblUser.lUsersID)
                    If Not blnAccessModule Then
                        With objResult
                            .StatusCode = Enums_SoltaZo.AuthenticateResult.NoModuleAccess
                            .StatusMessage = Helper_SharedFunctions.fn_HSF_GetEnumDescription(Enums_SoltaZo.AuthenticateResult.NoModuleAccess)
                        End With
                        Return objResult
                    End If
                End If

                Dim tblCompany = (From Company In CompanyDC.tblCompany_ALLs
                                  Where Company.lCompanyID = tblUser.lCompanyID).FirstOrDefault()

                ' Token fields, split on ";", are: 0 company, 1 location, 2 user ID, 3 login, 4
                ' stored password, 5 user type, 6 comma-joined role IDs, 7 company type, 8
                ' restriction type (0 when null), 9 limited-users flag (False when null), 10
                ' module access, 11 module, 12 admin flag, 13 skip-access flag, then an empty
                ' field and the UTC time. Example:
                ' "5;2;40;jdoe;H;3;4,9;2;0;False;True;7;False;False;;" followed by the time.
                strQueryString.Append(tblUser.lCompanyID & ";")
                strQueryString.Append(tblUser.lCompanyLocationID & ";")
                strQueryString.Append(tblUser.lUsersID & ";")
                strQueryString.Append(tblUser.szLoginID & ";")
                strQueryString.Append(tblUser.sPassword & ";")
                strQueryString.Append(tblUser.lUserTypeID & ";")
                strQueryString.Append(fn_Auth_GetRoles(tblUser.lUsersID, tblUser.lUserTypeID, tblUser.lCompanyID) & ";") 'User Roles
                strQueryString.Append(tblCompany.lCompanyTypeID & ";")
                strQueryString.Append(If(tblCompany.lCompanyRestrictionTypeID, 0) & ";")
                strQueryString.Append(If(tblCompany.bytLimitedUsers, False) & ";")

                strQueryString.Append(blnAccessModule & ";")
                ' A request ModuleID of 0 is written as 1000, so a token from this method never
                ' carries module 0.
                strQueryString.Append(If(objRequest.ModuleID <> 0, objRequest.ModuleID, 1000) & ";")
                ' Field 12 is True when the upper-cased login ends with the fixed suffix or the
                ' user type is the admin type. fn_Auth_Login and fn_Auth_Authenticate make the
                ' same test.
                If tblUser.szLoginID.ToUpper.EndsWith("CALMETEC") Or tblUser.lUserTypeID = Enums_SoltaZo.UserType.CalmeTecAdmin Then
                    strQueryString.Append(True & ";")
                Else
                    strQueryString.Append(False & ";")
                End If
                ' This method always writes False for field 13, whereas fn_Auth_Login computes
                ' that field with fn_SkipAccessModule.
                strQueryString.Append(False & ";")
                With objResult
                    ' The extra ";" before the UTC timestamp leaves an empty field between field
                    ' 13 and the time. After splitting, the time is therefore field 15.
                    .AuthenticationToken = HelperLibrary.Helper_EncryptDecrypt.EncryptString(strQueryString.ToString & ";" & Now.ToUniversalTime.ToString)
                    .StatusCode = Enums_SoltaZo.AuthenticateResult.AuthenticationSuccessful
                    .StatusMessage = Helper_SharedFunctions.fn_HSF_GetEnumDescription(Enums_SoltaZo.AuthenticateResult.AuthenticationSuccessful)
                End With
            Else
                With objResult
                    .StatusCode = intAuthentication
                    .StatusMessage = Helper_SharedFunctions.fn_HSF_GetEnumDescription(CType(intAuthentication, Enums_SoltaZo.AuthenticateResult))
                End With
            End If
        Catch ex As Exception
            ' The full exception text, including the stack trace, is returned as the status
            ' message as well as being written to the event log.
            objResult.StatusCode = Enums_SoltaZo.AuthenticateResult.Exception
            objResult.StatusMessage = ex.ToString
            HelperLibrary.Helper_EventLogger.CreateErrorLogEntry(Me.GetType.FullName, System.Reflection.MethodInfo.GetCurrentMethod.Name, "User Authentication Token", ex.StackTrace.ToString, ex.Message.ToString, EventLogEntryType.Error)
        End Try
        Return objResult
    End Function

    ''' <summary>
    ''' Chooses the first screen shown after login, from the result flags and role IDs, in this
    ''' order. First-time users go to InitialSetup. Company 1 goes to the dashboard if it holds the
    ''' stats role, otherwise to frmAssignment. For everyone else the admin flag is checked, then
    ''' module access, and each picks from a fixed role list that ends at frmAssignment. Example: a
    ''' user who is not an admin, has AccessModule False and holds both the Disputes and
    ''' TakeBackQueue role IDs lands on frmDispatch, because Disputes is tested first.
    ''' </summary>
    Private Function fn_UpdateLandingPage(ByVal pstrRoles As String, ByVal objLoginResponse As Result_Authenticate) As Enums_SoltaZo.RCListbarItem
        ' pstrRoles is the comma-joined ID list from fn_Auth_GetRoles. An empty string splits into
        ' one empty element, which matches no role, so a user with no roles ends at frmAssignment
        ' unless an earlier rule applies.
        Dim arrRoles As String() = pstrRoles.Split(New Char() {","c})

        If objLoginResponse.FirstTimeUsers Then
            Return Enums_SoltaZo.RCListbarItem.InitialSetup
        End If

        ' Company ID 1 is tested before the admin flag, so users of that company never reach the
        ' report screens chosen below.
        If objLoginResponse.CompanyID = 1 Then
            If arrRoles.Contains(Enums_SoltaZo.Roles.CalmeTecAdminStatsScreen) Then
                Return Enums_SoltaZo.RCListbarItem.frmDashboard
            Else
                Return Enums_SoltaZo.RCListbarItem.frmAssignment
            End If
        Else
            If objLoginResponse.CalmeTecAdmin Then
                'CALMETEC USERS
                If arrRoles.Contains(Enums_SoltaZo.Roles.InvoiceReports) Then
                    Return Enums_SoltaZo.RCListbarItem.frmInvoiceReports
                ElseIf arrRoles.Contains(Enums_SoltaZo.Roles.QueueStats) Then
                    Return Enums_SoltaZo.RCListbarItem.frmQueueStatistics
                ElseIf arrRoles.Contains(Enums_SoltaZo.Roles.UserLoginActivity) Then
                    Return Enums_SoltaZo.RCListbarItem.frmUserLoginActivityBrowser
                Else
                    Return Enums_SoltaZo.RCListbarItem.frmAssignment
                End If
            Else
                ' The module-access branch tests the same three roles in the same order as the
                ' admin branch. Only users without module access get the Disputes and
                ' TakeBackQueue choices.
                If objLoginResponse.AccessModule Then
                    'Other users other than CalmeTec users 
                    If arrRoles.Contains(Enums_SoltaZo.Roles.InvoiceReports) Then
                        Return Enums_SoltaZo.RCListbarItem.frmInvoiceReports
                    ElseIf arrRoles.Contains(Enums_SoltaZo.Roles.QueueStats) Then
                        Return Enums_SoltaZo.RCListbarItem.frmQueueStatistics
                    ElseIf arrRoles.Contains(Enums_SoltaZo.Roles.UserLoginActivity) Then
                        Return Enums_SoltaZo.RCListbarItem.frmUserLoginActivityBrowser
                    Else
                        Return Enums_SoltaZo.RCListbarItem.frmAssignment
                    End If
                Else
                    If arrRoles.Contains(Enums_SoltaZo.Roles.UserLoginActivity) Then
                        Return Enums_SoltaZo.RCListbarItem.frmUserLoginActivityBrowser
                    ElseIf arrRoles.Contains(Enums_SoltaZo.Roles.Disputes) Then
                        Return Enums_SoltaZo.RCListbarItem.frmDispatch
                    ElseIf arrRoles.Contains(Enums_SoltaZo.Roles.TakeBackQueue) Then
                        Return Enums_SoltaZo.RCListbarItem.frmTakeBack
                    Else
                        Return Enums_SoltaZo.RCListbarItem.frmAssignment
                    End If
                End If
            End If
        End If
    End Function

    ''' <summary>
    ''' Whether pstrIP is the restriction's IP (Single_IP), or lies from its szIP to its szIPEndRange (Range), as IPv4 numbers.
    ''' </summary>
    Private Function fn_IPInRestriction(ByVal pstrIP As String, ByVal pobjRestriction As ViewUserIPRestriction_All) As Boolean
        Dim IPNumber = Function(pstrAddress As String) As Long
                           Dim objAddress As System.Net.IPAddress = Nothing
                           ' If(pstrAddress, String.Empty) turns Nothing into an empty string
                           ' before Trim is called, so a missing address yields -1 instead of
                           ' throwing.
                           If Not System.Net.IPAddress.TryParse(If(pstrAddress, String.Empty).Trim, objAddress) OrElse
                              objAddress.AddressFamily <> System.Net.Sockets.AddressFamily.InterNetwork Then
                               Return -1
                           End If
                           Return objAddress.GetAddressBytes().Aggregate(0L, Function(lngNumber, bytPart) lngNumber * 256 + bytPart)
                       End Function
        Dim lngIP As Long = IPNumber(pstrIP)

        If pobjRestriction.byIPRestrictionType = Enums_SoltaZo.IPRestrictionType.Range Then
            Return lngIP >= 0 AndAlso lngIP >= IPNumber(pobjRestriction.szIP) AndAlso lngIP <= IPNumber(pobjRestriction.szIPEndRange)
        End If
        ' Every restriction type other than Range is treated as a single address and needs an
        ' exact numeric match. The lngIP >= 0 test stops two unparsable addresses, both -1, from
        ' matching each other.
        Return lngIP >= 0 AndAlso lngIP = IPNumber(pobjRestriction.szIP)
    End Function

    ''' <summary>
    ''' Decides token field 13 for users who lack module access. It returns True for company 1, for
    ''' first-time users, for the admin flag, and for anyone holding one of the StatusBrowser,
    ''' TakeBackQueue, Disputes, TripSheet or ImpoundInventory role IDs; otherwise False.
    ''' fn_Auth_Login calls it only when AccessModule is False and writes False itself in the other
    ''' case.
    ''' </summary>
    Private Function fn_SkipAccessModule(ByVal pstrRoles As String, ByVal objLoginResponse As Result_Authenticate) As Boolean
        If objLoginResponse.CompanyID = 1 Then
            Return True
        Else
            If objLoginResponse.FirstTimeUsers Then
                Return True
            Else
                Dim arrRoles As String() = pstrRoles.Split(New Char() {","c})
                If objLoginResponse.CalmeTecAdmin Then
                    Return True
                Else
                    If arrRoles.Contains(Enums_SoltaZo.Roles.StatusBrowser) Or
                       arrRoles.Contains(Enums_SoltaZo.Roles.TakeBackQueue) Or
                       arrRoles.Contains(Enums_SoltaZo.Roles.Disputes) Or
                       arrRoles.Contains(Enums_SoltaZo.Roles.TripSheet) Or
                       arrRoles.Contains(Enums_SoltaZo.Roles.ImpoundInventory) Then
                        Return True
                    Else
                        Return False
                    End If
                End If
            End If
        End If
    End Function

    ''' <summary>
    ''' Logs in as the admin account of the requested company. It looks up that company's user with
    ''' the fixed full name and a login ending in the fixed lower-case suffix, then runs
    ''' fn_Auth_Login with that user's stored password, which passes the equality test in
    ''' fn_Auth_Authenticate. Because the login ends with the suffix, fn_Auth_Login also skips the
    ''' IP restriction and single-session token checks for it.
    ''' </summary>
    Public Function fn_Auth_Impersonate(ByVal objRequest As Request_Impersonate) As Result_Authenticate
        Dim objResult As New Result_Authenticate

        Try
            Dim objRequest_Authenticate As Request_Authenticate
            Dim DB As New Users_DCDataContext(mstrConnectionString)
            Dim objUser = (From user In DB.tblUsers_Alls
                           Where user.lCompanyID = objRequest.CompanyID _
                             And user.szFullName = "CalmeTec Admin" And user.szLoginID.EndsWith("calmetec")).FirstOrDefault

            If objUser Is Nothing Then
                ' Status 7 is set as a bare number with a literal message, not through the enum
                ' description helper used elsewhere in this class.
                objResult.StatusCode = 7
                objResult.StatusMessage = "User not found."
                Return objResult
            Else
                ' PlatformID is fixed to Web and no IP is supplied. The suffix on the login name
                ' keeps the IP restriction in fn_Auth_Login from applying to this sign-in.
                objRequest_Authenticate = New Request_Authenticate With {
                    .UserName = objUser.szLoginID,
                    .Password = objUser.sPassword,
                    .ModuleID = objRequest.ModuleID,
                    .TokenVerification = objRequest.TokenVerification,
                    .SoftwarePackageAndVersion = objRequest.SoftwarePackageAndVersion,
                    .DeviceName = objRequest.DeviceName,
                    .PlatformID = Enums_SoltaZo.Platform.Web
                }

                objResult = Me.fn_Auth_Login(objRequest_Authenticate)
            End If

        Catch ex As Exception
            objResult.StatusCode = Enums_SoltaZo.AuthenticateResult.Exception
            objResult.StatusMessage = ex.ToString
            HelperLibrary.Helper_EventLogger.CreateErrorLogEntry(Me.GetType.FullName, System.Reflection.MethodInfo.GetCurrentMethod.Name, "Login2 Authentication Error", ex.StackTrace.ToString, ex.Message.ToString, EventLogEntryType.Error)
        End Try
        Return objResult
    End Function

    ''' <summary>
    ''' Main login path, in this order: load the user row; for the PDA module try signup login
    ''' first; apply IP restrictions; check the password. For accepted results it then checks the
    ''' handheld-admin and single-session rules, fills the result from the user and company rows,
    ''' loads module access, roles and lookup lists, builds and saves the token, picks the landing
    ''' page and sets the final status. Finally it records a login event whatever the outcome. Any
    ''' exception becomes an Exception status carrying the exception text.
    ''' </summary>
    Public Function fn_Auth_Login(objRequest_Authenticate As Request_Authenticate) As Result_Authenticate
        Dim objResult As New Result_Authenticate 'Temp Result to Populate Login Response and Points to LoginResponse varible
        Dim objViewUserIPRestriction_DC As New ViewUserIPRestrictions_DCDataContext(Me.mstrConnectionString)

        Try
            'Declaration When Necessary
            Dim tblUser = (From Users In UsersDC.tblUsers_Alls
                                  Where Users.szLoginID = objRequest_Authenticate.UserName).FirstOrDefault()

            ' A PDA login that is not a live signup is not refused here. When
            ' fn_SignupAuthentication returns AuthenticationFailed, the login continues with the
            ' normal user checks, and those later steps set their own status.
            If objRequest_Authenticate.ModuleID = Enums_SoltaZo.Modules.PDA Then
                objResult = fn_SignupAuthentication(objRequest_Authenticate.UserName, objRequest_Authenticate.Password)
                If objResult.StatusCode = Enums_SoltaZo.AuthenticateResult.SignupTransfer Then
                    Dim objMain As Result_Authenticate = objResult
                    With objMain
                        .StatusCode = objResult.StatusCode
                        .StatusMessage = objResult.StatusMessage
                        .AuthenticationToken = objResult.AuthenticationToken
                    End With
                    Return objResult
                End If
            End If

            ' Restrictions are grouped by owning company (lOCID). Both rows for this user and rows
            ' with lUserID 0 apply; lUserID 0 rows apply to every user of the company. The query
            ' is deferred and runs only when Any() is called below.
            Dim objViewUserIPRestriction As IQueryable(Of ViewUserIPRestriction_All) =
                From Restriction In objViewUserIPRestriction_DC.ViewUserIPRestriction_Alls
                Where Restriction.lOCID = tblUser.lOCID And
                (Restriction.lUserID = tblUser.lUsersID Or Restriction.lUserID = 0)

            'Check IP Restriction: where the company has restrictions for the user, the request's IP must match one. CalmeTec
            'logins (Impersonate signs in with no IP) are exempt, as they are from the token check below.
            If Not objRequest_Authenticate.PlatformID = 1 Then ' Restrict Only Public IP From Web
                ' The request is refused only when all of these hold: the user exists, the login
                ' lacks the fixed suffix, at least one restriction row exists, and the request IP
                ' matches none of them. A company with no rows allows every IP. AsEnumerable moves
                ' the IP match into memory, because fn_IPInRestriction cannot be translated to
                ' SQL.
                If tblUser IsNot Nothing AndAlso objRequest_Authenticate.UserName.ToUpper.EndsWith("CALMETEC") = False AndAlso objViewUserIPRestriction.Any() AndAlso
                   Not objViewUserIPRestriction.AsEnumerable().Any(Function(Restriction) fn_IPInRestriction(objRequest_Authenticate.IP, Restriction)) Then
                    objResult.StatusCode = Enums_SoltaZo.AuthenticateResult.AuthenticationIPRestriction
                    objResult.StatusMessage = Helper_SharedFunctions.fn_HSF_GetEnumDescription(Enums_SoltaZo.AuthenticateResult.AuthenticationIPRestriction)
                End If
                If objResult.StatusCode = Enums_SoltaZo.AuthenticateResult.AuthenticationIPRestriction Then
                    Return objResult
                End If
            End If

            Dim strQueryString As New Text.StringBuilder
            ' These IDs are filled only in the accepted branch below. For refused attempts they
            ' stay 0 when the login event is written.
            Dim intCompanyID, intCompanyLocationID, intUsersID, intAuthentication As Integer

            intCompanyID = 0
            intCompanyLocationID = 0
            intUsersID = 0

            'Validate The Rest Of User Session Into Boolean
            intAuthentication = fn_Auth_Authenticate(objRequest_Authenticate.UserName, objRequest_Authenticate.Password, False)

            ' Expired and must-change passwords are treated as accepted here: the full result and
            ' token are still built, and only the status set at the end tells the client the
            ' password must be changed.
            Select Case intAuthentication
                Case Enums_SoltaZo.AuthenticateResult.AuthenticationSuccessful,
                     Enums_SoltaZo.AuthenticateResult.PasswordExpired,
                     Enums_SoltaZo.AuthenticateResult.MustChangePassword

                    'Check Impersonatate Settings
                    If objRequest_Authenticate.ModuleID = Enums_SoltaZo.Modules.PDA Or objRequest_Authenticate.ModuleID = Enums_SoltaZo.Modules.PDA_V2 Then
                        ' For the two PDA modules, a user of the handheld admin type is refused
                        ' with a literal "Access Denied." message before any token is made.
                        If tblUser.lUserTypeID = Enums_SoltaZo.UserType.HandheldCalmeTecAdmin Then
                            'Access Denied if CalmeTecAdmin Impersonate
                            objResult.StatusCode = Enums_SoltaZo.AuthenticateResult.AuthenticationFailed
                            objResult.StatusMessage = "Access Denied."
                            Return objResult
                        End If
                    End If

                    ' With TokenVerification set, any stored token row for this user and module
                    ' means a session is already open, and the login returns MultiLogin. Logins
                    ' with the fixed suffix skip this check, and they are also never saved below.
                    ' The row is cleared only by sb_TokenSave in Delete mode with the matching
                    ' token; logins without TokenVerification overwrite it instead.
                    If objRequest_Authenticate.TokenVerification = True And objRequest_Authenticate.UserName.ToUpper.EndsWith("CALMETEC") = False Then
                        Dim UserTokenDC As UserToken_DCDataContext
                        Dim objUserToken As tblUserToken_All

                        UserTokenDC = New UserToken_DCDataContext(Me.mstrConnectionString)
                        objUserToken = (From Token In UserTokenDC.tblUserToken_Alls
                                        Where Token.lUsersID = tblUser.lUsersID _
                                          And Token.lModuleID = objRequest_Authenticate.ModuleID).FirstOrDefault

                        If objUserToken IsNot Nothing Then
                            'Return Access Denied If Token Present
                            objResult.StatusCode = Enums_SoltaZo.AuthenticateResult.MultiLogin
                            objResult.StatusMessage = Helper_SharedFunctions.fn_HSF_GetEnumDescription(Enums_SoltaZo.AuthenticateResult.MultiLogin)
                            Return objResult
                        End If
                    End If

                    Dim blnAccessModule As Boolean
                    Dim strRoles As String

                    ' intCompanyID, intCompanyLocationID and intUsersID are set here so that the
                    ' login event recorded at the end carries them.
                    With tblUser
                        intCompanyID = .lCompanyID
                        intCompanyLocationID = .lCompanyLocationID
                        intUsersID = .lUsersID
                        objResult.UserTypeID = .lUserTypeID
                        objResult.CompanyID = .lCompanyID
                        objResult.CompanyLocationID = .lCompanyLocationID
                        objResult.UsersID = .lUsersID
                        objResult.FirstName = .szFirstName
                        objResult.LastName = .szLastName
                        objResult.LoginName = .szLoginID
                        objResult.Password = .sPassword
                    End With

                    ' The company's type, limited-users flag and restriction type go both into the
                    ' result and into token fields 7 to 9. Null values default to False and 0.
                    Dim tblCompany = (From Company In CompanyDC.tblCompany_ALLs
                                      Where Company.lCompanyID = tblUser.lCompanyID).FirstOrDefault()

                    With tblCompany
                        objResult.CompanyTypeID = .lCompanyTypeID
                        objResult.LimitedUser = If(.bytLimitedUsers, False)
                        objResult.CompanyRestrictionID = If(.lCompanyRestrictionTypeID, 0)
                        objResult.CompanyName = .szCompanyName
                    End With

                    ' Check if user is CalmeTec employee
                    If objResult.LoginName.ToUpper.EndsWith("CALMETEC") Or objResult.UserTypeID = Enums_SoltaZo.UserType.CalmeTecAdmin Then
                        objResult.CalmeTecAdmin = True
                    End If

                    'Access Module
                    blnAccessModule = fn_ModuleAccess(objRequest_Authenticate.ModuleID, tblUser.lUsersID)
                    ' AccessModule must be set before fn_Auth_UserLoginSuccess runs, because that
                    ' method reads it to decide Notifications. The skip-access and landing-page
                    ' choices below also depend on it.
                    objResult.AccessModule = blnAccessModule

                    strRoles = fn_Auth_GetRoles(tblUser.lUsersID, tblUser.lUserTypeID, tblUser.lCompanyID)

                    ' fn_Auth_UserLoginSuccess fills and returns this same object: portal and
                    ' first-time flags, notifications, user settings and every lookup list. The
                    ' FirstTimeUsers value it sets is read by fn_SkipAccessModule and
                    ' fn_UpdateLandingPage below, so this call has to come first.
                    objResult = fn_Auth_UserLoginSuccess(objResult, strRoles)

                    ' Uses the same field order as fn_Auth_AuthenticationToken, with two
                    ' differences: field 11 holds the requested ModuleID unchanged (0 is not
                    ' mapped to 1000), and field 13 is computed.
                    strQueryString.Append(tblUser.lCompanyID & ";")
                    strQueryString.Append(tblUser.lCompanyLocationID & ";")
                    strQueryString.Append(tblUser.lUsersID & ";")
                    strQueryString.Append(tblUser.szLoginID & ";")
                    strQueryString.Append(tblUser.sPassword & ";")
                    strQueryString.Append(tblUser.lUserTypeID & ";")
                    strQueryString.Append(strRoles & ";") 'User Roles
                    strQueryString.Append(tblCompany.lCompanyTypeID & ";")
                    strQueryString.Append(If(tblCompany.lCompanyRestrictionTypeID, 0) & ";")
                    strQueryString.Append(If(tblCompany.bytLimitedUsers, False) & ";")

                    strQueryString.Append(blnAccessModule & ";")
                    strQueryString.Append(objRequest_Authenticate.ModuleID & ";")

                    strQueryString.Append(objResult.CalmeTecAdmin & ";")
                    ' Field 13 is fn_SkipAccessModule's answer only when the user lacks module
                    ' access. Users who have access always get False.
                    If Not objResult.AccessModule Then
                        strQueryString.Append(fn_SkipAccessModule(strRoles, objResult) & ";")
                    Else
                        strQueryString.Append(False & ";")
                    End If

                    With objResult
                        .AuthenticationToken = HelperLibrary.Helper_EncryptDecrypt.EncryptString(strQueryString.ToString & ";" & Now.ToUniversalTime.ToString)
                    End With

                    ' Only logins without the admin flag are stored in the token table, which is
                    ' the table the TokenVerification check above reads. Add mode inserts a row,
                    ' or overwrites the existing one for this user and module.
                    If Not objResult.CalmeTecAdmin Then
                        Call sb_TokenSave(tblUser.lUsersID, objResult.AuthenticationToken, objRequest_Authenticate.ModuleID, Enums_SoltaZo.EditMode.Add)
                    End If

                    objResult.LandingPage = fn_UpdateLandingPage(strRoles, objResult)

                    ' The status is chosen only now, after the token and landing page exist, so
                    ' every accepted login carries a token. An admin login with a successful
                    ' password gets AdminBypassUser instead of AuthenticationSuccessful.
                    Select Case intAuthentication
                        Case Enums_SoltaZo.AuthenticateResult.AuthenticationSuccessful
                            'Check if user is CalmeTec employee for now we will bypass password check for CalmeTec employee
                            If objResult.CalmeTecAdmin Then
                                objResult.StatusCode = Enums_SoltaZo.AuthenticateResult.AdminBypassUser
                                objResult.StatusMessage = Helper_SharedFunctions.fn_HSF_GetEnumDescription(Enums_SoltaZo.AuthenticateResult.AdminBypassUser)
                            Else
                                objResult.StatusCode = intAuthentication
                                objResult.StatusMessage = "Authentication Successful"

                                ' For the two Android platforms, a Logic_VerifyAuthenticationToken
                                ' is built from the new token so that Logic_Users can load the
                                ' user's feedback state. Its UserRatingNotification is then
                                ' returned with the login.
                                If objRequest_Authenticate.PlatformID = Enums_SoltaZo.Platform.Android_Tablet Or objRequest_Authenticate.PlatformID = Enums_SoltaZo.Platform.Android_Phone Then
                                    Dim obj = New Logic_VerifyAuthenticationToken(objResult.AuthenticationToken, Me.mstrConnectionString)
                                    Dim logicUsers = New Logic_Users(Me.mstrConnectionString, obj)
                                    Dim requestUSerFeedback = New Request_UserFeedback_Load
                                    requestUSerFeedback.PlatformID = objRequest_Authenticate.PlatformID
                                    requestUSerFeedback.UserID = intUsersID
                                    Dim resultUserFeedback = New Result_UserFeedback_Load
                                    resultUserFeedback = logicUsers.fn_Users_UserFeedback(requestUSerFeedback)
                                    objResult.UserRatingNotification = resultUserFeedback.UserRatingNotification
                                End If
                            End If
                        Case Enums_SoltaZo.AuthenticateResult.PasswordExpired, Enums_SoltaZo.AuthenticateResult.MustChangePassword
                            objResult.StatusCode = intAuthentication
                            objResult.StatusMessage = "Password Must Be Changed"
                    End Select

                ' A refused result carries only a status code and a literal message. No token,
                ' user fields or lists are filled, and the event recorded below has zero IDs.
                Case Else
                    Select Case intAuthentication
                        Case Enums_SoltaZo.AuthenticateResult.AuthenticationFailed
                            objResult.StatusMessage = "Authentication Failed"

                        Case Enums_SoltaZo.AuthenticateResult.UserDisabled
                            objResult.StatusMessage = "User Disabled"

                        Case Enums_SoltaZo.AuthenticateResult.ManualLockoutUsers
                            objResult.StatusMessage = "Contact CalmeTec"

                        Case Enums_SoltaZo.AuthenticateResult.Inactivity
                            objResult.StatusMessage = "Contact CalmeTec"

                        Case Enums_SoltaZo.AuthenticateResult.DisabledForLogin
                            objResult.StatusMessage = "User Disabled For Login"

                        Case Enums_SoltaZo.AuthenticateResult.PasswordLockout
                            objResult.StatusMessage = "Contact System Administrator or CalmeTec Support."

                        Case Else
                            objResult.StatusMessage = "Error While Processing Contact CalmeTec"
                    End Select
                    objResult.StatusCode = intAuthentication
            End Select

            ' Event recording has its own empty Catch, so failing to write the audit row never
            ' changes the login result. The early Returns above (signup transfer, IP restriction,
            ' handheld admin, multi-login) skip recording entirely.
            Try
                Dim objRequest_RecordEventsLogin As New Request_RecordEventsLogin

                With objRequest_RecordEventsLogin
                    .LoginID = objRequest_Authenticate.UserName
                    .CompanyID = intCompanyID
                    .CompanyLocationID = intCompanyLocationID
                    .UsersID = intUsersID
                    .BrivanoVersion = objRequest_Authenticate.SoftwarePackageAndVersion
                    .DeviceName = objRequest_Authenticate.DeviceName
                    .PlatformID = objRequest_Authenticate.PlatformID
                End With

                Call fn_Auth_RecordEventsLogin(objRequest_RecordEventsLogin)
            Catch ex As Exception
            End Try

        Catch ex As Exception
            objResult.StatusCode = Enums_SoltaZo.AuthenticateResult.Exception
            objResult.StatusMessage = ex.ToString
            HelperLibrary.Helper_EventLogger.CreateErrorLogEntry(Me.GetType.FullName, System.Reflection.MethodInfo.GetCurrentMethod.Name, "User Authentication", ex.StackTrace.ToString, ex.Message.ToString, EventLogEntryType.Error)
        End Try
        Return objResult
    End Function

    Private Function fn_ModuleAccess(ByVal pintModuleID As Integer, ByVal pintUserID As Integer) As Boolean
        'The module is the user's when Logic_Modules.fn_Mod_GetModules lists it: the user's company-, location- and user-level access rows, each within its renewal date
        Dim objToken As New Logic_VerifyAuthenticationToken With {.intUserID = pintUserID,
            .intCompanyID = (From Users In UsersDC.tblUsers_Alls Where Users.lUsersID = pintUserID Select Users.lCompanyID).First}

        ' The company ID is read with First, so an unknown user ID throws instead of returning
        ' False; the callers' Catch blocks turn that into an Exception status. A module ID missing
        ' from the returned list gives False.
        Return New Logic_Modules(Me.mstrConnectionString, objToken).fn_Mod_GetModules().Contains(pintModuleID)
    End Function

    ''' <summary>
    ''' Lets a company-1 account grant extra rights inside an existing session token. The
    ''' challenger's credentials must pass fn_Auth_Authenticate in admin-challenge mode. The
    ''' caller's token is then decrypted, fields 2 and 3 are replaced with the challenger's user ID
    ''' and login, and the challenger's admin-challenge roles are appended to field 6 before the
    ''' token is encrypted again. All other fields, including the timestamp, are kept.
    ''' </summary>
    Public Function fn_Auth_AdminChallange(ByVal objRequest_AdminChallange As Request_AdminChallange) As Result_AdminChallenge
        Dim objResult As New Result_AdminChallenge
        Try
            Dim intAuthentication As Integer
            Dim objEnumAuth As Enums_SoltaZo.AuthenticateResult

            intAuthentication = fn_Auth_Authenticate(objRequest_AdminChallange.UserName, objRequest_AdminChallange.Password, True)

            ' The integer is cast to the enum so its description can be looked up; the resulting
            ' value also becomes the status code.
            objEnumAuth = CType(intAuthentication, Enums_SoltaZo.AuthenticateResult)

            With objResult
                .StatusCode = objEnumAuth
                .StatusMessage = Helper_SharedFunctions.fn_HSF_GetEnumDescription(objEnumAuth)
            End With

            Dim tblUser As tblUsers_All

            ' Only a successful challenge rewrites the token. Every other code leaves AuthToken
            ' unset.
            If objResult.StatusCode = Enums_SoltaZo.AuthenticateResult.AuthenticationSuccessful Then
                Dim strRoles As String
                Dim strTokenDecrypt As String
                Dim strArray() As String

                tblUser = (From Users In UsersDC.tblUsers_Alls
                                  Where Users.szLoginID = objRequest_AdminChallange.UserName).FirstOrDefault()

                strTokenDecrypt = HelperLibrary.Helper_EncryptDecrypt.DecryptString(objRequest_AdminChallange.AuthenticationToken)

                ' The roles group argument limits the result to admin-challenge roles, whereas
                ' login passes the default group.
                strRoles = fn_Auth_GetRoles(tblUser.lUsersID, tblUser.lUserTypeID, tblUser.lCompanyID, Enums_SoltaZo.RCRolesGroup.AdminChalllange)

                ' The decrypted token must split into at least seven parts. A token of a different
                ' shape throws on the index assignments below, and the Catch turns that into an
                ' Exception status.
                strArray = strTokenDecrypt.Split(";")

                strArray(2) = tblUser.lUsersID
                strArray(3) = objRequest_AdminChallange.UserName

                ' Example: token roles "4,9" with challenge roles "12" give "4,9,12". With empty
                ' token roles, field 6 becomes "12". With no challenge roles, field 6 is left as
                ' it was. Duplicate IDs are not removed.
                If Not strArray(6).ToString.Length = 0 Then  ' If Auth Token already have roles
                    If Not strRoles.Length = 0 Then ' Date Effective roles
                        strArray(6) = strArray(6) & "," & strRoles
                    End If
                Else
                    If Not strRoles.Length = 0 Then
                        strArray(6) = strRoles
                    End If
                End If

                ' Joining with the same separator keeps the empty field and the timestamp at the
                ' end unchanged.
                strTokenDecrypt = String.Join(";", strArray)

                objResult.AuthToken = HelperLibrary.Helper_EncryptDecrypt.EncryptString(strTokenDecrypt)
            End If
        Catch ex As Exception
            objResult.StatusCode = Enums_SoltaZo.AuthenticateResult.Exception
            objResult.StatusMessage = ex.ToString
            HelperLibrary.Helper_EventLogger.CreateErrorLogEntry(Me.GetType.FullName, System.Reflection.MethodInfo.GetCurrentMethod.Name, "Admin Challange", ex.StackTrace.ToString, ex.Message.ToString, EventLogEntryType.Error)
        End Try
        Return objResult
    End Function

    ''' <summary>
    ''' Resets a user's password to a random temporary one and emails it. This happens only for a
    ''' single matching user outside company 1 whose stored password is not a lock marker, who is
    ''' not disabled, who logged in within the last 45 days, and who has an email address. Logins
    ''' containing the fixed suffix and company-1 users get the same "Email has been sent." reply
    ''' although nothing happens. Every other case ends with status 1 and the contact message.
    ''' </summary>
    Public Function fn_Auth_ForgotPassword(ByVal objRequest_ForgotPassword As Request_ForgotPassword) As Result_ForgotPassword
        Dim objResult As New Result_ForgotPassword

        'SoltaZo users should never be able to assume another user's profile
        If objRequest_ForgotPassword.UserName.ToUpper.Contains("CALMETEC") Then
            With objResult
                .StatusCode = 1
                .StatusMessage = "Email has been sent."
            End With
            Return objResult
        End If

        Dim query As IQueryable(Of tblUsers_All)
        Dim colGridData As ObservableCollection(Of tblUsers_All)

        query = (From Users In UsersDC.tblUsers_Alls
                 Where Users.szLoginID = objRequest_ForgotPassword.UserName
                 Select Users)

        colGridData = New ObservableCollection(Of tblUsers_All)(query)

        If colGridData.Count = 1 Then
            Dim objUser As tblUsers_All = colGridData(0)

            With objUser
                If .lCompanyID = 1 Then
                    With objResult
                        .StatusCode = 1
                        .StatusMessage = "Email has been sent."
                    End With

                    Return objResult
                Else
                    ' These fixed stored values are the same markers fn_Auth_Authenticate tests in
                    ' the same order, and both methods return the same codes for them.
                    If .sPassword.Trim = "45CF86D497EF49777AB9F9D6FA75D2B8DE6B6869" Then
                        With objResult
                            .StatusCode = Enums_SoltaZo.AuthenticateResult.ManualLockoutUsers
                            .StatusMessage = "Contact CalmeTec"
                        End With

                        Return objResult
                    ' Besides the marker, a last login more than 45 days before now also returns
                    ' Inactivity. For example, a last login 46 days ago blocks the reset, while
                    ' fn_Auth_Authenticate applies no such day limit.
                    ElseIf .sPassword.Trim = "400AA4893660F689E8FB76682BF147B9D5FF642B" Or DateDiff(DateInterval.Day, .dtLastLoginDate, Now.ToUniversalTime) > 45 Then
                        With objResult
                            .StatusCode = Enums_SoltaZo.AuthenticateResult.Inactivity
                            .StatusMessage = "Contact CalmeTec"
                        End With

                        Return objResult
                    ElseIf .sPassword.Trim = "DISABLEDFORLOGIN" Then 'Disabled For Login Accounts
                        With objResult
                            .StatusCode = Enums_SoltaZo.AuthenticateResult.DisabledForLogin
                            .StatusMessage = "User Disabled For Login"
                        End With

                        Return objResult
                    ElseIf .sPassword.Trim = "PASSWORDLOCKOUT" Then 'Password Lockout (Incorrect Password Entered)
                        With objResult
                            .StatusCode = Enums_SoltaZo.AuthenticateResult.PasswordLockout
                            .StatusMessage = "Contact System Administrator or CalmeTec Support."
                        End With

                        Return objResult
                    ElseIf .bytUserDisabled <> 0 Then
                        With objResult
                            .StatusCode = Enums_SoltaZo.AuthenticateResult.UserDisabled
                            .StatusMessage = "User Disabled"
                        End With

                        Return objResult
                    ElseIf Not .szEmailAddress = String.Empty Then

                        'Generate New Password
                        Dim newGUID As Guid = System.Guid.NewGuid()
                        ' An empty address skips the reset, and in Visual Basic a Nothing string
                        ' also compares equal to String.Empty. Example of the temporary password:
                        ' in the GUID text "1b4e28ba-2d4a-4b1c-9f3e-…" characters 15 to 22 are
                        ' "b1c-9f3e", and removing the hyphen leaves "b1c9f3e". The password is
                        ' therefore always seven hex digits.
                        Dim strPassword As String = newGUID.ToString().Substring(15, 8).ToString.Replace("-", String.Empty)
                        Dim strHashed As String

                        With objUser
                            ' The temporary password is stored as its SHA1 hex hash and flagged
                            ' must-change, so fn_Auth_Authenticate returns MustChangePassword when
                            ' the client sends that stored form. SubmitChanges runs before the
                            ' email is sent, so the password is already reset even if sending
                            ' fails.
                            strHashed = FormsAuthentication.HashPasswordForStoringInConfigFile(strPassword, "SHA1")
                            .sPassword = strHashed
                            .bytPasswordMustChangeAtLogin = 1
                            .dtLastUpdateDate = Now.ToUniversalTime
                            .szLastUpdateID = "RCForgotPassword"
                        End With
                        UsersDC.SubmitChanges()

                        'Send Email 
                        Dim objRequest_SendEmail As New Request_SendEmail
                        objRequest_SendEmail.Collection_ToEmail = New ObservableCollection(Of String)
                        objRequest_SendEmail.Collection_ToEmail.Add(objUser.szEmailAddress)
                        objRequest_SendEmail.Subject = "Forgot Password"
                        objRequest_SendEmail.HtmlFormat = True

                        objRequest_SendEmail.Body = "You have received this email in response to a password reset request that was made on the SoltaZo login page." &
                                                    "Your password has been reset, and a temporary password has been created to assist you in creating a new password. <br/><br/>" &
                                                    "Your temporary password is: " & strPassword & "<br/><br/>" &
                                                    "To ensure the security of your account information, please use the temporary password to create a new password as soon as possible. <br/><br/>" &
                                                    "If you are also unsure of your user name please contact SoltaZo Support at the number below for assistance."
                        objRequest_SendEmail.LoginID = objUser.szLoginID
                        objRequest_SendEmail.CompanyID = objUser.lOCID
                        objRequest_SendEmail.LocationID = objUser.lOLID
                        objRequest_SendEmail.EmailType = 101
                        objRequest_SendEmail.PrimaryKey = objUser.lUsersID.ToString

                        Dim objResultEmail As New Result_SendEmail
                        Dim obj As New Helper_SharedFunctions(Me.mstrConnectionString)
                        ' EmailType 101 is sent along with the user's owning company and location
                        ' IDs (lOCID, lOLID). Only StatusCode 1 from the helper produces the
                        ' "Email has been sent." reply; any other code falls through to the
                        ' contact message.
                        objResultEmail = obj.fn_HSF_SendEmail(objRequest_SendEmail)

                        If objResultEmail.StatusCode = 1 Then 'Successful
                            With objResult
                                .StatusCode = objResultEmail.StatusCode
                                .StatusMessage = "Email has been sent."
                            End With

                            Return objResult
                        End If
                    End If
                End If

            End With
        End If

        ' Status 1 is also used for this fallback, so callers can tell it apart from success only
        ' by the message.
        With objResult
            .StatusCode = 1
            .StatusMessage = "Contact System Administrator or CalmeTec Support."
        End With

        Return objResult
    End Function

    ''' <summary>
    ''' Changes a password after checking the old one. OldPassword must equal the stored value
    ''' exactly. The new password arrives encrypted and is decrypted, then checked against the
    ''' company's rules by Logic_CompanyPasswordRestrictions. If it passes, it is stored as a SHA1
    ''' hash with a fresh 60-day duration and the must-change flag cleared, and the hash is copied
    ''' into the history table. Status 1 means success; 0 means a wrong old password or an
    ''' exception; a rule failure passes through its own code and message.
    ''' </summary>
    Public Function fn_Auth_NewPassword(objRequest_NewPassword As Request_NewPassword, ByVal pobjLogic_Authentication As Logic_VerifyAuthenticationToken) As Result_NewPassword
        Dim objResult As New Result_NewPassword

        Try
            Dim tblUser = (From Users In UsersDC.tblUsers_Alls
                                      Where Users.szLoginID = objRequest_NewPassword.UserName
                                      Select Users).First()

            If tblUser IsNot Nothing Then
                If tblUser.sPassword <> objRequest_NewPassword.OldPassword Then
                    With objResult
                        .StatusCode = 0
                        .StatusMessage = "You must enter the correct password."
                    End With
                Else
                    Dim objLogic_CompanyPasswordRestrictions As New Logic_CompanyPasswordRestrictions(Me.mstrConnectionString, pobjLogic_Authentication)
                    Dim objResultStatus As New Result_Status
                    Dim objHelper_EncryptDecrypt As New HelperLibrary.Helper_EncryptDecrypt
                    Dim strNewPassword As String = HelperLibrary.Helper_EncryptDecrypt.DecryptString(objRequest_NewPassword.NewPassword)

                    'Check Against Password Rules
                    objResultStatus = objLogic_CompanyPasswordRestrictions.fn_CheckPasswordRules(tblUser.szLoginID, strNewPassword, tblUser.lUsersID)

                    If objResultStatus.StatusCode = 1 Then
                        With tblUser
                            .bytPasswordMustChangeAtLogin = 0
                            ' Setting dtPasswordDate to now and iPasswordDuration to 60 restarts
                            ' the expiry count in fn_Auth_Authenticate. The password is reported
                            ' expired once more than 60 whole days have passed, for example on day
                            ' 61.
                            .dtLastLoginDate = Now.ToUniversalTime
                            .dtLastSyncDate = Now.ToUniversalTime
                            .dtLastUpdateDate = Now.ToUniversalTime

                            .dtPasswordDate = Now.ToUniversalTime
                            .iPasswordDuration = 60

                            .sPassword = System.Web.Security.FormsAuthentication.HashPasswordForStoringInConfigFile(strNewPassword, "SHA1")
                        End With

                        ' The user row is submitted first. The history row is then inserted
                        ' through a separate context with its own SubmitChanges.
                        UsersDC.SubmitChanges()

                        'Inserting new password in history tables
                        Dim objUserPasswordHistoryDC As UserPasswordHistory_DCDataContext
                        Dim tblLogicUserPasswordHistory As tblUserPasswordHistory_All
                        objUserPasswordHistoryDC = New UserPasswordHistory_DCDataContext(Me.mstrConnectionString)
                        tblLogicUserPasswordHistory = New tblUserPasswordHistory_All

                        With tblLogicUserPasswordHistory
                            .sUserPasswordHistoryID = Guid.NewGuid().ToString
                            .lOCID = tblUser.lOCID
                            .lOLID = tblUser.lOLID
                            .lUsersID = tblUser.lUsersID
                            ' The history stores the hashed value just written to the user row.
                            .sPassword = tblUser.sPassword
                            .dtPasswordHistoryDate = Now.ToUniversalTime
                            .dtLastSyncDate = Now.ToUniversalTime

                            .szInsertID = objRequest_NewPassword.UserName
                            .szLastUpdateID = objRequest_NewPassword.UserName
                            .dtLastUpdateDate = Now.ToUniversalTime

                            .iConcurrencyID = 1
                        End With

                        objUserPasswordHistoryDC.tblUserPasswordHistory_Alls.InsertOnSubmit(tblLogicUserPasswordHistory)
                        objUserPasswordHistoryDC.SubmitChanges()


                        objResult.StatusCode = 1
                        objResult.StatusMessage = "Success"
                    Else
                        objResult.StatusCode = objResultStatus.StatusCode
                        objResult.StatusMessage = objResultStatus.StatusMessage
                    End If

                End If
            Else
                objResult.StatusCode = 0
                objResult.StatusMessage = "Sorry, something went wrong. Please try again. If you continue to get this error please contact CalmeTec Support."
            End If

        Catch ex As Exception
            objResult.StatusCode = 0
            objResult.StatusMessage = "There was an error locating the user. Please ensure the Login ID is correct. If the problem persists contact CalmeTec Support."
        End Try

        Return objResult
    End Function

    ''' <summary>
    ''' Public wrapper over sb_TokenSave that takes the user ID from the verified token object.
    ''' Success returns status 1; any exception returns status 0 with the exception text.
    ''' </summary>
    Public Function fn_Auth_TokenSave(ByVal pobjAuthenticationToken As Logic_VerifyAuthenticationToken, ByVal pobjRequest As Request_AuthenticationToken_Save) As Result_AuthenticationToken_Save
        Dim objResult As New Result_AuthenticationToken_Save

        Try
            Call sb_TokenSave(pobjAuthenticationToken.intUserID, pobjRequest.AuthenticationToken, pobjRequest.ModuleID, pobjRequest.EditMode)

            With objResult
                .StatusCode = 1
                .StatusMessage = "Success."
            End With
        Catch ex As Exception
            With objResult
                .StatusCode = 0
                .StatusMessage = ex.ToString
            End With
        End Try

        Return objResult
    End Function

    ''' <summary>
    ''' Keeps one token row per user and module, looked up with FirstOrDefault. Add inserts a row
    ''' when none is found and otherwise overwrites the found one. Update overwrites the found row.
    ''' Delete removes the row only when its stored token equals the one passed, so a call carrying
    ''' an older token leaves a newer session's row in place. All changes go out in one
    ''' SubmitChanges at the end.
    ''' </summary>
    Private Sub sb_TokenSave(ByVal pintUserID As Integer, ByVal pstrAuthenticationToken As String, ByVal pintModule As Integer, ByVal pintEditMode As Enums_SoltaZo.EditMode)
        Dim UserTokenDC As UserToken_DCDataContext
        Dim objUserToken As tblUserToken_All

        UserTokenDC = New UserToken_DCDataContext(Me.mstrConnectionString)
        objUserToken = (From Token In UserTokenDC.tblUserToken_Alls
                        Where Token.lUsersID = pintUserID _
                          And Token.lModuleID = pintModule).FirstOrDefault

        Select Case pintEditMode
            Case Enums_SoltaZo.EditMode.Add
                If objUserToken Is Nothing Then
                    objUserToken = New tblUserToken_All

                    With objUserToken
                        .lUsersID = pintUserID
                        .szAuthenticationToken = pstrAuthenticationToken
                        .dtInsertDate = Now.ToUniversalTime
                        .dtLastUpdateDate = Now.ToUniversalTime
                        .iConcurrencyID = 1
                        .lModuleID = pintModule
                    End With

                    UserTokenDC.tblUserToken_Alls.InsertOnSubmit(objUserToken)
                Else
                    With objUserToken
                        .szAuthenticationToken = pstrAuthenticationToken
                        .dtLastUpdateDate = Now.ToUniversalTime
                    End With
                End If

            ' Update needs an existing row. When none is found, setting its fields throws, and
            ' fn_Auth_TokenSave reports that as status 0.
            Case Enums_SoltaZo.EditMode.Update
                With objUserToken
                    .szAuthenticationToken = pstrAuthenticationToken
                    .dtLastUpdateDate = Now.ToUniversalTime
                End With

            Case Enums_SoltaZo.EditMode.Delete
                If objUserToken Is Nothing Then
                    ' With no row to delete, the sub returns without calling SubmitChanges.
                    Exit Sub
                Else
                    If objUserToken.szAuthenticationToken = pstrAuthenticationToken Then
                        UserTokenDC.tblUserToken_Alls.DeleteOnSubmit(objUserToken)
                    End If
                End If
        End Select

        UserTokenDC.SubmitChanges()
    End Sub

    Friend Function fn_Auth_RecordEventsLogin(pobjRequest_RecordEventsLogin As Request_RecordEventsLogin) As Boolean
        'Audit record of the login attempt (UsersID is 0 when it failed); ExecuteCommand takes no Nothing arguments
        With pobjRequest_RecordEventsLogin
            ' ExecuteCommand sends the {0} to {8} placeholders as command parameters, so values
            ' such as the login name are not pasted into the SQL text. The function returns True
            ' only when exactly one row was inserted. fn_Auth_Login does not set RemotePort, so
            ' its events store an empty string there.
            Return UserEventDC.ExecuteCommand("INSERT INTO dbo.tblUserEventLogin (lOCID, lOLID, lUsersID, szLoginID, szBrivanoVersion, szDeviceName, szRemotePort, lPlatformID, dtInsertDate) " &
                                              "VALUES ({0}, {1}, {2}, {3}, {4}, {5}, {6}, {7}, {8})",
                                              .CompanyID, .CompanyLocationID, .UsersID, If(.LoginID, ""), If(.BrivanoVersion, ""), If(.DeviceName, ""), If(.RemotePort, ""), .PlatformID, Now.ToUniversalTime) = 1
        End With
    End Function

    ''' <summary>
    ''' Returns the user's role IDs as a comma-separated string, in the order Logic_Roles lists
    ''' them, for example "4,9,12", or an empty string when the user has none. An omitted
    ''' pintRolesGroup is the enum's zero value. Login and the token methods pass no group; only
    ''' fn_Auth_AdminChallange passes one.
    ''' </summary>
    Protected Function fn_Auth_GetRoles(ByVal pintUsersID As Integer, ByVal pintUserTypeID As Integer, ByVal pintCompanyID As Integer, Optional ByVal pintRolesGroup As Enums_SoltaZo.RCRolesGroup = Nothing) As String
        'Load User Roles
        Dim objLogic_Roles As New Logic_Roles(Me.mstrConnectionString)
        Dim objResult_Roles_Collections As Result_Roles_Collections
        objResult_Roles_Collections = objLogic_Roles.fn_Roles_Collections(CType(pintUserTypeID, Enums_SoltaZo.UserType), pintRolesGroup, pintUsersID, pintCompanyID, False)

        Dim tblLogicUserRoleEntity = (From Roles In objResult_Roles_Collections.Col_Roles_Existing
                                      Select Roles.lRCRoleID)


        Return String.Join(",", tblLogicUserRoleEntity.ToArray)

    End Function

    ''' <summary>
    ''' Central credential check used by the login, token and admin-challenge flows. It returns an
    ''' AuthenticateResult code as an Integer. The order of checks is: refuse one fixed login name
    ''' outright; require exactly one user row; in challenge mode require company 1; return lock
    ''' codes for marker passwords before comparing anything; compare passwords; then check the
    ''' disabled, must-change and expiry flags. Wrong passwords are counted in the login-event
    ''' table, and the sixth in a row locks the account.
    ''' </summary>
    Protected Function fn_Auth_Authenticate(ByVal pstrLoginID As String, ByVal pstrPassword As String, ByVal pboolAdminChallenge As Boolean) As Integer
        Dim intAuthentication As Integer = Enums_SoltaZo.AuthenticateResult.AuthenticationFailed

        Dim Query As IQueryable(Of tblUsers_All)
        Dim objGridData As ObservableCollection(Of tblUsers_All)
        ' This login name, compared upper-cased, is always refused before any lookup, so it never
        ' records a failed attempt.
        If pstrLoginID.ToUpper() = "MBSIADMIN" Then
            intAuthentication = Enums_SoltaZo.AuthenticateResult.AuthenticationFailed
            Return intAuthentication
        End If

        Query = (From Users In UsersDC.tblUsers_Alls
                                  Where Users.szLoginID = pstrLoginID
                                  Select Users)

        objGridData = New ObservableCollection(Of tblUsers_All)(Query)

        ' Zero matches or duplicate rows for the login ID both return AuthenticationFailed without
        ' touching the attempt counter.
        If objGridData.Count = 1 Then 'If returned entry is not signup device screen
            With objGridData(0)

                If pboolAdminChallenge Then
                    If .lCompanyID <> 1 Then
                        'Non-CalmeTec user attempting to challenge user
                        intAuthentication = Enums_SoltaZo.AuthenticateResult.AuthenticationFailed
                        Return intAuthentication
                    End If
                End If

                ' Marker values are compared before the password. A locked, inactive or
                ' disabled-for-login account therefore returns its own code whatever password is
                ' entered, and these checks neither reset nor raise the attempt count.
                If .sPassword.Trim = "45CF86D497EF49777AB9F9D6FA75D2B8DE6B6869" Then
                    intAuthentication = Enums_SoltaZo.AuthenticateResult.ManualLockoutUsers
                    Return intAuthentication
                ElseIf .sPassword.Trim = "400AA4893660F689E8FB76682BF147B9D5FF642B" Then
                    intAuthentication = Enums_SoltaZo.AuthenticateResult.Inactivity
                    Return intAuthentication
                ElseIf .sPassword.Trim = "DISABLEDFORLOGIN" Then
                    intAuthentication = Enums_SoltaZo.AuthenticateResult.DisabledForLogin
                    Return intAuthentication
                ElseIf .sPassword.Trim = "PASSWORDLOCKOUT" Then
                    intAuthentication = Enums_SoltaZo.AuthenticateResult.PasswordLockout
                    Return intAuthentication

                End If

                ' The login-event query is deferred, so each Count and First below runs it against
                ' the database again.
                Dim objLoginEventDataContext As New LoginEvent_DCDataContext(Me.mstrConnectionString)
                Dim tblLogicLoginEvents = (From LoginEvent In objLoginEventDataContext.tblLoginEvent_ALLs
                                           Where LoginEvent.szLoginID = pstrLoginID)

                ' The stored password is trimmed but the entered one is not, and the two must be
                ' equal. Callers must therefore send the stored form; fn_Auth_NewPassword and
                ' fn_Auth_ForgotPassword store an upper-case SHA1 hex string.
                If .sPassword.Trim = pstrPassword Then
                    If .bytUserDisabled = 0 Then
                        If .bytPasswordMustChangeAtLogin = 0 Then
                            If .bytPasswordNeverExpires = 0 Then
                                ' With no password date, only logins ending in the fixed suffix or
                                ' of the admin type succeed. Everyone else is told the password
                                ' has expired.
                                If .dtPasswordDate Is Nothing Then
                                    If .szLoginID.ToUpper.EndsWith("CALMETEC") Or .lUserTypeID = Enums_SoltaZo.UserType.CalmeTecAdmin Then
                                        intAuthentication = Enums_SoltaZo.AuthenticateResult.AuthenticationSuccessful
                                    Else
                                        intAuthentication = Enums_SoltaZo.AuthenticateResult.PasswordExpired
                                    End If
                                Else
                                    Dim dtmUTCtime As Date = Date.UtcNow
                                    ' Example: with dtPasswordDate 61 days before now and
                                    ' iPasswordDuration 60, Days is 61, which is greater than 60,
                                    ' so the result is PasswordExpired; at 60 days the login
                                    ' succeeds. TimeSpan.Days counts whole days, so 60 days and 23
                                    ' hours still counts as 60.
                                    Dim dtmPasswordDate As Date = Date.Parse(.dtPasswordDate)
                                    Dim tspsTimespan As TimeSpan = dtmUTCtime.Subtract(dtmPasswordDate)

                                    If .bytPasswordNeverExpires Is Nothing OrElse (tspsTimespan.Days > .iPasswordDuration AndAlso .bytPasswordNeverExpires = 0) Then
                                        intAuthentication = Enums_SoltaZo.AuthenticateResult.PasswordExpired
                                    Else
                                        intAuthentication = Enums_SoltaZo.AuthenticateResult.AuthenticationSuccessful
                                        'All Login Attempts Are Cleared For Successful Login
                                        If tblLogicLoginEvents.Count = 1 Then
                                            objLoginEventDataContext.tblLoginEvent_ALLs.DeleteOnSubmit(tblLogicLoginEvents.First)
                                            objLoginEventDataContext.SubmitChanges()
                                        End If
                                    End If
                                End If
                            Else
                                'Password Never Expires
                                intAuthentication = Enums_SoltaZo.AuthenticateResult.AuthenticationSuccessful
                                If tblLogicLoginEvents.Count = 1 Then
                                    objLoginEventDataContext.tblLoginEvent_ALLs.DeleteOnSubmit(tblLogicLoginEvents.First)
                                    objLoginEventDataContext.SubmitChanges()
                                End If
                            End If
                        Else
                            ' A correct password with the must-change flag set returns
                            ' MustChangePassword even if the password has also passed its
                            ' duration, because expiry is checked only in the other branch. The
                            ' attempt count is reset here too.
                            intAuthentication = Enums_SoltaZo.AuthenticateResult.MustChangePassword
                            If tblLogicLoginEvents.Count = 1 Then
                                objLoginEventDataContext.tblLoginEvent_ALLs.DeleteOnSubmit(tblLogicLoginEvents.First)
                                objLoginEventDataContext.SubmitChanges()
                            End If
                        End If
                    Else
                        ' A disabled user who enters the right password gets UserDisabled, and the
                        ' attempt count is left untouched.
                        intAuthentication = Enums_SoltaZo.AuthenticateResult.UserDisabled
                    End If
                Else
                    ' Failure tracking is keyed on the login ID alone, and the first row is
                    ' written with lOCID and lOLID set to 0. Any error inside this tracking is
                    ' swallowed, so the caller still receives AuthenticationFailed.
                    intAuthentication = Enums_SoltaZo.AuthenticateResult.AuthenticationFailed 'Login Attempt Unsuccessful
                    Try
                        If tblLogicLoginEvents.Count = 1 Then
                            With tblLogicLoginEvents.First
                                .lFailedAttempts += 1
                                .szPasswordEntered = pstrPassword
                                .dtLastUpdateDate = Now.ToUniversalTime
                                .dtLastSyncDate = Now.ToUniversalTime

                                'System Lock Lockout User
                                If .lFailedAttempts >= 6 Then
                                    ' The user row is changed through objGridData, whose entity
                                    ' UsersDC tracks, so UsersDC.SubmitChanges saves it. The
                                    ' attempt row is saved separately by the login-event context's
                                    ' SubmitChanges after this block.
                                    objGridData(0).sPassword = "PASSWORDLOCKOUT"
                                    objGridData(0).bytUserDisabled = 1
                                    objGridData(0).lStatus = 2
                                    UsersDC.SubmitChanges()

                                    'Send Email 
                                    Dim objRequest_SendEmail As New Request_SendEmail
                                    objRequest_SendEmail.Collection_ToEmail = New ObservableCollection(Of String)
                                    objRequest_SendEmail.Collection_ToEmail.Add(objGridData(0).szEmailAddress)
                                    objRequest_SendEmail.Subject = "Account Disabled"
                                    objRequest_SendEmail.HtmlFormat = True

                                    objRequest_SendEmail.Body = "You have received this notification because your user account has been disabled.<br/>" &
                                    "Please contact your manager or system administrator for additional information."
                                    objRequest_SendEmail.LoginID = .szLoginID
                                    objRequest_SendEmail.CompanyID = objGridData(0).lOCID
                                    objRequest_SendEmail.LocationID = objGridData(0).lOLID
                                    objRequest_SendEmail.EmailType = 103
                                    objRequest_SendEmail.PrimaryKey = objGridData(0).lUsersID.ToString

                                    Dim objResultEmail As New Result_SendEmail
                                    Dim obj As New Helper_SharedFunctions(Me.mstrConnectionString)
                                    objResultEmail = obj.fn_HSF_SendEmail(objRequest_SendEmail)

                                    intAuthentication = Enums_SoltaZo.AuthenticateResult.PasswordLockout
                                End If
                            End With
                        Else
                            'If Login Events Not Present Then Start For User Login Event
                            Dim objRequest_LoginEventEntity As New tblLoginEvent_ALL
                            With objRequest_LoginEventEntity
                                .sLoginEventID = Guid.NewGuid.ToString
                                .lOCID = 0
                                .lOLID = 0
                                .szLoginID = pstrLoginID
                                .szPasswordEntered = pstrPassword
                                .lFailedAttempts = 1
                                .dtLastSyncDate = Now.ToUniversalTime
                                .dtInsertDate = Now.ToUniversalTime
                                .dtLastUpdateDate = Now.ToUniversalTime
                                .szInsertID = pstrLoginID
                                .szLastUpdateID = pstrLoginID
                                .iConcurrencyID = 1
                            End With
                            objLoginEventDataContext.tblLoginEvent_ALLs.InsertOnSubmit(objRequest_LoginEventEntity)
                        End If
                        objLoginEventDataContext.SubmitChanges()
                    Catch ex As Exception
                        'Ignore login failed attempts errors
                    End Try

                End If
            End With
        Else
            intAuthentication = Enums_SoltaZo.AuthenticateResult.AuthenticationFailed
        End If
        Return intAuthentication

    End Function

    ''' <summary>
    ''' Overridable, so a subclass can replace how a successful login result is enriched. It changes
    ''' and returns the same object it receives. It sets AccessAdminPortal (True only for company 1
    ''' at location 1), FirstTimeUsers for user type 3 in other companies, Notifications, window
    ''' settings and every lookup list the client needs. Each list gets a placeholder at index 0
    ''' that stands for "all", with ID 0; the assignment status placeholder uses -1 instead.
    ''' </summary>
    Public Overridable Function fn_Auth_UserLoginSuccess(ByVal objLoginResponse As Result_Authenticate, ByVal pstrRoles As String) As Result_Authenticate
        Dim objResult_Authenticate As Result_Authenticate = objLoginResponse

        If objResult_Authenticate.CompanyID = 1 And objResult_Authenticate.CompanyLocationID = 1 Then
            objResult_Authenticate.AccessAdminPortal = True
        Else
            objResult_Authenticate.AccessAdminPortal = False

            ' For other user types FirstTimeUsers keeps the value it came in with. The flag is
            ' True when the company has an auto-signup row with dtCompletedDate set and bytRCSetup
            ' null or 0.
            If objResult_Authenticate.UserTypeID = 3 Then
                Dim signuserDC As New Feat_AutoSignUp_DCDataContext(Me.mstrConnectionString)
                Dim tblAutoSignupCompany = (From Setup In signuserDC.tblAutoSignupCompany_Lists
                                   Where Setup.lCompanyID = objResult_Authenticate.CompanyID _
                                     And (Setup.bytRCSetup Is Nothing Or Setup.bytRCSetup = 0) And Setup.dtCompletedDate IsNot Nothing).FirstOrDefault

                If tblAutoSignupCompany IsNot Nothing Then
                    objResult_Authenticate.FirstTimeUsers = True
                Else
                    objResult_Authenticate.FirstTimeUsers = False
                End If
            End If
        End If

        ' The admin user type always gets Notifications. Other users get it only when they have
        ' module access and hold the notification role; users without module access keep the
        ' incoming value.
        If objResult_Authenticate.UserTypeID = Enums_SoltaZo.UserType.CalmeTecAdmin Then
            objResult_Authenticate.Notifications = True
        Else
            If objResult_Authenticate.AccessModule Then
                Dim arrRoles As String() = pstrRoles.Split(New Char() {","c})
                objResult_Authenticate.Notifications = If(arrRoles.Contains(Enums_SoltaZo.Roles.RCNotificationTypeAssignment), 1, 0)
            End If
        End If

        Dim objLogicUserSettings As New Logic_UserSettings(Me.mstrConnectionString)
        Dim intSettings() As Integer = {Enums_SoltaZo.MasterSettings.WindowSettings}
        ' Of the user's settings, only those under the WindowSettings master setting are returned.
        objResult_Authenticate.Col_UserSettings = New ObservableCollection(Of tblRCSetting_List)((From Settings In objLogicUserSettings.fn_Load(objResult_Authenticate.UsersID).Col_UserSettings
                                                                                            Where intSettings.Contains(Settings.lMasterSettingID)).ToList())

        Dim objLogic_Location As New Logic_Location(Me.mstrConnectionString)
        Dim objRequest As New Request_CompanyLocation_Load
        With objRequest
            .CompanyID = objResult_Authenticate.CompanyID
            .FilterSelection = Enums_SoltaZo.FilterSelection.Parent
            .DropDownFilter = Enums_SoltaZo.DropDownFilter.All
            .LocationOptions = False
        End With
        objResult_Authenticate.Col_CompanyLocations = objLogic_Location.fn_CL_ListWithAddress(objRequest)

        ' Users are limited to the login's company and sorted by full name. The "All Users" row
        ' with ID 0 is then inserted ahead of them.
        Dim tblGridData = (From Users In UsersDC.tblUsers_ListBoxes
                           Where Users.lCompanyID = Convert.ToInt32(objResult_Authenticate.CompanyID)
                           Order By Users.szFullName
                           Select Users)

        objResult_Authenticate.Col_CompanyUsers = New ObservableCollection(Of tblUsers_ListBox)(tblGridData)

        Dim tblUsers_ListBox As New tblUsers_ListBox
        tblUsers_ListBox.lUsersID = 0
        tblUsers_ListBox.szFullName = "All Users"
        objResult_Authenticate.Col_CompanyUsers.Insert(0, tblUsers_ListBox)

        'Load Clients for primary tab
        Dim tblCompany_ListBox As tblCompany_ListBox
        ' IRepo clients are not filtered by the login's company: every company of that type is
        ' listed. Col_Clients and Col_TransportCompanies below, by contrast, keep only companies
        ' owned (lOCID) by the login's company.
        Dim tblGridCompany = (From Company In CompanyDC.tblCompany_ListBoxes
                              Where Company.lCompanyTypeID = Enums_SoltaZo.CompanyType.IRepoClient
                              Order By Company.szCompanyName
                              Select Company)

        objResult_Authenticate.Col_IRepoClients = New ObservableCollection(Of tblCompany_ListBox)(tblGridCompany)

        tblCompany_ListBox = New tblCompany_ListBox
        tblCompany_ListBox.lCompanyID = 0
        tblCompany_ListBox.szCompanyName = "All Clients"
        objResult_Authenticate.Col_IRepoClients.Insert(0, tblCompany_ListBox)

        ''Load Clients for primary tab
        Dim tblGridCompanyFiltered = (From Company In CompanyDC.tblCompany_ListBoxes
                                      Where Company.lCompanyTypeID = Enums_SoltaZo.CompanyType.Client And Company.lOCID = Convert.ToInt32(objResult_Authenticate.CompanyID)
                                      Order By Company.szCompanyName
                                      Select Company)

        objResult_Authenticate.Col_Clients = New ObservableCollection(Of tblCompany_ListBox)(tblGridCompanyFiltered)

        tblCompany_ListBox = New tblCompany_ListBox
        tblCompany_ListBox.lCompanyID = 0
        tblCompany_ListBox.szCompanyName = "All Clients"
        objResult_Authenticate.Col_Clients.Insert(0, tblCompany_ListBox)

        'Load Clients for primary tab
        Dim tblGridTransportCompanyFiltered = (From Company In CompanyDC.tblCompany_ListBoxes
                                               Where Company.lCompanyTypeID = Enums_SoltaZo.CompanyType.Transport And Company.lOCID = Convert.ToInt32(objResult_Authenticate.CompanyID)
                                               Order By Company.szCompanyName
                                               Select Company)

        objResult_Authenticate.Col_TransportCompanies = New ObservableCollection(Of tblCompany_ListBox)(tblGridTransportCompanyFiltered)

        tblCompany_ListBox = New tblCompany_ListBox
        tblCompany_ListBox.lCompanyID = 0
        tblCompany_ListBox.szCompanyName = "All Transport Companies"
        objResult_Authenticate.Col_TransportCompanies.Insert(0, tblCompany_ListBox)

        ' Vendor IDs come from the relationship rows owned by the login's company, taking
        ' lBrivaNoCompanyID. The distinct ID array becomes an IN list when the vendor query runs.
        ' A company with no such rows gets only the "All Vendors" entry.
        Dim BrivanoCompanyID_Entity = (From IRepoCompanyLocationRelationship In IRepoCompanyLocationRelationshipDC.tblIRepoCompanyLocationRelationship_Alls
                                      Where IRepoCompanyLocationRelationship.lOCID = Convert.ToInt32(objResult_Authenticate.CompanyID)).Select(Function(IRepoCompanyLocationRelationship) IRepoCompanyLocationRelationship.lBrivaNoCompanyID)


        'Load Vendors for primary tab
        Dim tblGridVendor = (From Company In CompanyDC.tblCompany_ListBoxes
                             Where BrivanoCompanyID_Entity.Distinct().ToArray().Contains(Company.lCompanyID)
                              Order By Company.szCompanyName
                              Select Company)

        objResult_Authenticate.Col_Vendors = New ObservableCollection(Of tblCompany_ListBox)(tblGridVendor)

        tblCompany_ListBox = New tblCompany_ListBox
        tblCompany_ListBox.lCompanyID = 0
        tblCompany_ListBox.szCompanyName = "All Vendors"
        objResult_Authenticate.Col_Vendors.Insert(0, tblCompany_ListBox)

        'LoadAssignmentType for primary tab
        Dim qryAssignmentType = (From AssignmentType In ValidAssignmentTypeDC.tblValidAssignmentType_ListBoxes
                                Order By AssignmentType.iSequence
                                Select AssignmentType)

        objResult_Authenticate.Col_AssignmentTypes = New ObservableCollection(Of tblValidAssignmentType_ListBox)(qryAssignmentType)

        Dim tblValidAssignmentType_ListBox As New tblValidAssignmentType_ListBox
        tblValidAssignmentType_ListBox.lAssignmentTypeID = 0
        tblValidAssignmentType_ListBox.szAssignmentTypeName = "All Assignment Types"
        objResult_Authenticate.Col_AssignmentTypes.Insert(0, tblValidAssignmentType_ListBox)

        'LoadAssignmentStatus for primary tab
        Dim qryAssignmentStatus = (From AssignmentStatus In ValidAssignmentStatusDC.tblValidAssignmentStatus_ListBoxes
                                Order By AssignmentStatus.iSequence
                                Select AssignmentStatus)

        objResult_Authenticate.Col_AssignmentStatus = New ObservableCollection(Of tblValidAssignmentStatus_ListBox)(qryAssignmentStatus)

        Dim tblValidAssignmentStatus_ListBox As New tblValidAssignmentStatus_ListBox
        ' This placeholder uses -1 as its ID, unlike the other lists, which use 0.
        tblValidAssignmentStatus_ListBox.lAssignmentStatusID = -1
        tblValidAssignmentStatus_ListBox.szAssignmentStatusName = "All Assignment Status"
        tblValidAssignmentStatus_ListBox.sAssignmentStatusAbbreviation = ""
        objResult_Authenticate.Col_AssignmentStatus.Insert(0, tblValidAssignmentStatus_ListBox)

        'LoadSourceType for primary tab
        Dim SourceType = (From SourceCode In ValidSourceCodeDC.tblValidSourceCode_ListBoxes
                                Order By SourceCode.lOriginSourceCode
                                Select SourceCode)

        objResult_Authenticate.Col_SourceCode = New ObservableCollection(Of tblValidSourceCode_ListBox)(SourceType)

        Dim tblValidSourceCode_ListBox As New tblValidSourceCode_ListBox
        tblValidSourceCode_ListBox.lSourceCodeID = 0
        tblValidSourceCode_ListBox.szSourceCodeDescription = "All Source Code"
        ' lOriginSourceCode is this list's sort key, and the placeholder's value is set to an
        ' empty string.
        tblValidSourceCode_ListBox.lOriginSourceCode = ""
        objResult_Authenticate.Col_SourceCode.Insert(0, tblValidSourceCode_ListBox)

        'LoadState for primary tab
        Dim qryState = (From State In ValidStateDC.tblValidState_ListBoxes
                             Order By State.iSequence
                             Select State)

        objResult_Authenticate.Col_States = New ObservableCollection(Of tblValidState_ListBox)(qryState)

        Dim tblValidState_ListBox As New tblValidState_ListBox
        tblValidState_ListBox.lStateID = 0
        tblValidState_ListBox.szStateName = "All States"
        tblValidState_ListBox.sStateCode = "State Code"
        objResult_Authenticate.Col_States.Insert(0, tblValidState_ListBox)

        'LoadDebtorType for primary tab
        Dim qryDebtorType = (From DebtorType In ValidDebtorTypeDC.tblValidDebtorType_ListBoxes
                                Order By DebtorType.iSequence
                                Select DebtorType)

        objResult_Authenticate.Col_DebtorType = New ObservableCollection(Of tblValidDebtorType_ListBox)(qryDebtorType)

        Dim tblValidDebtorType_ListBox As New tblValidDebtorType_ListBox
        tblValidDebtorType_ListBox.lDebtorTypeID = 0
        tblValidDebtorType_ListBox.szDebtorTypeName = "All Debtor Types"
        objResult_Authenticate.Col_DebtorType.Insert(0, tblValidDebtorType_ListBox)

        'LoadAddressType for primary tab
        Dim qryAddressType = (From AddressType In ValidAddressTypeDC.tblValidAddressType_ListBoxes
                                Order By AddressType.iSequence
                                Select AddressType)

        objResult_Authenticate.Col_AddressType = New ObservableCollection(Of tblValidAddressType_ListBox)(qryAddressType)

        Dim tblValidAddressType_ListBox As New tblValidAddressType_ListBox
        tblValidAddressType_ListBox.lAddressTypeID = 0
        tblValidAddressType_ListBox.szAddressTypeName = "All Address Types"
        objResult_Authenticate.Col_AddressType.Insert(0, tblValidAddressType_ListBox)

        'LoadCountry for primary tab
        Dim qryCountry = (From Country In ValidCountryDC.tblValidCountry_ListBoxes
                             Order By Country.iSequence
                             Select Country)

        objResult_Authenticate.Col_Country = New ObservableCollection(Of tblValidCountry_ListBox)(qryCountry)

        Dim tblValidCountry_ListBox As New tblValidCountry_ListBox
        tblValidCountry_ListBox.lCountryID = 0
        tblValidCountry_ListBox.szCountryName = "All Countries"
        objResult_Authenticate.Col_Country.Insert(0, tblValidCountry_ListBox)

        'LoadPhoneNumberType for primary tab
        Dim qryPhoneNumberType = (From PhoneNumberType In ValidPhoneNumberTypeDC.tblValidPhoneNumberType_ListBoxes
                             Select PhoneNumberType)

        'Filter Phone Number Validation Instance Table if data exists ignore code that hide InstanceofCalmeTec
        Dim objUserOptionsDetail_DCDataContext = New UserOptionsDetail_DCDataContext(Me.mstrConnectionString)
        Dim objUserOptionDetailEntity = objUserOptionsDetail_DCDataContext.tblUserOptionsDetail_Options
        Dim objUserOptionDetailCount As Integer = (From UserOption In objUserOptionDetailEntity
                                                  Where UserOption.lOCID = objResult_Authenticate.CompanyID _
                                                    And UserOption.lUserOptionsTypeID = Enums_SoltaZo.UserOptionsType.EnableSelectionForAuthPhoneNumber _
                                                    And UserOption.bytOptionEnabled = 1).Count

        'Else selection code will work only if data has been added in Phone number validation instance table
        If objUserOptionDetailCount = 0 Then
            ' When the company has no enabled row for the EnableSelectionForAuthPhoneNumber
            ' option, the phone type tested here is dropped from the list; with the option enabled
            ' it stays. The filter is added to the still-deferred query, so it runs in SQL.
            qryPhoneNumberType = From x In qryPhoneNumberType Where x.lPhoneNumberTypeID <> Enums_SoltaZo.PhoneType.InstanceOfCalmeTec
        End If

        Dim colPhoneNumberType As New ObservableCollection(Of tblValidPhoneNumberType_ListBox)(qryPhoneNumberType)
        Dim tblValidPhoneNumberType_ListBox As New tblValidPhoneNumberType_ListBox
        tblValidPhoneNumberType_ListBox.lPhoneNumberTypeID = 0
        tblValidPhoneNumberType_ListBox.szPhoneNumberTypeName = "All Phone Number Types"
        tblValidPhoneNumberType_ListBox.iSequence = 0
        colPhoneNumberType.Insert(0, tblValidPhoneNumberType_ListBox)

        ' Unlike the other lists, this one is sorted after the placeholder is inserted. OrderBy is
        ' stable, so the placeholder with iSequence 0 stays first unless some type has a negative
        ' sequence, and types with sequence 0 follow it.
        objResult_Authenticate.Col_PhoneNumberType = New ObservableCollection(Of tblValidPhoneNumberType_ListBox)(colPhoneNumberType.OrderBy(Function(x) x.iSequence))

        'LoadAddressStatus for primary tab
        Dim qryAddressStatus = (From AddressStatus In ValidAddressStatusDC.tblValidAddressStatus_ListBoxes
                                Order By AddressStatus.szAddressStatusName
                                Select AddressStatus)

        objResult_Authenticate.Col_AddressStatus = New ObservableCollection(Of tblValidAddressStatus_ListBox)(qryAddressStatus)

        Dim tblValidAddressStatus_ListBox As New tblValidAddressStatus_ListBox
        tblValidAddressStatus_ListBox.lAddressStatusID = 0
        tblValidAddressStatus_ListBox.szAddressStatusName = "All Address Status"
        objResult_Authenticate.Col_AddressStatus.Insert(0, tblValidAddressStatus_ListBox)

        'LoadAddressSource for primary tab

        Dim qryAddressSource = (From AddressSource In ValidAddressSourceDC.tblValidAddressSource_ListBoxes
                             Where AddressSource.lValidAddressSourceID <> Enums_SoltaZo.ValidAddressSource.ReprocessInput_Employers
                                Order By AddressSource.szAddressSourceName
                                Select AddressSource)

        objResult_Authenticate.Col_AddressSource = New ObservableCollection(Of tblValidAddressSource_ListBox)(qryAddressSource)

        Dim tblValidAddressSource_ListBox As New tblValidAddressSource_ListBox
        tblValidAddressSource_ListBox.lValidAddressSourceID = 0
        tblValidAddressSource_ListBox.szAddressSourceName = "All Address Source"
        objResult_Authenticate.Col_AddressSource.Insert(0, tblValidAddressSource_ListBox)

        'LoadMake 
        Dim qryMake = (From Make In ValidMakeDC.tblValidMake_Lists
                                Order By Make.iSequence
                                Select Make)

        objResult_Authenticate.Col_Make = New ObservableCollection(Of tblValidMake_List)(qryMake)

        Dim tblValidMake_List As New tblValidMake_List
        tblValidMake_List.lMakeID = 0
        tblValidMake_List.szMakeName = "All Makes"
        objResult_Authenticate.Col_Make.Insert(0, tblValidMake_List)

        Return objResult_Authenticate

    End Function

#End Region
End Class
