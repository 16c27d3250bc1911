-- The House Keeping home page's tables. start.sh creates App_Data/HouseKeeping.db from this file.
CREATE TABLE Menu (
    MenuId INTEGER PRIMARY KEY,
    MenuName TEXT NOT NULL,
    MenuUrl TEXT NOT NULL,
    MenuGroupId INTEGER NOT NULL,
    MenuGroup TEXT NOT NULL,
    ReportCode INTEGER NOT NULL DEFAULT 0,
    Module TEXT NOT NULL,
    MenuKind TEXT NOT NULL,             -- 'MM' side menu, 'TM' top menu
    WMC_TOOLBUTTON TEXT NOT NULL DEFAULT 'N',
    CMENU_UNIQUEID TEXT
);
CREATE TABLE UserMenuRight (
    HoCode TEXT NOT NULL,
    UserCode TEXT NOT NULL,
    MenuId INTEGER NOT NULL REFERENCES Menu (MenuId),
    PRIMARY KEY (HoCode, UserCode, MenuId)
);
CREATE TABLE RadiologyParameter (
    HoCode TEXT NOT NULL,
    OutletCode TEXT NOT NULL,
    orderAcceptenceRequResultEntry TEXT,
    PRIMARY KEY (HoCode, OutletCode)
);
CREATE TABLE Outlet (
    OU_Code TEXT PRIMARY KEY,
    OUC_DESC TEXT NOT NULL,
    HoCode TEXT NOT NULL,
    Module TEXT NOT NULL
);
CREATE TABLE NursingStation (NS_CODE TEXT PRIMARY KEY, NSC_DESC TEXT NOT NULL);
CREATE TABLE Bed (BED_CODE TEXT PRIMARY KEY, NS_CODE TEXT NOT NULL REFERENCES NursingStation (NS_CODE));
CREATE TABLE Building (BUILD_CODE TEXT PRIMARY KEY, BUILD_NAME TEXT NOT NULL);
CREATE TABLE Floor (FLOOR_CODE TEXT PRIMARY KEY, FLOOR_DESC TEXT NOT NULL);
CREATE TABLE HKLocation (HL_CODE TEXT PRIMARY KEY, HLC_LOCATION TEXT NOT NULL, HLC_STATUS TEXT NOT NULL);
CREATE TABLE Hospital (
    HospitalName TEXT NOT NULL,
    HospitalAddress1 TEXT NOT NULL DEFAULT '',
    HospitalAddress2 TEXT NOT NULL DEFAULT '',
    HospitalAddress3 TEXT NOT NULL DEFAULT '',
    HospitalAddress4 TEXT NOT NULL DEFAULT '',
    UserLoginValidityIntervel INTEGER NOT NULL DEFAULT 0
);
CREATE TABLE BillHistorySetting (HoCode TEXT PRIMARY KEY, BillHistoryUrl TEXT NOT NULL);
