-- The database the service's jobs use, for a new empty database (start.sh applies it through the SQL Server stand-in).
-- Each table has the columns of the LINQ to SQL classes the jobs read it through (their DbType; IsDbGenerated keys are
-- IDENTITY); views return the columns of their mapped class. Rows here are only the lookups the code reads.

-- Sign-in and tokens (Authenticate, Impersonate, AdminChallenge, ForgotPassword, GetPasswordRules, NewPassword,
-- AuthenticationToken*): Logic_Authentication, Logic_VerifyAuthenticationToken, Logic_CompanyPasswordRestrictions.

CREATE TABLE dbo.tblUsers (
    lUsersID INT NOT NULL,
    lOCID INT NOT NULL,
    lOLID INT NOT NULL,
    lCompanyID INT NULL,
    lCompanyLocationID INT NULL,
    lUserTypeID INT NOT NULL,
    szLoginID VARCHAR(50) NOT NULL,
    sPassword CHAR(40) NULL,
    szFullName VARCHAR(100) NULL,
    szFirstName VARCHAR(25) NOT NULL,
    szMiddleName VARCHAR(25) NULL,
    szLastName VARCHAR(40) NOT NULL,
    szEmailAddress VARCHAR(50) NULL,
    szEncDOB VARCHAR(128) NULL,
    szEncLastFour VARCHAR(128) NULL,
    dtLastLoginDate DATETIME NOT NULL,
    dtPasswordDate DATETIME NULL,
    iPasswordDuration SMALLINT NULL,
    bytPasswordNeverExpires TINYINT NULL,
    bytPasswordMustChangeAtLogin TINYINT NULL,
    bytUserDisabled TINYINT NULL,
    lStatus INT NULL,
    dtLastSyncDate DATETIME NULL,
    szLastUpdateID VARCHAR(50) NULL,
    dtLastUpdateDate DATETIME NULL,
    PRIMARY KEY (lUsersID)
)
GO

CREATE TABLE dbo.tblUserToken (
    lUserTokenID INT IDENTITY(1,1) NOT NULL,
    lModuleID INT NOT NULL,
    lUsersID INT NOT NULL,
    -- The token (AES, Base64, of companyID;locationID;usersID;loginID;password;userType;roles;...) passes 256 characters
    -- once its text reaches 192 bytes (a long login ID, a score of roles: up to about 450 characters).
    szAuthenticationToken VARCHAR(1024) NOT NULL,
    dtInsertDate DATETIME NOT NULL,
    dtLastUpdateDate DATETIME NULL,
    iConcurrencyID SMALLINT NULL,
    PRIMARY KEY (lUserTokenID)
)
GO

-- Failed sign-ins by login ID; the sixth locks the user out.
CREATE TABLE dbo.tblLoginEvent (
    sLoginEventID CHAR(36) NOT NULL,
    lOCID INT NOT NULL,
    lORID INT NULL,
    lOLID INT NOT NULL,
    szLoginID VARCHAR(50) NOT NULL,
    szPasswordEntered VARCHAR(100) NOT NULL,
    lFailedAttempts INT NOT NULL,
    dtLastSyncDate DATETIME NULL,
    szInsertID VARCHAR(30) NULL,
    dtInsertDate DATETIME NULL,
    szLastUpdateID VARCHAR(30) NULL,
    dtLastUpdateDate DATETIME NULL,
    iConcurrencyID SMALLINT NULL,
    PRIMARY KEY (sLoginEventID)
)
GO

CREATE TABLE dbo.tblUserPasswordHistory (
    sUserPasswordHistoryID CHAR(36) NOT NULL,
    lOCID INT NULL,
    lORID INT NULL,
    lOLID INT NULL,
    lUsersID INT NOT NULL,
    sPassword CHAR(40) NOT NULL,
    dtPasswordHistoryDate DATETIME NOT NULL,
    dtLastSyncDate DATETIME NULL,
    szInsertID VARCHAR(50) NULL,
    dtInsertDate DATETIME NULL,
    szLastUpdateID VARCHAR(50) NULL,
    dtLastUpdateDate DATETIME NULL,
    iConcurrencyID SMALLINT NULL,
    PRIMARY KEY (sUserPasswordHistoryID)
)
GO

-- Logic_Authentication.fn_Auth_Login (Authenticate): the IPs a company lets its users (lUserID 0: all of them) sign in from.
CREATE TABLE dbo.tblUserIPRestrictions (
    lIPRestrictID INT IDENTITY(1,1) NOT NULL,
    lOCID INT NOT NULL,
    lORID INT NULL,
    lOLID INT NOT NULL,
    lUserID INT NOT NULL,
    szIP VARCHAR(20) NOT NULL,
    szIPEndRange VARCHAR(20) NOT NULL,
    byIPRestrictionType TINYINT NOT NULL,
    dtLastSyncDate DATETIME NULL,
    szInsertID VARCHAR(50) NULL,
    dtInsertDate DATETIME NULL,
    szLastUpdateID VARCHAR(50) NULL,
    dtLastUpdateDate DATETIME NULL,
    iConcurrencyID SMALLINT NULL,
    PRIMARY KEY (lIPRestrictID)
)
GO

-- Helper_SharedFunctions.fn_HSF_SendEmail (ForgotPassword, the lockout, Logs).
CREATE TABLE dbo.tblEmailLog (
    lEmailLogID INT IDENTITY(1,1) NOT NULL,
    lOCID INT NULL,
    lORID INT NULL,
    lOLID INT NULL,
    lProgramID INT NOT NULL,
    lEmailType INT NULL,
    szEmailSubject VARCHAR(200) NOT NULL,
    szToEmail VARCHAR(100) NOT NULL,
    szCCEmail VARCHAR(100) NULL,
    szBCCEmail VARCHAR(100) NULL,
    dtLastSyncDate DATETIME NULL,
    szInsertID CHAR(50) NULL,
    dtInsertDate DATETIME NULL,
    szLastUpdateID CHAR(50) NULL,
    dtLastUpdateDate DATETIME NULL,
    iConcurrencyID SMALLINT NULL,
    szPrimaryKey VARCHAR(50) NULL,
    PRIMARY KEY (lEmailLogID)
)
GO

CREATE TABLE dbo.tblValidRCRoleGroup (
    lRCRoleGroupID INT NOT NULL,
    szRCRoleGroupName VARCHAR(50) NOT NULL,
    iSequence INT NOT NULL,
    PRIMARY KEY (lRCRoleGroupID)
)
GO

CREATE TABLE dbo.tblValidRCRoles (
    lRCRoleID INT NOT NULL,
    szRCRoleName VARCHAR(50) NOT NULL,
    lRCRoleGroupID INT NOT NULL,
    iSequence INT NOT NULL,
    lPrimaryID INT NULL,
    PRIMARY KEY (lRCRoleID)
)
GO

-- A user's or user type's RC roles (ViewRCRolePermissions).
CREATE TABLE dbo.tblRCRolePermissions (
    lRCRolePermissionID INT IDENTITY(1,1) NOT NULL,
    lOCID INT NOT NULL,
    lORID INT NULL,
    lOLID INT NOT NULL,
    lRCRoleID INT NOT NULL,
    lUserID INT NOT NULL,
    lUserTypeID INT NOT NULL,
    dtLastSyncDate DATETIME NULL,
    szInsertID VARCHAR(50) NULL,
    dtInsertDate DATETIME NULL,
    szLastUpdateID VARCHAR(50) NULL,
    dtLastUpdateDate DATETIME NULL,
    iConcurrencyID SMALLINT NULL,
    lEditMode INT NULL,
    PRIMARY KEY (lRCRolePermissionID)
)
GO

CREATE TABLE dbo.tblValidPasswordOptions (
    lPasswordOptionID INT NOT NULL,
    szPasswordOption VARCHAR(80) NOT NULL,
    szPasswordOptionCode VARCHAR(30) NOT NULL,
    lPasswordGroup TINYINT NOT NULL,
    szRegex VARCHAR(100) NULL,
    szDescription VARCHAR(100) NULL,
    bytValueRequired BIT NOT NULL,
    iSequence SMALLINT NOT NULL,
    dtLastSyncDate DATETIME NULL,
    szInsertID VARCHAR(50) NULL,
    dtInsertDate DATETIME NULL,
    szLastUpdateID VARCHAR(50) NULL,
    dtLastUpdateDate DATETIME NULL,
    iConcurrencyID SMALLINT NULL,
    PRIMARY KEY (lPasswordOptionID)
)
GO

-- A company's password restrictions (ViewPasswordRestriction).
CREATE TABLE dbo.tblPasswordRestrictionDetail (
    lPasswordRestrictionDetailID INT IDENTITY(1,1) NOT NULL,
    lOCID INT NOT NULL,
    lORID INT NULL,
    lOLID INT NOT NULL,
    lPasswordRestrictionMasterID INT NOT NULL,
    lPasswordOptionID INT NOT NULL,
    szValue VARCHAR(20) NULL,
    dtLastSyncDate DATETIME NULL,
    szInsertID VARCHAR(50) NULL,
    dtInsertDate DATETIME NULL,
    szLastUpdateID VARCHAR(50) NULL,
    dtLastUpdateDate DATETIME NULL,
    iConcurrencyID SMALLINT NULL,
    lEditMode INT NULL,
    PRIMARY KEY (lPasswordRestrictionDetailID)
)
GO

-- The modules a company activated and the users given each (Feat_ModuleUser_DC): the user level of
-- Logic_Modules.fn_Mod_GetModules (fn_ModuleAccess), and the RC Office and RC Mobile columns of viewCCVendorManagement.
CREATE TABLE dbo.tblModuleUser (
    lModuleUserID INT IDENTITY(1,1) NOT NULL,
    lOCID INT NOT NULL,
    lORID INT NULL,
    lOLID INT NOT NULL,
    lModuleID INT NOT NULL,
    lTotalUsers INT NOT NULL,
    bytActivated TINYINT NOT NULL,
    dtActivationDate DATETIME NULL,
    dtRenewalDate DATETIME NULL,
    lBillingCycle INT NOT NULL,
    dtLastSyncDate DATETIME NULL,
    szInsertID VARCHAR(50) NULL,
    dtInsertDate DATETIME NULL,
    szLastUpdateID VARCHAR(50) NULL,
    dtLastUpdateDate DATETIME NULL,
    iConcurrencyID SMALLINT NULL,
    lModuleCompanyTypeID INT NULL,
    PRIMARY KEY (lModuleUserID)
)
GO

CREATE TABLE dbo.tblModuleUserAccess (
    lModuleUserAccessID INT IDENTITY(1,1) NOT NULL,
    lOCID INT NOT NULL,
    lORID INT NULL,
    lOLID INT NOT NULL,
    lModuleUserID INT NOT NULL,
    lUserID INT NOT NULL,
    bytDelete TINYINT NOT NULL,
    dtLastSyncDate DATETIME NULL,
    szInsertID VARCHAR(50) NULL,
    dtInsertDate DATETIME NULL,
    szLastUpdateID VARCHAR(50) NULL,
    dtLastUpdateDate DATETIME NULL,
    iConcurrencyID SMALLINT NULL,
    PRIMARY KEY (lModuleUserAccessID)
)
GO

-- The company and location levels of Logic_Modules.fn_Mod_GetModules (fn_ModuleAccess): a company's or location's
-- modules (Feat_ModuleCompany_DC, Feat_ModuleLocation_DC) and the users given each.
CREATE TABLE dbo.tblModuleCompany (
    lModuleCompanyID INT IDENTITY(1,1) NOT NULL,
    lOCID INT NOT NULL,
    lORID INT NULL,
    lOLID INT NOT NULL,
    lModuleID INT NOT NULL,
    lTotalUsers INT NOT NULL,
    bytActivated TINYINT NOT NULL,
    dtActivationDate DATETIME NULL,
    dtRenewalDate DATETIME NULL,
    lBillingCycle INT NOT NULL,
    dtLastSyncDate DATETIME NULL,
    szInsertID VARCHAR(50) NULL,
    dtInsertDate DATETIME NULL,
    szLastUpdateID VARCHAR(50) NULL,
    dtLastUpdateDate DATETIME NULL,
    iConcurrencyID SMALLINT NULL,
    lModuleCompanyTypeID INT NULL,
    PRIMARY KEY (lModuleCompanyID)
)
GO

CREATE TABLE dbo.tblModuleCompanyAccess (
    lModuleCompanyAccessID INT IDENTITY(1,1) NOT NULL,
    lOCID INT NOT NULL,
    lORID INT NULL,
    lOLID INT NOT NULL,
    lModuleCompanyID INT NOT NULL,
    lUserID INT NULL,
    bytDelete TINYINT NOT NULL,
    dtLastSyncDate DATETIME NULL,
    szInsertID VARCHAR(50) NULL,
    dtInsertDate DATETIME NULL,
    szLastUpdateID VARCHAR(50) NULL,
    dtLastUpdateDate DATETIME NULL,
    iConcurrencyID SMALLINT NULL,
    PRIMARY KEY (lModuleCompanyAccessID)
)
GO

CREATE TABLE dbo.tblModuleLocation (
    lModuleLocationID INT IDENTITY(1,1) NOT NULL,
    lOCID INT NOT NULL,
    lORID INT NULL,
    lOLID INT NOT NULL,
    lModuleID INT NOT NULL,
    lCompanyLocationID INT NOT NULL,
    lTotalUsers INT NULL,
    bytActivated TINYINT NOT NULL,
    dtActivationDate DATETIME NULL,
    dtRenewalDate DATETIME NULL,
    lBillingCycle INT NOT NULL,
    dtLastSyncDate DATETIME NULL,
    szInsertID VARCHAR(50) NULL,
    dtInsertDate DATETIME NULL,
    szLastUpdateID VARCHAR(50) NULL,
    dtLastUpdateDate DATETIME NULL,
    iConcurrencyID SMALLINT NULL,
    lModuleCompanyTypeID INT NULL,
    PRIMARY KEY (lModuleLocationID)
)
GO

CREATE TABLE dbo.tblModuleLocationAccess (
    lModuleLocationAccessID INT IDENTITY(1,1) NOT NULL,
    lOCID INT NOT NULL,
    lORID INT NULL,
    lOLID INT NOT NULL,
    lModuleLocationID INT NOT NULL,
    lUserID INT NULL,
    bytDelete TINYINT NOT NULL,
    dtLastSyncDate DATETIME NULL,
    szInsertID VARCHAR(50) NULL,
    dtInsertDate DATETIME NULL,
    szLastUpdateID VARCHAR(50) NULL,
    dtLastUpdateDate DATETIME NULL,
    iConcurrencyID SMALLINT NULL,
    PRIMARY KEY (lModuleLocationAccessID)
)
GO

-- The PDA signup sign-in.
CREATE TABLE dbo.tblAutoSignupUsers (
    sAutoSignupLoginID CHAR(36) NOT NULL,
    lOCID INT NOT NULL,
    lORID INT NULL,
    lOLID INT NOT NULL,
    sAutoSignupCompanyID CHAR(36) NOT NULL,
    szFullName VARCHAR(100) NOT NULL,
    szLoginID VARCHAR(50) NOT NULL,
    sPassword CHAR(40) NOT NULL,
    bytAdmin TINYINT NOT NULL,
    lPreAcceptedCompanyID INT NOT NULL,
    dtLoginExpires DATETIME NOT NULL,
    dtLastSyncDate DATETIME NULL,
    szInsertID VARCHAR(50) NULL,
    dtInsertDate DATETIME NULL,
    szLastUpdateID VARCHAR(50) NULL,
    dtLastUpdateDate DATETIME NULL,
    iConcurrencyID SMALLINT NULL,
    lCompletedStep INT NULL,
    bytEULA TINYINT NULL,
    bytAdminAccept TINYINT NULL,
    dtAdminAcceptDate DATETIME NULL,
    bytAdminDecline TINYINT NULL,
    dtAdminDeclineDate DATETIME NULL,
    PRIMARY KEY (sAutoSignupLoginID)
)
GO

CREATE TABLE dbo.tblAutoSignupCompany (
    sAutoSignupCompanyID CHAR(36) NOT NULL,
    lCompanyID INT NULL,
    lAutoSignupStatusID INT NULL,
    dtCompletedDate DATETIME NULL,
    bytCompanyReviewed TINYINT NULL,
    bytRCSetup TINYINT NULL,
    dtRCSetupDate DATETIME NULL,
    szLastUpdateID VARCHAR(50) NULL,
    dtLastUpdateDate DATETIME NULL,
    PRIMARY KEY (sAutoSignupCompanyID)
)
GO

-- Android sign-ins count logins (Logic_Users.fn_Users_UserFeedback).
CREATE TABLE dbo.tblRCUserRatings (
    sUserRatingID CHAR(36) NOT NULL,
    lUserID INT NOT NULL,
    lPlatformID SMALLINT NULL,
    lNumberOfLogins INT NOT NULL,
    lUserRatingStatus INT NOT NULL,
    szFeedback VARCHAR(1024) NULL,
    dtLastSyncDate DATETIME NULL,
    szInsertID VARCHAR(50) NULL,
    dtInsertDate DATETIME NULL,
    szLastUpdateID VARCHAR(50) NULL,
    dtLastUpdateDate DATETIME NULL,
    iConcurrencyID SMALLINT NULL,
    PRIMARY KEY (sUserRatingID)
)
GO


-- What a successful sign-in returns (Logic_Authentication.fn_Auth_UserLoginSuccess): settings, locations, lists.

-- Logic_UserSettings.fn_Load.
CREATE TABLE dbo.tblRCSettings (
    lRCSettingID INT IDENTITY(1,1) NOT NULL,
    lUsersID INT NOT NULL,
    lMasterSettingID INT NOT NULL,
    lChildSettingID INT NOT NULL,
    bytEnabled TINYINT NOT NULL,
    PRIMARY KEY (lRCSettingID)
)
GO

CREATE TABLE dbo.tblValidMasterSettings (
    lMasterSettingID INT NOT NULL,
    PRIMARY KEY (lMasterSettingID)
)
GO

CREATE TABLE dbo.tblValidChildSettings (
    lChildSettingID INT NOT NULL,
    lMasterSettingID INT NOT NULL,
    szChildSetting VARCHAR(50) NULL,
    szKey VARCHAR(50) NULL,
    iSequence SMALLINT NOT NULL,
    PRIMARY KEY (lChildSettingID)
)
GO

CREATE TABLE dbo.tblIRepoCompanyLocationRelationship (
    lIRepoCompanyLocationRelationshipID INT IDENTITY(1,1) NOT NULL,
    lOCID INT NOT NULL,
    lORID INT NULL,
    lOLID INT NOT NULL,
    lIRepoCompanyLocationID INT NOT NULL,
    lBrivaNoCompanyID INT NOT NULL,
    lBrivaNoClientCompanyID INT NOT NULL,
    lBrivaNoClientLocationID INT NOT NULL,
    bytRelationshipDisabled TINYINT NOT NULL,
    dtLastSyncDate DATETIME NULL,
    szInsertID VARCHAR(50) NULL,
    dtInsertDate DATETIME NULL,
    szLastUpdateID VARCHAR(50) NULL,
    dtLastUpdateDate DATETIME NULL,
    iConcurrencyID SMALLINT NULL,
    szVendorID VARCHAR(50) NULL,
    szRemitID VARCHAR(50) NULL,
    bytNASRelationship TINYINT NULL,
    PRIMARY KEY (lIRepoCompanyLocationRelationshipID)
)
GO

CREATE TABLE dbo.tblUserOptionsDetail (
    lUserOptionsDetailID INT NOT NULL,
    lOCID INT NOT NULL,
    lOLID INT NOT NULL,
    lUserOptionsMasterID INT NOT NULL,
    lUserOptionsTypeID INT NOT NULL,
    bytOptionEnabled TINYINT NOT NULL,
    szInsertID VARCHAR(50) NULL,
    dtInsertDate DATETIME NULL,
    szValue VARCHAR(36) NULL,
    PRIMARY KEY (lUserOptionsDetailID)
)
GO

CREATE TABLE dbo.tblValidAssignmentType (
    lAssignmentTypeID INT NOT NULL,
    szAssignmentTypeName VARCHAR(50) NOT NULL,
    iSequence SMALLINT NOT NULL,
    PRIMARY KEY (lAssignmentTypeID)
)
GO

CREATE TABLE dbo.tblValidAssignmentStatus (
    lAssignmentStatusID INT NOT NULL,
    szAssignmentStatusName VARCHAR(50) NOT NULL,
    sAssignmentStatusAbbreviation CHAR(3) NULL,
    iSequence SMALLINT NOT NULL,
    PRIMARY KEY (lAssignmentStatusID)
)
GO

CREATE TABLE dbo.tblValidSourceCode (
    lSourceCodeID INT IDENTITY(1,1) NOT NULL,
    lintegrationPartnerID INT NOT NULL,
    lOriginSourceCode VARCHAR(50) NOT NULL,
    szSourceCodeDescription VARCHAR(1024) NULL,
    PRIMARY KEY (lSourceCodeID)
)
GO

CREATE TABLE dbo.tblValidDebtorType (
    lDebtorTypeID INT NOT NULL,
    szDebtorTypeName VARCHAR(50) NOT NULL,
    iSequence SMALLINT NOT NULL,
    PRIMARY KEY (lDebtorTypeID)
)
GO

CREATE TABLE dbo.tblValidAddressType (
    lAddressTypeID INT NOT NULL,
    szAddressTypeName VARCHAR(50) NOT NULL,
    iSequence SMALLINT NOT NULL,
    PRIMARY KEY (lAddressTypeID)
)
GO

CREATE TABLE dbo.tblValidCountry (
    lCountryID INT NOT NULL,
    szCountryName VARCHAR(50) NOT NULL,
    sCountryCallingCode CHAR(3) NULL,
    iSequence SMALLINT NOT NULL,
    PRIMARY KEY (lCountryID)
)
GO

CREATE TABLE dbo.tblValidPhoneNumberType (
    lPhoneNumberTypeID INT NOT NULL,
    szPhoneNumberTypeName VARCHAR(50) NOT NULL,
    iSequence SMALLINT NOT NULL,
    PRIMARY KEY (lPhoneNumberTypeID)
)
GO

CREATE TABLE dbo.tblValidAddressStatus (
    lAddressStatusID INT NOT NULL,
    szAddressStatusName VARCHAR(50) NOT NULL,
    iSequence SMALLINT NOT NULL,
    PRIMARY KEY (lAddressStatusID)
)
GO

CREATE TABLE dbo.tblValidAddressSource (
    lValidAddressSourceID INT NOT NULL,
    szAddressSourceName VARCHAR(50) NOT NULL,
    iSequence SMALLINT NOT NULL,
    PRIMARY KEY (lValidAddressSourceID)
)
GO

CREATE TABLE dbo.tblValidMake (
    lMakeID INT NOT NULL,
    szMakeName VARCHAR(50) NOT NULL,
    iSequence SMALLINT NOT NULL,
    PRIMARY KEY (lMakeID)
)
GO


-- Companies (Company_Save, CompanyInfo_Load, CompanyAddress_Load, Logs): Logic_Company, Logic_Location.

CREATE TABLE dbo.tblCompany (
    lCompanyID INT NOT NULL,
    lOCID INT NULL,
    lORID INT NULL,
    lOLID INT NULL,
    szCompanyName VARCHAR(70) NOT NULL,
    lCompanyTypeID INT NOT NULL,
    lPrimaryLocationID INT NULL,
    iDataEntryGuarantee SMALLINT NULL,
    iDispatchGuarantee SMALLINT NULL,
    iInitialUpdateGuarantee SMALLINT NULL,
    iUpdateGuarantee SMALLINT NULL,
    iRecoveryNotificationGuarantee SMALLINT NULL,
    iReportCompletionGuarantee SMALLINT NULL,
    iLocksmithServiceGuarantee SMALLINT NULL,
    iAuctionDeliveryGuarantee SMALLINT NULL,
    iStorageNotificationGuarantee SMALLINT NULL,
    iDeliveryNotificationGuarantee SMALLINT NULL,
    szURLName VARCHAR(256) NULL,
    szAddress1 VARCHAR(50) NULL,
    szAddress2 VARCHAR(50) NULL,
    szCity VARCHAR(50) NULL,
    lStateID INT NULL,
    szCounty VARCHAR(50) NULL,
    lCountryID INT NULL,
    szZipcode VARCHAR(10) NULL,
    szLatitude VARCHAR(20) NULL,
    szLongitude VARCHAR(20) NULL,
    sMainCountryCode CHAR(3) NULL,
    sMainAreaCode CHAR(3) NULL,
    sMainPhoneNumber CHAR(7) NULL,
    sFaxCountryCode CHAR(3) NULL,
    sFaxAreaCode CHAR(3) NULL,
    sFaxPhoneNumber CHAR(7) NULL,
    dtLastSyncDate DATETIME NULL,
    szInsertID VARCHAR(50) NULL,
    dtInsertDate DATETIME NULL,
    szLastUpdateID VARCHAR(50) NULL,
    dtLastUpdateDate DATETIME NULL,
    iConcurrencyID SMALLINT NULL,
    lInvoiceTerms INT NULL,
    lIntDefaultCR INT NULL,
    bytLimitedUsers TINYINT NULL,
    lCompanyRestrictionTypeID INT NULL,
    byt3rdPartyUpdates TINYINT NULL,
    byt3rdPartyAR TINYINT NULL,
    byt3rdPartyCR TINYINT NULL,
    byt3rdPartyInv TINYINT NULL,
    szInvoiceText VARCHAR(1024) NULL,
    bytCreditInvoice TINYINT NULL,
    iDRNStatus SMALLINT NULL,
    byt3rdPartyAD TINYINT NULL,
    lMaxDays INT NULL,
    lCompanyPaymentType INT NULL,
    szRISCAllianceID VARCHAR(50) NULL,
    bytLPRExclusion TINYINT NULL,
    bytShowInvoiceNoteOnPrintedForm TINYINT NULL,
    bytBlackBook TINYINT NULL,
    bytContractedFee TINYINT NULL,
    bytInvoiceApproval TINYINT NULL, -- in no class of the table; ViewCompany_RC returns it
    PRIMARY KEY (lCompanyID)
)
GO

CREATE TABLE dbo.tblCompanyLocation (
    lCompanyLocationID INT NOT NULL,
    lOCID INT NOT NULL,
    lORID INT NULL,
    lOLID INT NULL,
    lCompanyID INT NULL,
    szLocationName VARCHAR(70) NOT NULL,
    szAccountingCode VARCHAR(25) NULL,
    szFederalTaxID VARCHAR(20) NULL,
    szStateTaxID VARCHAR(25) NULL,
    sBusinessPhoneCountryCode CHAR(3) NULL,
    sBusinessPhoneAreaCode CHAR(3) NULL,
    sBusinessPhone CHAR(7) NULL,
    sBusinessFAXCountryCode CHAR(3) NULL,
    sBusinessFAXAreaCode CHAR(3) NULL,
    sBusinessFAX CHAR(7) NULL,
    szBillAddress1 VARCHAR(50) NULL,
    szBillAddress2 VARCHAR(50) NULL,
    szBillCity VARCHAR(30) NULL,
    lBillStateID INT NULL,
    szBillZipcode VARCHAR(10) NULL,
    szBillLatitude VARCHAR(20) NULL,
    szBillLongitude VARCHAR(20) NULL,
    szBillCounty VARCHAR(50) NULL,
    lBillCountryID INT NULL,
    szShipAddress1 VARCHAR(50) NULL,
    szShipAddress2 VARCHAR(50) NULL,
    szShipCity VARCHAR(30) NULL,
    lShipStateID INT NULL,
    szShipZipcode VARCHAR(10) NULL,
    szShipLatitude VARCHAR(20) NULL,
    szShipLongitude VARCHAR(20) NULL,
    szShipCounty VARCHAR(50) NULL,
    lShipCountryID INT NULL,
    boolShipSameAsBill BIT NULL,
    szURLName VARCHAR(256) NULL,
    sGatewayFAXCountryCode CHAR(3) NULL,
    sGatewayFAXAreaCode CHAR(3) NULL,
    sGatewayFAX CHAR(7) NULL,
    bytDisabled TINYINT NULL,
    iPastDue SMALLINT NULL,
    dtLastSyncDate DATETIME NULL,
    szInsertID VARCHAR(50) NULL,
    dtInsertDate DATETIME NULL,
    szLastUpdateID VARCHAR(50) NULL,
    dtLastUpdateDate DATETIME NULL,
    iConcurrencyID SMALLINT NULL,
    bytContingent TINYINT NULL,
    szInvoiceHeader VARCHAR(150) NULL,
    bytAssetDeliveryInstructions TINYINT NULL,
    szAssetDeliveryInstructionsNote VARCHAR(500) NULL,
    lPastDueStatusID INT NULL,
    bytAutoSyncAR TINYINT NULL,
    szLicenseNumber VARCHAR(50) NULL,
    bytDisabledLocation TINYINT NULL,
    lInventoryExceptionDays INT NULL,
    lInsuranceCert INT NULL,
    dtInsuranceCertExpDate DATETIME NULL,
    lLicense INT NULL,
    dtLicenseExpDate DATETIME NULL,
    lBond INT NULL,
    dtBondExpDate DATETIME NULL,
    szNotificationEmail VARCHAR(1024) NULL,
    lSentInsuranceID INT NULL,
    lSentLicenseID INT NULL,
    lSentBondID INT NULL,
    bytDisplayLocationInfo TINYINT NULL,
    bytRemitInvoiceToLocation TINYINT NULL,
    bytDisplayAuctionButton TINYINT NULL,
    bytPlatePurchase TINYINT NULL,
    bytCalmeTecPlatePurchase TINYINT NULL,
    szPlatePurchaseAssignmentTypes VARCHAR(100) NULL,
    bytNoInternalNotification TINYINT NULL,
    bytPlacementAce TINYINT NULL,
    lMaxDays INT NULL,
    lTimeZone INT NULL,
    lDST INT NULL,
    bytAutoOutsource TINYINT NULL,
    bytLPRAvailable TINYINT NULL,
    lLPRProviderID INT NULL,
    PRIMARY KEY (lCompanyLocationID)
)
GO

CREATE TABLE dbo.tblPerson (
    lPersonID INT NOT NULL,
    lOCID INT NOT NULL,
    lORID INT NULL,
    lOLID INT NULL,
    lCompanyID INT NULL,
    lCompanyLocationID INT NULL,
    lPersonTypeID INT NULL,
    szFirstName VARCHAR(25) NULL,
    szMiddleName VARCHAR(25) NULL,
    szLastName VARCHAR(50) NOT NULL,
    szFullName VARCHAR(100) NULL,
    szJobTitle VARCHAR(50) NULL,
    szEmailAddress VARCHAR(50) NULL,
    szEmailAddress2 VARCHAR(50) NULL,
    szEmailAddress3 VARCHAR(50) NULL,
    szURLAddress VARCHAR(256) NULL,
    szIMAddress VARCHAR(50) NULL,
    szNote VARCHAR(4096) NULL,
    bytCompanyPerson TINYINT NULL,
    dtLastSyncDate DATETIME NULL,
    szInsertID VARCHAR(50) NULL,
    dtInsertDate DATETIME NULL,
    szLastUpdateID VARCHAR(50) NULL,
    dtLastUpdateDate DATETIME NULL,
    iConcurrencyID SMALLINT NULL,
    PRIMARY KEY (lPersonID)
)
GO

CREATE TABLE dbo.tblPersonPhoneNumber (
    lPersonPhoneNumberID INT NOT NULL,
    lOCID INT NOT NULL,
    lORID INT NULL,
    lOLID INT NULL,
    lPersonID INT NOT NULL,
    lPhoneNumberTypeID INT NULL,
    sCountryCode CHAR(3) NULL,
    sAreaCode CHAR(3) NULL,
    sPhoneNumber CHAR(7) NOT NULL,
    szExtension VARCHAR(10) NULL,
    dtLastSyncDate DATETIME NULL,
    szInsertID VARCHAR(50) NULL,
    dtInsertDate DATETIME NULL,
    szLastUpdateID VARCHAR(50) NULL,
    dtLastUpdateDate DATETIME NULL,
    iConcurrencyID SMALLINT NULL,
    PRIMARY KEY (lPersonPhoneNumberID)
)
GO

CREATE TABLE dbo.tblCompanyImage (
    sCompanyImageID CHAR(36) NOT NULL,
    lOCID INT NOT NULL,
    lORID INT NULL,
    lOLID INT NOT NULL,
    lCompanyImageTypeID INT NOT NULL,
    dtLastSyncDate DATETIME NULL,
    szInsertID VARCHAR(50) NULL,
    dtInsertDate DATETIME NULL,
    szLastUpdateID VARCHAR(50) NULL,
    dtLastUpdateDate DATETIME NULL,
    iConcurrencyID SMALLINT NULL,
    imgCompanyImageObject VARBINARY(MAX) NOT NULL,
    PRIMARY KEY (sCompanyImageID)
)
GO

CREATE TABLE dbo.tblValidCompanyType (
    lCompanyTypeID INT NOT NULL,
    szCompanyTypeName VARCHAR(50) NOT NULL,
    iSequence SMALLINT NOT NULL,
    PRIMARY KEY (lCompanyTypeID)
)
GO

CREATE TABLE dbo.tblValidState (
    lStateID INT NOT NULL,
    szStateName VARCHAR(50) NOT NULL,
    sStateCode CHAR(2) NOT NULL,
    iSequence SMALLINT NOT NULL,
    PRIMARY KEY (lStateID)
)
GO

-- The Limited User role a new company gets, with the default permissions of user type 13.
CREATE TABLE dbo.tblRoles (
    lRolesID INT NOT NULL,
    lOCID INT NOT NULL,
    lCompanyID INT NULL,
    szRolesName VARCHAR(50) NOT NULL,
    szDescription VARCHAR(1024) NULL,
    lRoleTypeID INT NOT NULL,
    bytAutoAddCompany TINYINT NULL,
    bytAutoAddWebListbar TINYINT NULL,
    bytAutoAddWebMenu TINYINT NULL,
    bytAutoAddWinListbar TINYINT NULL,
    dtLastSyncDate DATETIME NULL,
    szInsertID VARCHAR(50) NULL,
    dtInsertDate DATETIME NULL,
    szLastUpdateID VARCHAR(50) NULL,
    dtLastUpdateDate DATETIME NULL,
    iConcurrencyID SMALLINT NULL,
    PRIMARY KEY (lRolesID)
)
GO

CREATE TABLE dbo.tblRolePermissions (
    lRolePermissionsID INT NOT NULL,
    lRolesID INT NOT NULL,
    lPermissionsID INT NOT NULL,
    lPermissionTypeID INT NOT NULL,
    dtLastSyncDate DATETIME NULL,
    szInsertID VARCHAR(50) NULL,
    dtInsertDate DATETIME NULL,
    szLastUpdateID VARCHAR(50) NULL,
    dtLastUpdateDate DATETIME NULL,
    iConcurrencyID SMALLINT NULL,
    PRIMARY KEY (lRolePermissionsID)
)
GO

CREATE TABLE dbo.tblRolesPermissionsDefault (
    lUserTypeID INT NOT NULL,
    lPermisionsID INT NOT NULL,
    lPermisionTypeID INT NOT NULL,
    PRIMARY KEY (lUserTypeID, lPermisionsID, lPermisionTypeID)
)
GO

-- Company_Save's address check reads the Melissa Data key here (no key is shipped).
CREATE TABLE dbo.tblSoftwareKey (
    lSoftwareKeyID INT IDENTITY(1,1) NOT NULL,
    lSoftwareKeyTypeID INT NOT NULL,
    szKey VARCHAR(200) NOT NULL,
    PRIMARY KEY (lSoftwareKeyID)
)
GO

-- The counters of dbo.procPDSANextID.
CREATE TABLE dbo.pdsaTableIDs (
    sTableName VARCHAR(50) NOT NULL,
    iNextID INT NULL,
    sInsert_id VARCHAR(50) NULL,
    dtInsert_dt DATETIME NULL,
    sLastUpdate_id VARCHAR(16) NULL,
    dtLastUpdate_dt DATETIME NULL,
    iConcurrency_id SMALLINT NULL,
    PRIMARY KEY (sTableName)
)
GO


-- Main menu and vendors (MainMenu_Load, VendorManagement_Load): Logic_MainMenu, Logic_VendorManagement.

CREATE TABLE dbo.tblWebListBarGroup (
    lWebListBarGroupID INT NOT NULL,
    iSequence SMALLINT NOT NULL,
    szText VARCHAR(50) NOT NULL,
    szKey VARCHAR(50) NOT NULL,
    sTextAlign VARCHAR(10) NOT NULL,
    sItemAlign VARCHAR(10) NOT NULL,
    szHeaderImage VARCHAR(256) NULL,
    szCollapsedIndicatorImage VARCHAR(256) NULL,
    szExpandedIndicatorImage VARCHAR(256) NULL,
    szTargetFrame VARCHAR(50) NULL,
    szTargetURL VARCHAR(256) NULL,
    boolExpanded BIT NULL,
    dtLastSyncDate DATETIME NULL,
    szInsertID VARCHAR(50) NULL,
    dtInsertDate DATETIME NULL,
    szLastUpdateID VARCHAR(50) NULL,
    dtLastUpdateDate DATETIME NULL,
    iConcurrencyID SMALLINT NULL,
    PRIMARY KEY (lWebListBarGroupID)
)
GO

CREATE TABLE dbo.tblWebListBarItem (
    lWebListBarItemID INT NOT NULL,
    lWebListBarGroupID INT NOT NULL,
    iSequence SMALLINT NOT NULL,
    szText VARCHAR(50) NOT NULL,
    szKey VARCHAR(50) NOT NULL,
    szImage VARCHAR(256) NULL,
    szSelectedImage VARCHAR(256) NULL,
    szTargetFrame VARCHAR(50) NULL,
    szTargetURL VARCHAR(256) NULL,
    dtLastSyncDate DATETIME NULL,
    szInsertID VARCHAR(50) NULL,
    dtInsertDate DATETIME NULL,
    szLastUpdateID VARCHAR(50) NULL,
    dtLastUpdateDate DATETIME NULL,
    iConcurrencyID SMALLINT NULL,
    PRIMARY KEY (lWebListBarItemID)
)
GO

CREATE TABLE dbo.tblLotInspections (
    lLotInspectionID INT IDENTITY(1,1) NOT NULL,
    lInspectionID INT NOT NULL,
    lLotLocationID INT NULL,
    lCalmeTecCompanyID INT NULL,
    lCalmeTecLocationID INT NULL,
    lRequestorID INT NOT NULL,
    lInspectedCompID INT NOT NULL,
    szRequestor VARCHAR(70) NOT NULL,
    szInspectedCompName VARCHAR(70) NOT NULL,
    lAddressID INT NOT NULL,
    szAddress1 VARCHAR(50) NOT NULL,
    szAddress2 VARCHAR(50) NULL,
    szCity VARCHAR(50) NOT NULL,
    lStateID INT NOT NULL,
    szState VARCHAR(50) NOT NULL,
    szZipcode VARCHAR(10) NOT NULL,
    dblLatitude FLOAT NOT NULL,
    dblLongitude FLOAT NOT NULL,
    szContactName VARCHAR(150) NOT NULL,
    sContactPhone CHAR(10) NOT NULL,
    sContactCell CHAR(10) NULL,
    szContactEmail VARCHAR(256) NOT NULL,
    lServiceID INT NOT NULL,
    szService VARCHAR(150) NOT NULL,
    lStatusID INT NOT NULL,
    szStatus VARCHAR(150) NOT NULL,
    dtStatusDate DATETIME NOT NULL,
    szTaxID VARCHAR(70) NULL,
    dtLastSyncDate DATETIME NULL,
    szInsertID VARCHAR(50) NULL,
    dtInsertDate DATETIME NULL,
    szLastUpdateID VARCHAR(50) NULL,
    dtLastUpdateDate DATETIME NULL,
    iConcurrencyID SMALLINT NULL,
    lLotInspectionStatusID INT NULL,
    lLotInspectionTypeID INT NULL,
    bytValidated TINYINT NULL,
    dtExpirationDate DATETIME NULL,
    szCanvasFormID VARCHAR(50) NULL,
    bytNoCalmeTecCompany TINYINT NULL,
    bytNoCalmeTecLot TINYINT NULL,
    szNote VARCHAR(1024) NULL,
    bytDuplicate TINYINT NULL,
    bytNeedsReview TINYINT NULL,
    bytArchived TINYINT NULL,
    szSpectrumID VARCHAR(50) NULL,
    bytValidatedNonBrivaNo TINYINT NULL,
    sCompletedInternalFormID CHAR(36) NULL,
    lSpectrumID INT NULL,
    lPreviousRequestID INT NULL,
    dtCallBackDate DATETIME NULL,
    lPreviousLotInspectionID INT NULL,
    szCallBackTime VARCHAR(10) NULL,
    dtInspectionDate DATETIME NULL,
    lRegionID INT NULL,
    lSpectrumBatchID INT NULL,
    lSpectrumExceptionID INT NULL,
    PRIMARY KEY (lLotInspectionID)
)
GO

CREATE TABLE dbo.tblLotCetification (
    sLotCertificationID CHAR(36) NOT NULL,
    lOCID INT NOT NULL,
    lORID INT NULL,
    lOLID INT NOT NULL,
    szSentCertificationTo VARCHAR(250) NULL,
    szCertifiedLoginCompleteID VARCHAR(50) NULL,
    szFullNameCompleteBy VARCHAR(250) NULL,
    szSentCertificationCompleteTo VARCHAR(250) NULL,
    dtCertificationCompleteDate DATETIME NULL,
    dtLastSyncDate DATETIME NULL,
    szInsertID VARCHAR(30) NULL,
    dtInsertDate DATETIME NULL,
    szLastUpdateID VARCHAR(30) NULL,
    dtLastUpdateDate DATETIME NULL,
    iConcurrencyID SMALLINT NULL,
    PRIMARY KEY (sLotCertificationID)
)
GO

-- Views --------------------------------------------------------------------------------------------

-- Logic_Roles.fn_Roles_Collections (the token's roles: Authenticate, AdminChallenge, AuthenticationToken).
CREATE VIEW dbo.ViewRCRolePermissions AS
SELECT p.lRCRolePermissionID, p.lOCID, p.lOLID, p.lRCRoleID, p.lUserID, p.lUserTypeID, p.szInsertID, p.dtInsertDate,
       r.szRCRoleName, g.szRCRoleGroupName, r.lRCRoleGroupID, p.lEditMode
FROM dbo.tblRCRolePermissions p
INNER JOIN dbo.tblValidRCRoles r ON r.lRCRoleID = p.lRCRoleID
INNER JOIN dbo.tblValidRCRoleGroup g ON g.lRCRoleGroupID = r.lRCRoleGroupID
GO

-- Logic_Authentication.fn_Auth_Login (Authenticate): IP restrictions with the user's name (none for lUserID 0).
CREATE VIEW dbo.ViewUserIPRestrictions AS
SELECT r.lIPRestrictID, r.lOCID, r.lORID, r.lOLID, r.lUserID, u.szFirstName, u.szLastName, u.szFullName, r.szIP, r.szIPEndRange,
       r.byIPRestrictionType, r.dtLastSyncDate, r.szInsertID, r.dtInsertDate, r.szLastUpdateID, r.dtLastUpdateDate, r.iConcurrencyID
FROM dbo.tblUserIPRestrictions r
LEFT JOIN dbo.tblUsers u ON u.lUsersID = r.lUserID
GO

-- Logic_CompanyPasswordRestrictions (GetPasswordRules, NewPassword): a company's restrictions with their option.
CREATE VIEW dbo.ViewPasswordRestriction AS
SELECT d.lPasswordRestrictionDetailID, d.lOCID, d.lOLID, d.lPasswordRestrictionMasterID, d.lPasswordOptionID, d.szValue,
       o.szPasswordOption, o.szPasswordOptionCode, o.lPasswordGroup, o.szRegex, d.lEditMode
FROM dbo.tblPasswordRestrictionDetail d
INNER JOIN dbo.tblValidPasswordOptions o ON o.lPasswordOptionID = d.lPasswordOptionID
GO

-- Logic_Company (CompanyInfo_Load, CompanyAddress_Load): a company with its type, state, contact person and phone.
CREATE VIEW dbo.ViewCompany_RC AS
SELECT c.lCompanyID, c.lOCID, c.lOLID, c.szCompanyName, c.lCompanyTypeID, t.szCompanyTypeName, c.lPrimaryLocationID, c.szURLName,
       c.szAddress1, c.szAddress2, c.szCity, s.sStateCode, c.szZipcode, c.szCounty, c.lCountryID,
       c.sMainCountryCode, c.sMainAreaCode, c.sMainPhoneNumber, c.sFaxCountryCode, c.sFaxAreaCode, c.sFaxPhoneNumber,
       c.lInvoiceTerms, c.lIntDefaultCR, c.byt3rdPartyUpdates, c.byt3rdPartyAR, c.byt3rdPartyCR, c.byt3rdPartyInv, c.szInvoiceText,
       c.bytCreditInvoice, c.iDRNStatus, c.byt3rdPartyAD, c.bytLPRExclusion, c.bytShowInvoiceNoteOnPrintedForm, c.bytBlackBook,
       c.bytContractedFee, c.bytInvoiceApproval,
       p.lPersonID, p.lCompanyID AS Expr1, p.lCompanyLocationID, p.szFirstName, p.szLastName, p.szEmailAddress,
       ph.lPersonPhoneNumberID, ph.lPersonID AS Expr2, ph.lPhoneNumberTypeID, ph.sCountryCode, ph.sAreaCode, ph.sPhoneNumber, ph.szExtension,
       c.szCompanyName + ' - ' + COALESCE(c.szCity, '') + ', ' + COALESCE(s.sStateCode, '') AS szDisplay
FROM dbo.tblCompany c
LEFT JOIN dbo.tblValidCompanyType t ON t.lCompanyTypeID = c.lCompanyTypeID
LEFT JOIN dbo.tblValidState s ON s.lStateID = c.lStateID
LEFT JOIN dbo.tblPerson p ON p.lCompanyID = c.lCompanyID AND p.bytCompanyPerson = 1
LEFT JOIN dbo.tblPersonPhoneNumber ph ON ph.lPersonID = p.lPersonID
GO

-- Logic_Location.fn_CL_ListWithAddress (Authenticate, Company_Save with AddAsLocation): locations with their bill address.
CREATE VIEW dbo.ViewCompanyLocation_RC AS
SELECT l.lCompanyLocationID, l.lOCID, l.lOLID, l.lCompanyID, l.szLocationName, l.szAccountingCode, l.bytDisabledLocation,
       l.szLocationName + ' - ' + COALESCE(l.szBillAddress1, '') + ', ' + COALESCE(l.szBillCity, '') + ', ' + COALESCE(s.sStateCode, '') + ' ' + COALESCE(l.szBillZipcode, '') AS szDisplay,
       l.bytDisabled, l.szNotificationEmail, l.sBusinessPhoneCountryCode, l.sBusinessPhoneAreaCode, l.sBusinessPhone,
       l.sBusinessFAXCountryCode, l.sBusinessFAXAreaCode, l.sBusinessFAX, l.szURLName, c.szCompanyName
FROM dbo.tblCompanyLocation l
INNER JOIN dbo.tblCompany c ON c.lCompanyID = l.lCompanyID
LEFT JOIN dbo.tblValidState s ON s.lStateID = l.lBillStateID
GO

-- Logic_VendorManagement (VendorManagement_Load): the agent companies a vendor company set up (their lOCID), whether each
-- has RC Office (module 1) and RC Mobile (module 2) activated and validated lot inspections, and its contact.
CREATE VIEW dbo.viewCCVendorManagement AS
SELECT v.lCompanyID AS VendorCompanyID, v.szCompanyName AS VendorCompanyName, a.lCompanyID AS AgentCompanyID, a.szCompanyName AS AgentCompanyName,
       a.szAddress1 AS AgentAddress1, a.szCity AS AgentCity, a.lStateID AS AgentStateID, s.sStateCode AS AgentStateCode, a.szZipcode AS AgentZipcode,
       CASE WHEN EXISTS (SELECT 1 FROM dbo.tblModuleUser m WHERE m.lOCID = a.lCompanyID AND m.lModuleID = 1 AND m.bytActivated = 1) THEN 'Yes' ELSE 'No' END AS RCOActive,
       CASE WHEN EXISTS (SELECT 1 FROM dbo.tblModuleUser m WHERE m.lOCID = a.lCompanyID AND m.lModuleID = 2 AND m.bytActivated = 1) THEN 'Yes' ELSE 'No' END AS RCMActive,
       CASE WHEN EXISTS (SELECT 1 FROM dbo.tblLotInspections li WHERE li.lCalmeTecCompanyID = a.lCompanyID AND li.bytValidated = 1) THEN 'Yes' ELSE 'No' END AS LotsInspected,
       p.szFirstName + ' ' + p.szLastName AS ContactName, ph.sAreaCode + ph.sPhoneNumber AS ContactPhoneNubmer
FROM dbo.tblCompany v
INNER JOIN dbo.tblCompany a ON a.lOCID = v.lCompanyID AND a.lCompanyTypeID = 8
LEFT JOIN dbo.tblValidState s ON s.lStateID = a.lStateID
LEFT JOIN dbo.tblPerson p ON p.lCompanyID = a.lCompanyID AND p.bytCompanyPerson = 1
LEFT JOIN dbo.tblPersonPhoneNumber ph ON ph.lPersonID = p.lPersonID
GO

-- Procedures ---------------------------------------------------------------------------------------

-- PDSA_DCDataContext.procPDSANextID (Company_Save; the location of AddAsLocation): returns the next ID of @TableName
-- and counts on. A table without a counter yet starts at 1000; lower IDs are left to rows written directly.
CREATE PROCEDURE dbo.procPDSANextID
    @TableName VARCHAR(100)
AS
BEGIN
    DECLARE @NextID INT
    SELECT @NextID = iNextID FROM dbo.pdsaTableIDs WHERE sTableName = @TableName
    IF @NextID IS NULL
    BEGIN
        SET @NextID = 1000
        INSERT INTO dbo.pdsaTableIDs (sTableName, iNextID) VALUES (@TableName, @NextID + 1)
    END
    ELSE
        UPDATE dbo.pdsaTableIDs SET iNextID = @NextID + 1 WHERE sTableName = @TableName
    RETURN @NextID
END
GO

-- Lookup rows the code reads ------------------------------------------------------------------------

-- Common.Enums_SoltaZo.RCRolesGroup; the role groups of ViewRCRolePermissions.
INSERT INTO dbo.tblValidRCRoleGroup (lRCRoleGroupID, szRCRoleGroupName, iSequence) VALUES (1, 'Admin Portal Menu Items', 1)
INSERT INTO dbo.tblValidRCRoleGroup (lRCRoleGroupID, szRCRoleGroupName, iSequence) VALUES (2, 'Menu Items', 2)
INSERT INTO dbo.tblValidRCRoleGroup (lRCRoleGroupID, szRCRoleGroupName, iSequence) VALUES (3, 'Actions', 3)
INSERT INTO dbo.tblValidRCRoleGroup (lRCRoleGroupID, szRCRoleGroupName, iSequence) VALUES (4, 'Notifications', 4)
INSERT INTO dbo.tblValidRCRoleGroup (lRCRoleGroupID, szRCRoleGroupName, iSequence) VALUES (5, 'Admin Challenge', 5)

-- The roles the code looks for in a token: Enums_SoltaZo.RCRoles.CompanyOptions (Helper_Permissions) and Enums_SoltaZo.Roles
-- (Logic_Authentication's landing page, module skip and notifications).
INSERT INTO dbo.tblValidRCRoles (lRCRoleID, szRCRoleName, lRCRoleGroupID, iSequence) VALUES (22, 'Company Options', 3, 22)
INSERT INTO dbo.tblValidRCRoles (lRCRoleID, szRCRoleName, lRCRoleGroupID, iSequence) VALUES (54, 'CalmeTec Admin Stats Screen', 1, 54)
INSERT INTO dbo.tblValidRCRoles (lRCRoleID, szRCRoleName, lRCRoleGroupID, iSequence) VALUES (55, 'Disputes', 2, 55)
INSERT INTO dbo.tblValidRCRoles (lRCRoleID, szRCRoleName, lRCRoleGroupID, iSequence) VALUES (56, 'Impound Inventory', 2, 56)
INSERT INTO dbo.tblValidRCRoles (lRCRoleID, szRCRoleName, lRCRoleGroupID, iSequence) VALUES (57, 'Invoice Reports', 2, 57)
INSERT INTO dbo.tblValidRCRoles (lRCRoleID, szRCRoleName, lRCRoleGroupID, iSequence) VALUES (58, 'Queue Stats', 2, 58)
INSERT INTO dbo.tblValidRCRoles (lRCRoleID, szRCRoleName, lRCRoleGroupID, iSequence) VALUES (59, 'Assignment Notifications', 4, 59)
INSERT INTO dbo.tblValidRCRoles (lRCRoleID, szRCRoleName, lRCRoleGroupID, iSequence) VALUES (60, 'Status Browser', 2, 60)
INSERT INTO dbo.tblValidRCRoles (lRCRoleID, szRCRoleName, lRCRoleGroupID, iSequence) VALUES (61, 'Take Back Queue', 2, 61)
INSERT INTO dbo.tblValidRCRoles (lRCRoleID, szRCRoleName, lRCRoleGroupID, iSequence) VALUES (62, 'Trip Sheet', 2, 62)
INSERT INTO dbo.tblValidRCRoles (lRCRoleID, szRCRoleName, lRCRoleGroupID, iSequence) VALUES (63, 'User Login Activity', 2, 63)
INSERT INTO dbo.tblValidRCRoles (lRCRoleID, szRCRoleName, lRCRoleGroupID, iSequence) VALUES (64, 'Super Admin', 5, 64)

-- Enums_SoltaZo.PasswordOptions. Group 3 (global) rules apply to every company; group 2 ones are not checked against a
-- password. NoLoginID and PasswordLength have "x" replaced by the login ID and by the value.
INSERT INTO dbo.tblValidPasswordOptions (lPasswordOptionID, szPasswordOption, szPasswordOptionCode, lPasswordGroup, szRegex, bytValueRequired, iSequence) VALUES (1, 'Contains at least one letter', 'AtleastOneLowerCase', 1, '[A-Za-z]', 0, 1)
INSERT INTO dbo.tblValidPasswordOptions (lPasswordOptionID, szPasswordOption, szPasswordOptionCode, lPasswordGroup, szRegex, bytValueRequired, iSequence) VALUES (2, 'Contain at least one number', 'AtleastOneNumber', 1, '[0-9]', 0, 2)
INSERT INTO dbo.tblValidPasswordOptions (lPasswordOptionID, szPasswordOption, szPasswordOptionCode, lPasswordGroup, szRegex, bytValueRequired, iSequence) VALUES (3, 'Do not use same character 3 times in a row', 'NoChar3Times', 1, '^(?!.*(.)\1\1)', 0, 3)
INSERT INTO dbo.tblValidPasswordOptions (lPasswordOptionID, szPasswordOption, szPasswordOptionCode, lPasswordGroup, szRegex, bytValueRequired, iSequence) VALUES (4, 'Do not contain Login ID', 'NoLoginID', 3, '^(?i)(?!.*x)', 0, 4)
INSERT INTO dbo.tblValidPasswordOptions (lPasswordOptionID, szPasswordOption, szPasswordOptionCode, lPasswordGroup, szRegex, bytValueRequired, iSequence) VALUES (5, 'Password Length', 'PasswordLength', 1, '^.{x,}$', 1, 5)
INSERT INTO dbo.tblValidPasswordOptions (lPasswordOptionID, szPasswordOption, szPasswordOptionCode, lPasswordGroup, szRegex, bytValueRequired, iSequence) VALUES (6, 'Contains at least one special charecter [ _ ! @ # $ % ^ ~ - + , : ? ]', 'AtleastOneSpecialCharecter', 1, '[_!@#$%^~+,:?-]', 0, 6)
INSERT INTO dbo.tblValidPasswordOptions (lPasswordOptionID, szPasswordOption, szPasswordOptionCode, lPasswordGroup, szRegex, bytValueRequired, iSequence) VALUES (7, 'Contains at least one upper case', 'AtleastOneUpperCase', 1, '[A-Z]', 0, 7)
INSERT INTO dbo.tblValidPasswordOptions (lPasswordOptionID, szPasswordOption, szPasswordOptionCode, lPasswordGroup, szRegex, bytValueRequired, iSequence) VALUES (8, 'Days between password reuses', 'PasswordReuseDays', 1, NULL, 1, 8)
INSERT INTO dbo.tblValidPasswordOptions (lPasswordOptionID, szPasswordOption, szPasswordOptionCode, lPasswordGroup, szRegex, bytValueRequired, iSequence) VALUES (9, 'User cannot change password more than once in 24 hour period', 'DoNotChangePwdTwice', 1, NULL, 1, 9)
INSERT INTO dbo.tblValidPasswordOptions (lPasswordOptionID, szPasswordOption, szPasswordOptionCode, lPasswordGroup, szRegex, bytValueRequired, iSequence) VALUES (100, 'Password Duration', 'PasswordDuration', 2, NULL, 1, 100)

-- The default rules, those of company 1, which fn_PasswordRules reads for every company: at least one number, 8 characters,
-- no password of the last 365 days, a new password every 60 days.
INSERT INTO dbo.tblPasswordRestrictionDetail (lOCID, lOLID, lPasswordRestrictionMasterID, lPasswordOptionID, szValue, lEditMode) VALUES (1, 1, 1, 2, 'True', 1)
INSERT INTO dbo.tblPasswordRestrictionDetail (lOCID, lOLID, lPasswordRestrictionMasterID, lPasswordOptionID, szValue, lEditMode) VALUES (1, 1, 1, 5, '8', 1)
INSERT INTO dbo.tblPasswordRestrictionDetail (lOCID, lOLID, lPasswordRestrictionMasterID, lPasswordOptionID, szValue, lEditMode) VALUES (1, 1, 1, 8, '365', 1)
INSERT INTO dbo.tblPasswordRestrictionDetail (lOCID, lOLID, lPasswordRestrictionMasterID, lPasswordOptionID, szValue, lEditMode) VALUES (1, 1, 1, 100, '60', 1)

-- Enums_SoltaZo.MasterSettings, the groups of the user settings Logic_UserSettings.fn_Load reads.
INSERT INTO dbo.tblValidMasterSettings (lMasterSettingID) VALUES (1)
INSERT INTO dbo.tblValidMasterSettings (lMasterSettingID) VALUES (2)
INSERT INTO dbo.tblValidMasterSettings (lMasterSettingID) VALUES (3)
INSERT INTO dbo.tblValidMasterSettings (lMasterSettingID) VALUES (4)

-- Enums_SoltaZo.CompanyType and RC_Common's RCCompany.VendorProgram (14): the names ViewCompany_RC gives and the company
-- types CompanyInfo_Load lists.
INSERT INTO dbo.tblValidCompanyType (lCompanyTypeID, szCompanyTypeName, iSequence) VALUES (1, 'Recovery', 1)
INSERT INTO dbo.tblValidCompanyType (lCompanyTypeID, szCompanyTypeName, iSequence) VALUES (2, 'Client', 2)
INSERT INTO dbo.tblValidCompanyType (lCompanyTypeID, szCompanyTypeName, iSequence) VALUES (3, 'Administration', 3)
INSERT INTO dbo.tblValidCompanyType (lCompanyTypeID, szCompanyTypeName, iSequence) VALUES (4, 'Auction', 4)
INSERT INTO dbo.tblValidCompanyType (lCompanyTypeID, szCompanyTypeName, iSequence) VALUES (5, 'Transport', 5)
INSERT INTO dbo.tblValidCompanyType (lCompanyTypeID, szCompanyTypeName, iSequence) VALUES (6, 'iRepo Client', 6)
INSERT INTO dbo.tblValidCompanyType (lCompanyTypeID, szCompanyTypeName, iSequence) VALUES (7, 'iRepo Connector', 7)
INSERT INTO dbo.tblValidCompanyType (lCompanyTypeID, szCompanyTypeName, iSequence) VALUES (8, 'Agent', 8)
INSERT INTO dbo.tblValidCompanyType (lCompanyTypeID, szCompanyTypeName, iSequence) VALUES (9, 'Non iRepo User', 9)
INSERT INTO dbo.tblValidCompanyType (lCompanyTypeID, szCompanyTypeName, iSequence) VALUES (10, 'PAR Vendor', 10)
INSERT INTO dbo.tblValidCompanyType (lCompanyTypeID, szCompanyTypeName, iSequence) VALUES (11, 'PAR Client', 11)
INSERT INTO dbo.tblValidCompanyType (lCompanyTypeID, szCompanyTypeName, iSequence) VALUES (12, 'Forwarder', 12)
INSERT INTO dbo.tblValidCompanyType (lCompanyTypeID, szCompanyTypeName, iSequence) VALUES (13, 'Bailiff', 13)
INSERT INTO dbo.tblValidCompanyType (lCompanyTypeID, szCompanyTypeName, iSequence) VALUES (14, 'Vendor Program', 14)

-- A few states, with the IDs of Enums_SoltaZo.State: Company_Save's address check and the views read the state code.
INSERT INTO dbo.tblValidState (lStateID, szStateName, sStateCode, iSequence) VALUES (2, 'California', 'CA', 1)
INSERT INTO dbo.tblValidState (lStateID, szStateName, sStateCode, iSequence) VALUES (28, 'Florida', 'FL', 2)
INSERT INTO dbo.tblValidState (lStateID, szStateName, sStateCode, iSequence) VALUES (47, 'New York', 'NY', 3)
INSERT INTO dbo.tblValidState (lStateID, szStateName, sStateCode, iSequence) VALUES (8, 'Texas', 'TX', 4)

-- The web list bar MainMenu_Load builds from (Enums_SoltaZo.RCListbarGroup): group 130 is the link MainMenu_Click signs in
-- to (so it has no items); group 150 holds the Contract Comply items.
INSERT INTO dbo.tblWebListBarGroup (lWebListBarGroupID, iSequence, szText, szKey, sTextAlign, sItemAlign, szTargetURL) VALUES (130, 1, 'MBSIQ', 'MBSIQ', 'Left', 'Left', 'https://test.ticketing.example/hub/')
INSERT INTO dbo.tblWebListBarGroup (lWebListBarGroupID, iSequence, szText, szKey, sTextAlign, sItemAlign, szTargetURL) VALUES (150, 2, 'Contract Comply', 'CC', 'Left', 'Left', NULL)
INSERT INTO dbo.tblWebListBarItem (lWebListBarItemID, lWebListBarGroupID, iSequence, szText, szKey) VALUES (57, 150, 1, 'Home', 'Home')
GO
