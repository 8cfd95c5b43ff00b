' Declares the program's shared named constants: status codes, role and menu ids, message and
' error codes, photo and attachment kinds, and lookup lists. All of them are nested in one class,
' so callers write Enums_SoltaZo.AssignmentStatus.Hold and the like. There are no methods, so all
' behaviour lies in the numbers and in the DescriptionAttribute and DefaultValueAttribute markers
' that the System.ComponentModel import makes available. Description mostly holds display text and
' DefaultValue a second label or code; both can be read only through reflection at run time. A
' member without an explicit value takes the previous value plus one, so inserting or reordering
' such members renumbers everything after them. Several enums take their values from members of
' another enum, so those values follow their source when the program is rebuilt.
Imports System.ComponentModel

''' <summary>
''' Serves only as a container, with no fields or methods. A type nested in a class defaults to
''' Public, so the two enums declared without an access modifier, PictureStatus and UserType, are as
''' visible as the rest.
''' </summary>
Public Class Enums_SoltaZo
    ''' <summary>
    ''' Numbers 1 to 8 are all explicit, so reordering these lines changes nothing. No member is 0,
    ''' so a variable of this type left at its default matches none of them.
    ''' </summary>
    Public Enum Application
        ServiceMonitor = 1
        AllyCollectionsBatch = 2
        AllyRecoveryBatch = 3
        StandardImporter = 4
        SVWS = 5
        SLWS = 6
        SCUSAGateway = 7
        WFDSService = 8
    End Enum

    ''' <summary>
    ''' Values fall in hundreds bands, and the hundreds digit equals a MasterSettings value. For
    ''' example, NoteNever 401 \ 100 = 4 = PrivateNoteSettings, and AssignmentAlerts 207 \ 100 = 2 =
    ''' AssignmentTabSettings. A new child setting keeps this pairing only if it is numbered inside
    ''' its parent's band.
    ''' </summary>
    Public Enum ChildSettings
        <Description("Main Window")> MainWindow = 100
        <Description("New Window")> NewWindow = 101
        <Description("Assignment Information")> AssignmentInformation = 200
        <Description("Asset Information")> AssetInformation = 201
        <Description("Special Instructions")> SpecialInstructions = 202
        <Description("Debtor Information")> DebtorInformation = 203
        <Description("Client Information")> ClientInformation = 204
        <Description("Assignment Activity")> AssignmentActivity = 205
        <Description("Assignment History")> AssignmentHistory = 206
        <Description("Assignment Alerts")> AssignmentAlerts = 207
        <Description("Assignment Attachments")> AssignmentAttachments = 208
        <Description("Assignment Invoice")> AssignmentInvoice = 209
        <Description("Assignment Outsource")> AssignmentOutsource = 210
        ''' <summary>
        ''' The update answers (300s) and the note answers (400s) reuse the same three Description
        ''' texts. A reverse lookup from text such as "Yes" therefore cannot tell UpdateYes from
        ''' NoteYes; only the value separates them.
        ''' </summary>
        <Description("Yes")> UpdateYes = 300
        <Description("Never")> UpdateNever = 301
        <Description("Not Now")> UpdateNotNow = 302
        <Description("Yes")> NoteYes = 400
        <Description("Never")> NoteNever = 401
        <Description("Not Now")> NoteNotNow = 402
    End Enum

    ''' <summary>
    ''' Starts at 1, so the default 0 of an unassigned variable is none of these three statuses, and
    ''' ToString prints "0" for it.
    ''' </summary>
    Public Enum AddressStatus
        Valid = 1
        Invalid = 2
        Inactive = 3
    End Enum

    ''' <summary>
    ''' Here Web is 0 and Win is 1, while FormType numbers them 1 and 2 and PlatformTypeID puts Web
    ''' at 2. These are three separate numberings, so one cannot be cast into another. An unassigned
    ''' variable of this type reads as Web.
    ''' </summary>
    Public Enum OriginApplicationType
        Web = 0
        Win = 1
        ASA = 2
    End Enum

    ''' <summary>
    ''' None = 0 is the default. Add, Update and Delete carry the same numbers 1 to 3 as in
    ''' CustomFormEditMode, which has no None member.
    ''' </summary>
    Public Enum EditMode
        None = 0
        Add = 1
        Update = 2
        Delete = 3
    End Enum

    ''' <summary>
    ''' None = 0 is both the default and a named member, so an unset group reads as None rather than
    ''' as a bare number.
    ''' </summary>
    Public Enum RCRolesGroup
        None = 0
        AdminPortalMenuItems = 1
        MenuItems = 2
        Actions = 3
        Notifications = 4
    End Enum

    ''' <summary>
    ''' Every member is explicit, and 3, 38, 41, 43 and 45 are unnamed. Numbers differ from
    ''' RCListbarItem even where the names match: Macros is 28 here and 21 there, and
    ''' IncompleteQueue is 4 here and 41 there. A role value therefore cannot be cast to a listbar
    ''' item or back.
    ''' </summary>
    Public Enum RCRoles
        Search = 1
        Overview = 2
        IncompleteQueue = 4
        DRNPlateLocates = 5
        PlatePurchase = 6
        KeyCodeRequest = 7
        KeyCode = 8
        ManagementVendor = 9
        Modules = 10
        StorageLots = 11
        Users = 12
        Company = 13
        CreditCardManagement = 14
        AssignmentActions = 15
        ModulesAdministration = 16
        Administration = 17
        AssignmentSpecialRules = 18
        Roles = 19
        AssetRecoveryDelete = 20
        Notifications = 21
        CompanyOptions = 22
        LocationOptions = 23
        AgentLots = 24
        UserIncompleteQueue = 25
        ActionResetTool = 26
        VersionControl = 27
        Macros = 28
        DEExpress = 29
        UserAccessRestrictions = 30
        AssetRecoveryQueue = 31
        AssignmentOverview = 32
        LotOverview = 33
        MessagePermissions = 34
        Assign_Notifications_Exams = 35
        Create_Notifications_Exams = 36
        Manage_Notifications_Exams = 37
        DoNotUseList = 39
        AssignmentInformation = 40
        TierTransfer = 42
        PerformanceGuarantee = 44
        Notifications_Exams_Library = 46
        Complete_Notifications_Exams = 47
        PurchaseHistory = 48
        ReverseOnHook = 49
        PersonalProperty = 50
        OrderKeys = 51
        RedemptionOrder = 52
        ScheduleDelivery_Pickup = 53
    End Enum
    ''' <summary>
    ''' Most groups sit on tens from 100 to 160, leaving room between bands, while RCM is 99 and
    ''' VendorComplyTemporary sits far out at 10000. RCListbarGroupID.VendorManagement = 151 falls
    ''' between CC 150 and TransportOrder 160 of this enum without equalling either.
    ''' </summary>
    Public Enum RCListbarGroup
        Assignment = 1
        Administration = 2
        ForwarderFunctions = 3
        AuctionFunctions = 4
        TransportFunctions = 5
        RCM = 99
        AdminPortal = 100
        VendorComply = 110
        RepoIntel = 120
        MBSIQ = 130
        TC = 140
        CC = 150
        TransportOrder = 160
        VendorComplyTemporary = 10000
    End Enum
    Public Enum RCListbarGroupID
        VendorManagement = 151
    End Enum
    Public Enum RCCompany
        VendorProgram = 14
    End Enum
    ''' <summary>
    ''' Group ids start at 800001, and item ids in RPMListbarItem start at 900001. The two ranges
    ''' cannot overlap each other or the small numbers used by RCListbarGroup and RCListbarItem.
    ''' PermissionType has its own members with these two names, valued 16 and 17.
    ''' </summary>
    Public Enum RPMListbarGroup
        MainMenu = 800001
        NotificationsMenu = 800011
    End Enum
    ''' <summary>
    ''' Item numbers jump in places (900003 to 900021, 900026 to 900035), so a new item cannot be
    ''' numbered by counting rows; each one needs its explicit value.
    ''' </summary>
    Public Enum RPMListbarItem
        FindAssignments = 900001
        QRScan = 900002
        RepoIntelMobile = 900003
        LotOverView = 900021
        LPRCloud = 900022
        RunList = 900026
        DispatchQueue = 900035
        PriorityAssignments = 900036
        Notifications = 900037
        AddressList = 900045
    End Enum
    ''' <summary>
    ''' Every value is explicit, so declaration order has no effect; CustomFormItems = 45 sits above
    ''' PerformanceGuarantee = 44 without harm. Enum.GetValues returns the members sorted by value,
    ''' not in the order of these lines.
    ''' </summary>
    Public Enum RCListbarItem
        None = 0
        Search = 1
        KCN = 2
        ''' <summary>
        ''' Only some members carry a Description. The rest have no display text of their own, so
        ''' reading the attribute on them finds nothing.
        ''' </summary>
        <Description("RC Mobile Incomplete Queue")> Incomplete = 4
        <Description("App Exchange")> Modules = 10
        StorageLots = 11
        Users = 12
        Company = 13
        <Description("Credit Card Management")> CreditCardMgmt = 14
        AssignmentActions = 15
        ModulesAdministration = 16
        ModulePayments = 17
        AssignmentSpecialRules = 18
        Roles = 19
        AgentLots = 20
        Macros = 21
        Assign_Notifications_Exams = 22
        Create_Notifications_Exams = 23
        Notifications_Exams_Library = 24
        Complete_Notifications_Exams = 25
        DEExpress = 26
        UserAccessRestriction = 27
        AssignmentOverview = 28
        LotOverview = 29
        AssetRecoveryQueue = 30
        DNU = 32
        AssignemntInformation = 33
        Manage_Notifications_Exams = 34
        ''' <summary>
        ''' ACASearch_Auction and ACASearch_Transport share the text "ACA Search" and differ only by
        ''' value (35 and 36). A lookup from text back to a member cannot separate them.
        ''' </summary>
        <Description("ACA Search")> ACASearch_Auction = 35
        <Description("ACA Search")> ACASearch_Transport = 36
        CustomForms = 37
        QRScan = 38
        ACASearch = 39
        FindAnAssignment = 40
        IncompleteQueue = 41
        TierTransfer = 42
        CustomFormItemsSetup = 43
        CustomFormItems = 45
        PerformanceGuarantee = 44
        ProcessKeysRules = 46
        PurchaseHistory = 47
        KeyManagement = 48
        <Description("Transport Management")> TransportManagement = 49
        VINCheck = 50
        <Description("Create Transport Order")> CreateTransportOrder = 51
        FindTransportOrder = 52
        FeedBack = 53
        TierTransferDaily = 55
        <Description("Vendor Management")> CurrentVendorList = 56
        Home = 57
        ''' <summary>
        ''' The 10000s hold entries kept apart from the 0 to 57 menu run. NoRoles carries a whole
        ''' sentence as its Description rather than a short label.
        ''' </summary>
        SiteConstruction = 10000
        <Description("Initial Setup")> InitialSetup = 10001
        <Description("Roles does not exist for this user or user does not have access to SoltaZo Desktop")> NoRoles = 10002
    End Enum
    ''' <summary>
    ''' All = 0 is also the default, so an unset filter means every status. The stages 1 to 6 follow
    ''' in sequence. OnHook and AssetInTransport reuse wording that CurrentClientHoldType gives its
    ''' members 16 and 17, but their numbers here are 3 and 4.
    ''' </summary>
    Public Enum IncompleteQueueFilter
        <Description("All Statuses")> All = 0
        <Description("In Progress")> InProgress = 1
        <Description("Asset Recovery Photos")> AssetRecoveryPhotos = 2
        <Description("On Hook")> OnHook = 3
        <Description("Asset In Transport")> AssetInTransport = 4
        <Description("Asset Recovery")> AssetRecovery = 5
        <Description("Post Recovery")> PostRecovery = 6
    End Enum
    ''' <summary>
    ''' Numbering starts at Dispatch = 0 and does not match AssignmentStatus: Hold is 3 here but 4
    ''' there, and aNew is 1 here but 2 there. Converting between the two needs a mapping by name,
    ''' not a cast.
    ''' </summary>
    Public Enum AssignmentOverView_SelectedCategory
        Dispatch = 0
        aNew = 1
        Active = 2
        Hold = 3
        Suspend = 4
        Revcovered = 5
        Closed = 6
        Priority = 7
        Skip = 8
        Hot = 9
        RecPending = 10
        CloseRequsted = 11
        LPR = 12
    End Enum

    ''' <summary>
    ''' The five counts occupy 0 to 4 and their matching dates 5 to 9, in the same order, so each
    ''' date column is its count plus 5. For example, IncompleteCount 0 pairs with IncompleteDate 5,
    ''' and AttachmentCount 4 with AttachmentDate 9. Inserting a member into either half breaks that
    ''' offset.
    ''' </summary>
    Public Enum GlobalDataEntryHomeGrid
        IncompleteCount = 0
        ReviewCount = 1
        HelpCount = 2
        FaxJobCount = 3
        AttachmentCount = 4
        IncompleteDate = 5
        ReviewDate = 6
        HelpDate = 7
        FaxJobDate = 8
        AttachmentDate = 9
    End Enum

    ''' <summary>
    ''' Each member keeps its link in Description and a short label in DefaultValue, both read by
    ''' reflection; the value 0 to 6 only selects the entry. The last two members have no
    ''' DefaultValue, so reading that attribute on them finds none.
    ''' </summary>
    Public Enum RC_URL
        <Description("http://www.company.example/wp-content/uploads/2016/07/Vendor-Comply-Quick-Start-Guide-v1.0.pdf"), DefaultValue("Quick Start")> VC_QuickStart = 0
        <Description("https://attendee.gotowebinar.com/rt/8451034763932056836"), DefaultValue("VC Webinar")> VC_Webinar = 1
        <Description("http://www.company.example/wp-content/uploads/2016/01/SoltaZo-Updating-an-Expiring-Credit-Card-v2.0.pdf"), DefaultValue("Update Credit Card")> UpdateExpired_CC = 2
        <Description("http://www.company.example/wp-content/uploads/2016/03/SoltaZo-Billing-Issue.pdf"), DefaultValue("Address Billing Issue")> AddressingBillingIssue = 3
        <Description("https://test.iq.example:4243/qps"), DefaultValue("UDC_BRIVANO_TEST")> MBSIQ_Ticket = 4
        <Description("https://web.product.example/Images/RISCKeyCodeFees.pdf")> RISC_Fees = 5
        <Description("http://www.company.example/privacy/")> PrivacyPolicy = 6
    End Enum

    ''' <summary>
    ''' The Descriptions hold user-facing titles, prompts and messages, and the numbers only select
    ''' one; 59 is unnamed. Attribute arguments must be constants, and VB folds text joined with
    ''' &amp; and vbNewLine into one constant at compile time, which is why those joins are allowed
    ''' here.
    ''' </summary>
    Public Enum RC_TitleList
        <Description("Cannot Access SoltaZo App Exchange")> NoAccess = 0
        <Description("Under Construction")> UnderConstruction = 1
        ''' <summary>
        ''' The text ends in a dash and a space, so a count appended directly after it reads as one
        ''' phrase, for example "Total Count - 12".
        ''' </summary>
        <Description("Total Count - ")> TotalCount = 2
        <Description("Sign Up")> SignUP = 3
        <Description("Please check your Internet Connection before using the SoltaZo Application.")> InternetConnect = 4
        <Description("Please check your Internet Connection before using the SoltaZo Application." & vbNewLine & "If you have any questions or need additional information, please contact SoltaZo Support at Ph: (555) 010-0199 or Email: support@company.example")> ServerError = 5
        <Description("Please contact SoltaZo Support at Ph: (555) 010-0199 or Email: support@company.example")> Support = 6
        <Description("Please contact SoltaZo Sales at Ph: (555) 010-0199 or Email: sales@company.example")> Sales = 7
        <Description("Session Timeout Warning")> SessionExpire = 8
        <Description("By using Asset Recovery Delete all tasks will be cleared." & vbNewLine & "Are you sure you want to proceed?")> ARDelete = 9
        ''' <summary>
        ''' The 15-minute wait appears only in this message text; nothing in this enum enforces it.
        ''' </summary>
        <Description("The report may take a few minutes to show up in the attachments list. If one has been generated prior, this will not overwrite the existing one. Once the process starts, you will not be able to create another report for 15 minutes. Would you still like to generate a report?")> ARGenerate = 10
        <Description("There are active actions open on this assignment. Closing the assignment will close the active actions without saving changes. Would you like to continue?")> AD_Closing = 11
        <Description("There is an active action open on this assignment, all changes will be lost. Click 'OK' to continue, click 'Cancel' to return to the active action.")> Action_Closing = 12
        <Description("A test is already in progress for this user.")> UserTestCheck = 13
        ''' <summary>
        ''' The limit is stored as the text "20MB", not as a number, so any size comparison must
        ''' parse it first.
        ''' </summary>
        <Description("20MB")> MaxFileSizeLimit = 14
        <Description("This is a private system for the use of CalmeTec Corp. or their authorized users. All others are prohibited from using the system information therin or thereon in any manner. The unauthorized entry or use of the system or information thereon will be reported to the appropriate legal authorities for the purpose of criminal prosecution and may subject the violater to civil liability and lawsuit. Click link to view CalmeTec Corp. complete Privacy Policy.")> PrivacyPolicy = 15
        <Description("Login")> Login = 16
        <Description("User Settings")> UserSettings = 17
        <Description("Would you like to make all future updates private? This setting can be changed at any time on the User Settings page.")> PrivateUpdateOption = 18
        <Description("Would you like to make all future notes private? This setting can be changed at any time on the User Settings page.")> PrivateNoteOption = 19
        <Description("Assignment Debtor")> AssignmentDebtorEdit = 20
        <Description("Assignment Client")> AssignmentClientEdit = 21
        <Description("Assignment Asset")> AssignmentAssetEdit = 22
        <Description("Assignment Activity")> AssignmentActivity = 23
        <Description("Assignment Invoice")> AssignmentInvoice = 24
        <Description("Assignment History")> AssignmentHistory = 25
        <Description("Agent Instructions")> AgentInstructions = 26
        <Description("Lender Instructions")> LenderInstructions = 27
        <Description("Quick Update")> QuickUpdate = 28
        <Description("Add Update")> AssignmentUpdate = 29
        <Description("Add Note")> AssignmentNote = 30
        <Description("LPR Locates")> Locates = 31
        <Description("Assignment Pictures")> AssignmentPictures = 32
        <Description("Revised Asset Recovery")> RevisedAssetRecovery = 33
        <Description("SoltaZo App Exchange")> SoltaZo = 34
        <Description("WELCOME TO SOLTAZO APP EXCHANGE")> InitialSetup = 35
        <Description("You must first activate the RC Office app before you can start working on other apps. If you have any questions please contact SoltaZo Support.")> InitialSetupModules = 36
        <Description("Additional app access is restricted until RC Office activation is complete.")> InitialRCDSetup = 37
        <Description("Required App")> MandatoryModule = 38
        <Description("Activated Apps")> ActiveModule = 39
        <Description("At least one user is required for activating the app.")> ModuleActivationCheck = 40
        <Description("All the payments made are non refundable and the users cannot access the app any more. Do you want to confirm the de activation?")> ModulePayments = 41
        <Description("Users that are missing required information.")> ModuleNonEligibleUsers = 42
        <Description("Available apps for Activation.")> NonActiveModules = 43
        <Description("Deleting the primary card will result in de activation of the apps.")> PrimaryCCRemoval = 44
        <Description("Notification Email and Phone is required before setting up users for app.")> NotificationEmail = 45
        <Description("Additional app access is restricted until activation is complete.")> Activation_Check = 46
        <Description("App Exchange")> Modules = 47
        <Description("App History")> ModuleHistory = 48
        <Description("Company Options")> CompanyOptions = 49
        <Description("Location Maintenance")> LocationMaintenance = 50
        <Description("Location Options")> LocationOptions = 51
        <Description("Setup PDF Items")> CustomPDFItemsSetup = 52
        <Description("Apps Administration")> ModulesAdministration = 53
        <Description("Assignment Actions History")> AssignmentActionsHistory = 54
        ''' <summary>
        ''' A doubled quote inside a VB string literal yields a single quote character, so the
        ''' displayed text shows the status name in quotes.
        ''' </summary>
        <Description("This action will send the asset to ""Recovered Pending"" Would you like to continue?")> ContinueOnHook = 55
        <Description("This action will remove the asset from ""On Hook"" Would you like to continue?")> ReverseOnHook = 56
        <Description("This Password Restriction already exists.")> ExistingPasswordRestriction = 57
        <Description("All the users within the company are required to change their passwords upon next login. Do you wish to continue?")> SavePasswordRestriction = 58
        <Description("Access Denied")> AccessDenied = 60
        <Description("SoltaZo Auto")> SoltaZoAuto = 61
        <Description("Home")> Home = 62
    End Enum

    ''' <summary>
    ''' Hint texts for input fields. Here + and &amp; both join strings, and vbNewLine puts the
    ''' example on its own line below the hint.
    ''' </summary>
    Public Enum RC_ToolTip
        <Description("Ex: Johnsmith@mycompany.com")> Email = 0
        <Description("Ex: 1234 Main St.")> Address = 1
        <Description("Please enter a valid city." + vbNewLine + " - Ex. Phoenix")> City = 2
        <Description("Please enter your state from the dropdown.")> State = 3
        <Description("Please enter a valid zip code only containing numbers." + vbNewLine + " - Ex. 85009")> Zipcode = 4
        <Description("Please enter a country from the dropdown.")> Country = 5
        <Description("Please enter a valid name between 1 and 50 characters in length with no special characters.")> Name = 6
        <Description("Please enter a phone type from the dropdown.")> PhoneType = 7
        <Description("Please enter 10 digits including area code.")> Phone = 8
    End Enum

    ''' <summary>
    ''' Several members share one value: 8346 appears three times and 11036 twice. VB allows this,
    ''' but ToString or Enum.GetName on such a value returns just one of the names, so the name read
    ''' back from those numbers may not be the one that was set. Comparisons by value still work.
    ''' </summary>
    Public Enum CompanyID
        CALMETEC = 1
        InternationalRecoverySystems = 830
        LibertyRecovery = 23380
        UnitedAutoRecovery = 6687
        ABCRecovery = 8698
        CallariaDemoClient = 15881
        ENTCreditUnion = 15387
        MillenniumCapitalAndRecovery = 16104
        RISC = 22620
        CFS = 7262
        Windsor = 13846
        PRA = 17959
        MVTRAC = 19475
        FindJohnDoe = 19652
        PKWills = 28991
        CallariaImporter = 21453
        CallariaBranch = 26881
        OutsourceDemo = 20743
        RemarketingSolutions = 13954
        DelMar = 23296
        AZFCU = 14757
        BofA = 10734
        CAG = 16101
        Callaria = 8346
        DSFCU = 11036
        Finance = 12809
        GECapital = 10370
        Millennium = 16307
        TestClient = 5856
        PARNorthAmerica = 11037
        PAR_Prod = 11644
        SportsTrend = 26886
        DesertSchoolsFederalCUOnline = 11036
        CallariaOnline = 8346
        WellsFargo = 10372
        GARDERAOnline = 17193
        ClientDemo = 19303
        AllyOnlineTest = 24381
        AllyOnlineProduction = 27276
        SCUSA = 17167
        Selrozo = 30976
        VallaTor_Test = 31389
        VallaTor_Production = 31707
        Talvedex = 31445
        Talvedex_Prod = 33099
        MaseratiCapital = 31847
        MaseratiCapital_Prod = 40538
        OneMainRemarketing = 8346
        CLA_Test = 31386
        CLA_Prod = 32480
        SpringLeaf = 36539
        Genco = 32787
        carmax = 30891
        MTS = 34208
        Veros_Test = 31809
        Veros = 39218
        Exeter_Test = 31630
        Exeter_Production = 35606
        WFDS_Test = 32254
        WFDS_Production = 47424
    End Enum

    ''' <summary>
    ''' NA = 0 is the default. 4, 17 and 20 to 26 are unnamed, so a new member cannot be numbered by
    ''' counting lines. These numbers are independent of CompanyID.
    ''' </summary>
    Public Enum CompanyRestrictionType
        NA = 0
        CallariaOnline = 1
        PAR = 2
        DesertSchools = 3
        WellsFargo = 5
        GARDERAOnline = 6
        SCUSA = 7
        AZFCU = 8
        MDavis = 9
        PAR_SCUSA = 10
        Millennium = 11
        CFS = 12
        Ally = 13
        Selrozo = 14
        CarMax = 15
        VallaTor = 16
        Exeter = 18
        Crescent = 19
        CLA = 27
        Genco = 28
        GenericOnlineClient = 29
        SpringLeaf = 30
        TideWater = 31
        AmericanHonda = 32
        WFDS = 33
    End Enum

    ''' <summary>
    ''' Prorated has no explicit value and becomes 2, one above FullPayment.
    ''' </summary>
    Public Enum PaymentType
        <Description("Full Payment")> FullPayment = 1
        <Description("Prorated Payment")> Prorated
    End Enum

    ''' <summary>
    ''' Values count 1, 2 and 3 and are not months: SemiAnnual is 2, not 6. Only the Description
    ''' text says how long a cycle lasts.
    ''' </summary>
    Public Enum BillingCycle
        <Description("Every Month")> Monthly = 1
        <Description("Every Six Months")> SemiAnnual
        <Description("Every Year")> Annual
    End Enum

    ''' <summary>
    ''' Position gives ReadyForSync 2, Synced 3 and Errored 4. Nothing is 0, so an unset status is
    ''' none of these.
    ''' </summary>
    Public Enum SyncStatus
        NotReadyForSync = 1
        ReadyForSync
        Synced
        Errored
    End Enum

    ''' <summary>
    ''' NotReachable = 0 is the default, so a status never filled in reads as unreachable. The other
    ''' two become 1 and 2.
    ''' </summary>
    Public Enum NetworkStatus
        NotReachable = 0
        ReachableViaCarrierDataNetwork
        ReachableViaWiFiNetwork
    End Enum

    Public Enum CompanyImageType
        Invoice = 1
        VendorRelease = 2
    End Enum

    ''' <summary>
    ''' Has the same three names and values, 1 to 3, as MasterBusinessRules.
    ''' </summary>
    Public Enum OutsourceRuleType
        InvoiceCreateRules = 1
        OutsourceRules = 2
        AssetRecoveryRules = 3
    End Enum
    ''' <summary>
    ''' TransportManagment takes its value, 3, from CompanyType.Administration. The reference is
    ''' resolved at compile time, so changing that CompanyType member changes this one as well.
    ''' </summary>
    Public Enum TransportRelationsShipType
        TransportClient = 1
        TransportVendor = 2
        TransportManagment = CompanyType.Administration
    End Enum
    ''' <summary>
    ''' Position makes None 4 and NotProcessed 5. The default 0 is therefore not None, and an unset
    ''' value matches no member.
    ''' </summary>
    Public Enum PersonalPropertyStatus
        Stored = 1
        Returned
        Disposed
        None
        NotProcessed
    End Enum

    ''' <summary>
    ''' NA is -1. In Visual Basic, CInt(True) is -1, so a Boolean turned into this enum through CInt
    ''' gives NA rather than Enable; False gives 0, which is Disable.
    ''' </summary>
    Public Enum EnableDisable
        <Description("NA/Unknown")> NA = -1
        <Description("Disable")> Disable = 0
        <Description("Enable")> Enable = 1
    End Enum

    ''' <summary>
    ''' Two members are negative: Unselected -1 and Other -2. SelectionFalse = 0 is the default. A
    ''' Boolean passed through CInt gives -1 for True, which lands on Unselected, not SelectionTrue.
    ''' </summary>
    Public Enum SelectionStatus
        Unselected = -1
        SelectionFalse = 0
        SelectionTrue = 1
        Other = -2
    End Enum

    ''' <summary>
    ''' Yes and No keep the 1 and 0 of a bit, while NoSelection (-1) and Unknown (2) sit outside it.
    ''' No = 0 is the default, and CInt(True), which is -1, maps to NoSelection here.
    ''' </summary>
    Public Enum YesNo

        <Description("N/A")> NoSelection = -1
        <Description("No")> No = 0
        <Description("Yes")> Yes = 1
        <Description("Unknown")> Unknown = 2

    End Enum

    ''' <summary>
    ''' Single_IP = 0 is also the default, so a restriction whose type was never set reads as
    ''' Single_IP.
    ''' </summary>
    Public Enum IPRestrictionType
        <Description("Single")> Single_IP = 0
        <Description("Range")> Range = 1
    End Enum

    ''' <summary>
    ''' These values are the hundreds digit of the ChildSettings members grouped under them; for
    ''' example, AssignmentTabSettings 2 covers ChildSettings 200 to 210.
    ''' </summary>
    Public Enum MasterSettings
        <Description("Window Settings")> WindowSettings = 1
        <Description("Assignment Tab Settings")> AssignmentTabSettings = 2
        <Description("Private Update Settings")> PrivateUpdateSettings = 3
        <Description("Private Note Settings")> PrivateNoteSettings = 4
    End Enum

    Public Enum Macro
        <Description("Quick Update")> QuickUpdate = 1
    End Enum

    ''' <summary>
    ''' Explicit 1 to 8 in order. Nothing is 0, so an unset disposition matches no member.
    ''' </summary>
    Public Enum LotDispositionStatus
        NewInventory = 1
        Deliver = 2
        Pickup = 3
        Hold = 4
        Redeem = 5
        Complete = 6
        Closed = 7
        Reinstate = 8
    End Enum

    ''' <summary>
    ''' Declared As Integer, which is also the default underlying type. AllCKE = 1000 stands apart
    ''' from the individual kinds (1, 8, 9 and 11 to 13), so a test for it has to compare with 1000,
    ''' not with a range.
    ''' </summary>
    Public Enum KeyCodeRequestType As Integer
        RISCRequest = 1
        CKEStandard = 8
        CKETransLaser = 9
        CKEProxKeyDelivered = 11
        CKEProxKeyBMWMercedes = 12
        CKECustomType = 13
        AllCKE = 1000
    End Enum

    ''' <summary>
    ''' _New carries a leading underscore because New is a reserved word in Visual Basic. The
    ''' underscore is part of the member name, so ToString yields "_New".
    ''' </summary>
    Public Enum KeyCodeRequestProcessStatus As Integer
        _New = 1
        Active = 2
        Hold = 3
        Closed = 4
        Cancel = 5
        Completed = 6
        Credit = 7
        Retry = 8
        Pending = 9
    End Enum

    Public Enum KeyCodeRequestProvider
        RISC = 1
        RCS = 2
        CKE = 3
    End Enum

    ''' <summary>
    ''' No = 0 is the default, and Completed = 2 is a third state beyond the yes/no pair.
    ''' </summary>
    Public Enum UserAuditStatus
        No = 0
        Yes = 1
        Completed = 2
    End Enum

    ''' <summary>
    ''' Starts at 52, so position makes PersonalProperty 53, ScheduleDeliveryPickup 54 and
    ''' AssetRedemption 55. These do not match RCRoles, where PersonalProperty is 50.
    ''' </summary>
    Public Enum Form
        AssetRecovery_RC = 52
        PersonalProperty
        ScheduleDeliveryPickup
        AssetRedemption
    End Enum

    Public Enum FormName
        AssignmentNew = 1
        AssignmentDetail = 2
        FaxProcessing = 3
    End Enum

    ''' <summary>
    ''' Web 1, Win 2 and RC 3; OriginApplicationType puts Web at 0 instead.
    ''' </summary>
    Public Enum FormType
        Web = 1
        Win = 2
        RC = 3
    End Enum

    ''' <summary>
    ''' 15 is unnamed, so CoSignerWork is 16. Numbers differ from DebtorType even where the names
    ''' match: Relative is 5 here and 4 there, Spouse 7 here and 10 there.
    ''' </summary>
    Public Enum AddressType
        Home = 1
        Work = 2
        Other = 3
        Neighbor = 4
        Relative = 5
        aFriend = 6
        Spouse = 7
        ThirdParty = 8
        HomeHistory = 9
        DRNHit = 10
        OutsourceAddress = 11
        VendorAdded = 12
        Garaging = 13
        RunAddress = 14
        CoSignerWork = 16
    End Enum

    'Constant values should be in order 
    Public Enum PhoneNumberType
        ''' <summary>
        ''' Each member carries a second code in DefaultValue that does not follow the enum value:
        ''' Home is 2 but carries "4", Mobile is 3 with "2", and a3rdParty is 7 with "5". Only None,
        ''' Work and DoNotCall have the two agree, so code that needs the second code must read the
        ''' attribute rather than reuse the number.
        ''' </summary>
        <DefaultValue("0")> None = 0
        <DefaultValue("1")> Work = 1
        <DefaultValue("4")> Home = 2
        <DefaultValue("2")> Mobile = 3
        <DefaultValue("6")> Fax = 4
        <DefaultValue("3")> Alternate = 5
        <DefaultValue("7")> Other = 6
        <DefaultValue("5")> a3rdParty = 7
        <DefaultValue("8")> DoNotCall = 8
    End Enum
    ''' <summary>
    ''' Position runs from NotStarted 1 to AutoArchive 6: Incomplete 2, Complete_NotMapped 3,
    ''' Complete_Mapped 4 and ManualArchive 5.
    ''' </summary>
    Public Enum AutoSignUpStatus
        NotStarted = 1
        Incomplete
        Complete_NotMapped
        Complete_Mapped
        ManualArchive
        AutoArchive
    End Enum

    Public Enum AutoSignupFeeType
        RecurringFee = 1
        OneTimeFee = 2
    End Enum

    ''' <summary>
    ''' InProgress = 0 is the default, and 1 to 5 follow the listed order.
    ''' </summary>
    Public Enum QuestionnaireRecordStatus
        InProgress = 0
        Completed = 1
        Reviewed = 2
        Needs_Approval = 3
        Approved = 4
        Archived = 5
    End Enum

    ''' <summary>
    ''' NotSelected = 0 is the default and displays as "N/A". Values 1 to 10 are explicit.
    ''' </summary>
    Public Enum KeyStatus
        <Description("N/A")> NotSelected = 0
        <Description("Obtained From Debtor")> ObtainedFromDebtor = 1
        <Description("Vendor Provided")> VendorProvided = 2
        <Description("Vendor To Provide")> VendorToProvide = 3
        <Description("No Keys Provided")> NoKeysProvided = 4
        <Description("Customer")> Customer = 5
        <Description("Key Vendor")> KeyVendor = 6
        <Description("Locksmith")> Locksmith = 7
        <Description("Dealership")> Dealership = 8
        <Description("Client Provided")> ClientProvided = 9
        <Description("Client To Provide")> ClientToProvide = 10
    End Enum

    ''' <summary>
    ''' Yes is 1 and No is 2, unlike YesNo, where No is 0; the third member is 3.
    ''' </summary>
    Public Enum KeyStatusFilter
        Yes = 1
        No
        Ally
    End Enum

    ''' <summary>
    ''' Only the first member is explicit, so the four codes are 1 to 4 in line order.
    ''' </summary>
    Public Enum OpenLaneFileType
        INV = 1
        INSPECT
        CONSIGN
        CONSPECT
    End Enum

    'Constant values should be in order 
    Public Enum ActivityType
        ''' <summary>
        ''' Only AssetRecovery is explicit, so PreRecoveryEvaluation 2, OnHook 3 and Incident 4 come
        ''' from line position alone, and inserting a member would shift them.
        ''' </summary>
        AssetRecovery = 1
        PreRecoveryEvaluation
        OnHook
        Incident
    End Enum

    'Constant values should be in order 
    Public Enum ARQueueStatus
        ''' <summary>
        ''' NotStarted = 0 is the default. Completed 1, Retry 2, Failed 3 and Inprogess 4 come from
        ''' position only.
        ''' </summary>
        NotStarted = 0
        Completed
        Retry
        Failed
        Inprogess
    End Enum

    'Constant values should be in order 
    Public Enum ARDelete
        ''' <summary>
        ''' Full = 0 is the default, and AR becomes 1. RC_TitleList has a member also named ARDelete
        ''' that has no connection to this type.
        ''' </summary>
        Full = 0
        AR
    End Enum

    'Constant values should be in order 
    Public Enum AR_Page
        ''' <summary>
        ''' NoCurrentPage = 0 marks the absence of a page and is the default. The pages run by
        ''' position from General 1 to Mileage 6.
        ''' </summary>
        NoCurrentPage = 0
        General
        RecoveryAddress
        StorageLot
        AgencyInfo
        Keys
        Mileage
    End Enum

    ''' <summary>
    ''' Position gives 1 to 11. The four interior kinds are 1 to 4 and the matching exterior kinds 5
    ''' to 8, so each exterior kind is its interior kind plus 4 (ScratchInterior 1, ScratchExterior
    ''' 5). Stained 9, Chip 10 and Broken 11 have no pair.
    ''' </summary>
    Public Enum DamageType
        ScratchInterior = 1
        DingInterior
        DentInterior
        SevereDamageInterior
        ScratchExterior
        DingExterior
        DentExterior
        SevereDamageExterior
        Stained
        Chip
        Broken
    End Enum

    ''' <summary>
    ''' Position gives 1 to 44, grouped by area: exterior panels 1 to 25 (FrontBumper to
    ''' RightRearQuarterPanel), interior surfaces 26 to 32 (Dash to Fabric), glass 33 to 39
    ''' (Windshield to RearWindshield), then 40 to 44. ArchiveType's damage-photo blocks list the
    ''' same locations in the same order.
    ''' </summary>
    Public Enum DamageLocation
        FrontBumper = 1
        Grill
        Headlights
        FrontSplashPan
        HoodDeckLid
        Roof
        LeftFrontFender
        LeftFrontDoor
        LeftRearFender
        LeftRearDoor
        RightRearFender
        RightRearDoor
        RightFrontFender
        RightFrontDoor
        TruckLid
        TailGate
        TailLights
        RearSplashPan
        RearBumper
        RearDoors
        TruckBed
        LeftFrontQuarterPanel
        LeftRearQuarterPanel
        RightFrontQuarterPanel
        RightRearQuarterPanel
        Dash
        FrontSeats
        RearSeats
        DoorPanels
        MatsCarpet
        Headliner
        Fabric
        Windshield
        RearViewMirror
        LeftFrontWindow
        LeftRearWindow
        RightFrontWindow
        RightRearWindow
        RearWindshield
        SteeringColumn
        Engine
        GasTank
        JetNozzleTrim
        IntakeGrate
    End Enum

    ''' <summary>
    ''' NotTaken 1 to Uploaded 3. Nothing is 0, so an unset status is none of them.
    ''' </summary>
    Enum PictureStatus
        NotTaken = 1
        Taken = 2
        Uploaded = 3
    End Enum
    ''' <summary>
    ''' BrivaNo_Version follows Login by position and becomes 2. Logout 7 and ARFormNotification 27
    ''' are explicit.
    ''' </summary>
    Public Enum EventType
        Login = 1
        BrivaNo_Version
        Logout = 7
        ARFormNotification = 27
    End Enum
    ''' <summary>
    ''' DirectVPN becomes 2. After RCO = 4, the next two become 5 and 6, and 3 is unnamed.
    ''' </summary>
    Public Enum EventCategory
        DirectIP = 1
        DirectVPN
        RCO = 4
        Android
        IOS
    End Enum

    ''' <summary>
    ''' There are three bands: open and delivery events 1 to 7, the pair at 20 and 21, and service
    ''' events from 100. In the last band, position runs from VWSAutoAcceptAssignment 101 to
    ''' SLWSAttachmentQueue 110.
    ''' </summary>
    Public Enum UserEventCatType
        OpenWebAssignment = 1
        OpenWebAttachment
        OpenWebPictureAttachment
        OpenWinAssignment
        OpenWinAttachment
        OpenWinPictureAttachment
        CompletedAssetDelivery
        EnableBlackBook = 20
        DisableBlackBook = 21

        VWSManualAcceptAssignment = 100
        VWSAutoAcceptAssignment
        VWSAddRecovery
        VWSNewStatusChanges
        VWSRecoveredAssetVerification
        VWSDeleteRecovery
        VWSGetAgentRecoveries
        VWSAddAssignmentAgent
        VWSSCUSALPRTransfer
        SLWSSendAssignment
        SLWSAttachmentQueue
    End Enum

    ''' <summary>
    ''' AssignmentReassignCloseOriginal and BlackBook follow 24 by position and become 25 and 26.
    ''' </summary>
    Public Enum UserEventType
        Tracking = 10
        AssignmentReassignKeepOriginal = 24
        AssignmentReassignCloseOriginal
        BlackBook
        VendorWebServices = 100
    End Enum

    ''' <summary>
    ''' CARS_FC displays as "CARS" through its Description. CARS has no Description, so its name
    ''' also reads "CARS", and the two differ only by value, 1 and 2.
    ''' </summary>
    Public Enum CertificationTestCompany
        <Description("CARS")> CARS_FC = 1
        CARS = 2
    End Enum
    Public Enum CertificationCompanyType
        Vendor = 1
        Forwarder = 2
    End Enum

    ''' <summary>
    ''' Position runs 1 to 5 (Attachment 2, Action 3), with AssignmentAccessRestriction pinned at 6.
    ''' TransportTrack swaps the pair, with Action 2 and Attachment 3, so the two track enums cannot
    ''' be cast into each other.
    ''' </summary>
    Public Enum AssignmentTrack
        Assignment = 1
        Attachment
        Action
        Taak
        ActionAcknowledgement
        AssignmentAccessRestriction = 6
    End Enum

    ''' <summary>
    ''' Sub-track values sit in the 6000s beside AssignmentTrack.AssignmentAccessRestriction = 6,
    ''' just as TransportSubTrack.Open = 1001 sits beside TransportTrack.Transport = 1.
    ''' </summary>
    Public Enum AssignmentSubTrack
        MasterLockout = 6001
        RequiredCertification = 6002
        UserAccessRestriction = 6003
    End Enum

    Public Enum AssignmentHistoryType
        RCMForceRecoveryRemove = 1
        <Description("KeysConfirmation")> KeysConfirmation
    End Enum

    Public Enum TransportTrack
        Transport = 1
        Action
        Attachment
    End Enum
    Public Enum TransportSubTrack
        Open = 1001
    End Enum


    ''' <summary>
    ''' All = 0 is the default, and position gives Note 2 and UrgentNote 3. AudioUpdateType uses the
    ''' same 1 and 2 for Update and Note.
    ''' </summary>
    Public Enum AssignmentActivityTypes
        <Description("All")> All = 0
        <Description("Update")> Update = 1
        <Description("Note")> Note
        <Description("Urgent Note")> UrgentNote
    End Enum

    ''' <summary>
    ''' Photo = 2 is declared after PersonalPropertyReport, yet its value still falls between
    ''' Assignment 1 and ConditionReport 3. The run after ConditionReport gives DeliveryReport 4 and
    ''' PersonalPropertyReport 5, and the run after VoluntarySurrenderReport = 6 reaches
    ''' DebtorRelease 24. 25 and 33 are unnamed.
    ''' </summary>
    Public Enum AttachmentType
        Assignment = 1
        ConditionReport = 3
        DeliveryReport
        PersonalPropertyReport
        Photo = 2
        VoluntarySurrenderReport = 6
        RecoveryReport
        CollateralStorageReport
        RedemptionReport
        MVR
        Misc
        Closed
        Hold
        Release
        CreditBureau
        ImpoundDocuments
        MaporDirections
        Receipt
        OriginalAssignmentDocs
        RecoveryDocs
        FeeRequest
        LegalDocs
        NewAddress
        DebtorRelease
        PPRedemptionReport = 26
        KeyCode
        SignedAssetDelivery
        SignedPersonalProperty
        SignedConditionReport
        SignedRedemptionOrder
        BidForm
        FirstUpdate = 34
        KeyReceipt = 35
        Acknowledgment = 36
        ReleaseForm = 37
        AssignmentTypeChanged = 38
        PriosCR = 39
        PriosPersonalProp = 40
        PriosInvoice = 41
        PreviousNotes = 42
        Title = 43
        PriosAD = 44
        PriosRO = 45
        NoticeOfSeizure = 46
        SignedRelease = 47
        ''' <summary>
        ''' 48 to 53 are unnamed. SignedRelease 47 and SignedKeyReceipt 54 also appear in
        ''' ArchiveType, but there they are 21 and 20.
        ''' </summary>
        SignedKeyReceipt = 54
    End Enum

    ''' <summary>
    ''' Explicit 0 to 10, after which position continues: InvoiceRefNo 11, AssignmentStatus 12, and
    ''' so on to LegalOwner 24. LastSix = 0 is the default.
    ''' </summary>
    Public Enum AssignmentSearch_Controls
        <Description("Last Six VIN")> LastSix = 0
        <Description("VIN")> VIN = 1
        <Description("Asset Year")> Year = 2
        <Description("Make")> Make = 3
        <Description("Model")> Model = 4
        <Description("Serial No")> SerialNo = 5
        <Description("Brivano ID")> AssignmentIdentity = 6
        <Description("First Name")> FirstName = 7
        <Description("Last Name")> LastName = 8
        <Description("License No")> LicenseNo = 9
        <Description("Client Acct No")> ClientAcctNo = 10
        <Description("Invoice Ref No")> InvoiceRefNo
        <Description("Assignment Status")> AssignmentStatus
        <Description("Assignment Type")> AssignmentType
        <Description("Client")> ClientCompany
        <Description("Client Location")> ClientLocation
        <Description("Recovery Location")> RecoveryLocation
        <Description("Adjuster")> Adjuster
        <Description("Debtor State")> DebtorState
        <Description("Recovery State")> RecoveryState
        <Description("Date Type")> DateType
        <Description("History")> History
        <Description("Debtor Phone")> DebtorPhone
        <Description("License State")> LicenseState
        <Description("Legal Owner")> LegalOwner
    End Enum
    Public Enum AssignmentEditAction
        AssignmentType = 0
        SpecialInstructions = 1
    End Enum
    ''' <summary>
    ''' DispatchToAgent = 1 starts a run by position. Counting down, Allow_RCO_Recovery lands on 57,
    ''' so the explicit PRE_RecoveryCheck = 58 agrees with position, and the last three become 59,
    ''' 60 and 61. A member added above PRE_RecoveryCheck would push Allow_RCO_Recovery to 58 as
    ''' well, and two members would share that value.
    ''' </summary>
    Public Enum AssignmentActionsMenu
        <Description("Dispatch To Agent")> DispatchToAgent = 1
        <Description("Run Sheet")> RunSheet
        <Description("Close")> Close
        <Description("Hold")> Hold
        <Description("Suspend")> Suspend
        <Description("Reactivate")> Reactivate
        <Description("Send To History")> SendToHistory
        <Description("Assignment Update")> AssignmentUpdate
        <Description("Create Invoice")> CreateInvoice
        <Description("Assignment Request")> AssignmentRequest
        <Description("ActionLog Item")> ActionLogItem
        <Description("Approve Fee")> ApproveFee
        <Description("Notice Of Intent")> NoticeOfIntent
        <Description("Relase Form")> ReleaseForm
        <Description("Asset Recovery")> AssetRecovery
        <Description("Condition Report")> ConditionReport
        <Description("Personal Property")> PersonalProperty
        <Description("Asset Delivery")> AssetDelivery
        <Description("Asset Pick Up")> AssetPickUp
        <Description("Asset Hold")> AssetHold
        <Description("Redemption")> RedemptionOrder
        <Description("Send To Inventory")> SendToInventory
        <Description("Pre Recovery Evaluation")> PreRecoveryEvaluation
        <Description("Re Assign")> ReAssign
        <Description("Void")> Void
        <Description("Complete Assignment")> CompleteAssignment
        <Description("Accept")> Accept
        <Description("Request Close")> RequestClose
        <Description("Request Update")> RequestUpdate
        <Description("Accept Release Form")> AcceptRelease
        <Description("View Release Form")> ViewRelease
        <Description("Remove TT Hold")> RemoveTTHold
        <Description("Delay Transfer")> DelayTransfer
        <Description("Allow Invoice")> AllowInvoice
        <Description("Smart Auction")> SmartAuction
        <Description("Smart Auction Inspection")> SmartAuctionInspection
        <Description("Lot Inventory Hold")> LotInventoryHold
        <Description("Request CR")> RequestCR
        <Description("Resend CR")> ResendCR
        <Description("Delay Tier Transfer")> DelayTierTransfer
        <Description("React. For Recovery")> ReactForRecovery
        <Description("Impound Request")> ImpoundRequest
        <Description("Key Code Request")> KeyCodeRequest
        <Description("On Hook")> OnHook
        <Description("Incident")> Incident
        <Description("Reject Assignment")> RejectAssignment
        <Description("Place In Dispatch Pending")> PlaceInDispatchPending
        <Description("Transfer To Location")> TransferToLocation
        <Description("Accept Close")> AcceptClose
        <Description("Remove From History")> RemoveFromHistory
        <Description("Signature")> Signature
        <Description("AR Modification")> AssetRecoveryModification
        <Description("Key Code External Confirmation")> KeyCodeConfirmation
        <Description("Asset Condition Audit")> AssetConditionAudit
        <Description("Assignment Outsource")> AssignmentOutousrce
        <Description("Assignment Photos")> AssignmentPhotos
        <Description("Allow RC Office Recovery")> Allow_RCO_Recovery
        ''' <summary>
        ''' The only member here without a Description, so reading that attribute on it finds none.
        ''' </summary>
        PRE_RecoveryCheck = 58
        <Description("Reverse On Hook")> ReverseOnHook
        <Description("Key Order Form")> OrderKeys
        ''' <summary>
        ''' It is 61 here, whereas RCRoles.ScheduleDelivery_Pickup is 53: the same name under a
        ''' separate numbering.
        ''' </summary>
        <Description("Schedule Delivery Pickup")> ScheduleDelivery_Pickup
    End Enum

    ''' <summary>
    ''' Failed 1 and Success 2, whereas WebServiceStatus has Failed at 0.
    ''' </summary>
    Public Enum VinCheckStatus
        Failed = 1
        Success
    End Enum
    ''' <summary>
    ''' Position runs from Incomplete 0 to SkipUnassigned 15, followed by two explicit bands, 101 to
    ''' 103 and 1000 to 1002, each continuing by position from its first member. Incomplete = 0 is
    ''' the default. NotificationSubType repeats 0 to 12 with the same names through
    ''' WebServiceMessageType.
    ''' </summary>
    Public Enum AssignmentStatus
        Incomplete = 0
        Dispatch
        ''' <summary>
        ''' New is a reserved word in Visual Basic, so the member carries a prefix, and its
        ''' Description supplies the display text "New".
        ''' </summary>
        <Description("New")> aNew
        Active
        Hold
        Suspend
        Recovered
        Closed
        History
        Rejected
        Review
        Help
        Void
        SkipPending
        SkipApproved
        SkipUnassigned
        <Description("Un Accepted")> Unaccepted = 101
        <Description("Pre Placement")> PrePlacement
        <Description("Pending Releases")> PendingReleases
        <Description("All Active")> AllActive = 1000
        <Description("Close Requested")> CloseRequested
        <Description("Dispatch Pending")> DispatchPending
    End Enum
    ''' <summary>
    ''' No values are explicit, so StatusUpdateHold is 0 and also the default, and the rest are 1 to
    ''' 3.
    ''' </summary>
    Public Enum AssignmentStatusUpdateAction
        StatusUpdateHold
        ReactivateFromHold
        StatusUpdateClose
        ReactivateFromClose
    End Enum

    ''' <summary>
    ''' OrderIsOpen is 0 and the default; the others are 1 to 3 by position.
    ''' </summary>
    Public Enum AssignmentStatusScenario
        <Description("Order is Open!")> OrderIsOpen
        <Description("Recovered - Pending")> RecoveryPending
        <Description("Asset Recovered")> AssetRecovered
        <Description("Asset Closed/Close Requested/On Hold")> Closed_Hold
    End Enum

    ''' <summary>
    ''' Jpeg 0 to Automatic 3, with Jpeg as the default.
    ''' </summary>
    Public Enum BrowserFormat
        Jpeg
        Png
        Gif
        Automatic
    End Enum

    ''' <summary>
    ''' Failed = 0 is the default, so a status never set reads as Failed rather than NotStarted (2).
    ''' UnknownError = 999 matches WCFErrorCodes.UnknownError and ActionStatus.UnknownError.
    ''' </summary>
    Public Enum WebServiceStatus
        Failed
        Success
        NotStarted
        UnknownError = 999
    End Enum
    ''' <summary>
    ''' _Each carries an underscore because Each is a reserved word in Visual Basic. Mile 2, Days 3
    ''' and Hours 4 follow by position.
    ''' </summary>
    Public Enum ServiceUnit
        _Each = 1
        Mile
        Days
        Hours
    End Enum

    ''' <summary>
    ''' Each value counts quarter turns, so degrees = value × 90: Landscape_180 is 2 × 90 = 180, and
    ''' Portrait_270 is 3 × 90 = 270.
    ''' </summary>
    Public Enum Rotation
        Landscape_0 = 0
        Portrait_90 = 1
        Landscape_180 = 2
        Portrait_270 = 3
    End Enum
    ''' <summary>
    ''' The values are separate bits (1, 2, 4 and 8), so two can be combined with Or and tested with
    ''' And: LeftToRight Or TopToBottom = 3, and 3 And TopToBottom = 2. No Flags attribute is
    ''' applied, so ToString on a combined value prints "3" rather than the member names.
    ''' </summary>
    Public Enum ScanDirection
        LeftToRight = 1
        TopToBottom = 2
        RightToLeft = 4
        BottomToTop = 8
    End Enum
    ''' <summary>
    ''' Only 2 and 3 are named, so the default 0 matches neither.
    ''' </summary>
    Public Enum UserActivityLocationType
        AssignmentAction = 2
        LocationServices = 3
    End Enum

    ''' <summary>
    ''' NotFound = -1 is separate from ServicesOff = 0, which is the default, so an unset value
    ''' reads as off rather than as not found.
    ''' </summary>
    Public Enum LocationServices
        NotFound = -1
        ServicesOff = 0
        ServicesOn = 1
    End Enum

    ''' <summary>
    ''' Most update kinds are their add kind times ten: DebtorAdd 2 and DebtorUpdate 20,
    ''' DebtorAddressAdd 3 and DebtorAddressUpdate 30. The 60s, 70s and 80s likewise sit beside 6, 7
    ''' and 8, and the file kinds start at 100.
    ''' </summary>
    Public Enum VendorWebServiceMessageType
        DebtorAdd = 2
        DebtorUpdate = 20
        DebtorAddressAdd = 3
        DebtorAddressUpdate = 30
        AssetUpdate = 5
        SupplimentUpdate = 6
        AgentRecoveries = 60
        AgentOnHook = 61
        Notes = 7
        AgentUpdates = 70
        StatusChanges = 8
        Notifications = 80
        AssignmentUpdate = 10
        AssetReleaseAccepts = 11
        AgentLotInsert = 12
        LPRHits = 13
        Attachments = 100
        Images = 101
        PositiveDelivery = 102
    End Enum


    Public Enum SearchType
        Company = 1
        CompanyLocation = 2
        Users = 3
    End Enum

    ''' <summary>
    ''' DebtorAdd has no value and becomes 2 from AssignmentAdd = 1; the rest are explicit.
    ''' Recovered 6 and Updates 7 reuse numbers that VendorWebServiceMessageType gives
    ''' SupplimentUpdate and Notes, so a number has meaning only together with the enum it came
    ''' from.
    ''' </summary>
    Public Enum LenderWebServiceMessageType
        AssignmentAdd = 1
        DebtorAdd
        DebtorUpdate = 20
        DebtorAddressAdd = 3
        DebtorAddressUpdate = 30
        AssetUpdate = 5
        Recovered = 6
        Updates = 7
        StatusChanges = 8
        InformationRequests = 9
        LocationUpdate = 10
        AssetReleaseAccepts = 11
        Attachments = 100
        Images = 101
    End Enum

    ''' <summary>
    ''' Explicit 1 to 7. Full and limited users pair as 1 and 2, 4 and 5, and 6 and 7, with
    ''' OnlineClient at 3.
    ''' </summary>
    Public Enum UserVersionType
        FullVersionNone = 1
        LimitedUserNone = 2
        OnlineClient = 3
        FullVersionPrios = 4
        LimitedUserPrios = 5
        FullVersionIntegrated = 6
        LimitedUserIntegrated = 7
    End Enum

    Public Enum UsersActivityType
        Accessed = 1
        Selected = 2
        Changed = 3
        Deleted = 4
    End Enum

    ''' <summary>
    ''' Loading = 0 is the default, so a check that has produced no result reads as Loading.
    ''' </summary>
    Public Enum LineItemValueCheck
        Loading = 0
        Positive = 1
        Negative = 2
        RuleDoesNotExist = 3
    End Enum
    ''' <summary>
    ''' Explicit 1 to 13. A requested close and a completed close are separate members, for example
    ''' UICloseRequested 3 and UIClose 4.
    ''' </summary>
    Public Enum CloseSource
        TierTransfer = 1
        LPRFlip = 2
        UICloseRequested = 3
        UIClose = 4
        ReassignCloseRequested = 5
        ReassignClose = 6
        ImportClose = 7
        ClosefromRecovery = 8
        BatchFileClose = 9
        SLWSCloseRequested = 10
        SLWSClose = 11
        ClosefromOutsourceUI = 12
        VWSClose = 13
    End Enum
    Public Enum ErrorProcess
        AllyCollections = 1
        AllyRecovery
    End Enum

    ''' <summary>
    ''' Position runs from AutoCreated 1 to Voided 14. InvoiceStatus is a separate enum in which
    ''' Voided is 13.
    ''' </summary>
    Public Enum iRepoInvoiceStatus
        AutoCreated = 1
        AutoCreatedEdited
        ReSubmitted
        Pending
        SendToAP
        Retracted
        Rejected
        UnAccepted
        Accepted
        Hold
        PreApproved
        ClerkApproved
        NoExport
        Voided
    End Enum

    ''' <summary>
    ''' Failed = 0 is the default, so an error code never set reads as Failed, and Success is 1.
    ''' Position runs up to Refresh 25. Explicit anchors then start bands: 999, then 1000 (invoice
    ''' checks to ConcurrencyIDCheck 1015), 2000 (up to 2002), 3001 (up to
    ''' StorageLotCheckOverOneMile 3008) and 4000. A member inserted inside a band shifts only the
    ''' rest of that band.
    ''' </summary>
    Public Enum WCFErrorCodes
        <Description("Failed")> Failed
        <Description("Success")> Success
        <Description("Authentication Error")> AuthenticationError
        <Description("Assignment not found")> AssignmentCheck
        <Description("Asset not found")> AssetCheck
        ''' <summary>
        ''' Members without a Description, like this one, have no message text of their own.
        ''' </summary>
        CompanyCheck
        CompanyLocationCheck
        UserCheck
        StateCheck
        AttachmentCheck
        EmailSend
        EmailCheck
        MessageCheck
        ModuleCheck
        PasswordCheck
        <Description("Selected Action could not be found.")> AssignmentActionCheck
        <Description("Authentication Token Check")> AuthenticationTokenCheck
        <Description("Asset Recovery not found")> AssetRecoveryCheck
        <Description("Do not have access to perform action.")> RoleCheck
        <Description("Related Assignment")> RelatedAssignmentCheck
        TrainingCheck
        Check
        RequiredCertificationAgent
        <Description("Would you like to register this device?")> DeviceRegistration
        TransportCheck
        Refresh
        UnknownError = 999
        InvoiceCheck = 1000
        ClientRestricted
        VendorRestricted
        PaymentCheck
        ApprovedDate_Manager
        ServiceFeeCheck
        RevenueBranch
        InvoiceSave
        InvoiceServiceFeeCheck
        AdjustedFeeCheck
        InvoiceLineItemCheck
        InvoiceOutsourceCheck
        InvoiceCheckRules
        AddToInvoiceHistory
        SingleInvoiceCheck
        ConcurrencyIDCheck
        NOIQueueCheck = 2000
        NOIInfoDataCheck
        NOIRecoveryItemCheck '2002
        AssetRecoveryRepoFeesRequired = 3001
        AssetRecoveryDMVInfoRequired
        AssetRecoveryNotificationOfNYMV327FormRequired
        AssetRecoveryVoluntarySurrenderRequired
        AssetRecoveryFrontMoneyFees
        AssetRecoveryConfirmRecoveryAddress
        AssetRecoveryTransportLotError
        StorageLotCheckOverOneMile
        ErrorHandlerConfiguration = 4000
    End Enum


    ''' <summary>
    ''' Values are hour counts one day apart: First 24, Second 48 and Third 72 = 3 × 24. Final = 0
    ''' is also the default.
    ''' </summary>
    Public Enum ProcessingHours
        Final = 0
        First = 24
        Second = 48
        Third = 72
    End Enum

#Region "Integrations"
    ''' <summary>
    ''' The Region directive around this enum only folds it in the editor. Every value is explicit,
    ''' with gaps such as 23 to 25, 33 and 35 to 39, so a new partner needs a value checked against
    ''' the whole list.
    ''' </summary>
    Public Enum IntegrationPartner
        BridgeLink = 1
        BounceGPS = 2
        Locatient = 3
        PAR = 4
        Prios = 5
        WebServices = 6
        RDN = 7
        PlacementPlus = 8
        WellsFargo = 9
        WellsFargo_Manual = 10
        Callaria = 11
        DesertSchools = 12
        MillenniumCapital = 13
        Galrator = 14
        CallariaOnlineSkip = 15
        GARDERA = 16
        OpenLane = 17
        FindJohnDoe = 18
        PAR_Vendor = 19
        Experian = 20
        VendorWebServices = 21
        SynCom_Vendor = 22
        NASLendor = 26
        AmericanEagle = 27
        MDavisOnline = 28
        NASTest = 29
        MasterQueue = 30
        ClientWebServices = 31
        PriosLPR = 32
        SmartAuction = 34
        Selrozo = 40
        Honda = 41
        MasterQueue_Manual = 46
        MasterQueue_Client = 47
        Ally = 48
        AllyLPR = 50
        SelrozoOnline = 51
        CarMax = 52
        AgeroCompany = 53
        AgeroLocation = 54
        VallaTor = 55
        CLA = 56
        Talvedex = 57
        CapOne = 58
        BofA = 59
        Sovereign = 60
        Exeter = 61
        ContractComply = 62
        MQOnline = 63
        RepoRemarketing = 64
        Genco = 65
        GencoLPR = 66
        Crescent = 67
        CrescentLPR = 68
        CLALPR = 69
        ClientWebServicesLPR = 70
        Maserati = 77
        RepoRoute = 87
        RCMNationalVendor = 94
        ClearPlan = 96
        AssetRecoveredVerification = 100
        PaymentProcessor = 103
        ACA_TransportAuction = 105
        Shaw = 106
        RemarketingService = 107
    End Enum
#End Region

    Public Enum FeeType
        AssignmentsCompletedWithoutReview = 1
        AssignmentsSentToReview = 2
        AssignmentsReviewedAndCompleted = 3
        AttachmentsProcessed = 4
    End Enum

    Public Enum InvoiceFeeApprovalTypeID
        InvoiceApproval = 1
    End Enum

    Public Enum InvoiceFeeApprovalSubTypeID
        Company = 1
        User = 2
    End Enum

    ''' <summary>
    ''' IncompleteQueue is 1 and Standard is 100, leaving room between them.
    ''' </summary>
    Public Enum AlertGroup
        IncompleteQueue = 1
        Standard = 100
    End Enum

    ''' <summary>
    ''' The first nine members take their values from WebServiceMessageType, giving 0 to 8; Active
    ''' maps to ReActivate (3) and History to Invoice (8). Rejected to Void are fixed at 9 to 12.
    ''' The result follows AssignmentStatus 0 to 12 name for name, but only while
    ''' WebServiceMessageType keeps its first nine positions.
    ''' </summary>
    Public Enum NotificationSubType
        Incomplete = WebServiceMessageType.Incomplete
        Dispatch = WebServiceMessageType.Dispatch
        aNew = WebServiceMessageType.aNew
        Active = WebServiceMessageType.ReActivate
        Hold = WebServiceMessageType.Hold
        Suspend = WebServiceMessageType.Suspend
        Recovered = WebServiceMessageType.Recovered
        Closed = WebServiceMessageType.Closed
        History = WebServiceMessageType.Invoice
        Rejected = 9
        Review = 10
        Help = 11
        Void = 12
    End Enum

    ''' <summary>
    ''' Fax follows Email by position and becomes 2; PINDeliveryMode uses 2 for Phone.
    ''' </summary>
    Public Enum MessageType
        Email = 1
        Fax
    End Enum
    ''' <summary>
    ''' Explicit values with gaps. AssetRedemptionOrderCreate is 4 here but 25 in
    ''' MessageObjectSubType, so the same name does not carry the same number across the two.
    ''' </summary>
    Public Enum MessageObjectType
        Attachment = 1
        Paycard = 2
        AssetPersonalProperty = 3
        AssetRedemptionOrderCreate = 4
        AssetRedemptionOrderEdit = 5
        AssetRedemptionOrderDelete = 6
        AssetRecovery = 7
        AssetCondition = 10
        ReactivateFromClose = 17
        AssignmentWarnings = 45
        AssignmentNotifications = 46
        AssignmentForms = 47
        AttachmentNotifications = 48
        InvoicePaycardNotifications = 49
        ParFTPEnabledForms = 50
        GatewayNotifications = 51
        NewClientNotification = 52
        WebServiceNotification = 53
        CompanyNotification = 54
        IRepoBatchReports = 55
        IRepoNotifications = 56
        SkipTo3rdPartyCompanyNotifications = 57
        AssetModified = 58
        ForwarderNotifications = 59
        AssignmentIncomplete = 60
    End Enum

    Public Enum MessageObjectSubType
        AssetRedemptionOrderCreate = 25
        AssetRedemptionOrderEdited = 27
        BrivaNoAgent = 73
        MappingNotifications = 92
        AutoLotMapping = 93
    End Enum
    ''' <summary>
    ''' InvoiceIsVoided = 0 is also the default, so a result that was never assigned reads as
    ''' already voided.
    ''' </summary>
    Public Enum InvoiceVoidedCheckReturnValue
        InvoiceIsVoided = 0
        InvoiceIsEligibleForVoiding = 1
        InvoiceIsNotEligibleForVoiding = 2
        NotARecoveryCompany = 3
    End Enum
    ''' <summary>
    ''' There are three bands: sign-up mails 1 to 4, account and billing mails from 100, and General
    ''' at 1000. In the middle band, position gives ForgotPassword 101 through RCMPinService_Fail
    ''' 116. ModuleBillingNotice and RepNoteNoticeOfPossibleRedemption are pinned at 118 and 117,
    ''' and UpdateCreditCard = 119 restarts the run, so CreateUser is 120 and PurchaseCredits_Resend
    ''' is 130.
    ''' </summary>
    Public Enum EmailType
        SignupUserIDEmail = 1
        SignupFinalUserEmail
        SignupFinalCALMETECEmail
        SignupErrorEmail
        PreRecoveryEvaluation = 100
        ForgotPassword
        ResetPassword
        AccountDisabled
        AddCreditCard
        EnableCreditCard
        RemoveCreditCard
        RCMPinRequest
        ModuleActivation
        ModuleDailyBilling
        RC_CreditCardExpirationNotifications
        RC_CreditCardExpirationNotification_Fail
        ModuleBillingReoccurringFail_Company
        ModuleBillingReoccuringFail_Location
        ModuleBillingReoccuringFail_User
        ModuleDeActivation
        RCMPinService_Fail
        ''' <summary>
        ''' Declared before the 117 member but valued 118; when values are explicit, line order need
        ''' not follow value order.
        ''' </summary>
        ModuleBillingNotice = 118
        RepNoteNoticeOfPossibleRedemption = 117
        UpdateCreditCard = 119
        CreateUser
        EmailLogs
        RC_ARQueueNotifications
        AssetRecoveryQueueFailService
        ModuleAccessUsers
        PaymentFailedNotifications
        PurchaseCredits
        UserTestRelationship_TC
        UserTestRekatuibshipCompleted
        UserTestRelationshipRemainder
        PurchaseCredits_Resend
        General = 1000
    End Enum
    ''' <summary>
    ''' Position runs 1 to 17: PendingRecovery is 7, OnHook 16 and AssetInTransport 17.
    ''' </summary>
    Public Enum CurrentClientHoldType
        LotInventoryHold = 1
        ClientHold
        DispatchPending
        PendingFeeApproval
        NeedsNewInfo
        CloseRequest
        ''' <summary>
        ''' Description and DefaultValue hold different texts here, so the label shown depends on
        ''' which attribute is read.
        ''' </summary>
        <Description("Recovery Pending"), DefaultValue("Recovered Pending")> PendingRecovery
        CancelCloseRequest
        ThirdPartySkipPendingRepoApproval
        ThirdPartySkipRepoApprovalRejected
        ThirdPartySkipRepoApproved
        ThirdPartySkipAssignedRepo
        NeedsInfoVendor
        PendingAcceptHold
        PendingAcceptClose
        <Description("On Hook"), DefaultValue("On Hook")> OnHook
        <Description("Asset In Transport"), DefaultValue("Asset In Transport")> AssetInTransport
    End Enum

    ''' <summary>
    ''' Position gives 1 to 9. Values 1 to 8 use the same names and numbers as HoldReasonCode, and
    ''' TierTransfer 9 exists only here.
    ''' </summary>
    Public Enum CloseReasonCodeGalrator
        Bankruptcy = 1
        LegalRequest
        CurePlan
        ReAssignment
        Impound
        NegativeEquity
        PaidDown
        Settlement
        TierTransfer
    End Enum

    Public Enum HoldReasonCode
        Bankruptcy = 1
        LegalRequest
        CurePlan
        ReAssignment
        Impound
        NegativeEquity
        PaidDown
        Settlement
    End Enum

    ''' <summary>
    ''' No values are explicit, so Pending is 0 and the default, PlateNotFound 1 and PlateFound 2.
    ''' </summary>
    Public Enum PlatePurchaseStatus
        Pending
        PlateNotFound
        PlateFound
    End Enum

    'Constant values should be in order 
    Public Enum PlateHitStatus
        ''' <summary>
        ''' Only Valid is explicit, so Invalid 2, Deleted 3 and Authorized 4 depend on line order
        ''' alone.
        ''' </summary>
        Valid = 1
        Invalid
        Deleted
        Authorized
    End Enum


    ''' <summary>
    ''' Position runs from Address 1 to KeyCodeRequestUpdate 22. DMVInfo is then pinned at 24,
    ''' leaving 23 unnamed, and the run resumes up to 29. DefaultValue, where present, is a second
    ''' code unrelated to position: Investigation is 4 but carries "7", and RepUpdate is 5 with "9".
    ''' </summary>
    Public Enum UpdateType
        <Description("Address Update"), DefaultValue("1")> Address = 1
        <Description("Status Update")> Status
        <Description("Lot Inventory Update")> LotInventoryUpdate
        <Description("Investigation Update"), DefaultValue("7")> Investigation
        <Description("Rep Update"), DefaultValue("9")> RepUpdate
        <Description("New Info Update"), DefaultValue("10")> NewInfoUpdate
        <Description("Web Site Update"), DefaultValue("8")> WebSiteUpdate
        <Description("PAR Update"), DefaultValue("19")> PARUpdate
        <Description("BL Update")> BLUpdate
        <Description("Dispatch Note Update")> DispatchNote
        <Description("Scheduled Task Update")> ScheduledTask
        <Description("Debtor Update"), DefaultValue("18")> DebtorUpdate
        <Description("Impound Update"), DefaultValue("17")> ImpoundUpdate
        <Description("Priority Update"), DefaultValue("14")> PriorityUpdate
        <Description("Assignment Update"), DefaultValue("2")> AssignmentUpdate
        <Description("First Update"), DefaultValue("3")> FirstUpdate
        <Description("Duplicate Assignment Update")> DuplicateAssignmentUpdate
        <Description("Lender Notification Update"), DefaultValue("11")> LenderNotification
        <Description("Agent Update"), DefaultValue("13")> AgentUpdate
        <Description("Outsource Update"), DefaultValue("4")> Outsource
        <Description("Child Assignment Update"), DefaultValue("5")> ChildAssignmentUpdate
        <Description("Key Code Request Update"), DefaultValue("16")> KeyCodeRequestUpdate
        <Description("DMV Info Update"), DefaultValue("12")> DMVInfo = 24
        <Description("Agent Instructions Update"), DefaultValue("15")> AgentInstructions
        <Description("Outsourced to Vendor Update"), DefaultValue("6")> OutsourcedToVendor
        <Description("Outsourced Assignment Recovered Update")> OutsourcedAssignmentRecovered
        <Description("Outsourced Assignment Closed Update")> OutsourcedAssignmentClosed
        <Description("Outsource Assignment Lot Location Change Update")> OutsourcedAssignmentLotLocationChange
    End Enum

    ''' <summary>
    ''' Starts at 7 and counts by position to 25 for the last member.
    ''' </summary>
    Public Enum AutoBillingFeeType
        BrivaNoStartUpFee = 7
        BrivaNoTrainingExpFee
        TechnicalSupport
        BrivaNoDataEntry
        BrivaNoFaxService
        BrivaNoLicenseFee
        QuickBooksIntegration
        EmailHosting10
        EmailHosting20
        EmailSetup
        MandIUpdates
        BrivaNoASAServer
        ASASyncLicense
        ASAEncryptionLicense
        WebHosting
        USBankAssignmentsPerAssignment
        PARAssignmentsPerAssignment
        iRepoAssignmentsPerAssignment
        InboundFaxesPerPage
    End Enum
    Public Enum AutoBillingFeeCategory
        StartUpFee = 1
        MonthlyFee
    End Enum
    ''' <summary>
    ''' Position gives 1 to 6.
    ''' </summary>
    Public Enum ServiceType
        TFWS_Recoveries = 1
        TFWS_NOI
        AllyAnalytical
        AllyAriba
        DMRService
        ModuleBillingService
    End Enum
    ''' <summary>
    ''' Position gives 1 to 22. The first eleven tabs share names and numbers with WebFormItem
    ''' (AdjusterTab 1 to AttachmentsTab 11).
    ''' </summary>
    Public Enum WinFormItem
        AdjusterTab = 1
        ClientTab
        AssetTab
        DebtorTab
        LoanTab
        UpdateTab
        NotesTab
        HistoryTab
        InvoiceTab
        PaycardTab
        AttachmentsTab
        FileMenu
        ReportsFormsMenu
        AssignmentActionsMenu
        LotActionsMenu
        OverridePastDue
        RedemptionOrder
        PersonalProperty
        OutsourceAssignment
        SendToInventory
        AllowResetTier
        SendToFJD
    End Enum

    ''' <summary>
    ''' Process is 3 here but 5 in WebFormItemType, which places Grid and Link before it.
    ''' </summary>
    Public Enum WinFormItemTypeID
        Tab = 1
        Menu
        Process
    End Enum

    Public Enum WebFormGroup
        AssignmentDetail = 1
        LotOverview
        Invoice
        InvoiceApproval
        GlobalDataEntryHome
        DEExpress
        ThirdPartySkip
        UserMaintenance
        CompanyMaintenance
        CompanyLocationMaintenance
    End Enum

    ''' <summary>
    ''' Position runs 1 to 15 (RunSheet). HoldReact = 25 then starts a run to
    ''' HideSharedAdjustorDropDownList 43, AllowAPExport is 50, OpenLane 55 runs to AttachmentDate
    ''' 60, and AllowReadyForPayment 62 runs to HideApproveFeesButton 64. SendToInventory, written
    ''' last, is pinned at 23, a number no run reaches.
    ''' </summary>
    Public Enum WebFormItem
        AdjusterTab = 1
        ClientTab
        AssetTab
        DebtorTab
        LoanTab
        UpdateTab
        NotesTab
        HistoryTab
        InvoiceTab
        PaycardTab
        AttachmentsTab
        AssetRecoveryReport
        AssetConditionReport
        AssetPPReport
        RunSheet
        HoldReact = 25
        AllowManagerApproval
        ''' <summary>
        ''' It is 27 here, while GlobalDataEntryHomeGrid.IncompleteCount is 0; the two enums number
        ''' independently.
        ''' </summary>
        IncompleteCount
        ReviewCount
        HelpCount
        FaxJobCount
        AttachmentCount
        CompleteAssignment
        Void
        SendHelpLink
        SendAttachmentLink
        SendReviewButton
        AllowApproveFees
        AllowAssetReleaseCreate
        AllowReAssignButton
        HideCompleteAssignmentButton
        HideCompleteOpenAssignmentButton
        HideCSRDropDownList
        HideSharedAdjustorDropDownList
        AllowAPExport = 50
        OpenLane = 55
        AllowInvoiceAudit
        AllowResetTierTransfer
        AllowCalmeTecPlatePurchaseCheckBox
        FaxJobDate
        AttachmentDate
        AllowReadyForPayment = 62
        AllowFeeRequest
        HideApproveFeesButton
        SendToInventory = 23
    End Enum

    Public Enum WebFormItemType
        Tab = 1
        Menu
        Grid
        Link
        Process
        Button
    End Enum

    ''' <summary>
    ''' Position runs 0 to 25, from Incomplete through AddAddress, followed by AssignmentFlip 101
    ''' and HoldRelease 104. NotificationSubType reads the first nine members, so moving any of
    ''' Incomplete through Invoice changes NotificationSubType too.
    ''' </summary>
    Public Enum WebServiceMessageType
        Incomplete = 0
        Dispatch
        aNew
        ReActivate
        Hold
        Suspend
        Recovered
        Closed
        Invoice
        Updates
        ARDelete
        DispatchNew
        CompanyRelationship
        Transfer
        AddUser
        ReDispatch
        TypeChange
        AssignmentEdit
        Notes
        AgentAdd
        ErrorMessage
        Reject
        ClientLotHold
        FirstUpdate
        ImpoundRequest
        AddAddress
        AssignmentFlip = 101
        HoldRelease = 104
    End Enum

    ''' <summary>
    ''' Position gives 1 to 3.
    ''' </summary>
    Public Enum WorkQueueSubType1
        InvoiceFeeRequest = 1
        AssetRecovery
        TwentyOneDayInvoiceNotice
    End Enum

    Public Enum WebSubMenuItem
        Hold = 1
        Close
        Suspend
        Reactivate
        DispatchTransfer
    End Enum

    ''' <summary>
    ''' Explicit anchors restart position several times, and the trailing comments record the value
    ''' certain lines reach (1009, 162, 186, 188, 198). Search = 9 is written before CompanyLocation
    ''' = 8; both are explicit, so the order does no harm.
    ''' </summary>
    Public Enum WebSecurityID
        Users = 1
        Roles
        WebListbar = 4
        Validation
        NewAssignment
        AssignmentOverview
        Search = 9
        CompanyLocation = 8
        StorageLots = 10
        Vehicles = 12
        InvoiceMgmt = 14
        PaycardMgmt
        PaycardServFee
        ''' <summary>
        ''' 68 restarts the run, with WebMenu 69 through Macros 74. UsersRelationship = 76 leaves 75
        ''' unnamed, and that run reaches 124 before LenderVendorCityComparison = 126.
        ''' </summary>
        WinListbar = 68
        WebMenu
        WinMenu
        Incomplete
        InvoiceSvcFee
        MsgPermissions
        Macros
        UsersRelationship = 76
        LotRelationship
        CompanyRelationship
        AgentCompanyRelationship
        LotInventoryReport
        UserActivityReport
        AssignmentOverview_IRepo
        AssignmentOverview_IRepo2
        Dashboard
        DEExpress
        RecoveredAssetReport
        RedeemedAssetReport
        AssetDeliveryReport
        Relationship
        globalnoteclient
        RequestFormReport
        TransactionReport
        InvoiceApproval
        LotOverview
        AgentLots
        BatchPrintInvoice
        InvoiceServiceFeeReport
        KeyReceiptReport
        IRepoInvoiceStatusReport
        InvoiceApprovalWells
        RequestUpdate
        IRepoAssignmentMove
        DaysToCompleteAR
        VendorMaintenance
        DailyCollectorVolume
        Home
        ReportsMenu
        HoldSuspendReport
        AssignmentStatus
        Repossessions
        VMSDaily
        RecoveriesByMonth
        MassStatusChangeHold
        MassStatusChangeClosed
        PartnershipReport
        Expenses
        ToolsMenu
        InvoiceReport
        GlobalBilling
        UnapprovedInvoiceReport
        VendorLotMaint
        NoInvoiceReport
        NationalVendorAssignmentReport
        WellsVendorAssignmentCountByZip
        LenderVendorCityComparison = 126
        MyUser
        ServerHealth
        EnabledDisableUserReport
        RolesReport
        KeyCodeManagementAdmin = 165
        ''' <summary>
        ''' The 1000 anchor starts a run that ends at 1009, as the comment on that line records.
        ''' </summary>
        CallariaResponse = 1000
        CallariaRequest
        About
        VINCheck
        VINSearch
        DispatchTransfer
        AssignmentStatusChange
        AutoDispatchSetup
        ZipCoverageArea
        LPRZipCodeMaint             '1009 
        ''' <summary>
        ''' 135 drops back below the 1000s. Later anchors are 152, 160, 174, 180 and 202 upward.
        ''' Each run must stop short of the next anchor, or two members would share a value; the run
        ''' from 180 reaches 199, just below 202.
        ''' </summary>
        AssignmentBatch = 135
        AssignmentOverview_NASVendors = 152
        NASZipCodeMaint
        AuthorizationCodeUserSetup = 160
        KeycodeRequestForm
        NOSReport                   '162
        AssignmentUnassigned = 174
        QuickClose = 180
        QuickNote
        VendorViolations
        IrepoViolations
        CustomSearch
        PlacementManagement
        AllyRatImport               '186
        VendorFinder
        UserInvoiceApproval         '188
        PlacementByCounty
        AssignmentExceptions
        VinCheckMaintenance
        UnprocessedInformation
        AllyImport
        AverageUpdateProcessTimeReport
        LenderUpdateManagement
        LenderAssignmentReconciliation
        SelrozoImport
        CarMaxImport                    '198
        VallaTorImport
        ExeterImport = 202
        GencoImport = 205
        CrescentImport = 206
        StandardImport = 207
        PPCompanyCustomDetail = 211
    End Enum

    Public Enum WebServiceProcess
        AssetRecovery = 1
    End Enum

    Public Enum OutboundWebServicesQueueEditAction
        ProcessingFailedReset = 0
    End Enum

    ''' <summary>
    ''' 1 to 4 are explicit, and Failed sits apart at 99.
    ''' </summary>
    Public Enum AllyReceiveProcessStatusID
        Success = 1
        AddAddress = 2
        NoProcess = 3
        ManuallyProcessed = 4
        Failed = 99
    End Enum
    ''' <summary>
    ''' Sunday = 1 through Saturday = 7, one higher than System.DayOfWeek, where Sunday is 0.
    ''' Converting from DayOfWeek needs + 1; for example, DayOfWeek.Thursday 4 + 1 = 5 =
    ''' WeekDay.Thursday.
    ''' </summary>
    Public Enum WeekDay
        Sunday = 1
        Monday
        Tuesday
        Wednesday
        Thursday
        Friday
        Saturday
    End Enum
    ''' <summary>
    ''' No values are explicit, so None is 0 and the default, CreditCard 1 and TransactionBilling 6.
    ''' </summary>
    Public Enum ModuleBillingType
        None
        CreditCard
        <Description("Monthly Invoicing")> MonthlyInvoice
        <Description("Promotion Period")> PromotionalPeriod
        <Description("Beta Testing")> BetaTesting
        <Description("No Charge")> NoCharge
        <Description("Transaction Billing")> TransactionBilling
    End Enum
    ''' <summary>
    ''' Position gives Company 1, Location 2 and User 3.
    ''' </summary>
    Public Enum ModuleChargeType
        <Description("Charge By Company")> Company = 1
        <Description("Charge By Location")> Location
        <Description("Charge By User")> User
    End Enum
    ''' <summary>
    ''' Auction 4 and Transport 5 match CompanyType, and Forwarder is 2 as in
    ''' CertificationCompanyType, but Vendor is 3 here and 1 there. Match these enums by name, not
    ''' by number.
    ''' </summary>
    Public Enum ModuleCompanyType
        <Description("Select Company Type")> None = 0
        Lender
        Forwarder
        Vendor
        Auction
        Transport
    End Enum
    ''' <summary>
    ''' All = 0 is the default. PaymentCompleted lands on 5 and PaymentFailed on 6, whereas
    ''' PaymentStatus uses 2 and 3 for the same names.
    ''' </summary>
    Public Enum ModuleHistoryCategory
        All = 0
        Payment
        Users
        Activation
        Generic
        PaymentCompleted
        PaymentFailed
        CloseFurtherPayments
        CompanySpecificBilling
        License
    End Enum
    Public Enum ModuleUserIntegrationStatus
        <Description("Queued")> Queued = 1
        <Description("Completed")> Completed
    End Enum

    ''' <summary>
    ''' Position alone numbers RCD 1 through TransportVendor 41, so a module inserted in the middle
    ''' renumbers every later one. The last three members are explicit at 1000 to 1002.
    ''' </summary>
    Public Enum Modules
        <Description("RC Office")> RCD = 1
        <Description("RC Mobile")> RCM
        <Description("Vendor Comply")> VC
        <Description("Repo Route")> RepoRoute
        <Description("Contract Comply")> CC
        <Description("Training Comply")> TC
        <Description("Repo Intel")> RepoIntel
        <Description("LPR Kloud")> LPRKloud
        <Description("RDN to iRepo Integration")> RDNiRepo
        <Description("iRepo to RDN Integration")> IRepoRDN
        <Description("DRN Integration")> DRN
        <Description("MasterQueue Integration")> MQ
        <Description("Auto IMS")> AutoIMS
        <Description("Vendor Web Services")> VendorWebServices
        <Description("Lender Web Services")> LenderWebServices
        <Description("Invoice Web Service")> InvoiceWebServices
        <Description("PRIOS Integration")> Prios
        <Description("Ariba Invoice Service")> AribaInvoiceService
        <Description("Automated Invoicing")> AutomatedInvoicing
        <Description("QuickBooks Integration")> QuickBooks
        <Description("Centralized Notice of Intent")> CNI
        <Description("Plate Purhcase")> PlatePurchase
        <Description("Portfolio Monitoring")> PortfolioMonitoring
        <Description("Impound Release")> ImpoundRelease
        <Description("MVTrac Integration")> MVTracIntegration
        <Description("Optimized Remarketing")> OptimizedRemarketing
        <Description("Vehicle Value Estimator")> VehicleValue
        <Description("Asset Transport")> AssetTransport
        <Description("Cut and Ship Keys")> CutAndShipKeys
        <Description("Field Services")> FieldServices
        <Description("Repo Intel User")> RepoIntelUser
        <Description("MBSIQ")> MBSIQ
        <Description("CAN Membership")> CanMembership
        <Description("CARS Certification")> CarsCertification
        <Description("Assignment Outsource")> AssignmentOutsource
        <Description("CalmeTecQ Import")> CalmeTecQImport
        <Description("Asset Condition Audit")> ACA
        ProcessKeys
        FaxService
        TransportBroker
        TransportVendor
        <Description("External Program that want to integrate with the RC Web Services. This is a dummy app.")> ExternalModule = 1000
        IRepo = 1001
        Brivano = 1002
    End Enum

    ''' <summary>
    ''' Position gives All 1, Level4 2 and NonLevel4 3.
    ''' </summary>
    Public Enum Team
        All = 1
        Level4
        NonLevel4
    End Enum
    ''' <summary>
    ''' Position gives 1 to 4, and 5 is unnamed. PostCompletion = 6 restarts the run to RepNoteBatch
    ''' 15. RepNoteNoticeOfPossibleRedemption = 16 agrees with position, and the run continues to
    ''' AgentDirectNote 21.
    ''' </summary>
    Public Enum NoteType
        StatusRequest = 1
        FeeRequest
        FeeApproval
        InformationRequest
        PostCompletion = 6
        RepNote
        PARNote
        AssignmentTypeChange
        ARCollections
        RepNoteAddInfo
        RepNoteUpdateReq
        RepNoteOther
        RepNoteNeedsRepReview
        RepNoteBatch
        RepNoteNoticeOfPossibleRedemption = 16
        ReadyForRepo
        OutsourceAssignmentRequest
        LenderNote
        AgentNote
        AgentDirectNote
    End Enum
    ''' <summary>
    ''' None = 0 and _Nothing = 3 are separate members. Select_ and _Nothing carry underscores
    ''' because Select and Nothing are reserved words.
    ''' </summary>
    Public Enum DropDownFilter
        None = 0
        <Description("All Drop Down Items")> All = 1
        <Description("Select Drop Down Item")> Select_ = 2
        _Nothing = 3
    End Enum
    Public Enum ValidAddressAnswer
        <Description("Yes")> Yes = 1
        <Description("No")> No = 2
        <Description("Invalid")> Invalid = 3
        <Description("Duplicate")> Duplicate = 4
    End Enum

    ''' <summary>
    ''' Only 21, 22, 26 and 27 are named.
    ''' </summary>
    Public Enum ValidAddressValidationResponses
        BKVerification = 21
        ShopOrImpound = 22
        VehicleDamaged = 26
        FlippingAccount = 27
    End Enum

    ''' <summary>
    ''' Uses the same numbers as State, name for name: Arizona 1 and AZ 1, NewYork 47 and NY 47,
    ''' ArmedForcesEast 82 and AE 82. 10 to 20 and 48 are unnamed in both.
    ''' </summary>
    Public Enum ValidStateID
        Arizona = 1
        California = 2
        Nevada = 3
        Colorado = 4
        Utah = 5
        Washington = 6
        Oklahoma = 7
        Texas = 8
        NewMexico = 9
        Alaska = 21
        Alabama = 22
        Arkansas = 23
        Connecticut = 24
        Idaho = 25
        Deleware = 26
        DistrictOfColumbia = 27
        Florida = 28
        Illinois = 29
        Iowa = 30
        Indiana = 31
        Georgia = 32
        Kansas = 33
        Kentucky = 34
        Louisiana = 35
        Maine = 36
        Maryland = 37
        Massachussetts = 38
        Michigan = 39
        Minnesota = 40
        Mississippi = 41
        Missouri = 42
        Montana = 43
        Nebraska = 44
        NewHampshire = 45
        NewJersey = 46
        NewYork = 47
        NorthCarolina = 49
        NorthDakota = 50
        Ohio = 51
        Oregon = 52
        Pennsylvania = 53
        RhodeIsland = 54
        SouthCarolina = 55
        SouthDakota = 56
        Tennessee = 57
        Vermont = 58
        Virginia = 59
        WestVirginia = 60
        Wisconsin = 61
        Wyoming = 62
        Hawaii = 63
        Alberta = 64
        BritishColumbia = 65
        Manitoba = 66
        NewBrunswick = 67
        Newfoundland = 68
        NorthwestTerritories = 69
        NovaScotia = 70
        Nunavut = 71
        Ontario = 72
        PrinceEdwardIsland = 73
        Quebec = 74
        Saskatchewan = 75
        YukonTerritory = 76
        NA = 77
        PuertoRico = 78
        AmericanSamoa = 79
        VirginIslands = 80
        Guam = 81
        ArmedForcesEast = 82
    End Enum

    ''' <summary>
    ''' Position runs 1 to 19 (PendingReleases). 20 is unnamed, and IncompleteAssignments is pinned
    ''' at 21.
    ''' </summary>
    Public Enum HomePage_Notifications
        <Description("New Assignments")> NewAssignments = 1
        <Description("New Status Changes")> NewStatusChange
        <Description("New Updates")> NewUpdates
        <Description("New Notes From Clients")> NewNotes
        <Description("Active Assignments")> ActiveAssignments
        <Description("Hold Assignments")> HoldAssignments
        <Description("Overdue Assignments")> OverdueAssignments
        <Description("Assignments W/O Updates")> AssignmentWithoutUpdates
        <Description("Assignments W/O Invoice")> AssignmentWithoutInvoice
        <Description("Assets In Storage")> AssetsInStorage
        <Description("Scheduled Redemptions")> Redemptions
        <Description("Client Update Requests")> ClientUpdateRequests
        <Description("Client CR Requests")> ClientCRRequests
        <Description("Pending Invoices")> PendingInvoices
        <Description("Unaccepted Releases")> UnacceptedReleases
        <Description("Accepted Releases")> AcceptedReleases
        <Description("New Recoveries")> NewRecoveries
        <Description("New Releases")> NewReleases
        <Description("Pending Releases")> PendingReleases
        <Description("Incomplete Data Entry Assignments")> IncompleteAssignments = 21
    End Enum
    Public Enum AssetStatus
        InProgress = 1
        Recovered
    End Enum

    ''' <summary>
    ''' Dispatch = 0 is the default.
    ''' </summary>
    Public Enum AssignmentAction
        Dispatch = 0
        Transfer = 1
    End Enum
    ''' <summary>
    ''' Four members take their values from CompanyType at compile time (Recovery 1, Auction 4,
    ''' Transport 5, IRepoClient 6); All 0 and ClientRestriction 61 are defined here. A change in
    ''' CompanyType reaches this enum on the next build.
    ''' </summary>
    Public Enum AssignmentActionCompanyType
        <Description("All Company Types")> All = 0
        <Description("Recovery - Rules that applies to Vendors")> Recovery = CompanyType.Recovery
        <Description("Auction - Rules that apply to Auction Companies")> Auction = CompanyType.Auction
        <Description("Transport - Rules that apply to Transport Companies")> Transport = CompanyType.Transport
        <Description("IRepoClient - Rules that applies to Lenders")> IRepoClient = CompanyType.IRepoClient
        <Description("Client Restriction - Rules that applies to Vendors and Imposed by Lenders ")> ClientRestriction = 61
    End Enum
    ''' <summary>
    ''' Defaultt has a doubled t because Default is a reserved word; its Description shows
    ''' "Default".
    ''' </summary>
    Public Enum AssignmentActionGroup
        <Description("Default")> Defaultt = 1
        <Description("Assignment Documents")> AssignmentDocuments
        <Description("Lender Interaction")> LenderInteraction
        <Description("Asset")> Asset
    End Enum

    ''' <summary>
    ''' Position gives 1 to 16. PostAssetRecovery displays as "Asset Recovery", so its name and its
    ''' shown text differ.
    ''' </summary>
    Public Enum AssignmentActionTask
        <Description("Pre Asset Recovery")> PreAssetRecovery = 1
        <Description("Pre Asset Recovery Photos")> PreAssetRecoveryPhotos
        <Description("Asset Recovery")> PostAssetRecovery
        <Description("Asset Recovery Photos")> PostAssetRecoveryPhotos
        <Description("Storage Lot Validation")> StorageLotCheckIn
        <Description("Create Incident")> CreateIncident
        <Description("View Incident")> ViewIncident
        <Description("AR Form Signature")> ARFormSignature
        <Description("Update")> Update
        <Description("Personal Property")> PersonalPropertyForm
        <Description("Personal Property Redemption")> RedemptionForm
        <Description("Upload")> Upload
        <Description("Save Redemption")> SaveRedemption
        <Description("Complete Asset Redemption")> CompleteRedemption
        <Description("Save Delivery Pickup")> SaveDeliveryPickup
        <Description("Complete Delivery Pickup")> CompleteDeliveryPickup
    End Enum

    ''' <summary>
    ''' Position gives 1 to 18.
    ''' </summary>
    Public Enum AddressMaintenance
        RunSheet = 1
        AssetRecovery
        AssetDelivery
        RO
        PP
        Invoice
        CR
        KeyReceipt
        KeyCodeRequest
        CollateralStorage
        AttachmentCoverSheets
        VolSurrender
        FreeRequestForm
        OutsourceForm
        ReleaseForm
        BidReport
        StorageNotification
        BlankForms
    End Enum

    Public Enum AssignmentSource
        DataEntry = 1
        Importer
        Reassign
        TierTransfer
        LenderWS
        VendorWS
    End Enum

    ''' <summary>
    ''' Unknown at 99 sits apart from 1 to 5.
    ''' </summary>
    Public Enum RecoveredSource
        BrivaNo = 1
        IRepo = 2
        VWS = 3
        RCO = 4
        RCM = 5
        Unknown = 99
    End Enum

    ''' <summary>
    ''' Position runs 1 to 28 (OpenNewWindow). Explicit anchors follow at 31, 32, 63, 65 and 69, and
    ''' the last starts a run to UnRegisterRCM 83. 84 is unnamed, then SmartUpdateDistaceQualifier
    ''' is 85 and AssignmentStatusCheckAction 86.
    ''' </summary>
    Public Enum UserOptionsType
        MandatoryUpdateOnAllAssignments = 1
        MandatoryUpdateOnOverdueAssignments
        PrintedFormClientExclusions
        LimitSearchToUsersAssignments
        LimitSearchTUsersBranch
        DisableAutoEMail
        OutsourceLotLocation
        CompanyDisableClientAcctEntireVendor
        CompanyEnableClientAcctClient
        CompanyDisableClientAcctClient
        CompanyReplaceSSNwithLegalAcct
        Company3rdPartyCompany
        Location3rdPartyLocation
        Company3rdPartySkip
        NoWebAccess
        MVPlateExporting
        UserManagment
        ClientRequiresAssetRecovery
        ClientRequiresAssetCondition
        ClientRequiresAssetDelivery
        ClientRequiresInvoice
        RequireKeyReceipt
        AllowAddAddress
        RemovePriorNotesfromReassignedAssignment
        RemovePriorUpdatesfromReassignedAssignment
        RemovePriorNotesTTAssignment
        RemovePriorUpdatesTTAssignment
        OpenNewWindow
        OutsourceCompany = 31
        PersonalPropertyHistoryRecord = 32
        AutoInventoryAfterValidation = 63
        RestrictRecoveryBackDate = 65
        ChargeRedemptionFee = 69
        ICRATicketRequirement
        LenderAssignmentDetailRestrictions
        AddEditVendorAddedAddress
        DoNotCall
        DisableARNotificationCalc
        AllowCROnParentAssignment
        EnableLenderPlacementLevel
        NationalVendor
        ForwarderIntegrated
        EnableNOI
        ShowAgentOnAR
        EnableDispatchAuto
        ReverseOnHook
        UnRegisterRCM
        SmartUpdateDistaceQualifier = 85
        AssignmentStatusCheckAction
    End Enum

    ''' <summary>
    ''' StopAnimation is 0 and the default.
    ''' </summary>
    Public Enum AnimationTypes
        StopAnimation
        Easing
        Rotation
    End Enum

    ''' <summary>
    ''' Submit_Approve = 3 equals Submit Or Approve (1 Or 2), so the combined member tests true with
    ''' And against either part, though no Flags attribute is applied.
    ''' </summary>
    Public Enum InvoiceSubmitApprove
        Submit = 1
        Approve = 2
        Submit_Approve = 3
    End Enum

    ''' <summary>
    ''' Each Description attribute stands on its own line and applies to the member on the next
    ''' line. Position numbers them 1 to 5. AuthenticateResult uses other numbers for similar names:
    ''' Inactivity is 4 here and 6 there.
    ''' </summary>
    Public Enum UserStatus
        <Description("User has been disabled from logging into the system.")>
        LoginDisabled = 1
        <Description("User has been disabled for too many failed login attempts.")>
        PasswordLockout
        <Description("User has been manually disabled.")>
        UserDisabled
        <Description("User has been inactive for too long.")>
        Inactivity
        <Description("User has been disabled due to a collection on the account.")>
        Collections
    End Enum

    ''' <summary>
    ''' Position gives 1 to 13. The first four names and numbers also appear in PaycardStatus
    ''' (NewPaycard 1 to Complete 4).
    ''' </summary>
    Public Enum InvoiceStatus
        NewInvoice = 1
        Submitted
        Approved
        Complete
        ClientNew
        ClientDeclined
        ClientHold
        ClientApproved
        ClientRush
        ClientManager
        ClientPreApproved
        ClientReadyForPayment
        Voided
    End Enum

    ''' <summary>
    ''' Position numbering runs between anchors. The run reaches 51 just before
    ''' DollyTowwithPermission = 53, so 52 is unnamed, and it meets AdditionalLocation = 91 exactly.
    ''' BranchDropOff reaches 142, and BailiffTime = 147 skips 143 to 146. StorageAfter10FreeDays
    ''' reaches 187 before the last two members jump to 268 and 275. Inserting a line inside a run
    ''' shifts every later member of that run.
    ''' </summary>
    Public Enum InvoiceServiceType
        Storage = 1
        FieldVisit
        Towing
        VoluntaryRepossession
        Locksmith
        AdvancedFundsFee
        Transport
        AdvancedFunds
        InvoluntaryRepossession
        BidandSellFee
        Investigations
        AuctionDelivery
        Outsource
        Photos
        Impounds
        LeaseReturns
        FuelSurcharge
        StakeOut
        HeavyEquipment
        Misc
        Labor
        Close
        Resolution
        Postage
        Mileage
        Keys
        Inventory
        Tax
        Redemption
        ProcessService
        JudgementCollections
        BasicCollections
        PreRenter
        PreEmployment
        CreditMemo
        PersonalPropertyRedemption
        VehicleStorageDebtor
        PersonalPropertyStorageFee
        BasicBackgroundCheck
        FullBackgroundCheck
        SiteVisitFullBackgroundCheck
        FieldInspection
        FlatBedFee
        KeysSpecialty
        CollateralRedemption
        CollateralStorageDebtor
        CollateralAdminFee
        SemperianInvoluntaryRecovery
        Area2ChargeSBCnty
        Area3ChargeSLOCnty
        GateFeeVehReleaseat4pm
        DollyTowwithPermission = 53
        DigitalPictures
        AdminFee
        InvolOversizeUnit
        VolOversizeUnit
        StorageOversizeUnit
        DollyTow
        InvolFuelSurcharge
        VolFuelSurcharge
        ImpoundwoPoliceRelease
        ImpoundwithPoliceRelease
        ImpoundBailoutLienFees
        LienPaidPayout
        SemiTruckInvol
        SemiTruckVol
        SemiTrailerInvol
        SemiTrailerVol
        BusCoachInvol
        BusCoachVol
        SemiTruckTrailerInvol
        SemiTruckandTrailerVol
        MidSizedEquipmentInvol
        MidSizedEquipmentVol
        SmallEquipmentInvol
        SmallEquipmentVol
        SprinterVansInvol
        SprinterVansVol
        PaidOff
        Bankruptcy
        LocateDebtoTurnIn
        Hours
        StorageClient
        ResolutionClose
        Delivery
        StorageDebtor
        FuelSurchargeInvoluntary
        FuelSurchargeVoluntary
        Flooring
        AdditionalLocation = 91
        VoluntaryRecoveryZone2
        VoluntaryRecoveryZone3
        VoluntaryRecoveryZone4
        InvoluntaryRecoveryZone2
        InvoluntaryRecoveryZone3
        InvoluntaryRecoveryZone4
        VehicleDetailing
        ConditionReport
        WashandVacuum
        BaseSkipTracing
        SkipTracing
        FieldInvestigation
        CalifPoliceRelease
        Locate
        PoliceImpound
        Batteries
        Fuel
        PaidCurrent
        PositiveResolution
        GPSFee
        FieldVisitNoResolution
        FieldvisitContact
        FieldVisitPositiveResolution
        InvoluntaryImpound
        VoluntaryImpound
        ReservationFee
        ReservationClose
        SkipRepossession
        SkipRepossessionImpound
        SkipLocateCustomer
        SkipLocateCollateral
        SkipCure
        SkipClose
        Detail
        AuctionAdminFee
        GrossSaleAmount
        ServiceRepairs
        Bonus
        SpecialHandling
        CreditmemoKeysLocksmith
        CreditmemoInvoluntary
        CreditmemoVoluntary
        CreditmemoFuelMileage
        CreditmemoCloseResolution
        CreditmemoStorageRedemption
        WellsImpounds
        TripCharge
        SpecialServices
        Research
        Tolls
        BranchDropOff
        BailiffTime = 147
        Helper
        handlingFee
        GoodsandServiceFederalTax
        KeyswithCode
        TribalRepossession
        TribalTransport51to100miles
        TribalTransportover101miles
        KeyswithoutCode
        LenderNotice0_50miles
        LenderNoticeover51miles
        TribalResolution
        CustomerContact
        LenderNotice21days
        LenderNotice48to72hours
        TribalFieldVisit
        FieldVisittoVol
        FieldVisittoInvol
        LegaFees
        VehicleTurnIn
        iRepoFee
        ApprovedAreaCloseFee
        ApprovedAreaInvolFee
        ApprovedAreaVolFee
        Local_LessThan75mi_InvolRepoFee
        Local_LessThan75mi_VolRepoFee
        OOT_GreaterThan75mi_InvolRepoFee
        OOT_GreaterThan75mi_VolRepoFee
        InvoluntaryRepoAlaska
        InvoluntaryRepoHawaii
        KeysTransponder
        KeysGMCStandard
        KeysVATSPATS
        LAFilingofOfficalFee
        LARecorderofMortgageFee
        StorageAfter15FreeDays
        StoragetoDebtor
        VoluntaryRepoAlaska
        VoluntaryRepoHawaii
        AdvanceforImpoundFees
        StorageAfter10FreeDays
        AllyRedemption = 268
        AllyPersonalProperty = 275
    End Enum

    Public Enum InvoiceLineItemStatus
        DoNotAssess = 1
        PreApproved
    End Enum

    ''' <summary>
    ''' Values are positions, not days: NetThirty is 2, not 30. The day count appears only in the
    ''' Description text.
    ''' </summary>
    Public Enum InvoiceTerms
        <Description("Due on Receipt")> DueOnReceipt = 0
        <Description("Net 15")> NetFifteen = 1
        <Description("Net 30")> NetThirty = 2
        <Description("Net 60")> NetSixty = 3
    End Enum

    ''' <summary>
    ''' Position gives 1 to 6.
    ''' </summary>
    Public Enum InvoiceCreateRuleType
        ConditionReport = 1
        PicturesAttached
        PersonalProperty
        SignedDeliveryForm
        MaxFees
        MixLineItems_NotAllowed
    End Enum
    Public Enum InvoiceOperationType
        SubmitInvoice = 1
        SaveLineItem
    End Enum

    ''' <summary>
    ''' Position gives 1 to 12. CancelReceived, CancelAccept and CancelReject are 9 to 11 here but 4
    ''' to 6 in BLResultType.
    ''' </summary>
    Public Enum BLMessageType
        AssignmentAccept = 1
        AssignmentReject
        AssignmentReceived
        AssetRecovery
        ConditionReport
        Update
        Invoice
        Note
        CancelReceived
        CancelAccept
        CancelReject
        Close
    End Enum

    Public Enum BLResultType
        AssignmentReceived = 1
        OrderAccept
        OrderCancel
        CancelReceived
        CancelAccept
        CancelReject
    End Enum

    Public Enum AttachmentGroup
        Regular = 1
        Archive
        ArchiveHistory
    End Enum

    ''' <summary>
    ''' Values fall in several bands: a few single kinds from 1 to 21, and archive kinds from 101,
    ''' where 101 to 132 equal the AttachmentType value plus 100 (AttachmentType.Photo 2 becomes
    ''' PhotoArchive 102, and BidForm 32 becomes BidFormArchive 132). After those come receipts and
    ''' images from 152, condition-report images from 1001, and individual photo positions from
    ''' 90000.
    ''' </summary>
    Public Enum ArchiveType
        Attachment = 1
        VendorPrivateAttachment = 10
        SignedKeyReceipt = 20
        SignedRelease = 21

        AssignmentArchive = 101
        PhotoArchive
        ConditionReportArchive
        DeliveryReportArchive
        PersonalPropertyReportArchive
        VoluntarySurrenderReportArchive
        RecoveryReportArchive
        CollateralStorageReportArchive
        VehicleRedemptionReportArchive
        MVRArchive
        MiscArchive
        CancellationArchive
        HoldArchive
        ReleaseArchive
        CreditBureauArchive
        ImpoundDocumentsArchive
        MapOrDirectionsArchive
        ReceiptArchive
        OriginalAssignmentDocsArchive
        RecoveryDocsArchive
        FeeRequestArchive
        LegalDocsArchive
        NewAddressArchive
        DebtorReleaseArchive
        PPRedemptionReportArchive = 126
        KeyCodeArchive
        SignedAssetDeliveryArchive
        <Description("Signed Personal Property")> SignedPersonalPropertyArchive
        SignedConditionReportArchive
        SignedRedemptionOrderArchive
        BidFormArchive
        AutoAttachedConditionReportArchive
        BusinessLicense
        Bond
        GenLiability
        RepoLicense
        W_C
        AutoLiability
        ''' <summary>
        ''' 152 restarts position after AutoLiability 139, running AssetPictures 153 through
        ''' SignatureImg 161. TFSRecoveryTemplate is pinned at 165.
        ''' </summary>
        NY_MV327 = 152
        AssetPictures
        Receipt_Flatbed
        Receipt_Tolls
        Receipt_Postage
        Receipt_ImpoundStorage
        Receipt_AllKeys_cut_transponder
        Receipt_FrontFee
        Receipt_Transport
        SignatureImg
        TFSRecoveryTemplate = 165
        ''' <summary>
        ''' Position runs from CRImage_Front 1001 to CRImage_AdditionalImage10 1015; 1034 and the
        ''' 1100s are separate.
        ''' </summary>
        CRImage_Front = 1001
        CRImage_Back
        CRImage_Left
        CRImage_Right
        CRImage_Interior
        CRImage_AdditionalImage1
        CRImage_AdditionalImage2
        CRImage_AdditionalImage3
        CRImage_AdditionalImage4
        CRImage_AdditionalImage5
        CRImage_AdditionalImage6
        CRImage_AdditionalImage7
        CRImage_AdditionalImage8
        CRImage_AdditionalImage9
        CRImage_AdditionalImage10
        PersonalPropertyRedemptionSignature = 1034
        ICRA_Ticket = 1100
        Self_Help_Docs = 1105
        ''' <summary>
        ''' From 90000 to 90069, each photo position is even and its _Damage partner is the next odd
        ''' number: Front_Center 90000 with 90001, Roof 90064 with 90065. From 90070 on, the members
        ''' stand alone.
        ''' </summary>
        <Description("Front: Center")> Front_Center = 90000
        Front_Center_Damage = 90001
        <Description("Front: Driver Side, Corner")> Front_Driver_Side = 90002
        Front_Driver_Side_Damage = 90003
        <Description("Front: Passenger Side, Corner")> Front_Passenger_Side = 90004
        Front_Passenger_Side_Damage = 90005
        <Description("Driver Side")> Side_Driver_Side = 90006
        Side_Driver_Side_Damage = 90007
        <Description("Passenger Side")> Side_Passenger_Side = 90008
        Side_Passenger_Side_Damage = 90009
        <Description("Rear: Center")> Rear_Center = 90010
        Rear_Center_Damage = 90011
        <Description("Rear: Driver Side, Corner")> Rear_Driver_Side = 90012
        Rear_Driver_Side_Damage = 90013
        <Description("Rear: Passenger Side, Corner")> Rear_Passenger_Side = 90014
        Rear_Passenger_Side_Damage = 90015
        <Description("License Plate")> License_Plate = 90016
        License_Plate_Damage = 90017
        Hood = 90018
        Hood_Damage = 90019
        <Description("Engine")> Engine = 90020
        Engine_Damage = 90021
        <Description("Trunk")> Trunk = 90022
        Trunk_Damage = 90023
        Front_Driver_Side_Tire = 90024
        Front_Driver_Side_Tire_Damage = 90025
        Rear_Driver_Side_Tire = 90026
        Rear_Driver_Side_Tire_Damage = 90027
        Front_Passenger_Side_Tire = 90028
        Front_Passenger_Side_Tire_Damage = 90029
        Rear_Passenger_Side_Tire = 90030
        Rear_Passenger_Side_Tire_Damage = 90031
        Spare_Tire = 90032
        Spare_Tire_Damage = 90033
        Windshield = 90034
        Windshield_Damage = 90035
        Rear_Window = 90036
        Rear_Window_Damage = 90037
        Driver_Side_Mirror = 90038
        Driver_Side_Mirror_Damage = 90039
        Passenger_Side_Mirror = 90040
        Passenger_Side_Mirror_Damage = 90041
        Dashboard_Cluster = 90042
        Dashboard_Cluster_Damage = 90043
        <Description("Odometer")> Odometer = 90044
        Odometer_Damage = 90045
        <Description("Front Seats")> Front_Seats = 90046
        Front_Seats_Damage = 90047
        <Description("Rear Seats")> Rear_Seats = 90048
        Rear_Seats_Damage = 90049
        Third_Row_Seats = 90050
        Third_Row_Seats_Damage = 90051
        <Description("Steering Column")> Steering_Column = 90052
        <Description("Steering Damage")> Steering_Column_Damage = 90053
        <Description("Gear Shift")> Gear_Shift = 90054
        <Description("Gear Shift Damage")> Gear_Shift_Damage = 90055
        Rear_View_Mirror = 90056
        Rear_View_Mirror_Damage = 90057
        <Description("VIN")> VIN = 90058
        VIN_Damage = 90059
        Stereo = 90060
        Stereo_Damage = 90061
        Dashboard = 90062
        Dashboard_Damage = 90063
        Roof = 90064
        Roof_Damage = 90065
        <Description("Exterior")> Pre_Recovery_Exterior = 90066
        Pre_Recovery_Exterior_Damage = 90067
        <Description("Interior")> Pre_Recovery_Interior = 90068
        Pre_Recovery_Interior_Damage = 90069
        <Description("Airbags")> Airbags = 90070
        <Description("Center Console")> CenterConsole = 90071
        <Description("Engine Compartment")> EngineCompartment = 90072
        <Description("Trunk Compartment")> TrunkCompartment = 90073
        AR_General_Photo = 90074
        <Description("Keys Photos")> AssetKeys = 90075
        <Description("Additional Photo")> Additional_Photo = 90098
        <Description("Damage Photo")> Additional_Damage_Photo = 90099
        ''' <summary>
        ''' Glass damage photos run Chip 90100 to 90106 and Broken 90107 to 90113, each over the
        ''' seven glass locations in DamageLocation order (Windshield to RearWindshield), so Broken
        ''' = Chip + 7.
        ''' </summary>
        <Description("Windshield Chip")> Windshield_Chip = 90100
        <Description("Rearview Mirror Chip")> RearViewMirror_Chip = 90101
        <Description("Front Left Window Chip")> LeftFrontWindow_Chip = 90102
        <Description("Rear Left Window Chip")> LeftRearWindow_Chip = 90103
        <Description("Front Right Window Chip")> RightFrontWindow_Chip = 90104
        <Description("Rear Right Window Chip")> RightRearWindow_Chip = 90105
        <Description("Rear Windshield Chip")> RearWindshield_Chip = 90106
        <Description("Windshield Broken")> Windshield_Broken = 90107
        <Description("Rearview Mirror Broken")> RearViewMirror_Broken = 90108
        <Description("Front Left Window Broken")> LeftFrontWindow_Broken = 90109
        <Description("Rear Left Window Broken")> LeftRearWindow_Broken = 90110
        <Description("Front Right Window Broken")> RightFrontWindow_Broken = 90111
        <Description("Rear Right Window Broken")> RightRearWindow_Broken = 90112
        <Description("Rear Windshield Broken")> RearWindshield_Broken = 90113
        ''' <summary>
        ''' Interior damage photos come in five blocks of seven (Scratch 90114, Ding 90121, Dent
        ''' 90128, Severe 90135, Stained 90142). Each block lists Dash to Fabric in DamageLocation
        ''' order, so the same surface one kind later is 7 higher, as with Dash_Scratch 90114 and
        ''' Dash_Ding 90121.
        ''' </summary>
        <Description("Dash Scratch")> Dash_Scratch = 90114
        <Description("Front Seats Scratch")> FrontSeats_Scratch = 90115
        <Description("Rear Seats Scratch")> RearSeats_Scratch = 90116
        <Description("Door Panels Scratch")> DoorPanels_Scratch = 90117
        <Description("Carpet Mats Scratch")> Mats_Carpet_Scratch = 90118
        <Description("Headliner Scratch")> Headliner_Scratch = 90119
        <Description("Fabric Scratch")> Fabric_Scratch = 90120
        <Description("Dash Ding")> Dash_Ding = 90121
        <Description("Front Seats Ding")> FrontSeats_Ding = 90122
        <Description("Rear Seats Ding")> RearSeats_Ding = 90123
        <Description("Door Panels Ding")> DoorPanels_Ding = 90124
        <Description("Carpet Mats Ding")> Mats_Carpet_Ding = 90125
        <Description("Headliner Ding")> Headliner_Ding = 90126
        <Description("Fabric Ding")> Fabric_Ding = 90127
        <Description("Dash Dent")> Dash_Dent = 90128
        <Description("Front Seats Dent")> FrontSeats_Dent = 90129
        <Description("Rear Seats Dent")> RearSeats_Dent = 90130
        <Description("Door Panels Dent")> DoorPanels_Dent = 90131
        <Description("Carpet Mats Dent")> Mats_Carpet_Dent = 90132
        <Description("Headliner Dent")> Headliner_Dent = 90133
        <Description("Fabric Dent")> Fabric_Dent = 90134
        <Description("Dash Severe")> Dash_SevereDamage = 90135
        <Description("Front Seats Severe")> FrontSeats_SevereDamage = 90136
        <Description("Rear Seats Severe")> RearSeats_SevereDamage = 90137
        <Description("Door Panels Severe")> DoorPanels_SevereDamage = 90138
        <Description("Carpet Mats Severe")> Mats_Carpet_SevereDamage = 90139
        <Description("Headliner Severe")> Headliner_SevereDamage = 90140
        <Description("Fabric Severe")> Fabric_SevereDamage = 90141
        <Description("Dash Stained")> Dash_Stained = 90142
        <Description("Front Seats Stained")> FrontSeats_Stained = 90143
        <Description("Rear Seats Stained")> RearSeats_Stained = 90144
        <Description("Door Panels Stained")> DoorPanels_Stained = 90145
        <Description("Carpet Mats Stained")> Mats_Carpet_Stained = 90146
        <Description("Headliner Stained")> Headliner_Stained = 90147
        <Description("Fabric Stained")> Fabric_Stained = 90148
        ''' <summary>
        ''' Exterior damage photos come in four blocks of 25 (Scratch from 90149, Ding 90174, Dent
        ''' 90199, Severe 90224), each listing the panels in DamageLocation order 1 to 25. A panel's
        ''' photo is therefore the block start + location − 1: Roof is location 6, giving
        ''' Roof_Scratch 90149 + 5 = 90154 and Roof_Dent 90199 + 5 = 90204.
        ''' </summary>
        <Description("Front Bumper Scratch")> FrontBumper_Scratch = 90149
        <Description("Grill Scratch")> Grill_Scratch = 90150
        <Description("Headlights Scratch")> Headlights_Scratch = 90151
        <Description("Front Splash Pan Scratch")> FrontSplashPan_Scratch = 90152
        <Description("Hood Decklid Scratch")> Hood_DeckLid_Scratch = 90153
        <Description("Roof Scratch")> Roof_Scratch = 90154
        <Description("Front Left Fender Scratch")> LF_Fender_Scratch = 90155
        <Description("Front Left Door Scratch")> LF_Door_Scratch = 90156
        <Description("Rear Left Fender Scratch")> LR_Fender_Scratch = 90157
        <Description("Rear Left Door Scratch")> LR_Door_Scratch = 90158
        <Description("Rear Right Fender Scratch")> RR_Fender_Scratch = 90159
        <Description("Rear Right Door Scratch")> RR_Door_Scratch = 90160
        <Description("Front Right Fender Scratch")> RF_Fender_Scratch = 90161
        <Description("Front Right Door Scratch")> RF_Door_Scratch = 90162
        <Description("Trunk Lid Scratch")> TrunkLid_Scratch = 90163
        <Description("Tailgate Scratch")> TailGate_Scratch = 90164
        <Description("Tail Lights Scratch")> TailLights_Scratch = 90165
        <Description("Rear Splash Pan Scratch")> RearSplashPan_Scratch = 90166
        <Description("Rear Bumper Scratch")> RearBumper_Scratch = 90167
        <Description("Rear Door Scratch")> RearDoors_Scratch = 90168
        <Description("Truck Bed Scratch")> TruckBed_Scratch = 90169
        ''' <summary>
        ''' The four quarter-panel members in each block share one Description, so the shown text
        ''' does not say which corner; only the values (90170 to 90173) do.
        ''' </summary>
        <Description("Quarter Panel Scratch")> LF_Quarter_Panel_Scratch = 90170
        <Description("Quarter Panel Scratch")> LR_Quarter_Panel_Scratch = 90171
        <Description("Quarter Panel Scratch")> RF_Quarter_Panel_Scratch = 90172
        <Description("Quarter Panel Scratch")> RR_Quarter_Panel_Scratch = 90173
        <Description("Front Bumper Ding")> FrontBumper_Ding = 90174
        <Description("Grill Ding")> Grill_Ding = 90175
        <Description("Headlights Ding")> Headlights_Ding = 90176
        <Description("Front Splash Pan Ding")> FrontSplashPan_Ding = 90177
        <Description("Hood Decklid Ding")> Hood_DeckLid_Ding = 90178
        <Description("Roof Ding")> Roof_Ding = 90179
        <Description("Front Left Fender Ding")> LF_Fender_Ding = 90180
        <Description("Front Left Door Ding")> LF_Door_Ding = 90181
        <Description("Rear Left Fender Ding")> LR_Fender_Ding = 90182
        <Description("Rear Left Door Ding")> LR_Door_Ding = 90183
        <Description("Rear Right Fender Ding")> RR_Fender_Ding = 90184
        <Description("Rear Right Door Ding")> RR_Door_Ding = 90185
        <Description("Front Right Fender Ding")> RF_Fender_Ding = 90186
        <Description("Front Right Door Ding")> RF_Door_Ding = 90187
        <Description("Trunk Lid Ding")> TrunkLid_Ding = 90188
        <Description("Tailgate Ding")> TailGate_Ding = 90189
        <Description("Tail Lights Ding")> TailLights_Ding = 90190
        <Description("Rear Splash Pan Ding")> RearSplashPan_Ding = 90191
        <Description("Rear Bumper Ding")> RearBumper_Ding = 90192
        <Description("Rear Doors Ding")> RearDoors_Ding = 90193
        <Description("Truck Bed Ding")> TruckBed_Ding = 90194
        <Description("Quarter Panel Ding")> LF_Quarter_Panel_Ding = 90195
        <Description("Quarter Panel Ding")> LR_Quarter_Panel_Ding = 90196
        <Description("Quarter Panel Ding")> RF_Quarter_Panel_Ding = 90197
        <Description("Quarter Panel Ding")> RR_Quarter_Panel_Ding = 90198
        <Description("Front Bumper Dent")> FrontBumper_Dent = 90199
        <Description("Grill Dent")> Grill_Dent = 90200
        <Description("Headlights Dent")> Headlights_Dent = 90201
        <Description("Front Splash Pan Dent")> FrontSplashPan_Dent = 90202
        <Description("Hood Deck Lid Dent")> Hood_DeckLid_Dent = 90203
        <Description("Roof Dent")> Roof_Dent = 90204
        <Description("Front Left Fender Dent")> LF_Fender_Dent = 90205
        <Description("Front Left Door Dent")> LF_Door_Dent = 90206
        <Description("Rear Left Fender Dent")> LR_Fender_Dent = 90207
        <Description("Rear Left Door Dent")> LR_Door_Dent = 90208
        <Description("Rear Right Fender Dent")> RR_Fender_Dent = 90209
        <Description("Rear Right Door Dent")> RR_Door_Dent = 90210
        <Description("Front Right Fender Dent")> RF_Fender_Dent = 90211
        <Description("Front Right Door Dent")> RF_Door_Dent = 90212
        <Description("Trunk Lid Dent")> TrunkLid_Dent = 90213
        <Description("Tailgate Dent")> TailGate_Dent = 90214
        <Description("Tail Lights Dent")> TailLights_Dent = 90215
        <Description("Rear Splash Pan Dent")> RearSplashPan_Dent = 90216
        <Description("Rear Bumper Dent")> RearBumper_Dent = 90217
        <Description("Rear Doors Dent")> RearDoors_Dent = 90218
        <Description("Truck Bed Dent")> TruckBed_Dent = 90219
        <Description("Quarter Panel Dent")> LF_Quarter_Panel_Dent = 90220
        <Description("Quarter Panel Dent")> LR_Quarter_Panel_Dent = 90221
        <Description("Quarter Panel Dent")> RF_Quarter_Panel_Dent = 90222
        <Description("Quarter Panel Dent")> RR_Quarter_Panel_Dent = 90223
        <Description("Front Bumper Severe")> FrontBumper_SevereDamage = 90224
        <Description("Grill Severe")> Grill_SevereDamage = 90225
        <Description("Headlights Severe")> Headlights_SevereDamage = 90226
        <Description("Front Splash Pan Severe")> FrontSplashPan_SevereDamage = 90227
        <Description("Hood Deck Lid Severe")> Hood_DeckLid_SevereDamage = 90228
        <Description("Roof Severe")> Roof_SevereDamage = 90229
        <Description("Front Left Fender Severe")> LF_Fender_SevereDamage = 90230
        <Description("Front Left Door Severe")> LF_Door_SevereDamage = 90231
        <Description("Rear Left Fender Severe")> LR_Fender_SevereDamage = 90232
        <Description("Rear Left Door Severe")> LR_Door_SevereDamage = 90233
        <Description("Rear Right Fender Severe")> RR_Fender_SevereDamage = 90234
        <Description("Rear Right Door Severe")> RR_Door_SevereDamage = 90235
        <Description("Front Right Fender Severe")> RF_Fender_SevereDamage = 90236
        <Description("Front Right Door Severe")> RF_Door_SevereDamage = 90237
        <Description("Trunk Lid Severe")> TrunkLid_SevereDamage = 90238
        <Description("Tailgate Severe")> TailGate_SevereDamage = 90239
        <Description("Tail Lights Severe")> TailLights_SevereDamage = 90240
        <Description("Rear Splash Pan Severe")> RearSplashPan_SevereDamage = 90241
        <Description("Rear Bumper Severe")> RearBumper_SevereDamage = 90242
        <Description("Rear Doors Severe")> RearDoors_SevereDamage = 90243
        <Description("Truck Bed Severe")> TruckBed_SevereDamage = 90244
        <Description("Quarter Panel Severe")> LF_Quarter_Panel_SevereDamage = 90245
        <Description("Quarter Panel Severe")> LR_Quarter_Panel_SevereDamage = 90246
        <Description("Quarter Panel Severe")> RF_Quarter_Panel_SevereDamage = 90247
        <Description("Quarter Panel Severe")> RR_Quarter_Panel_SevereDamage = 90248
        ''' <summary>
        ''' After the damage blocks, values continue one by one to JetNozzle 90290. Most members
        ''' here have Descriptions, but ForwarderPrivateAttachment, Seat and Lanyard have none.
        ''' </summary>
        <Description("Incident Photo")> Incident_Photo = 90249
        ForwarderPrivateAttachment = 90250
        <Description("Personal Property Photo")> PersonalPropertyPhoto = 90251
        <Description("Bow")> Bow = 90252
        <Description("Port Side")> PortSide = 90253
        <Description("Starboard Side")> StarboardSide = 90254
        <Description("Stern")> Stern = 90255
        <Description("Motor")> Motor = 90256
        <Description("Upholstery")> Upholstery = 90257
        <Description("Steering")> Steering = 90258
        <Description("Kitchen")> Kitchen = 90259
        <Description("Winch")> Winch = 90260
        <Description("First Axle")> FirstAxle = 90261
        <Description("Second Axle")> SecondAxle = 90262
        <Description("Right Side View")> RightSideView = 90263
        <Description("Left Side View")> LeftSideView = 90264
        <Description("Back View")> BackView = 90265
        <Description("Front View")> FrontView = 90266
        <Description("Driver Side")> DriverSide = 90267
        <Description("Passenger Side")> PassengerSide = 90268
        <Description("Storage Compartment")> StorageCompartment = 90269
        <Description("AC/Heating")> ACHeating = 90270
        <Description("Generator")> Generator = 90271
        <Description("Floor")> Floor = 90272
        <Description("Ceiling")> Ceiling = 90273
        <Description("Cabinets")> Cabinets = 90274
        <Description("Countertops")> Countertops = 90275
        <Description("Bathroom")> Bathroom = 90276
        <Description("Shower")> Shower = 90277
        <Description("Furniture")> Furniture = 90278
        <Description("Steering Column/Dash")> SteeringColumnDash = 90279
        <Description("Photo ID")> PhotoID = 90280
        <Description("Pre-Recovery Evaluation")> PreRecoveryEvaluation = 90281
        <Description("RCM Photo")> RCMPhoto = 90282
        <Description("Revised AR Form")> RevisedARForm = 90283
        <Description("Gas Tank")> GasTank = 90284
        Seat = 90285
        <Description("HIN")> HIN = 90286
        <Description("Registration Number")> RegistrationNumber = 90287
        <Description("Intake Grate")> IntakeGrate = 90288
        Lanyard = 90289
        <Description("Jet Nozzle")> JetNozzle = 90290
    End Enum

    ''' <summary>
    ''' Position gives 1 to 7.
    ''' </summary>
    Public Enum PDFItems
        AssignmentInformation = 1
        PersonalPropertyStorageInformation
        PersonalPropertyFees
        PersonalPropertyAgreement
        UploadLogo
        ScheduleDeliveryPickupDisclaimer
        AssetRedemptionDisclaimer
    End Enum

    ''' <summary>
    ''' For the pairs checked, these values line up with AttachmentType: 2 is Photo there and PHO
    ''' here, 3 is ConditionReport and CND, 35 is KeyReceipt and KYR, 46 is NoticeOfSeizure and NOS.
    ''' 49 and 50 have no AttachmentType member.
    ''' </summary>
    Public Enum AttachmentCode
        PHO = 2
        CND = 3
        DYR = 4
        PPR = 5
        VSR = 6
        REC = 7
        CSR = 8
        VRR = 9
        MVR = 10
        MSC = 11
        CLN = 12
        HLD = 13
        REL = 14
        CRB = 15
        IMP = 16
        MAP = 17
        REI = 18
        OAD = 19
        RCD = 20
        FEE = 21
        LGL = 22
        ADD = 23
        RLS = 24
        PRR = 26
        KEY = 27
        SAD = 28
        SPP = 29
        SCC = 30
        SRO = 31
        BID = 32
        KYR = 35
        RLF = 37
        ATC = 38
        PVN = 42
        NOS = 46
        PCR = 47
        DRN = 49
        RID = 50
    End Enum

    Public Enum LPRType
        <Description("LPR Live")> LPRLive = 1
        <Description("LPR Historcal")> LPRHistorical = 2
        <Description("Other")> Other = 3
    End Enum

    ''' <summary>
    ''' 1 to 5 are explicit, and Other sits apart at 100.
    ''' </summary>
    Public Enum LPRProviders
        PlateLocate = 1
        MVTrac = 2
        DRN = 3
        PRA = 4
        RepoSystems = 5
        Other = 100
    End Enum

    ''' <summary>
    ''' All = 0 covers A to Z and is the default. The other five split the alphabet into five-letter
    ''' ranges, except U_Z, which covers six letters.
    ''' </summary>
    Public Enum FilterSelection
        <Description("A - Z")> All = 0
        <Description("A - E")> A_E
        <Description("F - J")> F_J
        <Description("K - O")> K_O
        <Description("P - T")> P_T
        <Description("U - Z")> U_Z
    End Enum

    Public Enum LPREligibilityRule
        AssignmentType = 1
        AssignmentStatus
        Vendor
    End Enum

    Public Enum DateType
        Assignment_Rcv_Date = 1
        LastStatus_Chng_Date
        Recovery_Date
        Recovery_Save_Date
    End Enum

    ''' <summary>
    ''' Position runs from Today 1 to Last_120_Days 9. The day spans live only in the Descriptions,
    ''' not in the values.
    ''' </summary>
    Public Enum DateRange
        <Description("Today")> Today = 1
        <Description("Yesterday")> Yesterday
        <Description("Last 7 Days")> Last_7_Days
        <Description("Last 15 Days")> Last_15_Days
        <Description("Last 30 Days")> Last_30_Days
        <Description("Last Month")> Last_Month
        <Description("Month To Date")> Month_To_Date
        <Description("Last 60 Days")> Last_60_Days
        <Description("Last 120 Days")> Last_120_Days
    End Enum

    ''' <summary>
    ''' Introduction has no value and is 0, and Step1 to Step4 follow as 1 to 4. Confirmation is 10
    ''' and Footer is 100. DefaultValue holds each step's title and Description its body text;
    ''' Confirmation and Footer have no DefaultValue.
    ''' </summary>
    Public Enum RC_InitialSetupSteps
        <Description("Thank you for signing up and for continuing with the Company Setup process. After finalizing your company setup, you will be taken to the App Exchange screen where you will be required to activate the RC Office before activating any additional apps. The last step of finalizing your company setup will require adding a valid credit card on file to purchase and activate various apps. " & vbNewLine & vbNewLine & "If you are ready to continue with finalizing your company setup, please click the 'Start' button below to move to 'Step 1'. At anytime during this process, you can click 'Previous' to review or edit information provided within each step. After 'Step 4', you will be asked to click the 'Complete Setup' button to finalize your company setup and continue to the apps activation screen."), DefaultValue("Introduction")> Introduction
        <Description("Step 1 of the Finalize Company Setup process allows you to enter additional locations if needed.  During the initial Sign-up process, only one location was entered for your company. This step allows you to enter any number of additional locations if necessary. Steps 2 and 3 will allow you to enter additional Lot Locations and Users as well. " & vbNewLine & vbNewLine & "If you would like to enter additional locations, please click the 'Add Location' button.  If no additional Locations are needed, please click 'Next'."), DefaultValue("Step 1 Locations")> Step1
        <Description("Step 2 of the Finalize Company Setup process allows you to enter additional lot locations if needed. During the initial Sign-up process, only one lot location was entered for your company. This step allows you to enter any number of additional lot locations. " & vbNewLine & vbNewLine & "If you would like to enter additional lot locations, please click the 'Add Lot Location' button. If no additional Lot Locations are needed, please click 'Next'."), DefaultValue("Step 2 Lot Locations")> Step2
        <Description("Step 3 of the Finalize Company Setup process allows you to enter additional users for each location. During the initial Sign-up process, only the admin user was recorded for your company. This step allows you to enter any number of additional users for each location. " & vbNewLine & vbNewLine & "If you would like to enter additional users, please click the 'Add User' button. If no additional users are needed, please click 'Next'."), DefaultValue("Step 3 Users")> Step3
        <Description("The last step of the Company Setup requires adding a valid credit card on file to purchase and activate apps. The credit card will not be charged until you make a app purchase. " & vbNewLine & vbNewLine & "Please enter your credit card information by clicking the 'Add Credit Card' button below. After you have successfully added a credit card, you can click 'Complete setup' to continue to the Apps Activation screen."), DefaultValue("Step 4 Credit Cards")> Step4
        <Description("Setup Complete. Click OK to proceed to apps.")> Confirmation = 10
        <Description("If you have any questions or need additional information, please contact SoltaZo Support at " & vbNewLine + "Ph: (555) 010-0199 or Email: support@company.example")> Footer = 100
    End Enum

    Public Enum TransportVINSearchStatus
        <Description("Recovered Asset and Vendor Found")> AssetRecoveredVendorFound = 1
        <Description("Vendor Only Found")> VendorOnlyFound = 2
        <Description("No Asset Found")> NoAssetFound = 3
        <Description("Asset Found - Not Recovered")> AssetFoundNotRecovered = 4
    End Enum
    ''' <summary>
    ''' CARS is 1 here, while CertificationTestCompany.CARS is 2.
    ''' </summary>
    Public Enum UserCertificate
        <Description("CARS")> CARS = 1
    End Enum

    Public Enum CustomFormEditMode
        Add = 1
        Update = 2
        Delete = 3
    End Enum

    ''' <summary>
    ''' Explicit 1 to 8, then SignatureDisclaimer 9 and Logo 10 by position.
    ''' </summary>
    Public Enum CustomizeFormType
        PersonalProperty = 1
        GlobalDispatchNote = 2
        AssetRecoveryFormTask = 3
        NoticeOfSeizure = 4
        Redemption = 5
        AssignmentInformationDisclaimer = 6
        StorageInformationDisclaimer = 7
        FeesAndPropertyDisclaimer = 8
        SignatureDisclaimer
        Logo
    End Enum

    Public Enum PINStatus
        <Description("Active")> Active = 1
        <Description("Inactive")> Inactive = 2
    End Enum

    Public Enum PINDeliveryMode
        Email = 1
        Phone
    End Enum

    ''' <summary>
    ''' The first member is explicit at 1, and the other three become 2 to 4 by position; the
    ''' Descriptions give display names.
    ''' </summary>
    Public Enum CardType
        <Description("Amex")> Amex = 1
        <Description("Visa")> VISA
        <Description("MasterCard")> Master
        <Description("Discover")> Discover
    End Enum

    Public Enum PasswordOptionsGroup
        PasswordRules = 1
        RequiredRules
        GlobalRules
    End Enum

    ''' <summary>
    ''' Position gives 1 to 9 (DoNotChangePwdTwice), while PasswordDuration 100 and
    ''' AllowedSpecialCharecters 1000 stand apart. The character list inside a Description is
    ''' display text only; nothing in this enum checks a password against it.
    ''' </summary>
    Public Enum PasswordOptions
        <Description("Contains at least one letter")> AtleastOneLowerCase = 1
        <Description("Contain at least one number")> AtleastOneNumber
        <Description("Do not use same character 3 times in a row")> NoChar3Times
        <Description("Do not contain Login ID")> NoLoginID
        <Description("Password Length")> PasswordLength
        <Description("Contains at least one special charecter [ _ ! @ # $ % ^ ~ - + , : ? ]")> AtleastOneSpecialCharecter
        <Description("Contains at least one upper case")> AtleastOneUpperCase
        <Description("Days between password reuses")> PasswordReuseDays
        <Description("User cannot change password more than once in 24 hour period")> DoNotChangePwdTwice
        <Description("Password Duration")> PasswordDuration = 100
        <Description("Password Duration")> AllowedSpecialCharecters = 1000
    End Enum

    Public Enum CompleteTierTransferType
        CloseAssignment = 1
        KeepAssignmentActiveInLastTier
    End Enum

    ''' <summary>
    ''' Position gives 1 to 5.
    ''' </summary>
    Public Enum TierTransferSettingType
        TierLevel = 1
        ExcludeLocations
        TransferDelay
        AssignmentType
        ExcludeDays
    End Enum

    ''' <summary>
    ''' No = 0 shows as "Disabled" and is the default.
    ''' </summary>
    Public Enum ClientVersionControlActive
        <Description("Disabled")> No = 0
        <Description("Enabled")> Yes = 1
        <Description("EnabledWIthMessage")> YesWithMessage = 2
    End Enum

    ''' <summary>
    ''' DefaultValue holds each zone's hour offset from UTC as text, for example "-8" and "-10", so
    ''' it must be parsed before use in arithmetic. The enum value itself, 1 to 7, is only an id and
    ''' says nothing about the offset.
    ''' </summary>
    Public Enum TimeZones
        <Description("PST"), DefaultValue("-8")> PST = 1
        <Description("MST"), DefaultValue("-7")> MST = 2
        <Description("CST"), DefaultValue("-6")> CST = 3
        <Description("EST"), DefaultValue("-5")> EST = 4
        <Description("AST"), DefaultValue("-4")> AST = 5
        <Description("AKST"), DefaultValue("-9")> AKST = 6
        <Description("HST"), DefaultValue("-10")> HST = 7
    End Enum

    Public Enum SmartUpdateStatus
        Enabled = 1
        Enabled_Not_Within_Allowed_Distance = 2
        Enabled_No_ClientSideLocation_Given = 3
        Not_Enabled = 4
        NoAddressesFound = 5
    End Enum

    ''' <summary>
    ''' Exception is 0 and the default. Success is 1, as in WCFErrorCodes, but Failed is 2 here and
    ''' 0 there.
    ''' </summary>
    Public Enum Ninja_Service_ResponseStatus
        Exception
        Success
        Failed
    End Enum

    'Constant values should be in order 
    Public Enum ReleaseStatus
        ''' <summary>
        ''' All four values are explicit, so their order is fixed regardless of line order, and the
        ''' Descriptions repeat the names.
        ''' </summary>
        <Description("Delivery")> Delivery = 1
        <Description("Release")> Release = 2
        <Description("Redemption")> Redemption = 3
        <Description("Reinstatement")> Reinstatement = 4
    End Enum

    'Constant values should be in order 
    Public Enum Sequence
        ''' <summary>
        ''' Zero = 0 shows "N/A" and is the default. AdjusterType also has Primary at 1 but puts
        ''' Secondary at 0, not 2.
        ''' </summary>
        <Description("N/A")> Zero = 0
        <Description("Primary")> Primary = 1
        <Description("Secondary")> Secondary = 2
    End Enum

    'Constant values should be in order 
    Public Enum PlacementLevel
        ''' <summary>
        ''' Only the first member is explicit. Position makes the three forwarding tiers 1 to 3 and
        ''' the four skip tiers 4 to 7.
        ''' </summary>
        FirstTierPlacement = 1
        SecondTierPlacement
        ThirdTierPlacement
        FirstTierSkipPlacement
        SecondTierSkipPlacement
        ThirdTierSkipPlacement
        FourthTierSkipPlacement
    End Enum

    Public Enum PushNotificationScope
        User = 1
        LocationWide
        CompanyWide
        AllUsers
        SystemMessage
    End Enum

    ''' <summary>
    ''' Created 1 to NotActive 3 come by position; AllStatuses = 99 stands outside that run.
    ''' </summary>
    Public Enum PushNotificationStatus
        Created = 1
        ActiveSending
        NotActive
        AllStatuses = 99
    End Enum


    ''' <summary>
    ''' The Description holds an email pattern rather than display text. Both the part before @ and
    ''' the domain need at least two characters, starting and ending with a letter or digit. A dot
    ''' and a final part of at least two letters must follow, so a one-character name before the @
    ''' fails.
    ''' </summary>
    Public Enum Regex
        <Description("^[a-zA-Z0-9][\w\.-]*[a-zA-Z0-9]@[a-zA-Z0-9][\w\.-]*[a-zA-Z0-9]\.[a-zA-Z][a-zA-Z\.]*[a-zA-Z]$")> Email = 1
    End Enum

    ''' <summary>
    ''' NoButton = 0 is the default. _Call carries an underscore because Call is a reserved word.
    ''' </summary>
    Public Enum AppExchangeButton
        NoButton = 0
        <Description("Active")> Active
        <Description("Activate")> Activate
        <Description("Call")> _Call
        <Description("Opt In/Opt Out")> OptIn_OptOut
    End Enum

    Public Enum FormItemType
        FormItem = 1
        CustomFormItem
    End Enum

    ''' <summary>
    ''' Position alone numbers these 1 to 34. PoliceZip comes last at 34, after
    ''' AssetInformationNotes, so moving it beside the other police fields would renumber every
    ''' member after its new place.
    ''' </summary>
    Public Enum FormItems
        RecoveredBy = 1
        RecoveredDateTime
        RecoveryAddressType
        RecoveryAddress1
        RecoveryCity
        RecoveryState
        RecoveryZip
        RecoveryCounty
        LPRHIT
        StorageLot
        AssetType
        LicenseNumber
        LicenseTab
        TabExpiration
        AssetStyle
        Color
        AccessInterior
        TowDollyUsed
        PropertyInVehicle
        PushButtonStart
        CanRecordMileage
        DoYouHaveKeys
        AssetDamaged
        RecoveryNotes
        Department
        PoliceCaseNumber
        PoliceOfficerName
        PoliceAddress1
        PolicCity
        PolictState
        PolicePhone
        PoliceReportingDate
        AssetInformationNotes
        PoliceZip
    End Enum

    ''' <summary>
    ''' _Integer, _String and _Decimal carry underscores to avoid reserved type keywords. The run is
    ''' 1 to 9, and members without a Description have no display text.
    ''' </summary>
    Public Enum FormItemDataType
        <Description("Integer")> _Integer = 1
        <Description("String")> _String
        <Description("Yes/No/Unknown")> YesNo
        <Description("List")> List
        Notes
        Upload
        <Description("Currency")> Currency
        MultiSelect
        _Decimal
    End Enum

    ''' <summary>
    ''' None = 0 is the default, and the rest count by position up to 25 for the last member.
    ''' </summary>
    Enum UserType
        None = 0
        Adjuster
        Manager
        Administration
        Executive
        Representative
        DataEntry
        Clerical
        Associate
        RecoveryCoordinator
        Sales
        AsstManager
        Outsource
        Limited
        SkipTracer
        AccountsPayable
        Spotter
        Investigator
        CSR
        GlobalDataEntry
        xDefault
        VCOnly
        KeyCodeDataEntry
        RCMGuest
        WSUser
        CalmeTecAdmin
    End Enum
    Public Enum Vendor
        All = 1
        Partner
        NonPartner
    End Enum

    ''' <summary>
    ''' Each value equals its dollar amount, so CInt(Money.FiftyDollars) = 50, while the Description
    ''' gives the formatted text "$50.00".
    ''' </summary>
    Public Enum Money
        <Description("$25.00")> TwentyFiveDollars = 25
        <Description("$50.00")> FiftyDollars = 50
        <Description("$75.00")> SeventyFiveDollars = 75
        <Description("$100.00")> OneHundredDollars = 100
        <Description("$200.00")> TwoHundredDollars = 200
        <Description("$300.00")> ThreeHundredDollars = 300
        <Description("$400.00")> FourHundredDollars = 400
        <Description("$500.00")> FiveHundredDollars = 500
        <Description("$1000.00")> OneThousandDollars = 1000
        <Description("$2000.00")> TwoThousandDollars = 2000
        <Description("$3000.00")> ThreeThousandDollars = 3000
        <Description("$4000.00")> FourThousandDollars = 4000
        <Description("$5000.00")> FiveThousandDollars = 5000
    End Enum

    Public Enum NewAssigments
        <Description("Dispatch Assignments")> DispatchAssignments = 1
        <Description("Today's Assignments")> TodaysAssignments = 2
        <Description("24 hrs of New Assignments")> TwentyFourHoursOfNewAssignments = 3
        <Description("Week of New Assignments")> WeekOfNewAssignments = 4
        <Description("Month of New Assignments")> MonthOfNewAssignments = 5
    End Enum

    ''' <summary>
    ''' Position gives 1 to 9.
    ''' </summary>
    Public Enum TransportNotes
        FeeApproval = 1
        FeeDenial
        StatusRequest
        Other
        ClientUpdate
        MTSUpdate
        FeeRequest
        InformationRequest
        VendorUpdate
    End Enum

    Public Enum TransportActivity
        Create = 1
        Update
        ReAssign
        StatusChange
        Notes
    End Enum

    ''' <summary>
    ''' Position gives 1 to 6.
    ''' </summary>
    Public Enum TransportActivitySubType
        <Description("Fee")> Fee = 1
        <Description("Assigned")> AssignUser
        <Description("Drop Address")> DropAddress
        <Description("ETA")> ETA
        <Description("Transport Driver")> TransportDriver
        <Description("Transport Vendor")> TransportVendor
    End Enum

    ''' <summary>
    ''' Explicit 0 to 6 in the order listed, and CreatedInMessageQueue = 0 is the default.
    ''' </summary>
    Public Enum PushNotificaitonTrackingStatuses
        CreatedInMessageQueue = 0
        PulledToMessageQueue = 1
        ReadInMessageQueue = 2
        CreatedInFCMQueue = 3
        SentThroughFCM = 4
        FailedFCMSend = 5
        NoDeviceRegisteredToFCMForUser = 6
    End Enum

    ''' <summary>
    ''' No = 0 is the default and Yes is 1; FCMNotificationProcessed uses the same numbers.
    ''' </summary>
    Public Enum FCMNotification
        No = 0
        Yes = 1
    End Enum

    Public Enum FCMNotificationProcessed
        No = 0
        Yes = 1
    End Enum

    ''' <summary>
    ''' Pdf is 0 and the default.
    ''' </summary>
    Public Enum ImageViewerType
        Pdf
        Tiff
    End Enum

    ''' <summary>
    ''' 13 and 15 are unnamed.
    ''' </summary>
    Public Enum ACARecordDetailType
        Asset_Color = 1
        Asset_Has_Keys = 2
        Plan_To_Obtain_Keys = 3
        Key_Source = 4
        Key_Operational = 5
        Access_To_Interior = 6
        License_Plate_Number = 7
        Mileage = 8
        Is_Asset_Damaged = 9
        Airbags_Deployed = 10
        Hail_Damage = 11
        Personal_Property_In_Vehicle = 12
        Push_Button_Start = 14
        Asset_Runs = 16
        License_Plate_State = 17
        Asset_Damage = 18
    End Enum

    Public Enum ACARecordType
        Asset_Recovered = 1
        Picking_Up = 6
        Dropping_Off = 7
    End Enum

    ''' <summary>
    ''' NA = 0 shows "Select Option" and is the default. AR and AR_NO_PDF differ only in the PDF
    ''' exclusion stated in their Descriptions.
    ''' </summary>
    Public Enum Action
        <Description("Select Option")> NA = 0
        <Description("Reset PRE-Eval / OnHook / AR")> AR = 1
        <Description("Reset Redemption")> Redemption = 2
        <Description("Reset Delivery | Pickup")> DeliveryPickup = 3
        <Description("Reset PRE-Eval / OnHook / AR Excluding PDF")> AR_NO_PDF = 4
    End Enum

    ''' <summary>
    ''' Failed = 0 is the default. ManuallyCompleted 98, Reset 99 and UnknownError 999 sit apart
    ''' from 0 to 6.
    ''' </summary>
    Public Enum ActionStatus
        Failed = 0
        Success = 1
        Check = 2
        <Description("Not Started")> NotStarted = 3
        <Description("In Progress")> InProgress = 4
        Completed = 5
        <Description("Completed From IRepo")> CompletedFromIRepo = 6
        <Description("Manually Completed")> ManuallyCompleted = 98
        Reset = 99
        <Description("Unknown Error")> UnknownError = 999
    End Enum

    Public Enum ActivateReasonCode
        PTPBroken = 9
        PaymentReversal = 10
        Other = 11
    End Enum

    ''' <summary>
    ''' Secondary = 0 is also the default value.
    ''' </summary>
    Public Enum AdjusterType
        Secondary = 0
        Primary = 1
        CSR = 2
    End Enum

    Public Enum AdminTools
        CC_Move = 1
        VCTC_Active = 2
    End Enum

    ''' <summary>
    ''' None = 0 is the default. 12 and 13 are unnamed, and the members at 14 and 15 have no
    ''' Description.
    ''' </summary>
    Public Enum AgreementInterfaceType
        None = 0
        <Description("Network Service Agreement")> RC_NetWorkServiceAgreement = 1
        <Description("RC Office EULA")> RCD_Login = 2
        <Description("RC Office TOS")> RCD_Activation = 3
        <Description("RC Mobile EULA")> RCM_Login = 4
        <Description("RC Mobile TOS")> RCM_Activation = 5
        <Description("Vendor Comply EULA")> CME_Login = 6
        <Description("Vendor Comply - Vendor TOS")> VC_Activation_Vendor = 7
        <Description("Vendor Comply - Forwarder TOS")> VC_Activation_Forwarder = 8
        <Description("RepoIntel TOS")> RI_Activation = 9
        <Description("MBSIQ TOS")> MBSIQ_Activation = 10
        <Description("TC TOS")> TC_Activation = 11
        CARS_Notice = 14
        UserNotice = 15
    End Enum

    ''' <summary>
    ''' Explicit 0 to 18 with display labels, and Country = 0 is the default.
    ''' </summary>
    Public Enum AssetAttributes
        <Description("Country")> Country = 0
        <Description("Make")> Make = 1
        <Description("Vehicle Type")> VehicleType = 2
        <Description("Body Type")> BodyType = 3
        <Description("Engine Type")> EngineType = 4
        <Description("Restraint System")> RestraintSystem = 5
        <Description("Model")> Model = 6
        <Description("Check Digit")> CheckDigit = 7
        <Description("Model Year")> ModelYear = 8
        <Description("Assy. Plant")> AssemblyPlant = 9
        <Description("Production Seq. Number")> ProdSeqNumber = 10
        <Description("Drive Line Type")> DriveLineType = 11
        <Description("Fuel Type")> FuelType = 12
        <Description("Trim Level")> TrimLevel = 13
        <Description("Vehicle Class")> VehicleClass = 14
        <Description("Manufacturer")> Manufacturer = 15
        <Description("Engine Code")> EngineCode = 16
        <Description("Transmission")> Transmission = 17
        <Description("VIN")> VIN = 18
    End Enum

    ''' <summary>
    ''' Explicit 1 to 20. Members such as Boat, ATV and Other have no Description.
    ''' </summary>
    Public Enum AssetType
        <Description("Automobile - Car")> AutomobileCar = 1
        <Description("Motorcycle - Street")> MotorcycleStreet = 2
        Boat = 3
        ATV = 4
        <Description("Automobile - Light SUV")> AutomobileLightTruckSUV = 5
        <Description("Motorcycle - Dirt")> MotorcycleDirt = 6
        <Description("Mobile Home")> MobileHome = 7
        <Description("Water Craft")> WaterCraft = 8
        <Description("Travel Trailer")> TravelTrailer = 9
        <Description("Motor Home")> Motorhome = 10
        <Description("Semi Tractor Trailer")> SemiTractorTrailer = 11
        Airplane = 12
        Snowmobile = 13
        <Description("Heave Equipment")> HeavyEquipment = 14
        <Description("Boat Trailer")> BoatTrailer = 15
        <Description("Boat Motor")> BoatMotor = 16
        <Description("Slide On")> SlideOn = 17
        <Description("Horse Trailer")> HorseTrailer = 18
        Motorcycle = 19
        Other = 20
    End Enum

    ''' <summary>
    ''' Success = 0 is the default.
    ''' </summary>
    Public Enum AssignmentDetailCodes
        Success = 0
        AssignmentDetailCheck = 1
        AssetRecoveryForm = 2
        ActivexViewer = 3
        AssetConditionReport = 4
        AssetPersonalPropertyReport = 5
        PDFViewer = 6
        AssetDeliveryForm = 7
        AssetRedemptionForm = 8
    End Enum

    ''' <summary>
    ''' All values are explicit, and 29 and 45 are unnamed. The values 28 and 42 equal
    ''' TransactionBillingLogType.NoChargeLPR and LPREarlyStageAccept.
    ''' </summary>
    Public Enum AssignmentType
        <Description("Involuntary")> InvoluntaryRecovery = 1
        <Description("Voluntary")> VoluntaryRecovery = 2
        <Description("Field Visit")> FieldVisit = 3
        Collection = 4
        Impound = 5
        Skip = 6
        <Description("Lease Return")> LeaseReturn = 7
        <Description("Vol Transport")> VolTransport = 8
        <Description("Impound Repossession")> ImpoundRepossession = 9
        <Description("Pre Employment")> PreEmployment = 10
        <Description("Basic Background")> BasicBackground = 11
        <Description("Full Background")> FullBackground = 12
        <Description("Site Visit")> SiteVisitFullBackground = 13
        <Description("Basic Skip Trace")> BasicSkipTrace = 14
        <Description("Process Service")> ProcessService = 15
        <Description("Judgement Collections")> JudgmentCollections = 16
        Surveillance = 17
        Subrosa = 18
        <Description("Condition Report Pictures")> ConditionReportPictures = 19
        <Description("Vol Reservation")> VolReservation = 20
        Storage = 21
        <Description("Skip to Locate")> SkipToLocate = 22
        <Description("Skip to Repo")> SkipToRepo = 23
        <Description("Property Inspection")> PropertyInspection = 24
        <Description("Bankruptcy Involuntary")> BankruptcyInvoluntary = 25
        <Description("Bankruptcy Voluntary")> BankruptcyVoluntary = 26
        Replevin = 27
        <Description("LPR Assignment")> LPRAssignment = 28
        Unknown = 30
        Military = 31
        Deceased = 32
        <Description("Discharge BK")> DischargeBK = 33
        <Description("Lift of Stay")> LiftOfStay = 34
        <Description("Dismissed BK")> DismissedBK = 35
        <Description("Forwarding Reposession Tier 1")> ForwardingRepossessionTierOne = 36
        <Description("Forwarding Reposession Tier 2")> ForwardingRepossessionTierTwo = 37
        <Description("Skip Reposession Tier 1")> SkipRepossessionTierOne = 38
        <Description("Skip Reposession Tier 2")> SkipRepossessionTierTwo = 39
        <Description("Military Pending")> MilitaryPending = 40
        <Description("Self Help")> SelfHelp = 41
        <Description("LPR Early Stage")> LPREarlyStage = 42
        <Description("Cease and Desist")> CeaseandDesist = 43
        BSG = 44
        <Description("Agero Transport")> AgeroTransport = 46
        <Description("Fee Frontage Under 1000")> FeeFrontageUnder1000 = 47
        <Description("Fee Frontage Over 1000")> FeeFrontageOver1000 = 48
        <Description("Courtesy Pickup")> CourtesyPickUp = 49
        <Description("Lien Holder Hold")> LienHolderHold = 50
        <Description("NM Retake")> NMRetake = 51
    End Enum

    Public Enum AudioUpdateType
        Update = 1
        Note = 2
    End Enum

    ''' <summary>
    ''' AuthenticationSuccessful = 0 is also the default of any variable of this type, so a result
    ''' that no code assigned reads as success; every path must set a value explicitly. 12 is
    ''' unnamed.
    ''' </summary>
    Public Enum AuthenticateResult
        <Description("Authentication Successful")> AuthenticationSuccessful = 0
        <Description("Authentication Failed")> AuthenticationFailed = 1
        <Description("Must Change Password")> MustChangePassword = 2
        <Description("User Disabled")> UserDisabled = 3
        <Description("Password Expired")> PasswordExpired = 4
        <Description("Collections")> Collections = 5
        <Description("Inactivity")> Inactivity = 6
        <Description("Guest Accounts Not Allowed")> GuestAccountsNotAllowed = 7
        <Description("No Guest Account Setup")> NoGuestAccountSetup = 8
        <Description("Disabled For Login")> DisabledForLogin = 9
        <Description("Password Lockout")> PasswordLockout = 10
        ''' <summary>
        ''' Its Description is a full message for the user rather than a short label like the
        ''' others.
        ''' </summary>
        <Description("There is currently an active users logged in to this account on another device. Please try again later or log out of the other device.")> MultiLogin = 11
        <Description("Authentication Successful Temporary")> AuthenticationSuccessful_Temp = 13
        <Description("Admin Challange")> AdminChallange = 14
        <Description("Not An Enabled Client Version")> DisabledClientVersion = 15
        <Description("App access denied.")> NoModuleAccess = 16
        <Description("Admin Bypass User")> AdminBypassUser = 17
    End Enum

    ''' <summary>
    ''' All values are explicit, with ReQueue 98 written after ReTest 99; line order does not matter
    ''' here.
    ''' </summary>
    Public Enum CertificationTestStatus
        Queued = 1
        Pending = 2
        Passed = 6
        Failed = 7
        ReTest = 99
        ReQueue = 98
    End Enum

    Public Enum ChildBusinessRules
        AutoAttach_Display = 1
        AutoAttach_NoDisplay = 2
    End Enum

    Public Enum CompanyOptionsGroup
        Standard = 1
        Notifications = 2
        RDN = 3
        PasswordRestrictions = 4
        DoNotUseList = 5
    End Enum

    ''' <summary>
    ''' None = 0 is the default. TransportRelationsShipType and AssignmentActionCompanyType
    ''' reference members of this enum, so changing a value here changes theirs on the next build.
    ''' </summary>
    Public Enum CompanyType
        None = 0
        Recovery = 1
        Client = 2
        Administration = 3
        Auction = 4
        Transport = 5
        IRepoClient = 6
        iRepoConnector = 7
        Agent = 8
        NonIRepoUser = 9
        PARVendor = 10
        PARClient = 11
    End Enum

    ''' <summary>
    ''' Explicit 1 to 7.
    ''' </summary>
    Public Enum ContractType
        FullVersionLicenseAgreement = 1
        OnlineClientContract = 2
        DataTransferAgreeement = 3
        iRepoNetworkServicesForwarderAgreement = 4
        PARDataTransferAgreement = 5
        LicensePlatePurchasersAgreement = 6
        DataProcessingServiceAgreement = 7
    End Enum

    ''' <summary>
    ''' Disabled is 0 and the default.
    ''' </summary>
    Public Enum DRNStatus
        Disabled = 0
        WaitingForDRNSetup = 1
        Enabled = 2
    End Enum

    Public Enum DebtorType
        Debtor = 1
        CoSigner = 2
        Reference = 3
        Relative = 4
        aFriend = 5
        ThirdParty = 6
        Other = 7
        Parent = 8
        GrandParent = 9
        Spouse = 10
        Attorney = 11
        Emergency = 12
        Insurance = 13
        Landlord = 14
        Neighbor = 15
        Warranty = 16
        Employer = 17
        IVR = 18
        ReverseLookUp = 19
    End Enum

    Public Enum DefaultCR
        <Description("No Default")> NoDefault = 0
        <Description("Callaria CR")> CallariaCR = 1
        <Description("Nuvell")> Nuvell = 2
    End Enum

    Public Enum DefaultViewPreferenceType
        LotOverview = 1
        AssignmentOverview = 2
    End Enum

    ''' <summary>
    ''' DefaultValue groups formats under one code: JPG and JPEG both carry "1", TIFF and TIF "3",
    ''' XLS and XLSX "5", and DOC and DOCX "6". The enum values stay distinct. Excluded's
    ''' Description is a comma-separated list of dotted extensions, so it has to be split on commas
    ''' before any comparison.
    ''' </summary>
    Public Enum FileExtension
        <Description("NONE"), DefaultValue("0")> NONE = 0
        <Description(".JPG"), DefaultValue("1")> JPG = 1
        <Description("JPEG"), DefaultValue("1")> JPEG = 2
        <Description(".BMP"), DefaultValue("2")> BMP = 3
        <Description("TIFF"), DefaultValue("3")> TIFF = 4
        <Description(".TIF"), DefaultValue("3")> TIF = 5
        <Description(".PDF"), DefaultValue("4")> PDF = 6
        <Description(".XLS"), DefaultValue("5")> XLS = 7
        <Description(".XLSX"), DefaultValue("5")> XLSX = 8
        <Description(".DOC"), DefaultValue("6")> DOC = 9
        <Description(".DOCX"), DefaultValue("6")> DOCX = 10
        <Description(".TXT"), DefaultValue("7")> TXT = 11
        <Description(".PNG"), DefaultValue("8")> PNG = 12
        <Description(".ADE,.ADP,.ASD,.ASF,.ASX,.BAS,.BAT,.CHM,.CIL,.CLASS,.CMD,.COM,.CPL,.CRT,.DAT,.DLL,.DOT,.EML,.EXE,.HCP,.HLP,.HTA,.HTE,.HTM,.HTML,.INF,.JS,.JSE,.LNK,.MDA,.MDB,.MDE,.MDW,.MSC,.MSI,.MSP,.NWS,.OCX,.PIF,.PL,.PM,.POT,.PPS,.PPT,.REG,.RTF,.SCR,.SCT,.SHB,.SHS,.SYS,.VB,.VBE,.VBS,.VCF,.WMD,.WMS,.WMZ,.WSC,.WSF,.WSH,.XLT,.XLW,.ZLB")> Excluded = 13
    End Enum

    Public Enum KeyCodeRequestNoteType
        GeneralNote = 1
        StatusChange = 2
        AcknowledgedComplete = 3
    End Enum

    ''' <summary>
    ''' Explicit 1 to 4.
    ''' </summary>
    Public Enum LockoutType
        LoginRestriction = 1
        AssignmentCreateRestriction = 2
        AssignmentAccessRestriction = 3
        LockoutWarning = 4
    End Enum

    Public Enum MasterBusinessRules
        InvoiceCreateRules = 1
        OutsourceRules = 2
        AssetRecoveryRules = 3
    End Enum

    Public Enum PastDueStatus
        Notification = 1
        NoAssetDelivery = 2
        NoDataEntry = 3
    End Enum

    Public Enum PaycardStatus
        NewPaycard = 1
        Submitted = 2
        Approved = 3
        Complete = 4
    End Enum

    Public Enum PaymentStatus
        <Description("Ready For Payment")> ReadyForPayment = 1
        <Description("Payment Completed")> PaymentCompleted = 2
        <Description("Payment Failed")> PaymentFailed = 3
        <Description("Close Further Payments")> CloseFurtherPayments = 4
    End Enum

    ''' <summary>
    ''' Explicit 1 to 17, mostly group and item or menu and submenu pairs, plus VendorComply_SLA at
    ''' 25.
    ''' </summary>
    Public Enum PermissionType
        WebListbarGroup = 1
        WebListbarItem = 2
        WinListbarGroup = 3
        WinListbarItem = 4
        WebMenu = 5
        WebSubMenu = 6
        WinMenu = 7
        WinSubMenu = 8
        Company = 9
        CompanyLocation = 10
        Table = 11
        WinFormItem = 12
        WinFormGroup = 13
        WebFormItem = 14
        WebFormGroup = 15
        RPMListbarGroup = 16
        RPMListbarItem = 17
        VendorComply_SLA = 25
    End Enum

    ''' <summary>
    ''' All = 0 is the default, followed by Desktop 1, Web 2, Android 3 and iOS 4.
    ''' </summary>
    Public Enum PlatformTypeID
        All = 0
        Desktop = 1
        Web = 2
        Android = 3
        iOS = 4
    End Enum

    Public Enum RCAgentReporting
        AddAssignmentAgent = 1
    End Enum

    ''' <summary>
    ''' Null_App_ID = 0 is the default.
    ''' </summary>
    Public Enum SCUSAPARCRServiceErrorLogType
        Null_App_ID = 0
        Par_WSDL_Error = 1
        FileAlreadyExists = 2
        CouldNotRemoveFromQueue = 3
        GeneralError = 4
    End Enum

    ''' <summary>
    ''' A single member at 7, so the default 0 matches nothing.
    ''' </summary>
    Public Enum SelectedHomePage
        Unselected = 7
    End Enum

    Public Enum SendingPage
        DEExpress = 0
        ucAssignmentClient = 1
    End Enum

    Public Enum SoftwareKey
        <Description("Melissa Data")> MelissaData = 1
        <Description("Bing Maps")> BingMaps = 2
    End Enum

    ''' <summary>
    ''' 2 is unnamed.
    ''' </summary>
    Public Enum SpecialInstructionType
        Update = 1
        AutoUpdate = 3
        Outsource = 4
        SpecialInstructions = 5
        SkipPal = 6
    End Enum

    ''' <summary>
    ''' Members 1 to 10 have Descriptions, 11 and 12 are unnamed, and 13 to 17 carry no Description.
    ''' </summary>
    Public Enum SpecialRuleType
        <Description("RC Assignment")> RCMAssignment = 1
        <Description("Lender Lot Approval")> LenderLotApproval = 2
        <Description("RC Force Recovery")> RCForceRecovery = 3
        <Description("Pre-Eval")> PRE_Eval = 4
        <Description("Lender Requires Lot Inspection")> LenderRequiresLotInspection = 5
        <Description("Lender Do Not Call")> LenderDoNotCall = 6
        <Description("Lender Payment")> LenderPayment = 7
        <Description("Lender Payment Hold")> LenderPaymentHold = 8
        <Description("Certification Required")> CertificationRequired = 9
        <Description("RCM Force Recovery")> RCMForceRecovery = 10
        OnHookRequired = 13
        LenderStraightClose = 14
        LenderCloseRelatedAssignments = 15
        LenderHoldRelatedAssignments = 16
        LenderQueueImportedAssignments = 17
    End Enum

    ''' <summary>
    ''' IN, ME, OR, ON and AS are Visual Basic keywords, so they are written in brackets. The
    ''' brackets are not part of the name, and ToString still yields "IN", "OR" and so on. Values
    ''' match ValidStateID.
    ''' </summary>
    Public Enum State
        AZ = 1
        CA = 2
        NV = 3
        CO = 4
        UT = 5
        WA = 6
        OK = 7
        TX = 8
        NM = 9
        AK = 21
        AL = 22
        AR = 23
        CT = 24
        ID = 25
        DE = 26
        DC = 27
        FL = 28
        IL = 29
        IA = 30
        [IN] = 31
        GA = 32
        KS = 33
        KY = 34
        LA = 35
        [ME] = 36
        MD = 37
        MA = 38
        MI = 39
        MN = 40
        MS = 41
        MO = 42
        MT = 43
        NE = 44
        NH = 45
        NJ = 46
        NY = 47
        NC = 49
        ND = 50
        OH = 51
        [OR] = 52
        PA = 53
        RI = 54
        SC = 55
        SD = 56
        TN = 57
        VT = 58
        VA = 59
        WV = 60
        WI = 61
        WY = 62
        HI = 63
        AB = 64
        BC = 65
        MB = 66
        NB = 67
        NF = 68
        NT = 69
        NS = 70
        NU = 71
        [ON] = 72
        PE = 73
        QC = 74
        SK = 75
        YT = 76
        NA = 77
        PR = 78
        [AS] = 79
        VI = 80
        GU = 81
        AE = 82
    End Enum

    ''' <summary>
    ''' Each value equals its miles, for example Take_25 = 25. NA = 0 is the "Select miles"
    ''' placeholder and the default.
    ''' </summary>
    Public Enum Take
        <Description("Select miles")> NA = 0
        <Description("5 miles")> Take_5 = 5
        <Description("10 miles")> Take_10 = 10
        <Description("15 miles")> Take_15 = 15
        <Description("20 miles")> Take_20 = 20
        <Description("25 miles")> Take_25 = 25
        <Description("30 miles")> Take_30 = 30
        <Description("35 miles")> Take_35 = 35
        <Description("40 miles")> Take_40 = 40
        <Description("45 miles")> Take_45 = 45
        <Description("50 miles")> Take_50 = 50
        <Description("75 miles")> Take_75 = 75
        <Description("100 miles")> Take_100 = 100
    End Enum

    ''' <summary>
    ''' Shares names and numbers 0, 1, 2 and 8 with TransactionBillingType; 28 and 42 exist only
    ''' here.
    ''' </summary>
    Public Enum TransactionBillingLogType
        NA = 0
        LimitedUserAssignment = 1
        CallariaOnlineAssignment = 2
        NoChargeAssignment = 8
        NoChargeLPR = 28
        LPREarlyStageAccept = 42
    End Enum

    Public Enum TransactionBillingType
        NA = 0
        LimitedUserAssignment = 1
        CallariaOnlineAssignment = 2
        PARAssignments = 3
        CCBalancePayment = 5
        NoChargeAssignment = 8
        RejectAssignment = 9
        LendorAssetRecovery = 10
        VendorRecovery = 11
        ExternalKeyCodeTransaction = 137
        ExternalKeyEntryFee = 138
        LPRFlipWebService = 308
    End Enum

    ''' <summary>
    ''' Zero-based 0 to 4 in the order listed, and Summary = 0 is the default.
    ''' </summary>
    Public Enum TransportDetailTabs
        <Description("Summary")> Summary = 0
        <Description("Related Account Recovery Information")> Recovery = 1
        <Description("Asset Information")> Asset = 2
        <Description("Activity")> Activity = 3
        <Description("Attachments")> Attachment = 4
    End Enum

    ''' <summary>
    ''' Explicit 1 to 9.
    ''' </summary>
    Public Enum TransportStatus
        Watchlist = 1
        Potential = 2
        Accepted = 3
        InProgress = 4
        Transported = 5
        Rejected = 6
        Closed = 7
        Void = 8
        Declined = 9
    End Enum

    Public Enum UserAccessRestrictionType
        <Description("No Recovery")> NoRecovery = 1
        <Description("No Assignment Access")> NoAssignment = 2
    End Enum

    Public Enum UsersLoginType
        Guest = 1
        Member = 2
    End Enum

    Public Enum ZendDeskPriority
        Low = 1
        Normal = 2
        High = 3
        Urgent = 4
    End Enum

    ''' <summary>
    ''' ZipCode = 0 is the default.
    ''' </summary>
    Public Enum enumAddress
        ZipCode = 0
        AddressCheck = 1
    End Enum
End Class
