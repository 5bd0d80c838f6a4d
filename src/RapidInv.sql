-- The database of Rapid Inventory: every table with its relationships, and the rows that a new
-- install needs. Columns stand in the order that DataSet1 and the "Select *" readers expect.

CREATE TABLE [Login] (ID TEXT PRIMARY KEY, Pwd TEXT);
CREATE TABLE [Configure] (RateDiff INTEGER, RateWithVAT BIT);
CREATE TABLE [PrintPreference] (PrintPref TEXT);
CREATE TABLE [Security] (Num BIGINT, Status TEXT);
CREATE TABLE [Exp] (ExpDate DATETIME);

CREATE TABLE [Firm] (FirmId INTEGER PRIMARY KEY, FirmName TEXT, Address TEXT, VATNo TEXT, ContactNo TEXT,
    Email TEXT, CSTNo TEXT, Jurisdiction TEXT, Logo BLOB);

CREATE TABLE [Dealer] (DealerName TEXT PRIMARY KEY, DealerAddress TEXT, VATNo TEXT, ContactNo TEXT);
CREATE TABLE [Buyer] (BuyerName TEXT PRIMARY KEY, BuyerAddress TEXT, VATNo TEXT, ContactNo TEXT);
CREATE TABLE [Goods] (GoodsName TEXT PRIMARY KEY, VAT DOUBLE, Unit TEXT);

CREATE TABLE [PurchaseBill] (BillNo TEXT, BillDate DATETIME,
    NetAmount DOUBLE, TotalTax DOUBLE, GrandTotal DOUBLE, AmountPaid DOUBLE, Due DOUBLE, Mode TEXT, Remark TEXT,
    DealerName TEXT REFERENCES [Dealer](DealerName) ON DELETE CASCADE ON UPDATE CASCADE,
    PRIMARY KEY (BillNo, DealerName), UNIQUE (BillNo, BillDate, DealerName));

-- Opening stock is a line with no bill, date or dealer.
CREATE TABLE [PurchaseDetails] (BillNo TEXT, BillDate DATETIME, DealerName TEXT,
    GoodsName TEXT REFERENCES [Goods](GoodsName) ON UPDATE CASCADE,
    Rate DOUBLE, Qty DOUBLE, Unit TEXT, VAT DOUBLE, VATAmt DOUBLE, Amount DOUBLE, SerialNo TEXT,
    FOREIGN KEY (BillNo, BillDate, DealerName) REFERENCES [PurchaseBill](BillNo, BillDate, DealerName) ON DELETE CASCADE ON UPDATE CASCADE);

CREATE TABLE [SerialNo] (SerialNo TEXT, GoodsName TEXT, PurchaseBillNo TEXT, Rate DOUBLE);

CREATE TABLE [SaleBill] (BillNo INTEGER PRIMARY KEY, BillDate DATETIME,
    Buyer TEXT REFERENCES [Buyer](BuyerName) ON DELETE CASCADE ON UPDATE CASCADE,
    PName TEXT, NetAmount DOUBLE, TotalTax DOUBLE, GrandTotal DOUBLE, InWords TEXT, PaidAmount DOUBLE);

CREATE TABLE [GoodsDescription] (BillNo INTEGER REFERENCES [SaleBill](BillNo) ON DELETE CASCADE,
    GoodsName TEXT REFERENCES [Goods](GoodsName) ON UPDATE CASCADE,
    ActualRate DOUBLE, Rate DOUBLE, Qty DOUBLE, Unit TEXT, Discount INTEGER, DiscountAmt DOUBLE,
    VAT TEXT, VATAmt DOUBLE, Amount DOUBLE, SerialNo TEXT);

CREATE TABLE [Receipt] (ReceiptNo INTEGER PRIMARY KEY, ReceiptDate DATETIME, Amount DOUBLE, Mode TEXT, Remark TEXT,
    Buyer TEXT REFERENCES [Buyer](BuyerName) ON DELETE CASCADE ON UPDATE CASCADE,
    BillNo INTEGER REFERENCES [SaleBill](BillNo) ON DELETE CASCADE,
    InWords TEXT);

CREATE TABLE [GoodsStock] (GoodsName TEXT REFERENCES [Goods](GoodsName) ON UPDATE CASCADE,
    Rate DOUBLE, SerialNo TEXT, Qty DOUBLE);

CREATE TABLE [ExpGroup] (GroupName TEXT PRIMARY KEY);
CREATE TABLE [GainGroup] (GroupName TEXT PRIMARY KEY);
CREATE TABLE [ExpDetails] (SrNo INTEGER PRIMARY KEY,
    Description TEXT REFERENCES [ExpGroup](GroupName) ON DELETE CASCADE ON UPDATE CASCADE,
    TrDate DATETIME, Remark TEXT, Amount DOUBLE);
CREATE TABLE [GainDetails] (SrNo INTEGER PRIMARY KEY,
    Description TEXT REFERENCES [GainGroup](GroupName) ON DELETE CASCADE ON UPDATE CASCADE,
    TrDate DATETIME, Remark TEXT, Amount DOUBLE);

INSERT INTO [Login] VALUES ('admin', 'admin');
INSERT INTO [Configure] VALUES (10, 1);
INSERT INTO [PrintPreference] VALUES ('Blank');
