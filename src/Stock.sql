-- Stock.mde: the program's own database (SQLite, opened through the Jet stand-in in stubs/).
-- Dates are ISO text in DATETIME columns; Yes/No columns are BOOLEAN; money is DOUBLE.
CREATE TABLE System (Property TEXT COLLATE NOCASE, Value TEXT COLLATE NOCASE);
INSERT INTO System (Property, Value) VALUES ('LastFile', '');

CREATE TABLE Stock (
  ID INTEGER PRIMARY KEY AUTOINCREMENT,
  RecordIdentifier TEXT COLLATE NOCASE, OrderCode TEXT COLLATE NOCASE, PLU INTEGER,
  ItemType TEXT COLLATE NOCASE, WSTCode TEXT COLLATE NOCASE, Department TEXT COLLATE NOCASE,
  [Sub-Dept] TEXT COLLATE NOCASE, Supplier TEXT COLLATE NOCASE, Description TEXT COLLATE NOCASE,
  PackSize TEXT COLLATE NOCASE, ShortDesc TEXT COLLATE NOCASE, MinOrderQty INTEGER, CartonQty INTEGER,
  Cartoncost DOUBLE, RRPMultiple TEXT COLLATE NOCASE, RRP DOUBLE, SmallLabel TEXT COLLATE NOCASE,
  NumberOfLabels INTEGER, WeighFlag TEXT COLLATE NOCASE, ScaleItem TEXT COLLATE NOCASE,
  ReportGroup1 TEXT COLLATE NOCASE, ReportGroup2 TEXT COLLATE NOCASE, Family TEXT COLLATE NOCASE,
  PLUActive TEXT COLLATE NOCASE, SuggestedRetailPrice DOUBLE, GSTCode TEXT COLLATE NOCASE, GSTValue DOUBLE,
  FreightFeeValue DOUBLE, freightFeeFlag TEXT COLLATE NOCASE, LicenceFeeValue DOUBLE,
  LicenceFeeFlag TEXT COLLATE NOCASE, ServiceFeeValue DOUBLE, ServiceFeeFlag TEXT COLLATE NOCASE,
  PartCaseFeeValue DOUBLE, PartCaseFeeFlag TEXT COLLATE NOCASE, NotForSaleFlag TEXT COLLATE NOCASE,
  EnterQtyFlag TEXT COLLATE NOCASE, EnterPriceFlag TEXT COLLATE NOCASE, RangeIndicator TEXT COLLATE NOCASE,
  PrimaryPLU TEXT COLLATE NOCASE, SubSection TEXT COLLATE NOCASE, SupplierReference TEXT COLLATE NOCASE,
  PalletQty INTEGER, WstExclusiveCartonCost DOUBLE, CostChangeTypeIndicator TEXT COLLATE NOCASE,
  DateEdited DATETIME, DateCreated DATETIME,
  NoPriceDecrease BOOLEAN NOT NULL DEFAULT 0, NoSpecial BOOLEAN NOT NULL DEFAULT 0,
  InObnevel SMALLINT NOT NULL DEFAULT 0, PriceMatch SMALLINT NOT NULL DEFAULT 0, CostMatch SMALLINT NOT NULL DEFAULT 0);

CREATE TABLE DepartmentRecord (ID INTEGER PRIMARY KEY AUTOINCREMENT, DepartmentCode TEXT COLLATE NOCASE,
  DepartmentName TEXT COLLATE NOCASE, UpdatedDate DATETIME DEFAULT (datetime('now','localtime')));
CREATE TABLE SubDepartmentRecord (ID INTEGER PRIMARY KEY AUTOINCREMENT, DepartmentCode TEXT COLLATE NOCASE,
  SubDepartmentCode TEXT COLLATE NOCASE, SubDepartmentName TEXT COLLATE NOCASE,
  Date DATETIME DEFAULT (datetime('now','localtime')));
CREATE TABLE SupplierRecord (ID INTEGER PRIMARY KEY AUTOINCREMENT, SupplierCode TEXT COLLATE NOCASE,
  SupplierName TEXT COLLATE NOCASE, Date DATETIME DEFAULT (datetime('now','localtime')));
CREATE TABLE HeaderTrailer (ID INTEGER PRIMARY KEY AUTOINCREMENT,
  CreatedDate DATETIME DEFAULT (datetime('now','localtime')), HostDate DATETIME, HostTime TEXT COLLATE NOCASE,
  HostFileIdentifier TEXT COLLATE NOCASE, NoOfRecords TEXT COLLATE NOCASE, Processed BOOLEAN NOT NULL DEFAULT 0);
CREATE TABLE PriceChange (ID INTEGER PRIMARY KEY AUTOINCREMENT, ChangeType TEXT COLLATE NOCASE,
  OrderCode TEXT COLLATE NOCASE, OldCtnQty INTEGER, OldCtnCost DOUBLE, OldMinOrderQty INTEGER, OldRRP DOUBLE,
  OldRRPMultiple INTEGER, OldFreightFee DOUBLE, CtnQty INTEGER, CtnCost DOUBLE, RRP DOUBLE, RRPMultiple INTEGER,
  FreightFee DOUBLE, DateEdited DATETIME, Processed BOOLEAN NOT NULL DEFAULT 0);
CREATE TABLE PromotionRecord (ID INTEGER PRIMARY KEY AUTOINCREMENT, RecordIdentifier TEXT COLLATE NOCASE,
  OrderCode TEXT COLLATE NOCASE, PLU INTEGER, PromotionCartonCost DOUBLE, CostStartDate DATETIME,
  CostEndDate DATETIME, PromotionRetailMultiple INTEGER, PromotionSellPrice DOUBLE,
  PromotionSellStart DATETIME, PromotionSellEnd DATETIME, Processed BOOLEAN NOT NULL DEFAULT 0);
CREATE TABLE Special2Record (ID INTEGER PRIMARY KEY AUTOINCREMENT, RecordIdentifier TEXT COLLATE NOCASE,
  OrderCode TEXT COLLATE NOCASE, PLU INTEGER, Special2CartonCost DOUBLE, CostStartDate DATETIME,
  CostEndDate DATETIME, Special2RetailMultiple INTEGER, Special2SellPrice DOUBLE,
  Special2SellStart DATETIME, Special2SellEnd DATETIME, Processed BOOLEAN NOT NULL DEFAULT 0);
CREATE TABLE Deals (ID INTEGER PRIMARY KEY AUTOINCREMENT, RecordIdentifier TEXT COLLATE NOCASE,
  OrderCode TEXT COLLATE NOCASE, PLU INTEGER, DealCartonCost DOUBLE, DealStartDate DATETIME, DealEndDate DATETIME,
  DateCreated DATETIME DEFAULT (datetime('now','localtime')), Processed BOOLEAN NOT NULL DEFAULT 0);
CREATE TABLE LowerShelfRecord (ID INTEGER PRIMARY KEY AUTOINCREMENT, RecordIdentifier TEXT COLLATE NOCASE,
  OrderCode TEXT COLLATE NOCASE, PLU INTEGER, LowerShelfPriceMultiple INTEGER, LowerShelfPriceSell DOUBLE,
  SellstartDate DATETIME, SellEndDate DATETIME, CreatedDate DATETIME DEFAULT (datetime('now','localtime')));
CREATE TABLE PromotionHeaderMessage (ID INTEGER PRIMARY KEY AUTOINCREMENT,
  CreationDate DATETIME DEFAULT (datetime('now','localtime')), RecordIdentifier TEXT COLLATE NOCASE,
  Message TEXT COLLATE NOCASE);
CREATE TABLE PromotionItemMessageRecords (ID INTEGER PRIMARY KEY AUTOINCREMENT, RecordIdentifier TEXT COLLATE NOCASE,
  OrderCode TEXT COLLATE NOCASE, Message TEXT COLLATE NOCASE, Date DATETIME DEFAULT (datetime('now','localtime')));
CREATE TABLE PrintJobs (ID INTEGER PRIMARY KEY AUTOINCREMENT, Type TEXT COLLATE NOCASE, OrderCode TEXT COLLATE NOCASE,
  Description TEXT COLLATE NOCASE, Price DOUBLE, Barcode TEXT COLLATE NOCASE, Exported BOOLEAN NOT NULL DEFAULT 0,
  RecordDate DATETIME);
-- The local copy of the point-of-sale area 1 barcodes, costs and prices (-1: a PLU with no barcode).
CREATE TABLE samposplu (ID INTEGER PRIMARY KEY AUTOINCREMENT, Barcode INTEGER, Cost DOUBLE, Price DOUBLE,
  OrderCode TEXT COLLATE NOCASE);

-- Saved queries.
-- The host date of the update being processed.
CREATE VIEW HostDate AS SELECT HostDate FROM HeaderTrailer
  WHERE ID = (SELECT MAX(ID) FROM HeaderTrailer WHERE Processed = 0);
CREATE VIEW PriceChangeToProcess AS
  SELECT PriceChange.OrderCode, Stock.PLU AS Barcode, PriceChange.RRP,
         CASE WHEN PriceChange.CtnQty > 0 THEN PriceChange.CtnCost / PriceChange.CtnQty ELSE 0 END AS ItemCost,
         Stock.NoPriceDecrease
  FROM PriceChange INNER JOIN Stock ON PriceChange.OrderCode = Stock.OrderCode
  WHERE PriceChange.Processed = 0 AND Stock.InObnevel = 1;
CREATE VIEW PromotionToProcess AS
  SELECT PromotionRecord.OrderCode, PromotionRecord.PLU AS Barcode, PromotionRecord.PromotionSellStart,
         PromotionRecord.PromotionSellEnd, PromotionRecord.PromotionSellPrice
  FROM PromotionRecord INNER JOIN Stock ON PromotionRecord.OrderCode = Stock.OrderCode
  WHERE PromotionRecord.Processed = 0 AND Stock.InObnevel = 1 AND Stock.NoSpecial = 0
    AND PromotionRecord.PromotionSellEnd > datetime('now','localtime');
CREATE VIEW SpecialsToProcess AS
  SELECT Special2Record.OrderCode, Special2Record.PLU AS Barcode, Special2Record.Special2SellStart,
         Special2Record.Special2SellEnd, Special2Record.Special2SellPrice
  FROM Special2Record INNER JOIN Stock ON Special2Record.OrderCode = Stock.OrderCode
  WHERE Special2Record.Processed = 0 AND Stock.InObnevel = 1 AND Stock.NoSpecial = 0
    AND Special2Record.Special2SellEnd > datetime('now','localtime');
-- The print jobs not yet exported.
CREATE VIEW PrintJob AS
  SELECT OrderCode, Description, Barcode, Price, RecordDate, Type FROM PrintJobs WHERE Exported = 0;
-- The "In ObneVel" figures of the main window: pending rows of items in ObneVel.
CREATE VIEW PricechangesCount AS SELECT PriceChange.ID FROM PriceChange
  INNER JOIN Stock ON PriceChange.OrderCode = Stock.OrderCode WHERE PriceChange.Processed = 0 AND Stock.InObnevel = 1;
CREATE VIEW PromotionsCount AS SELECT PromotionRecord.ID FROM PromotionRecord
  INNER JOIN Stock ON PromotionRecord.OrderCode = Stock.OrderCode WHERE PromotionRecord.Processed = 0 AND Stock.InObnevel = 1;
CREATE VIEW SpecialsCount AS SELECT Special2Record.ID FROM Special2Record
  INNER JOIN Stock ON Special2Record.OrderCode = Stock.OrderCode WHERE Special2Record.Processed = 0 AND Stock.InObnevel = 1;
CREATE VIEW dealsCount AS SELECT Deals.ID FROM Deals
  INNER JOIN Stock ON Deals.OrderCode = Stock.OrderCode WHERE Deals.Processed = 0 AND Stock.InObnevel = 1;
-- Distinct start dates, newest first.
CREATE VIEW DealsDates AS SELECT DealStartDate AS DealsDate FROM Deals GROUP BY DealStartDate ORDER BY DealStartDate DESC;
CREATE VIEW PromotionDates AS SELECT PromotionSellStart FROM PromotionRecord
  GROUP BY PromotionSellStart ORDER BY PromotionSellStart DESC;
CREATE VIEW SpecialsDates AS SELECT Special2SellStart FROM Special2Record
  GROUP BY Special2SellStart ORDER BY Special2SellStart DESC;
CREATE VIEW LowershelfDates AS SELECT SellstartDate FROM LowerShelfRecord GROUP BY SellstartDate ORDER BY SellstartDate DESC;
-- Items with their sub-department's department beside their own (FrmErrors keeps those that differ).
CREATE VIEW Discrepancies AS
  SELECT Stock.OrderCode, Stock.Description, SubDepartmentRecord.SubDepartmentName,
         SubDepartmentRecord.DepartmentCode AS SubDeptDepartment, Stock.Department, Stock.InObnevel
  FROM Stock INNER JOIN SubDepartmentRecord ON Stock.[Sub-Dept] = SubDepartmentRecord.SubDepartmentCode
  ORDER BY Stock.Description;
CREATE VIEW BrowseStock AS
  SELECT Stock.OrderCode, Stock.[Sub-Dept], Stock.PLU, Stock.Description, Stock.PackSize, Stock.CartonQty,
         Stock.Cartoncost, Stock.RRP, Stock.MinOrderQty, Stock.GSTCode, Stock.FreightFeeValue, Stock.freightFeeFlag,
         Stock.InObnevel, Stock.CostMatch, Stock.PriceMatch, samposplu.Price AS Price,
         samposplu.Cost * Stock.CartonQty AS ObnevelCtnCost, Stock.NoSpecial, Stock.NoPriceDecrease, Stock.ShortDesc
  FROM Stock LEFT JOIN samposplu ON Stock.PLU = samposplu.Barcode;
