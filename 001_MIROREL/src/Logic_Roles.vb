Imports System.Collections.ObjectModel
Imports HelperLibrary

''' <summary>
''' Role-permission logic for one company. It answers with the lists of roles a user type, or a
''' single user, already holds and the roles that could still be added. It records changes as rows
''' in the role permission table, where lEditMode 1 adds a role and lEditMode 3 removes one.
''' </summary>
Public Class Logic_Roles
    Private mstrConnectionString As String
    ''' <summary>
    ''' Supplies the company, location and login ID that every private load, save, delete and import
    ''' path reads when it filters and stamps rows.
    ''' </summary>
    Private mobjLogic_VerifyAuthenticationToken As Logic_VerifyAuthenticationToken

    Sub New(pstrConnectionString As String, pobjLogic_VerifyAuthenticationToken As Logic_VerifyAuthenticationToken)
        mstrConnectionString = pstrConnectionString
        mobjLogic_VerifyAuthenticationToken = pobjLogic_VerifyAuthenticationToken
    End Sub
    ''' <summary>
    ''' Leaves the token unset, so fn_Roles_Collections is the only public method here that never
    ''' reads it; every other public method ends up reading intCompanyID or strLoginID from the
    ''' token.
    ''' </summary>
    Sub New(pstrConnectionString As String)
        mstrConnectionString = pstrConnectionString
    End Sub
#Region "Main Subs"

    ''' <summary>
    ''' Public entry for the roles screen. Any exception is turned into status 999 instead of being
    ''' thrown to the caller.
    ''' </summary>
    Public Function fn_Roles_Load(pobjRequest As Request_Roles_Load) As Result_Roles_Load
        Dim objResult As New Result_Roles_Load
        Try
            ' A zero in either field means the user has not yet picked both dropdowns, so only the
            ' dropdown lists are returned. For example, RoleGroup 2 with UserTypeID 0 still goes
            ' to the parameterless fn_Load. Both fields must be non-zero to get role collections.
            If (pobjRequest.RoleGroup = 0) Or (pobjRequest.UserTypeID = 0) Then
                objResult = fn_Load()
            Else
                objResult = fn_Load(pobjRequest)
            End If

        Catch ex As Exception
            ' The full exception text goes back to the caller in StatusMessage while the event log
            ' gets the stack trace and message. objResult is still the fresh instance here, so its
            ' collections stay empty.
            objResult.StatusCode = 999
            objResult.StatusMessage = ex.ToString
            Helper_EventLogger.CreateErrorLogEntry(Me.GetType.FullName, System.Reflection.MethodBase.GetCurrentMethod().Name, "Roles Load", ex.StackTrace.ToString, ex.Message.ToString, EventLogEntryType.Error)
        End Try
        Return objResult
    End Function
    ''' <summary>
    ''' Grants the role IDs in the request through fn_Save and answers with refreshed collections,
    ''' or with status 999 after logging the failure.
    ''' </summary>
    Public Function fn_Roles_Save(pobjRequest As Request_Roles_Save) As Result_Roles_Update
        Dim objResult As New Result_Roles_Update
        Try
            objResult = fn_Save(pobjRequest)
        Catch ex As Exception
            objResult.StatusCode = 999
            objResult.StatusMessage = ex.ToString
            Helper_EventLogger.CreateErrorLogEntry(Me.GetType.FullName, System.Reflection.MethodBase.GetCurrentMethod().Name, "Roles Save", ex.StackTrace.ToString, ex.Message.ToString, EventLogEntryType.Error)
        End Try
        Return objResult
    End Function
    ''' <summary>
    ''' Removes the permissions in the request through fn_Delete, with the same error handling as
    ''' the other entries.
    ''' </summary>
    Public Function fn_Roles_Delete(pobjRequest As Request_Roles_Delete) As Result_Roles_Update
        Dim objResult As New Result_Roles_Update
        Try
            objResult = fn_Delete(pobjRequest)
        Catch ex As Exception
            objResult.StatusCode = 999
            objResult.StatusMessage = ex.ToString
            Helper_EventLogger.CreateErrorLogEntry(Me.GetType.FullName, System.Reflection.MethodBase.GetCurrentMethod().Name, "Roles Save", ex.StackTrace.ToString, ex.Message.ToString, EventLogEntryType.Error)
        End Try
        Return objResult
    End Function
    ''' <summary>
    ''' Runs the default-role import through fn_Import, with the same error handling as the other
    ''' entries.
    ''' </summary>
    Public Function fn_Roles_Import(pobjRequest As Request_Roles_Import) As Result_Roles_Update
        Dim objResult As New Result_Roles_Update
        Try
            objResult = fn_Import(pobjRequest)
        Catch ex As Exception
            objResult.StatusCode = 999
            objResult.StatusMessage = ex.ToString
            Helper_EventLogger.CreateErrorLogEntry(Me.GetType.FullName, System.Reflection.MethodBase.GetCurrentMethod().Name, "Roles Save", ex.StackTrace.ToString, ex.Message.ToString, EventLogEntryType.Error)
        End Try
        Return objResult
    End Function
    ''' <summary>
    ''' Builds the effective role list in layers. It starts from the company 1, user 0 defaults for
    ''' the user type and drops roles the given company marked with lEditMode 3. It then drops roles
    ''' the user marked with lEditMode 3 and appends the user's own lEditMode 1 rows.
    ''' pboolLoadAvailable controls whether the list of roles that can still be added is also built.
    ''' </summary>
    Public Function fn_Roles_Collections(pintUserTypeID As Common.Enums_SoltaZo.UserType, pintRoleGroupID As Common.Enums_SoltaZo.RCRolesGroup, pintUserID As Int32, pintCompanyID As Int32, Optional pboolLoadAvailable As Boolean = True) As Result_Roles_Collections
        Dim objResult As New Result_Roles_Collections
        Dim objlinq As New Feat_Roles_DCDataContext(mstrConnectionString)
        Dim colUserRoles As ObservableCollection(Of ViewRCRolePermission_All)
        Dim colCompanyRoles As Collection(Of Int32)
        Dim colUserRemovedRoles As Collection(Of Int32)

        ' Base layer: rows with OCID 1 and user 0 at edit mode 1 act as the default grants for the
        ' user type.
        Dim query = objlinq.ViewRCRolePermission_Alls.Where(Function(Roles) (Roles.lUserTypeID = pintUserTypeID And Roles.lOCID = 1 And Roles.lUserID = 0) And Roles.lEditMode = 1)
        ' A group ID of 0 means all groups, so the filter is applied only when a group is chosen.
        If pintRoleGroupID <> 0 Then query = query.Where(Function(Roles) Roles.lRCRoleGroupID = pintRoleGroupID)
        Dim objValue As IQueryable(Of Int32)
        ' Company 1 owns the defaults, so it has no override rows to subtract; every other company
        ' subtracts its own edit-mode-3 rows for the user type.
        If pintCompanyID <> 1 Then
            If Not pintRoleGroupID = 0 Then
                objValue = objlinq.ViewRCRolePermission_Alls.Where(Function(Roles) (Roles.lOCID = pintCompanyID And Roles.lUserID = 0 And Roles.lUserTypeID = pintUserTypeID) And Roles.lEditMode = 3 And Roles.lRCRoleGroupID = pintRoleGroupID).Select(Function(Roles) Roles.lRCRoleID)
            Else
                objValue = objlinq.ViewRCRolePermission_Alls.Where(Function(Roles) (Roles.lOCID = pintCompanyID And Roles.lUserID = 0 And Roles.lUserTypeID = pintUserTypeID) And Roles.lEditMode = 3).Select(Function(Roles) Roles.lRCRoleID)
            End If
            colCompanyRoles = New Collection(Of Int32)(objValue.ToList)
            ' The list is materialised first so that Contains runs against a fixed set of IDs
            ' inside the SQL query. The filter is skipped when the set is empty.
            If colCompanyRoles.Count <> 0 Then query = query.Where(Function(GlobalRoles) Not colCompanyRoles.Contains(GlobalRoles.lRCRoleID))
        End If
        ' User-level rows are matched on lUserID alone, with no company or user-type condition.
        If pintUserID <> 0 Then
            If Not pintRoleGroupID = 0 Then
                objValue = objlinq.ViewRCRolePermission_Alls.Where(Function(Roles) Roles.lUserID = pintUserID And Roles.lEditMode = 3 And Roles.lRCRoleGroupID = pintRoleGroupID).Select(Function(Roles) Roles.lRCRoleID)
            Else
                objValue = objlinq.ViewRCRolePermission_Alls.Where(Function(Roles) Roles.lUserID = pintUserID And Roles.lEditMode = 3).Select(Function(Roles) Roles.lRCRoleID)
            End If
            colUserRemovedRoles = New Collection(Of Int32)(objValue.ToList)
            ' Edit-mode-1 rows for the user are roles granted to that user on top of the defaults.
            Dim objUserRoles = objlinq.ViewRCRolePermission_Alls.Where(Function(Roles) Roles.lUserID = pintUserID And Roles.lEditMode = 1)
            If Not pintRoleGroupID = 0 Then objUserRoles = objUserRoles.Where(Function(Roles) Roles.lRCRoleGroupID = pintRoleGroupID)
            colUserRoles = New ObservableCollection(Of ViewRCRolePermission_All)(objUserRoles.ToList)
        End If
        ' colUserRemovedRoles is only assigned when a user ID was given, so it is Nothing for
        ' type-level requests.
        If colUserRemovedRoles IsNot Nothing Then
            If colUserRemovedRoles.Count <> 0 Then query = query.Where(Function(GlobalRoles) Not colUserRemovedRoles.Contains(GlobalRoles.lRCRoleID))
        End If
        ' The deferred query runs here, after every exclusion has been attached.
        Dim colExisting = New ObservableCollection(Of ViewRCRolePermission_All)(query.ToList)
        Dim colRoles As ObservableCollection(Of ViewRCRolePermission_All)
        If colUserRoles IsNot Nothing Then
            ' User grants are appended after the defaults. For example, defaults {4, 7} plus a
            ' user row for role 9 give three entries in the existing list.
            Dim colUnion = colExisting.Concat(colUserRoles)
            colRoles = New ObservableCollection(Of ViewRCRolePermission_All)(colUnion.ToList)
        End If
        If colRoles Is Nothing Then
            objResult.Col_Roles_Existing = colExisting
        Else
            objResult.Col_Roles_Existing = New ObservableCollection(Of ViewRCRolePermission_All)(colRoles.ToList)
        End If
        ' Save, delete and import always pass True. The optional default also loads this list when
        ' the argument is omitted.
        If pboolLoadAvailable Then
            Dim ObjAvailable As IQueryable(Of tblValidRCRole_List)
            ' Company 1 may offer any valid role not already in the existing list.
            If pintCompanyID = 1 Then
                If objResult.Col_Roles_Existing.Count = 0 Then
                    ObjAvailable = objlinq.tblValidRCRole_Lists.Select(Function(Roles) Roles)
                Else
                    ' These IDs come from the in-memory existing list and are sent to the database
                    ' as a list for Contains.
                    Dim colExistingIDs = objResult.Col_Roles_Existing.Select(Function(Roles2) Roles2.lRCRoleID)
                    ObjAvailable = objlinq.tblValidRCRole_Lists.Where(Function(Roles) Not colExistingIDs.Contains(Roles.lRCRoleID))
                End If
                If pintRoleGroupID <> 0 Then
                    ObjAvailable = ObjAvailable.Where(Function(Roles) Roles.lRCRoleGroupID = pintRoleGroupID)
                End If
                ObjAvailable = ObjAvailable.OrderBy(Function(Roles) Roles.iSequence)
                objResult.Col_Roles_Available = New ObservableCollection(Of tblValidRCRole_List)(ObjAvailable.ToList)
            Else
                ' Other companies can only offer roles that were removed, by the company or by the
                ' user, so they can restore a default but never add a role outside it.
                If pintUserID <> 0 Then
                    ' Example: company removed role 4 and the user removed role 7, so both are
                    ' candidates. If the user also has their own grant for role 4, the next filter
                    ' leaves only role 7.
                    ObjAvailable = objlinq.tblValidRCRole_Lists.Where(Function(Roles) Roles.lRCRoleGroupID = pintRoleGroupID And (colCompanyRoles.Contains(Roles.lRCRoleID) Or colUserRemovedRoles.Contains(Roles.lRCRoleID))).OrderBy(Function(Roles) Roles.iSequence)
                    If colUserRoles IsNot Nothing Then
                        Dim colRoleIDs = colUserRoles.Select(Function(Roles) Roles.lRCRoleID).ToList
                        ObjAvailable = ObjAvailable.Where(Function(Roles) Not colRoleIDs.Contains(Roles.lRCRoleID))
                    End If
                Else
                    ' With no user, the candidates are only the roles this company removed within
                    ' the chosen group.
                    ObjAvailable = objlinq.tblValidRCRole_Lists.Where(Function(Roles) Roles.lRCRoleGroupID = pintRoleGroupID And colCompanyRoles.Contains(Roles.lRCRoleID)).OrderBy(Function(Roles) Roles.iSequence)
                End If
                objResult.Col_Roles_Available = New ObservableCollection(Of tblValidRCRole_List)(ObjAvailable.ToList)
            End If
        End If
        Return objResult
    End Function

#End Region

#Region "Private Subs"
    ''' <summary>
    ''' Loads both collections for the chosen user type, group and user. The company always comes
    ''' from the token, never from the request.
    ''' </summary>
    Private Function fn_Load(pobjRequest As Request_Roles_Load) As Result_Roles_Load
        Dim objResult As New Result_Roles_Load
        Dim objCollections As Result_Roles_Collections = fn_Roles_Collections(pobjRequest.UserTypeID, pobjRequest.RoleGroup, pobjRequest.USerID, mobjLogic_VerifyAuthenticationToken.intCompanyID)
        With objResult
            .Col_Roles_Available = objCollections.Col_Roles_Available
            .Col_Roles_Existing = objCollections.Col_Roles_Existing
            ' Same tooltip text as the parameterless fn_Load, so the import warning is present on
            ' both load paths.
            .ImportRolesTT = "Importing default roles will erase all the exisitng roles for all user types."
            .StatusCode = 1
            .StatusMessage = "Success"
        End With
        Return objResult
    End Function
    ''' <summary>
    ''' Fills the user type and role group dropdowns. Nothing is read from the permission table
    ''' here.
    ''' </summary>
    Private Function fn_Load() As Result_Roles_Load
        Dim objResult = New Result_Roles_Load
        Dim objLinq = New Feat_Roles_DCDataContext(mstrConnectionString)
        Dim objGroupQuery As IQueryable(Of tblValidRCRoleGroup_List)
        Dim objValue As New Collection(Of Int32)
        Dim objRoleValue As tblValidRCRoleGroup_List
        Dim objTypeValue As tblValidUserType_ListBox
        ' Company 1 also sees role group 1; every other company sees only groups 2 and 3.
        If mobjLogic_VerifyAuthenticationToken.intCompanyID = 1 Then
            objValue.Add(1)
            objValue.Add(2)
            objValue.Add(3)
        Else
            objValue.Add(2)
            objValue.Add(3)
        End If
        Dim objTypeLinq As New ValidUserType_DCDataContext(mstrConnectionString)
        ' User types are sorted by iSequence before the placeholder is inserted, so the
        ' placeholder stays first.
        objResult.Col_UserType = New ObservableCollection(Of tblValidUserType_ListBox)(objTypeLinq.tblValidUserType_ListBoxes.OrderBy(Function(types) types.iSequence).ToList)
        objTypeValue = New tblValidUserType_ListBox
        objTypeValue.lUserTypeID = 0
        objTypeValue.szUserTypeName = "Select User Type"
        ' The placeholder carries ID 0, which sends fn_Roles_Load back to this branch until a real
        ' type is picked.
        objResult.Col_UserType.Insert(0, objTypeValue)
        objGroupQuery = objLinq.tblValidRCRoleGroup_Lists.Where(Function(Group) objValue.Contains(Group.lRCRoleGroupID)).OrderBy(Function(Group) Group.iSequence)
        objResult.Col_RoleGroup = New ObservableCollection(Of tblValidRCRoleGroup_List)(objGroupQuery.ToList)
        objRoleValue = New tblValidRCRoleGroup_List
        objRoleValue.lRCRoleGroupID = 0
        objRoleValue.szRCRoleGroupName = "Select Role Group"
        ' The group placeholder also uses ID 0, which the routing check and the group filters read
        ' as "no group chosen".
        objResult.Col_RoleGroup.Insert(0, objRoleValue)
        With objResult
            .ImportRolesTT = "Importing default roles will erase all the exisitng roles for all user types."
            .StatusCode = 1
            .StatusMessage = "Success"
        End With
        Return objResult
    End Function

    ''' <summary>
    ''' Grants each role ID in the request, either to the user, when USerID is non-zero, or to the
    ''' user type within the token's company. It then returns refreshed collections.
    ''' </summary>
    Private Function fn_Save(pobjRequest As Request_Roles_Save) As Result_Roles_Update
        Dim objResult As New Result_Roles_Update
        Dim objCollections As Result_Roles_Collections
        Dim objLinq As New Feat_Roles_DCDataContext(mstrConnectionString)
        Dim blnNeedsUpdate As Boolean = False
        Dim objValue As tblRCRolePermission_All
        For Each intRoleID In pobjRequest.Col_Roles
            Dim objCheck As tblRCRolePermission_All
            ' A user-level lookup ignores company and user type, matching how fn_Roles_Collections
            ' reads user rows.
            If pobjRequest.USerID <> 0 Then
                objCheck = objLinq.tblRCRolePermission_Alls.Where(Function(Permission) Permission.lUserID = pobjRequest.USerID And Permission.lRCRoleID = intRoleID).FirstOrDefault
            Else
                objCheck = objLinq.tblRCRolePermission_Alls.Where(Function(Permission) Permission.lOCID = mobjLogic_VerifyAuthenticationToken.intCompanyID And Permission.lUserTypeID = CInt(pobjRequest.UserTypeID) And Permission.lUserID = 0 And Permission.lRCRoleID = intRoleID).FirstOrDefault
            End If
            ' No row yet, so an edit-mode-1 grant is inserted and stamped with the token's
            ' company, location and login in UTC.
            If objCheck Is Nothing Then
                objValue = New tblRCRolePermission_All
                With objValue
                    .lOCID = mobjLogic_VerifyAuthenticationToken.intCompanyID
                    .lOLID = mobjLogic_VerifyAuthenticationToken.intLocationID
                    .lORID = Nothing
                    .lRCRoleID = intRoleID
                    .lUserID = pobjRequest.USerID
                    .lUserTypeID = pobjRequest.UserTypeID
                    .szInsertID = mobjLogic_VerifyAuthenticationToken.strLoginID
                    .dtInsertDate = Now.ToUniversalTime
                    .dtLastSyncDate = Now.ToUniversalTime
                    .dtLastUpdateDate = Now.ToUniversalTime
                    .szLastUpdateID = mobjLogic_VerifyAuthenticationToken.strLoginID
                    .iConcurrencyID = 1
                    .lEditMode = 1
                End With
                objLinq.tblRCRolePermission_Alls.InsertOnSubmit(objValue)
                blnNeedsUpdate = True
            Else
                ' lEditMode is nullable: when it is Nothing the comparison is not True, so control
                ' falls through to the Is Nothing branch. An existing edit-mode-1 row matches
                ' neither branch and is left as is.
                Dim intValue As Integer = 3
                If objCheck.lEditMode = intValue Then
                    ' Granting a role that was removed just deletes the removal row, so the role
                    ' goes back to being inherited. For example, a user row for role 7 at mode 3
                    ' disappears and the default for 7 shows again.
                    objLinq.tblRCRolePermission_Alls.DeleteOnSubmit(objCheck)
                    blnNeedsUpdate = True
                ElseIf objCheck.lEditMode Is Nothing Then
                    objCheck.lEditMode = 1
                    objCheck.dtLastSyncDate = Now.ToUniversalTime
                    objCheck.dtLastUpdateDate = Now.ToUniversalTime
                    objCheck.szLastUpdateID = mobjLogic_VerifyAuthenticationToken.strLoginID
                    blnNeedsUpdate = True
                End If

            End If
        Next
        ' All inserts, deletes and updates from the loop go to the database in one SubmitChanges
        ' call, and only if something changed.
        If blnNeedsUpdate Then objLinq.SubmitChanges()
        ' The collections are rebuilt after the submit so the response shows the stored state.
        objCollections = fn_Roles_Collections(pobjRequest.UserTypeID, pobjRequest.RoleGroup, pobjRequest.USerID, mobjLogic_VerifyAuthenticationToken.intCompanyID, True)
        With objResult
            .Col_Roles_Available = objCollections.Col_Roles_Available
            .Col_Roles_Existing = objCollections.Col_Roles_Existing
            .StatusCode = 1
            .StatusMessage = "Success"
        End With
        Return objResult
    End Function
    ''' <summary>
    ''' Mirror of fn_Save: it removes each role in the request for the user or the user type, using
    ''' only each entry's lRCRoleID.
    ''' </summary>
    Private Function fn_Delete(pobjRequest As Request_Roles_Delete) As Result_Roles_Update
        Dim objResult As New Result_Roles_Update
        Dim objCollections As Result_Roles_Collections
        Dim objLinq As New Feat_Roles_DCDataContext(mstrConnectionString)
        Dim blnNeedsUpdate As Boolean = False
        Dim objValue As tblRCRolePermission_All
        For Each objRoles In pobjRequest.Col_RolesPermissions
            Dim objCheck As tblRCRolePermission_All
            If pobjRequest.USerID <> 0 Then
                objCheck = objLinq.tblRCRolePermission_Alls.Where(Function(Permission) Permission.lUserID = pobjRequest.USerID And Permission.lRCRoleID = objRoles.lRCRoleID).FirstOrDefault
            Else
                objCheck = objLinq.tblRCRolePermission_Alls.Where(Function(Permission) Permission.lOCID = mobjLogic_VerifyAuthenticationToken.intCompanyID And Permission.lUserTypeID = CInt(pobjRequest.UserTypeID) And Permission.lUserID = 0 And Permission.lRCRoleID = objRoles.lRCRoleID).FirstOrDefault
            End If
            ' With no row yet, removal is recorded as a new edit-mode-3 row that masks the
            ' default.
            If objCheck Is Nothing Then
                objValue = New tblRCRolePermission_All
                With objValue
                    .lOCID = mobjLogic_VerifyAuthenticationToken.intCompanyID
                    .lOLID = mobjLogic_VerifyAuthenticationToken.intLocationID
                    .lORID = Nothing
                    .lRCRoleID = objRoles.lRCRoleID
                    .lUserID = pobjRequest.USerID
                    .lUserTypeID = pobjRequest.UserTypeID
                    .szInsertID = mobjLogic_VerifyAuthenticationToken.strLoginID
                    .dtInsertDate = Now.ToUniversalTime
                    .dtLastSyncDate = Now.ToUniversalTime
                    .dtLastUpdateDate = Now.ToUniversalTime
                    .szLastUpdateID = mobjLogic_VerifyAuthenticationToken.strLoginID
                    .iConcurrencyID = 1
                    .lEditMode = 3
                End With
                objLinq.tblRCRolePermission_Alls.InsertOnSubmit(objValue)
                blnNeedsUpdate = True
            Else
                ' Removing a role that was granted through an edit-mode-1 row just deletes that
                ' grant. An edit-mode-3 row already present is left unchanged.
                Dim intValue As Integer = 1
                If objCheck.lEditMode = intValue Then
                    objLinq.tblRCRolePermission_Alls.DeleteOnSubmit(objCheck)
                    blnNeedsUpdate = True
                ElseIf objCheck.lEditMode Is Nothing Then
                    objCheck.lEditMode = 3
                    objCheck.dtLastSyncDate = Now.ToUniversalTime
                    objCheck.dtLastUpdateDate = Now.ToUniversalTime
                    objCheck.szLastUpdateID = mobjLogic_VerifyAuthenticationToken.strLoginID
                    blnNeedsUpdate = True
                End If
            End If
        Next
        ' All changes are submitted together, and only when the loop changed something.
        If blnNeedsUpdate Then objLinq.SubmitChanges()
        objCollections = fn_Roles_Collections(pobjRequest.UserTypeID, pobjRequest.RoleGroup, pobjRequest.USerID, mobjLogic_VerifyAuthenticationToken.intCompanyID, True)
        With objResult
            .Col_Roles_Available = objCollections.Col_Roles_Available
            .Col_Roles_Existing = objCollections.Col_Roles_Existing
            .StatusCode = 1
            .StatusMessage = "Success"
        End With
        Return objResult
    End Function
    ''' <summary>
    ''' Runs the stored import procedure for the token's company, location and login and the
    ''' requested user, then reloads the collections for the requested user type and group.
    ''' </summary>
    Private Function fn_Import(pobjRequest As Request_Roles_Import) As Result_Roles_Update
        Dim objResult As New Result_Roles_Update
        Dim objlinq As New Feat_Roles_DCDataContext(mstrConnectionString)
        ' Only the user ID is passed from the request; user type and group are used only in the
        ' reload that follows.
        objlinq.procRCRoles_Import(mobjLogic_VerifyAuthenticationToken.intCompanyID, mobjLogic_VerifyAuthenticationToken.intLocationID, mobjLogic_VerifyAuthenticationToken.strLoginID, pobjRequest.USerID)
        Dim objCollections As Result_Roles_Collections = fn_Roles_Collections(pobjRequest.UserTypeID, pobjRequest.RoleGroup, pobjRequest.USerID, mobjLogic_VerifyAuthenticationToken.intCompanyID, True)
        With objResult
            .Col_Roles_Available = objCollections.Col_Roles_Available
            .Col_Roles_Existing = objCollections.Col_Roles_Existing
            .StatusCode = 1
            .StatusMessage = "Success"
        End With
        Return objResult
    End Function

#End Region
End Class
