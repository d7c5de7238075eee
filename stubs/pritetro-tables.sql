-- Stand-in for the quote tool's database tables, which the quote tool makes, not this library:
-- the tables and columns that the library's SQL names, in their plainest form.
-- Fractional columns are DOUBLE (REAL affinity), which Mono.Data.Sqlite reads as Double.
-- Load it into a new alias through NxCommand.
CREATE TABLE AutoInc (Id TEXT, DBInstallationID DOUBLE, DBVersionID INT, NextNum INT);
CREATE TABLE Customer (Id INTEGER PRIMARY KEY AUTOINCREMENT, OrderId INT DEFAULT 0, Archived BOOLEAN DEFAULT false,
    TradingName TEXT, LegalName TEXT, ABN TEXT, ACN TEXT, CompanyTypeId INT, IndustrySectorId INT, CIDN TEXT,
    YearsEstablished INT, ElteraBusinessUnit TEXT, BALine1 TEXT, BALine2 TEXT, BASuburb TEXT, BAState TEXT,
    BAPostcode TEXT, PALine1 TEXT, PALine2 TEXT, PASuburb TEXT, PAState TEXT, PAPostcode TEXT, PAUseAddress BOOLEAN,
    ContactName TEXT, ContactPhn TEXT, ContactFax TEXT, WebAddress TEXT, AEEmail TEXT);
CREATE TABLE CompanyTypes (Id INT PRIMARY KEY, Description TEXT);
CREATE TABLE BusinessUnitType (Id INT PRIMARY KEY, Description TEXT);
CREATE TABLE IndustrySector (Id INT PRIMARY KEY, Description TEXT);
CREATE TABLE Orders (Id INT PRIMARY KEY, OrderNum INT, OrderSeq INT, CustId INT, EquipRRP DOUBLE, InstallCost DOUBLE,
    FundingType INT, LeaseType INT, VendorId INT, MaintTerm INT, PriceVersion INT);
CREATE TABLE OrderSites (Id INT PRIMARY KEY, OrderId INT, GoodsDesc TEXT, InstallationRRP DOUBLE, EquipDealerParts DOUBLE,
    DealerPartsAmt DOUBLE, InstallComm DOUBLE, EquipComm DOUBLE, EquipRRP DOUBLE, MaintComm DOUBLE, MaintMonth DOUBLE);
CREATE TABLE Site (Id INT PRIMARY KEY, OrderId INT, SiteName TEXT);
CREATE TABLE OrderDiscount (OrderId INT, DiscountGroupId TEXT, Discount DOUBLE);
CREATE TABLE FundingType (Id INT PRIMARY KEY, Description TEXT);
CREATE TABLE LeaseType (Id INT PRIMARY KEY, Description TEXT);
CREATE TABLE Vendor (Id INT PRIMARY KEY, Name TEXT, ProductType TEXT);
CREATE TABLE VendorInfo (VendorID INT, Current BOOLEAN, IsMatched BOOLEAN);
CREATE TABLE OrderSiteSystem (OrderSiteID INT, PartNum TEXT, Qty INT);
CREATE TABLE VendorPart3 (VendorId INT, PartNum TEXT, PriceVersion INT, VendorDesc TEXT, DealerBuyPrice DOUBLE, RRP DOUBLE);
