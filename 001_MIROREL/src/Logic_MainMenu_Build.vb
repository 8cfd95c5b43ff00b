Imports System.Collections.ObjectModel
Imports Common

Partial Public Class Logic_MainMenu

    ''' <summary>
    ''' The menu is the web list bar: the groups and items that the roles of the token's company
    ''' (dbo.tblRoles.lCompanyID, such as the Limited User role Company_Save adds) are given in
    ''' dbo.tblRolePermissions (permission types WebListbarGroup and WebListbarItem, the permission ID
    ''' being the group or item ID), each in sequence; an item shows only under a group that shows.
    ''' CertifiedLots counts the company's validated lot inspections; LotCertificationID is the
    ''' company's lot certification not completed yet, if any.
    ''' </summary>
    Private Function fn_BuildMainMenu(ByVal pobjRequest_MainMenu_Load As Request_MainMenu_Load) As Result_MainMenu_Load
        Dim objResult As New Result_MainMenu_Load
        Try
            Dim intCompanyID As Integer = mobjLogic_VerifyAuthenticationToken.intCompanyID

            RolePermissionsDC = New RolePermissions_DCDataContext(mstrConnectionString)
            Dim colPermissions = (From RolePermission In RolePermissionsDC.tblRolePermission_Alls
                                  Join Role In RolePermissionsDC.GetTable(Of tblRole_All)() On Role.lRolesID Equals RolePermission.lRolesID
                                  Where Role.lCompanyID = intCompanyID
                                  Select RolePermission.lPermissionTypeID, RolePermission.lPermissionsID).ToList
            Dim intGroups As Integer() = (From Permission In colPermissions Where Permission.lPermissionTypeID = Enums_SoltaZo.PermissionType.WebListbarGroup Select Permission.lPermissionsID).ToArray
            Dim intItems As Integer() = (From Permission In colPermissions Where Permission.lPermissionTypeID = Enums_SoltaZo.PermissionType.WebListbarItem Select Permission.lPermissionsID).ToArray

            objResult.Col_Model_ListBarGroup = New ObservableCollection(Of Model_ListBarGroup)(
                From ListBarGroup In RolePermissionsDC.GetTable(Of tblWebListBarGroup_All)()
                Where intGroups.Contains(ListBarGroup.lWebListBarGroupID)
                Order By ListBarGroup.iSequence
                Select New Model_ListBarGroup With {.ListBarGroupID = ListBarGroup.lWebListBarGroupID, .Text = ListBarGroup.szText, .Key = ListBarGroup.szKey, .URL = ListBarGroup.szTargetURL})

            objResult.Col_Model_ListBarItem = New ObservableCollection(Of Model_ListBarItem)(
                From ListBarItem In RolePermissionsDC.GetTable(Of tblWebListBarItem_All)()
                Where intItems.Contains(ListBarItem.lWebListBarItemID) And intGroups.Contains(ListBarItem.lWebListBarGroupID)
                Order By ListBarItem.lWebListBarGroupID, ListBarItem.iSequence
                Select New Model_ListBarItem With {.ListBarItemID = ListBarItem.lWebListBarItemID, .ListBarGroupID = ListBarItem.lWebListBarGroupID, .Text = ListBarItem.szText, .Key = ListBarItem.szKey, .TargetURL = ListBarItem.szTargetURL})

            Dim dcLotInspection As New LotInspection_DCDataContext(mstrConnectionString)
            objResult.CertifiedLots = (From LotInspection In dcLotInspection.tblLotInspection_Alls
                                       Where LotInspection.lCalmeTecCompanyID = intCompanyID And LotInspection.bytValidated = 1).Count
            objResult.LotCertificationID = (From LotCertification In dcLotInspection.GetTable(Of tblLotCetification_All)()
                                            Where LotCertification.lOCID = intCompanyID And LotCertification.dtCertificationCompleteDate Is Nothing
                                            Select LotCertification.sLotCertificationID).FirstOrDefault

            objResult.StatusCode = 1
            objResult.StatusMessage = "Success"
        Catch ex As Exception
            objResult.StatusCode = 999
            objResult.StatusMessage = ex.ToString
            CreateErrorLogEntry(Me.GetType.FullName, System.Reflection.MethodInfo.GetCurrentMethod.Name, "Menu Load", ex.StackTrace.ToString, ex.Message.ToString, EventLogEntryType.Error)
        End Try
        Return objResult
    End Function

End Class
