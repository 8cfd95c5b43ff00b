Imports Xunit

''' <summary>
''' Company_Save, CompanyInfo_Load, CompanyAddress_Load and Logs through CC_V1 as hosted. Each test seeds a user of its
''' own company (IDs 9000-9999, login "t9...") and signs in with the token Logic_VerifyAuthenticationToken reads.
''' </summary>
Public Class CompanyTests

    ''' <summary>Seeds company pintID (type 2) and its user pintID at location pintID, and returns a Contract Comply
    ''' (module 5) token with the Company Options role (22), in the field order Logic_VerifyAuthenticationToken reads.</summary>
    Private Shared Function SignIn(pintID As Integer) As String
        ' The user row goes before its company, so a rerun of the same test reseeds the same IDs
        ' from nothing.
        Service.Sql("DELETE FROM dbo.tblUsers WHERE lUsersID = @p0", pintID)
        Service.Sql("DELETE FROM dbo.tblCompany WHERE lCompanyID = @p0", pintID)
        ' The company is its own owner: lCompanyID, lOCID and lOLID all take pintID.
        Service.Sql("INSERT INTO dbo.tblCompany (lCompanyID, lOCID, lOLID, szCompanyName, lCompanyTypeID) VALUES (@p0, @p0, @p0, @p1, 2)", pintID, "T9 Company " & pintID)
        ' The login is "t9" followed by the ID, so SignIn(9001) signs in as "t99001".
        Return Service.SignIn(pintID, "t9" & pintID, "22", 2)
    End Function

    ''' <summary>
    ''' The request is an Add with AddressCheck on, and its address is the one the check accepts.
    ''' Tests that need something else change single fields of it.
    ''' </summary>
    Private Shared Function NewCompany(pstrToken As String, pstrName As String) As MIROREL.Request_Company_Save
        Return New MIROREL.Request_Company_Save With {
            .AuthenticationToken = pstrToken, .EditMode = Common.Enums_SoltaZo.EditMode.Add, .AddressCheck = True,
            .Company = New MIROREL.tblCompany_ALL With {.szCompanyName = pstrName, .lCompanyTypeID = 8, .szAddress1 = "1 Rodeo Dr", .szAddress2 = "Suite 2",
                .szCity = "Beverly Hills", .lStateID = 2, .szZipcode = "90210", .sMainAreaCode = "310", .sMainPhoneNumber = "5550100"},
            .Person = New MIROREL.tblPerson_ALL With {.szFirstName = "Ann", .szLastName = "Lee", .szEmailAddress = "ann@example.com"},
            .PersonPhoneNumber = New MIROREL.tblPersonPhoneNumber_ALL With {.lPhoneNumberTypeID = 1, .sAreaCode = "310", .sPhoneNumber = "5550101"},
            .CompanyImage = New Byte() {1, 2, 3, 4}}
    End Function

    <Fact>
    Public Sub AddCompanyWithPersonPhoneImageAndRole()
        ' The default permission is deleted first, so the insert after it never duplicates the row
        ' on a rerun.
        Service.Sql("DELETE FROM dbo.tblRolesPermissionsDefault WHERE lUserTypeID = 13 AND lPermisionsID = 9001")
        Service.Sql("INSERT INTO dbo.tblRolesPermissionsDefault (lUserTypeID, lPermisionsID, lPermisionTypeID) VALUES (13, 9001, 1)")
        Dim objResult = Service.Client().Company_Save(NewCompany(SignIn(9001), "T9 Added"))

        Assert.Equal(1, objResult.StatusCode)
        ' The new company is owned by the signed-in company, 9001.
        Assert.Equal("T9 Added", Service.Sql("SELECT szCompanyName FROM dbo.tblCompany WHERE lCompanyID = @p0 AND lOCID = 9001", objResult.CompanyID))
        Assert.Equal("Lee", Service.Sql("SELECT szLastName FROM dbo.tblPerson WHERE lPersonID = @p0 AND lCompanyID = @p1 AND bytCompanyPerson = 1", objResult.PersonID, objResult.CompanyID))
        Assert.Equal("5550101", Service.Sql("SELECT sPhoneNumber FROM dbo.tblPersonPhoneNumber WHERE lPersonPhoneNumberID = @p0 AND lPersonID = @p1", objResult.PersonPhoneNumberID, objResult.PersonID))
        ' The image must come back byte for byte as sent.
        Assert.Equal(New Byte() {1, 2, 3, 4}, CType(Service.Sql("SELECT imgCompanyImageObject FROM dbo.tblCompanyImage WHERE lOCID = @p0", objResult.CompanyID), Byte()))
        ' The new company gets exactly one "Limited User" role that carries the seeded default
        ' permission 9001.
        Assert.Equal(1, CInt(Service.Sql("SELECT COUNT(*) FROM dbo.tblRoles r INNER JOIN dbo.tblRolePermissions p ON p.lRolesID = r.lRolesID WHERE r.lCompanyID = @p0 AND r.szRolesName = 'Limited User' AND p.lPermissionsID = 9001", objResult.CompanyID)))
    End Sub

    <Fact>
    Public Sub AddCompanyAsLocationBillsToItsAddress()
        Dim objRequest = NewCompany(SignIn(9002), "T9 Located")
        objRequest.AddAsLocation = True
        Dim objResult = Service.Client().Company_Save(objRequest)

        Assert.Equal(1, objResult.StatusCode)
        ' The location name is the company name, a space and the city ("T9 Located Beverly
        ' Hills"). The billing fields are copied from the company address. The ship state is null,
        ' so COALESCE turns it into an empty string and the result ends in "|".
        Assert.Equal("T9 Located Beverly Hills|1 Rodeo Dr|90210|2|", Service.Sql("SELECT CONCAT(szLocationName, '|', szBillAddress1, '|', szBillZipcode, '|', lBillStateID, '|', COALESCE(lShipStateID, '')) FROM dbo.tblCompanyLocation WHERE lCompanyID = @p0", objResult.CompanyID))
    End Sub

    <Fact>
    Public Sub UpdateCompanyAndReadItBack()
        Dim strToken = SignIn(9003)
        ' Rows with ID 9103 are cleared first, so the seeding below can run again. The company is
        ' owned by 9003, which is the signed-in company.
        Service.Sql("DELETE FROM dbo.tblCompany WHERE lCompanyID = 9103")
        Service.Sql("DELETE FROM dbo.tblPerson WHERE lPersonID = 9103")
        Service.Sql("DELETE FROM dbo.tblPersonPhoneNumber WHERE lPersonPhoneNumberID = 9103")
        Service.Sql("DELETE FROM dbo.tblCompanyLocation WHERE lCompanyLocationID = 9103")
        Service.Sql("INSERT INTO dbo.tblCompany (lCompanyID, lOCID, lOLID, szCompanyName, lCompanyTypeID, szCity, lStateID) VALUES (9103, 9003, 9003, 'T9 Updated', 2, 'Old', 8)")
        Service.Sql("INSERT INTO dbo.tblPerson (lPersonID, lOCID, lCompanyID, szLastName, bytCompanyPerson) VALUES (9103, 9003, 9103, 'Old', 1)")
        Service.Sql("INSERT INTO dbo.tblPersonPhoneNumber (lPersonPhoneNumberID, lOCID, lPersonID, sPhoneNumber) VALUES (9103, 9003, 9103, '0000000')")
        Service.Sql("INSERT INTO dbo.tblCompanyLocation (lCompanyLocationID, lOCID, lCompanyID, szLocationName) VALUES (9103, 9003, 9103, 'T9 Yard')")

        Dim objRequest = NewCompany(strToken, "T9 Updated")
        With objRequest
            ' AddressCheck is off, so the Miami address is saved without being checked.
            .EditMode = Common.Enums_SoltaZo.EditMode.Update : .AddressCheck = False
            .Company.lCompanyID = 9103 : .Company.szAddress1 = "5 Ocean Dr" : .Company.szCity = "Miami" : .Company.lStateID = 28 : .Company.szZipcode = "33101"
            ' These IDs point at the seeded rows, so the save updates the person and phone instead
            ' of adding new ones. The PersonID assert below depends on this.
            .Person.lPersonID = 9103 : .Person.szFirstName = "Bo" : .PersonPhoneNumber.lPersonPhoneNumberID = 9103
        End With
        Dim objSave = Service.Client().Company_Save(objRequest)
        Assert.Equal(1, objSave.StatusCode)
        Assert.Equal(9103, objSave.PersonID)

        Dim objInfo = Service.Client().CompanyInfo_Load(New MIROREL.Request_Company With {.AuthenticationToken = strToken, .CompanyID = 9103})
        Assert.Equal(1, objInfo.StatusCode)
        With objInfo.CompanyContact
            ' The city, state and zip come from the update, and state 28 reads back as "FL". The
            ' first name "Bo" replaces NewCompany's "Ann". The last name, email and phone are
            ' NewCompany's values, unchanged.
            Assert.Equal({"T9 Updated", "Agent", "5 Ocean Dr", "Miami", "FL", "33101", "Bo", "Lee", "ann@example.com", "310", "5550101"},
                         {.szCompanyName, .szCompanyTypeName, .szAddress1, .szCity, .sStateCode, .szZipcode, .szFirstName, .szLastName, .szEmailAddress, .sAreaCode, .sPhoneNumber})
        End With
        ' "All Locations" comes ahead of the one seeded location.
        Assert.Equal({"All Locations", "T9 Yard"}, objInfo.Col_CompanyLocations.Select(Function(l) l.szLocationName))
        ' The option is true for this token, which carries role 22.
        Assert.True(objInfo.CompanyOptions)

        ' The address panel shows the signed-in company's own address: 9003's token is refused for 9103, a user of 9103 reads it.
        Assert.Equal(2, Service.Client().CompanyAddress_Load(New MIROREL.Request_Company With {.AuthenticationToken = strToken, .CompanyID = 9103}).StatusCode)
        ' User 9103 is deleted first, so the SignIn below can seed it again on a rerun.
        Service.Sql("DELETE FROM dbo.tblUsers WHERE lUsersID = 9103")
        Dim objAddress = Service.Client().CompanyAddress_Load(New MIROREL.Request_Company With {.AuthenticationToken = Service.SignIn(9103, "t99103", "22", 2), .CompanyID = 9103})
        Assert.Equal(1, objAddress.StatusCode)
        ' Address joins szAddress1 and szAddress2 with a space: "5 Ocean Dr Suite 2".
        Assert.Equal({"T9 Updated", "5 Ocean Dr Suite 2", "Miami", "FL", "33101"}, {objAddress.CompanyName, objAddress.Address, objAddress.City, objAddress.State, objAddress.ZipCode})
    End Sub

    <Fact>
    Public Sub UploadLogsLandsInExcelPathAndMailsSupport()
        ' Sixteen random bytes tie the uploaded file to this run, even when zips from earlier runs
        ' are still in /tmp.
        Dim bytZip = Guid.NewGuid.ToByteArray
        Dim objResult = Service.Client().Logs(New MIROREL.Request_Logs With {.AuthenticationToken = SignIn(9004), .zipBytes = bytZip})

        Assert.Equal(1, objResult.StatusCode)
        ' ExcelPath's default is /tmp; the mail goes to start.sh's mail server, which writes $RUN_DIR/mail.log.
        Dim strFile = IO.Directory.GetFiles("/tmp", "RCLogs_*.zip").Single(Function(f) IO.File.ReadAllBytes(f).SequenceEqual(bytZip))
        Dim strMail = MailLog()
        ' The subject holds the seeded company name with its ID in brackets.
        Assert.Contains("Subject: RC Error Logs - T9 Company 9004(9004)", strMail)
        Assert.Contains("filename=" & IO.Path.GetFileName(strFile), strMail)
    End Sub

    <Fact>
    Public Sub UpdateOfMissingCompanyIsNotFound()
        Dim objRequest = NewCompany(SignIn(9005), "T9 Missing")
        ' None of these tests seeds company 9999, so the update has no row to change.
        objRequest.EditMode = Common.Enums_SoltaZo.EditMode.Update : objRequest.AddressCheck = False : objRequest.Company.lCompanyID = 9999
        Dim objResult = Service.Client().Company_Save(objRequest)

        Assert.Equal(0, objResult.StatusCode)
        Assert.Equal("Company Not Found", objResult.StatusMessage)
    End Sub

    <Fact>
    Public Sub AddressTheCheckRejectsIsNotSaved()
        Dim objRequest = NewCompany(SignIn(9006), "T9 Rejected")
        ' Only the zip differs from the accepted address, and AddressCheck is still on from
        ' NewCompany.
        objRequest.Company.szZipcode = "99999"
        Dim objResult = Service.Client().Company_Save(objRequest)

        Assert.Equal(0, objResult.StatusCode)
        Assert.Equal("Address not found.", objResult.StatusMessage)
        ' A rejected address leaves no company row behind.
        Assert.Equal(0, CInt(Service.Sql("SELECT COUNT(*) FROM dbo.tblCompany WHERE szCompanyName = 'T9 Rejected'")))
    End Sub

    <Fact>
    Public Sub BadTokenIsRefused()
        ' The user is seeded, so the location in the token is the only field that does not match.
        SignIn(9007)
        ' The user's own fields, but another location than the user's.
        Dim strToken = Service.Token(9007, 9008, "t99007", "22", 2)
        Dim objClient = Service.Client()

        ' Each of the four calls refuses the token with status 2. For Logs this happens even with
        ' a one-byte zip.
        Assert.Equal(2, objClient.Company_Save(NewCompany(strToken, "T9 Refused")).StatusCode)
        Assert.Equal(2, objClient.CompanyInfo_Load(New MIROREL.Request_Company With {.AuthenticationToken = strToken, .CompanyID = 9007}).StatusCode)
        Assert.Equal(2, objClient.CompanyAddress_Load(New MIROREL.Request_Company With {.AuthenticationToken = strToken, .CompanyID = 9007}).StatusCode)
        Assert.Equal(2, objClient.Logs(New MIROREL.Request_Logs With {.AuthenticationToken = strToken, .zipBytes = {1}}).StatusCode)
    End Sub

End Class
