Imports System.Web
Imports System.Web.HttpContext


Imports System.Data.SqlClient


Imports HelperLibrary
Imports Common


Public Class Logic_VerifyAuthenticationToken

    ''' <summary>
    ''' Starts False and is set True only at the end of the constructor, after a stored user row
    ''' matches the token. Every early Exit Sub leaves it False.
    ''' </summary>
    Public boolVerified As Boolean

    Public intCompanyID As Integer
    Public intLocationID As Integer
    Public intUserID As Integer
    Public strLoginID As String
    Public intUserTypeID As Integer
    Public strRolesID As String
    Public intCompanyType As Integer
    Public strPassword As String
    Public intCompanyRestrictionTypeID As Integer
    Public boolLimitedUser As Boolean
    Public boolAccessModule As Boolean
    Public intModuleID As Integer
    Public boolCalmeTecAdmin As Boolean

    ''' <summary>
    ''' Decrypts the token, splits it on semicolons into thirteen positional parts, copies them into
    ''' the public fields, then checks them against the stored user row. Too few parts, or a part
    ''' that won't convert to its field's type, makes the constructor throw instead of returning
    ''' unverified.
    ''' </summary>
    Public Sub New(ByVal strAuthenticationToken As String, ByVal strConnection As String)


        Dim strDecryptedToken As String = Helper_EncryptDecrypt.DecryptString(strAuthenticationToken)
        ' Position, not label, decides the field: "5;2;99;..." gives intCompanyID 5, intLocationID
        ' 2 and intUserID 99.
        Dim split As String() = strDecryptedToken.Split(";"c)
        intCompanyID = CType(split(0), Integer)
        intLocationID = CType(split(1), Integer)
        intUserID = CType(split(2), Integer)
        strLoginID = split(3)
        strPassword = split(4)
        intUserTypeID = CType(split(5), Integer)
        strRolesID = split(6)
        intCompanyType = CType(split(7), Integer)
        intCompanyRestrictionTypeID = CType(split(8), Integer)
        boolLimitedUser = CType(split(9), Boolean)
        boolAccessModule = CType(split(10), Boolean)
        intModuleID = CType(split(11), Integer)
        boolCalmeTecAdmin = CType(split(12), Boolean)

        Dim arrModules As Integer() = New Integer() {1, 2}

        ' Only modules 1 and 2 get the token-table check and the admin branch. Any other module
        ' goes straight to the plain user-row match in the Else branch.
        If arrModules.Contains(intModuleID) Then


            ' SuperUsers do not Autologout
            If (intUserTypeID <> 24) Then
                ' bypass check for modules 1 and 2 are disabled for the company

                ' Autologout if idle for more than an hour

                If (intModuleID = 2) Then
                    ' For module 2, a False access flag ends the constructor with boolVerified
                    ' still False, so the user row is never read.
                    If (boolAccessModule = False) Then
                        Exit Sub
                    End If
                End If

                ' Admin tokens and user type 23 skip the token-table lookup and the timestamp
                ' refresh. They go straight to the user-row check.
                If Not boolCalmeTecAdmin Then
                    ' If this is a user, then try to autologout use older method
                    If Not intUserTypeID = 23 Then

                        ' use Token Table for users logged into new multi-module framework
                        Dim userTokenDB As New UserToken_DCDataContext(strConnection)
                        ' Takes the first row for this user and module. No ordering is applied if
                        ' several exist.
                        Dim usertoken As tblUserToken_All = (From Token In userTokenDB.tblUserToken_Alls
                                                                     Where Token.lUsersID = intUserID And Token.lModuleID = intModuleID).FirstOrDefault

                        If IsNothing(usertoken) Then
                            Exit Sub
                        End If

                        ' The stored token must equal the incoming encrypted string exactly. If a
                        ' newer login replaced the row, an older token stops here.
                        If Not usertoken.szAuthenticationToken = strAuthenticationToken Then
                            Exit Sub
                        End If

                        ' Update last Update Datetime
                        usertoken.dtLastUpdateDate = Now.ToUniversalTime
                        ' Refreshing this timestamp on each successful check is what keeps
                        ' fn_Validate from reporting the session as idle.
                        userTokenDB.SubmitChanges()

                    End If
                End If

            End If


            Dim db As New Users_DCDataContext(strConnection)
            Dim Users As tblUsers_ListBox = (From u In db.tblUsers_ListBoxes
                                    Where u.lUsersID = intUserID).FirstOrDefault


            If Not Users Is Nothing Then
                With Users
                    ' Non-admin tokens must match company, login, location and a disabled flag of
                    ' zero. Admin tokens need only login and the flag, so their company and
                    ' location may differ from the stored row.
                    If Not boolCalmeTecAdmin Then
                        If ((intCompanyID = .lCompanyID) AndAlso (strLoginID = .szLoginID) AndAlso (intLocationID = .lCompanyLocationID) AndAlso .bytUserDisabled = 0) Then
                            boolVerified = True
                        End If
                    Else
                        ' For SELLARIO Multi-Company Mode....
                        If ((strLoginID = .szLoginID) AndAlso (.bytUserDisabled = 0)) Then
                            boolVerified = True
                        End If
                    End If

                End With
            End If

        Else

            ' Same match as the non-admin branch above, with no token-table lookup or timestamp
            ' refresh.
            Dim db As New Users_DCDataContext(strConnection)
            Dim Users As tblUsers_ListBox = (From u In db.tblUsers_ListBoxes
                                    Where u.lUsersID = intUserID).FirstOrDefault

            If Not Users Is Nothing Then
                With Users
                    If ((intCompanyID = .lCompanyID) AndAlso (strLoginID = .szLoginID) AndAlso (intLocationID = .lCompanyLocationID) AndAlso .bytUserDisabled = 0) Then
                        boolVerified = True
                    End If
                End With
            End If


        End If



    End Sub

    ''' <summary>
    ''' Leaves every field at its default. Use it when only fn_Validate is called.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Finds the token by its exact string and module and returns one of three statuses: token
    ''' missing, idle warning or success. It reads dtLastUpdateDate but never updates it.
    ''' </summary>
    Public Function fn_Validate(ByVal pstrConnection As String, ByVal pobjRequest As Request_AuthenticationToken_Validate) As Result_AuthenticationToken_Validate
        Dim objResult As New Result_AuthenticationToken_Validate

        'Check the Token
        Dim userTokenDB As New UserToken_DCDataContext(pstrConnection)
        Dim usertoken As tblUserToken_All = (From Token In userTokenDB.tblUserToken_Alls
                                             Where Token.szAuthenticationToken = pobjRequest.AuthenticationToken And Token.lModuleID = CType(pobjRequest.Module_, Integer)).FirstOrDefault

        If IsNothing(usertoken) Then                                                                 'If they have no user, error they're Autologed out
            With objResult
                .StatusCode = CType(Enums_SoltaZo.WCFErrorCodes.AuthenticationTokenCheck, Integer)
                .StatusMessage = Helper_SharedFunctions.fn_HSF_GetEnumDescription(Enums_SoltaZo.WCFErrorCodes.AuthenticationTokenCheck)
            End With
            Return objResult
        End If

        ' Fires five minutes before the hour. A row updated 55 minutes ago gives 55 and triggers
        ' the warning, while 54 succeeds. DateDiff counts minute boundaries crossed, so the true
        ' elapsed time may be slightly under 55 minutes.
        If DateDiff(DateInterval.Minute, CType(usertoken.dtLastUpdateDate, DateTime), Now.ToUniversalTime) >= 55 Then                                ' 60 - 5 Minutes
            With objResult
                .StatusCode = CType(Enums_SoltaZo.WCFErrorCodes.ERROR_AuthenticationToken_AutoLogout, Integer)
                .StatusMessage = "You will be logged out for inactivity. Please press 'Continue' to keep working or 'Log Out' if you are finished."
                ' Reports when the hour expires: a last update at 10:00 yields 11:00, formatted as
                ' a string by the server's current culture.
                .LastUpdateDate = DateAdd(DateInterval.Minute, 60, CType(usertoken.dtLastUpdateDate, DateTime)).ToString()
            End With
            Return objResult
        End If

        With objResult
            .StatusCode = CType(Enums_SoltaZo.WCFErrorCodes.Success, Integer)
            .StatusMessage = "Success"
        End With

        Return objResult

    End Function




End Class
