-- Schema of DB\Xplore.mdb: the tables and columns that the program's SQL reads and writes.
-- Yes/No columns hold 0 or 1 and read back as Booleans; identities count up by themselves.
CREATE TABLE [User] (
    usrID INTEGER PRIMARY KEY AUTOINCREMENT,
    usrName TEXT COLLATE NOCASE,
    usrLoginID TEXT COLLATE NOCASE,
    usrPassword TEXT COLLATE NOCASE,
    usrSessionID TEXT
);
CREATE TABLE Category (
    CatID INTEGER PRIMARY KEY AUTOINCREMENT,
    CatName TEXT COLLATE NOCASE,
    CatImagePath TEXT,
    CatIsActive BOOLEAN DEFAULT 1
);
CREATE TABLE Product (
    ProID INTEGER PRIMARY KEY AUTOINCREMENT,
    ProName TEXT COLLATE NOCASE,
    ProCode TEXT COLLATE NOCASE,
    ProDescription TEXT,
    ProPrice DOUBLE,
    ProSpPrice DOUBLE,
    CatID INTEGER,
    ProOutOfStock BOOLEAN,
    ProImage1 TEXT DEFAULT '',
    ProImage2 TEXT DEFAULT '',
    ProImage3 TEXT DEFAULT '',
    ProIsActive BOOLEAN DEFAULT 1
);
CREATE TABLE ScreenSaver (
    SSID INTEGER PRIMARY KEY AUTOINCREMENT,
    ssImage1 TEXT,
    ssImage2 TEXT,
    ssImage3 TEXT,
    ssImage4 TEXT,
    ssImage5 TEXT
);
CREATE TABLE DataVersion (
    davID INTEGER PRIMARY KEY
);
-- sspID 1 the backup switch, 2 the currency, 3 the backup path, 4 the branding picture.
CREATE TABLE SystemSettingsChild (
    sspID INTEGER PRIMARY KEY,
    sscText1 TEXT,
    sscYesNo1 BOOLEAN
);
INSERT INTO [User] (usrID, usrName, usrLoginID, usrPassword) VALUES (1, 'Administrator', 'admin', 'demo');
INSERT INTO DataVersion (davID) VALUES (1);
INSERT INTO SystemSettingsChild (sspID, sscYesNo1) VALUES (1, 0);
INSERT INTO SystemSettingsChild (sspID) VALUES (2);
INSERT INTO SystemSettingsChild (sspID) VALUES (3);
INSERT INTO SystemSettingsChild (sspID) VALUES (4);
