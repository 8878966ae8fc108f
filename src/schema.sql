-- Article table and session table of SQL mode (table name "Lager" at login).
CREATE TABLE Lager (
    Idx NVARCHAR(50) NOT NULL PRIMARY KEY,
    LockState NVARCHAR(50) NULL,
    LastChangeDT DATETIME NULL,
    ArtNr NVARCHAR(100) NULL,
    ArtText NVARCHAR(255) NULL,
    Charge NVARCHAR(100) NULL,
    Value DECIMAL(18, 3) NULL,
    Unit NVARCHAR(50) NULL,
    Info NVARCHAR(4000) NULL,
    ItemLocation NVARCHAR(100) NULL,
    ItemGroup NVARCHAR(100) NULL,
    ItemCodeId NVARCHAR(100) NULL,
    HomeDir1 NVARCHAR(255) NULL,
    WebInternet1 NVARCHAR(255) NULL,
    Picture1 NVARCHAR(255) NULL,
    ApproachDT DATETIME NULL,
    ApproachUser NVARCHAR(100) NULL,
    ApproachF1 NVARCHAR(255) NULL,
    ApproachF2 NVARCHAR(255) NULL,
    ApproachF3 NVARCHAR(255) NULL,
    DispatchDT DATETIME NULL,
    DispatchUser NVARCHAR(100) NULL,
    DispatchF1 NVARCHAR(255) NULL,
    DispatchF2 NVARCHAR(255) NULL,
    DispatchF3 NVARCHAR(255) NULL,
    TextF1 NVARCHAR(255) NULL,
    TextF2 NVARCHAR(255) NULL,
    TextF3 NVARCHAR(255) NULL,
    TextF4 NVARCHAR(255) NULL,
    TextF5 NVARCHAR(255) NULL
);

CREATE TABLE LagerUSR (
    SessionID NVARCHAR(200) NOT NULL
);
