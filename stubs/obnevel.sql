-- Stand-in for the point-of-sale back-office database (the Access file named by the registry value DataFileLocation): its schema in SQLite, only the tables and columns the program uses.
-- Types follow what Mono.Data.Sqlite reads back: BOOLEAN -> Boolean (Jet Yes/No), DOUBLE -> Double
-- (Jet Currency; REAL would read back as Single), DATETIME -> Date (stored as 'yyyy-MM-dd HH:mm:ss'),
-- INTEGER -> Long. Text compares without regard to case, as in Jet.

CREATE TABLE PLU (
    PLUID INTEGER PRIMARY KEY AUTOINCREMENT,
    PLU INTEGER,
    LongDescription TEXT COLLATE NOCASE,
    Unit TEXT COLLATE NOCASE,
    icon TEXT COLLATE NOCASE,
    FamilyID INTEGER,
    DeptID INTEGER,
    SupplierCode TEXT COLLATE NOCASE,
    WhenModified DATETIME,
    WhenCreated DATETIME,
    PKG TEXT COLLATE NOCASE,
    PKGqty INTEGER,
    Recipe BOOLEAN NOT NULL DEFAULT 0,
    Shelf TEXT COLLATE NOCASE
);

CREATE TABLE [PLU Barcode] (
    Barcode TEXT COLLATE NOCASE,
    PLUID INTEGER
);

CREATE TABLE [Price List Areas] (
    AreaID INTEGER,
    PriceIndex TEXT COLLATE NOCASE,
    PluId INTEGER,
    TillPLU INTEGER,
    Active BOOLEAN NOT NULL DEFAULT 0,
    Price1 DOUBLE,
    Price2 DOUBLE,
    Price3 DOUBLE,
    Price4 DOUBLE,
    Price5 DOUBLE,
    Cost DOUBLE,
    Qty INTEGER,
    Par INTEGER,
    MinReorderQty INTEGER
);

CREATE TABLE Area (
    AreaID INTEGER,
    Area TEXT COLLATE NOCASE
);

CREATE TABLE Till (
    TillId INTEGER,
    TillTypeID INTEGER,
    Number INTEGER
);

CREATE TABLE Dept (
    DeptID INTEGER,
    Dept TEXT COLLATE NOCASE,
    Icon TEXT COLLATE NOCASE,
    SendToTill BOOLEAN NOT NULL DEFAULT 0
);

CREATE TABLE Family (
    FamilyID INTEGER,
    Family TEXT COLLATE NOCASE
);

CREATE TABLE Globals (
    Item TEXT COLLATE NOCASE,
    Property TEXT COLLATE NOCASE
);

CREATE TABLE Specials (
    PLUID INTEGER,
    AreaID INTEGER,
    Datestart DATETIME,
    DateFinish DATETIME,
    PriceLevelNo INTEGER,
    SpecialPrice DOUBLE,
    SpecialsGroup TEXT COLLATE NOCASE,
    active BOOLEAN NOT NULL DEFAULT 0
);

CREATE TABLE [Samsung PLU] (
    PLUID INTEGER,
    RegisterDesc TEXT COLLATE NOCASE,
    Preset BOOLEAN NOT NULL DEFAULT 0,
    taxablebytable1 BOOLEAN NOT NULL DEFAULT 0,
    inventoryItem BOOLEAN NOT NULL DEFAULT 0
);

CREATE TABLE [Samsung Department] (
    DeptID INTEGER,
    SendToKp BOOLEAN NOT NULL DEFAULT 0
);

CREATE TABLE [Dept to Tills] (
    DeptID INTEGER,
    tillID INTEGER,
    SendToTill BOOLEAN NOT NULL DEFAULT 0,
    [Index] INTEGER
);

CREATE TABLE [Plu to Tills] (
    PluId INTEGER,
    TillId INTEGER,
    SendToTill BOOLEAN NOT NULL DEFAULT 0,
    [Index] INTEGER
);
