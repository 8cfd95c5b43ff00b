-- Sign-in and tokens, applied after 10_Schema.sql.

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

