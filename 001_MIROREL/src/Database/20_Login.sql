-- Sign-in and tokens (issue 8), applied after Schema.sql.

-- Logic_Authentication.fn_Auth_RecordEventsLogin: one audit row per sign-in attempt (Request_RecordEventsLogin; lUsersID is
-- 0 when it failed).
CREATE TABLE dbo.tblUserEventLogin (
    lUserEventLoginID INT IDENTITY(1,1) NOT NULL,
    lOCID INT NOT NULL,
    lOLID INT NOT NULL,
    lUsersID INT NOT NULL,
    szLoginID VARCHAR(50) NULL,
    szBrivanoVersion VARCHAR(100) NULL,
    szDeviceName VARCHAR(100) NULL,
    szRemotePort VARCHAR(20) NULL,
    lPlatformID INT NOT NULL,
    dtInsertDate DATETIME NOT NULL,
    PRIMARY KEY (lUserEventLoginID)
)
GO

-- The token (AES, Base64) of companyID;locationID;usersID;loginID;password;userType;roles;... passes 256 characters once
-- its text reaches 192 bytes (a long login ID, a score of roles: up to about 450 characters). LINQ to SQL sends it as a
-- VarChar(8000) parameter, so the column refused it (Data too long; SQL Server: String or binary data would be truncated)
-- and Authenticate answered 999 with a token it had not stored. tblUserToken_All's mapping says VarChar(1024) with it.
ALTER TABLE dbo.tblUserToken ALTER COLUMN szAuthenticationToken VARCHAR(1024) NOT NULL
GO
