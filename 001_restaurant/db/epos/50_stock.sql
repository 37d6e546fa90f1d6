-- Back office stock: stock units and items, stock holdings and their locations, menu recipes,
-- suppliers and their price lists, purchase orders, supplier invoices and bank deposits, with the
-- procedures the stock, supplier and invoice screens call (Stock.vb, Supplier.vb, InvoiceInput.vb).
-- Parameters carry the callers' names (without @); table columns are always written with their
-- table's alias, so that a parameter of the same name never stands for a column.

-- ---------------------------------------------------------------- stock
CREATE TABLE StockUnit (
  id INT AUTO_INCREMENT PRIMARY KEY,
  unit VARCHAR(50)
);
-- Ingredients. ServingUnit is the unit they are used in (the stock-in screen reads it as unit);
-- Location and the stock levels are written by the holding screen.
CREATE TABLE stockitems (
  id INT AUTO_INCREMENT PRIMARY KEY,
  item VARCHAR(150),
  ServingUnit VARCHAR(50),
  unit VARCHAR(50) AS (ServingUnit) VIRTUAL,
  Location VARCHAR(100) NOT NULL DEFAULT '',
  CurrentStock INT NOT NULL DEFAULT 0,
  MinimumStock INT NOT NULL DEFAULT 0,
  DefaultStock INT NOT NULL DEFAULT 0
);
CREATE TABLE StockLocation (
  Id INT AUTO_INCREMENT PRIMARY KEY,
  Location VARCHAR(100)
);
INSERT INTO StockLocation (Location) VALUES ('Kitchen'), ('Store Room');
-- Stock holdings: an ingredient (Pid) in a pack "Volume Unit X Pieces" and the boxes, pieces and
-- loose quantity held, TotalStock in serving units.
CREATE TABLE StockSubItems (
  Id INT AUTO_INCREMENT PRIMARY KEY,
  Pid INT NOT NULL,
  Descn VARCHAR(150),
  Volume INT NOT NULL DEFAULT 0,
  Unit VARCHAR(50),
  Pieces INT NOT NULL DEFAULT 0,
  NoofBox INT NOT NULL DEFAULT 0,
  NoofPieces INT NOT NULL DEFAULT 0,
  LooseQty INT NOT NULL DEFAULT 0,
  TotalStock INT NOT NULL DEFAULT 0
);
-- A product's recipe: its ingredients, quantity and cost.
CREATE TABLE MenuIngredients (
  id INT AUTO_INCREMENT PRIMARY KEY,
  Product_Code INT NOT NULL,
  Ing_Id INT NOT NULL,
  Ing_Name VARCHAR(150),
  Unit VARCHAR(50),
  Qty INT NOT NULL DEFAULT 0,
  PerGram DECIMAL(18,8) NOT NULL DEFAULT 0,
  GramAmt DECIMAL(18,8) NOT NULL DEFAULT 0
);

-- ---------------------------------------------------------------- suppliers and purchasing
CREATE TABLE Supplierdetails (
  ID INT AUTO_INCREMENT PRIMARY KEY,
  SupplierId VARCHAR(50) NOT NULL DEFAULT '',
  SupplierName VARCHAR(150) NOT NULL DEFAULT '',
  Address VARCHAR(255) NOT NULL DEFAULT '',
  Town VARCHAR(100) NOT NULL DEFAULT '',
  Country VARCHAR(100) NOT NULL DEFAULT '',
  PostCode VARCHAR(20) NOT NULL DEFAULT '',
  TelNo VARCHAR(50) NOT NULL DEFAULT '',
  MobNo VARCHAR(50) NOT NULL DEFAULT '',
  FaxNo VARCHAR(50) NOT NULL DEFAULT '',
  BankName VARCHAR(100) NOT NULL DEFAULT '',
  AccountHolderName VARCHAR(100) NOT NULL DEFAULT '',
  BranchDetails VARCHAR(255) NOT NULL DEFAULT '',
  BankAccountNo VARCHAR(50) NOT NULL DEFAULT '',
  PaymentMethod VARCHAR(20) NOT NULL DEFAULT '',
  Notes VARCHAR(1000) NOT NULL DEFAULT '',
  EmailAddress VARCHAR(150) NOT NULL DEFAULT '',
  Website VARCHAR(150) NOT NULL DEFAULT ''
);
-- A supplier's price list: an ingredient (Pid, its name kept in Item) bought in a pack of VolPerBox
-- pieces of Volume Unit each, at Price; UnitQty serving units to one Unit; PerGramAmt the cost of
-- one serving unit. SupplierId is the supplier's ID (Supplierdetails.ID) as the screens send it.
CREATE TABLE supplierproduct (
  ID INT AUTO_INCREMENT PRIMARY KEY,
  Pid INT NOT NULL,
  Item VARCHAR(150),
  Unit VARCHAR(50),
  Volume DECIMAL(18,2) NOT NULL DEFAULT 0,
  VolPerBox INT NOT NULL DEFAULT 0,
  Price DECIMAL(18,2) NOT NULL DEFAULT 0,
  SupplierId VARCHAR(50),
  UnitQty INT NOT NULL DEFAULT 0,
  PerGramAmt DECIMAL(18,8) NOT NULL DEFAULT 0
);
-- Purchase order lines (one row per line, the order is its PONo).
CREATE TABLE PurchaseOrder (
  ID INT AUTO_INCREMENT PRIMARY KEY,
  Dates DATETIME,
  PONo VARCHAR(50),
  Orderedby VARCHAR(50),
  Amount DECIMAL(18,2) NOT NULL DEFAULT 0,
  SupplierId VARCHAR(50),
  ItemId INT NOT NULL DEFAULT 0,
  Item VARCHAR(150),
  ItemDesc VARCHAR(150),
  Qty INT NOT NULL DEFAULT 0
);

-- ---------------------------------------------------------------- invoices and bank deposits
CREATE TABLE InvoiceInput (
  ID INT AUTO_INCREMENT PRIMARY KEY,
  Dates DATETIME,
  InvNo INT NOT NULL DEFAULT 0,
  InvDate DATETIME,
  Discount DECIMAL(18,2) NOT NULL DEFAULT 0,
  IncVat DECIMAL(18,2) NOT NULL DEFAULT 0,
  VatAmt DECIMAL(18,2) NOT NULL DEFAULT 0,
  NetVat DECIMAL(18,2) NOT NULL DEFAULT 0,
  IsAddVat BIT NOT NULL DEFAULT 0,
  PaidThrough VARCHAR(20),
  IsPaid BIT NOT NULL DEFAULT 0,
  SupplierId VARCHAR(50),
  Supplier VARCHAR(150)
);
CREATE TABLE BankDeposit (
  ID INT AUTO_INCREMENT PRIMARY KEY,
  Dates DATETIME,
  Amount DECIMAL(18,2) NOT NULL DEFAULT 0
);

DELIMITER //

-- ---------------------------------------------------------------- stock procedures
-- A unit renamed is renamed where it is used: the ingredients, their holdings, recipes and price lists.
CREATE PROCEDURE AddUpdateStockUnit(IN id INT, IN unit VARCHAR(50))
BEGIN
  DECLARE vOldUnit VARCHAR(50);
  IF COALESCE(id, 0) = 0 THEN
    INSERT INTO StockUnit (unit) VALUES (unit);
  ELSE
    SELECT u.unit INTO vOldUnit FROM StockUnit u WHERE u.id = id;
    UPDATE stockitems s SET s.ServingUnit = unit WHERE s.ServingUnit = vOldUnit;
    UPDATE StockSubItems h SET h.Unit = unit WHERE h.Unit = vOldUnit;
    UPDATE MenuIngredients m SET m.Unit = unit WHERE m.Unit = vOldUnit;
    UPDATE supplierproduct p SET p.Unit = unit WHERE p.Unit = vOldUnit;
    UPDATE StockUnit u SET u.unit = unit WHERE u.id = id;
  END IF;
END //

CREATE PROCEDURE DeleteStockUnit(IN id INT)
BEGIN
  DELETE u FROM StockUnit u WHERE u.id = id;
END //

-- id 0: every unit; else that unit (col0 id, col1 unit).
CREATE PROCEDURE GetStockUnit(IN id INT)
BEGIN
  SELECT u.id, u.unit FROM StockUnit u WHERE COALESCE(id, 0) = 0 OR u.id = id ORDER BY u.unit;
END //

CREATE PROCEDURE AddUpdateStockItem(IN id INT, IN item VARCHAR(150), IN Servingunit VARCHAR(50))
BEGIN
  IF COALESCE(id, 0) = 0 THEN
    INSERT INTO stockitems (item, ServingUnit) VALUES (item, Servingunit);
  ELSE
    UPDATE stockitems s SET s.item = item, s.ServingUnit = Servingunit WHERE s.id = id;
    UPDATE MenuIngredients m SET m.Ing_Name = item WHERE m.Ing_Id = id;
    UPDATE supplierproduct p SET p.Item = item WHERE p.Pid = id;
  END IF;
END //

CREATE PROCEDURE DeleteStockItem(IN id INT)
BEGIN
  DELETE s FROM stockitems s WHERE s.id = id;
  DELETE h FROM StockSubItems h WHERE h.Pid = id;
END //

-- SName: "StockItems" (id 0 all ingredients, else that one with its per-gram cost in RS1),
-- "StockManagement" (holdings of ingredient id, 0 = all), "StockLocation", "StockUnit",
-- "StockDelete" (drops holding id).
CREATE PROCEDURE GetRestaurantStockItems(IN id INT, IN SName VARCHAR(50))
BEGIN
  IF SName = 'StockItems' THEN
    SELECT s.id AS Id, s.item AS Item, s.ServingUnit FROM stockitems s
     WHERE COALESCE(id, 0) = 0 OR s.id = id ORDER BY s.item;
    IF COALESCE(id, 0) <> 0 THEN
      SELECT COALESCE((SELECT p.PerGramAmt FROM supplierproduct p WHERE p.Pid = id ORDER BY p.ID DESC LIMIT 1), 0) AS PerGramAmt;
    END IF;
  ELSEIF SName = 'StockManagement' THEN
    SELECT s.item, h.Id AS id, h.Pid, h.Descn, h.Volume, h.Unit AS unit, h.Pieces AS pieces, h.NoofBox AS NoOfBox,
           h.NoofPieces, h.LooseQty, s.ServingUnit, h.TotalStock
      FROM StockSubItems h JOIN stockitems s ON s.id = h.Pid
     WHERE COALESCE(id, 0) = 0 OR h.Pid = id ORDER BY s.item, h.Id;
  ELSEIF SName = 'StockLocation' THEN
    SELECT l.Location, l.Id FROM StockLocation l ORDER BY l.Id;
  ELSEIF SName = 'StockUnit' THEN
    SELECT u.unit AS Unit, u.id FROM StockUnit u ORDER BY u.unit;
  ELSEIF SName = 'StockDelete' THEN
    DELETE h FROM StockSubItems h WHERE h.Id = id;
  END IF;
END //

-- Name: "StockDisplay" (holding IngId with its ingredient's location and levels), "StockUnit"
-- (serving unit of ingredient IngId), "SupplierItem" (the packs ingredient IngId is bought in,
-- as "Volume Unit X Pieces", and the serving units to one unit).
CREATE PROCEDURE GetRestaurantStockManagement(IN IngId INT, IN Name VARCHAR(50))
BEGIN
  IF Name = 'StockDisplay' THEN
    SELECT h.Pid AS pid, h.Descn, h.NoofBox AS NoOfBox, h.NoofPieces, h.LooseQty, h.TotalStock, s.ServingUnit,
           s.Location AS location, s.CurrentStock, s.MinimumStock, s.DefaultStock
      FROM StockSubItems h JOIN stockitems s ON s.id = h.Pid WHERE h.Id = IngId;
  ELSEIF Name = 'StockUnit' THEN
    SELECT s.ServingUnit FROM stockitems s WHERE s.id = IngId;
  ELSEIF Name = 'SupplierItem' THEN
    SELECT DISTINCT CONCAT(CAST(p.Volume AS DOUBLE), ' ', p.Unit, ' X ', p.VolPerBox) AS VolumeName, p.UnitQty AS unitqty
      FROM supplierproduct p WHERE p.Pid = IngId;
  END IF;
END //

CREATE PROCEDURE SearchStockItems(IN item VARCHAR(150))
BEGIN
  SELECT s.id AS Id, s.item AS Item, s.ServingUnit FROM stockitems s WHERE s.item LIKE CONCAT('%', item, '%') ORDER BY s.item;
END //

CREATE PROCEDURE AddUpdateRestaurantStockItems(IN Id INT, IN Pid INT, IN Descn VARCHAR(150), IN Volume INT, IN Unit VARCHAR(50),
  IN Pieces INT, IN NoofBox INT, IN NoofPieces INT, IN LooseQty INT, IN TotalStock INT)
BEGIN
  IF COALESCE(Id, 0) = 0 THEN
    INSERT INTO StockSubItems (Pid, Descn, Volume, Unit, Pieces, NoofBox, NoofPieces, LooseQty, TotalStock)
    VALUES (Pid, Descn, COALESCE(Volume, 0), Unit, COALESCE(Pieces, 0), COALESCE(NoofBox, 0), COALESCE(NoofPieces, 0),
            COALESCE(LooseQty, 0), COALESCE(TotalStock, 0));
  ELSE
    UPDATE StockSubItems h SET h.Pid = Pid, h.Descn = Descn, h.Volume = COALESCE(Volume, 0), h.Unit = Unit,
           h.Pieces = COALESCE(Pieces, 0), h.NoofBox = COALESCE(NoofBox, 0), h.NoofPieces = COALESCE(NoofPieces, 0),
           h.LooseQty = COALESCE(LooseQty, 0), h.TotalStock = COALESCE(TotalStock, 0)
     WHERE h.Id = Id;
  END IF;
END //

-- The ingredient's (Id) location and stock levels.
CREATE PROCEDURE UpdateStockItemsLocations(IN Location VARCHAR(100), IN CurrentStock INT, IN MinimumStock INT,
  IN DefaultStock INT, IN Id INT)
BEGIN
  UPDATE stockitems s SET s.Location = COALESCE(Location, ''), s.CurrentStock = COALESCE(CurrentStock, 0),
         s.MinimumStock = COALESCE(MinimumStock, 0), s.DefaultStock = COALESCE(DefaultStock, 0)
   WHERE s.id = Id;
END //

CREATE PROCEDURE AddUpdateRestaurantMenuIncredient(IN Id INT, IN Product_Code INT, IN Ing_Id INT, IN Ing_Name VARCHAR(150),
  IN Unit VARCHAR(50), IN Qty INT, IN PerGram DECIMAL(18,8), IN GramAmt DECIMAL(18,8))
BEGIN
  IF COALESCE(Id, 0) = 0 THEN
    INSERT INTO MenuIngredients (Product_Code, Ing_Id, Ing_Name, Unit, Qty, PerGram, GramAmt)
    VALUES (Product_Code, Ing_Id, Ing_Name, Unit, COALESCE(Qty, 0), COALESCE(PerGram, 0), COALESCE(GramAmt, 0));
  ELSE
    UPDATE MenuIngredients m SET m.Product_Code = Product_Code, m.Ing_Id = Ing_Id, m.Ing_Name = Ing_Name, m.Unit = Unit,
           m.Qty = COALESCE(Qty, 0), m.PerGram = COALESCE(PerGram, 0), m.GramAmt = COALESCE(GramAmt, 0)
     WHERE m.id = Id;
  END IF;
END //

-- The reorder list: ingredients with a minimum stock and at or below it, with each supplier that sells
-- them (rows of one supplier together), the quantity needed to reach the default stock.
CREATE PROCEDURE GetStockEmail()
BEGIN
  SELECT DISTINCT 'Select' AS Selects, s.id AS ID, s.item AS Item, d.SupplierName, d.EmailAddress, s.CurrentStock,
         s.MinimumStock, GREATEST(s.DefaultStock - s.CurrentStock, 0) AS NeedStock, '' AS Notes
    FROM stockitems s JOIN supplierproduct p ON p.Pid = s.id JOIN Supplierdetails d ON CAST(d.ID AS CHAR) = p.SupplierId
   WHERE s.MinimumStock > 0 AND s.CurrentStock <= s.MinimumStock

   ORDER BY d.SupplierName, d.ID, s.item;
END //

-- The till's stock moves: a product sold ("Minus") or taken back ("Plus") ItemQty times takes its
-- recipe's ingredients out of (or back into) their current stock.
CREATE PROCEDURE AddUpdateEposStocks(IN GetValue VARCHAR(20), IN ItemCode VARCHAR(50), IN ItemQty VARCHAR(20), IN Vol INT,
  IN PerBox INT, IN BuyUnit VARCHAR(50), IN IngredientsId INT, IN NoofBox INT, IN NoofPieces INT, IN Looseqty INT, IN TotalStock INT)
BEGIN
  IF GetValue IN ('Minus', 'Plus') THEN
    UPDATE stockitems s JOIN MenuIngredients m ON m.Ing_Id = s.id
       SET s.CurrentStock = s.CurrentStock + IF(GetValue = 'Plus', 1, -1) * m.Qty * CAST(ItemQty AS SIGNED)
     WHERE m.Product_Code = CAST(ItemCode AS SIGNED);
  END IF;
END //

-- ---------------------------------------------------------------- supplier procedures

CREATE PROCEDURE AddUpdateSupplier(IN id INT, IN SupplierId VARCHAR(50), IN SupplierName VARCHAR(150), IN Address VARCHAR(255),
  IN Town VARCHAR(100), IN Country VARCHAR(100), IN PostCode VARCHAR(20), IN TelNo VARCHAR(50), IN MobNo VARCHAR(50),
  IN FaxNo VARCHAR(50), IN BankName VARCHAR(100), IN AccountHolderName VARCHAR(100), IN BranchDetails VARCHAR(255),
  IN BankAccountNo VARCHAR(50), IN PaymentMethod VARCHAR(20), IN Notes VARCHAR(1000), IN EmailAddress VARCHAR(150),
  IN Website VARCHAR(150))
BEGIN
  IF COALESCE(id, 0) = 0 THEN
    INSERT INTO Supplierdetails (SupplierId, SupplierName, Address, Town, Country, PostCode, TelNo, MobNo, FaxNo, BankName,
                                 AccountHolderName, BranchDetails, BankAccountNo, PaymentMethod, Notes, EmailAddress, Website)
    VALUES (COALESCE(SupplierId, ''), COALESCE(SupplierName, ''), COALESCE(Address, ''), COALESCE(Town, ''),
            COALESCE(Country, ''), COALESCE(PostCode, ''), COALESCE(TelNo, ''), COALESCE(MobNo, ''), COALESCE(FaxNo, ''),
            COALESCE(BankName, ''), COALESCE(AccountHolderName, ''), COALESCE(BranchDetails, ''), COALESCE(BankAccountNo, ''),
            COALESCE(PaymentMethod, ''), COALESCE(Notes, ''), COALESCE(EmailAddress, ''), COALESCE(Website, ''));
  ELSE
    UPDATE Supplierdetails d SET d.SupplierId = COALESCE(SupplierId, ''), d.SupplierName = COALESCE(SupplierName, ''),
           d.Address = COALESCE(Address, ''), d.Town = COALESCE(Town, ''), d.Country = COALESCE(Country, ''),
           d.PostCode = COALESCE(PostCode, ''), d.TelNo = COALESCE(TelNo, ''), d.MobNo = COALESCE(MobNo, ''),
           d.FaxNo = COALESCE(FaxNo, ''), d.BankName = COALESCE(BankName, ''), d.AccountHolderName = COALESCE(AccountHolderName, ''),
           d.BranchDetails = COALESCE(BranchDetails, ''), d.BankAccountNo = COALESCE(BankAccountNo, ''),
           d.PaymentMethod = COALESCE(PaymentMethod, ''), d.Notes = COALESCE(Notes, ''),
           d.EmailAddress = COALESCE(EmailAddress, ''), d.Website = COALESCE(Website, '')
     WHERE d.ID = id;
  END IF;
END //

CREATE PROCEDURE DeleteSupplier(IN id INT)
BEGIN
  DELETE d FROM Supplierdetails d WHERE d.ID = id;
END //

-- CName: "Supplier" (Id 0 all suppliers, else that one), "SupplierItemList" (the price list of
-- supplier SupplierId, with a Purchase button text), "SupplierList" (RS0 the price list of supplier
-- SupplierId, or its entry Id; RS1 that supplier's entry for ingredient Id; SupplierId as the number the
-- supplier boxes select by), "IngredientList" (the
-- recipe of product Id, RS1 its totals), "MenuIngredients" (recipe line Id).
CREATE PROCEDURE GetRestaurantSupplierDetails(IN Id INT, IN SupplierId VARCHAR(50), IN CName VARCHAR(50))
BEGIN
  IF CName = 'Supplier' THEN
    SELECT d.ID, d.SupplierId, d.SupplierName, d.Address, d.Town, d.Country, d.PostCode, d.TelNo, d.MobNo, d.FaxNo,
           d.BankName, d.AccountHolderName, d.BankAccountNo, d.BranchDetails, d.PaymentMethod, d.Notes, d.EmailAddress, d.Website
      FROM Supplierdetails d WHERE COALESCE(Id, 0) = 0 OR d.ID = Id ORDER BY d.SupplierName;
  ELSEIF CName = 'SupplierItemList' THEN
    SELECT p.Item, p.Unit AS unit, p.Volume AS volume, p.VolPerBox AS volperbox, p.Price, p.SupplierId, p.ID,
           p.UnitQty AS unitqty, 'Purchase' AS Purchase
      FROM supplierproduct p WHERE p.SupplierId = TRIM(SupplierId) ORDER BY p.Item;
  ELSEIF CName = 'SupplierList' THEN
    SELECT p.ID, p.Pid AS PId, p.Item, p.Unit, p.Volume, p.VolPerBox, p.Price, CAST(p.SupplierId AS SIGNED) AS SupplierId, p.UnitQty, p.PerGramAmt
      FROM supplierproduct p WHERE p.SupplierId = TRIM(SupplierId) AND (COALESCE(Id, 0) = 0 OR p.ID = Id) ORDER BY p.Item;
    SELECT p.ID, p.Pid AS PId, p.Item, p.Unit, p.Volume, p.VolPerBox, p.Price, CAST(p.SupplierId AS SIGNED) AS SupplierId, p.UnitQty, p.PerGramAmt
      FROM supplierproduct p WHERE p.SupplierId = TRIM(SupplierId) AND p.Pid = Id;
  ELSEIF CName = 'IngredientList' THEN
    SELECT m.Ing_Name, m.Ing_Id, m.Unit, m.Qty, m.id FROM MenuIngredients m WHERE m.Product_Code = Id ORDER BY m.id;
    SELECT SUM(m.PerGram) AS TotalPerGram, SUM(m.Qty) AS TotalGram, SUM(m.GramAmt) AS TotalGramamt
      FROM MenuIngredients m WHERE m.Product_Code = Id;
  ELSEIF CName = 'MenuIngredients' THEN
    SELECT m.Product_Code, m.Ing_Id, m.Unit, m.Qty, m.PerGram, m.GramAmt FROM MenuIngredients m WHERE m.id = Id;
  END IF;
END //

CREATE PROCEDURE AddUpdateRestaurantSupplierProduct(IN id INT, IN Pid INT, IN Unit VARCHAR(50), IN Volume DECIMAL(18,2),
  IN VolPerBox INT, IN Price DECIMAL(18,2), IN SupplierId VARCHAR(50), IN UnitQty INT, IN PerGramAmt DECIMAL(18,8))
BEGIN
  IF COALESCE(id, 0) = 0 THEN
    INSERT INTO supplierproduct (Pid, Item, Unit, Volume, VolPerBox, Price, SupplierId, UnitQty, PerGramAmt)
    VALUES (Pid, (SELECT s.item FROM stockitems s WHERE s.id = Pid), Unit, COALESCE(Volume, 0), COALESCE(VolPerBox, 0),
            COALESCE(Price, 0), SupplierId, COALESCE(UnitQty, 0), COALESCE(PerGramAmt, 0));
  ELSE
    UPDATE supplierproduct p SET p.Pid = Pid, p.Item = (SELECT s.item FROM stockitems s WHERE s.id = Pid), p.Unit = Unit,
           p.Volume = COALESCE(Volume, 0), p.VolPerBox = COALESCE(VolPerBox, 0), p.Price = COALESCE(Price, 0),
           p.SupplierId = SupplierId, p.UnitQty = COALESCE(UnitQty, 0), p.PerGramAmt = COALESCE(PerGramAmt, 0)
     WHERE p.ID = id;
  END IF;
END //

-- A purchase order line: id 0 adds it, else updates line id.
CREATE PROCEDURE AddUpdateRestaurantPurchaseOrderDetails(IN id INT, IN Dates DATETIME, IN PONo VARCHAR(50), IN Orderedby VARCHAR(50),
  IN Amount DECIMAL(18,2), IN SupplierId VARCHAR(50), IN ItemId INT, IN Item VARCHAR(150), IN ItemDesc VARCHAR(150), IN Qty INT,
  IN PName VARCHAR(50))
BEGIN
  IF COALESCE(id, 0) = 0 THEN
    INSERT INTO PurchaseOrder (Dates, PONo, Orderedby, Amount, SupplierId, ItemId, Item, ItemDesc, Qty)
    VALUES (Dates, PONo, Orderedby, COALESCE(Amount, 0), SupplierId, COALESCE(ItemId, 0), Item, ItemDesc, COALESCE(Qty, 0));
  ELSE
    UPDATE PurchaseOrder o SET o.Dates = Dates, o.PONo = PONo, o.Orderedby = Orderedby, o.Amount = COALESCE(Amount, 0),
           o.SupplierId = SupplierId, o.ItemId = COALESCE(ItemId, 0), o.Item = Item, o.ItemDesc = ItemDesc, o.Qty = COALESCE(Qty, 0)
     WHERE o.ID = id;
  END IF;
END //

-- PName: "PurchaseOrder" (orders of supplier Id on the date), "PurchaseOrderDetail" (lines of order POValue on the date).
CREATE PROCEDURE GetRestaurantSupplierPurchaseOrderDetails(IN Id INT, IN PName VARCHAR(50), IN DateValue DATETIME, IN POValue VARCHAR(50))
BEGIN
  IF PName = 'PurchaseOrder' THEN
    SELECT o.PONo, MIN(o.ID) AS Id FROM PurchaseOrder o
     WHERE o.SupplierId = CAST(Id AS CHAR) AND DATE(o.Dates) = DATE(DateValue) GROUP BY o.PONo ORDER BY MIN(o.ID);
  ELSEIF PName = 'PurchaseOrderDetail' THEN
    SELECT o.PONo, o.Item, o.ItemDesc, o.ItemId, o.Qty, o.Amount, o.SupplierId, o.ID, 'Change Quantity' AS ChangePurchase,
           CAST(IF(o.Qty = 0, o.Amount, o.Amount / o.Qty) AS DECIMAL(18,2)) AS SPrice
      FROM PurchaseOrder o WHERE o.PONo = POValue AND DATE(o.Dates) = DATE(DateValue) ORDER BY o.ID;
  END IF;
END //

-- ---------------------------------------------------------------- invoice procedures
-- Id 0: the invoices paid through InvoiceName (ALL = every one); else invoice Id. SupplierId as the number
-- the supplier box selects by.
CREATE PROCEDURE GetRestaurantInvoiceInputDetails(IN Id INT, IN InvoiceName VARCHAR(20))
BEGIN
  SELECT i.ID, i.Dates, i.InvNo, i.InvDate, i.Discount, i.IncVat, i.VatAmt, i.NetVat, i.IsAddVat, i.PaidThrough, i.IsPaid,
         CAST(i.SupplierId AS SIGNED) AS SupplierId, i.Supplier
    FROM InvoiceInput i
   WHERE (COALESCE(Id, 0) <> 0 AND i.ID = Id)
      OR (COALESCE(Id, 0) = 0 AND (COALESCE(InvoiceName, 'ALL') IN ('ALL', '') OR i.PaidThrough = InvoiceName))
   ORDER BY i.InvDate, i.ID;
END //

CREATE PROCEDURE AddUpdateRestaurantInvoiceInput(IN Id INT, IN Supplier VARCHAR(150), IN InvNo INT, IN Dates DATETIME,
  IN InvDate DATETIME, IN Discount DECIMAL(18,2), IN IncVat DECIMAL(18,2), IN VatAmt DECIMAL(18,2), IN NetVat DECIMAL(18,2),
  IN IsAddVat TINYINT, IN PaidThrough VARCHAR(20), IN IsPaid TINYINT, IN SupplierId VARCHAR(50))
BEGIN
  IF COALESCE(Id, 0) = 0 THEN
    INSERT INTO InvoiceInput (Dates, InvNo, InvDate, Discount, IncVat, VatAmt, NetVat, IsAddVat, PaidThrough, IsPaid, SupplierId, Supplier)
    VALUES (Dates, COALESCE(InvNo, 0), InvDate, COALESCE(Discount, 0), COALESCE(IncVat, 0), COALESCE(VatAmt, 0),
            COALESCE(NetVat, 0), COALESCE(IsAddVat, 0), PaidThrough, COALESCE(IsPaid, 0), SupplierId, Supplier);
  ELSE
    UPDATE InvoiceInput i SET i.Dates = Dates, i.InvNo = COALESCE(InvNo, 0), i.InvDate = InvDate,
           i.Discount = COALESCE(Discount, 0), i.IncVat = COALESCE(IncVat, 0), i.VatAmt = COALESCE(VatAmt, 0),
           i.NetVat = COALESCE(NetVat, 0), i.IsAddVat = COALESCE(IsAddVat, 0), i.PaidThrough = PaidThrough,
           i.IsPaid = COALESCE(IsPaid, 0), i.SupplierId = SupplierId, i.Supplier = Supplier
     WHERE i.ID = Id;
  END IF;
END //

-- IsTrue 1: the invoices' total and VAT; 0: what is left to pay on unpaid invoices.
CREATE PROCEDURE GetInvoiceTotal(IN IsTrue TINYINT)
BEGIN
  IF COALESCE(IsTrue, 0) = 1 THEN
    SELECT SUM(i.IncVat) AS Total, SUM(i.VatAmt) AS VatTotal FROM InvoiceInput i;
  ELSE
    SELECT SUM(i.IncVat - i.Discount) AS Unpaid FROM InvoiceInput i WHERE i.IsPaid = 0;
  END IF;
END //

-- The invoices paid through PayMethod (Cash or Bank) and their total.
CREATE PROCEDURE GetInvoicePayment(IN PayMethod VARCHAR(20))
BEGIN
  SELECT i.ID, i.InvDate, i.InvNo, i.Supplier, i.IncVat - i.Discount AS Amount FROM InvoiceInput i WHERE i.PaidThrough = PayMethod ORDER BY i.InvDate;
  SELECT SUM(i.IncVat - i.Discount) AS Total FROM InvoiceInput i WHERE i.PaidThrough = PayMethod;
END //

-- Status: Insert a deposit for the day, Update deposit ID, Delete deposit ID.
CREATE PROCEDURE AddBankDeposit(IN Dates DATETIME, IN Amount DECIMAL(18,2), IN Status VARCHAR(20), IN ID INT)
BEGIN
  IF Status = 'Insert' THEN
    INSERT INTO BankDeposit (Dates, Amount) VALUES (DATE(Dates), COALESCE(Amount, 0));
  ELSEIF Status = 'Update' THEN
    UPDATE BankDeposit d SET d.Dates = DATE(Dates), d.Amount = COALESCE(Amount, 0) WHERE d.ID = ID;
  ELSEIF Status = 'Delete' THEN
    DELETE d FROM BankDeposit d WHERE d.ID = ID;
  END IF;
END //

CREATE PROCEDURE GetBankDeposit(IN FromDate DATETIME, IN ToDate DATETIME)
BEGIN
  SELECT d.Dates, d.Amount, d.ID FROM BankDeposit d WHERE DATE(d.Dates) BETWEEN DATE(FromDate) AND DATE(ToDate) ORDER BY d.Dates;
END //

-- Deposits week by week (Monday to Sunday), latest first.
CREATE PROCEDURE GetViewBankDeposit()
BEGIN
  SELECT CONCAT(DATE_FORMAT(MIN(d.Dates), '%d/%m/%Y'), ' - ', DATE_FORMAT(MAX(d.Dates), '%d/%m/%Y')) AS `Week`,
         SUM(d.Amount) AS `Total Deposit`
    FROM BankDeposit d GROUP BY YEARWEEK(d.Dates, 3) ORDER BY MIN(d.Dates) DESC;
END //

DELIMITER ;
