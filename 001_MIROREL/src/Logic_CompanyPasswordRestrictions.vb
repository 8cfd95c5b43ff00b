Imports System.Collections.ObjectModel
Imports System.Data.Linq
Imports System.Data.Linq.SqlClient
Imports System.Text.RegularExpressions
Imports Common
Imports Common.Enums_SoltaZo
Imports HelperLibrary

Partial Public Class Logic_CompanyPasswordRestrictions

#Region "Variables"
    ''' <summary>
    ''' Connection string handed to every data context this class creates; each method opens its own
    ''' context with it.
    ''' </summary>
    Dim mstrConnectionString As String
    ''' <summary>
    ''' Token of the logged-in user. Its company ID picks which company's restriction rows are
    ''' merged over the lOCID 1 rows, and it gates the Load method. Its company, location and login
    ''' ID also stamp history records.
    ''' </summary>
    Dim mobjLogic_VerifyAuthenticationToken As Logic_VerifyAuthenticationToken

#End Region

#Region "New Instance of Company Password Retriction"

    ''' <summary>
    ''' Only stores both arguments. Every method reads them later, so neither should be Nothing when
    ''' a method is called.
    ''' </summary>
    Public Sub New(ByVal pstrConnectionString As String, ByVal pobjLogic_VerifyAuthenticationToken As Logic_VerifyAuthenticationToken)
        mstrConnectionString = pstrConnectionString
        mobjLogic_VerifyAuthenticationToken = pobjLogic_VerifyAuthenticationToken
    End Sub


#End Region

#Region "Functions"

    ''' <summary>
    ''' Load up the company's Password Restriction Enable/Disable
    ''' </summary>
    ''' <param name="pobjRequest_CompanyInfoOptions_Load">Request object</param>
    ''' <returns>Result object</returns>
    Public Function fn_CPR_PasswordRestrictions_Load(ByVal pobjRequest_CompanyInfoOptions_Load As Request_CompanyInfoOptions_Load) As Result_CompanyPasswordRestrictions_Load
        Dim objResult_CompanyPasswordRestriction As New Result_CompanyPasswordRestrictions_Load

        ' Any exception, including one from the database or a Nothing request, becomes StatusCode
        ' 999. The full exception text goes into StatusMessage and is also written to the event
        ' log.
        Try
            'Make sure the logged in user's company ID matches with the one from the request.
            If pobjRequest_CompanyInfoOptions_Load.CompanyID = mobjLogic_VerifyAuthenticationToken.intCompanyID Then
                ' Both collections are filled only for the user's own company. The available list
                ' starts with a placeholder and leaves out group 3 options. The current list is
                ' the default rows merged with the company's overrides.
                With objResult_CompanyPasswordRestriction
                    .ShowPasswordRestriction = True
                    .Col_AvailablePasswordRestrictions = fn_AvailableRestriction()
                    .Col_CurrentPasswordRestrictions = fn_PasswordRestrictions()
                End With
            Else
                ' A company mismatch still ends with StatusCode 1 and "Success". Callers must read
                ' ShowPasswordRestriction, not the status, to know whether the collections were
                ' filled.
                With objResult_CompanyPasswordRestriction
                    .ShowPasswordRestriction = False
                    .Col_AvailablePasswordRestrictions = Nothing
                    .Col_CurrentPasswordRestrictions = Nothing
                End With
            End If

            objResult_CompanyPasswordRestriction.StatusCode = 1
            objResult_CompanyPasswordRestriction.StatusMessage = "Success"

        Catch ex As Exception
            objResult_CompanyPasswordRestriction.StatusCode = 999
            objResult_CompanyPasswordRestriction.StatusMessage = ex.ToString()
            Helper_EventLogger.CreateErrorLogEntry(Me.GetType().FullName, System.Reflection.MethodBase.GetCurrentMethod().Name,
                                                   "Logic_CompanyPasswordRestrictions_Load", ex.StackTrace.ToString(),
                                                   ex.Message.ToString(), EventLogEntryType.Error)
        End Try

        Return objResult_CompanyPasswordRestriction
    End Function

    ''' <summary>
    ''' Save new company's Password Restriction data Enable/Disable
    ''' </summary>
    ''' <param name="pobjRequest_CompanyPasswordRestrictions_Save">Request object</param>
    ''' <returns>Result object</returns>
    Public Function fn_CPR_PasswordRestrictions_Save(ByVal pobjRequest_CompanyPasswordRestrictions_Save As Request_CompanyPasswordRestriction_Save) As Result_CompanyPasswordRestriction_Save
        ' The object created here is replaced by the result of fn_PasswordRestrictions_Save. If
        ' that call throws, this original object carries the 999 status instead.
        Dim objResult_CompanyPasswordRestrictions_Save_Save As New Result_CompanyPasswordRestriction_Save
        Try
            ' A Nothing request throws here and is reported as StatusCode 999 by the handler
            ' below.
            objResult_CompanyPasswordRestrictions_Save_Save = fn_PasswordRestrictions_Save(pobjRequest_CompanyPasswordRestrictions_Save.Col_CompanyPasswordRestriction_Save)
        Catch ex As Exception
            objResult_CompanyPasswordRestrictions_Save_Save.StatusCode = 999
            objResult_CompanyPasswordRestrictions_Save_Save.StatusMessage = ex.ToString()
            Helper_EventLogger.CreateErrorLogEntry(Me.GetType().FullName, System.Reflection.MethodBase.GetCurrentMethod().Name,
                                                   "Logic_CompanyPasswordRestrictions_Save", ex.StackTrace.ToString(),
                                                   ex.Message.ToString(), EventLogEntryType.Error)
        End Try

        Return objResult_CompanyPasswordRestrictions_Save_Save
    End Function

#Region "fn_PasswordRules"
    Public Function fn_PasswordRules() As Result_PasswordRules
        Dim objResult_PasswordRules As New Result_PasswordRules
        Dim objFeat_PasswordRestriction_DCDataContext As Feat_PasswordRestriction_DCDataContext
        Try
            Dim strRules As New System.Text.StringBuilder

            objFeat_PasswordRestriction_DCDataContext = New Feat_PasswordRestriction_DCDataContext(mstrConnectionString)
            ' Restrictions in effect for the token's company, with each display text already
            ' carrying its value, such as "... is 8 characters".
            Dim col_UserPasswordRestriction = fn_PasswordRestrictions()
            ' Group 3 options are not stored per company. Every one of them is appended below as
            ' always on, with szValue "True".
            Dim col_Rules As List(Of tblValidPasswordOption_All) = (From Rules In objFeat_PasswordRestriction_DCDataContext.tblValidPasswordOption_Alls
                                                                    Where Rules.lPasswordGroup = 3).ToList()

            For Each objtblValidPasswordOption In col_Rules
                Dim objUserPassword = New ViewPasswordRestriction_All
                objUserPassword.lPasswordOptionID = objtblValidPasswordOption.lPasswordOptionID
                objUserPassword.szValue = "True"
                objUserPassword.szPasswordOption = objtblValidPasswordOption.szPasswordOption
                objUserPassword.szPasswordOptionCode = objtblValidPasswordOption.szPasswordOptionCode
                objUserPassword.lPasswordGroup = objtblValidPasswordOption.lPasswordGroup
                objUserPassword.szRegex = objtblValidPasswordOption.szRegex

                col_UserPasswordRestriction.Add(objUserPassword)
            Next
            ' The list is empty only when the company has no effective restrictions and no group 3
            ' options exist. Rules then stays an empty string, with no trailing line break.
            If col_UserPasswordRestriction.Count <> 0 Then
                For Each objUserPasswordRules In col_UserPasswordRestriction
                    ' The duration rule is not put into the text. Its value goes to Duration, so a
                    ' restriction whose value is 90 gives Duration = 90. A non-numeric value makes
                    ' CInt throw, and the whole call returns 999.
                    If objUserPasswordRules.lPasswordOptionID = PasswordOptions.PasswordDuration Then
                        objResult_PasswordRules.Duration = CInt(objUserPasswordRules.szValue)
                    Else
                        ' Each other rule adds a line break and "- " plus its text. Two rules A
                        ' and B give a CrLf, "- A", a CrLf, "- B", and a final CrLf from the line
                        ' below.
                        strRules.Append(String.Concat(vbCrLf & "- ", objUserPasswordRules.szPasswordOption))
                    End If
                Next
                strRules.Append(vbCrLf)
            End If
            With objResult_PasswordRules
                .Rules = strRules.ToString
                ' Col_Rules keeps every entry except group 2 ones. This is the list
                ' fn_CheckPasswordRules checks the password against.
                .Col_Rules = New ObservableCollection(Of ViewPasswordRestriction_All)(From PD In col_UserPasswordRestriction
                                                                                      Where PD.lPasswordGroup <> 2)
                .StatusCode = 1
                .StatusMessage = "Success"
            End With
        Catch ex As Exception
            objResult_PasswordRules.StatusCode = 999
            objResult_PasswordRules.StatusMessage = ex.ToString()
            Helper_EventLogger.CreateErrorLogEntry(Me.GetType().FullName, System.Reflection.MethodBase.GetCurrentMethod().Name,
                                                   "Logic_PasswordRules", ex.StackTrace.ToString(),
                                                   ex.Message.ToString(), EventLogEntryType.Error)
        End Try
        Return objResult_PasswordRules
    End Function

#End Region

    ''' <summary>
    ''' Check if User Password satisfy Password Restriction
    ''' </summary>
    Public Function fn_CheckPasswordRules(ByVal pstrloginID As String, ByVal pstrPassword As String, ByVal pintUserID As Integer) As Result_Status
        Dim objResult_Status As New Result_Status
        Try
            ' If fn_PasswordRules failed, Col_Rules is Nothing. The For Each then throws and the
            ' call returns 999, not a rule failure.
            Dim Col_Rules As ObservableCollection(Of ViewPasswordRestriction_All) = fn_PasswordRules().Col_Rules
            ' Each branch below sets Result for its own rule. The check after the branches stops
            ' at the first failing rule, so the order of Col_Rules decides which message the user
            ' sees.
            Dim Result As Boolean = False
            For Each PR In Col_Rules
                ' A blank login ID skips this branch. The NoLoginID rule then falls through to the
                ' last Else, where its stored pattern is used as is, with no substitution.
                If PR.lPasswordOptionID = PasswordOptions.NoLoginID And pstrloginID <> String.Empty Then
                    Dim regularExpression = PR.szRegex.ToString().Trim()
                    ' Every lowercase "x" in the stored pattern is replaced by the login ID. The
                    ' login ID is escaped first, so characters such as "." in it match only
                    ' themselves. A match counts as passing.
                    Result = Regex.Match(pstrPassword, regularExpression.Replace("x", Regex.Escape(pstrloginID))).Success
                ElseIf PR.lPasswordOptionID = PasswordOptions.PasswordLength Then
                    Dim regularExpression = PR.szRegex.ToString().Trim()
                    ' The option's value is put in place of every "x" without escaping. A value of
                    ' 8 turns each "x" into "8" before the pattern is matched against the
                    ' password.
                    Result = Regex.Match(pstrPassword, regularExpression.Replace("x", PR.szValue)).Success
                ElseIf PR.lPasswordOptionID = PasswordOptions.PasswordReuseDays Then
                    Dim objUserPasswordDataContext As New UserPasswordHistory_DCDataContext(mstrConnectionString)
                    ' The new password is hashed the same way the history rows are compared. A
                    ' history row must hold this exact hash string to count as a reuse.
                    Dim HashedPassword As String = System.Web.Security.FormsAuthentication.HashPasswordForStoringInConfigFile(pstrPassword, "SHA1")
                    ' The cut-off is the current UTC time minus the option's value in days. With a
                    ' value of 30, any row for this user with the same hash dated within the last
                    ' 30 days blocks the change.
                    Dim col_UserPassword = From Password In objUserPasswordDataContext.tblUserPasswordHistory_Lists
                                           Where Password.lUsersID = pintUserID And Password.sPassword = HashedPassword And Password.dtPasswordHistoryDate >= Now.ToUniversalTime.AddDays(-CInt(PR.szValue))

                    If col_UserPassword.Count() > 0 Then
                        With objResult_Status
                            .StatusCode = 14
                            .StatusMessage = "Please choose a password that has not been used in the last " & PR.szValue & " days."
                        End With
                        Return objResult_Status
                    End If
                    ' This must be set explicitly. If this rule came first, Result would still
                    ' hold its initial False and the password would be rejected.
                    Result = True
                ElseIf PR.lPasswordOptionID = PasswordOptions.DoNotChangePwdTwice Then
                    Dim objUserPasswordDataContext As New UserPasswordHistory_DCDataContext(mstrConnectionString)
                    ' The password itself is not compared here. Any history row for the user
                    ' inside the window blocks the change, so with a value of 1 a second change
                    ' within 24 hours is refused.
                    Dim col_UserPassword = From PasswordHistory In objUserPasswordDataContext.tblUserPasswordHistory_Lists
                                           Where PasswordHistory.lUsersID = pintUserID And PasswordHistory.dtPasswordHistoryDate >= Now.ToUniversalTime.AddDays(-CInt(PR.szValue))

                    If col_UserPassword.Count() > 0 Then
                        With objResult_Status
                            .StatusCode = 14
                            .StatusMessage = "You cannot change your password twice within a " & PR.szValue & " day period."
                        End With
                        Return objResult_Status
                    End If
                    Result = True
                Else
                    Dim regularExpression = PR.szRegex.ToString().Trim()
                    ' Used for every other option and group 3 options. The stored pattern must
                    ' match somewhere in the password for the rule to pass.
                    Result = Regex.Match(pstrPassword, regularExpression).Success
                End If

                If Result = False Then
                    With objResult_Status
                        .StatusCode = 14
                        .StatusMessage = "Password does not meet the requirements."
                    End With
                    Return objResult_Status
                End If
            Next

            ' Reached only when every rule passed. An empty rule list also ends here with success.
            With objResult_Status
                .StatusCode = 1
                .StatusMessage = "Success"
            End With
        Catch ex As Exception
            With objResult_Status
                .StatusCode = 999
                .StatusMessage = ex.ToString()
            End With
        End Try

        Return objResult_Status
    End Function

    ''' <summary>
    ''' Builds the effective restrictions for the token's company. Rows with lOCID 1 are the base.
    ''' For any other company, option IDs it has with edit mode 3 are dropped, and its own edit mode
    ''' 1 rows replace base rows with the same option ID.
    ''' </summary>
    Private Function fn_PasswordRestrictions() As ObservableCollection(Of ViewPasswordRestriction_All)
        Dim col_PasswordRestrictionLoc As Collection(Of ViewPasswordRestriction_All) = Nothing
        'This collection contains the lPasswordOptionID of the restrictions hidden by the company
        Dim col_HidePasswordRestriction As Collection(Of Integer) = Nothing
        Dim objFeat_PasswordRestriction_DCDataContext As New Feat_PasswordRestriction_DCDataContext(mstrConnectionString)

        ' This is only a query. The filters added below compose onto it, and it runs when ToList
        ' is called.
        Dim col_PasswordRestriction = From PasswordRestriction In objFeat_PasswordRestriction_DCDataContext.ViewPasswordRestriction_Alls
                                      Where PasswordRestriction.lOCID = 1

        ' For company 1 both collections stay Nothing, so the result is exactly the lOCID 1 rows.
        If (mobjLogic_VerifyAuthenticationToken.intCompanyID <> 1) Then
            col_HidePasswordRestriction = New Collection(Of Integer)((From PasswordRestriction In objFeat_PasswordRestriction_DCDataContext.ViewPasswordRestriction_Alls
                                                                      Where PasswordRestriction.lOCID = mobjLogic_VerifyAuthenticationToken.intCompanyID And PasswordRestriction.lEditMode = 3
                                                                      Select PasswordRestriction.lPasswordOptionID).ToList())
            col_PasswordRestrictionLoc = New Collection(Of ViewPasswordRestriction_All)((From PasswordRestriction In objFeat_PasswordRestriction_DCDataContext.ViewPasswordRestriction_Alls
                                                                                         Where PasswordRestriction.lOCID = mobjLogic_VerifyAuthenticationToken.intCompanyID And PasswordRestriction.lEditMode = 1).ToList())
        End If

        'Create collection of password restriction which are not hidden by company
        If Not col_HidePasswordRestriction Is Nothing Then
            ' Removes base rows whose option ID the company listed with edit mode 3.
            col_PasswordRestriction = col_PasswordRestriction.Where(Function(x) Not col_HidePasswordRestriction.Contains(x.lPasswordOptionID))
        End If

        If Not col_PasswordRestrictionLoc Is Nothing Then
            Dim col_LocPasswordOptionID As List(Of Integer) = col_PasswordRestrictionLoc.Select(Function(x) x.lPasswordOptionID).ToList()
            ' Removes base rows that the company's edit mode 1 rows replace. For example, base IDs
            ' {A, B, C}, A hidden and C overridden, leave only B here; the company's C row is
            ' added back below.
            col_PasswordRestriction = col_PasswordRestriction.Where(Function(x) Not col_LocPasswordOptionID.Contains(x.lPasswordOptionID))
        End If

        Dim col_Password As List(Of ViewPasswordRestriction_All)
        If col_PasswordRestrictionLoc Is Nothing Then
            col_Password = col_PasswordRestriction.ToList()
        Else
            Dim col_CompanyandLoc As New ObservableCollection(Of ViewPasswordRestriction_All)(col_PasswordRestriction.ToList())
            ' Base rows left after filtering come first, then the company's own rows.
            col_Password = col_CompanyandLoc.Concat(col_PasswordRestrictionLoc).ToList()
        End If

        If col_Password.Count > 0 Then

            For Each item In col_Password


                ' The display text is rewritten in memory only, so later callers see the value
                ' inside the text. Other option IDs keep their plain text.
                Select Case item.lPasswordOptionID
                    Case PasswordOptions.PasswordLength
                        item.szPasswordOption = item.szPasswordOption & " is " & item.szValue & " characters"
                    Case PasswordOptions.PasswordReuseDays, PasswordOptions.DoNotChangePwdTwice
                        item.szPasswordOption = item.szPasswordOption & " is " & item.szValue
                    Case PasswordOptions.PasswordDuration
                        item.szPasswordOption = item.szPasswordOption & " is " & item.szValue & " days"
                End Select

            Next
        End If
        Return New ObservableCollection(Of ViewPasswordRestriction_All)(col_Password)

    End Function

    Private Function fn_AvailableRestriction() As ObservableCollection(Of tblValidPasswordOption_All)
        Dim objFeat_PasswordRestriction_DCDataContext As New Feat_PasswordRestriction_DCDataContext(mstrConnectionString)

        ' Group 3 options are left out because fn_PasswordRules always applies them, so they are
        ' not offered for selection.
        Dim col_AvailableRestriction = From ValidPasswordOption In objFeat_PasswordRestriction_DCDataContext.tblValidPasswordOption_Alls
                                       Where ValidPasswordOption.lPasswordGroup <> 3
        Dim col_SortedList = New ObservableCollection(Of tblValidPasswordOption_All)(col_AvailableRestriction.ToList())
        Dim TempRestriction As New tblValidPasswordOption_All
        With TempRestriction
            .lPasswordOptionID = 0
            .szPasswordOption = "Select password restriction"
        End With
        ' The placeholder has ID 0 and sits at index 0 as the first choice in a selection list. It
        ' exists only in this collection, not in the database.
        col_SortedList.Insert(0, TempRestriction)
        Return col_SortedList
    End Function

#End Region

#Region "Helper Functions"

    ''' <summary>
    ''' Builds a password-restriction history row stamped with the token's company, location and
    ''' login ID, with UTC dates and concurrency ID 1. It is only returned, not added to any data
    ''' context, so the caller must insert and submit it.
    ''' </summary>
    Private Function fn_CreateHistoryRecord(ByVal pstrDescription As String) As tblCompanyOptionsHistory_All
        Dim objNewHistoryItem = New tblCompanyOptionsHistory_All
        With objNewHistoryItem
            .lOCID = mobjLogic_VerifyAuthenticationToken.intCompanyID
            .lOLID = mobjLogic_VerifyAuthenticationToken.intLocationID
            .lCompanyOptionsGroupID = CompanyOptionsGroup.PasswordRestrictions
            .szDescription = pstrDescription
            .dtInsertDate = Now.ToUniversalTime
            .dtLastSyncDate = Now.ToUniversalTime
            .dtLastUpdateDate = Now.ToUniversalTime
            .szInsertID = mobjLogic_VerifyAuthenticationToken.strLoginID
            .szLastUpdateID = mobjLogic_VerifyAuthenticationToken.strLoginID
            .iConcurrencyID = 1
        End With
        Return objNewHistoryItem
    End Function

#End Region

End Class
