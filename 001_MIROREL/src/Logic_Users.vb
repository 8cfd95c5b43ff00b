Imports System.Reflection
Imports System.Data.Linq.SqlClient
Imports System.Data.SqlClient
Imports System.Text.RegularExpressions
Imports Common
Imports Common.Enums_SoltaZo
Imports HelperLibrary

Partial Public Class Logic_Users

    ''' <summary>
    ''' Connection string handed to every data context and helper this class creates. Each method
    ''' builds its own context from it, so no LINQ to SQL change tracking or cached rows carry over
    ''' from one call to the next.
    ''' </summary>
    Private mstrConnectionString As String
    ''' <summary>
    ''' Caller's verified identity. It supplies the login ID for audit columns, the company and
    ''' location for new rows and filters, and the role and admin flags that decide what the caller
    ''' sees. It stays Nothing under the one-argument constructor, so that instance can only serve
    ''' methods that never read it, such as fn_User_Name, the list loaders, login availability and
    ''' mobile PIN reset. Other methods throw, and their public wrappers report status 999.
    ''' </summary>
    Private mobjLogic_VerifyAuthenticationToken As Logic_VerifyAuthenticationToken
    Private ReadOnly mstrPasswordRequirements As String = "Passwords must:" & vbCrLf &
                                                          "1. Contain at least one letter." & vbCrLf &
                                                          "2. Contain at least one number." & vbCrLf &
                                                          "3. NOT use same character 3 times in a row." & vbCrLf &
                                                          "4. NOT contain your login ID."

    ''' <summary>
    ''' Lookup-only constructor: leaves the identity object Nothing, so save, reset, disable, lock,
    ''' feedback insert and user loading cannot be used on this instance.
    ''' </summary>
    Public Sub New(pstrConnectionString As String)
        mstrConnectionString = pstrConnectionString
    End Sub

    ''' <summary>
    ''' Constructor needed by every operation that writes audit fields, sends mail, inserts rows or
    ''' filters by the caller's company; both values are kept for the life of the instance.
    ''' </summary>
    Public Sub New(pstrConnectionString As String,
                   pobjLogic_VerifyAuthenticationToken As Logic_VerifyAuthenticationToken
                   )
        mstrConnectionString = pstrConnectionString
        mobjLogic_VerifyAuthenticationToken = pobjLogic_VerifyAuthenticationToken
    End Sub

#Region "Common Functions - Users"

#Region "User Name"
    ''' <summary>
    ''' Reads the full name from the list-box view by user ID. FirstOrDefault on a projected string
    ''' returns Nothing when no row has that ID, so callers must accept a Nothing name rather than
    ''' an empty one.
    ''' </summary>
    Public Function fn_User_Name(pintUserID As Integer) As String

        Dim objUsers_DCDataContext As New Users_DCDataContext(mstrConnectionString)
        fn_User_Name = (From Users In objUsers_DCDataContext.tblUsers_ListBoxes
                        Where Users.lUsersID = pintUserID
                        Select Users.szFullName).FirstOrDefault()

    End Function

#End Region

#Region "Load Combo User List"
    ''' <summary>
    ''' Materialises a user query built elsewhere into a bindable collection, optionally topped with
    ''' an "All Users" entry. The query passed in decides filtering and order; this method adds
    ''' nothing but the placeholder.
    ''' </summary>
    Public Function fn_Users_List(
                                 ByVal pobjIQueryable As IQueryable,
                                 ByVal pboolAllSelection As Boolean
                                 ) As System.Collections.ObjectModel.ObservableCollection(Of tblUsers_ListBox)

        Dim objUsers_DCDataContext As New Users_DCDataContext()
        objUsers_DCDataContext.Connection.ConnectionString = mstrConnectionString

        ' Fill the collection with the list of users.
        Dim objIQueryable As IQueryable(Of tblUsers_ListBox) = pobjIQueryable
        ' The untyped query is converted to IQueryable(Of tblUsers_ListBox) on the line above, so
        ' it must really yield tblUsers_ListBox rows or that conversion throws. The collection
        ' constructor enumerates it, which runs the SQL once against whichever context built the
        ' query.
        Dim objObservableCollection_ListBoxes As New System.Collections.ObjectModel.ObservableCollection(Of tblUsers_ListBox)(objIQueryable)

        ' Insert the all option into the list.
        If pboolAllSelection = True Then
            Dim objtblUsers_ListBox As New tblUsers_ListBox()
            objtblUsers_ListBox.lUsersID = 0
            objtblUsers_ListBox.szFullName = "All Users"
            ' Placeholder goes to index 0 with ID 0 so it sits above every real user; a caller
            ' tells it apart from real users by that ID. Example: three users in,
            ' pboolAllSelection True gives four items.
            objObservableCollection_ListBoxes.Insert(0, objtblUsers_ListBox)
        End If

        Return objObservableCollection_ListBoxes

    End Function

#End Region

#Region "Load User List Drop Down"
    ''' <summary>
    ''' Request-based entry point: unpacks the request into the four-argument overload below.
    ''' Success sets status 1; any exception sets 999 with the full exception text and writes an
    ''' event log entry. Every public wrapper in this class repeats this catch pattern, so callers
    ''' must always inspect StatusCode rather than expect an exception.
    ''' </summary>
    Public Function fn_User_List(pobjRequest As Request_User_List) As Result_User_List

        Dim objResult As New Result_User_List
        Try

            With objResult
                ' Load the user drop down
                .Col_Users = fn_User_List(
                        pobjRequest.CompanyID,
                        pobjRequest.LocationID,
                        pobjRequest.DropDownFilter,
                        pobjRequest.ExcludeDisable
                    )

                ' In this class status 1 marks success, 7 marks a rule or lookup refusal, and 999
                ' marks a caught exception; the phone save helper uses 0 for its refusals instead.
                .StatusCode = 1
                .StatusMessage = "Success"
            End With

        Catch ex As Exception
            objResult.StatusCode = 999
            objResult.StatusMessage = ex.ToString

            Dim strClassName As String = Me.GetType().FullName
            ' GetCurrentMethod names the method whose catch block runs, so the log shows the
            ' public wrapper's name even when the exception came from a helper; the stack trace
            ' passed below shows where it really started.
            Dim strMethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Dim strApp As String = "Logic_Users"

            ' The error goes to the event log and the caller still receives the result object with
            ' status 999, never the exception itself.
            Helper_EventLogger.CreateErrorLogEntry(strClassName,
                                                  strMethodName,
                                                  strApp,
                                                  ex.StackTrace.ToString,
                                                  ex.Message.ToString,
                                                  EventLogEntryType.Error
                                                  )
        End Try

        Return objResult

    End Function

    ''' <summary>
    ''' Builds a user list sorted by full name, narrowed by company, location and disabled state,
    ''' then adds at most one placeholder at the top. Each filter is stacked on a deferred query, so
    ''' one SQL statement runs when the collection is built. Example: company 5, location 0, exclude
    ''' disabled True gives company 5's users whose disabled flag is 0 or NULL, in name order.
    ''' </summary>
    Public Function fn_User_List(
                    pintCompanyID As Integer,
                    pintCompanyLocationID As Integer,
                    pFilter As DropDownFilter,
                    pboolExcludeDisable As Boolean
                    ) As System.Collections.ObjectModel.ObservableCollection(Of tblUsers_ListBox)

        ' No need for a query if no company and no location.
        If pintCompanyID = 0 And pintCompanyLocationID = 0 Then
            ' Both IDs zero returns an empty list at once with no database call and no "All" or
            ' "Select" placeholder; a caller that relies on the placeholder must pass at least one
            ' non-zero ID.
            Return New System.Collections.ObjectModel.ObservableCollection(Of tblUsers_ListBox)
        End If

        Dim objUsers_DCDataContext As New Users_DCDataContext()
        objUsers_DCDataContext.Connection.ConnectionString = mstrConnectionString

        ' Fill the collection with the list of users.
        Dim IQueryable_Users = From Users In objUsers_DCDataContext.tblUsers_ListBoxes
                               Order By Users.szFullName
                               Select Users

        ' A zero ID means "no filter" for that column. Each Where is added to the previous query,
        ' so the conditions are ANDed in SQL, and the earlier Order By still applies to the final
        ' result.
        If pintCompanyID <> 0 Then
            IQueryable_Users = From x In IQueryable_Users
                               Where x.lCompanyID = pintCompanyID
        End If

        If pintCompanyLocationID <> 0 Then
            IQueryable_Users = From x In IQueryable_Users
                               Where x.lCompanyLocationID = pintCompanyLocationID
        End If

        ' A NULL disabled flag counts as enabled here; only rows whose flag holds some non-zero
        ' value are left out.
        If pboolExcludeDisable = True Then
            IQueryable_Users = From x In IQueryable_Users
                               Where x.bytUserDisabled = 0 Or x.bytUserDisabled Is Nothing
        End If

        ' The query is executed here; every Where added above becomes part of one SQL statement.
        Dim objState_List As New System.Collections.ObjectModel.ObservableCollection(Of tblUsers_ListBox)(IQueryable_Users)

        ' Add the all option.
        If pFilter = DropDownFilter.All Then
            Dim objtblUsers_ListBox As New tblUsers_ListBox()
            objtblUsers_ListBox.lUsersID = 0
            objtblUsers_ListBox.szFullName = "All Users"
            ' With the All filter the list gains "All Users" with ID 0 at index 0. Example: three
            ' matching users give four items.
            objState_List.Insert(0, objtblUsers_ListBox)
        End If

        ' Select the na option.
        If pFilter = DropDownFilter.Select_ Then
            Dim objtblUsers_ListBox As New tblUsers_ListBox()
            objtblUsers_ListBox.lUsersID = 0
            objtblUsers_ListBox.szFullName = "Select User"
            ' With the Select_ filter the list gains "Select User" with ID 0 instead. Any other
            ' filter value adds no placeholder, and since pFilter holds a single value the two
            ' placeholders can never both appear.
            objState_List.Insert(0, objtblUsers_ListBox)
        End If

        Return objState_List
    End Function
#End Region

#Region "Users Load"
    ''' <summary>
    ''' Loads the user grid and decides whether the caller may open user settings. Needs the
    ''' two-argument constructor, because both the role check and fn_LoadUsers read the identity
    ''' object.
    ''' </summary>
    Public Function fn_Users_Load(
                                    pobjRequest_Users_Load As Request_Users_Load
                                    ) As Result_Users_Load

        Dim objResult As New Result_Users_Load
        Try

            With objResult

                ' strRolesID is split on commas and each piece is compared with SuperAdmin
                ' converted to String. For a VB enum that conversion gives its numeric value, so
                ' the role list must hold role numbers. Pieces are compared exactly, so a space
                ' next to a comma stops a match.
                .EnableSettingsButton = mobjLogic_VerifyAuthenticationToken.strRolesID.Split(",").Contains(Common.Enums_SoltaZo.Roles.SuperAdmin)
                ' Tooltip text follows the flag just computed, so the UI message always agrees
                ' with whether the button is enabled.
                .SettingsTooltip = If(objResult.EnableSettingsButton = True, "Click to edit this user's settings.", "You do not have access to change this user's settings.")
                ' If fn_LoadUsers throws, control jumps to the catch. The button flag and tooltip
                ' may already be filled while Col_Users is not, and StatusCode becomes 999.
                .Col_Users = fn_LoadUsers(pobjRequest_Users_Load)

                .StatusCode = 1
                .StatusMessage = "Success"
            End With

        Catch ex As Exception
            objResult.StatusCode = 999
            objResult.StatusMessage = ex.ToString

            Dim strClassName As String = Me.GetType().FullName
            Dim strMethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Dim strApp As String = "Logic_Users"

            Helper_EventLogger.CreateErrorLogEntry(strClassName,
                                                  strMethodName,
                                                  strApp,
                                                  ex.StackTrace.ToString,
                                                  ex.Message.ToString,
                                                  EventLogEntryType.Error
                                                  )
        End Try


        Return objResult

    End Function

#End Region

#Region "User Reset"

    ''' <summary>
    ''' Delegates to fn_ResetUser and returns its result object as is, with status 1, 7 or whatever
    ''' code the email helper gave. Only an exception produces 999 here, and the fresh result made
    ''' above is what carries it.
    ''' </summary>
    Public Function fn_User_Reset(pobjRequest_User_Reset As Request_User_Reset) As Result_User_Reset

        Dim objResult_User_Reset As New Result_User_Reset

        Try
            objResult_User_Reset = fn_ResetUser(pobjRequest_User_Reset.UserID)

        Catch ex As Exception
            objResult_User_Reset.StatusCode = 999
            objResult_User_Reset.StatusMessage = ex.ToString

            Dim strClassName As String = Me.GetType().FullName
            Dim strMethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Dim strApp As String = "Logic_Users"

            Helper_EventLogger.CreateErrorLogEntry(strClassName,
                                                  strMethodName,
                                                  strApp,
                                                  ex.StackTrace.ToString,
                                                  ex.Message.ToString,
                                                  EventLogEntryType.Error
                                                  )
        End Try

        Return objResult_User_Reset

    End Function

#End Region

#Region "User Disable"

    Public Function fn_User_Disable(pobjRequest_User_Disable As Request_User_Disable) As Result_User_Disable

        Dim objResult_User_Disable As New Result_User_Disable

        Try
            ' Disable True disables the user after the assignment and tier-transfer checks; False
            ' re-enables with no checks. The helper's result object is returned unchanged.
            objResult_User_Disable = fn_DisableUser(pobjRequest_User_Disable.UserID, pobjRequest_User_Disable.Disable)

        Catch ex As Exception
            objResult_User_Disable.StatusCode = 999
            objResult_User_Disable.StatusMessage = ex.ToString

            Dim strClassName As String = Me.GetType().FullName
            Dim strMethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Dim strApp As String = "Logic_Users"

            Helper_EventLogger.CreateErrorLogEntry(strClassName,
                                                  strMethodName,
                                                  strApp,
                                                  ex.StackTrace.ToString,
                                                  ex.Message.ToString,
                                                  EventLogEntryType.Error
                                                  )
        End Try

        Return objResult_User_Disable

    End Function

#End Region

#Region "User Lock"

    Public Function fn_User_Lock(pobjRequest_User_Lock As Request_User_Lock) As Result_User_Lock

        Dim objResult_User_Lock As New Result_User_Lock

        Try
            ' Locking needs only the user ID; the helper's status 1 or 7 is passed straight
            ' through, and an exception becomes 999.
            objResult_User_Lock = fn_LockUser(pobjRequest_User_Lock.UserID)

        Catch ex As Exception
            objResult_User_Lock.StatusCode = 999
            objResult_User_Lock.StatusMessage = ex.ToString

            Dim strClassName As String = Me.GetType().FullName
            Dim strMethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Dim strApp As String = "Logic_Users"

            Helper_EventLogger.CreateErrorLogEntry(strClassName,
                                                  strMethodName,
                                                  strApp,
                                                  ex.StackTrace.ToString,
                                                  ex.Message.ToString,
                                                  EventLogEntryType.Error
                                                  )
        End Try

        Return objResult_User_Lock

    End Function

#End Region

#Region "Login Availability"

    ''' <summary>
    ''' Checks whether a proposed login ID may be used: first that no user already has it, then that
    ''' it passes every required login ID rule. Status 1 only when both pass.
    ''' </summary>
    Public Function fn_User_Login_Availability(pobjRequest_Login_Availability As Request_Login_Availability) As Result_Login_Availability

        Dim objResult_Login_Availability As New Result_Login_Availability
        Dim objResult_Status As Result_Status

        Try
            Dim objUsers_DCDataContext As New Users_DCDataContext(mstrConnectionString)
            Dim IQueryable_User_List = From User In objUsers_DCDataContext.tblUsers_Alls
                                       Where User.szLoginID = pobjRequest_Login_Availability.LoginName
                                       Select User

            ' Count becomes a SQL COUNT, so no user rows are loaded. A taken ID gets status 7 with
            ' a message that does not say the ID already exists.
            If IQueryable_User_List.Count <> 0 Then
                With objResult_Login_Availability
                    .StatusCode = 7
                    .StatusMessage = "Login ID is not valid!"
                End With
                Return objResult_Login_Availability
            End If

            ' Rules are checked only after the uniqueness test, so an ID that is both taken and
            ' badly formed always reports the uniqueness message. A rule failure passes
            ' fn_CheckLoginIDRules's code and message through unchanged.
            objResult_Status = fn_CheckLoginIDRules(pobjRequest_Login_Availability.LoginName)
            If objResult_Status.StatusCode <> 1 Then
                With objResult_Login_Availability
                    .StatusCode = objResult_Status.StatusCode
                    .StatusMessage = objResult_Status.StatusMessage
                End With
                Return objResult_Login_Availability
            End If

            With objResult_Login_Availability
                .StatusCode = 1
                .StatusMessage = "Success"
            End With

        Catch ex As Exception
            objResult_Login_Availability.StatusCode = 999
            objResult_Login_Availability.StatusMessage = ex.ToString

            Dim strClassName As String = Me.GetType().FullName
            Dim strMethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Dim strApp As String = "Logic_Users"

            Helper_EventLogger.CreateErrorLogEntry(strClassName,
                                                  strMethodName,
                                                  strApp,
                                                  ex.StackTrace.ToString,
                                                  ex.Message.ToString,
                                                  EventLogEntryType.Error
                                                  )
        End Try
        Return objResult_Login_Availability
    End Function

#End Region

#Region "Mobile PIN Reset"

    ''' <summary>
    ''' Removes a user's mobile PIN row so a new one can be set up later. It succeeds only when
    ''' exactly one row exists for the user.
    ''' </summary>
    Public Function fn_User_MobilePIN_Reset(pobjRequest_MobilePIN_Reset As Request_MobilePIN_Reset) As Result_MobinlePIN_Reset
        Dim objResult_MobinlePIN_Reset As New Result_MobinlePIN_Reset

        Try
            Dim objRPMNinjaUserPin_DCDataContext As New RPMNinjaUserPin_DCDataContext(mstrConnectionString)
            Dim objIQueryable_RPMNinjaUserPin = From RPM In objRPMNinjaUserPin_DCDataContext.tblRPMNinjaUserPin_Alls
                                                Where RPM.lUsersID = pobjRequest_MobilePIN_Reset.UserID
                                                Select RPM

            ' Each evaluation of Count sends its own query, so the two checks here cost two round
            ' trips before any delete.
            If objIQueryable_RPMNinjaUserPin.Count = 0 Then
                With objResult_MobinlePIN_Reset
                    .StatusCode = 7
                    .StatusMessage = "No existing Mobile Pin found for this user."
                End With
                Return objResult_MobinlePIN_Reset
            End If

            ' Deletes only when exactly one row matches. With two or more rows nothing is deleted
            ' and status 7 is returned, so the data is left as found.
            If objIQueryable_RPMNinjaUserPin.Count = 1 Then
                objRPMNinjaUserPin_DCDataContext.tblRPMNinjaUserPin_Alls.DeleteOnSubmit(objIQueryable_RPMNinjaUserPin.First)
                objRPMNinjaUserPin_DCDataContext.SubmitChanges()
            Else
                With objResult_MobinlePIN_Reset
                    .StatusCode = 7
                    .StatusMessage = "There was a problem reseting the Mobile Pin please contact CALMETEC Support."
                End With
                Return objResult_MobinlePIN_Reset
            End If

            With objResult_MobinlePIN_Reset
                .StatusCode = 1
                .StatusMessage = "The Mobile Pin was reset."
            End With

        Catch ex As Exception
            objResult_MobinlePIN_Reset.StatusCode = 999
            objResult_MobinlePIN_Reset.StatusMessage = ex.ToString

            Dim strClassName As String = Me.GetType().FullName
            Dim strMethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Dim strApp As String = "Logic_Users"

            Helper_EventLogger.CreateErrorLogEntry(strClassName,
                                                  strMethodName,
                                                  strApp,
                                                  ex.StackTrace.ToString,
                                                  ex.Message.ToString,
                                                  EventLogEntryType.Error
                                                  )
        End Try
        Return objResult_MobinlePIN_Reset
    End Function

#End Region

#Region "User Info Load"

    ''' <summary>
    ''' Gathers everything the add/edit user form needs. Add mode loads only the user type list.
    ''' Update mode replaces the whole result with fn_LoadUserInfo's. Any other EditMode skips both
    ''' and leaves the status at its default. All modes then get the same tooltips, password rules
    ''' and login ID rules.
    ''' </summary>
    Public Function fn_User_InfoLoad(pobjRequest_UserInfo_Load As Request_UserInfo_Load) As Result_UserInfo_Load

        Dim objResult_UserInfo_Load As New Result_UserInfo_Load

        Try

            ' Load the minimum information needed to create a user.
            If pobjRequest_UserInfo_Load.EditMode = Common.Enums_SoltaZo.EditMode.Add Then
                With objResult_UserInfo_Load
                    ' FirstTimeUsers limits the type list to a fixed set of type IDs; see
                    ' fn_LoadUserTypes.
                    .Col_UserTypes = fn_LoadUserTypes(pobjRequest_UserInfo_Load.FirstTimeUsers)
                    .StatusCode = 1
                    .StatusMessage = "Success"
                End With
            ElseIf pobjRequest_UserInfo_Load.EditMode = Common.Enums_SoltaZo.EditMode.Update Then
                ' Load the information needed to edit a user.
                objResult_UserInfo_Load = fn_LoadUserInfo(pobjRequest_UserInfo_Load.UserID)
            End If

            With objResult_UserInfo_Load
                ' Email tooltip text is the description attached to RC_ToolTip.Email, read by the
                ' shared helper; the other tooltips are fixed strings.
                .EmailTooltip = Helper_SharedFunctions.fn_HSF_GetEnumDescription(RC_ToolTip.Email)
                .ConfirmPasswordTooltip = "Re-enter the password for verification"
                .PasswordDurationTooltip = "Enter a number to set the amount of days that the password will be valid before it must be reset."
                .SSNTooltip = "Last 4 of the user's Social Security # is used by CalmeTec as a 3rd identifier in a multi-level user authentication process"
                .DOBTooltip = "Date of birth is required to validate the user's legal contracting age."
            End With


            ' Load the password rules.
            Dim objLogic_CompanyPasswordRestrictions As New Logic_CompanyPasswordRestrictions(mstrConnectionString, mobjLogic_VerifyAuthenticationToken)
            Dim objResult_PasswordRules As Result_PasswordRules
            ' Password rules come from Logic_CompanyPasswordRestrictions, built with this
            ' instance's connection and identity, so they reflect the caller's company. The rule
            ' list, rule text and default duration are copied onto this result.
            objResult_PasswordRules = objLogic_CompanyPasswordRestrictions.fn_PasswordRules()

            ' Expand the result.
            objResult_UserInfo_Load.Col_PasswordRules = objResult_PasswordRules.Col_Rules
            objResult_UserInfo_Load.PasswordRules = objResult_PasswordRules.Rules
            objResult_UserInfo_Load.DefaultPasswordDuration = objResult_PasswordRules.Duration

            ' Login ID Rules.
            Dim objValidLoginIDOptions_DCDataContext As New ValidLoginIDOptions_DCDataContext(mstrConnectionString)
            ' Lists every login ID option, required or not, in iSequence order; only the required
            ' ones are enforced by fn_CheckLoginIDRules.
            Dim IQueryable_Rules = From Rules In objValidLoginIDOptions_DCDataContext.tblValidLoginIDOption_Lists
                                   Order By Rules.iSequence

            Dim objCollection_Rules As New System.Collections.ObjectModel.ObservableCollection(Of tblValidLoginIDOption_List)(IQueryable_Rules.ToList)
            ' Each option becomes its own line prefixed " - ". Example: options "A" and "B" give
            ' CRLF " - A" CRLF " - B" CRLF, so the text starts on a new line and ends with a line
            ' break.
            Dim strBullet As New System.Text.StringBuilder
            For Each objRules In objCollection_Rules
                strBullet.Append(vbCrLf & " - " & objRules.szLoginOption)
            Next
            strBullet.Append(vbCrLf)
            objResult_UserInfo_Load.LoginIDRules = strBullet.ToString()

            objResult_UserInfo_Load.EmailTooltip = Helper_SharedFunctions.fn_HSF_GetEnumDescription(RC_ToolTip.Email)

        Catch ex As Exception
            objResult_UserInfo_Load.StatusCode = 999
            objResult_UserInfo_Load.StatusMessage = ex.ToString

            Dim strClassName As String = Me.GetType().FullName
            Dim strMethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Dim strApp As String = "Logic_Users"

            Helper_EventLogger.CreateErrorLogEntry(strClassName,
                                                  strMethodName,
                                                  strApp,
                                                  ex.StackTrace.ToString,
                                                  ex.Message.ToString,
                                                  EventLogEntryType.Error
                                                  )
        End Try

        Return objResult_UserInfo_Load
    End Function

#End Region

#Region "User Phone Save"

    ''' <summary>
    ''' Runs fn_SaveUserPhone with its skip flag left False, so a successful add, update or delete
    ''' always returns the user's reloaded phone list.
    ''' </summary>
    Public Function fn_User_Phone_Save(pobjRequest_UserPhone_Save As Request_UserPhone_Save) As Result_UserPhone_Save

        Dim objResult_UserPhone_Save As New Result_UserPhone_Save
        Try

            objResult_UserPhone_Save = fn_SaveUserPhone(pobjRequest_UserPhone_Save)

        Catch ex As Exception
            objResult_UserPhone_Save.StatusCode = 999
            objResult_UserPhone_Save.StatusMessage = ex.ToString

            Dim strClassName As String = Me.GetType().FullName
            Dim strMethodName As System.String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Dim strApp As System.String = "Logic Users"

            Helper_EventLogger.CreateErrorLogEntry(strClassName,
                                                  strMethodName,
                                                  strApp,
                                                  ex.StackTrace.ToString,
                                                  ex.Message.ToString,
                                                  EventLogEntryType.Error
                                                  )
        End Try
        Return objResult_UserPhone_Save

    End Function

#End Region

#Region "User Save"

    Public Function fn_User_Save(pobjRequest_User_Save As Request_User_Save) As Result_User_Save

        Dim objResult_User_Save As New Result_User_Save

        Try
            ' fn_SaveUser's result is returned as is; only an exception is turned into 999 and
            ' logged here.
            objResult_User_Save = fn_SaveUser(pobjRequest_User_Save)
        Catch ex As Exception
            objResult_User_Save.StatusCode = 999
            objResult_User_Save.StatusMessage = ex.ToString

            Dim strClassName As String = Me.GetType().FullName
            Dim strMethodName As System.String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Dim strApp As System.String = "Logic Users"

            Helper_EventLogger.CreateErrorLogEntry(strClassName,
                                                  strMethodName,
                                                  strApp,
                                                  ex.StackTrace.ToString,
                                                  ex.Message.ToString,
                                                  EventLogEntryType.Error
                                                  )
        End Try

        Return objResult_User_Save
    End Function

#End Region

#Region "User Feedback Load"
    Public Function fn_Users_UserFeedback(ByVal pobjRequest As Request_UserFeedback_Load) As Result_UserFeedback_Load
        ' No Try block here because fn_UserFeedback catches and logs its own exceptions and
        ' returns status 999 itself.
        Return fn_UserFeedback(pobjRequest)
    End Function
#End Region

#Region "User Feedback Save"
    Public Function fn_Users_UserFeedback_Save(pobjRequest As Request_UserFeedback_Save, pobjAuthenticationToken As Logic_VerifyAuthenticationToken) As Result_UserFeedback_Save
        Dim objResult_UserFeedback_Save As New Result_UserFeedback_Save

        Try
            ' The save sets no status of its own, so status 1 below means only that it finished
            ' without throwing.
            fn_UserFeedback_Save(pobjRequest, pobjAuthenticationToken)

            objResult_UserFeedback_Save.StatusCode = 1
            objResult_UserFeedback_Save.StatusMessage = "Success"

        Catch ex As Exception
            objResult_UserFeedback_Save.StatusCode = 999
            objResult_UserFeedback_Save.StatusMessage = ex.ToString

            Dim strClassName As String = Me.GetType().FullName
            Dim strMethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Dim strApp As String = "User Feedback"

            Helper_EventLogger.CreateErrorLogEntry(strClassName,
                                                  strMethodName,
                                                  strApp,
                                                  ex.StackTrace.ToString,
                                                  ex.Message.ToString,
                                                  EventLogEntryType.Error
                                                  )

        End Try
        Return objResult_UserFeedback_Save
    End Function
#End Region

#Region "Random Passwords"
    ''' <summary>
    ''' Invalid bounds (either bound zero or less, or min above max) make fn_RandomPassword return
    ''' Nothing without throwing. The caller then gets status 1 with a Nothing password, so it must
    ''' check Password as well as StatusCode.
    ''' </summary>
    Public Function fn_Users_RandomPassword(ByVal pobjRequest As Request_RandomPassword) As Result_RandomPassword
        Dim objResult_RandomPassword As New Result_RandomPassword

        Try
            ' MinLength and MaxLength are both inclusive; the password length is chosen at random
            ' between them.
            objResult_RandomPassword.Password = fn_RandomPassword(pobjRequest.MinLength, pobjRequest.MaxLength)

            objResult_RandomPassword.StatusCode = 1
            objResult_RandomPassword.StatusMessage = "Success"

        Catch ex As Exception
            objResult_RandomPassword.StatusCode = 999
            objResult_RandomPassword.StatusMessage = ex.ToString

            Dim strClassName As String = Me.GetType().FullName
            Dim strMethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Dim strApp As String = "Random Passwords"

            Helper_EventLogger.CreateErrorLogEntry(strClassName,
                                                   strMethodName,
                                                   strApp,
                                                   ex.StackTrace.ToString,
                                                   ex.Message.ToString,
                                                   EventLogEntryType.Error
                                                  )

        End Try

        Return objResult_RandomPassword
    End Function
#End Region

#End Region

#Region "Helpers - Users Calls"

#Region "User Feedback Save"
    ''' <summary>
    ''' Writes the user's answer to the rating prompt onto the row for this user and platform.
    ''' Statuses 1 and 2 store the status and blank the feedback text; 3 stores the feedback text as
    ''' well. Any other value changes nothing, and SubmitChanges then has nothing to write. The row
    ''' is expected to have been created by fn_UserFeedback; if none exists, the property assignment
    ''' throws and the wrapper reports 999.
    ''' </summary>
    Private Function fn_UserFeedback_Save(pobjRequest As Request_UserFeedback_Save, pobjAuthenticationToken As Logic_VerifyAuthenticationToken)

        Dim objUserFeedback_DCDataContext As New UserFeedback_DCDataContext(mstrConnectionString)
        Dim objtblRCUserRating As tblRCUserRating
        objtblRCUserRating = (From UserFeedback In objUserFeedback_DCDataContext.tblRCUserRatings
                              Where UserFeedback.lUserID = pobjRequest.UserID _
                                        And UserFeedback.lPlatformID = pobjRequest.PlatformID
                              ).FirstOrDefault()

        If pobjRequest.UserRatingStatus = 1 Then
            objtblRCUserRating.lUserRatingStatus = pobjRequest.UserRatingStatus
            objtblRCUserRating.szFeedback = ""
        ElseIf pobjRequest.UserRatingStatus = 2 Then
            objtblRCUserRating.lUserRatingStatus = pobjRequest.UserRatingStatus
            objtblRCUserRating.szFeedback = ""
        ElseIf pobjRequest.UserRatingStatus = 3 Then
            objtblRCUserRating.lUserRatingStatus = pobjRequest.UserRatingStatus
            objtblRCUserRating.szFeedback = pobjRequest.Feedback
        End If

        objUserFeedback_DCDataContext.SubmitChanges()

    End Function
#End Region

#Region "User Feedback Load"
    ''' <summary>
    ''' Counts logins per user and platform and decides whether the rating prompt should show. The
    ''' first call for a pair inserts the row; later calls increment it. Status 0 "Fail" here only
    ''' means "don't prompt"; errors are 999.
    ''' </summary>
    Private Function fn_UserFeedback(pobjRequest As Request_UserFeedback_Load) As Result_UserFeedback_Load

        Dim objResult_UserFeedback_Load As New Result_UserFeedback_Load

        Try
            ' Keep track of every login.
            Dim objUserFeedback_DCDataContext As New UserFeedback_DCDataContext(mstrConnectionString)
            Dim objtblRCUserRating As tblRCUserRating
            objtblRCUserRating = (From UserFeedback In objUserFeedback_DCDataContext.tblRCUserRatings
                                  Where UserFeedback.lUserID = pobjRequest.UserID _
                                            And UserFeedback.lPlatformID = pobjRequest.PlatformID
                                  ).FirstOrDefault()

            ' Existing profile.
            If objtblRCUserRating IsNot Nothing Then
                With objtblRCUserRating
                    ' The increment is tracked by the context and written by the SubmitChanges
                    ' below, together with any insert.
                    .lNumberOfLogins += 1
                End With

            Else
                ' New profile.
                Dim obj As New tblRCUserRating
                With obj
                    ' The row key is a new GUID string made here, not a database-generated value.
                    .sUserRatingID = Guid.NewGuid.ToString
                    .lNumberOfLogins = 1
                    ' A new row starts with no rating status, so it can trigger the prompt once
                    ' its login count reaches five.
                    .lUserRatingStatus = Enums_SoltaZo.UserRatingStatus.None
                    .lUserID = pobjRequest.UserID
                    .lPlatformID = pobjRequest.PlatformID
                    .szFeedback = ""
                    .dtLastSyncDate = Now.ToUniversalTime
                    .dtLastUpdateDate = Now.ToUniversalTime
                    .dtInsertDate = Now.ToUniversalTime
                    ' Insert and update IDs come from the identity object, so a first-time row
                    ' needs the two-argument constructor.
                    .szInsertID = mobjLogic_VerifyAuthenticationToken.strLoginID
                    .szLastUpdateID = mobjLogic_VerifyAuthenticationToken.strLoginID
                    .iConcurrencyID = 1
                End With
                objUserFeedback_DCDataContext.tblRCUserRatings.InsertOnSubmit(obj)
                objtblRCUserRating = obj
            End If

            ' One submit covers both paths, the new row or the incremented count.
            objUserFeedback_DCDataContext.SubmitChanges()

            ' Example: a new pair's first call stores 1 and does not prompt; the fifth call with
            ' the status still None prompts, and so does every later call until
            ' fn_UserFeedback_Save sets a status. After that the status is no longer None and no
            ' prompt appears.
            If objtblRCUserRating.lNumberOfLogins >= 5 And objtblRCUserRating.lUserRatingStatus = Enums_SoltaZo.UserRatingStatus.None Then
                With objResult_UserFeedback_Load
                    .StatusCode = 1
                    .StatusMessage = "Success"
                    .UserRatingNotification = True
                End With
            Else
                With objResult_UserFeedback_Load
                    .StatusCode = 0
                    .StatusMessage = "Fail"
                End With
            End If

        Catch ex As Exception
            objResult_UserFeedback_Load.StatusCode = 999
            objResult_UserFeedback_Load.StatusMessage = ex.ToString


            Dim strClassName As String = Me.GetType().FullName
            Dim strMethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Dim strApp As String = "User Feedback"

            Helper_EventLogger.CreateErrorLogEntry(strClassName,
                                                   strMethodName,
                                                   strApp,
                                                   ex.StackTrace.ToString,
                                                   ex.Message.ToString,
                                                   EventLogEntryType.Error
                                                  )


        End Try

        Return objResult_UserFeedback_Load
    End Function
#End Region

#Region "Random Passwords"
    ''' <summary>
    ''' Makes a random password drawn from four character groups: lowercase, uppercase, digits and
    ''' specials. Positions 0–3, 4–7 and so on each hold one character from every group in random
    ''' order. Within a group no character repeats until all of that group has been used. The length
    ''' falls between minLength and maxLength inclusive. Returns Nothing when the bounds are
    ''' invalid.
    ''' </summary>
    Private Function fn_RandomPassword(minLength As Integer, maxLength As Integer) As String

        ' Make a reference and a working character array.
        Dim objStr_Small As String = "abcdefgijkmnopqrstwxyz"
        ' The letter sets leave some letters out, so only the listed letters can appear.
        Dim objStr_Big As String = "ABCDEFGHJKLMNPQRSTWXYZ"
        Dim objStr_Numbers As String = "0123456789"

        'Getting special characters from the database!
        Dim ValidPasswords_DCDataContext = New ValidPasswordOption_DCDataContext(mstrConnectionString)
        Dim objStr_Special As String = (From Allowed In ValidPasswords_DCDataContext.tblValidPasswordOption_All1s
                                        Where Allowed.lPasswordOptionID = 1000 'special characters allowed for passwords
                                        Select Allowed.szPasswordOption).FirstOrDefault()
        'If blank, we set default values of special characters
        If objStr_Special Is Nothing Then
            ' When no option row exists, this built-in special set is used instead.
            objStr_Special = "-!$~#*?"
        Else
            ' Remove unwanted characters
            Dim intZeroPosition As Integer = objStr_Special.IndexOf("[")
            ' Example: stored "[!,#,$]" gives IndexOf 0, Substring(1) gives "!,#,$]", and removing
            ' commas and "]" leaves "!#$". Without a "[", IndexOf returns -1, Substring(0) keeps
            ' the whole string, and only the removals apply.
            objStr_Special = objStr_Special.Substring(intZeroPosition + 1).Replace(",", "").Replace("]", "")
        End If

        ' Bounds are checked only after the database read above; a zero, negative or reversed
        ' range returns Nothing.
        If minLength <= 0 Or maxLength <= 0 Or minLength > maxLength Then Return Nothing
        ' The order of this jagged array fixes group indices 0 to 3, which both counter arrays
        ' below refer to.
        Dim objChar_GroupsOfChar As Char()() = {
                                        objStr_Small.ToCharArray(),
                                        objStr_Big.ToCharArray(),
                                        objStr_Numbers.ToCharArray(),
                                        objStr_Special.ToCharArray()
                                        }

        ' CounterHolder determines current place in valid characters for each group of characters.
        Dim objInt_GroupCounters As Integer() = New Integer(objChar_GroupsOfChar.Length - 1) {}
        For i As Integer = 0 To objInt_GroupCounters.Length - 1
            ' objInt_GroupCounters(g) holds how many characters of group g are still unused in the
            ' current pass; the unused ones are always kept at the front of that group's array.
            objInt_GroupCounters(i) = objChar_GroupsOfChar(i).Length
        Next

        'Setting up a dimensional array for counters
        Dim objInt_Counters As Integer() = New Integer(objChar_GroupsOfChar.Length - 1) {}
        For i As Integer = 0 To objInt_Counters.Length - 1
            ' objInt_Counters starts as 0,1,2,3 and is reshuffled as a permutation of group
            ' indices. Slots 0 to nextSeed hold the groups not yet used in the current block of
            ' four.
            objInt_Counters(i) = i
        Next

        Dim rndBytes As [Byte]() = New [Byte](3) {}
        Dim rng As System.Security.Cryptography.RNGCryptoServiceProvider = New System.Security.Cryptography.RNGCryptoServiceProvider()
        rng.GetBytes(rndBytes)
        Dim seed As Integer = BitConverter.ToInt32(rndBytes, 0)
        ' Four bytes from the cryptographic generator become the seed for System.Random, which
        ' then produces every later choice; Random accepts any Int32 seed, negative ones included.
        Dim objRandom As Random = New Random(seed)

        'Setup return value, and get vars for loop.
        Dim objChar_RandomChars As Char() = Nothing

        ' If you do not specify a length, it will be random between minLength and maxLength.
        If minLength < maxLength Then
            ' Random.Next's upper bound is exclusive, and New Char(n) makes n+1 elements. Example:
            ' min 8, max 12 gives Next(7, 12) in 7..11, so the array length is 8 to 12.
            objChar_RandomChars = New Char(objRandom.Next(minLength - 1, maxLength)) {}
        Else
            ' Equal bounds give exactly minLength characters with no random draw.
            objChar_RandomChars = New Char(minLength - 1) {}
        End If

        Dim nextSeed As Integer = objInt_Counters.Length - 1
        Dim nextSeedComp As Integer
        Dim nextCounter As Integer
        Dim groupCounter As Integer
        Dim charCounter As Integer
        Dim temp As Char
        Dim temp2 As Integer

        For i As Integer = 0 To objChar_RandomChars.Length - 1
            ' Get a index for array of counters.
            If nextSeed <> 0 Then
                ' Next(0, nextSeed) picks slot 0..nextSeed-1, never slot nextSeed itself. When
                ' nextSeed is 0, only slot 0 is left, and it holds the one group not yet used in
                ' this block.
                nextSeedComp = objRandom.Next(0, nextSeed)
            Else
                nextSeedComp = 0
            End If

            ' Get the next group in a group to find character.
            nextCounter = objInt_Counters(nextSeedComp)

            ' Get the current index to find char in group of chars.
            groupCounter = objInt_GroupCounters(nextCounter) - 1

            ' groupCounter is the index of the last unused character; 0 means exactly one is left,
            ' so it is taken without a random draw.
            If groupCounter = 0 Then
                charCounter = 0
            Else
                ' The upper bound groupCounter+1 is exclusive, so any unused character, including
                ' the last one, can be drawn.
                charCounter = objRandom.Next(0, groupCounter + 1)
            End If

            ' Add char to array.
            objChar_RandomChars(i) = objChar_GroupsOfChar(nextCounter)(charCounter)

            ' Reset array of counters and group counters to eliminate duplicates.
            If groupCounter = 0 Then
                ' The group's last unused character was just taken, so its count resets to the
                ' full length and the next draw from it may pick any character again.
                objInt_GroupCounters(nextCounter) = objChar_GroupsOfChar(nextCounter).Length
            Else
                If groupCounter <> charCounter Then
                    ' The used character swaps into position groupCounter, just past the shrinking
                    ' unused range. Example: "abc" with count 3 and index 0 drawn gives "cba" and
                    ' count 2, so the next draw comes only from "cb".
                    temp = objChar_GroupsOfChar(nextCounter)(groupCounter)
                    objChar_GroupsOfChar(nextCounter)(groupCounter) = objChar_GroupsOfChar(nextCounter)(charCounter)
                    objChar_GroupsOfChar(nextCounter)(charCounter) = temp
                End If
                objInt_GroupCounters(nextCounter) -= 1
            End If

            ' Need to reset array of custom counters.
            If nextSeed = 0 Then
                ' A block of four is finished, so nextSeed returns to 3 and the next block again
                ' draws from all four groups.
                nextSeed = objInt_Counters.Length - 1
            Else
                If nextSeed <> nextSeedComp Then
                    ' The chosen group swaps into slot nextSeed, and lowering nextSeed then
                    ' removes it from the pick range. Trace: [0,1,2,3] with slot 1 picked gives
                    ' group 1 and [0,3,2,1]; slot 0 gives group 0 and [2,3,0,1]; slot 0 gives
                    ' group 2 and [3,2,0,1]; then slot 0 gives group 3, so each group is used
                    ' once.
                    temp2 = objInt_Counters(nextSeed)
                    objInt_Counters(nextSeed) = objInt_Counters(nextSeedComp)
                    objInt_Counters(nextSeedComp) = temp2
                End If

                ' Lower the next place to a random number.
                nextSeed -= 1
            End If
        Next

        ' The filled character array becomes the returned string.
        Return New [String](objChar_RandomChars)

    End Function
#End Region

    ''' <summary>
    ''' Checks a login ID against each required rule in iSequence order and stops at the first
    ''' pattern that does not match. Regex.Match succeeds when the pattern matches anywhere in the
    ''' ID, so a rule must use anchors to constrain the whole ID. With no required rules the result
    ''' is always success. The failure message does not say which rule failed.
    ''' </summary>
    Private Function fn_CheckLoginIDRules(pstrloginID As String) As Result_Status

        Dim objResult_Status As New Result_Status

        ' Validate the login ID against the required login ID rules.
        Dim objValidLoginIDOptions_DCDataContext As New ValidLoginIDOptions_DCDataContext(mstrConnectionString)
        Dim objCollectionOfRules = From Rules In objValidLoginIDOptions_DCDataContext.tblValidLoginIDOption_Lists
                                   Where Rules.bytRequired = True
                                   Order By Rules.iSequence

        ' The regex lives on the rules.  Each regex is applied to the login ID.
        For Each objRules As tblValidLoginIDOption_List In objCollectionOfRules.ToList

            ' Need to trim the regex.
            Dim strRegex As String
            ' Without the Trim, spaces stored around a pattern would count as literal characters
            ' the login ID must contain, since a regex matches whitespace literally by default.
            strRegex = objRules.szRegex.ToString.Trim

            ' Match a regex.
            Dim objMatch As Match

            ' Validate the string.
            objMatch = Regex.Match(pstrloginID, strRegex)

            ' Check for rule failure.
            If objMatch.Success = False Then
                With objResult_Status
                    .StatusCode = 7
                    .StatusMessage = "LoginID does not meet the requirements."
                End With
                Return objResult_Status
            End If

        Next

        With objResult_Status
            .StatusCode = 1
            .StatusMessage = "Success."
        End With

        Return objResult_Status

    End Function

#Region "Load Users"
    ''' <summary>
    ''' Load the users of the company, filtered by the request.
    ''' </summary>
    Private Function fn_LoadUsers(pobjRequest_Users_Load As Request_Users_Load) As System.Collections.ObjectModel.ObservableCollection(Of Model_User)

        ' Builds the user grid from the users view. Every filter is ANDed onto one deferred query,
        ' and the single SQL statement runs when the collection is built at the end. The first
        ' filter keeps only rows whose lOCID equals the caller's company.
        Dim objViewUsers_RC_DCDataContext As New ViewUsers_RC_DCDataContext(mstrConnectionString)
        Dim objIQueryable_Users = From Users In objViewUsers_RC_DCDataContext.viewUsers_RC_Lists
                                  Select Users

        ' Only the users of this company.
        objIQueryable_Users = From Users In objIQueryable_Users
                              Where Users.lOCID = mobjLogic_VerifyAuthenticationToken.intCompanyID

        ' Callers who are not admins of that kind never see users whose login ID ends in a fixed
        ' suffix (compared in lower case) or whose type is 25. fn_LoadUserInfo uses the same test
        ' to decide whether type 25 is offered.
        If mobjLogic_VerifyAuthenticationToken.boolCalmeTecAdmin = False Then
            objIQueryable_Users = From Users In objIQueryable_Users
                                  Where Users.szLoginID.ToLower.EndsWith("calmetec") = False And
                                        Users.lUserTypeID <> 25
        End If

        ' Filter for this specific company or location.
        If pobjRequest_Users_Load.CompanyID <> 0 Then
            ' This filter is on lCompanyID, while the earlier one is on lOCID; both apply when
            ' CompanyID is non-zero.
            objIQueryable_Users = From Users In objIQueryable_Users
                                  Where Users.lCompanyID = pobjRequest_Users_Load.CompanyID
        End If

        ' Filter for this specific company or location.
        If pobjRequest_Users_Load.LocationID <> 0 Then
            objIQueryable_Users = From Users In objIQueryable_Users
                                  Where Users.lCompanyLocationID = pobjRequest_Users_Load.LocationID
        End If

        ' Filter by last name
        If pobjRequest_Users_Load.LastName.ToString.Length <> 0 Then
            ' VB Like inside a LINQ to SQL query becomes SQL LIKE, so a pattern such as "Sm*"
            ' matches last names starting with Sm. Text without wildcards must match the whole
            ' name.
            objIQueryable_Users = From Users In objIQueryable_Users
                                  Where Users.szLastName Like pobjRequest_Users_Load.LastName
        End If

        ' Filter by user disabled.
        If pobjRequest_Users_Load.Disabled = True Then
            ' Disable only.
            objIQueryable_Users = From Users In objIQueryable_Users
                                  Where Users.bytUserDisabled = 1
        Else
            ' Display all.
            objIQueryable_Users = From Users In objIQueryable_Users
                                  Where Users.bytUserDisabled <> 1
        End If

        ' Callers from companies of any type other than Administration also lose users who belong
        ' to the client companies listed for their company in the relationship view.
        If mobjLogic_VerifyAuthenticationToken.intCompanyType <> Enums_SoltaZo.CompanyType.Administration Then

            ' Leave out the users of the related client companies.
            Dim objr As New ViewIRepoClientBrivaNoClientRelationship_DCDataContext(mstrConnectionString)
            Dim IQueryable_BrivaNoID = From IRepoClient In objr.viewIRepoClientBrivaNoClientRelationship_Alls
                                      Where IRepoClient.lCompanyID = mobjLogic_VerifyAuthenticationToken.intCompanyID
                                      Select IRepoClient.lBrivaNoClientCompanyID

            ' With no relationship rows the extra filter is skipped; otherwise users whose
            ' lCompanyID appears in that list are removed. The Count costs one extra query.
            If IQueryable_BrivaNoID.Count <> 0 Then

                objIQueryable_Users = From Users In objIQueryable_Users
                                      Where Not IQueryable_BrivaNoID.ToList.Contains(Users.lCompanyID)

            End If

        End If

        ' Sort by full name.
        objIQueryable_Users = From Users In objIQueryable_Users
                              Order By Users.szFullName

        ' Nullable byte flags become False when NULL. LoginDisabled is True only when the stored
        ' password equals the marker fn_LockUser writes. fn_ResetDisabled is a local method in the
        ' final projection, so LINQ to SQL calls it for each row after reading it rather than in
        ' SQL.
        Dim objIQueryable_LoadUsers = From Users In objIQueryable_Users
                                      Select New Model_User With
                                      {
                                        .UsersID = Users.lUsersID,
                                        .UserTypeID = Users.lUserTypeID,
                                        .CompanyID = Users.lCompanyID,
                                        .CompanyName = Users.szCompanyName,
                                        .LocationID = Users.lCompanyLocationID,
                                        .LocationName = Users.szLocationName,
                                        .EmailAddress = Users.szEmailAddress,
                                        .FullName = Users.szFullName,
                                        .LastName = Users.szLastName,
                                        .LoginID = Users.szLoginID,
                                        .szDisplay = Users.szDisplay,
                                        .PasswordMustChangeAtLogin = If(Users.bytPasswordMustChangeAtLogin Is Nothing, False, Users.bytPasswordMustChangeAtLogin),
                                        .UserDisabled = If(Users.bytUserDisabled Is Nothing, False, Users.bytUserDisabled),
                                        .LoginDisabled = If(Users.sPassword IsNot Nothing, If(Users.sPassword = "DISABLEDFORLOGIN", True, False), False),
                                        .ResetDisabled = fn_ResetDisabled(If(Users.bytPasswordMustChangeAtLogin Is Nothing, False, Users.bytPasswordMustChangeAtLogin),
                                                                          Users.szEmailAddress,
                                                                          If(Users.bytUserDisabled Is Nothing, False, Users.bytUserDisabled))
                                      }
        ' Enumerating the projection here runs the whole query.
        Return New System.Collections.ObjectModel.ObservableCollection(Of Model_User)(objIQueryable_LoadUsers)
    End Function

    ''' <summary>
    ''' Decides whether a password reset should be blocked for a row. It is blocked when the user
    ''' must already change the password, is disabled, or has a Nothing or empty email address.
    ''' Example: flags False and False with email "" gives True. Only an address with at least one
    ''' character, including whitespace, plus both flags False gives False.
    ''' </summary>
    Private Function fn_ResetDisabled(pboolPasswordMustChangeAtLogin As Boolean,
                                      pstrEmailAddress As String,
                                      pboolUserDisable As Boolean) As Boolean
        Dim blnResetDisabled As Boolean = False
        If pboolPasswordMustChangeAtLogin = True Or pboolUserDisable = True Then
            blnResetDisabled = True
        End If
        If pstrEmailAddress Is Nothing Then
            blnResetDisabled = True
        ElseIf pstrEmailAddress.ToString.Length = 0 Then
            blnResetDisabled = True
        End If
        Return blnResetDisabled
    End Function
#End Region

#Region "Reset User Login"
    ''' <summary>
    ''' Resets a user's password. A random numeric password is made, stored as a hash with the
    ''' must-change flag, and emailed in plain text. The row is saved before the email goes out, so
    ''' a mail failure still leaves the new password in place and returns the email helper's status.
    ''' </summary>
    Private Function fn_ResetUser(pintUserID As Integer) As Result_User_Reset

        Dim objResult_User_Reset As New Result_User_Reset
        Dim objUsers_DCDataContext As New Users_DCDataContext(mstrConnectionString)

        ' Load the user that needs to be reset.
        Dim obj = (From User In objUsers_DCDataContext.tblUsers_Alls
                   Where User.lUsersID = pintUserID).FirstOrDefault

        ' Make sure user was found.
        If obj Is Nothing Then
            With objResult_User_Reset
                .StatusCode = 7
                .StatusMessage = "User Not Found"
            End With
            Return objResult_User_Reset
        End If

        ' Generate a random password.
        Dim rndBytes As Byte() = New Byte(3) {}
        Dim rng As New System.Security.Cryptography.RNGCryptoServiceProvider()
        rng.GetBytes(rndBytes)
        ' And Integer.MaxValue clears the sign bit, giving 0 to 2147483647, so the password is one
        ' to ten digits with no minus sign.
        Dim intRandom As Integer = BitConverter.ToInt32(rndBytes, 0) And Integer.MaxValue
        Dim strPassword As String = intRandom.ToString()

        ' Clear all timers.
        With obj
            ' Mark the user for password change on login.
            .dtLastLoginDate = Now.ToUniversalTime
            .dtPasswordDate = Now.ToUniversalTime
            ' Must-change set to 1 means the user grid reports ResetDisabled True for this user
            ' until the flag is cleared.
            .bytPasswordMustChangeAtLogin = 1

            ' Update the last update date.
            .dtLastUpdateDate = Now.ToUniversalTime
            ' Audit fields take the caller's login ID, so this needs the two-argument constructor.
            .szLastUpdateID = mobjLogic_VerifyAuthenticationToken.strLoginID

            ' Hash the password.
            .sPassword = System.Web.Security.FormsAuthentication.HashPasswordForStoringInConfigFile(strPassword, "SHA1")

            ' Storing a new hash also replaces the lock marker, so after a reset the grid no
            ' longer reports LoginDisabled.
            .lStatus = 0
        End With
        ' Saved before the email is built, so the database change stands whatever the mail result.
        objUsers_DCDataContext.SubmitChanges()


        ' Send email.
        Dim objRequest_SendEmail As New Request_SendEmail
        objRequest_SendEmail.Collection_ToEmail = New System.Collections.ObjectModel.ObservableCollection(Of String)
        objRequest_SendEmail.Collection_ToEmail.Add(obj.szEmailAddress.Trim())
        objRequest_SendEmail.Subject = "Password Reset Request"
        objRequest_SendEmail.HtmlFormat = True

        ' The body carries the plain password; the table holds only its SHA1 hash from
        ' HashPasswordForStoringInConfigFile.
        objRequest_SendEmail.Body = "You are receiving this email in response to a request made on our application to reset the password for your account.  You'll find your new password listed below." & "<br/><br/>" & "We recommend that you change this new password as soon as possible." & "<br/><br/>" & "Password: " & strPassword

        objRequest_SendEmail.LoginID = mobjLogic_VerifyAuthenticationToken.strLoginID
        objRequest_SendEmail.CompanyID = mobjLogic_VerifyAuthenticationToken.intCompanyID
        objRequest_SendEmail.LocationID = mobjLogic_VerifyAuthenticationToken.intLocationID
        objRequest_SendEmail.EmailType = Enums_SoltaZo.EmailType.ResetPassword
        ' EmailType and the user ID as text go to the email helper with the caller's login,
        ' company and location.
        objRequest_SendEmail.PrimaryKey = pintUserID.ToString

        Dim objResult_SendEmail As New Result_SendEmail
        Dim objHelper_SharedFunctions As New Helper_SharedFunctions(mstrConnectionString)
        objResult_SendEmail = objHelper_SharedFunctions.fn_HSF_SendEmail(objRequest_SendEmail)

        ' Any email status other than 1 is passed through unchanged, code and message, even though
        ' the new password is already saved.
        If objResult_SendEmail.StatusCode <> 1 Then
            With objResult_User_Reset
                .StatusCode = objResult_SendEmail.StatusCode
                .StatusMessage = objResult_SendEmail.StatusMessage
            End With
            Return objResult_User_Reset
        End If

        ' Complete.
        With objResult_User_Reset
            .StatusCode = 1
            .StatusMessage = "Success"
        End With

        Return objResult_User_Reset

    End Function
#End Region

#Region "Disable And Enable User"
    ''' <summary>
    ''' Enables or disables a user. Enabling is immediate. Disabling is refused while the user has
    ''' assignment rows or is the target of a tier transfer; otherwise it saves the change and then
    ''' emails the user.
    ''' </summary>
    Private Function fn_DisableUser(pintUserID As Integer, pboolDisable As Boolean) As Result_User_Disable

        Dim objResult_User_Disable As New Result_User_Disable
        Dim objUsers_DCDataContext As New Users_DCDataContext(mstrConnectionString)
        Dim IQueryable_Assignments As IQueryable(Of viewAssignmentOverviewList_User)

        ' Load the user that needs to be disabled.
        Dim objUser = (From User In objUsers_DCDataContext.tblUsers_Alls
                       Where User.lUsersID = pintUserID).FirstOrDefault

        ' Make sure user was found.
        If objUser Is Nothing Then
            With objResult_User_Disable
                .StatusCode = 7
                .StatusMessage = "User Not Found"
            End With
            Return objResult_User_Disable
        End If

        ' Enable user.
        If pboolDisable = False Then
            With objUser
                ' Re-enabling skips every check and sends no email; it clears the flag and sets
                ' lStatus to 0.
                .bytUserDisabled = 0
                .lStatus = 0
                .dtLastUpdateDate = Now.ToUniversalTime
                .szLastUpdateID = mobjLogic_VerifyAuthenticationToken.strLoginID
            End With
            objUsers_DCDataContext.SubmitChanges()

            With objResult_User_Disable
                .StatusCode = 1
                .StatusMessage = "Success"
            End With
            Return objResult_User_Disable

        End If

        ' Hay.  We are going to disable the user now.

        ' Validation rules when disabling a user (go a head if you enabling the user).
        Dim objViewAssignmentOverviewList_DCDataContext As New ViewAssignmentOverviewList_DCDataContext(mstrConnectionString)
        ' Any row for this user in the assignment view blocks the disable with status 7, and
        ' nothing is saved.
        IQueryable_Assignments = From Assignments In objViewAssignmentOverviewList_DCDataContext.viewAssignmentOverviewList_Users
                                 Where Assignments.lUsersID = pintUserID

        ' No disable for users with active assignments.
        If IQueryable_Assignments.Count <> 0 Then
            With objResult_User_Disable
                .StatusCode = 7
                .StatusMessage = "Disabling a user is not allowed when the user has active assignments."
            End With
            Return objResult_User_Disable
        End If

        ' Cannot disable tier tranfer partners.
        Dim objVendorTierTransferUser_DCDataContext As New VendorTierTransferUser_DCDataContext(mstrConnectionString)
        ' Only rows naming this user in lToUsersID block the disable; rows where the user appears
        ' elsewhere do not.
        Dim IQueryable_TierTransfer As IQueryable(Of tblVendorTierTransferUser_User) = From TierTransfer In objVendorTierTransferUser_DCDataContext.tblVendorTierTransferUser_Users
                                                                                       Where TierTransfer.lToUsersID = pintUserID
        If IQueryable_TierTransfer.Count <> 0 Then
            With objResult_User_Disable
                .StatusCode = 7
                .StatusMessage = "This user has been setup as a Tier Transfer Partner and cannot be disabled until all Tier Transfer partnerships have been removed.  Use the Tier Setup Report to find all partnerships associated with this user."
            End With
            Return objResult_User_Disable
        End If

        ' Disable the user.
        With objUser
            ' lStatus 3 is stored with the flag; fn_LoadUserInfo shows any non-Active lStatus
            ' through its enum description.
            .bytUserDisabled = 1
            .lStatus = 3
            .dtLastUpdateDate = Now.ToUniversalTime
            .szLastUpdateID = mobjLogic_VerifyAuthenticationToken.strLoginID
        End With
        ' Saved before the email, so a mail failure does not undo the disable.
        objUsers_DCDataContext.SubmitChanges()

        ' Send email.
        Dim objRequest_SendEmail As New Request_SendEmail
        objRequest_SendEmail.Collection_ToEmail = New System.Collections.ObjectModel.ObservableCollection(Of String)
        ' The null-conditional ?. adds Nothing to the list when the user has no address, rather
        ' than throwing here.
        objRequest_SendEmail.Collection_ToEmail.Add(objUser.szEmailAddress?.Trim())
        objRequest_SendEmail.Subject = "Account Disabled"
        objRequest_SendEmail.HtmlFormat = True

        objRequest_SendEmail.Body = "You have received this notification because your user account has been disabled.<br/>Please contact your manager or system administrator for additional information."

        objRequest_SendEmail.LoginID = mobjLogic_VerifyAuthenticationToken.strLoginID
        objRequest_SendEmail.CompanyID = mobjLogic_VerifyAuthenticationToken.intCompanyID
        objRequest_SendEmail.LocationID = mobjLogic_VerifyAuthenticationToken.intLocationID
        objRequest_SendEmail.EmailType = Enums_SoltaZo.EmailType.AccountDisabled
        objRequest_SendEmail.PrimaryKey = pintUserID.ToString

        Dim objResult_SendEmail As New Result_SendEmail
        Dim objHelper_SharedFunctions As New Helper_SharedFunctions(mstrConnectionString)
        objResult_SendEmail = objHelper_SharedFunctions.fn_HSF_SendEmail(objRequest_SendEmail)

        If objResult_SendEmail.StatusCode <> 1 Then
            With objResult_User_Disable
                .StatusCode = objResult_SendEmail.StatusCode
                ' The "User Disabled" prefix tells the caller the disable was saved even though
                ' the email status is not 1.
                .StatusMessage = "User Disabled " & vbCrLf & objResult_SendEmail.StatusMessage
            End With
            Return objResult_User_Disable
        End If

        ' Complete.
        With objResult_User_Disable
            .StatusCode = 1
            .StatusMessage = "Success"
        End With

        Return objResult_User_Disable

    End Function
#End Region

#Region "Lock User"
    ''' <summary>
    ''' Locks a user by overwriting the password with a marker. There are no checks and no email.
    ''' FormsAuthentication SHA1 hashes are hexadecimal, and the marker holds letters outside 0–9
    ''' and A–F, so it can never equal a stored hash. The old hash is lost; fn_ResetUser writes a
    ''' new one.
    ''' </summary>
    Private Function fn_LockUser(pintUserID As Integer) As Result_User_Lock

        Dim objResult_User_Lock As New Result_User_Lock

        Dim objUsers_DCDataContext As New Users_DCDataContext(mstrConnectionString)

        ' Load the user that needs to be locked.
        Dim obj = (From User In objUsers_DCDataContext.tblUsers_Alls
                   Where User.lUsersID = pintUserID).FirstOrDefault

        ' Make sure user was found.
        If obj Is Nothing Then
            With objResult_User_Lock
                .StatusCode = 7
                .StatusMessage = "User Not Found"
            End With
            Return objResult_User_Lock
        End If

        ' Lock the user.
        With obj
            .sPassword = "DISABLEDFORLOGIN"
            ' lStatus 1 is stored with the marker; fn_LoadUsers reports the lock only from the
            ' password value.
            .lStatus = 1
            .dtLastUpdateDate = Now.ToUniversalTime
            .szLastUpdateID = mobjLogic_VerifyAuthenticationToken.strLoginID
        End With
        objUsers_DCDataContext.SubmitChanges()

        ' Complete.
        With objResult_User_Lock
            .StatusCode = 1
            .StatusMessage = "Success"
        End With

        Return objResult_User_Lock

    End Function
#End Region

#Region "Load User Info"
    ''' <summary>
    ''' Loads one user for the edit form: profile fields, the location, the certificate, the
    ''' auto-email option, phones and the user type list. A missing user gives status 7 with nothing
    ''' else filled in.
    ''' </summary>
    Private Function fn_LoadUserInfo(pintUserID As Integer) As Result_UserInfo_Load

        Dim objResult_UserInfo_Load As New Result_UserInfo_Load
        Dim objUsers_DCDataContext As New Users_DCDataContext(mstrConnectionString)
        Dim objViewCompanyLocation_RC_DCDataContext As New ViewCompanyLocation_RC_DCDataContext(mstrConnectionString)
        'Getting the record for user ID first from main Users table
        Dim objtblUsers_All As tblUsers_All = (From Users In objUsers_DCDataContext.tblUsers_Alls
                                               Where Users.lUsersID = pintUserID).FirstOrDefault

        ' No user found to load for edit.
        If objtblUsers_All Is Nothing Then
            With objResult_UserInfo_Load
                .StatusCode = 7
                .StatusMessage = "User Not Found"
            End With
            Return objResult_UserInfo_Load
        End If

        ' Load the company location of the user.
        Dim objCollection_CompanyLocations As New System.Collections.ObjectModel.ObservableCollection(Of ViewCompanyLocation_RC_List)
        ' FirstOrDefault may return Nothing here, and that Nothing is still added, so the location
        ' collection always holds exactly one item.
        Dim objViewCompanyLocation_RC_List As ViewCompanyLocation_RC_List = (From CompanyLocation In objViewCompanyLocation_RC_DCDataContext.ViewCompanyLocation_RC_Lists
                                                                             Where CompanyLocation.lCompanyLocationID = objtblUsers_All.lCompanyLocationID
                                                                             ).FirstOrDefault
        objCollection_CompanyLocations.Add(objViewCompanyLocation_RC_List)

        Dim objModel_UserInfo As New Model_UserInfo
        With objModel_UserInfo
            .UserTypeID = objtblUsers_All.lUserTypeID
            ' Status text is empty when lStatus is NULL or Active; otherwise it is the description
            ' of the matching status enum value.
            .UserStatus = If(objtblUsers_All.lStatus Is Nothing OrElse objtblUsers_All.lStatus = Enums_SoltaZo.UserStatus.Active,
                             String.Empty,
                             Helper_SharedFunctions.fn_HSF_GetEnumDescription(CType(objtblUsers_All.lStatus, Enums_SoltaZo.UserStatus)))
            ' The stored byte is compared with YesNo.Yes; any other value, NULL included, gives
            ' False.
            .PasswordMustChangeAtLogin = If(objtblUsers_All.bytPasswordMustChangeAtLogin = Enums_SoltaZo.YesNo.Yes, True, False)
            .PasswordDuration = objtblUsers_All.iPasswordDuration
            .MiddleName = objtblUsers_All.szMiddleName
            .LastName = objtblUsers_All.szLastName
            .FirstName = objtblUsers_All.szFirstName
            .EmailAddress = objtblUsers_All.szEmailAddress
            ' The szEncDOB and szEncLastFour values are passed through exactly as stored; no
            ' conversion happens here.
            .DOB = objtblUsers_All.szEncDOB
            .SSN = objtblUsers_All.szEncLastFour
            .LoginID = objtblUsers_All.szLoginID
            .LocationID = objtblUsers_All.lCompanyLocationID
        End With

        ' Load certificate.
        Dim objUserCertificates_DCDataContext As New UserCertificates_DCDataContext(mstrConnectionString)
        ' Only the certificate of type UserCertificate.CARS is read. With none, CarsCertificate
        ' keeps its default.
        Dim objtblUserCertificate_All As tblUserCertificate_All =
             (From Certificate In objUserCertificates_DCDataContext.tblUserCertificate_Alls
              Where Certificate.lUsersID = pintUserID And
                    Certificate.lUserCertificateTypeID = UserCertificate.CARS
              ).FirstOrDefault
        If objtblUserCertificate_All IsNot Nothing Then
            objModel_UserInfo.CarsCertificate = objtblUserCertificate_All.szValue
        End If

        ' Auto Email Disable/Enable.
        Dim objViewUserOptions_DCDataContext As New ViewUserOptions_DCDataContext(mstrConnectionString)
        Dim IQueryable_viewUserOption_All = From UserOption In objViewUserOptions_DCDataContext.viewUserOption_Alls
                                            Where UserOption.bytOptionEnabled = 1 And
                                                  UserOption.lUsersID = pintUserID And
                                                  UserOption.lUserOptionsTypeID = UserOptionsType.DisableAutoEMail
        ' Only an option row with bytOptionEnabled = 1 sets DisableAutoEmail, so a row that exists
        ' with the flag at 0 reads as False.
        If IQueryable_viewUserOption_All.Count <> 0 Then
            objModel_UserInfo.DisableAutoEmail = True
        End If

        ' Determine  the user is calmetec internal or not 
        Dim blnAllowCALMETECType As Boolean = If(objModel_UserInfo.LoginID.ToLower.EndsWith("calmetec") = True Or objModel_UserInfo.UserTypeID = 25, 1, 0)

        With objResult_UserInfo_Load
            .Model_UserInfo = objModel_UserInfo
            .CompanyLocations = objCollection_CompanyLocations
            .Col_UserPhones = fn_LoadPhones(pintUserID)
            ' Type 25 is offered only when this user's login ID ends in the fixed suffix or the
            ' user already has type 25, so such a user's current type stays selectable. The If
            ' gives 1 or 0, which becomes a Boolean.
            .Col_UserTypes = fn_LoadUserTypes(False, blnAllowCALMETECType)

            .StatusCode = 1
            .StatusMessage = "Success"
        End With

        Return objResult_UserInfo_Load
    End Function
#End Region

#Region "Load User Types"
    ''' <summary>
    ''' Returns the user types for a dropdown, always with a "Select a User Type" placeholder first.
    ''' </summary>
    Private Function fn_LoadUserTypes(pboolFirstTimeUsers As Boolean, Optional pboolAllowCalmeTecType As Boolean = False) As System.Collections.ObjectModel.ObservableCollection(Of tblValidUserType_ListBox)

        Dim objValidUserType_DCDataContext As New ValidUserType_DCDataContext(mstrConnectionString)

        ' First time logins only have access to a few options.
        Dim IQueryable_tblValidUserType_ListBox As IQueryable(Of tblValidUserType_ListBox)

        ' First-time users get a fixed set of type IDs in iSequence order, and the allow flag is
        ' ignored on this path.
        If pboolFirstTimeUsers = True Then
            With objValidUserType_DCDataContext
                Dim IQ = From Types In .tblValidUserType_ListBoxes
                         Where {2, 1, 3, 11, 18, 8}.Contains(Types.lUserTypeID)
                         Order By Types.iSequence
                         Select Types

                IQueryable_tblValidUserType_ListBox = IQ
            End With
        Else
            ' Otherwise type 25 is hidden unless the caller allows it; fn_LoadUserInfo allows it
            ' only for matching users.
            If pboolAllowCalmeTecType = False Then
                With objValidUserType_DCDataContext
                    Dim IQ = From Types In .tblValidUserType_ListBoxes
                             Where Types.lUserTypeID <> 25
                             Order By Types.iSequence
                             Select Types

                    IQueryable_tblValidUserType_ListBox = IQ
                End With
            Else
                With objValidUserType_DCDataContext
                    Dim IQ = From Types In .tblValidUserType_ListBoxes
                             Order By Types.iSequence
                             Select Types

                    IQueryable_tblValidUserType_ListBox = IQ
                End With
            End If

        End If

        Dim objReturn As New System.Collections.ObjectModel.ObservableCollection(Of tblValidUserType_ListBox)(IQueryable_tblValidUserType_ListBox)

        Dim objtblValidUserType_ListBox As New tblValidUserType_ListBox

        objtblValidUserType_ListBox.lUserTypeID = 0
        objtblValidUserType_ListBox.szUserTypeName = "Select a User Type"

        ' The placeholder with ID 0 goes to index 0 on every path, so the list is never empty.
        objReturn.Insert(0, objtblValidUserType_ListBox)

        Return objReturn

    End Function
#End Region

#Region "Save User Phone"
    ''' <summary>
    ''' Adds, updates or deletes one phone row, then returns the user's reloaded phone list.
    ''' Refusals here use status 0, not 7. pboolSkipLoading lets an add return without the reload.
    ''' </summary>
    Private Function fn_SaveUserPhone(ByVal pobjRequest_UserPhone_Save As Request_UserPhone_Save, Optional ByVal pboolSkipLoading As Boolean = False) As Result_UserPhone_Save

        Dim objResult_UserPhone_Save As New Result_UserPhone_Save

        Dim objUsersPhoneNumber_DCDataContext As New UsersPhoneNumber_DCDataContext(mstrConnectionString)

        Select Case CType(pobjRequest_UserPhone_Save.EditMode, Enums_SoltaZo.EditMode)
            Case Enums_SoltaZo.EditMode.Add
                Dim objtblUsersPhoneNumber_All As New tblUsersPhoneNumber_All
                Dim objPDSA_DCDataContext As New PDSA_DCDataContext(mstrConnectionString)
                ' The new key comes from a stored procedure keyed by table name, not from an
                ' identity column.
                Dim intNewID As Integer = objPDSA_DCDataContext.procPDSANextID("tblUsersPhoneNumber")

                ' Comparing an Integer with Nothing compares it with 0, so a returned ID of 0
                ' stops the add with status 0 before any insert.
                If intNewID = Nothing Then
                    With objResult_UserPhone_Save
                        .StatusCode = 0
                        .StatusMessage = "Unable to create new users phone number."
                    End With
                    Return objResult_UserPhone_Save
                End If

                With objtblUsersPhoneNumber_All
                    .lUsersPhoneNumberID = intNewID
                    ' Company and location come from the caller's identity, not from the phone
                    ' owner's record.
                    .lOCID = mobjLogic_VerifyAuthenticationToken.intCompanyID
                    .lOLID = mobjLogic_VerifyAuthenticationToken.intLocationID
                    .lPhoneNumberTypeID = pobjRequest_UserPhone_Save.PhoneType
                    .lUsersID = pobjRequest_UserPhone_Save.UserID
                    .sAreaCode = pobjRequest_UserPhone_Save.AreaCode
                    .sCountryCode = pobjRequest_UserPhone_Save.CountryCode
                    .sPhoneNumber = pobjRequest_UserPhone_Save.PhoneNumber
                    .szExtension = pobjRequest_UserPhone_Save.Extension
                    .dtLastSyncDate = Now.ToUniversalTime
                    .dtLastUpdateDate = Now.ToUniversalTime
                    .dtInsertDate = Now.ToUniversalTime
                    .szInsertID = mobjLogic_VerifyAuthenticationToken.strLoginID
                    .szLastUpdateID = mobjLogic_VerifyAuthenticationToken.strLoginID
                    .iConcurrencyID = 1
                End With
                objUsersPhoneNumber_DCDataContext.tblUsersPhoneNumber_Alls.InsertOnSubmit(objtblUsersPhoneNumber_All)
                ' The insert is saved before the skip check, so the row exists even when the
                ' reload below is skipped.
                objUsersPhoneNumber_DCDataContext.SubmitChanges()

                ' Helps for the 1st hookup to user status.
                If pboolSkipLoading = True Then
                    ' With the skip flag the method returns at once without the list; otherwise
                    ' Add falls out of the Select and reaches the reload below.
                    With objResult_UserPhone_Save
                        .StatusCode = 1
                        .StatusMessage = "Success"
                    End With
                    Return objResult_UserPhone_Save
                End If
            Case Enums_SoltaZo.EditMode.Update
                Dim objtblUsersPhoneNumber_All As tblUsersPhoneNumber_All
                ' The row is found by phone ID alone, while the reload at the end uses the
                ' request's UserID.
                objtblUsersPhoneNumber_All = (From UserPhone In objUsersPhoneNumber_DCDataContext.tblUsersPhoneNumber_Alls
                                              Where UserPhone.lUsersPhoneNumberID = pobjRequest_UserPhone_Save.PhoneNumberID
                                              ).FirstOrDefault
                ' Unable to save because the phone record was not found.
                If objtblUsersPhoneNumber_All Is Nothing Then
                    With objResult_UserPhone_Save
                        .StatusCode = 0
                        .StatusMessage = "User phone number not found"
                    End With
                    Return objResult_UserPhone_Save
                End If
                With objtblUsersPhoneNumber_All
                    ' Update changes only the number fields and audit fields; owner, company,
                    ' location and insert fields stay as they were.
                    .lPhoneNumberTypeID = pobjRequest_UserPhone_Save.PhoneType
                    .sAreaCode = pobjRequest_UserPhone_Save.AreaCode
                    .sCountryCode = pobjRequest_UserPhone_Save.CountryCode
                    .sPhoneNumber = pobjRequest_UserPhone_Save.PhoneNumber
                    .szExtension = pobjRequest_UserPhone_Save.Extension
                    .dtLastSyncDate = Now.ToUniversalTime
                    .dtLastUpdateDate = Now.ToUniversalTime
                    .szLastUpdateID = mobjLogic_VerifyAuthenticationToken.strLoginID
                End With
                objUsersPhoneNumber_DCDataContext.SubmitChanges()
            Case Enums_SoltaZo.EditMode.Delete
                Dim objtblUsersPhoneNumber_All As tblUsersPhoneNumber_All
                objtblUsersPhoneNumber_All = (From UserPhone In objUsersPhoneNumber_DCDataContext.tblUsersPhoneNumber_Alls
                                              Where UserPhone.lUsersPhoneNumberID = pobjRequest_UserPhone_Save.PhoneNumberID
                                              ).FirstOrDefault
                ' Unable to delete because the phone record was not found.
                If objtblUsersPhoneNumber_All Is Nothing Then
                    With objResult_UserPhone_Save
                        .StatusCode = 0
                        .StatusMessage = "User phone number not found"
                    End With
                    Return objResult_UserPhone_Save
                End If
                ' Deleted by the same phone ID lookup; a missing row returns status 0 with no
                ' list.
                objUsersPhoneNumber_DCDataContext.tblUsersPhoneNumber_Alls.DeleteOnSubmit(objtblUsersPhoneNumber_All)
                objUsersPhoneNumber_DCDataContext.SubmitChanges()
        End Select

        ' Reached after add, update, delete, and for any other EditMode, which changes nothing but
        ' still returns status 1 with the current list.
        With objResult_UserPhone_Save
            .Col_UserPhones = fn_LoadPhones(pobjRequest_UserPhone_Save.UserID)
            .StatusCode = 1
            .StatusMessage = "Success"
        End With

        Return objResult_UserPhone_Save

    End Function

#End Region

#Region "Load Phones"
    Private Function fn_LoadPhones(pintUserID As Integer) As System.Collections.ObjectModel.ObservableCollection(Of viewUsersPhone_Phone)

        Dim objViewUsersPhone_DCDataContext As New ViewUsersPhone_DCDataContext(mstrConnectionString)
        ' Rows with phone ID 0 are excluded; a user with no phones gets an empty collection, not
        ' Nothing.
        Dim objReturn As New System.Collections.ObjectModel.ObservableCollection(Of viewUsersPhone_Phone)(From UsersPhone In objViewUsersPhone_DCDataContext.viewUsersPhone_Phones
                                                                                                           Where UsersPhone.lUsersID = pintUserID And
                                                                                                                 UsersPhone.lUsersPhoneNumberID <> 0)

        Return objReturn
    End Function

#End Region

#Region "User Certificate"
    ' Use this to save a user certificate.
    Private Function fn_UserCertificate(pintUserID As Integer, pintUserCertificateType As Enums_SoltaZo.UserCertificate, pstrCertificateNumber As String)
        ' Inserts or updates the one certificate row for this user and type. FirstOrDefault means
        ' at most one matching row is touched.
        Dim objUserCertificates_DCDataContext As New UserCertificates_DCDataContext(mstrConnectionString)

        ' Try to load an existing certificate for this user.
        Dim objtblUserCertificate_All = (From Certificate In objUserCertificates_DCDataContext.tblUserCertificate_Alls
                                         Where Certificate.lUsersID = pintUserID And Certificate.lUserCertificateTypeID = pintUserCertificateType).FirstOrDefault

        ' New certificate.
        If objtblUserCertificate_All Is Nothing Then
            objtblUserCertificate_All = New tblUserCertificate_All
            With objtblUserCertificate_All
                ' A new row takes company, location and audit IDs from the caller's identity.
                .lOCID = mobjLogic_VerifyAuthenticationToken.intCompanyID
                .lOLID = mobjLogic_VerifyAuthenticationToken.intLocationID
                .lUserCertificateTypeID = pintUserCertificateType
                .lUsersID = pintUserID
                .szValue = pstrCertificateNumber

                .szInsertID = mobjLogic_VerifyAuthenticationToken.strLoginID
                .szLastUpdateID = mobjLogic_VerifyAuthenticationToken.strLoginID

                .dtInsertDate = Now.ToUniversalTime
                .dtLastSyncDate = Now.ToUniversalTime
                .dtLastUpdateDate = Now.ToUniversalTime
                .iConcurrencyID = 1
            End With
            objUserCertificates_DCDataContext.tblUserCertificate_Alls.InsertOnSubmit(objtblUserCertificate_All)
        Else
            ' Update existing certificate.
            With objtblUserCertificate_All
                ' An existing row changes only its value, sync date and audit fields.
                .szValue = pstrCertificateNumber

                .dtLastSyncDate = Now.ToUniversalTime
                .dtLastUpdateDate = Now.ToUniversalTime

                .szLastUpdateID = mobjLogic_VerifyAuthenticationToken.strLoginID
            End With
        End If
        ' One submit covers both the insert and the update path.
        objUserCertificates_DCDataContext.SubmitChanges()

    End Function
#End Region

#Region "Send Email"
    Private Sub sb_Email(pintUserID As Integer, pstrUserName As String, pstrPassword As String, pstrEmailAddress As String, pstrPhoneNumber As String)

        Dim objRequest_SendEmail As New Request_SendEmail
        objRequest_SendEmail.Collection_ToEmail = New System.Collections.ObjectModel.ObservableCollection(Of String)
        ' The login ID goes by email and the password only by text message. Neither send's status
        ' is examined, so the Sub ends the same way whether or not they succeed.
        objRequest_SendEmail.Collection_ToEmail.Add(pstrEmailAddress)

        objRequest_SendEmail.Subject = "New User Profile Created on RC Office"
        objRequest_SendEmail.HtmlFormat = True

        objRequest_SendEmail.Body = "You are receiving this message because your company’s administrator has created a user profile for you on RC Office. " & "<br/><br/>Your User ID is: " & pstrUserName _
                                    & "<br/><br/>A text message with a temporary password has been sent to your mobile device. If you do not receive the text, please contact your administrator for assistance. " & "<br/><br/>"

        objRequest_SendEmail.LoginID = mobjLogic_VerifyAuthenticationToken.strLoginID
        objRequest_SendEmail.CompanyID = mobjLogic_VerifyAuthenticationToken.intCompanyID
        objRequest_SendEmail.LocationID = mobjLogic_VerifyAuthenticationToken.intLocationID
        objRequest_SendEmail.EmailType = Enums_SoltaZo.EmailType.CreateUser
        objRequest_SendEmail.PrimaryKey = pintUserID.ToString

        Dim objResult_SendEmail As New Result_SendEmail
        Dim objHelper_SharedFunctions As New Helper_SharedFunctions(mstrConnectionString)
        objResult_SendEmail = objHelper_SharedFunctions.fn_HSF_SendEmail(objRequest_SendEmail)

        'Check the phone number for null value
        If pstrPhoneNumber IsNot Nothing Then

            Dim objRequest_SendMessage As New Request_SendMessage

            ' The text message is sent only when the phone number is not Nothing; an empty string
            ' is still sent.
            objRequest_SendMessage.Text = pstrPassword & " is your temporary password for SoltaZo. If you did not receive an email with your user ID, please contact your administrator."

            Dim Col_ToPhone As New System.Collections.ObjectModel.Collection(Of String)
            Col_ToPhone.Add((pstrPhoneNumber))
            objRequest_SendMessage.Col_ToPhone = Col_ToPhone

            Dim objResult_Status As New Result_Status
            objResult_Status = objHelper_SharedFunctions.fn_HSF_SendText(objRequest_SendMessage)
        End If


    End Sub
#End Region

#Region "Auto Email"

    ''' <summary>
    ''' Sets the user's auto-email option. It updates the existing detail row, adds a detail row
    ''' under an existing master, or creates both master and detail. Returns True when nothing threw
    ''' and False on any exception; completed submits are not rolled back.
    ''' </summary>
    Private Function fn_OptionSave(pintUserID As Integer, pboolDisableAutoEmail As Boolean) As Boolean

        Try
            ' Data
            Dim objViewUserOptions_DCDataContext As New ViewUserOptions_DCDataContext(mstrConnectionString)
            Dim objUserOptionsDetail_DCDataContext As New UserOptionsDetail_DCDataContext(mstrConnectionString)

            ' Load the user option.
            Dim objviewUserOption_All As viewUserOption_All = (From UserOption In objViewUserOptions_DCDataContext.viewUserOption_Alls
                                                               Where UserOption.lUsersID = pintUserID And
                                                                     UserOption.lUserOptionsTypeID = UserOptionsType.DisableAutoEMail).FirstOrDefault


            ' The view lookup ignores bytOptionEnabled, so an existing row is updated whatever its
            ' current flag.
            If objviewUserOption_All IsNot Nothing Then
                Dim objtblUserOptionsDetail_All = (From Detail In objUserOptionsDetail_DCDataContext.tblUserOptionsDetail_Alls
                                                   Where Detail.lUserOptionsDetailID = objviewUserOption_All.lUserOptionsDetailID).First
                With objtblUserOptionsDetail_All
                    ' Flag 1 records that auto email is disabled, matching the bytOptionEnabled =
                    ' 1 test fn_LoadUserInfo uses to report it.
                    .bytOptionEnabled = If(pboolDisableAutoEmail = False, 0, 1)
                    .dtLastUpdateDate = Now.ToUniversalTime
                    .dtLastSyncDate = Now.ToUniversalTime
                End With
                objUserOptionsDetail_DCDataContext.SubmitChanges()
            Else

                Dim objUserOptionsMaster_DCDataContext As New UserOptionsMaster_DCDataContext(mstrConnectionString)
                ' FirstOrDefault on an Integer gives 0 when the user has no master row, and the
                ' test below compares with Nothing, which means 0.
                Dim intUserOptionsMasterID As Integer =
                    (From Master In objUserOptionsMaster_DCDataContext.tblUserOptionsMaster_Masters
                     Where Master.lUsersID = pintUserID
                     Select Master.lUserOptionsMasterID
                     ).FirstOrDefault

                ' User Option Master.
                If intUserOptionsMasterID <> Nothing Then

                    ' User Option Detail.
                    Dim objtblUserOptionsDetail_All As New tblUserOptionsDetail_All
                    With objtblUserOptionsDetail_All
                        .lOCID = mobjLogic_VerifyAuthenticationToken.intCompanyID
                        .lOLID = mobjLogic_VerifyAuthenticationToken.intLocationID
                        ' A master row already exists, so only a detail row is added and linked to
                        ' its ID.
                        .lUserOptionsMasterID = intUserOptionsMasterID
                        .lUserOptionsTypeID = UserOptionsType.DisableAutoEMail
                        .bytOptionEnabled = If(pboolDisableAutoEmail = False, 0, 1)
                        .dtLastUpdateDate = Now.ToUniversalTime
                        .dtLastSyncDate = Now.ToUniversalTime
                        .dtInsertDate = Now.ToUniversalTime
                        .szInsertID = mobjLogic_VerifyAuthenticationToken.strLoginID
                        .szLastUpdateID = mobjLogic_VerifyAuthenticationToken.strLoginID
                        .iConcurrencyID = 1
                    End With
                    objUserOptionsDetail_DCDataContext.tblUserOptionsDetail_Alls.InsertOnSubmit(objtblUserOptionsDetail_All)
                    objUserOptionsDetail_DCDataContext.SubmitChanges()

                Else

                    ' User Option Master.
                    Dim objtblUserOptionsMaster_All As New tblUserOptionsMaster_All
                    With objtblUserOptionsMaster_All
                        .lOCID = mobjLogic_VerifyAuthenticationToken.intCompanyID
                        .lOLID = mobjLogic_VerifyAuthenticationToken.intLocationID
                        .lUsersID = pintUserID
                        .dtLastUpdateDate = Now.ToUniversalTime
                        .dtLastSyncDate = Now.ToUniversalTime
                        .dtInsertDate = Now.ToUniversalTime
                        .szInsertID = mobjLogic_VerifyAuthenticationToken.strLoginID
                        .szLastUpdateID = mobjLogic_VerifyAuthenticationToken.strLoginID
                        .iConcurrencyID = 1
                    End With
                    objUserOptionsMaster_DCDataContext.tblUserOptionsMaster_Alls.InsertOnSubmit(objtblUserOptionsMaster_All)
                    ' The master must be submitted first because its ID is read back from the
                    ' entity on the next line and the detail row needs it. The two rows use
                    ' separate contexts, so a failed detail insert leaves the master saved and
                    ' returns False.
                    objUserOptionsMaster_DCDataContext.SubmitChanges()
                    intUserOptionsMasterID = objtblUserOptionsMaster_All.lUserOptionsMasterID

                    ' User Option Detail.
                    Dim objtblUserOptionsDetail_All As New tblUserOptionsDetail_All
                    With objtblUserOptionsDetail_All
                        .lOCID = mobjLogic_VerifyAuthenticationToken.intCompanyID
                        .lOLID = mobjLogic_VerifyAuthenticationToken.intLocationID
                        .lUserOptionsMasterID = intUserOptionsMasterID
                        .lUserOptionsTypeID = UserOptionsType.DisableAutoEMail
                        .bytOptionEnabled = If(pboolDisableAutoEmail = False, 0, 1)
                        .dtLastUpdateDate = Now.ToUniversalTime
                        .dtLastSyncDate = Now.ToUniversalTime
                        .dtInsertDate = Now.ToUniversalTime
                        .szInsertID = mobjLogic_VerifyAuthenticationToken.strLoginID
                        .szLastUpdateID = mobjLogic_VerifyAuthenticationToken.strLoginID
                        .iConcurrencyID = 1
                    End With
                    objUserOptionsDetail_DCDataContext.tblUserOptionsDetail_Alls.InsertOnSubmit(objtblUserOptionsDetail_All)
                    objUserOptionsDetail_DCDataContext.SubmitChanges()

                End If
            End If

        Catch ex As Exception
            ' Any failure in any path gives False; the exception is not logged here.
            Return False
        End Try
        Return True
    End Function

#End Region

#End Region

End Class
