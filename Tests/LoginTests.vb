Imports System.Security.Cryptography
Imports System.Text
Imports System.Text.RegularExpressions
Imports Common
Imports MIROREL
Imports Xunit

''' <summary>
''' Sign-in and tokens through the hosted CC_V1 (Authenticate, Impersonate, AdminChallenge, ForgotPassword,
''' GetPasswordRules, NewPassword, AuthenticationToken_Save, AuthenticationToken, AuthenticationToken_Validate). Each test
''' seeds its own company and users (IDs 8000-8999, login IDs starting "t8"); passwords are stored, and sent, as the
''' SHA1 hex FormsAuthentication gives, which is what Logic_Authentication compares.
''' </summary>
Public Class LoginTests

#Region "Authenticate"

    <Fact>
    Public Sub Authenticate_SeededUser_GetsTokenStoredAndAudited()
        SeedUser(8001, "t8login", "T8login01")
        GrantModule(8001, Enums_SoltaZo.Modules.CC)

        Dim objResult = Login("t8login", "T8login01", Enums_SoltaZo.Modules.CC)

        Assert.Equal(Enums_SoltaZo.AuthenticateResult.AuthenticationSuccessful, CType(objResult.StatusCode, Enums_SoltaZo.AuthenticateResult))
        Assert.Equal(8001, objResult.UsersID)
        Assert.True(objResult.AccessModule)
        ' Signing in to CC stores the token under lModuleID 5, while the RCD default of Login
        ' stores it under 1 (see the many-roles test), and the token returned must equal the
        ' stored one.
        Assert.Equal(objResult.AuthenticationToken, Service.Sql("SELECT szAuthenticationToken FROM dbo.tblUserToken WHERE lUsersID = 8001 AND lModuleID = 5"))
        ' Exactly one event with the device name Login sends, because SeedUser deleted this
        ' login's earlier tblUserEventLogin rows.
        Assert.Equal(1, CInt(Service.Sql("SELECT COUNT(*) FROM dbo.tblUserEventLogin WHERE szLoginID = 't8login' AND lUsersID = 8001 AND szDeviceName = 't8device'")))
    End Sub

    <Fact>
    Public Sub Authenticate_ManyRoles_TokenIsStoredWholeAndValidates()
        ' Twenty-two roles (ten of them test roles 8001-8010) make a token of more than 256 characters.
        SeedUser(8005, "t8manyroles", "T8roles01")
        ' Cleared before the inserts as well as in Finally, so roles left by a run that stopped
        ' early neither collide with the inserts nor change the count.
        Service.Sql("DELETE FROM dbo.tblValidRCRoles WHERE lRCRoleID BETWEEN 8000 AND 8999")
        For intRole = 8001 To 8010
            Service.Sql("INSERT INTO dbo.tblValidRCRoles (lRCRoleID, szRCRoleName, lRCRoleGroupID, iSequence) VALUES (@p0, 'T8 Role', 2, @p0)", intRole)
        Next
        ' Grants user 8005 every row of tblValidRCRoles, the ten test roles included, which is
        ' what lengthens the token.
        Service.Sql("INSERT INTO dbo.tblRCRolePermissions (lOCID, lOLID, lRCRoleID, lUserID, lUserTypeID, lEditMode) SELECT 8005, 8005, lRCRoleID, 8005, 2, 1 FROM dbo.tblValidRCRoles")
        Dim objResult As Result_Authenticate
        ' Finally removes the test roles even if Login throws; the permission rows that refer to
        ' them stay until SeedUser deletes them by user ID on the next run.
        Try
            objResult = Login("t8manyroles", "T8roles01")
        Finally
            Service.Sql("DELETE FROM dbo.tblValidRCRoles WHERE lRCRoleID BETWEEN 8000 AND 8999")
        End Try

        Dim strToken = objResult.AuthenticationToken
        Assert.Equal(Enums_SoltaZo.AuthenticateResult.AuthenticationSuccessful, CType(objResult.StatusCode, Enums_SoltaZo.AuthenticateResult))
        ' The length is passed as the failure message, so a failed run shows how long the token
        ' came out.
        Assert.True(strToken.Length > 256, strToken.Length.ToString)
        ' Compared whole under module 1, so a stored value cut short would fail here before
        ' Validate is even called.
        Assert.Equal(strToken, Service.Sql("SELECT szAuthenticationToken FROM dbo.tblUserToken WHERE lUsersID = 8005 AND lModuleID = 1"))
        Assert.Equal(Enums_SoltaZo.WCFErrorCodes.Success, CType(Validate(strToken).StatusCode, Enums_SoltaZo.WCFErrorCodes))
    End Sub

    <Fact>
    Public Sub Authenticate_WrongPassword_FailsAndCountsTheAttempt()
        SeedUser(8002, "t8wrong", "T8wrong01")

        Dim objResult = Login("t8wrong", "NotTheRightOne1")

        Assert.Equal(Enums_SoltaZo.AuthenticateResult.AuthenticationFailed, CType(objResult.StatusCode, Enums_SoltaZo.AuthenticateResult))
        Assert.True(String.IsNullOrEmpty(objResult.AuthenticationToken))
        ' Exactly one failed attempt, since SeedUser deleted this login's tblLoginEvent row before
        ' the call.
        Assert.Equal(1, CInt(Service.Sql("SELECT lFailedAttempts FROM dbo.tblLoginEvent WHERE szLoginID = 't8wrong'")))
    End Sub

    <Fact>
    Public Sub Authenticate_SixFailures_LocksOutAndMailsTheUser()
        SeedUser(8003, "t8lock", "T8lock001", strEmail:="t8lock@example.com")

        ' Five wrong passwords still answer AuthenticationFailed; the sixth is the one that
        ' answers PasswordLockout.
        For i = 1 To 5
            Assert.Equal(Enums_SoltaZo.AuthenticateResult.AuthenticationFailed, CType(Login("t8lock", "Wrong" & i).StatusCode, Enums_SoltaZo.AuthenticateResult))
        Next
        Assert.Equal(Enums_SoltaZo.AuthenticateResult.PasswordLockout, CType(Login("t8lock", "Wrong6").StatusCode, Enums_SoltaZo.AuthenticateResult))

        ' Locked: the right password no longer signs in.
        Assert.Equal(Enums_SoltaZo.AuthenticateResult.PasswordLockout, CType(Login("t8lock", "T8lock001").StatusCode, Enums_SoltaZo.AuthenticateResult))
        ' Lockout overwrites the stored hash with a marker, and Trim lets the comparison pass if
        ' the column pads the value.
        Assert.Equal("PASSWORDLOCKOUT", CStr(Service.Sql("SELECT sPassword FROM dbo.tblUsers WHERE lUsersID = 8003")).Trim)
        ' MailTo fails the test itself when no mail to this address was logged.
        Dim strMail = MailTo("t8lock@example.com")
        Assert.Contains("Account Disabled", strMail)
    End Sub

    <Fact>
    Public Sub Authenticate_MustChangePassword_SaysSoWithAToken()
        SeedUser(8004, "t8must", "T8must001", bytMustChange:=1)

        Dim objResult = Login("t8must", "T8must001")

        Assert.Equal(Enums_SoltaZo.AuthenticateResult.MustChangePassword, CType(objResult.StatusCode, Enums_SoltaZo.AuthenticateResult))
        ' MustChangePassword still comes with a token, which the NewPassword tests use to make
        ' that call.
        Assert.False(String.IsNullOrEmpty(objResult.AuthenticationToken))
    End Sub

    <Fact>
    Public Sub Authenticate_IPRestrictions_OnlyTheCompanysRangeSignsIn()
        SeedUser(8006, "t8iprange", "T8iprange1")
        ' SeedUser doesn't clear this table, so the company's earlier restrictions are removed
        ' here before new ones are added.
        Service.Sql("DELETE FROM dbo.tblUserIPRestrictions WHERE lOCID = 8006")
        Service.Sql("INSERT INTO dbo.tblUserIPRestrictions (lOCID, lOLID, lUserID, szIP, szIPEndRange, byIPRestrictionType) VALUES (8006, 8006, 0, '10.1.0.0', '10.1.255.255', 1)")
        Service.Sql("INSERT INTO dbo.tblUserIPRestrictions (lOCID, lOLID, lUserID, szIP, szIPEndRange, byIPRestrictionType) VALUES (8006, 8006, 8006, '192.168.5.5', '', 0)")

        Assert.Equal(Enums_SoltaZo.AuthenticateResult.AuthenticationIPRestriction, CType(Login("t8iprange", "T8iprange1", strIP:="10.2.0.1").StatusCode, Enums_SoltaZo.AuthenticateResult))
        Assert.Equal(Enums_SoltaZo.AuthenticateResult.AuthenticationSuccessful, CType(Login("t8iprange", "T8iprange1", strIP:="10.1.2.3").StatusCode, Enums_SoltaZo.AuthenticateResult))
        Assert.Equal(Enums_SoltaZo.AuthenticateResult.AuthenticationSuccessful, CType(Login("t8iprange", "T8iprange1", strIP:="192.168.5.5").StatusCode, Enums_SoltaZo.AuthenticateResult))
    End Sub

#End Region

#Region "AuthenticationToken_Validate"

    <Fact>
    Public Sub Validate_FreshToken_Succeeds()
        SeedUser(8010, "t8valid", "T8valid01")
        Dim strToken = Login("t8valid", "T8valid01").AuthenticationToken

        Dim objResult = Validate(strToken)

        Assert.Equal(Enums_SoltaZo.WCFErrorCodes.Success, CType(objResult.StatusCode, Enums_SoltaZo.WCFErrorCodes))
    End Sub

    <Fact>
    Public Sub Validate_TokenIdle55Minutes_AsksToLogOut()
        SeedUser(8011, "t8idle", "T8idle001")
        Dim strToken = Login("t8idle", "T8idle001").AuthenticationToken
        ' The last update moves 56 minutes back in UTC, one minute past the 55 in the test name.
        Service.Sql("UPDATE dbo.tblUserToken SET dtLastUpdateDate = @p0 WHERE lUsersID = 8011", Date.UtcNow.AddMinutes(-56))

        Dim objResult = Validate(strToken)

        Assert.Equal(Enums_SoltaZo.WCFErrorCodes.ERROR_AuthenticationToken_AutoLogout, CType(objResult.StatusCode, Enums_SoltaZo.WCFErrorCodes))
        ' The auto-logout answer still reports when the token was last updated.
        Assert.False(String.IsNullOrEmpty(objResult.LastUpdateDate))
    End Sub

    <Fact>
    Public Sub Validate_TokenNotStored_NotFound()
        ' An encrypted string decrypts but matches no stored token, so the answer is
        ' AuthenticationTokenCheck rather than an argument error.
        Dim objResult = Validate(HelperLibrary.Helper_EncryptDecrypt.EncryptString("t8 no such token"))

        Assert.Equal(Enums_SoltaZo.WCFErrorCodes.AuthenticationTokenCheck, CType(objResult.StatusCode, Enums_SoltaZo.WCFErrorCodes))
    End Sub

    <Fact>
    Public Sub Validate_NoToken_NamesTheArgument()
        Dim objResult = Validate(Nothing)

        ' A null token is refused with status 2, and the message names the request field that was
        ' missing.
        Assert.Equal(2, objResult.StatusCode)
        Assert.Contains("pobjRequest.AuthenticationToken", objResult.StatusMessage)
    End Sub

    <Fact>
    Public Sub Verify_TokenOfAnEarlierLogin_IsRefused()
        ' A Status Browser user without RC Office access gets the module-skip flag set; only CalmeTec admins (the flag
        ' Logic_VerifyAuthenticationToken reads) skip the stored-token check, so the first login's token stops working.
        SeedUser(8012, "t8twice", "T8twice01")
        ' Role 60 makes this user the Status Browser user of the comment above.
        Service.Sql("INSERT INTO dbo.tblRCRolePermissions (lOCID, lOLID, lRCRoleID, lUserID, lUserTypeID, lEditMode) VALUES (8012, 8012, 60, 8012, 2, 1)")
        Dim strFirst = Login("t8twice", "T8twice01").AuthenticationToken
        Threading.Thread.Sleep(1100) ' the token ends with the time in seconds
        ' The second login replaces the stored token for this user and module.
        Dim strSecond = Login("t8twice", "T8twice01").AuthenticationToken

        ' GetPasswordRules serves as a call that verifies its token: the first token, now
        ' replaced, gets 2 and the current one gets 1.
        Assert.Equal(2, Service.Client().GetPasswordRules(New Request_Company With {.AuthenticationToken = strFirst}).StatusCode)
        Assert.Equal(1, Service.Client().GetPasswordRules(New Request_Company With {.AuthenticationToken = strSecond}).StatusCode)
    End Sub

#End Region

#Region "AuthenticationToken and AuthenticationToken_Save"

    <Fact>
    Public Sub AuthenticationToken_ModuleGranted_GivesToken()
        SeedUser(8020, "t8module", "T8module1")
        GrantModule(8020, Enums_SoltaZo.Modules.CC)

        ' Takes the hashed password as Authenticate does, but answers for the module requested and
        ' returns the token without any Save.
        Dim objResult = Service.Client().AuthenticationToken(New Request_AuthenticationToken With {.UserName = "t8module", .Password = Hash("T8module1"), .ModuleID = Enums_SoltaZo.Modules.CC})

        Assert.Equal(Enums_SoltaZo.AuthenticateResult.AuthenticationSuccessful, CType(objResult.StatusCode, Enums_SoltaZo.AuthenticateResult))
        ' The token decrypts to semicolon-separated fields: field 2 is the user ID, field 11 is
        ' the module ID (5 for CC, as tblUserToken shows elsewhere), and field 10 must read True.
        Dim strFields = HelperLibrary.Helper_EncryptDecrypt.DecryptString(objResult.AuthenticationToken).Split(";"c)
        Assert.Equal("8020", strFields(2))
        Assert.Equal("True", strFields(10))
        Assert.Equal("5", strFields(11))
    End Sub

    <Fact>
    Public Sub AuthenticationToken_ModuleNotGranted_Denied()
        SeedUser(8021, "t8nomod", "T8nomod01")

        Dim objResult = Service.Client().AuthenticationToken(New Request_AuthenticationToken With {.UserName = "t8nomod", .Password = Hash("T8nomod01"), .ModuleID = Enums_SoltaZo.Modules.CC})

        ' Without GrantModule the user's company has no module row, so the answer is
        ' NoModuleAccess and no token.
        Assert.Equal(Enums_SoltaZo.AuthenticateResult.NoModuleAccess, CType(objResult.StatusCode, Enums_SoltaZo.AuthenticateResult))
        Assert.True(String.IsNullOrEmpty(objResult.AuthenticationToken))
    End Sub

    <Fact>
    Public Sub AuthenticationToken_Save_StoresTheToken()
        SeedUser(8022, "t8save", "T8save001")
        GrantModule(8022, Enums_SoltaZo.Modules.CC)
        Dim strToken = Service.Client().AuthenticationToken(New Request_AuthenticationToken With {.UserName = "t8save", .Password = Hash("T8save001"), .ModuleID = Enums_SoltaZo.Modules.CC}).AuthenticationToken

        ' EditMode.Add writes the token under module 5, which the query below reads back.
        Dim objResult = Service.Client().AuthenticationToken_Save(New Request_AuthenticationToken_Save With {.AuthenticationToken = strToken, .ModuleID = Enums_SoltaZo.Modules.CC, .EditMode = Enums_SoltaZo.EditMode.Add})

        Assert.Equal(1, objResult.StatusCode)
        Assert.Equal(strToken, Service.Sql("SELECT szAuthenticationToken FROM dbo.tblUserToken WHERE lUsersID = 8022 AND lModuleID = 5"))
        ' Validated against CC, the module it was saved under, not against Login's RCD default.
        Assert.Equal(Enums_SoltaZo.WCFErrorCodes.Success, CType(Validate(strToken, Enums_SoltaZo.Modules.CC).StatusCode, Enums_SoltaZo.WCFErrorCodes))

        ' The client replaces a stored token with EditMode.Update.
        Threading.Thread.Sleep(1100) ' the token ends with the time in seconds
        ' A token made a second later differs from the first, so Update has a different value to
        ' write.
        Dim strNext = Service.Client().AuthenticationToken(New Request_AuthenticationToken With {.UserName = "t8save", .Password = Hash("T8save001"), .ModuleID = Enums_SoltaZo.Modules.CC}).AuthenticationToken
        Assert.Equal(1, Service.Client().AuthenticationToken_Save(New Request_AuthenticationToken_Save With {.AuthenticationToken = strNext, .ModuleID = Enums_SoltaZo.Modules.CC, .EditMode = Enums_SoltaZo.EditMode.Update}).StatusCode)
        ' The stored value for user 8022 and module 5 is now the new token.
        Assert.Equal(strNext, Service.Sql("SELECT szAuthenticationToken FROM dbo.tblUserToken WHERE lUsersID = 8022 AND lModuleID = 5"))
    End Sub

#End Region

#Region "AdminChallenge and Impersonate"

    <Fact>
    Public Sub AdminChallenge_CalmeTecUser_AddsTheirRolesToTheToken()
        SeedUser(8030, "t8session", "T8session1")
        ' The challenger joins company 1, which SeedUser never deletes or recreates, and gets role
        ' 64 there.
        SeedUser(8031, "t8challenger", "T8challenge1", intCompanyID:=1)
        Service.Sql("INSERT INTO dbo.tblRCRolePermissions (lOCID, lOLID, lRCRoleID, lUserID, lUserTypeID, lEditMode) VALUES (1, 1, 64, 8031, 2, 1)")
        Dim strToken = Login("t8session", "T8session1").AuthenticationToken

        ' The session token belongs to the other user; the challenger's name and hashed password
        ' go with it.
        Dim objResult = Service.Client().AdminChallenge(New Request_AdminChallange With {.AuthenticationToken = strToken, .UserName = "t8challenger", .Password = Hash("T8challenge1")})

        Assert.Equal(Enums_SoltaZo.AuthenticateResult.AuthenticationSuccessful, CType(objResult.StatusCode, Enums_SoltaZo.AuthenticateResult))
        ' The returned token carries the challenger's ID in field 2 and login in field 3, and
        ' field 6 is a comma list of role IDs that must include 64.
        Dim strFields = HelperLibrary.Helper_EncryptDecrypt.DecryptString(objResult.AuthToken).Split(";"c)
        Assert.Equal("8031", strFields(2))
        Assert.Equal("t8challenger", strFields(3))
        Assert.Contains("64", strFields(6).Split(","c))
    End Sub

    <Fact>
    Public Sub Impersonate_CalmeTecAdmin_SignsInAsTheCompanysAdmin()
        ' Both login IDs end with the same suffix, and the first user's sign-in answers
        ' AdminBypassUser rather than AuthenticationSuccessful.
        SeedUser(8040, "t8admin.calmetec", "T8admin001")
        SeedUser(8041, "t8imp.calmetec", "T8imp0001", strFullName:="CalmeTec Admin")
        Dim objAdmin = Login("t8admin.calmetec", "T8admin001")
        Assert.Equal(Enums_SoltaZo.AuthenticateResult.AdminBypassUser, CType(objAdmin.StatusCode, Enums_SoltaZo.AuthenticateResult))

        ' CompanyID 8041 is the second user's own company, because SeedUser defaults the company
        ' to the user ID.
        Dim objResult = Service.Client().Impersonate(New Request_Impersonate With {.AdminAuthenticationToken = objAdmin.AuthenticationToken, .CompanyID = 8041, .ModuleID = Enums_SoltaZo.Modules.RCD})

        Assert.Equal(Enums_SoltaZo.AuthenticateResult.AdminBypassUser, CType(objResult.StatusCode, Enums_SoltaZo.AuthenticateResult))
        Assert.Equal(8041, objResult.CompanyID)
        ' The sign-in that comes back is user 8041's, the user seeded with the admin full name in
        ' that company.
        Assert.Equal("t8imp.calmetec", objResult.LoginName)
        Assert.False(String.IsNullOrEmpty(objResult.AuthenticationToken))
    End Sub

#End Region

#Region "Passwords"

    <Fact>
    Public Sub GetPasswordRules_ReturnsTheRules()
        SeedUser(8050, "t8rules", "T8rules01")
        Dim strToken = Login("t8rules", "T8rules01").AuthenticationToken

        ' Any signed-in user's token serves here, and the call reads the token's user.
        Dim objResult = Service.Client().GetPasswordRules(New Request_Company With {.AuthenticationToken = strToken})

        Assert.Equal(1, objResult.StatusCode)
        Assert.Contains("Contain at least one number", objResult.Rules)
        Assert.Contains("Password Length is 8 characters", objResult.Rules)
        Assert.Contains("Do not contain Login ID", objResult.Rules)
        ' Duration 60 is the iPasswordDuration that SeedUser writes for every user.
        Assert.Equal(60, objResult.Duration)
    End Sub

    <Fact>
    Public Sub NewPassword_ChangesIt_OldOneNoLongerWorks()
        ' Seeded as must-change, the case in which a client goes on to call NewPassword.
        SeedUser(8051, "t8newpw", "T8newpw01", bytMustChange:=1)
        Dim strToken = Login("t8newpw", "T8newpw01").AuthenticationToken

        Dim objResult = NewPassword(strToken, "t8newpw", "T8newpw01", "Changed2024")

        Assert.Equal(1, objResult.StatusCode)
        Assert.Equal(Enums_SoltaZo.AuthenticateResult.AuthenticationFailed, CType(Login("t8newpw", "T8newpw01").StatusCode, Enums_SoltaZo.AuthenticateResult))
        Assert.Equal(Enums_SoltaZo.AuthenticateResult.AuthenticationSuccessful, CType(Login("t8newpw", "Changed2024").StatusCode, Enums_SoltaZo.AuthenticateResult))
        ' The history keeps the new password as its hash, once.
        Assert.Equal(1, CInt(Service.Sql("SELECT COUNT(*) FROM dbo.tblUserPasswordHistory WHERE lUsersID = 8051 AND sPassword = @p0", Hash("Changed2024"))))
    End Sub

    <Fact>
    Public Sub NewPassword_BreaksARule_Refused()
        SeedUser(8052, "t8rule", "T8rule001")
        Dim strToken = Login("t8rule", "T8rule001").AuthenticationToken

        ' short1 has six characters against the eight the rules ask for, and my-t8rule-2024
        ' contains the login ID.
        Assert.Equal("Password does not meet the requirements.", NewPassword(strToken, "t8rule", "T8rule001", "short1").StatusMessage)
        Assert.Equal("Password does not meet the requirements.", NewPassword(strToken, "t8rule", "T8rule001", "my-t8rule-2024").StatusMessage)
        ' Refused changes leave the seeded hash in tblUsers.
        Assert.Equal(Hash("T8rule001"), CStr(Service.Sql("SELECT sPassword FROM dbo.tblUsers WHERE lUsersID = 8052")))
    End Sub

    <Fact>
    Public Sub NewPassword_UsedWithinAYear_Refused()
        SeedUser(8053, "t8reuse", "T8reuse01")
        ' A history row 100 days old, inside the 365 days the refusal names; the row ID is a fresh
        ' GUID, and SeedUser cleared this user's history first.
        Service.Sql("INSERT INTO dbo.tblUserPasswordHistory (sUserPasswordHistoryID, lOCID, lOLID, lUsersID, sPassword, dtPasswordHistoryDate) VALUES (@p0, 8053, 8053, 8053, @p1, @p2)",
                    Guid.NewGuid.ToString, Hash("Earlier2023"), Date.UtcNow.AddDays(-100))
        Dim strToken = Login("t8reuse", "T8reuse01").AuthenticationToken

        Dim objResult = NewPassword(strToken, "t8reuse", "T8reuse01", "Earlier2023")

        ' Reuse answers status 14, with a message that names the 365-day window.
        Assert.Equal(14, objResult.StatusCode)
        Assert.Contains("not been used in the last 365 days", objResult.StatusMessage)
    End Sub

    <Fact>
    Public Sub NewPassword_UnknownUser_SaysSo()
        SeedUser(8054, "t8known", "T8known01")
        Dim strToken = Login("t8known", "T8known01").AuthenticationToken

        ' The token is valid but the user name matches no user, so the answer is status 0 rather
        ' than a token error.
        Dim objResult = NewPassword(strToken, "t8nosuchuser", "T8known01", "Changed2024")

        Assert.Equal(0, objResult.StatusCode)
        Assert.Contains("error locating the user", objResult.StatusMessage)
    End Sub

    <Fact>
    Public Sub ForgotPassword_ResetsAndMailsATemporaryPassword()
        SeedUser(8055, "t8forgot", "T8forgot1", strEmail:="t8forgot@example.com")

        ' No token is sent, only the login ID.
        Dim objResult = Service.Client().ForgotPassword(New Request_ForgotPassword With {.UserName = "t8forgot"})

        Assert.Equal(1, objResult.StatusCode)
        Assert.Equal("Email has been sent.", objResult.StatusMessage)
        Dim strMail = MailTo("t8forgot@example.com")
        Assert.Contains("Forgot Password", strMail)
        ' The temporary password is read from the mail as the seven lowercase hex characters after
        ' the fixed text; if there is no match the value is empty and the next login fails.
        Dim strTemporary = Regex.Match(strMail, "temporary password is: ([0-9a-f]{7})").Groups(1).Value
        ' The temporary password signs in but must be changed, and the old password no longer
        ' works.
        Assert.Equal(Enums_SoltaZo.AuthenticateResult.MustChangePassword, CType(Login("t8forgot", strTemporary).StatusCode, Enums_SoltaZo.AuthenticateResult))
        Assert.Equal(Enums_SoltaZo.AuthenticateResult.AuthenticationFailed, CType(Login("t8forgot", "T8forgot1").StatusCode, Enums_SoltaZo.AuthenticateResult))
        ' The email log row is keyed by the user ID as text, the same key SeedUser clears.
        Assert.Equal(1, CInt(Service.Sql("SELECT COUNT(*) FROM dbo.tblEmailLog WHERE szToEmail = 't8forgot@example.com' AND szPrimaryKey = '8055'")))
    End Sub

#End Region

#Region "Seeding and calls"

    ''' <summary>The SHA1 hex FormsAuthentication.HashPasswordForStoringInConfigFile gives: stored and sent as the password.</summary>
    Private Shared Function Hash(strPassword As String) As String
        ' BitConverter writes uppercase hex pairs joined by dashes; removing the dashes leaves 40
        ' hex digits for the 20-byte SHA1 of the UTF-8 bytes.
        Using objSha1 = SHA1.Create()
            Return BitConverter.ToString(objSha1.ComputeHash(Encoding.UTF8.GetBytes(strPassword))).Replace("-", "")
        End Using
    End Function

    ''' <summary>A user (and, unless another is named, a company and location of the same ID), with nothing left of earlier runs.</summary>
    Private Shared Sub SeedUser(intUserID As Integer, strLoginID As String, strPassword As String, Optional intCompanyID As Integer = 0,
                                Optional strEmail As String = Nothing, Optional bytMustChange As Byte = 0, Optional strFullName As String = "T8 User")
        ' The company, and so the office and location, default to the user's own ID, which
        ' GrantModule relies on when it looks up module rows by user ID.
        If intCompanyID = 0 Then intCompanyID = intUserID
        ' Every statement receives all three values (user ID, login ID, user ID as text) and uses
        ' only the parameters it names; the user's rows in other tables go before the tblUsers row
        ' itself.
        For Each strSql In {"DELETE FROM dbo.tblUserToken WHERE lUsersID = @p0", "DELETE FROM dbo.tblUserPasswordHistory WHERE lUsersID = @p0",
                            "DELETE FROM dbo.tblRCRolePermissions WHERE lUserID = @p0", "DELETE FROM dbo.tblModuleCompanyAccess WHERE lUserID = @p0",
                            "DELETE FROM dbo.tblModuleCompany WHERE lOCID = @p0", "DELETE FROM dbo.tblUsers WHERE lUsersID = @p0",
                            "DELETE FROM dbo.tblLoginEvent WHERE szLoginID = @p1", "DELETE FROM dbo.tblUserEventLogin WHERE szLoginID = @p1",
                            "DELETE FROM dbo.tblEmailLog WHERE szPrimaryKey = @p2"}
            Service.Sql(strSql, intUserID, strLoginID, intUserID.ToString)
        Next
        ' Company 1 is left as it stands; any other company ID is replaced with a fresh row, so
        ' each run starts from the same company.
        If intCompanyID <> 1 Then
            Service.Sql("DELETE FROM dbo.tblCompany WHERE lCompanyID = @p0", intCompanyID)
            ' No restriction type, as a company that Company_Save adds: its users' tokens must still be read back.
            Service.Sql("INSERT INTO dbo.tblCompany (lCompanyID, lOCID, lOLID, szCompanyName, lCompanyTypeID, lCompanyRestrictionTypeID, bytLimitedUsers) VALUES (@p0, @p0, @p0, 'T8 Company', 2, NULL, 0)", intCompanyID)
        End If
        ' Office, location and company columns all get the company ID; the last-login and password
        ' dates are set to now, so the 60-day password is current and the account is enabled.
        Service.Sql("INSERT INTO dbo.tblUsers (lUsersID, lOCID, lOLID, lCompanyID, lCompanyLocationID, lUserTypeID, szLoginID, sPassword, szFullName, szFirstName, szLastName, szEmailAddress, " &
                    "dtLastLoginDate, dtPasswordDate, iPasswordDuration, bytPasswordNeverExpires, bytPasswordMustChangeAtLogin, bytUserDisabled, lStatus) " &
                    "VALUES (@p0, @p1, @p1, @p1, @p1, 2, @p2, @p3, @p4, 'T8', 'User', @p5, @p6, @p6, 60, 0, @p7, 0, 1)",
                    intUserID, intCompanyID, strLoginID, Hash(strPassword), strFullName, strEmail, Date.UtcNow, bytMustChange)
    End Sub

    ''' <summary>The module at company level (Logic_Modules.fn_Mod_GetModules): a row of the user's company within its renewal date,
    ''' with the user's access row.</summary>
    Private Shared Sub GrantModule(intUserID As Integer, enumModule As Enums_SoltaZo.Modules)
        ' Activation yesterday and renewal a year ahead put today inside the module's active
        ' window.
        Service.Sql("INSERT INTO dbo.tblModuleCompany (lOCID, lOLID, lModuleID, lTotalUsers, bytActivated, dtActivationDate, dtRenewalDate, lBillingCycle) VALUES (@p0, @p0, @p1, 1, 1, @p2, @p3, 1)",
                    intUserID, CInt(enumModule), Date.UtcNow.AddDays(-1), Date.UtcNow.AddYears(1))
        ' Reads the module company ID back by lOCID equal to the user ID, so it needs SeedUser's
        ' default company, and it adds one access row for each module row of that company.
        Service.Sql("INSERT INTO dbo.tblModuleCompanyAccess (lOCID, lOLID, lModuleCompanyID, lUserID, bytDelete) SELECT lOCID, lOLID, lModuleCompanyID, @p0, 0 FROM dbo.tblModuleCompany WHERE lOCID = @p0", intUserID)
    End Sub

    ''' <summary>
    ''' Each call sends the password hashed, the Web platform, and the device name that the first
    ''' test finds in the login events; IP stays Nothing unless a test supplies one.
    ''' </summary>
    Private Shared Function Login(strLoginID As String, strPassword As String, Optional enumModule As Enums_SoltaZo.Modules = Enums_SoltaZo.Modules.RCD,
                                  Optional strIP As String = Nothing) As Result_Authenticate
        Return Service.Client().Authenticate(New Request_Authenticate With {.UserName = strLoginID, .Password = Hash(strPassword), .ModuleID = enumModule,
                                                                             .PlatformID = Enums_SoltaZo.Platform.Web, .DeviceName = "t8device", .SoftwarePackageAndVersion = "LoginTests 1.0",
                                                                             .IP = strIP})
    End Function

    ''' <summary>
    ''' Defaults to RCD, the module Login signs in to by default, so a token is validated against
    ''' the module it was stored under.
    ''' </summary>
    Private Shared Function Validate(strToken As String, Optional enumModule As Enums_SoltaZo.Modules = Enums_SoltaZo.Modules.RCD) As Result_AuthenticationToken_Validate
        Return Service.Client().AuthenticationToken_Validate(New Request_AuthenticationToken_Validate With {.AuthenticationToken = strToken, .Module_ = enumModule})
    End Function

    Private Shared Function NewPassword(strToken As String, strLoginID As String, strOld As String, strNew As String) As Result_NewPassword
        ' The old password goes as its hash, like Login's, but the new one goes encrypted, because
        ' the rule checks on length and login ID need its plain text.
        Return Service.Client().NewPassword(New Request_NewPassword With {.AuthenticationToken = strToken, .UserName = strLoginID, .OldPassword = Hash(strOld),
                                                                           .NewPassword = HelperLibrary.Helper_EncryptDecrypt.EncryptString(strNew)})
    End Function

    ''' <summary>The last mail the SMTP server (start.sh's aiosmtpd) logged for the address.</summary>
    Private Shared Function MailTo(strAddress As String) As String
        Dim strLog = MailLog()
        ' Searches from the end for a To line of exactly this address between line feeds, so the
        ' newest mail wins and a longer address containing this one doesn't match.
        Dim intAt = strLog.LastIndexOf(vbLf & "To: " & strAddress & vbLf)
        Assert.True(intAt >= 0, "no mail to " & strAddress)
        ' The message runs from the last MESSAGE FOLLOWS before that To line up to the first END
        ' MESSAGE after it.
        Dim intStart = strLog.LastIndexOf("MESSAGE FOLLOWS", intAt)
        Return strLog.Substring(intStart, strLog.IndexOf("END MESSAGE", intAt) - intStart)
    End Function

#End Region

End Class
