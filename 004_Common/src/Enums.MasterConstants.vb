' Defines the program's coded values as enums nested in one class: statuses, kinds, pages, roles,
' billing and error codes, several of them with attribute text attached. Nothing here runs. Each
' member is a fixed integer, so other code compares against the number, not the member's name or
' its place in the source. Several enums share a numbering with another enum here, for example
' AttachmentType with ArchiveType's archive block, DamageLocation with ArchiveType's damage
' entries, and State with ValidStateID. Changing one number can therefore quietly break a
' conversion that relies on that match.
Imports System.ComponentModel

#Region "Enums_SoltaZo"

''' <summary>
''' Holds every coded value the program uses, nested in one class, so callers write
''' Enums_SoltaZo.EnumName. Description and DefaultValue come from System.ComponentModel
''' and are read through reflection; they never change a member's number. A member without an
''' explicit value is one more than the member above it, and a first member without one is 0.
''' Many enums here have no 0 member, so a variable of such a type that was never assigned holds
''' 0, which is none of its members.
''' </summary>
Public Class Enums_SoltaZo

    ''' <summary>
    ''' Detail codes run 1 to 14 with no 13. A loop from 1 to 14 that casts each number would
    ''' produce one value with no member, so iterate [Enum].GetValues instead.
    ''' </summary>
    Public Enum ACARecordDetailType As Integer
        Asset_Color = 1
        Asset_Has_Keys = 2
        Plan_To_Obtain_Keys = 3
        Key_Source = 4
        Key_Operational = 5
        Access_To_Interior = 6
        License_Plate_Number = 7
        Mileage = 8
        Asset_Damaged = 9
        Airbags_Deployed = 10
        Hail_Damage = 11
        Personal_Property_In_Vehicle = 12
        Push_Button_Start = 14
    End Enum

    ''' <summary>
    ''' Only 1, 6 and 7 are defined. A stored 2 to 5 still converts to this type without error, but
    ''' Enum.IsDefined returns False for it and a Select Case over the members falls to Case Else.
    ''' </summary>
    Public Enum ACARecordType As Integer
        Asset_Recovered = 1
        Picking_Up = 6
        Dropping_Off = 7
    End Enum

    ''' <summary>
    ''' NoCurrentPage is 0, so an AR_Page field never set reads as NoCurrentPage. Pages 1 to 6 are
    ''' consecutive, so the next page is the current value plus one until Mileage (6), which has no
    ''' successor.
    ''' </summary>
    Public Enum AR_Page As Integer

        NoCurrentPage = 0
        General = 1
        RecoveryAddress = 2
        StorageLot = 3
        AgencyInfo = 4
        Keys = 5
        Mileage = 6

    End Enum

    ''' <summary>
    ''' NA is 0 and carries the prompt "Select Option" as its Description, so an unset Action shows
    ''' prompt text when its Description is displayed. AR is the only real action.
    ''' </summary>
    Public Enum Action As Integer

        <Description("Select Option")> NA = 0
        <Description("Reset PRE-Eval / OnHook / AR")> AR = 1

    End Enum

    ''' <summary>
    ''' Three bands: 0 to 6 for normal progress, 98 and 99 for manual outcomes, and 999 on its own.
    ''' The default 0 is Failed, so an ActionStatus that was never assigned reads as a failure, not
    ''' as NotStarted (3).
    ''' </summary>
    Public Enum ActionStatus As Integer

        Failed = 0
        Success = 1
        Check = 2
        NotStarted = 3
        InProgress = 4
        Completed = 5
        CompletedFromIRepo = 6
        ManuallyCompleted = 98
        Reset = 99
        ''' <summary>
        ''' WebServiceStatus and WCFErrorCodes also use 999 for UnknownError, and AuthenticateResult
        ''' puts Exception there. The enums stay distinct types, so comparing across them needs a
        ''' cast to Integer.
        ''' </summary>
        UnknownError = 999

    End Enum

    ''' <summary>
    ''' Values begin at 9 (PTPBroken) and stop at 11 (Other), with nothing below 9. A variable of
    ''' this type left unassigned is 0, so a check such as value &gt;= PTPBroken separates set from
    ''' unset.
    ''' </summary>
    Public Enum ActivateReasonCode

        PTPBroken = 9
        PaymentReversal = 10
        Other = 11

    End Enum

    ''' <summary>
    ''' Four activities, 1 to 4. Action.AR's Description names the first three of them in one reset
    ''' label ("PRE-Eval / OnHook / AR").
    ''' </summary>
    Public Enum ActivityType

        AssetRecovery = 1
        PreRecoveryEvaluation = 2
        OnHook = 3
        Incident = 4

    End Enum

    ''' <summary>
    ''' Eighteen consecutive codes from RunSheet 1 to BlankForms 18, so the highest value equals the
    ''' member count. A new code appended as 19 keeps that true.
    ''' </summary>
    Public Enum AddressMaintenance

        RunSheet = 1
        AssetRecovery = 2
        AssetDelivery = 3
        RO = 4
        PP = 5
        Invoice = 6
        CR = 7
        KeyReceipt = 8
        KeyCodeRequest = 9
        CollateralStorage = 10
        AttachmentCoverSheets = 11
        VolSurrender = 12
        FreeRequestForm = 13
        OutsourceForm = 14
        ReleaseForm = 15
        BidReport = 16
        StorageNotification = 17
        BlankForms = 18

    End Enum

    Public Enum AddressStatus

        Valid = 1
        Invalid = 2
        Inactive = 3

    End Enum

    ''' <summary>
    ''' aFriend carries a leading letter because Friend is a Visual Basic keyword; the number 6 is
    ''' what other code sees. Codes 1 to 14 run without gaps, with RunAddress last.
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

    End Enum


    ''' <summary>
    ''' Full is 0, so an ARDelete that was never set asks for the full delete, not the AR-only one.
    ''' Code that wants AR must pass AR (1) explicitly.
    ''' </summary>
    Public Enum ARDelete As Integer

        Full = 0
        AR = 1

    End Enum

    ''' <summary>
    ''' Secondary is 0 and Primary 1, so an unset AdjusterType reads as Secondary. Test for Primary
    ''' by equality rather than treating any nonzero value as primary, because CSR (2) is nonzero
    ''' too.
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
    ''' None (0) is the default and has no Description, so a Description lookup on it finds no
    ''' attribute. Agreements run 1 to 13 without gaps, and each display name comes from a
    ''' Description that differs from the member name.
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
        <Description("Repo Route Promotion")> RRPromo = 12
        <Description("CARS Certification")> CARS_Activation = 13
    End Enum

    ''' <summary>
    ''' Standard sits at 100, far from IncompleteQueue 1. A range test such as value &lt;= 2 would
    ''' take in IncompleteQueue and leave Standard out.
    ''' </summary>
    Public Enum AlertGroup
        IncompleteQueue = 1
        Standard = 100
    End Enum

    ''' <summary>
    ''' Outcomes 1 to 4 are consecutive, and Failed is set apart at 99. A test value &gt; 4 singles
    ''' out Failed only while nothing is added between 5 and 98.
    ''' </summary>
    Public Enum AllyReceiveProcessStatusID
        Success = 1
        AddAddress = 2
        NoProcess = 3
        ManuallyProcessed = 4
        Failed = 99
    End Enum

    ''' <summary>
    ''' StopAnimation is 0, so an AnimationTypes value never assigned means no animation rather than
    ''' Easing or Rotation.
    ''' </summary>
    Public Enum AnimationTypes
        StopAnimation = 0
        Easing = 1
        Rotation = 2
    End Enum

    Public Enum Application
        ServiceMonitor = 1
        AllyCollectionsImporter = 2
        AllyRecoveryImporter = 3
        StandardImporter = 4
        SVWS = 5 'Service Ticket Monitor
        SLWS = 6 'Service Operations Monitor
    End Enum

    ''' <summary>
    ''' Several numbering blocks share this enum: 1 to 21 for attachment kinds, 101 to 165 for
    ''' archive categories, 1001 to 1105 for condition report and other images, and 90000 upward for
    ''' photo positions and damage entries. Every member has an explicit value, so reordering lines
    ''' changes no number. A new member must take a free number inside the block it belongs to.
    ''' </summary>
    Public Enum ArchiveType

        Attachment = 1
        VendorPrivateAttachment = 10
        ''' <summary>
        ''' SignedKeyReceipt 20 and SignedRelease 21 do not follow AttachmentType, where
        ''' SignedRelease is 47 and SignedKeyReceipt 54. Convert between the two enums by name or
        ''' through an explicit mapping, not by casting the number.
        ''' </summary>
        SignedKeyReceipt = 20
        SignedRelease = 21

        ''' <summary>
        ''' From 101 to 132, each archive number is 100 plus the AttachmentType of the same kind.
        ''' AssignmentArchive 101 pairs with AttachmentType.Assignment 1, MVRArchive 110 with MVR
        ''' 10, and BidFormArchive 132 with BidForm 32. AttachmentType has no 25, and this block has
        ''' no 125. AutoAttachedConditionReportArchive takes 133, where AttachmentType has no 33.
        ''' </summary>
        AssignmentArchive = 101
        PhotoArchive = 102
        ConditionReportArchive = 103
        DeliveryReportArchive = 104
        PersonalPropertyReportArchive = 105
        VoluntarySurrenderReportArchive = 106
        RecoveryReportArchive = 107
        CollateralStorageReportArchive = 108
        VehicleRedemptionReportArchive = 109
        MVRArchive = 110
        MiscArchive = 111
        CancellationArchive = 112
        HoldArchive = 113
        ReleaseArchive = 114
        CreditBureauArchive = 115
        ImpoundDocumentsArchive = 116
        MapOrDirectionsArchive = 117
        ReceiptArchive = 118
        OriginalAssignmentDocsArchive = 119
        RecoveryDocsArchive = 120
        FeeRequestArchive = 121
        LegalDocsArchive = 122
        NewAddressArchive = 123
        DebtorReleaseArchive = 124
        PPRedemptionReportArchive = 126
        KeyCodeArchive = 127
        SignedAssetDeliveryArchive = 128
        <Description("Signed Personal Property")> SignedPersonalPropertyArchive = 129
        SignedConditionReportArchive = 130
        SignedRedemptionOrderArchive = 131
        BidFormArchive = 132
        AutoAttachedConditionReportArchive = 133
        ''' <summary>
        ''' 134 to 139 follow the archive run with one member each. 140 to 151 are unused, and the
        ''' next member is NY_MV327 at 152.
        ''' </summary>
        BusinessLicense = 134
        Bond = 135
        GenLiability = 136
        RepoLicense = 137
        W_C = 138
        AutoLiability = 139
        NY_MV327 = 152
        AssetPictures = 153

        ''' <summary>
        ''' Receipt kinds take 154 to 160 in a row, one number per receipt category, ahead of
        ''' SignatureImg 161.
        ''' </summary>
        Receipt_Flatbed = 154
        Receipt_Tolls = 155
        Receipt_Postage = 156
        Receipt_ImpoundStorage = 157
        Receipt_AllKeys_cut_transponder = 158
        Receipt_FrontFee = 159
        Receipt_Transport = 160

        SignatureImg = 161
        TFSRecoveryTemplate = 165

        ''' <summary>
        ''' Condition report images: five fixed views at 1001 to 1005, then ten extras.
        ''' AdditionalImageN is 1005 plus N, so AdditionalImage3 is 1008 and AdditionalImage10 is
        ''' 1015. 1016 to 1033 are unused before PersonalPropertyRedemptionSignature 1034.
        ''' </summary>
        CRImage_Front = 1001
        CRImage_Back = 1002
        CRImage_Left = 1003
        CRImage_Right = 1004
        CRImage_Interior = 1005

        CRImage_AdditionalImage1 = 1006
        CRImage_AdditionalImage2 = 1007
        CRImage_AdditionalImage3 = 1008
        CRImage_AdditionalImage4 = 1009
        CRImage_AdditionalImage5 = 1010
        CRImage_AdditionalImage6 = 1011
        CRImage_AdditionalImage7 = 1012
        CRImage_AdditionalImage8 = 1013
        CRImage_AdditionalImage9 = 1014
        CRImage_AdditionalImage10 = 1015

        PersonalPropertyRedemptionSignature = 1034

        ICRA_Ticket = 1100

        Self_Help_Docs = 1105

        ''' <summary>
        ''' From 90000 to 90069, members come in pairs: an even photo position and, one above it,
        ''' its damage photo. A position's damage code is its value plus 1, so Hood 90018 gives
        ''' Hood_Damage 90019. Within this range every even number is a position and every odd
        ''' number a damage entry.
        ''' </summary>
        <Description("Front Center")> Front_Center = 90000
        Front_Center_Damage = 90001
        <Description("Front Driver Side Corner")> Front_Driver_Side = 90002
        Front_Driver_Side_Damage = 90003
        <Description("Front Passenger Side Corner")> Front_Passenger_Side = 90004
        Front_Passenger_Side_Damage = 90005
        <Description("Side Driver Side")> Side_Driver_Side = 90006
        Side_Driver_Side_Damage = 90007
        <Description("Side Passenger Side")> Side_Passenger_Side = 90008
        Side_Passenger_Side_Damage = 90009
        <Description("Rear Center")> Rear_Center = 90010
        Rear_Center_Damage = 90011
        <Description("Rear Driver Side Corner")> Rear_Driver_Side = 90012
        Rear_Driver_Side_Damage = 90013
        <Description("Rear Passenger Side Corner")> Rear_Passenger_Side = 90014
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
        Steering_Column = 90052
        Steering_Column_Damage = 90053
        <Description("Gear Shift")> Gear_Shift = 90054
        Gear_Shift_Damage = 90055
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

        ''' <summary>
        ''' The pairing stops at 90069. Airbags 90070 through AssetKeys 90075 are single photo
        ''' positions with no damage partner, and 90076 to 90097 are unused.
        ''' </summary>
        <Description("Airbags")> Airbags = 90070

        <Description("Center Console")> CenterConsole = 90071
        <Description("Engine Compartment")> EngineCompartment = 90072
        <Description("Trunk Compartment")> TrunkCompartment = 90073
        AR_General_Photo = 90074
        <Description("Keys Photos")> AssetKeys = 90075

        ''' <summary>
        ''' The two catch-all photo kinds sit at 90098 and 90099, just below the damage-detail block
        ''' that starts at 90100.
        ''' </summary>
        <Description("Additional Photo")> Additional_Photo = 90098
        <Description("Damage Photo")> Additional_Damage_Photo = 90099

        ''' <summary>
        ''' Glass entries follow DamageLocation's glass order, Windshield 33 to RearWindshield 39. A
        ''' chip code is 90067 plus that location and a broken code is 90074 plus it. Windshield
        ''' (33) gives 90100 and 90107; RearWindshield (39) gives 90106 and 90113.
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
        ''' Interior entries repeat DamageLocation's interior order (Dash 26 to Fabric 32) once per
        ''' damage kind, seven codes each. Scratch is 90088 plus the location, ding 90095, dent
        ''' 90102, severe 90109 and stained 90116 plus it. FrontSeats (27) gives Scratch 90115 and
        ''' Stained 90143.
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
        ''' Exterior entries repeat DamageLocation's 25 exterior locations, FrontBumper 1 to
        ''' RightRearQuarterPanel 25, once per damage kind. Scratch is 90148 plus the location, ding
        ''' 90173, dent 90198 and severe 90223. RearBumper (19) gives Scratch 90167, Ding 90192,
        ''' Dent 90217 and Severe 90242. Inserting a location inside a block would shift this match
        ''' for every later entry.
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
        ''' The four quarter-panel members in each damage block share one Description. The display
        ''' text alone does not tell left from right or front from rear; only the value does, 90170
        ''' to 90173 here.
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
        ''' After the damage blocks end at 90248, single kinds follow: Incident_Photo 90249,
        ''' ForwarderPrivateAttachment 90250 and PersonalPropertyPhoto 90251.
        ''' </summary>
        <Description("Incident Photo")> Incident_Photo = 90249

        ForwarderPrivateAttachment = 90250

        <Description("Personal Property Photo")> PersonalPropertyPhoto = 90251

        'Auction + Transport
        <Description("Bow")> Bow = 90252
        ''' <summary>
        ''' With Bow at 90252, this run up to Furniture 90278 holds further photo positions (Stern,
        ''' Kitchen, Shower and the like). Each has a Description for display and no damage partner.
        ''' The next free number is 90279.
        ''' </summary>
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

    End Enum

    ''' <summary>
    ''' Country is 0, so an unset AssetAttributes reads as Country. The nineteen values 0 to 18 are
    ''' consecutive, ending at VIN (18). Its Description text matches ArchiveType.VIN's although the
    ''' numbers differ.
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
    ''' Two states, InProgress 1 and Recovered 2.
    ''' </summary>
    Public Enum AssetStatus
        InProgress = 1
        Recovered = 2
    End Enum

    ''' <summary>
    ''' Twenty consecutive kinds from 1 to Other 20. Motorcycle 19 stands apart from
    ''' MotorcycleStreet 2 and MotorcycleDirt 6, so code that groups motorcycles has three separate
    ''' values to test.
    ''' </summary>
    Public Enum AssetType
        AutomobileCar = 1
        MotorcycleStreet = 2
        Boat = 3
        ATV = 4
        AutomobileLightTruckSUV = 5
        MotorcycleDirt = 6
        MobileHome = 7
        WaterCraft = 8
        TravelTrailer = 9
        Motorhome = 10
        SemiTractorTrailer = 11
        Airplane = 12
        Snowmobile = 13
        HeavyEquipment = 14
        BoatTrailer = 15
        BoatMotor = 16
        SlideOn = 17
        HorseTrailer = 18
        Motorcycle = 19
        Other = 20
    End Enum

    ''' <summary>
    ''' Dispatch is 0, the value an unset field holds; Transfer is 1.
    ''' </summary>
    Public Enum AssignmentAction
        Dispatch = 0
        Transfer = 1
    End Enum

    ''' <summary>
    ''' Members 1 and 6 carry the same numbers as CompanyType's members of the same names. All 0
    ''' stands for every company type, and ClientRestriction 61 is not a CompanyType value. A cast
    ''' from this enum to CompanyType is meaningful only for 1 and 6.
    ''' </summary>
    Public Enum AssignmentActionCompanyType
        <Description("All Company Types")> All = 0
        <Description("Recovery - Rules that applies to Vendors")> Recovery = 1
        <Description("IRepoClient - Rules that applies to Lenders")> IRepoClient = 6
        <Description("Client Restriction - Rules that applies to Vendors and Imposed by Lenders ")> ClientRestriction = 61
    End Enum

    ''' <summary>
    ''' Defaultt has a doubled t because Default is a Visual Basic keyword. Its Description reads
    ''' "Default".
    ''' </summary>
    Public Enum AssignmentActionGroup
        <Description("Default")> Defaultt = 1
        <Description("Assignment Documents")> AssignmentDocuments = 2
        <Description("Lender Interaction")> LenderInteraction = 3
        <Description("Asset")> Asset = 4
    End Enum

    ''' <summary>
    ''' Tasks 1 to 11, consecutive. PostAssetRecovery and PostAssetRecoveryPhotos show as "Asset
    ''' Recovery" and "Asset Recovery Photos". A task found by its display text therefore maps to
    ''' the Post members, not to the Pre ones at 1 and 2.
    ''' </summary>
    Public Enum AssignmentActionTask
        <Description("Pre Asset Recovery")> PreAssetRecovery = 1
        <Description("Pre Asset Recovery Photos")> PreAssetRecoveryPhotos = 2
        <Description("Asset Recovery")> PostAssetRecovery = 3
        <Description("Asset Recovery Photos")> PostAssetRecoveryPhotos = 4
        <Description("Storage Lot Validation")> StorageLotCheckIn = 5
        <Description("Create Incident")> CreateIncident = 6
        <Description("View Incident")> ViewIncident = 7
        <Description("AR Form Signature")> ARFormSignature = 8
        <Description("Update")> Update = 9
        <Description("Personal Property Form")> PersonalPropertyForm = 10
        <Description("PP Redemption")> RedemptionForm = 11
    End Enum

    ''' <summary>
    ''' Menu entries run 1 to 55 with no gaps and no 0, so a new entry at 56 keeps the run unbroken.
    ''' Some names recur in other enums with other numbers: Incident is 45 here but
    ''' ActivityType.Incident is 4, and OnHook is 44 here but CurrentClientHoldType.OnHook is 16.
    ''' </summary>
    Public Enum AssignmentActionsMenu
        <Description("Dispatch To Agent")> DispatchToAgent = 1
        <Description("Run Sheet")> RunSheet = 2
        <Description("Close")> Close = 3
        <Description("Hold")> Hold = 4
        <Description("Suspend")> Suspend = 5
        <Description("Reactivate")> Reactivate = 6
        <Description("Send To History")> SendToHistory = 7
        <Description("Assignment Update")> AssignmentUpdate = 8
        <Description("Create Invoice")> CreateInvoice = 9
        <Description("Assignment Request")> AssignmentRequest = 10
        <Description("ActionLog Item")> ActionLogItem = 11
        <Description("Approve Fee")> ApproveFee = 12
        <Description("Notice Of Intent")> NoticeOfIntent = 13
        <Description("Relase Form")> ReleaseForm = 14
        <Description("Asset Recovery")> AssetRecovery = 15
        <Description("Condition Report")> ConditionReport = 16
        <Description("Personal Property")> PersonalProperty = 17
        <Description("Asset Delivery")> AssetDelivery = 18
        <Description("Asset Pick Up")> AssetPickUp = 19
        <Description("Asset Hold")> AssetHold = 20
        <Description("Asset Redemption")> AssetRedemption = 21
        <Description("Send To Inventory")> SendToInventory = 22
        <Description("Pre Recovery Evaluation")> PreRecoveryEvaluation = 23
        <Description("Re Assign")> ReAssign = 24
        <Description("Void")> Void = 25
        <Description("Complete Assignment")> CompleteAssignment = 26
        <Description("Accept")> Accept = 27
        <Description("Request Close")> RequestClose = 28
        <Description("Request Update")> RequestUpdate = 29
        <Description("Accept Release Form")> AcceptRelease = 30
        <Description("View Release Form")> ViewRelease = 31
        <Description("Remove TT Hold")> RemoveTTHold = 32
        <Description("Delay Transfer")> DelayTransfer = 33
        <Description("Allow Invoice")> AllowInvoice = 34
        <Description("Smart Auction")> SmartAuction = 35
        <Description("Smart Auction Inspection")> SmartAuctionInspection = 36
        <Description("Lot Inventory Hold")> LotInventoryHold = 37
        <Description("Request CR")> RequestCR = 38
        <Description("Resend CR")> ResendCR = 39
        <Description("Delay Tier Transfer")> DelayTierTransfer = 40
        <Description("React. For Recovery")> ReactForRecovery = 41
        <Description("Impound Request")> ImpoundRequest = 42
        <Description("Key Code Request")> KeyCodeRequest = 43
        <Description("On Hook")> OnHook = 44
        <Description("Incident")> Incident = 45
        <Description("Reject Assignment")> RejectAssignment = 46
        <Description("Place In Dispatch Pending")> PlaceInDispatchPending = 47
        <Description("Transfer To Location")> TransferToLocation = 48
        <Description("Accept Close")> AcceptClose = 49
        <Description("Remove From History")> RemoveFromHistory = 50
        <Description("Signature")> Signature = 51
        <Description("AR Modification")> AssetRecoveryModification = 52
        <Description("Key Code External Confirmation")> KeyCodeConfirmation = 53
        <Description("Asset Condition Audit")> AssetConditionAudit = 54
        <Description("Assignment Outsource")> AssignmentOutousrce = 55
    End Enum

    ''' <summary>
    ''' All is 0 and is the default. Update 1 and Note 2 carry the same numbers as AudioUpdateType's
    ''' two members.
    ''' </summary>
    Public Enum AssignmentActivityTypes
        <Description("All")> All = 0
        <Description("Update")> Update = 1
        <Description("Note")> Note = 2
        <Description("Urgent Note")> UrgentNote = 3
    End Enum

    ''' <summary>
    ''' Success is 0, the default. Every nonzero code, from AssignmentDetailCheck 1 to
    ''' AssetRedemptionForm 8, names a form or viewer instead.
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

    Public Enum AssignmentEditAction
        AssignmentType = 0
        SpecialInstructions = 1
    End Enum

    ''' <summary>
    ''' These categories start at Dispatch 0, one below AssignmentStatus where Dispatch is 1, so a
    ''' direct cast is off by one. Active is 2 here but 3 there, and AssignmentStatus 2 is aNew. Map
    ''' between the two enums by name.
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
    ''' LastSix is 0, so an unset control is the last-six-VIN search. Values 0 to 24 are
    ''' consecutive, one per search field, and each Description holds the field's label text.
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
        <Description("Invoice Ref No")> InvoiceRefNo = 11
        <Description("Assignment Status")> AssignmentStatus = 12
        <Description("Assignment Type")> AssignmentType = 13
        <Description("Client")> ClientCompany = 14
        <Description("Client Location")> ClientLocation = 15
        <Description("Recovery Location")> RecoveryLocation = 16
        <Description("Adjuster")> Adjuster = 17
        <Description("Debtor State")> DebtorState = 18
        <Description("Recovery State")> RecoveryState = 19
        <Description("Date Type")> DateType = 20
        <Description("History")> History = 21
        <Description("Debtor Phone")> DebtorPhone = 22
        <Description("License State")> LicenseState = 23
        <Description("Legal Owner")> LegalOwner = 24
    End Enum

    ''' <summary>
    ''' Six sources, 1 to 6, with no 0, so an assignment whose source was never recorded holds a
    ''' value none of these names.
    ''' </summary>
    Public Enum AssignmentSource
        DataEntry = 1
        Importer = 2
        Reassign = 3
        TierTransfer = 4
        LenderWS = 5
        VendorWS = 6
    End Enum

    ''' <summary>
    ''' Incomplete is 0, so an unset status reads as Incomplete. Statuses 0 to 15 are consecutive.
    ''' Two further blocks stand apart at 101 to 103 and 1000 to 1002. Within 0 to 15, only aNew
    ''' carries a Description.
    ''' </summary>
    Public Enum AssignmentStatus
        Incomplete = 0
        Dispatch = 1
        ''' <summary>
        ''' The leading a is there because New is a Visual Basic keyword. The Description restores
        ''' "New".
        ''' </summary>
        <Description("New")> aNew = 2
        Active = 3
        Hold = 4
        Suspend = 5
        Recovered = 6
        Closed = 7
        History = 8
        Rejected = 9
        Review = 10
        Help = 11
        Void = 12
        SkipPending = 13
        SkipApproved = 14
        SkipUnassigned = 15

        <Description("Un Accepted")> Unaccepted = 101
        <Description("Pre Placement")> PrePlacement = 102
        <Description("Pending Releases")> PendingReleases = 103

        ''' <summary>
        ''' AllActive, CloseRequested and DispatchPending sit at 1000 and up, clear of the 0 to 15
        ''' run and the 101 to 103 block. CloseRequested 1001 here and
        ''' CurrentClientHoldType.CloseRequest 6 are unrelated numbers.
        ''' </summary>
        <Description("All Active")> AllActive = 1000
        <Description("Close Requested")> CloseRequested = 1001
        <Description("Dispatch Pending")> DispatchPending = 1002
    End Enum

    ''' <summary>
    ''' Actions pair by twos: 0 and 1 act on Hold, 2 and 3 on Close. Even values set the status and
    ''' odd values reactivate from it. So value Mod 2 = 1 picks a reactivation, and value \ 2 picks
    ''' the status (0 Hold, 1 Close); ReactivateFromClose 3 gives 1 and 1.
    ''' </summary>
    Public Enum AssignmentStatusUpdateAction
        StatusUpdateHold = 0
        ReactivateFromHold = 1
        StatusUpdateClose = 2
        ReactivateFromClose = 3
    End Enum

    ''' <summary>
    ''' Types run from 1 to 51 with no 29 or 45, so 29 and 45 cast to this enum match no member.
    ''' Related types sit side by side, such as BankruptcyInvoluntary 25 and BankruptcyVoluntary 26.
    ''' </summary>
    Public Enum AssignmentType
        InvoluntaryRecovery = 1
        VoluntaryRecovery = 2
        FieldVisit = 3
        Collection = 4
        Impound = 5
        Skip = 6
        LeaseReturn = 7
        VolTransport = 8
        ImpoundRepossession = 9
        PreEmployment = 10
        BasicBackground = 11
        FullBackground = 12
        SiteVisitFullBackground = 13
        BasicSkipTrace = 14
        ProcessService = 15
        JudgmentCollections = 16
        Surveillance = 17
        Subrosa = 18
        ConditionReportPictures = 19
        VolReservation = 20
        Storage = 21
        SkipToLocate = 22
        SkipToRepo = 23
        PropertyInspection = 24
        BankruptcyInvoluntary = 25
        BankruptcyVoluntary = 26
        Replevin = 27
        LPRAssignment = 28
        Unknown = 30
        Military = 31
        Deceased = 32
        DischargeBK = 33
        LiftOfStay = 34
        DismissedBK = 35
        ForwardingRepossessionTierOne = 36
        ForwardingRepossessionTierTwo = 37
        SkipRepossessionTierOne = 38
        SkipRepossessionTierTwo = 39
        MilitaryPending = 40
        SelfHelp = 41
        LPREarlyStage = 42
        CeaseandDesist = 43
        BSG = 44
        SybeviaTransport = 46
        FeeFrontageUnder1000 = 47
        FeeFrontageOver1000 = 48
        CourtesyPickUp = 49
        LienHolderHold = 50
        NMRetake = 51
    End Enum

    ''' <summary>
    ''' Codes start at 2 and skip 25, 33, 34, 36, 39 to 41, 43 to 45 and 48. Every value here from 2
    ''' to 47 is also an AttachmentType value; 49 and 50 are not.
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

    ''' <summary>
    ''' Three groups, 1 to 3, with no 0 member.
    ''' </summary>
    Public Enum AttachmentGroup
        Regular = 1
        Archive = 2
        ArchiveHistory = 3
    End Enum

    ''' <summary>
    ''' Photo is 2 but written after ConditionReport 3; every member has an explicit value, so
    ''' source order changes nothing. Values stop at 47 except SignedKeyReceipt 54, which leaves 48
    ''' to 53 unused. 25 and 33 are absent as well.
    ''' </summary>
    Public Enum AttachmentType
        Assignment = 1
        ConditionReport = 3
        DeliveryReport = 4
        PersonalPropertyReport = 5
        Photo = 2
        VoluntarySurrenderReport = 6
        RecoveryReport = 7
        CollateralStorageReport = 8
        RedemptionReport = 9
        MVR = 10
        Misc = 11
        Closed = 12
        Hold = 13
        Release = 14
        CreditBureau = 15
        ImpoundDocuments = 16
        MaporDirections = 17
        Receipt = 18
        OriginalAssignmentDocs = 19
        RecoveryDocs = 20
        FeeRequest = 21
        LegalDocs = 22
        NewAddress = 23
        DebtorRelease = 24
        PPRedemptionReport = 26
        KeyCode = 27
        SignedAssetDelivery = 28
        SignedPersonalProperty = 29
        SignedConditionReport = 30
        SignedRedemptionOrder = 31
        BidForm = 32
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
        SignedKeyReceipt = 54
    End Enum

    Public Enum AudioUpdateType
        Update = 1
        Note = 2
    End Enum

    ''' <summary>
    ''' Three members name a successful login: 0, 13 and 17. MultiLogin and EULA carry full prompt
    ''' sentences as their Description rather than short labels.
    ''' </summary>
    Public Enum AuthenticateResult
        <Description("Authentication Successful")> AuthenticationSuccessful = 0       ' The login was successful.
        <Description("Authentication Failed")> AuthenticationFailed = 1          ' The login failed.
        <Description("Must Change Password")> MustChangePassword = 2                ' The user must change his password.
        <Description("User Disabled")> UserDisabled = 3                   ' The account is disabled.
        <Description("Password Expired")> PasswordExpired = 4
        <Description("Collections")> Collections = 5
        <Description("Inactivity")> Inactivity = 6
        <Description("Guest Accounts Not Allowed")> GuestAccountsNotAllowed = 7
        <Description("No Guest Account Setup")> NoGuestAccountSetup = 8
        <Description("Disabled For Login")> DisabledForLogin = 9
        <Description("Password Lockout")> PasswordLockout = 10
        <Description("This user is logged into the system from a different device. If you wish to proceed click OK. Please note that in doing so all unsaved data will be lost on the other device.")> MultiLogin = 11
        <Description("You must accept the EULA before being able to access the system.")> EULA = 12
        ''' <summary>
        ''' Because success is spread over three values, a test for AuthenticationSuccessful alone
        ''' treats this temporary login (13) and the bypass login (17) as failures.
        ''' </summary>
        <Description("Authentication Successful Temporary")> AuthenticationSuccessful_Temp = 13
        <Description("Admin Challange")> AdminChallange = 14
        <Description("Not An Enabled Client Version")> DisabledClientVersion = 15
        <Description("App access denied.")> NoModuleAccess = 16
        ''' <summary>
        ''' AdminBypassUser is the successful login of a CalmeTec admin. Exception is 999, the
        ''' StatusCode the other Logic classes give a caught exception.
        ''' </summary>
        <Description("Admin Bypass User")> AdminBypassUser = 17
        <Description("IP address not allowed.")> AuthenticationIPRestriction = 18
        <Description("Manual Lockout")> ManualLockoutUsers = 19
        <Description("Signup Transfer")> SignupTransfer = 20
        <Description("Exception")> Exception = 999
    End Enum

    Public Enum AutoBillingFeeCategory
        StartUpFee = 1
        MonthlyFee = 2
    End Enum

    ''' <summary>
    ''' Fee types start at 7 and run to 25 without gaps. 1 to 6 are not members, so a fee type cast
    ''' from 1 to 6 matches nothing.
    ''' </summary>
    Public Enum AutoBillingFeeType
        BrivaNoStartUpFee = 7
        BrivaNoTrainingExpFee = 8
        TechnicalSupport = 9
        BrivaNoDataEntry = 10
        BrivaNoFaxService = 11
        BrivaNoLicenseFee = 12
        QuickBooksIntegration = 13
        EmailHosting10 = 14
        EmailHosting20 = 15
        EmailSetup = 16
        MandIUpdates = 17
        BrivaNoASAServer = 18
        ASASyncLicense = 19
        ASAEncryptionLicense = 20
        WebHosting = 21
        USBankAssignmentsPerAssignment = 22
        PARAssignmentsPerAssignment = 23
        iRepoAssignmentsPerAssignment = 24
        InboundFaxesPerPage = 25
    End Enum

    ''' <summary>
    ''' Progress runs NotStarted 1 to Complete_Mapped 4, then two archive outcomes at 5 and 6. Both
    ''' complete states, 3 and 4, sit below the archive ones.
    ''' </summary>
    Public Enum AutoSignUpStatus
        NotStarted = 1
        Incomplete = 2
        Complete_NotMapped = 3
        Complete_Mapped = 4
        ManualArchive = 5
        AutoArchive = 6
    End Enum

    ''' <summary>
    ''' The lCompletedStep of a tblAutoSignupUser.
    ''' </summary>
    Public Enum AutoSignupStep
        SubmitQuery = 1
    End Enum

    Public Enum AutoSignupFeeType
        RecurringFee = 1
        OneTimeFee = 2
    End Enum

    ''' <summary>
    ''' Message kinds fall into four runs: acceptance 1 to 3, asset and update messages 4 to 8,
    ''' cancellation 9 to 11 and Close 12. BLResultType numbers the cancellation trio 4 to 6
    ''' instead, so CancelAccept is 10 here and 5 there.
    ''' </summary>
    Public Enum BLMessageType
        AssignmentAccept = 1
        AssignmentReject = 2
        AssignmentReceived = 3

        AssetRecovery = 4
        ConditionReport = 5
        Update = 6
        Invoice = 7
        Note = 8

        CancelReceived = 9
        CancelAccept = 10
        CancelReject = 11

        Close = 12
    End Enum

    Public Enum BLResultType

        AssignmentReceived = 1

        OrderAccept = 2
        OrderCancel = 3

        CancelReceived = 4
        CancelAccept = 5
        CancelReject = 6

    End Enum

    ''' <summary>
    ''' The numbers are ordinal, not months: Annual is 3, not 12. A month count for a cycle needs
    ''' its own mapping, such as 1 to 1, 2 to 6 and 3 to 12, matching the Descriptions.
    ''' </summary>
    Public Enum BillingCycle
        <Description("Every Month")> Monthly = 1
        <Description("Every Six Months")> SemiAnnual = 2
        <Description("Every Year")> Annual = 3
    End Enum

    ''' <summary>
    ''' Jpeg is 0, so a format never chosen is Jpeg, not Automatic (3).
    ''' </summary>
    Public Enum BrowserFormat
        Jpeg = 0
        Png = 1
        Gif = 2
        Automatic = 3
    End Enum

    ''' <summary>
    ''' Card codes 1 to 4. The display name comes from Description, which for two members differs
    ''' from the member name.
    ''' </summary>
    Public Enum CardType
        <Description("Amex")> Amex = 1
        <Description("Visa")> VISA = 2
        <Description("MasterCard")> Master = 3
        <Description("Discover")> Discover = 4
    End Enum

    ''' <summary>
    ''' Its only member is 1, the same number UserCertificate gives its only member.
    ''' </summary>
    Public Enum CertificationTestCompany
        <Description("CARS")> CARS = 1
    End Enum

    ''' <summary>
    ''' Test states leave gaps: 3 to 5 between Pending and Passed, and 8 to 97 before ReTest. The
    ''' outcomes Passed 6 and Failed 7 sit together, and the two re-run states 98 and 99 sit
    ''' together at the top.
    ''' </summary>
    Public Enum CertificationTestStatus
        Queued = 1

        Pending = 2

        Passed = 6
        Failed = 7

        ReTest = 98
        ReQueue = 99
    End Enum

    Public Enum ChildBusinessRules

        AutoAttach_Display = 1
        AutoAttach_NoDisplay = 2

    End Enum

    ''' <summary>
    ''' Each setting's hundreds digit names its MasterSettings group. Integer division by 100 gives
    ''' 1 WindowSettings, 2 AssignmentTabSettings, 3 PrivateUpdateSettings and 4
    ''' PrivateNoteSettings; UpdateNotNow 302 \ 100 = 3. The Update and Note groups reuse the
    ''' Descriptions "Yes", "Never" and "Not Now", so a choice must be identified by value, not by
    ''' its text.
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

        <Description("Yes")> UpdateYes = 300
        <Description("Never")> UpdateNever = 301
        <Description("Not Now")> UpdateNotNow = 302

        <Description("Yes")> NoteYes = 400
        <Description("Never")> NoteNever = 401
        <Description("Not Now")> NoteNotNow = 402

    End Enum

    ''' <summary>
    ''' No is 0, the default, shown as "Disabled". Yes 1 and YesWithMessage 2 are both enabled, so
    ''' test value &lt;&gt; No rather than value = Yes when only on or off matters.
    ''' </summary>
    Public Enum ClientVersionControlActive
        <Description("Disabled")> No = 0
        <Description("Enabled")> Yes = 1
        <Description("EnabledWIthMessage")> YesWithMessage = 2
    End Enum

    ''' <summary>
    ''' Reasons 1 to 8 carry the same names and numbers as HoldReasonCode, and TierTransfer 9 exists
    ''' only here. A hold reason converts to a close reason by number, but a close reason of 9 has
    ''' no hold counterpart.
    ''' </summary>
    Public Enum CloseReasonCodeGalrator
        Bankruptcy = 1
        LegalRequest = 2
        CurePlan = 3
        ReAssignment = 4
        Impound = 5
        NegativeEquity = 6
        PaidDown = 7
        Settlement = 8
        TierTransfer = 9
    End Enum

    ''' <summary>
    ''' Fixed company record ids, not a sequence, listed in no numeric order. Some numbers appear
    ''' under more than one member: 8346 three times and 11036 twice. Those members are equal
    ''' values, so comparing one to another returns True, and turning such a value back into a name
    ''' may yield any of them.
    ''' </summary>
    Public Enum CompanyID

        CALMETEC = 1
        CyviTor = 830
        TalviDex = 23380
        CalmeTra = 6687
        ZallaFen = 8698
        CallariaDemoClient = 15881
        CaltaVan = 15387
        SelvoVoAndRecovery = 16104
        RISC = 22620
        CFS = 7262
        Fenrofen = 13846
        PRA = 17959
        MVTRAC = 19475
        MelreRo = 19652
        LorleDor = 28991

        CallariaImporter = 21453
        CallariaBranch = 26881

        OutsourceDemo = 20743
        VelmeFen = 13954

        MELSAVAN = 14757
        SyviRia = 10734
        CAG = 16101
        Callaria = 8346
        RALRIVEL = 11036
        Finance = 12809
        NorvaDor = 10370
        Millennium = 16307
        TestClient = 5856
        DorteTro = 11037

        PAR_Prod = 11644
        QuameVex = 26886
        AlviViaFederalCUOnline = 11036
        CallariaOnline = 8346
        PrivaVio = 10372
        GARDERAOnline = 17193
        ClientDemo = 19303

        AllyOnlineTest = 24381
        AllyOnlineProduction = 27276

        TORRATO = 17167

        Selrozo = 30976

        VallaTor_Test = 31389
        VallaTor_Production = 31707

        Talvedex = 31445
        Talvedex_Prod = 33099

        BratatraCapital = 31847

        ElriToRemarketing = 8346

        CLA_Test = 31386
        CLA_Prod = 32480

        EvteDor = 36539

        Brimemex = 32787

        belvito = 30891

        Braladex_Test = 31630
        Braladex_Production = 35606

        GARMELIA_Test = 32254
        GARMELIA_Production = 47424

    End Enum

    Public Enum CompanyImageType

        Invoice = 1
        VendorRelease = 2

    End Enum

    ''' <summary>
    ''' Five option groups, 1 to 5. DoNotUseList here is 5, while RCRoles.DoNotUseList is 39; the
    ''' two share only a name.
    ''' </summary>
    Public Enum CompanyOptionsGroup

        Standard = 1
        Notifications = 2
        RDN = 3
        PasswordRestrictions = 4
        DoNotUseList = 5

    End Enum

    ''' <summary>
    ''' NA is 0, the default. Codes then run with gaps at 4, 17 and 20 to 26. Members whose names
    ''' also appear in IntegrationPartner carry different numbers there, so the two cannot be cast
    ''' into each other.
    ''' </summary>
    Public Enum CompanyRestrictionType As Integer

        NA = 0

        CallariaOnline = 1
        PAR = 2
        AlviVia = 3
        PrivaVio = 5
        GARDERAOnline = 6
        TORRATO = 7
        MELSAVAN = 8
        NorvoNo = 9
        PAR_TORRATO = 10
        Millennium = 11
        CFS = 12
        Ally = 13
        Selrozo = 14
        BelviTo = 15
        VallaTor = 16
        Braladex = 18
        Crescent = 19
        CLA = 27
        Brimemex = 28
        GenericOnlineClient = 29
        EvteDor = 30
        TideWater = 31
        AmericanLorneren = 32
        GARMELIA = 33
    End Enum

    ''' <summary>
    ''' None is 0, the default, and 1 to 13 follow without gaps.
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
        Forwarder = 12
        Bailiff = 13

    End Enum

    Public Enum CompleteTierTransferType

        CloseAssignment = 1
        KeepAssignmentActiveInLastTier = 2

    End Enum

    ''' <summary>
    ''' Seven contract kinds, 1 to 7, with no 0 member.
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
    ''' Hold kinds run 1 to 17 without gaps. Three members carry both Description and DefaultValue,
    ''' and for PendingRecovery the two strings differ ("Recovery Pending" against "Recovered
    ''' Pending"). Which attribute a reader picks decides the text shown.
    ''' RC_TitleList.ContinueOnHook's message uses the DefaultValue wording.
    ''' </summary>
    Public Enum CurrentClientHoldType

        LotInventoryHold = 1
        ClientHold = 2
        DispatchPending = 3
        PendingFeeApproval = 4
        NeedsNewInfo = 5
        CloseRequest = 6

        <Description("Recovery Pending")>
        <DefaultValue("Recovered Pending")>
        PendingRecovery = 7

        CancelCloseRequest = 8
        ThirdPartySkipPendingRepoApproval = 9
        ThirdPartySkipRepoApprovalRejected = 10
        ThirdPartySkipRepoApproved = 11
        ThirdPartySkipAssignedRepo = 12
        NeedsInfoVendor = 13
        PendingAcceptHold = 14
        PendingAcceptClose = 15

        ''' <summary>
        ''' OnHook 16 and AssetInTransport 17 use the same text for both attributes.
        ''' IncompleteQueueFilter numbers these same two states 3 and 4.
        ''' </summary>
        <Description("On Hook")>
        <DefaultValue("On Hook")>
        OnHook = 16

        <Description("Asset In Transport")>
        <DefaultValue("Asset In Transport")>
        AssetInTransport = 17

    End Enum

    Public Enum CustomizeFormType

        AssetRecoveryFormTask = 3

    End Enum

    ''' <summary>
    ''' Disabled is 0, the default. WaitingForDRNSetup 1 lies between off and on, so Enabled (2)
    ''' must be tested by equality rather than as any nonzero value.
    ''' </summary>
    Public Enum DRNStatus

        Disabled = 0
        WaitingForDRNSetup = 1
        Enabled = 2

    End Enum

    ''' <summary>
    ''' Locations come in blocks: front and roof 1 to 6, side fenders and doors 7 to 14, rear and
    ''' bed 15 to 21, quarter panels 22 to 25, interior 26 to 32 and glass 33 to 39. ArchiveType's
    ''' damage entries list the same locations in this order. Adding a location anywhere but the end
    ''' of a block shifts that match.
    ''' </summary>
    Public Enum DamageLocation

        FrontBumper = 1
        Grill = 2
        Headlights = 3
        FrontSplashPan = 4
        HoodDeckLid = 5
        Roof = 6

        LeftFrontFender = 7
        LeftFrontDoor = 8
        LeftRearFender = 9
        LeftRearDoor = 10

        RightRearFender = 11
        RightRearDoor = 12
        RightFrontFender = 13
        RightFrontDoor = 14

        TruckLid = 15
        TailGate = 16
        TailLights = 17
        RearSplashPan = 18
        RearBumper = 19
        RearDoors = 20
        TruckBed = 21

        LeftFrontQuarterPanel = 22
        LeftRearQuarterPanel = 23
        RightFrontQuarterPanel = 24
        RightRearQuarterPanel = 25

        Dash = 26
        FrontSeats = 27
        RearSeats = 28
        DoorPanels = 29
        MatsCarpet = 30
        Headliner = 31
        Fabric = 32

        Windshield = 33
        RearViewMirror = 34
        LeftFrontWindow = 35
        LeftRearWindow = 36
        RightFrontWindow = 37
        RightRearWindow = 38
        RearWindshield = 39
    End Enum

    ''' <summary>
    ''' Kinds split by where they apply: 1 to 4 are interior, and 5 to 8 are the same four exterior
    ''' kinds, each its interior value plus 4, so DentInterior 3 pairs with DentExterior 7. Stained
    ''' 9 and the glass kinds Chip 10 and Broken 11 follow.
    ''' </summary>
    Public Enum DamageType

        ScratchInterior = 1
        DingInterior = 2
        DentInterior = 3
        SevereDamageInterior = 4

        ScratchExterior = 5
        DingExterior = 6
        DentExterior = 7
        SevereDamageExterior = 8

        Stained = 9
        Chip = 10
        Broken = 11

    End Enum

    ''' <summary>
    ''' Ordinal codes, not day counts: Last_7_Days is 3 and Last_30_Days is 5, and Last_60_Days 8
    ''' comes after Month_To_Date 7. A day span has to be mapped per member.
    ''' </summary>
    Public Enum DateRange

        Today = 1
        Yesterday = 2
        Last_7_Days = 3
        Last_15_Days = 4
        Last_30_Days = 5
        Last_Month = 6
        Month_To_Date = 7
        Last_60_Days = 8
        Last_120_Days = 9

    End Enum

    ''' <summary>
    ''' Four date kinds, 1 to 4. No 0 member, so a date type must be chosen explicitly.
    ''' </summary>
    Public Enum DateType

        Assignment_Rcv_Date = 1
        LastStatus_Chng_Date = 2
        Recovery_Date = 3
        Recovery_Save_Date = 4

    End Enum

    ''' <summary>
    ''' Contact roles run 1 to 19 without gaps. aFriend is 5 here but 6 in AddressType, and
    ''' Relative, Neighbor, Spouse, ThirdParty and Other also differ between the two. A debtor role
    ''' therefore cannot be cast to an address type.
    ''' </summary>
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

    ''' <summary>
    ''' NoDefault is 0, so a company with no choice set falls on it rather than on either report at
    ''' 1 or 2.
    ''' </summary>
    Public Enum DefaultCR

        <Description("No Default")> NoDefault = 0
        <Description("Callaria CR")> CallariaCR = 1
        <Description("Rallador")> Rallador = 2

    End Enum

    Public Enum DefaultViewPreferenceType

        LotOverview = 1
        AssignmentOverview = 2

    End Enum

    ''' <summary>
    ''' Select_ has a trailing underscore because Select is a Visual Basic keyword. None is 0 and
    ''' has no Description, while All and Select_ carry label text for an extra list entry.
    ''' </summary>
    Public Enum DropDownFilter As Integer

        None = 0
        <Description("All Drop Down Items")> All = 1
        <Description("Select Drop Down Item")> Select_ = 2

    End Enum

    ''' <summary>
    ''' None is 0, the default, so a form whose mode was never set is neither adding, updating nor
    ''' deleting.
    ''' </summary>
    Public Enum EditMode

        None = 0
        Add = 1
        Update = 2
        [Delete] = 3

    End Enum

    ''' <summary>
    ''' Grouped by hundreds: signup mails 1 to 4, operational mails 100 to 126, and General at 1000.
    ''' RepNoteNoticeOfPossibleRedemption 117 is written after ModuleBillingNotice 118, but values
    ''' are explicit, so source order does not matter. NoteType gives the same name the number 16.
    ''' </summary>
    Public Enum EmailType

        SignupUserIDEmail = 1
        SignupFinalUserEmail = 2
        SignupFinalCALMETECEmail = 3
        SignupErrorEmail = 4

        PreRecoveryEvaluation = 100

        ForgotPassword = 101
        ResetPassword = 102
        AccountDisabled = 103

        'Module Billing
        AddCreditCard = 104
        EnableCreditCard = 105
        RemoveCreditCard = 106
        RCMPinRequest = 107

        ModuleActivation = 108
        ModuleDailyBilling = 109
        RC_CreditCardExpirationNotifications = 110
        RC_CreditCardExpirationNotification_Fail = 111
        ''' <summary>
        ''' The three billing-failure mails follow ModuleChargeType's order: Company 112, Location
        ''' 113 and User 114, each the ModuleChargeType value plus 111.
        ''' </summary>
        ModuleBillingReoccurringFail_Company = 112
        ModuleBillingReoccuringFail_Location = 113
        ModuleBillingReoccuringFail_User = 114
        ModuleDeActivation = 115
        RCMPinService_Fail = 116
        ModuleBillingNotice = 118

        RepNoteNoticeOfPossibleRedemption = 117

        UpdateCreditCard = 119


        CreateUser = 120
        EmailLogs = 121

        RC_ARQueueNotifications = 122

        AssetRecoveryQueueFailService = 123

        ModuleCompanyAccessUsers = 124

        PaymentFailedNotifications = 125

        PurchaseCredits = 126

        General = 1000

    End Enum

    ''' <summary>
    ''' NA is -1, outside the 0 and 1 that Convert.ToInt32 gives for a Boolean. Visual Basic's
    ''' CInt(True) is -1, however, which lands on NA, so build this value from a Boolean with
    ''' If(flag, Enable, Disable).
    ''' </summary>
    Public Enum EnableDisable
        <Description("NA/Unknown")> NA = -1
        <Description("Disable")> Disable = 0
        <Description("Enable")> Enable = 1
    End Enum

    Public Enum ErrorProcess

        AllyCollections = 1
        AllyRecovery = 2

    End Enum

    ''' <summary>
    ''' Codes 1, 2 and 4 to 6; 3 is unused. These are not PlatformTypeID values, where Android is 3
    ''' and iOS is 4.
    ''' </summary>
    Public Enum EventCategory

        DirectIP = 1
        DirectVPN = 2

        RCO = 4
        Android = 5
        IOS = 6

    End Enum

    ''' <summary>
    ''' Only 1, 2, 7 and 27 are defined, so a cast from any other number gives a value with no
    ''' member.
    ''' </summary>
    Public Enum EventType

        Login = 1
        BrivaNo_Version = 2

        Logout = 7

        ARFormNotification = 27

    End Enum

    Public Enum FeeType

        AssignmentsCompletedWithoutReview = 1
        AssignmentsSentToReview = 2
        AssignmentsReviewedAndCompleted = 3
        AttachmentsProcessed = 4

    End Enum

    ''' <summary>
    ''' Each extension has two strings. Description is the extension text, and DefaultValue is a
    ''' group code shared by spellings of one format: JPG and JPEG are both "1", TIFF and TIF "3",
    ''' XLS and XLSX "5", DOC and DOCX "6". The group code is not the member value; BMP is 3 with
    ''' group "2".
    ''' </summary>
    Public Enum FileExtension

        <Description("NONE")> <DefaultValue("0")>
        NONE = 0

        <Description(".JPG")>
        <DefaultValue("1")>
        JPG = 1

        <Description("JPEG")>
        <DefaultValue("1")>
        JPEG = 2

        <Description(".BMP")>
        <DefaultValue("2")>
        BMP = 3

        <DefaultValue("3")>
        <Description("TIFF")>
        TIFF = 4

        <DefaultValue("3")>
        <Description(".TIF")>
        TIF = 5

        <DefaultValue("4")>
        <Description(".PDF")>
        PDF = 6

        <DefaultValue("5")>
        <Description(".XLS")>
        XLS = 7

        <Description(".XLSX")>
        <DefaultValue("5")>
        XLSX = 8

        <Description(".DOC")>
        <DefaultValue("6")>
        DOC = 9

        <Description(".DOCX")>
        <DefaultValue("6")>
        DOCX = 10

        <Description(".TXT")>
        <DefaultValue("7")>
        TXT = 11

        <Description(".PNG")>
        <DefaultValue("8")>
        PNG = 12

        ''' <summary>
        ''' Excluded's Description is not a single extension but a comma-separated list, each entry
        ''' upper case with its leading dot. Matching a file name against it means splitting on
        ''' commas and comparing without regard to case. Unlike every member above it, Excluded has
        ''' no DefaultValue.
        ''' </summary>
        <Description(".ADE,.ADP,.ASD,.ASF,.ASX,.BAS,.BAT,.CHM,.CIL,.CLASS,.CMD,.COM,.CPL,.CRT,.DAT,.DLL,.DOT,.EML,.EXE,.HCP,.HLP,.HTA,.HTE,.HTM,.HTML,.INF,.JS,.JSE,.LNK,.MDA,.MDB,.MDE,.MDW,.MSC,.MSI,.MSP,.NWS,.OCX,.PIF,.PL,.PM,.POT,.PPS,.PPT,.REG,.RTF,.SCR,.SCT,.SHB,.SHS,.SYS,.VB,.VBE,.VBS,.VCF,.WMD,.WMS,.WMZ,.WSC,.WSF,.WSH,.XLT,.XLW,.ZLB")>
        Excluded = 13

    End Enum

    ''' <summary>
    ''' All is 0, the default, and its Description "A - Z" spans the five letter bands 1 to 5. A - E
    ''' is 1 and U - Z is 5.
    ''' </summary>
    Public Enum FilterSelection

        <Description("A - Z")> All = 0
        <Description("A - E")> A_E = 1
        <Description("F - J")> F_J = 2
        <Description("K - O")> K_O = 3
        <Description("P - T")> P_T = 4
        <Description("U - Z")> U_Z = 5
        ''' <summary>
        ''' Not a letter range: the parent company's locations.
        ''' </summary>
        Parent = 6

    End Enum

    Public Enum FormName

        AssignmentNew = 1
        AssignmentDetail = 2
        FaxProcessing = 3

    End Enum

    ''' <summary>
    ''' Web is 1 and Win is 2 here, but OriginApplicationType numbers them Web 0 and Win 1. A
    ''' FormType cannot be cast to OriginApplicationType.
    ''' </summary>
    Public Enum FormType

        Web = 1
        Win = 2

    End Enum

    ''' <summary>
    ''' Five counts, 0 to 4, are followed by the matching five dates in the same order, so a count's
    ''' date column is its value plus 5: HelpCount 2 gives HelpDate 7. WebFormItem uses other
    ''' numbers for the same names.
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

    Public Enum HoldReasonCode
        Bankruptcy = 1
        LegalRequest = 2
        CurePlan = 3
        ReAssignment = 4
        Impound = 5
        NegativeEquity = 6
        PaidDown = 7
        Settlement = 8
    End Enum

    ''' <summary>
    ''' Tiles 1 to 19 and 21; 20 is unused. IncompleteAssignments is therefore not the previous
    ''' member plus one.
    ''' </summary>
    Public Enum HomePage_Notifications

        <Description("New Assignments")> NewAssignments = 1
        <Description("New Status Changes")> NewStatusChange = 2
        <Description("New Updates")> NewUpdates = 3
        <Description("New Notes From Clients")> NewNotes = 4
        <Description("Active Assignments")> ActiveAssignments = 5
        <Description("Hold Assignments")> HoldAssignments = 6
        <Description("Overdue Assignments")> OverdueAssignments = 7
        <Description("Assignments W/O Updates")> AssignmentWithoutUpdates = 8
        <Description("Assignments W/O Invoice")> AssignmentWithoutInvoice = 9
        <Description("Assets In Storage")> AssetsInStorage = 10
        <Description("Scheduled Redemptions")> Redemptions = 11
        <Description("Client Update Requests")> ClientUpdateRequests = 12
        <Description("Client CR Requests")> ClientCRRequests = 13
        <Description("Pending Invoices")> PendingInvoices = 14
        <Description("Unaccepted Releases")> UnacceptedReleases = 15
        <Description("Accepted Releases")> AcceptedReleases = 16
        <Description("New Recoveries")> NewRecoveries = 17
        <Description("New Releases")> NewReleases = 18
        <Description("Pending Releases")> PendingReleases = 19
        <Description("Incomplete Data Entry Assignments")> IncompleteAssignments = 21

    End Enum

    ''' <summary>
    ''' Single_IP has a suffix because Single is a Visual Basic type keyword. It is 0, so an unset
    ''' restriction reads as a single address rather than a range.
    ''' </summary>
    Public Enum IPRestrictionType

        <Description("Single")> Single_IP = 0
        <Description("Range")> Range = 1

    End Enum

    ''' <summary>
    ''' All is 0, the default. The four states 1 to 4 are filter numbers only. CurrentClientHoldType
    ''' numbers OnHook 16 and AssetInTransport 17, so a filter value cannot be compared to a hold
    ''' type directly.
    ''' </summary>
    Public Enum IncompleteQueueFilter
        <Description("All Statuses")> All = 0
        <Description("In Progress")> InProgress = 1
        <Description("Asset Recovery Photos")> AssetRecoveryPhotos = 2
        <Description("On Hook")> OnHook = 3
        <Description("Asset In Transport")> AssetInTransport = 4
    End Enum

    ''' <summary>
    ''' Pdf is 0, so a viewer type never set opens as Pdf.
    ''' </summary>
    Public Enum ImageViewerType

        Pdf = 0
        Tiff = 1

    End Enum

    ''' <summary>
    ''' Partner ids run from 1 to 105 with many gaps, among them 23 to 25, 33, 35 to 39, 42 to 45,
    ''' 49 and 71 to 76. There is no 0, so an unset partner field matches no member.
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
        PrivaVio = 9
        PrivaVio_Manual = 10
        Callaria = 11
        AlviVia = 12
        SelvoVo = 13
        Galrator = 14
        CallariaOnlineSkip = 15
        GARDERA = 16
        OpenLane = 17
        MelreRo = 18
        PAR_Vendor = 19
        Experian = 20
        VendorWebServices = 21
        SynCom_Vendor = 22
        NASLendor = 26
        GalneNo = 27
        NorvoNoOnline = 28
        NASTest = 29
        MasterQueue = 30
        ClientWebServices = 31
        PriosLPR = 32
        SmartAuction = 34
        Selrozo = 40
        Lorneren = 41
        MasterQueue_Manual = 46
        MasterQueue_Client = 47
        Ally = 48
        AllyLPR = 50
        SelrozoOnline = 51
        BelviTo = 52
        SybeviaCompany = 53
        SybeviaLocation = 54
        VallaTor = 55

        CLA = 56

        Talvedex = 57
        BelvoTro = 58

        SyviRia = 59
        Sovereign = 60
        Braladex = 61

        ContractComply = 62

        MQOnline = 63

        RepoRemarketing = 64
        Brimemex = 65
        BrimemexLPR = 66
        Crescent = 67
        CrescentLPR = 68
        CLALPR = 69
        ClientWebServicesLPR = 70

        Bratatra = 77

        RepoRoute = 87
        RCMNationalVendor = 94
        ACA_TransportAuction = 105
    End Enum

    Public Enum InvoiceCreateRuleType

        ConditionReport = 1
        PicturesAttached = 2
        PersonalProperty = 3
        SignedDeliveryForm = 4
        MaxFees = 5
        MixLineItems_NotAllowed = 6

    End Enum

    Public Enum InvoiceFeeApprovalSubTypeID

        Company = 1
        User = 2

    End Enum

    Public Enum InvoiceFeeApprovalTypeID

        InvoiceApproval = 1

    End Enum

    Public Enum InvoiceLineItemStatus

        DoNotAssess = 1
        PreApproved = 2

    End Enum

    Public Enum InvoiceOperationType

        SubmitInvoice = 1
        SaveLineItem = 2

    End Enum

    ''' <summary>
    ''' Service codes run 1 to 187 with gaps at 52 and 143 to 146, then jump to 268 and 275. Source
    ''' order follows value order throughout, so a new code placed at the end needs the next free
    ''' number chosen by hand.
    ''' </summary>
    Public Enum InvoiceServiceType As Integer

        Storage = 1
        FieldVisit = 2
        Towing = 3
        VoluntaryRepossession = 4
        Locksmith = 5
        AdvancedFundsFee = 6

        Transport = 7
        AdvancedFunds = 8
        InvoluntaryRepossession = 9
        BidandSellFee = 10
        Investigations = 11
        AuctionDelivery = 12
        Outsource = 13
        Photos = 14
        Impounds = 15
        LeaseReturns = 16
        FuelSurcharge = 17

        StakeOut = 18
        HeavyEquipment = 19
        Misc = 20
        Labor = 21
        Close = 22
        Resolution = 23
        Postage = 24
        Mileage = 25
        Keys = 26
        Inventory = 27
        Tax = 28

        'Paycard
        Redemption = 29
        ProcessService = 30
        JudgementCollections = 31
        BasicCollections = 32
        PreRenter = 33
        PreEmployment = 34
        CreditMemo = 35

        PersonalPropertyRedemption = 36
        VehicleStorageDebtor = 37
        PersonalPropertyStorageFee = 38

        BasicBackgroundCheck = 39
        FullBackgroundCheck = 40
        SiteVisitFullBackgroundCheck = 41

        FieldInspection = 42

        FlatBedFee = 43

        KeysSpecialty = 44

        CollateralRedemption = 45
        CollateralStorageDebtor = 46
        CollateralAdminFee = 47

        BriviviaInvoluntaryRecovery = 48

        Area2ChargeSBCnty = 49

        Area3ChargeSLOCnty = 50

        GateFeeVehReleaseat4pm = 51

        DollyTowwithPermission = 53

        DigitalPictures = 54

        AdminFee = 55
        InvolOversizeUnit = 56
        VolOversizeUnit = 57
        StorageOversizeUnit = 58
        DollyTow = 59
        InvolFuelSurcharge = 60
        VolFuelSurcharge = 61
        ImpoundwoPoliceRelease = 62
        ImpoundwithPoliceRelease = 63
        ImpoundBailoutLienFees = 64
        LienPaidPayout = 65
        SemiTruckInvol = 66
        SemiTruckVol = 67
        SemiTrailerInvol = 68
        SemiTrailerVol = 69
        BusCoachInvol = 70
        BusCoachVol = 71
        SemiTruckTrailerInvol = 72
        SemiTruckandTrailerVol = 73
        MidSizedEquipmentInvol = 74
        MidSizedEquipmentVol = 75
        SmallEquipmentInvol = 76
        SmallEquipmentVol = 77
        SprinterVansInvol = 78
        SprinterVansVol = 79
        PaidOff = 80
        Bankruptcy = 81
        LocateDebtoTurnIn = 82
        Hours = 83
        StorageClient = 84
        ResolutionClose = 85
        Delivery = 86
        StorageDebtor = 87
        FuelSurchargeInvoluntary = 88
        FuelSurchargeVoluntary = 89
        Flooring = 90
        AdditionalLocation = 91
        VoluntaryRecoveryZone2 = 92
        VoluntaryRecoveryZone3 = 93
        VoluntaryRecoveryZone4 = 94
        InvoluntaryRecoveryZone2 = 95
        InvoluntaryRecoveryZone3 = 96
        InvoluntaryRecoveryZone4 = 97
        VehicleDetailing = 98
        ConditionReport = 99
        WashandVacuum = 100
        BaseSkipTracing = 101
        SkipTracing = 102
        FieldInvestigation = 103
        CalifPoliceRelease = 104
        Locate = 105
        PoliceImpound = 106
        Batteries = 107
        Fuel = 108
        PaidCurrent = 109
        PositiveResolution = 110
        GPSFee = 111
        FieldVisitNoResolution = 112
        FieldvisitContact = 113
        FieldVisitPositiveResolution = 114
        InvoluntaryImpound = 115
        VoluntaryImpound = 116
        ReservationFee = 117
        ReservationClose = 118
        SkipRepossession = 119
        SkipRepossessionImpound = 120
        SkipLocateCustomer = 121
        SkipLocateCollateral = 122
        SkipCure = 123
        SkipClose = 124
        Detail = 125
        AuctionAdminFee = 126
        GrossSaleAmount = 127
        ServiceRepairs = 128
        Bonus = 129
        SpecialHandling = 130
        CreditmemoKeysLocksmith = 131
        CreditmemoInvoluntary = 132
        CreditmemoVoluntary = 133
        CreditmemoFuelMileage = 134
        CreditmemoCloseResolution = 135
        CreditmemoStorageRedemption = 136
        WellsImpounds = 137

        TripCharge = 138
        SpecialServices = 139
        Research = 140
        Tolls = 141
        BranchDropOff = 142

        BailiffTime = 147
        Helper = 148
        handlingFee = 149
        GoodsandServiceFederalTax = 150
        KeyswithCode = 151
        TribalRepossession = 152
        TribalTransport51to100miles = 153
        TribalTransportover101miles = 154
        KeyswithoutCode = 155
        LenderNotice0_50miles = 156
        LenderNoticeover51miles = 157
        TribalResolution = 158
        CustomerContact = 159
        LenderNotice21days = 160
        LenderNotice48to72hours = 161
        TribalFieldVisit = 162
        FieldVisittoVol = 163
        FieldVisittoInvol = 164
        LegaFees = 165
        VehicleTurnIn = 166
        iRepoFee = 167
        ApprovedAreaCloseFee = 168

        ApprovedAreaInvolFee = 169
        ApprovedAreaVolFee = 170
        Local_LessThan75mi_InvolRepoFee = 171
        Local_LessThan75mi_VolRepoFee = 172
        OOT_GreaterThan75mi_InvolRepoFee = 173
        OOT_GreaterThan75mi_VolRepoFee = 174

        InvoluntaryRepoAlaska = 175
        InvoluntaryRepoHawaii = 176
        KeysTransponder = 177
        KeysGMCStandard = 178
        KeysVATSPATS = 179
        LAFilingofOfficalFee = 180
        LARecorderofMortgageFee = 181
        StorageAfter15FreeDays = 182
        StoragetoDebtor = 183
        VoluntaryRepoAlaska = 184
        VoluntaryRepoHawaii = 185
        AdvanceforImpoundFees = 186
        StorageAfter10FreeDays = 187

        ''' <summary>
        ''' The last two codes, 268 and 275, lie far past 187; the numbers between them hold no
        ''' member.
        ''' </summary>
        AllyRedemption = 268
        AllyPersonalProperty = 275

    End Enum

    ''' <summary>
    ''' Three bands: NewInvoice 1 to Complete 4, the Client members 5 to 12, and Voided 13.
    ''' PaycardStatus reuses 1 to 4 with the same names. iRepoInvoiceStatus is a separate scale
    ''' where Voided is 14.
    ''' </summary>
    Public Enum InvoiceStatus

        NewInvoice = 1
        Submitted = 2
        Approved = 3
        Complete = 4

        ClientNew = 5
        ClientDeclined = 6
        ClientHold = 7
        ClientApproved = 8
        ClientRush = 9
        ClientManager = 10
        ClientPreApproved = 11
        ClientReadyForPayment = 12

        Voided = 13

    End Enum

    ''' <summary>
    ''' Submit_Approve 3 equals Submit 1 Or Approve 2, so (value And Approve) &lt;&gt; 0 tests
    ''' whether approval is included. There is no Flags attribute; ToString of 3 gives a name only
    ''' because 3 is declared.
    ''' </summary>
    Public Enum InvoiceSubmitApprove

        Submit = 1
        Approve = 2
        Submit_Approve = 3

    End Enum

    ''' <summary>
    ''' Values are positions, not days: NetThirty is 2 and NetSixty is 3. DueOnReceipt is 0, the
    ''' default, so an unset term means payment on receipt.
    ''' </summary>
    Public Enum InvoiceTerms
        <Description("Due on Receipt")> DueOnReceipt = 0
        <Description("Net 15")> NetFifteen = 1
        <Description("Net 30")> NetThirty = 2
        <Description("Net 60")> NetSixty = 3
    End Enum

    ''' <summary>
    ''' InvoiceIsVoided is 0, which is also what an unset variable holds. An uninitialised result
    ''' therefore looks like an invoice already voided.
    ''' </summary>
    Public Enum InvoiceVoidedCheckReturnValue

        InvoiceIsVoided = 0

        InvoiceIsEligibleForVoiding = 1
        InvoiceIsNotEligibleForVoiding = 2

        NotARecoveryCompany = 3

    End Enum

    ''' <summary>
    ''' Yes is 1 and No is 2, unlike YesNo where No is 0 and Yes is 1. Casting between the two enums
    ''' swaps meanings.
    ''' </summary>
    Public Enum KeyStatusFilter
        Yes = 1
        No = 2
        Ally = 3
    End Enum

    ''' <summary>
    ''' Ten key sources, 1 to 10. The Description holds the label text for each, and no member is 0.
    ''' </summary>
    Public Enum KeyStatus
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

    Public Enum LPREligibilityRule

        AssignmentType = 1
        AssignmentStatus = 2
        Vendor = 3

    End Enum

    ''' <summary>
    ''' Providers run 1 to 5, with Other set apart at 100; 6 to 99 hold no member.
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
    ''' Loading is 0, the default, so a result not yet computed reads as Loading rather than
    ''' Positive or Negative. RuleDoesNotExist 3 is a distinct outcome from Negative.
    ''' </summary>
    Public Enum LineItemValueCheck

        Loading = 0
        Positive = 1
        Negative = 2
        RuleDoesNotExist = 3

    End Enum

    ''' <summary>
    ''' NotFound is -1, below ServicesOff 0. ServicesOff is therefore the default, and value &gt; 0
    ''' means services are on.
    ''' </summary>
    Public Enum LocationServices

        NotFound = -1
        ServicesOff = 0
        ServicesOn = 1

    End Enum

    ''' <summary>
    ''' Eight dispositions, 1 to 8; Reinstate 8 is numbered after Closed 7.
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

    Public Enum Macro As Integer

        <Description("Quick Update")> QuickUpdate = 1

    End Enum

    ''' <summary>
    ''' Same names and numbers as OutsourceRuleType, so a cast between the two keeps the meaning of
    ''' every member.
    ''' </summary>
    Public Enum MasterBusinessRules

        InvoiceCreateRules = 1
        OutsourceRules = 2
        AssetRecoveryRules = 3

    End Enum

    Public Enum MasterSettings

        <Description("Window Settings")> WindowSettings = 1

        <Description("Assignment Tab Settings")> AssignmentTabSettings = 2

        <Description("Private Update Settings")> PrivateUpdateSettings = 3
        <Description("Private Note Settings")> PrivateNoteSettings = 4

    End Enum

    ''' <summary>
    ''' Only 73, 92 and 93 are defined.
    ''' </summary>
    Public Enum MessageObjectSubType

        BrivaNoAgent = 73
        MappingNotifications = 92
        AutoLotMapping = 93

    End Enum

    ''' <summary>
    ''' Codes 1 to 7, 10 and 17 only. The redemption order trio 4 to 6 covers create, edit and
    ''' delete in that order.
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

    End Enum

    Public Enum MessageType

        Email = 1
        Fax = 2

    End Enum

    ''' <summary>
    ''' None is 0, the default. CreditCard 1 has no Description, while 2 to 6 each carry one.
    ''' </summary>
    Public Enum ModuleBillingType

        None = 0
        CreditCard = 1
        <Description("Monthly Invoicing")> MonthlyInvoice = 2
        <Description("Promotion Period")> PromotionalPeriod = 3
        <Description("Beta Testing")> BetaTesting = 4
        <Description("No Charge")> NoCharge = 5
        <Description("Transaction Billing")> TransactionBilling = 6

    End Enum

    Public Enum ModuleChargeType

        <Description("Charge By Company")> Company = 1
        <Description("Charge By Location")> Location = 2
        <Description("Charge By User")> User = 3

    End Enum

    ''' <summary>
    ''' Auction (4) matches CompanyType.Auction, and Transaport (5) matches CompanyType's 5. But
    ''' Lender 1, Forwarder 2 and Vendor 3 don't line up with CompanyType, where 1 is Recovery
    ''' and 2 is Client. Agent 6 and Bailiff 7 stand for CompanyType's 8 and 13; ElleTraForwarder 8
    ''' and BellaDorForwarder 9 are the two kinds of forwarder.
    ''' </summary>
    Public Enum ModuleCompanyType

        <Description("Select Company Type")> None = 0
        Lender = 1
        Forwarder = 2
        Vendor = 3
        Auction = 4
        Transaport = 5
        Agent = 6
        Bailiff = 7
        ElleTraForwarder = 8
        BellaDorForwarder = 9

    End Enum

    ''' <summary>
    ''' PaymentCompleted 5, PaymentFailed 6 and CloseFurtherPayments 7 follow PaymentStatus's 2, 3
    ''' and 4 in the same order, so each is the PaymentStatus value plus 3. All is 0, the default.
    ''' </summary>
    Public Enum ModuleHistoryCategory

        All = 0
        Payment = 1
        Users = 2
        Activation = 3
        Generic = 4
        PaymentCompleted = 5
        PaymentFailed = 6
        CloseFurtherPayments = 7
        CompanySpecificBilling = 8

    End Enum

    Public Enum ModuleUserIntegrationStatus

        <Description("Queued")> Queued = 1
        <Description("Completed")> Completed = 2

    End Enum

    ''' <summary>
    ''' Apps are numbered 1 to 37. ExternalModule (1000) is marked in its own Description as a
    ''' dummy app, so it lies outside that run. PDA (42) and PDA_V2 (43), the handheld apps, come
    ''' after RC_Common's last app, 41.
    ''' </summary>
    Public Enum Modules

        <Description("RC Office")> RCD = 1
        <Description("RC Mobile")> RCM = 2
        <Description("Vendor Comply")> VC = 3
        <Description("Repo Route")> RepoRoute = 4
        <Description("Contract Comply")> CC = 5
        <Description("Training Comply")> TC = 6
        <Description("Repo Intel")> RepoIntel = 7
        <Description("LPR Kloud")> LPRKloud = 8
        <Description("RDN to iRepo Integration")> RDNiRepo = 9
        <Description("iRepo to RDN Integration")> IRepoRDN = 10
        <Description("DRN Integration")> DRN = 11
        <Description("MasterQueue Integration")> MQ = 12
        <Description("Auto IMS")> AutoIMS = 13
        <Description("Vendor Web Services")> VendorWebServices = 14
        <Description("Lender Web Services")> LenderWebServices = 15
        <Description("Invoice Web Service")> InvoiceWebServices = 16
        <Description("PRIOS Integration")> Prios = 17
        <Description("Ariba Invoice Service")> AribaInvoiceService = 18
        <Description("Automated Invoicing")> AutomatedInvoicing = 19
        <Description("QuickBooks Integration")> QuickBooks = 20
        <Description("Centralized Notice of Intent")> CNI = 21
        <Description("Plate Purhcase")> PlatePurchase = 22
        <Description("Portfolio Monitoring")> PortfolioMonitoring = 23
        <Description("Impound Release")> ImpoundRelease = 24
        <Description("MVTrac Integration")> MVTracIntegration = 25
        <Description("Optimized Remarketing")> OptimizedRemarketing = 26
        <Description("Vehicle Value Estimator")> VehicleValue = 27
        <Description("Asset Transport")> AssetTransport = 28
        <Description("Cut and Ship Keys")> CutAndShipKeys = 29
        <Description("Field Services")> FieldServices = 30
        <Description("Repo Intel User")> RepoIntelUser = 31
        <Description("MBSIQ")> MBSIQ = 32
        <Description("CAN Membership")> CanMembership = 33
        <Description("CARS Certification")> CarsCertification = 34
        <Description("Assignment Outsource")> AssignmentOutsource = 35
        <Description("CalmeTecQ Import")> CalmeTecQImport = 36
        <Description("Asset Condition Audit")> ACA = 37
        <Description("PDA")> PDA = 42
        <Description("PDA V2")> PDA_V2 = 43

        <Description("External Program that want to integrate with the RC Web Services. This is a dummy app.")> ExternalModule = 1000

    End Enum

    ''' <summary>
    ''' Each member's number is the whole-dollar amount its Description shows, so CInt(value) gives
    ''' dollars directly: 25 for "$25.00", 5000 for "$5000.00".
    ''' </summary>
    Public Enum Money

        <Description("$25.00")> A = 25
        <Description("$50.00")> B = 50
        <Description("$75.00")> C = 75
        <Description("$100.00")> D = 100
        <Description("$200.00")> E = 200
        <Description("$300.00")> F = 300
        <Description("$400.00")> G = 400
        <Description("$500.00")> H = 500
        <Description("$1000.00")> I = 1000
        <Description("$2000.00")> J = 2000
        <Description("$3000.00")> K = 3000
        <Description("$4000.00")> L = 4000
        <Description("$5000.00")> M = 5000

    End Enum

    ''' <summary>
    ''' NotReachable is 0, so a status never filled in reads as no connection.
    ''' </summary>
    Public Enum NetworkStatus

        NotReachable = 0
        ReachableViaCarrierDataNetwork = 1
        ReachableViaWiFiNetwork = 2

    End Enum

    Public Enum NewAssigments

        <Description("Dispatch Assignments")> DispatchAssignments = 1
        <Description("Today's Assignments")> TodaysAssignments = 2
        <Description("24 hrs of New Assignments")> TwentyFourHoursOfNewAssignments = 3
        <Description("Week of New Assignments")> WeekOfNewAssignments = 4
        <Description("Month of New Assignments")> MonthOfNewAssignments = 5

    End Enum

    ''' <summary>
    ''' Exception 0, Success 1 and Failed 2 differ from WebServiceStatus, where 0 is Failed and 2 is
    ''' NotStarted. Statuses from the two enums cannot be compared by number.
    ''' </summary>
    Public Enum Ninja_Service_ResponseStatus

        Exception = 0
        Success = 1
        Failed = 2

    End Enum

    ''' <summary>
    ''' Note kinds run 1 to 21 with no 5. RepNoteNoticeOfPossibleRedemption is 16 here and 117 in
    ''' EmailType.
    ''' </summary>
    Public Enum NoteType

        StatusRequest = 1
        FeeRequest = 2
        FeeApproval = 3
        InformationRequest = 4
        PostCompletion = 6
        RepNote = 7
        PARNote = 8
        AssignmentTypeChange = 9
        ARCollections = 10
        RepNoteAddInfo = 11
        RepNoteUpdateReq = 12
        RepNoteOther = 13
        RepNoteNeedsRepReview = 14
        RepNoteBatch = 15
        RepNoteNoticeOfPossibleRedemption = 16
        ReadyForRepo = 17
        OutsourceAssignmentRequest = 18
        LenderNote = 19
        AgentNote = 20
        AgentDirectNote = 21

    End Enum

    ''' <summary>
    ''' Values 0 to 12 carry the same names and numbers as AssignmentStatus 0 to 12, so a status in
    ''' that range casts directly to its notification subtype. AssignmentStatus 13 and above have no
    ''' subtype.
    ''' </summary>
    Public Enum NotificationSubType

        Incomplete = 0
        Dispatch = 1
        aNew = 2
        Active = 3
        Hold = 4
        Suspend = 5
        Recovered = 6
        Closed = 7
        History = 8
        Rejected = 9
        Review = 10
        Help = 11
        Void = 12

    End Enum

    Public Enum OpenLaneFileType

        INV = 1
        INSPECT = 2
        CONSIGN = 3
        CONSPECT = 4

    End Enum

    ''' <summary>
    ''' Web is 0, the default. ASA 2 has no counterpart in FormType.
    ''' </summary>
    Public Enum OriginApplicationType As Integer

        Web = 0
        Win = 1
        ASA = 2

    End Enum

    Public Enum OutboundWebServicesQueueEditAction As Integer

        ProcessingFailedReset = 0

    End Enum

    Public Enum OutsourceRuleType

        InvoiceCreateRules = 1
        OutsourceRules = 2
        AssetRecoveryRules = 3

    End Enum

    ''' <summary>
    ''' Rules 1 to 9 are consecutive. PasswordDuration 100 and AllowedSpecialCharecters 1000 stand
    ''' apart, so code that walks the rules cannot assume they end at 9.
    ''' </summary>
    Public Enum PasswordOptions

        <Description("Contains at least one letter")> AtleastOneLowerCase = 1
        <Description("Contain at least one number")> AtleastOneNumber = 2
        <Description("Do not use same character 3 times in a row")> NoChar3Times = 3
        <Description("Do not contain Login ID")> NoLoginID = 4
        <Description("Password Length")> PasswordLength = 5
        <Description("Contains at least one special charecter [ _ ! @ # $ % ^ ~ - + , : ? ]")> AtleastOneSpecialCharecter = 6
        <Description("Contains at least one upper case")> AtleastOneUpperCase = 7
        <Description("Days between password reuses")> PasswordReuseDays = 8
        <Description("User cannot change password more than once in 24 hour period")> DoNotChangePwdTwice = 9

        <Description("Password Duration")> PasswordDuration = 100

        <Description("Password Duration")> AllowedSpecialCharecters = 1000

    End Enum

    Public Enum PasswordOptionsGroup

        PasswordRules = 1
        RequiredRules = 2
        GlobalRules = 3

    End Enum

    Public Enum PastDueStatus As Integer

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

    Public Enum PINStatus
        <Description("Active")> Active = 1
        <Description("Inactive")> Inactive = 2
    End Enum

    ''' <summary>
    ''' Email 1 matches MessageType.Email 1, but Phone 2 stands where MessageType has Fax.
    ''' </summary>
    Public Enum PINDeliveryMode
        Email = 1
        Phone = 2
    End Enum

    Public Enum PaymentStatus
        <Description("Ready For Payment")> ReadyForPayment = 1
        <Description("Payment Completed")> PaymentCompleted = 2
        <Description("Payment Failed")> PaymentFailed = 3
        <Description("Close Further Payments")> CloseFurtherPayments = 4
    End Enum

    Public Enum PaymentType
        <Description("Full Payment")> FullPayment = 1
        <Description("Prorated Payment")> Prorated = 2
    End Enum

    ''' <summary>
    ''' Paired kinds sit next to each other from 1 to 17: group before item for listbars, menu
    ''' before submenu, but item before group for forms (12 and 13, 14 and 15). The last kind jumps
    ''' to 25.
    ''' </summary>
    Public Enum PermissionType As Integer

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
    ''' None is 4, not 0, so an unset field is not None but a value with no member. NotProcessed 5
    ''' follows it.
    ''' </summary>
    Public Enum PersonalPropertyStatus

        Stored = 1
        Returned = 2
        Disposed = 3
        None = 4
        NotProcessed = 5

    End Enum

    ''' <summary>
    ''' Each DefaultValue is a second code that differs from the member number for most members:
    ''' Home is 2 with "4", Mobile 3 with "2", a3rdParty 7 with "5". Only None, Work and DoNotCall
    ''' have both equal. a3rdParty starts with a letter because an identifier cannot begin with a
    ''' digit.
    ''' </summary>
    Public Enum PhoneNumberType As Integer

        <DefaultValue("0")>
        None = 0

        <DefaultValue("1")>
        Work = 1

        <DefaultValue("4")>
        Home = 2

        <DefaultValue("2")>
        Mobile = 3

        <DefaultValue("6")>
        Fax = 4

        <DefaultValue("3")>
        Alternate = 5

        <DefaultValue("7")>
        Other = 6

        <DefaultValue("5")>
        a3rdParty = 7

        <DefaultValue("8")>
        DoNotCall = 8

    End Enum

    ''' <summary>
    ''' A lPhoneNumberTypeID after PhoneNumberType's 0 to 8.
    ''' </summary>
    Public Enum PhoneType
        InstanceOfCalmeTec = 9
    End Enum

    Public Enum PictureStatus

        NotTaken = 1
        Taken = 2
        Uploaded = 3

    End Enum

    ''' <summary>
    ''' Tiers come in two runs: placements 1 to 3 and skip placements 4 to 7. Skip tier n is n plus
    ''' 3, so SecondTierSkipPlacement is 5. Only the skip run has a fourth tier.
    ''' </summary>
    Public Enum PlacementLevel As Integer

        FirstTierPlacement = 1
        SecondTierPlacement = 2
        ThirdTierPlacement = 3

        FirstTierSkipPlacement = 4
        SecondTierSkipPlacement = 5
        ThirdTierSkipPlacement = 6
        FourthTierSkipPlacement = 7

    End Enum

    Public Enum PlateHitStatus

        Valid = 1
        Invalid = 2
        Deleted = 3
        Authorized = 4

    End Enum

    ''' <summary>
    ''' Pending is 0, the default, so a purchase that never received a result reads as Pending.
    ''' </summary>
    Public Enum PlatePurchaseStatus As Integer

        Pending = 0
        PlateNotFound = 1
        PlateFound = 2

    End Enum

    ''' <summary>
    ''' The lPlatformID of a login, a rating or an exception (tblValidPlatformID). Web and
    ''' Android_Phone keep PlatformTypeID's 2 and 3; the tablet takes 5, as iOS is 4 there.
    ''' </summary>
    Public Enum Platform
        Web = 2
        Android_Phone = 3
        Android_Tablet = 5
    End Enum

    ''' <summary>
    ''' All is 0, the default. Desktop 1 has no counterpart in Platform.
    ''' </summary>
    Public Enum PlatformTypeID As Integer

        All = 0
        Desktop = 1
        Web = 2
        Android = 3
        iOS = 4

    End Enum

    ''' <summary>
    ''' Values are hours: First 24, Second 48, Third 72. A deadline is a start time plus
    ''' TimeSpan.FromHours(value), and Final 0 adds nothing.
    ''' </summary>
    Public Enum ProcessingHours

        Final = 0

        First = 24
        Second = 48
        Third = 72

    End Enum

    ''' <summary>
    ''' Groups run 1 to 5, then a second block from AdminPortal 100 upward in steps of ten to 150.
    ''' </summary>
    Public Enum RCListbarGroup

        Assignment = 1
        Administration = 2
        ForwarderFunctions = 3
        AuctionFunctions = 4
        TransportFunctions = 5

        AdminPortal = 100
        VendorComply = 110
        RepoIntel = 120
        MBSIQ = 130
        TC = 140
        CC = 150

    End Enum

    ''' <summary>
    ''' Items are written out of numeric order (Modules 10 follows LotOverview 29), but every value
    ''' is explicit, so order changes nothing. From 10 to 19, the members whose names match RCRoles
    ''' members share their numbers (Modules, StorageLots, Users, Company, AssignmentActions,
    ''' Roles). Outside that range they part: AgentLots is 20 here and 24 in RCRoles.
    ''' </summary>
    Public Enum RCListbarItem

        None = 0
        <Description("Search")> Search = 1
        <Description("Key Codes Now")> KCN = 2

        <Description("RC Mobile Incomplete Queue")> Incomplete = 4

        <Description("Training Material")> TrainingMaterial = 24
        <Description("Scheduled Testing")> ScheduledTesting = 25
        <Description("DE Express")> DEExpress = 26

        <Description("Assignment Overview")> AssignmentOverview = 28
        <Description("Assignment Overview")> LotOverview = 29

        <Description("App Exchange")> Modules = 10
        StorageLots = 11
        <Description("Users")> Users = 12
        <Description("Company")> Company = 13
        CreditCardMgmt = 14
        Roles = 19
        AgentLots = 20
        Macros = 21
        MemberSetup = 22
        TestSetup = 23
        UserAccessRestriction = 27

        TestManagement = 34

        <Description("ACA Search")> ACASearch_Auction = 35
        <Description("ACA Search")> ACASearch_Transport = 36



        AssignmentActions = 15
        ModulesAdministration = 16
        ModulePayments = 17
        AssignmentSpecialRules = 18
        AssetRecoveryQueue = 30
        DNU = 32
        AssignemntInformation = 33

        ''' <summary>
        ''' Landing pages, in a block of their own (101 to 107) clear of RC_Common's items.
        ''' </summary>
        frmAssignment = 101
        frmDashboard = 102
        frmDispatch = 103
        frmInvoiceReports = 104
        frmQueueStatistics = 105
        frmTakeBack = 106
        frmUserLoginActivityBrowser = 107

        ''' <summary>
        ''' The 10000 block stands apart from every item and landing page. InitialSetup and NoRoles
        ''' carry Description text; SiteConstruction has none.
        ''' </summary>
        SiteConstruction = 10000
        <Description("Initial Setup")> InitialSetup = 10001
        <Description("Roles does not exist for this user or user does not have access to SoltaZo Desktop")>
        NoRoles = 10002
    End Enum

    ''' <summary>
    ''' Role ids 1 to 40, without 3, 37 and 38.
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
        MemberSetup = 35
        TestSetup = 36
        DoNotUseList = 39
        AssignmentInformation = 40

    End Enum

    ''' <summary>
    ''' None is 0, the default, followed by five groups 1 to 5.
    ''' </summary>
    Public Enum RCRolesGroup

        None = 0

        AdminPortalMenuItems = 1
        MenuItems = 2
        Actions = 3
        Notifications = 4
        AdminChalllange = 5

    End Enum

    ''' <summary>
    ''' Introduction 0 to Step4 4 are consecutive, so the next step is the current value plus one.
    ''' After Step4 that gives 5, which is not a member; the following member is Confirmation at 10.
    ''' Each step keeps a short title in DefaultValue and its long text in Description. Confirmation
    ''' and Footer have only a Description.
    ''' </summary>
    Public Enum RC_InitialSetupSteps

        <Description("Thank you for signing up and for continuing with the Company Setup process. After finalizing your company setup, you will be taken to the App Exchange screen where you will be required to activate the RC Office before activating any additional apps. The last step of finalizing your company setup will require adding a valid credit card on file to purchase and activate various apps. " & vbCrLf & vbCrLf & "If you are ready to continue with finalizing your company setup, please click the 'Start' button below to move to 'Step 1'. At anytime during this process, you can click 'Previous' to review or edit information provided within each step. After 'Step 4', you will be asked to click the 'Complete Setup' button to finalize your company setup and continue to the apps activation screen.")>
        <DefaultValue("Introduction")>
        Introduction = 0

        <DefaultValue("Step 1 Locations")>
        <Description("Step 1 of the Finalize Company Setup process allows you to enter additional locations if needed.  During the initial Sign-up process, only one location was entered for your company. This step allows you to enter any number of additional locations if necessary. Steps 2 and 3 will allow you to enter additional Lot Locations and Users as well. " & vbCrLf & vbCrLf & "If you would like to enter additional locations, please click the 'Add Location' button.  If no additional Locations are needed, please click 'Next'.")>
        Step1 = 1

        <Description("Step 2 of the Finalize Company Setup process allows you to enter additional lot locations if needed. During the initial Sign-up process, only one lot location was entered for your company. This step allows you to enter any number of additional lot locations. " & vbCrLf & vbCrLf & "If you would like to enter additional lot locations, please click the 'Add Lot Location' button. If no additional Lot Locations are needed, please click 'Next'.")>
        <DefaultValue("Step 2 Lot Locations")>
        Step2 = 2

        <DefaultValue("Step 3 Users")>
        <Description("Step 3 of the Finalize Company Setup process allows you to enter additional users for each location. During the initial Sign-up process, only the admin user was recorded for your company. This step allows you to enter any number of additional users for each location. " & vbCrLf & vbCrLf & "If you would like to enter additional users, please click the 'Add User' button. If no additional users are needed, please click 'Next'.")>
        Step3 = 3

        <Description("The last step of the Company Setup requires adding a valid credit card on file to purchase and activate apps. The credit card will not be charged until you make a app purchase. " & vbCrLf & vbCrLf & "Please enter your credit card information by clicking the 'Add Credit Card' button below. After you have successfully added a credit card, you can click 'Complete setup' to continue to the Apps Activation screen.")>
        <DefaultValue("Step 4 Credit Cards")>
        Step4 = 4

        <Description("Setup Complete. Click OK to proceed to apps.")>
        Confirmation = 10

        <Description("If you have any questions or need additional information, please contact SoltaZo Support at " & vbCrLf & "Ph: (555) 010-0100 or Email: support@soltazo.example")>
        Footer = 100
    End Enum

    ''' <summary>
    ''' Codes 0 to 52 without gaps. Each Description holds the title or message text, some built
    ''' with vbCrLf line breaks. TotalCount's text ends in a dash and a space, ready for a number to
    ''' be appended.
    ''' </summary>
    Public Enum RC_TitleList

        <Description("Cannot Access SoltaZo App Exchange")> NoAccess = 0
        <Description("Under Construction")> UnderConstruction = 1
        <Description("Total Count - ")> TotalCount = 2
        <Description("Sign Up")> SignUP = 3
        <Description("Please check your Internet Connection before using the SoltaZo Application.")> InternetConnect = 4
        <Description("Please check your Internet Connection before using the SoltaZo Application." & vbCrLf & "If you have any questions or need additional information, please contact SoltaZo Support at Ph: (555) 010-0100 or Email: support@soltazo.example")> ServerError = 5
        <Description("Please contact SoltaZo Support at Ph: (555) 010-0100 or Email: support@soltazo.example")> Support = 6
        <Description("Please contact SoltaZo Sales at Ph: (555) 010-0100 or Email: sales@soltazo.example")> Sales = 7
        <Description("Session Timeout Warning")> SessionExpire = 8
        <Description("By using Asset Recovery Delete all tasks will be cleared." & vbCrLf & "Are you sure you want to proceed?")> ARDelete = 9
        <Description("The report may take a few minutes to show up in the attachments list. If one has been generated prior, this will not overwrite the existing one. Once the process starts, you will not be able to create another report for 15 minutes. Would you still like to generate a report?")> ARGenerate = 10
        <Description("There are active actions open on this assignment. Closing the assignment will close the active actions without saving changes. Would you like to continue?")> AD_Closing = 11
        <Description("There is an active action open on this assignment, all changes will be lost. Click 'OK' to continue, click 'Cancel' to return to the active action.")> Action_Closing = 12
        <Description("A test is already in progress for this user.")> UserTestCheck = 13
        <Description("Login")> Login = 14

        <Description("User Settings")> UserSettings = 15
        <Description("Would you like to make all future updates private? This setting can be changed at any time on the User Settings page.")> PrivateUpdateOption = 16
        <Description("Would you like to make all future notes private? This setting can be changed at any time on the User Settings page.")> PrivateNoteOption = 17

        <Description("Assignment Debtor")> AssignmentDebtorEdit = 18
        <Description("Assignment Client")> AssignmentClientEdit = 19
        <Description("Assignment Asset")> AssignmentAssetEdit = 20
        <Description("Assignment Activity")> AssignmentActivity = 21
        <Description("Assignment Invoice")> AssignmentInvoice = 22
        <Description("Assignment History")> AssignmentHistory = 23
        <Description("Agent Instructions")> AgentInstructions = 24
        <Description("Lender Instructions")> LenderInstructions = 25
        <Description("Quick Update")> QuickUpdate = 26
        <Description("Add Update")> AssignmentUpdate = 27
        <Description("Add Note")> AssignmentNote = 28
        <Description("LPR Locates")> Locates = 29
        <Description("SoltaZo App Exchange")> SoltaZo = 30
        <Description("WELCOME TO SOLTAZO APP EXCHANGE")> InitialSetup = 31
        <Description("You must first activate the RC Office app before you can start working on other apps. If you have any questions please contact SoltaZo Support.")> InitialSetupModules = 32
        <Description("Additional app access is restricted until RC Office activation is complete.")> InitialRCDSetup = 33
        <Description("Required App")> MandatoryModule = 34
        <Description("Activated Apps")> ActiveModule = 35
        <Description("At least one user is required for activating the app.")> ModuleActivationCheck = 36
        <Description("All the payments made are non refundable and the users cannot access the app any more. Do you want to confirm the de activation?")> ModulePayments = 37
        <Description("Users that are missing required information.")> ModuleNonEligibleUsers = 38
        <Description("Available apps for Activation.")> NonActiveModules = 39
        <Description("Deleting the primary card will result in de activation of the apps.")> PrimaryCCRemoval = 40
        <Description("Notification Email and Phone is required before setting up users for app.")> NotificationEmail = 41
        <Description("Additional app access is restricted until activation is complete.")> Activation_Check = 42
        <Description("App Exchange")> Modules = 43
        <Description("App History")> ModuleHistory = 44
        <Description("Company Options")> CompanyOptions = 45
        <Description("Location Maintenance")> LocationMaintenance = 46
        <Description("Location Options")> LocationOptions = 47
        <Description("Apps Administration")> ModulesAdministration = 48
        <Description("Assignment Actions History")> AssignmentActionsHistory = 49
        <Description("This action will send the asset to ""Recovered Pending"" Would you like to continue?")> ContinueOnHook = 50
        <Description("This Password Restriction already exists.")> ExistingPasswordRestriction = 51
        <Description("All the users within the company are required to change their passwords upon next login. Do you wish to continue?")> SavePasswordRestriction = 52
    End Enum

    ''' <summary>
    ''' Nine hints, 0 to 8, each carrying its example or instruction text as the Description.
    ''' </summary>
    Public Enum RC_ToolTip

        <Description("Ex: Johnsmith@mycompany.com")> Email = 0
        <Description("Ex: 1234 Main St.")> Address = 1
        <Description("Please enter a valid city." & vbCrLf & " - Ex. Phoenix")> City = 2
        <Description("Please enter your state from the dropdown.")> State = 3
        <Description("Please enter a valid zip code only containing numbers." & vbCrLf & " - Ex. 85009")> Zipcode = 4
        <Description("Please enter a country from the dropdown.")> Country = 5
        <Description("Please enter a valid name between 1 and 50 characters in length with no special characters.")> Name = 6
        <Description("Please enter a phone type from the dropdown.")> PhoneType = 7
        <Description("Please enter 10 digits including area code.")> Phone = 8

    End Enum

    ''' <summary>
    ''' Each member pairs a Description holding the target with a DefaultValue holding the short
    ''' label. As in RC_InitialSetupSteps, DefaultValue is the short text.
    ''' </summary>
    Public Enum RC_URL
        <Description("http://docs.soltazo.example/uploads/2016/07/Vendor-Comply-Quick-Start-Guide-v1.0.pdf")>
        <DefaultValue("Quick Start")>
        VC_QuickStart = 0

        <Description("https://attendee.gotowebinar.com/rt/8451034763932056836")>
        <DefaultValue("VC Webinar")>
        VC_Webinar = 1

        <Description("http://docs.soltazo.example/uploads/2016/01/SoltaZo-Updating-an-Expiring-Credit-Card-v2.0.pdf")>
        <DefaultValue("Update Credit Card")>
        UpdateExpired_CC = 2

        <Description("http://docs.soltazo.example/uploads/2016/03/SoltaZo-Billing-Issue.pdf")>
        <DefaultValue("Address Billing Issue")>
        AddressingBillingIssue = 3

        <Description("https://test.ticketing.example:4243/qps")>
        <DefaultValue("UDC_BRIVANO_TEST")>
        MBSIQ_Ticket = 4
    End Enum

    ''' <summary>
    ''' Kept in the 800000 range, clear of RCListbarGroup's 1 to 150. RPMListbarItem uses 900000 and
    ''' up.
    ''' </summary>
    Public Enum RPMListbarGroup

        MainMenu = 800001
        NotificationsMenu = 800011

    End Enum

    ''' <summary>
    ''' Items are grouped by tens within the 900000 range (900001 to 900003, 900021 and 900022,
    ''' 900035 to 900037), with the numbers between them unused.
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

    Public Enum ReleaseStatus As Integer

        <Description("Delivery")> Delivery = 1
        <Description("Release")> Release = 2
        <Description("Redemption")> Redemption = 3
        <Description("Reinstatement")> Reinstatement = 4

    End Enum

    ''' <summary>
    ''' More lRCRoleID values: they share RC_Common's RCRoles numbering, so they start after its 53.
    ''' </summary>
    Public Enum Roles
        CalmeTecAdminStatsScreen = 54
        Disputes = 55
        ImpoundInventory = 56
        InvoiceReports = 57
        QueueStats = 58
        RCNotificationTypeAssignment = 59
        StatusBrowser = 60
        TakeBackQueue = 61
        TripSheet = 62
        UserLoginActivity = 63
        SuperAdmin = 64
    End Enum

    ''' <summary>
    ''' The number times 90 is the angle in each member's name: Portrait_270 is 3, and 3 * 90 = 270.
    ''' Landscape_0 is the default.
    ''' </summary>
    Public Enum Rotation As Integer

        Landscape_0 = 0
        Portrait_90 = 1
        Landscape_180 = 2
        Portrait_270 = 3

    End Enum

    ''' <summary>
    ''' Null_App_ID is 0, so an unset log type reads as that error.
    ''' </summary>
    Public Enum SCUSAPARCRServiceErrorLogType

        Null_App_ID = 0
        Par_WSDL_Error = 1
        FileAlreadyExists = 2
        CouldNotRemoveFromQueue = 3
        GeneralError = 4

    End Enum

    ''' <summary>
    ''' Values are distinct powers of two, so two directions Or'ed together (LeftToRight Or
    ''' TopToBottom = 3) give a number no member holds. Without a Flags attribute, ToString of 3
    ''' prints "3".
    ''' </summary>
    Public Enum ScanDirection

        LeftToRight = 1
        TopToBottom = 2
        RightToLeft = 4
        BottomToTop = 8

    End Enum

    Public Enum SearchType

        Company = 1
        CompanyLocation = 2
        Users = 3

    End Enum

    Public Enum SelectedHomePage

        Unselected = 7

    End Enum

    ''' <summary>
    ''' CInt(True) in Visual Basic is -1, which lands on Unselected rather than SelectionTrue.
    ''' Convert from a Boolean with If(flag, SelectionTrue, SelectionFalse).
    ''' </summary>
    Public Enum SelectionStatus

        Unselected = -1
        SelectionFalse = 0  ' Boolean False
        SelectionTrue = 1   ' Boolean True
        Other = -2          ' 2 or more items are selected

    End Enum

    Public Enum SendingPage

        DEExpress = 0
        ucAssignmentClient = 1

    End Enum

    ''' <summary>
    ''' Zero is 0 and shows "N/A", so an unset sequence is neither primary nor secondary.
    ''' </summary>
    Public Enum Sequence

        <Description("N/A")> Zero = 0
        <Description("Primary")> Primary = 1
        <Description("Secondary")> Secondary = 2

    End Enum

    Public Enum ServiceType

        TFWS_Recoveries = 1
        TFWS_NOI = 2

        AllyAnalytical = 3
        AllyAriba = 4

        DMRService = 5  ' DMR = Delivery Mailing Received Service
        ModuleBillingService = 6

    End Enum

    ''' <summary>
    ''' _Each has a leading underscore because Each is a Visual Basic keyword. It is 1, so there is
    ''' no 0 unit.
    ''' </summary>
    Public Enum ServiceUnit

        _Each = 1
        Mile = 2
        Days = 3
        Hours = 4

    End Enum

    Public Enum SoftwareKey
        <Description("Melissa Data")> MelissaData = 1
        <Description("Bing Maps")> BingMaps = 2
    End Enum

    ''' <summary>
    ''' 1 and 3 to 6 are defined; 2 is unused.
    ''' </summary>
    Public Enum SpecialInstructionType

        Update = 1
        AutoUpdate = 3
        Outsource = 4
        SpecialInstructions = 5
        SkipPal = 6

    End Enum

    Public Enum SpecialRuleType

        RCMAssignment = 1
        LenderLotApproval = 2
        RCForceRecovery = 3

        PRE_Eval = 4
        LenderRequiresLotInspection = 5
        LenderDoNotCall = 6
    End Enum

    ''' <summary>
    ''' These codes share their numbers with ValidStateID, so CType(State.NY, ValidStateID) is
    ''' NewYork (47). IN, ME, OR, ON and AS sit in brackets because each is a Visual Basic keyword.
    ''' Numbers 10 to 20 and 48 are unused.
    ''' </summary>
    Public Enum State As Integer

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

    Public Enum SyncStatus

        NotReadyForSync = 1
        ReadyForSync = 2
        Synced = 3
        Errored = 4

    End Enum

    ''' <summary>
    ''' Each member's number is the mile count its Description shows, so Take_25 is 25. NA is 0, the
    ''' default, and carries the prompt text.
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
    ''' All is 1 here, not 0 as in most All members in this class, so an unset Team matches no
    ''' member.
    ''' </summary>
    Public Enum Team

        All = 1
        Level4 = 2
        NonLevel4 = 3

    End Enum

    ''' <summary>
    ''' DefaultValue holds each zone's offset from UTC in whole hours as text, such as "-8" for PST,
    ''' and must be parsed to a number before use. The member numbers 1 to 7 are only codes. AKST
    ''' (6) and HST (7) come after AST (5) though their offsets are further west.
    ''' </summary>
    Public Enum TimeZones

        <Description("PST")> <DefaultValue("-8")> PST = 1
        <Description("MST")> <DefaultValue("-7")> MST = 2
        <Description("CST")> <DefaultValue("-6")> CST = 3
        <Description("EST")> <DefaultValue("-5")> EST = 4
        <Description("AST")> <DefaultValue("-4")> AST = 5
        <Description("AKST")> <DefaultValue("-9")> AKST = 6
        <Description("HST")> <DefaultValue("-10")> HST = 7

    End Enum

    ''' <summary>
    ''' Shares 0, 1, 2 and 8 with TransactionBillingType, with the same names. 28 and 42 exist only
    ''' here; 3, 5, 9 to 11, 137, 138 and 308 exist only there.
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
    ''' Members run 1 to 29 without 23. DefaultValue, where present, is a second code between 1 and
    ''' 19, each used once and unrelated to the member number (Investigation 4 has "7"). Status,
    ''' LotInventoryUpdate, BLUpdate, DispatchNote, ScheduledTask, DuplicateAssignmentUpdate and the
    ''' members from 27 on have no DefaultValue.
    ''' </summary>
    Public Enum UpdateType

        <DefaultValue("1")> <Description("Address Update")> Address = 1
        <Description("Status Update")> Status = 2
        <Description("Lot Inventory Update")> LotInventoryUpdate = 3
        <Description("Investigation Update")> <DefaultValue("7")> Investigation = 4
        <DefaultValue("9")> <Description("Rep Update")> RepUpdate = 5
        <Description("New Info Update")> <DefaultValue("10")> NewInfoUpdate = 6
        <Description("Web Site Update")> <DefaultValue("8")> WebSiteUpdate = 7
        <Description("PAR Update")> <DefaultValue("19")> PARUpdate = 8
        <Description("BL Update")> BLUpdate = 9
        <Description("Dispatch Note Update")> DispatchNote = 10
        <Description("Scheduled Task Update")> ScheduledTask = 11
        <DefaultValue("18")> <Description("Debtor Update")> DebtorUpdate = 12
        <Description("Impound Update")> <DefaultValue("17")> ImpoundUpdate = 13
        <Description("Priority Update")> <DefaultValue("14")> PriorityUpdate = 14
        <Description("Assignment Update")> <DefaultValue("2")> AssignmentUpdate = 15
        <DefaultValue("3")> <Description("First Update")> FirstUpdate = 16
        <Description("Duplicate Assignment Update")> DuplicateAssignmentUpdate = 17
        <DefaultValue("11")> <Description("Lender Notification Update")> LenderNotification = 18
        <DefaultValue("13")> <Description("Agent Update")> AgentUpdate = 19
        <DefaultValue("4")> <Description("Outsource Update")> Outsource = 20
        <Description("Child Assignment Update")> <DefaultValue("5")> ChildAssignmentUpdate = 21
        <DefaultValue("16")> <Description("Key Code Request Update")> KeyCodeRequestUpdate = 22
        <DefaultValue("12")> <Description("DMV Info Update")> DMVInfo = 24
        <DefaultValue("15")> <Description("Agent Instructions Update")> AgentInstructions = 25
        <DefaultValue("6")> <Description("Outsourced to Vendor Update")> OutsourcedToVendor = 26
        <Description("Outsourced Assignment Recovered Update")> OutsourcedAssignmentRecovered = 27
        <Description("Outsourced Assignment Closed Update")> OutsourcedAssignmentClosed = 28
        <Description("Outsource Assignment Lot Location Change Update")> OutsourcedAssignmentLotLocationChange = 29

    End Enum

    Public Enum UserAccessRestrictionType

        <Description("No Recovery")> NoRecovery = 1
        <Description("No Assignment Access")> NoAssignment = 2

    End Enum

    ''' <summary>
    ''' Only 2 and 3. LocationServices 3 is a location type here and has nothing to do with the
    ''' LocationServices enum.
    ''' </summary>
    Public Enum UserActivityLocationType

        AssignmentAction = 2
        LocationServices = 3

    End Enum

    Public Enum UserCertificate

        <Description("CARS")> CARS = 1

    End Enum

    ''' <summary>
    ''' Three blocks: opening and completion events 1 to 7, a toggle pair 20 and 21, and four events
    ''' from 100 to 103.
    ''' </summary>
    Public Enum UserEventCatType

        OpenWebAssignment = 1
        OpenWebAttachment = 2
        OpenWebPictureAttachment = 3
        OpenWinAssignment = 4
        OpenWinAttachment = 5
        OpenWinPictureAttachment = 6
        CompletedAssetDelivery = 7

        EnableBlackBook = 20
        DisableBlackBook = 21

        VWSManualAcceptAssignment = 100
        VWSAutoAcceptAssignment = 101
        VWSAddRecovery = 102
        VWSNewStatusChanges = 103

    End Enum

    ''' <summary>
    ''' Only 10, 24, 25, 26 and 100 are defined.
    ''' </summary>
    Public Enum UserEventType

        Tracking = 10
        AssignmentReassignKeepOriginal = 24
        AssignmentReassignCloseOriginal = 25
        BlackBook = 26
        VendorWebServices = 100

    End Enum

    ''' <summary>
    ''' Options 1 to 28 are consecutive. After that come only 31, 32, 63, 65, 69 to 74 and 87; the
    ''' numbers between are not members.
    ''' </summary>
    Public Enum UserOptionsType

        MandatoryUpdateOnAllAssignments = 1
        MandatoryUpdateOnOverdueAssignments = 2
        PrintedFormClientExclusions = 3
        LimitSearchToUsersAssignments = 4
        LimitSearchTUsersBranch = 5
        DisableAutoEMail = 6
        OutsourceLotLocation = 7
        CompanyDisableClientAcctEntireVendor = 8
        CompanyEnableClientAcctClient = 9
        CompanyDisableClientAcctClient = 10
        CompanyReplaceSSNwithLegalAcct = 11
        Company3rdPartyCompany = 12
        Location3rdPartyLocation = 13
        Company3rdPartySkip = 14
        NoWebAccess = 15
        MVPlateExporting = 16
        UserManagment = 17
        ClientRequiresAssetRecovery = 18
        ClientRequiresAssetCondition = 19
        ClientRequiresAssetDelivery = 20
        ClientRequiresInvoice = 21
        RequireKeyReceipt = 22
        AllowAddAddress = 23
        RemovePriorNotesfromReassignedAssignment = 24
        RemovePriorUpdatesfromReassignedAssignment = 25
        RemovePriorNotesTTAssignment = 26
        RemovePriorUpdatesTTAssignment = 27
        OpenNewWindow = 28
        OutsourceCompany = 31
        PersonalPropertyHistoryRecord = 32
        AutoInventoryAfterValidation = 63
        RestrictRecoveryBackDate = 65
        ChargeRedemptionFee = 69
        ICRATicketRequirement = 70
        LenderAssignmentDetailRestrictions = 71
        AddEditVendorAddedAddress = 72
        DoNotCall = 73
        DisableARNotificationCalc = 74
        ''' <summary>
        ''' RC_Common's list runs to 86, so this takes 87.
        ''' </summary>
        EnableSelectionForAuthPhoneNumber = 87

    End Enum

    ''' <summary>
    ''' The lUserRatingStatus of a tblRCUserRating; a new rating starts at None.
    ''' </summary>
    Public Enum UserRatingStatus
        None = 0
    End Enum

    ''' <summary>
    ''' The nonzero statuses match AuthenticateResult's numbers only for UserDisabled 3 and
    ''' Collections 5. PasswordLockout is 2 here but 10 there, and Inactivity 4 here but 6 there, so
    ''' map between the two by name.
    ''' </summary>
    Public Enum UserStatus

        ''' <summary>
        ''' No status: the user is not held from logging in.
        ''' </summary>
        Active = 0
        <Description("User has been disabled from logging into the system.")> LoginDisabled = 1
        <Description("User has been disabled for too many failed login attempts.")> PasswordLockout = 2
        <Description("User has been manually disabled.")> UserDisabled = 3
        <Description("User has been inactive for too long.")> Inactivity = 4
        <Description("User has been disabled due to a collection on the account.")> Collections = 5

    End Enum

    ''' <summary>
    ''' Types run 0 to 26 without gaps, and None (0) is the default. xDefault has a prefix because
    ''' Default is a Visual Basic keyword.
    ''' </summary>
    Public Enum UserType

        None = 0
        Adjuster = 1
        Manager = 2
        Administration = 3
        Executive = 4
        Representative = 5
        DataEntry = 6
        Clerical = 7
        Associate = 8
        RecoveryCoordinator = 9
        Sales = 10
        AsstManager = 11
        Outsource = 12
        Limited = 13
        SkipTracer = 14
        AccountsPayable = 15
        Spotter = 16
        Investigator = 17
        CSR = 18
        GlobalDataEntry = 19
        xDefault = 20
        VCOnly = 21
        KeyCodeDataEntry = 22
        RCMGuest = 23
        WSUser = 24
        CalmeTecAdmin = 25
        HandheldCalmeTecAdmin = 26

    End Enum

    ''' <summary>
    ''' FullVersion and LimitedUser come in pairs per suffix: 1 and 2, 4 and 5, 6 and 7, with
    ''' OnlineClient 3 between the first two pairs.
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

    Public Enum UsersLoginType

        Guest = 1
        Member = 2

    End Enum

    Public Enum ValidAddressAnswer

        <Description("Yes")> Yes = 1
        <Description("No")> No = 2
        <Description("Invalid")> Invalid = 3
        <Description("Duplicate")> Duplicate = 4

    End Enum

    ''' <summary>
    ''' A lValidAddressSourceID of tblValidAddressSource.
    ''' </summary>
    Public Enum ValidAddressSource
        ReprocessInput_Employers = 20
    End Enum

    ''' <summary>
    ''' Only 21, 22, 26 and 27 are defined.
    ''' </summary>
    Public Enum ValidAddressValidationResponses

        BKVerification = 21
        ShopOrImpound = 22
        VehicleDamaged = 26
        FlippingAccount = 27

    End Enum

    ''' <summary>
    ''' Same numbers as State, so values cast between the two directly. NorthCarolina is 49 because
    ''' 48 is unused in both.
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
    ''' All is 1 here, as in Team, so an unset Vendor filter matches no member.
    ''' </summary>
    Public Enum Vendor

        All = 1
        Partner = 2
        NonPartner = 3

    End Enum

    ''' <summary>
    ''' Failed is 1 and Success 2, unlike ActionStatus and WebServiceStatus where Failed is 0 and
    ''' Success 1. A VinCheckStatus left at 0 is neither.
    ''' </summary>
    Public Enum VinCheckStatus

        Failed = 1
        Success = 2

    End Enum

    ''' <summary>
    ''' Only some members have explicit values. Every other member takes the previous value plus
    ''' one, so the codes fall into runs: Failed 0 to RoleCheck 18, the lone
    ''' ERROR_AuthenticationToken_AutoLogout 26 (RC_Common's codes run to 25), UnknownError 999,
    ''' InvoiceCheck 1000 to ConcurrencyIDCheck 1015, NOIQueueCheck 2000 to NOIRecoveryItemCheck
    ''' 2002, and AssetRecoveryRepoFeesRequired 3001 to StorageLotCheckOverOneMile 3008.
    ''' Inserting or removing a line inside a run shifts the number of every later member in
    ''' that run. Add new codes at the end of a run, or give them explicit values.
    ''' </summary>
    Public Enum WCFErrorCodes

        <Description("Failed")> Failed = 0
        <Description("Success")> Success = 1

        ''' <summary>
        ''' Only some members carry a Description; CompanyCheck through AssignmentActionCheck have
        ''' none.
        ''' </summary>
        <Description("Authentication Error")> AuthenticationError = 2

        <Description("Assignment not found")> AssignmentCheck = 3
        <Description("Asset not found")> AssetCheck = 4
        ''' <summary>
        ''' CompanyCheck takes 5 from AssetCheck 4 above it. This unvalued run ends with
        ''' PasswordCheck 14 and AssignmentActionCheck 15.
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
        AssignmentActionCheck

        <Description("Authentication Token Check")> AuthenticationTokenCheck

        <Description("Asset Recovery not found")> AssetRecoveryCheck

        <Description("Do not have access to perform action.")> RoleCheck

        <Description("Auto Logout")> ERROR_AuthenticationToken_AutoLogout = 26

        UnknownError = 999

        InvoiceCheck = 1000

        ''' <summary>
        ''' ClientRestricted is 1001 and ConcurrencyIDCheck is 1015. Moving InvoiceSave (1007) up
        ''' one line would make it 1006 and push RevenueBranch to 1007.
        ''' </summary>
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
        NOIRecoveryItemCheck

        AssetRecoveryRepoFeesRequired = 3001
        ''' <summary>
        ''' Counts up from 3001, so this is 3002 and StorageLotCheckOverOneMile, last in the run, is
        ''' 3008.
        ''' </summary>
        AssetRecoveryDMVInfoRequired
        AssetRecoveryNotificationOfNYMV327FormRequired
        AssetRecoveryVoluntarySurrenderRequired
        AssetRecoveryFrontMoneyFees
        AssetRecoveryConfirmRecoveryAddress
        AssetRecoveryTransportLotError
        StorageLotCheckOverOneMile
    End Enum

    Public Enum WebFormGroup

        AssignmentDetail = 1
        LotOverview = 2
        Invoice = 3
        InvoiceApproval = 4
        GlobalDataEntryHome = 5
        DEExpress = 6
        ThirdPartySkip = 7
        UserMaintenance = 8
        CompanyMaintenance = 9
        CompanyLocationMaintenance = 10

    End Enum

    ''' <summary>
    ''' Numbers used: 1 to 15, 23, 25 to 43, 50, 55 to 60 and 62 to 64. AllowManagerApproval has no
    ''' value, so it is HoldReact 25 plus one, 26. SendToInventory 23 is written last but numbered
    ''' below HoldReact.
    ''' </summary>
    Public Enum WebFormItem

        AdjusterTab = 1
        ClientTab = 2
        AssetTab = 3
        DebtorTab = 4
        LoanTab = 5
        UpdateTab = 6
        NotesTab = 7
        HistoryTab = 8
        InvoiceTab = 9
        PaycardTab = 10
        AttachmentsTab = 11
        AssetRecoveryReport = 12
        AssetConditionReport = 13
        AssetPPReport = 14
        RunSheet = 15

        HoldReact = 25
        AllowManagerApproval

        IncompleteCount = 27
        ReviewCount = 28
        HelpCount = 29
        FaxJobCount = 30

        AttachmentCount = 31

        CompleteAssignment = 32

        Void = 33

        SendHelpLink = 34

        SendAttachmentLink = 35

        SendReviewButton = 36

        AllowApproveFees = 37

        AllowAssetReleaseCreate = 38

        AllowReAssignButton = 39

        HideCompleteAssignmentButton = 40
        HideCompleteOpenAssignmentButton = 41

        HideCSRDropDownList = 42
        HideSharedAdjustorDropDownList = 43
        AllowAPExport = 50

        OpenLane = 55

        AllowInvoiceAudit = 56

        AllowResetTierTransfer = 57

        AllowCalmeTecPlatePurchaseCheckBox = 58

        FaxJobDate = 59

        AttachmentDate = 60

        AllowReadyForPayment = 62

        AllowFeeRequest = 63

        HideApproveFeesButton = 64

        SendToInventory = 23

    End Enum

    ''' <summary>
    ''' Tab 1 and Menu 2 match WinFormItemTypeID, but Process is 5 here and 3 there.
    ''' </summary>
    Public Enum WebFormItemType

        Tab = 1
        Menu = 2
        Grid = 3
        Link = 4
        Process = 5
        Button = 6

    End Enum

    ''' <summary>
    ''' Ids are explicit and in places written out of order (Search 9 before CompanyLocation 8,
    ''' AssignmentBatch 135 after the 1000 block), so the last line does not hold the highest
    ''' number. A new id has to be checked against the whole list. The 1000 to 1009 block stands
    ''' apart from the rest.
    ''' </summary>
    Public Enum WebSecurityID

        Users = 1
        Roles = 2
        WebListbar = 4
        Validation = 5
        NewAssignment = 6
        AssignmentOverview = 7
        Search = 9
        CompanyLocation = 8
        StorageLots = 10
        Vehicles = 12
        InvoiceMgmt = 14
        PaycardMgmt = 15
        PaycardServFee = 16
        WinListbar = 68
        WebMenu = 69
        WinMenu = 70
        Incomplete = 71
        InvoiceSvcFee = 72
        MsgPermissions = 73
        Macros = 74
        UsersRelationship = 76
        LotRelationship = 77
        CompanyRelationship = 78
        AgentCompanyRelationship = 79
        LotInventoryReport = 80
        UserActivityReport = 81
        AssignmentOverview_IRepo = 82
        AssignmentOverview_IRepo2 = 83
        Dashboard = 84
        DEExpress = 85
        RecoveredAssetReport = 86
        RedeemedAssetReport = 87
        AssetDeliveryReport = 88
        Relationship = 89
        globalnoteclient = 90
        RequestFormReport = 91
        TransactionReport = 92
        InvoiceApproval = 93
        LotOverview = 94
        AgentLots = 95
        BatchPrintInvoice = 96
        InvoiceServiceFeeReport = 97
        KeyReceiptReport = 98
        IRepoInvoiceStatusReport = 99
        InvoiceApprovalWells = 100
        RequestUpdate = 101
        IRepoAssignmentMove = 102
        DaysToCompleteAR = 103
        VendorMaintenance = 104
        DailyCollectorVolume = 105
        Home = 106
        ReportsMenu = 107
        HoldSuspendReport = 108
        AssignmentStatus = 109
        Repossessions = 110
        VMSDaily = 111
        RecoveriesByMonth = 112
        MassStatusChangeHold = 113
        MassStatusChangeClosed = 114
        PartnershipReport = 115
        Expenses = 116
        ToolsMenu = 117
        InvoiceReport = 118
        GlobalBilling = 119
        UnapprovedInvoiceReport = 120
        VendorLotMaint = 121
        NoInvoiceReport = 122
        NationalVendorAssignmentReport = 123
        WellsVendorAssignmentCountByZip = 124
        LenderVendorCityComparison = 126
        MyUser = 127
        ServerHealth = 128
        EnabledDisableUserReport = 129
        RolesReport = 130
        KeyCodeManagementAdmin = 165

        CallariaResponse = 1000
        CallariaRequest = 1001
        About = 1002
        VINCheck = 1003
        VINSearch = 1004
        DispatchTransfer = 1005
        AssignmentStatusChange = 1006
        AutoDispatchSetup = 1007
        ZipCoverageArea = 1008
        LPRZipCodeMaint = 1009
        AssignmentBatch = 135
        AssignmentOverview_NASVendors = 152
        NASZipCodeMaint = 153
        AuthorizationCodeUserSetup = 160
        KeycodeRequestForm = 161
        NOSReport = 162

        AssignmentUnassigned = 174

        QuickClose = 180
        QuickNote = 181

        VendorViolations = 182

        IrepoViolations = 183

        CustomSearch = 184

        PlacementManagement = 185

        AllyRatImport = 186
        VendorFinder = 187

        UserInvoiceApproval = 188

        PlacementByCounty = 189

        AssignmentExceptions = 190

        VinCheckMaintenance = 191

        UnprocessedInformation = 192

        AllyImport = 193

        AverageUpdateProcessTimeReport = 194

        LenderUpdateManagement = 195

        LenderAssignmentReconciliation = 196

        SelrozoImport = 197
        BelviToImport = 198

        VallaTorImport = 199

        BraladexImport = 202

        BrimemexImport = 205

        CrescentImport = 206

        StandardImport = 207

        PPCompanyCustomDetail = 211

    End Enum

    ''' <summary>
    ''' 0 to 7 echo AssignmentStatus except 3, which is ReActivate here and Active there. From 8 on
    ''' the two part: Invoice is 8 here and History 8 there. AssignmentFlip 101 and HoldRelease 104
    ''' leave 102 and 103 unused.
    ''' </summary>
    Public Enum WebServiceMessageType

        Incomplete = 0
        Dispatch = 1
        aNew = 2
        ReActivate = 3
        Hold = 4
        Suspend = 5
        Recovered = 6
        Closed = 7
        Invoice = 8
        Updates = 9
        ARDelete = 10
        DispatchNew = 11
        CompanyRelationship = 12
        Transfer = 13
        AddUser = 14
        ReDispatch = 15
        TypeChange = 16
        AssignmentEdit = 17
        Notes = 18
        AgentAdd = 19
        ErrorMessage = 20
        Reject = 21

        ClientLotHold = 22

        FirstUpdate = 23

        ImpoundRequest = 24
        AddAddress = 25

        AssignmentFlip = 101
        HoldRelease = 104

    End Enum

    Public Enum WebServiceProcess

        AssetRecovery = 1

    End Enum

    ''' <summary>
    ''' Failed is 0, the default. NotStarted 2 sits between Success and the 999 catch-all.
    ''' </summary>
    Public Enum WebServiceStatus

        Failed = 0
        Success = 1
        NotStarted = 2
        UnknownError = 999

    End Enum

    Public Enum WebSubMenuItem

        Hold = 1
        Close = 2
        Suspend = 3
        Reactivate = 4
        DispatchTransfer = 5

    End Enum

    ''' <summary>
    ''' 1 to 20 are explicit. AllowResetTier and SendToFJD have no value and become 21 and 22.
    ''' WebFormItem numbers the same eleven tabs 1 to 11 identically, and the two part from 12
    ''' (AssetRecoveryReport there, FileMenu here).
    ''' </summary>
    Public Enum WinFormItem

        AdjusterTab = 1
        ClientTab = 2
        AssetTab = 3
        DebtorTab = 4
        LoanTab = 5
        UpdateTab = 6
        NotesTab = 7
        HistoryTab = 8
        InvoiceTab = 9
        PaycardTab = 10
        AttachmentsTab = 11
        FileMenu = 12
        ReportsFormsMenu = 13
        AssignmentActionsMenu = 14
        LotActionsMenu = 15
        OverridePastDue = 16
        RedemptionOrder = 17
        PersonalProperty = 18
        OutsourceAssignment = 19
        SendToInventory = 20
        AllowResetTier
        SendToFJD 'for VPN Client Only

    End Enum

    Public Enum WinFormItemTypeID

        Tab = 1
        Menu = 2
        Process = 3

    End Enum

    Public Enum WorkQueueSubType1

        InvoiceFeeRequest = 1
        AssetRecovery = 2
        TwentyOneDayInvoiceNotice = 3

    End Enum

    ''' <summary>
    ''' NoSelection is -1, and the default 0 is No. CInt(True) in Visual Basic is -1, which lands on
    ''' NoSelection rather than Yes, so convert from a Boolean with If(flag, Yes, No).
    ''' </summary>
    Public Enum YesNo

        <Description("Select an option")> NoSelection = -1
        <Description("No")> No = 0
        <Description("Yes")> Yes = 1
        <Description("Unknown")> Unknown = 2

    End Enum

    ''' <summary>
    ''' Priorities rise with the number, Low 1 to Urgent 4, so value &gt;= High selects both High
    ''' and Urgent.
    ''' </summary>
    Public Enum ZendDeskPriority

        Low = 1
        Normal = 2
        High = 3
        Urgent = 4

    End Enum

    ''' <summary>
    ''' No explicit values, so ZipCode is 0, the default, and AddressCheck is 1.
    ''' </summary>
    Public Enum enumAddress
        ZipCode
        AddressCheck
    End Enum

    ''' <summary>
    ''' Fourteen states, 1 to 14, on a scale separate from InvoiceStatus. Voided is 14 here and 13
    ''' there, and Hold 10 here has no InvoiceStatus member of that name (ClientHold is 7).
    ''' </summary>
    Public Enum iRepoInvoiceStatus
        AutoCreated = 1
        AutoCreatedEdited = 2
        ReSubmitted = 3
        Pending = 4
        SendToAP = 5
        Retracted = 6
        Rejected = 7
        UnAccepted = 8
        Accepted = 9
        Hold = 10
        PreApproved = 11
        ClerkApproved = 12
        NoExport = 13
        Voided = 14
    End Enum

End Class

#End Region
