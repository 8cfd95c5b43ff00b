Imports Common.Enums_SoltaZo

Partial Public Class Logic_Users

    ''' <summary>
    ''' EditMode Add makes a user under the next tblUsers ID. Its login ID must be free and pass the
    ''' login ID rules, its password the company's password rules; it gets the request's phones, and
    ''' is sent its login ID by mail and its password by text to its first mobile phone. EditMode
    ''' Update saves the details of the user of UserID. Both save the CARS certificate (when given)
    ''' and the auto email option.
    ''' </summary>
    Private Function fn_SaveUser(ByVal pobjRequest_User_Save As Request_User_Save) As Result_User_Save
        ' Returned on every path; StatusCode 1 marks a save, and this method sets 7 for a taken
        ' login ID or a missing user and 0 for a bad edit mode.
        Dim objResult_User_Save As New Result_User_Save
        Dim objUsers_DCDataContext As New Users_DCDataContext(mstrConnectionString)
        Dim objUserInfo As Model_UserInfo = pobjRequest_User_Save.Model_UserInfo
        Dim objtblUsers_All As tblUsers_All

        ' EditMode is cast to the enum, so any value other than Add or Update goes to Case Else
        ' and nothing is saved.
        Select Case CType(pobjRequest_User_Save.EditMode, EditMode)
            Case EditMode.Add
                ' The login ID rules run first, but if the login ID is already in tblUsers_Alls,
                ' status 7 replaces whatever they returned.
                Dim objResult_Status As Result_Status = fn_CheckLoginIDRules(objUserInfo.LoginID)
                If (From User In objUsers_DCDataContext.tblUsers_Alls Where User.szLoginID = objUserInfo.LoginID).Any Then
                    objResult_Status = New Result_Status With {.StatusCode = 7, .StatusMessage = "Login ID is not valid!"}
                ElseIf objResult_Status.StatusCode = 1 Then
                    objResult_Status = New Logic_CompanyPasswordRestrictions(mstrConnectionString, mobjLogic_VerifyAuthenticationToken).fn_CheckPasswordRules(objUserInfo.LoginID, objUserInfo.Password, 0)
                    ' A failed password check keeps its own status code, but its message becomes
                    ' mstrPasswordRequirements.
                    If objResult_Status.StatusCode <> 1 Then objResult_Status.StatusMessage = mstrPasswordRequirements
                End If
                ' Any status other than 1 returns here before a row is built, so a failed Add
                ' writes nothing.
                If objResult_Status.StatusCode <> 1 Then
                    With objResult_User_Save
                        .StatusCode = objResult_Status.StatusCode
                        .StatusMessage = objResult_Status.StatusMessage
                    End With
                    Return objResult_User_Save
                End If

                objtblUsers_All = New tblUsers_All
                With objtblUsers_All
                    ' The key comes from procPDSANextID for "tblUsers" through a separate context,
                    ' so the ID is on the row before the insert rather than assigned by the
                    ' database.
                    .lUsersID = New PDSA_DCDataContext(mstrConnectionString).procPDSANextID("tblUsers")
                    .lOCID = mobjLogic_VerifyAuthenticationToken.intCompanyID
                    .lOLID = mobjLogic_VerifyAuthenticationToken.intLocationID
                    .lCompanyID = pobjRequest_User_Save.CompanyID
                    .szLoginID = objUserInfo.LoginID
                    ' Only the SHA1 hash from FormsAuthentication is stored; the plain password
                    ' stays in objUserInfo until it is passed to sb_Email.
                    .sPassword = System.Web.Security.FormsAuthentication.HashPasswordForStoringInConfigFile(objUserInfo.Password, "SHA1")
                    .dtPasswordDate = Now.ToUniversalTime
                    .dtLastLoginDate = Now.ToUniversalTime
                    ' A new user starts with expiry on, enabled and Active, and Update leaves
                    ' these fields alone.
                    .bytPasswordNeverExpires = 0
                    .bytUserDisabled = 0
                    .lStatus = UserStatus.Active
                End With
                objUsers_DCDataContext.tblUsers_Alls.InsertOnSubmit(objtblUsers_All)
            Case EditMode.Update
                objtblUsers_All = (From User In objUsers_DCDataContext.tblUsers_Alls Where User.lUsersID = pobjRequest_User_Save.UserID).FirstOrDefault
                If objtblUsers_All Is Nothing Then
                    With objResult_User_Save
                        .StatusCode = 7
                        .StatusMessage = "User Not Found"
                    End With
                    Return objResult_User_Save
                End If
            Case Else
                With objResult_User_Save
                    .StatusCode = 0
                    .StatusMessage = "Edit mode was not valid"
                End With
                Return objResult_User_Save
        End Select

        ' Both modes reach here with a row, and these fields are overwritten on every save, so an
        ' Update replaces stored values with the request's values, blanks included.
        With objtblUsers_All
            .lCompanyLocationID = objUserInfo.LocationID
            .lUserTypeID = objUserInfo.UserTypeID
            .szFirstName = objUserInfo.FirstName
            .szMiddleName = objUserInfo.MiddleName
            .szLastName = objUserInfo.LastName
            ' The middle name is left out: FirstName "Ann" and LastName "Lee" give "Ann Lee".
            .szFullName = objUserInfo.FirstName & " " & objUserInfo.LastName
            .szEmailAddress = objUserInfo.EmailAddress
            .szEncDOB = objUserInfo.DOB
            .szEncLastFour = objUserInfo.SSN
            .iPasswordDuration = objUserInfo.PasswordDuration
            .bytPasswordMustChangeAtLogin = If(objUserInfo.PasswordMustChangeAtLogin, YesNo.Yes, YesNo.No)
            .dtLastSyncDate = Now.ToUniversalTime
            .dtLastUpdateDate = Now.ToUniversalTime
            .szLastUpdateID = mobjLogic_VerifyAuthenticationToken.strLoginID
        End With
        ' The user row is written by this one submit, and the certificate, option, phones and mail
        ' all run after it, so a failure in any of them leaves the user row saved.
        objUsers_DCDataContext.SubmitChanges()

        Dim intUserID As Integer = objtblUsers_All.lUsersID
        ' An empty or missing certificate skips the call, so any stored certificate is left
        ' unchanged.
        If Not String.IsNullOrEmpty(objUserInfo.CarsCertificate) Then fn_UserCertificate(intUserID, UserCertificate.CARS, objUserInfo.CarsCertificate)
        fn_OptionSave(intUserID, objUserInfo.DisableAutoEmail)

        ' Phones and mail are handled only for a new user; Update ignores Col_UserPhones.
        If pobjRequest_User_Save.EditMode = EditMode.Add Then
            Dim strMobilePhone As String = Nothing
            If pobjRequest_User_Save.Col_UserPhones IsNot Nothing Then
                For Each objPhone As viewUsersPhone_Phone In pobjRequest_User_Save.Col_UserPhones
                    fn_SaveUserPhone(New Request_UserPhone_Save With {.EditMode = EditMode.Add, .UserID = intUserID, .PhoneType = objPhone.lPhoneNumberTypeID,
                                                                      .CountryCode = objPhone.sCountryCode, .AreaCode = objPhone.sAreaCode, .PhoneNumber = objPhone.sPhoneNumber, .Extension = objPhone.szExtension}, True)
                    ' Only the first Mobile phone is kept, its parts joined with no separator and
                    ' no extension: country "1", area "555" and number "1234567" give
                    ' "15551234567".
                    If strMobilePhone Is Nothing AndAlso objPhone.lPhoneNumberTypeID = PhoneNumberType.Mobile Then
                        strMobilePhone = objPhone.sCountryCode & objPhone.sAreaCode & objPhone.sPhoneNumber
                    End If
                Next
            End If
            ' strMobilePhone is still Nothing here when no Mobile phone was sent.
            sb_Email(intUserID, objUserInfo.LoginID, objUserInfo.Password, objUserInfo.EmailAddress, strMobilePhone)
        End If

        With objResult_User_Save
            .UserID = intUserID
            .StatusCode = 1
            .StatusMessage = "Success"
        End With
        Return objResult_User_Save
    End Function

End Class
