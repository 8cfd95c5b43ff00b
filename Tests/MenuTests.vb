Imports Xunit

''' <summary>
''' MainMenu_Load, MainMenu_Click, VendorManagement_Load and SharedClasses through CC_V1 as hosted. Each test seeds its
''' own rows, IDs 10000-10999, logins starting with "t10".
''' </summary>
Public Class MenuTests

    ''' <summary>
    ''' Seeds an enabled user of company/location pintID with the given roles and returns a token made the way
    ''' Logic_Authentication makes it (Contract Comply module), saved in tblUserToken as Authenticate saves it.
    ''' </summary>
    Private Shared Function Token(pintID As Integer, pstrRoles As String) As String
        Dim strToken = SignIn(pintID, "t10user" & pintID, pstrRoles, 1)
        ' Stored under module 5, with the insert and last-update times both set to now in UTC, so
        ' any idle check counts from the moment of seeding.
        Sql("INSERT INTO dbo.tblUserToken (lModuleID, lUsersID, szAuthenticationToken, dtInsertDate, dtLastUpdateDate) VALUES (5, @p0, @p1, @p2, @p2)", pintID, strToken, Now.ToUniversalTime)
        Return strToken
    End Function

    ''' <summary>Gives company pintCompanyID a role (of the same ID) granted the web list bar groups (type 1) and items (type 2).</summary>
    Private Shared Sub Grant(pintCompanyID As Integer, pintGroups As Integer(), pintItems As Integer())
        Sql("INSERT INTO dbo.tblRoles (lRolesID, lOCID, lCompanyID, szRolesName, lRoleTypeID) VALUES (@p0, @p0, @p0, 't10 Role', 1)", pintCompanyID)
        ' Permission row IDs start at ten times the company ID; for company 10001 with groups 130
        ' and 150 and item 57 they are 100010, 100011 and 100012. One company can therefore take
        ' at most ten grants before it reaches the next company's block.
        Dim intID = pintCompanyID * 10
        For Each intGroup In pintGroups
            Sql("INSERT INTO dbo.tblRolePermissions (lRolePermissionsID, lRolesID, lPermissionsID, lPermissionTypeID) VALUES (@p0, @p1, @p2, 1)", intID, pintCompanyID, intGroup) : intID += 1
        Next
        For Each intItem In pintItems
            Sql("INSERT INTO dbo.tblRolePermissions (lRolePermissionsID, lRolesID, lPermissionsID, lPermissionTypeID) VALUES (@p0, @p1, @p2, 2)", intID, pintCompanyID, intItem) : intID += 1
        Next
    End Sub

    <Fact>
    Public Sub MainMenuLoadGivesTheGroupsAndItemsOfTheRolesAndTheLotFields()
        ' The token carries no roles, so the menu comes from the company role that Grant adds.
        Dim strToken = Token(10001, "")
        Grant(10001, {130, 150}, {57})
        ' The inspection is tied to company 10001 and marked validated, and the result must count
        ' it as the one certified lot.
        Sql("INSERT INTO dbo.tblLotInspections (lInspectionID, lCalmeTecCompanyID, lRequestorID, lInspectedCompID, szRequestor, szInspectedCompName, lAddressID, szAddress1, szCity, lStateID, szState, szZipcode, " &
            "dblLatitude, dblLongitude, szContactName, sContactPhone, szContactEmail, lServiceID, szService, lStatusID, szStatus, dtStatusDate, bytValidated) " &
            "VALUES (1, 10001, 1, 1, 'r', 'c', 1, 'a', 'Austin', 8, 'TX', '78701', 0, 0, 'n', '5550100199', 'e', 1, 's', 1, 's', @p0, 1)", Now)
        Dim strCertification = Guid.NewGuid.ToString
        ' A fresh GUID, so the result must return exactly this certification.
        Sql("INSERT INTO dbo.tblLotCetification (sLotCertificationID, lOCID, lOLID) VALUES (@p0, 10001, 10001)", strCertification)

        Dim objResult = Client().MainMenu_Load(New MIROREL.Request_MainMenu_Load With {.AuthenticationToken = strToken})

        Assert.Equal(1, objResult.StatusCode)
        ' Groups must come back as 130 then 150, and item 57 must sit under group 150.
        Assert.Equal({130, 150}, objResult.Col_Model_ListBarGroup.Select(Function(g) g.ListBarGroupID))
        Assert.NotNull(objResult.Col_Model_ListBarGroup(0).URL)
        Dim objItem = Assert.Single(objResult.Col_Model_ListBarItem)
        Assert.Equal(57, objItem.ListBarItemID)
        Assert.Equal(150, objItem.ListBarGroupID)
        Assert.Equal(1, objResult.CertifiedLots)
        Assert.Equal(strCertification, objResult.LotCertificationID)
    End Sub

    <Fact>
    Public Sub MainMenuLoadOfACompanyAddedWithCompanySaveGivesItsDefaultPermissions()
        ' The type-13 defaults for these two permissions are replaced, so the result rests only on
        ' group 150 and item 57 as inserted here.
        Sql("DELETE FROM dbo.tblRolesPermissionsDefault WHERE lUserTypeID = 13 AND lPermisionsID IN (150, 57)")
        Sql("INSERT INTO dbo.tblRolesPermissionsDefault (lUserTypeID, lPermisionsID, lPermisionTypeID) VALUES (13, 150, 1), (13, 57, 2)")
        ' A user of company 10002 adds a company of type 8; no Grant is made for the new company.
        Dim objSave = Client().Company_Save(New MIROREL.Request_Company_Save With {.AuthenticationToken = Token(10002, ""), .EditMode = Common.Enums_SoltaZo.EditMode.Add,
            .Company = New MIROREL.tblCompany_ALL With {.szCompanyName = "t10 Added", .lCompanyTypeID = 8}, .Person = New MIROREL.tblPerson_ALL With {.szLastName = "Lee"},
            .PersonPhoneNumber = New MIROREL.tblPersonPhoneNumber_ALL With {.sPhoneNumber = "5550101"}, .CompanyImage = {1}})
        Assert.Equal(1, objSave.StatusCode)

        ' The added company's user, seeded with the ID Company_Save gave the company (procPDSANextID, from 1000).
        Dim objResult = Client().MainMenu_Load(New MIROREL.Request_MainMenu_Load With {.AuthenticationToken = Token(objSave.CompanyID, "")})

        ' With no role granted, the menu holds only the defaults: one group and one item.
        Assert.Equal(1, objResult.StatusCode)
        Assert.Equal(150, Assert.Single(objResult.Col_Model_ListBarGroup).ListBarGroupID)
        Assert.Equal(57, Assert.Single(objResult.Col_Model_ListBarItem).ListBarItemID)
    End Sub

    <Fact>
    Public Sub MainMenuClickOnGroup130GivesATicket()
        Dim strToken = Token(10003, "10003")

        ' Group 130 answers with a ticket of sixteen word characters after the fixed prefix.
        Dim objResult = Client().MainMenu_Click(New MIROREL.Request_MainMenu_Click With {.AuthenticationToken = strToken, .ListBarGroupID = 130})

        Assert.Equal(1, objResult.StatusCode)
        Assert.Matches("^qlikTicket=\w{16}$", objResult.StatusMessage)
    End Sub

    <Fact>
    Public Sub MainMenuClickOnAnotherGroupIsNotFound()
        Dim strToken = Token(10004, "10004")

        ' Group 150 is a valid menu group but gives no ticket, so the answer is status 0 with Not
        ' Found.
        Dim objResult = Client().MainMenu_Click(New MIROREL.Request_MainMenu_Click With {.AuthenticationToken = strToken, .ListBarGroupID = 150})

        Assert.Equal(0, objResult.StatusCode)
        Assert.Equal("Not Found.", objResult.StatusMessage)
    End Sub

    <Fact>
    Public Sub VendorManagementLoadListsTheVendorsAgentsWithCitiesAndFilters()
        Dim strToken = Token(10005, "")
        ' Vendor 10005 has three companies under it: two type-8 agents and a type-2 client that
        ' must not appear. The agents' names sort A before B, the reverse of their IDs.
        Sql("INSERT INTO dbo.tblCompany (lCompanyID, lOCID, szCompanyName, lCompanyTypeID, szCity, lStateID) VALUES " &
            "(10005, 1, 't10 Vendor', 2, 'Miami', 28), (10006, 10005, 't10 Agent B', 8, 'Dallas', 8), (10007, 10005, 't10 Agent A', 8, 'Austin', 8), (10008, 10005, 't10 Client', 2, 'Tampa', 28)")
        ' A module-1 row for Agent A only, which makes Agent A's RCOActive Yes and Agent B's No.
        Sql("INSERT INTO dbo.tblModuleUser (lOCID, lOLID, lModuleID, lTotalUsers, bytActivated, lBillingCycle) VALUES (10007, 10007, 1, 1, 1, 1)")

        Dim objResult = Client().VendorManagement_Load(New MIROREL.Request_VendorManagement_Load With {.AuthenticationToken = strToken, .CompanyID = 10005})

        Assert.Equal(1, objResult.StatusCode)
        Assert.Equal({"t10 Agent A", "t10 Agent B"}, objResult.Col_ViewCCVendorManagement.Select(Function(v) v.AgentCompanyName))
        ' State 8 reads back as TX, the pairing the lot inspection row above also uses.
        Assert.Equal("TX", objResult.Col_ViewCCVendorManagement(0).AgentStateCode)
        Assert.Equal({"Yes", "No"}, objResult.Col_ViewCCVendorManagement.Select(Function(v) v.RCOActive))
        ' The list is Any followed by the agents' cities in order; the client's Tampa and the
        ' vendor's Miami are left out.
        Assert.Equal({"Any", "Austin", "Dallas"}, objResult.Col_Cities.Select(Function(c) c.ItemName))
        For Each colFilter In {objResult.Col_RCO, objResult.Col_RCM, objResult.Col_LotInspections}
            Assert.Equal({"Any", "No", "Yes"}, colFilter.Select(Function(i) i.ItemName))
        Next
    End Sub

    <Fact>
    Public Sub VendorManagementLoadOfAVendorWithoutAgentsIsEmpty()
        Dim strToken = Token(10009, "")
        ' A vendor with no companies under it.
        Sql("INSERT INTO dbo.tblCompany (lCompanyID, lOCID, szCompanyName, lCompanyTypeID) VALUES (10009, 1, 't10 Lone Vendor', 2)")

        Dim objResult = Client().VendorManagement_Load(New MIROREL.Request_VendorManagement_Load With {.AuthenticationToken = strToken, .CompanyID = 10009})

        Assert.Equal(1, objResult.StatusCode)
        Assert.Empty(objResult.Col_ViewCCVendorManagement)
        ' Even with no agents, the cities list keeps its Any entry.
        Assert.Equal("Any", Assert.Single(objResult.Col_Cities).ItemName)
    End Sub

    <Fact>
    Public Sub VendorManagementLoadWithoutACompanyIDAnswersStatus0()
        Dim strToken = Token(10010, "")

        ' Without a CompanyID the request is refused with status 0 and a message naming the vendor
        ' company.
        Dim objResult = Client().VendorManagement_Load(New MIROREL.Request_VendorManagement_Load With {.AuthenticationToken = strToken})

        Assert.Equal(0, objResult.StatusCode)
        Assert.Contains("Vendor Company", objResult.StatusMessage)
    End Sub

    <Fact>
    Public Sub ATokenOfNoKnownUserIsNotVerified()
        ' Service.Token builds the token directly, with no user seeded and nothing saved in
        ' tblUserToken, so each call fails verification with status 2.
        Dim strToken = Service.Token(10011, 10011, "t10nobody", "", 1)

        Assert.Equal(2, Client().MainMenu_Load(New MIROREL.Request_MainMenu_Load With {.AuthenticationToken = strToken}).StatusCode)
        Assert.Equal(2, Client().MainMenu_Click(New MIROREL.Request_MainMenu_Click With {.AuthenticationToken = strToken, .ListBarGroupID = 130}).StatusCode)
        Dim objResult = Client().VendorManagement_Load(New MIROREL.Request_VendorManagement_Load With {.AuthenticationToken = strToken, .CompanyID = 10011})
        Assert.Equal(2, objResult.StatusCode)
        Assert.Equal("Failed to Verify Authentication Token", objResult.StatusMessage)
    End Sub

    <Fact>
    Public Sub SharedClassesAnswers0()
        ' A default Model_Validation is answered with 0.
        Assert.Equal(0, Client().SharedClasses(New MIROREL.Model_Validation))
    End Sub

End Class
