-- Orders and payment: the menu data the order screen shows (categories, sub-categories,
-- products, attributes, kitchen extras, meal deals, offers), the bills and their lines, the offer
-- work tables, payments, refunds, cancellations, voids, no-sales, cash in/out and float, cards and
-- discount reasons, with the procedures the till calls, written from what the callers send and read.

-- ---------------------------------------------------------------- menu data
-- Categories (Parent_id 0) and their sub-categories (Parent_id = category id).
CREATE TABLE Category (
  Id INT AUTO_INCREMENT PRIMARY KEY,
  Catg_Name VARCHAR(100),
  Parent_id INT NOT NULL DEFAULT 0,
  Description VARCHAR(255),
  Images LONGTEXT,
  CatImage LONGBLOB,
  `Rank` INT NOT NULL DEFAULT 0,
  Catg_Colour VARCHAR(50),
  IsMealDeal TINYINT(1) NOT NULL DEFAULT 0,
  CategoryType VARCHAR(50),
  Categ_Type VARCHAR(50),
  MenuOption VARCHAR(20) DEFAULT 'ALL',
  PrinterId VARCHAR(100),
  Deleted TINYINT(1) NOT NULL DEFAULT 0
);

-- Products. Cost_Price is the till's selling rate (the offer screen reads it as Rate);
-- Product_Price is the same value under the name the up-selling screen reads.
CREATE TABLE Menu (
  product_code INT AUTO_INCREMENT PRIMARY KEY,
  Categ_id INT,
  Product_Name VARCHAR(150),
  Product_Description VARCHAR(255),
  Cost_Price DECIMAL(18,2) NOT NULL DEFAULT 0,
  Product_Price DECIMAL(18,2) AS (Cost_Price) VIRTUAL,
  Selling_Price DECIMAL(18,2) NOT NULL DEFAULT 0,
  Images VARCHAR(255),
  MenuImages LONGBLOB,
  `Rank` INT NOT NULL DEFAULT 0,
  Color VARCHAR(50),
  IsVATAdded TINYINT(1) NOT NULL DEFAULT 0,
  UpSell TINYINT(1) NOT NULL DEFAULT 0,
  UpsellMessage VARCHAR(255),
  Deleted TINYINT(1) NOT NULL DEFAULT 0,
  Attributes VARCHAR(255),
  PrinterId VARCHAR(100),
  Kitchen_Item TINYINT(1) NOT NULL DEFAULT 1,
  prodcount INT NOT NULL DEFAULT 0,
  popup TINYINT(1) NOT NULL DEFAULT 0,
  Happyhours TINYINT(1) NOT NULL DEFAULT 0,
  HappyHourPrice DECIMAL(18,2) NOT NULL DEFAULT 0,
  IsFavourite TINYINT(1) NOT NULL DEFAULT 0,
  Offers VARCHAR(100)
);

-- Attribute groups (e.g. "Size"), their values with a price, and the values a product offers.
CREATE TABLE Attribute (
  Id INT AUTO_INCREMENT PRIMARY KEY,
  AttributeName VARCHAR(100),
  Deleted TINYINT(1) NOT NULL DEFAULT 0
);
CREATE TABLE SubAttribute (
  Id INT AUTO_INCREMENT PRIMARY KEY,
  AttId INT NOT NULL,
  AttName VARCHAR(100),
  Price DECIMAL(18,2) NOT NULL DEFAULT 0,
  Images VARCHAR(255),
  Color VARCHAR(50),
  Deleted TINYINT(1) NOT NULL DEFAULT 0
);
CREATE TABLE MenuAttribute (
  Id INT AUTO_INCREMENT PRIMARY KEY,
  Prod_Id INT NOT NULL,
  Attribute_Id INT NOT NULL,
  Sub_AttributeId INT NOT NULL DEFAULT 0
);

-- Add-ons per product (back office "Sub Menu").
CREATE TABLE popupmenu (
  Id INT AUTO_INCREMENT PRIMARY KEY,
  product_code INT,
  item VARCHAR(150),
  `Rank` INT NOT NULL DEFAULT 0,
  rate DECIMAL(18,2) NOT NULL DEFAULT 0
);

-- Kitchen notes / extras (frmPopUpMenuKitchen).
CREATE TABLE tbl_ExtraKitchenItems (
  id INT AUTO_INCREMENT PRIMARY KEY,
  KitchenExtras VARCHAR(150),
  Price DECIMAL(18,2) NOT NULL DEFAULT 0,
  `rank` INT NOT NULL DEFAULT 0,
  Images VARCHAR(255),
  deleted TINYINT(1) NOT NULL DEFAULT 0
);

-- Meal deals and the sub-categories each deal draws from.
CREATE TABLE MealCategory (
  Id INT AUTO_INCREMENT PRIMARY KEY,
  DealName VARCHAR(150),
  DealCount INT NOT NULL DEFAULT 0,
  DealPrice DECIMAL(18,2) NOT NULL DEFAULT 0,
  Catid INT NOT NULL DEFAULT 0,
  NoofPizzas DECIMAL(18,2) NOT NULL DEFAULT 0,
  NoofDesserts DECIMAL(18,2) NOT NULL DEFAULT 0,
  NoofDrinks DECIMAL(18,2) NOT NULL DEFAULT 0,
  NoofSides DECIMAL(18,2) NOT NULL DEFAULT 0,
  NoofOthers DECIMAL(18,2) NOT NULL DEFAULT 0,
  IsVat TINYINT(1) NOT NULL DEFAULT 0,
  Deleted TINYINT(1) NOT NULL DEFAULT 0
);
CREATE TABLE MealDealItems (
  Id INT AUTO_INCREMENT PRIMARY KEY,
  MealId INT NOT NULL,
  CatId INT NOT NULL
);
-- One row per meal-deal item sold (MealDealReportInsert).
CREATE TABLE MealDealReport (
  Id INT AUTO_INCREMENT PRIMARY KEY,
  MealId INT, Bill_No INT, MealName VARCHAR(150), MealPrice DECIMAL(18,2),
  MealItemId INT, MealItem VARCHAR(150), MItemPrice DECIMAL(18,2), MItemDisPrice DECIMAL(18,2),
  MDate DATETIME, MQty INT
);

-- Multi-buy offers. The order screen reads `Select * from Offers` by position:
-- 0 Id, 1 OfferName, 2 BuyProduct, 3 Buy, 4 OfferCategory, 5 Offer, 6 OfferedBy.
CREATE TABLE Offers (
  Id INT AUTO_INCREMENT PRIMARY KEY,
  OfferName VARCHAR(150),
  BuyProduct VARCHAR(20),
  Buy DECIMAL(18,2) NOT NULL DEFAULT 0,
  OfferCategory VARCHAR(10),
  Offer DECIMAL(18,2) NOT NULL DEFAULT 0,
  OfferedBy VARCHAR(20),
  Pricing DECIMAL(18,2) NOT NULL DEFAULT 0,
  StartDate DATETIME,
  EndDate DATETIME,
  Deleted TINYINT(1) NOT NULL DEFAULT 0
);
CREATE TABLE OfferProduct (
  Id INT AUTO_INCREMENT PRIMARY KEY,
  DisId INT NOT NULL,
  CatId INT NOT NULL DEFAULT 0,
  product_code INT NOT NULL,
  AttributeId INT NOT NULL DEFAULT 0,
  ProdName VARCHAR(150)
);

-- Order-level special offers and their free products (frmSpecialOfferProductPopup).
CREATE TABLE SpecialOffers (
  SP_Id INT AUTO_INCREMENT PRIMARY KEY,
  SP_OfferName VARCHAR(150),
  TakeOutOffer VARCHAR(100),
  OrderAmount DECIMAL(18,2) NOT NULL DEFAULT 0,
  DiscountAmount DECIMAL(18,2) NOT NULL DEFAULT 0,
  CategoryId INT NOT NULL DEFAULT 0,
  ProductId INT NOT NULL DEFAULT 0,
  product_Code VARCHAR(255),
  DiscountType VARCHAR(20),
  Status TINYINT(1) NOT NULL DEFAULT 1,
  Offer_Start_Date DATETIME,
  Offer_End_Date DATETIME,
  deleted TINYINT(1) NOT NULL DEFAULT 0
);
CREATE TABLE SpecialOffersProduct (
  Id INT AUTO_INCREMENT PRIMARY KEY,
  SP_Id INT NOT NULL DEFAULT 0,
  CategoryId INT NOT NULL DEFAULT 0,
  Sub_Id INT NOT NULL,
  Flag TINYINT(1) NOT NULL DEFAULT 0
);

-- Up-selling: for a product marked UpSell, the products to offer with it
-- (frmUpSelling inserts with `values (@UpSellProductId,@ProductId)`: two columns only).
CREATE TABLE UpSellMenu (
  UpSellProductId INT NOT NULL,
  ProductId INT NOT NULL
);

-- ---------------------------------------------------------------- bills
CREATE TABLE Billing (
  Bill_No INT PRIMARY KEY,
  Bill_Date DATETIME,
  OrderType VARCHAR(20),
  CusId INT NOT NULL DEFAULT 0,
  Staff_Code VARCHAR(50),
  StaffName VARCHAR(100),
  Status VARCHAR(20) NOT NULL DEFAULT 'Pending',
  Start_Time DATETIME,
  OrderTime DATETIME,
  End_Time DATETIME,
  Till INT NOT NULL DEFAULT 0,
  Table_No INT NOT NULL DEFAULT 0,
  AreaId INT NOT NULL DEFAULT 0,
  SeatNo INT NOT NULL DEFAULT 0,
  XStatus VARCHAR(20) NOT NULL DEFAULT 'Pending',
  ZStatus VARCHAR(20) NOT NULL DEFAULT 'Pending',
  Total_Amt DECIMAL(18,2) NOT NULL DEFAULT 0,
  Paid_Amt DECIMAL(18,2) NOT NULL DEFAULT 0,
  VatAmt DECIMAL(18,2) NOT NULL DEFAULT 0,
  Balance_Amt DECIMAL(18,2) NOT NULL DEFAULT 0,
  Discount DECIMAL(18,2) NOT NULL DEFAULT 0,
  Tips DECIMAL(18,2) NOT NULL DEFAULT 0,
  Service_Charge DECIMAL(18,2) NOT NULL DEFAULT 0,
  DelCharge DECIMAL(18,2) NOT NULL DEFAULT 0,
  Cash DECIMAL(18,2) NOT NULL DEFAULT 0,
  Card DECIMAL(18,2) NOT NULL DEFAULT 0,
  Reedem DECIMAL(18,2) NOT NULL DEFAULT 0,
  Pay_Type VARCHAR(20),
  Card_Type VARCHAR(50),
  Free_Product VARCHAR(10) NOT NULL DEFAULT 'False',
  RefundAmount DECIMAL(18,2) NOT NULL DEFAULT 0,
  Reason VARCHAR(255),
  Driver_Id INT NOT NULL DEFAULT 0,
  Driver_Notes VARCHAR(255)
);

-- Lines not yet sent to the kitchen (TempSelectedItem) and the bill's lines (SelectedItem: sent
-- to the kitchen, or moved over at payment, keeping its Id: a line's Id is one line of one bill in
-- either table, as the order screen's line actions take it). PopupCount ties attribute lines to their product,
-- itemno numbers the products of a bill (kitchen extras carry their product's itemno), Mealid
-- ties meal-deal items to their deal line.
CREATE TABLE TempSelectedItem (
  Id INT AUTO_INCREMENT PRIMARY KEY,
  Bill_No INT NOT NULL,
  Bill_Date DATETIME,
  Item VARCHAR(255),
  Item_Code INT NOT NULL DEFAULT 0,
  Qty INT NOT NULL DEFAULT 0,
  Amount DECIMAL(18,2) NOT NULL DEFAULT 0,
  VatAmt DECIMAL(18,2) NOT NULL DEFAULT 0,
  Income_Date DATETIME,
  IsVATAdded TINYINT(1) NOT NULL DEFAULT 0,
  Staffcode VARCHAR(50),
  PrinterId VARCHAR(100),
  Till INT NOT NULL DEFAULT 0,
  Temp_Id INT NOT NULL DEFAULT 0,
  Mealid INT NOT NULL DEFAULT 0,
  CatName VARCHAR(100),
  Half INT NOT NULL DEFAULT 0,
  PopupCount INT NOT NULL DEFAULT 0,
  FullName VARCHAR(255),
  CatRank INT NOT NULL DEFAULT 0,
  itemno INT NOT NULL DEFAULT 0
);
CREATE TABLE SelectedItem LIKE TempSelectedItem;

-- Offer work tables (frmEposOfferProduct).
CREATE TABLE TempOffersSelectedItem (
  Id INT AUTO_INCREMENT PRIMARY KEY,
  Bill_No INT, Bill_Date DATETIME, Item VARCHAR(255), Item_code INT, Qty INT,
  Amount DECIMAL(18,2) NOT NULL DEFAULT 0, IsVATAdded TINYINT(1) NOT NULL DEFAULT 0,
  Staffcode VARCHAR(50), PrinterId VARCHAR(100), Till INT, VatAmt DECIMAL(18,2) NOT NULL DEFAULT 0,
  Income_Date DATETIME, MealOfferId INT NOT NULL DEFAULT 0
);
CREATE TABLE TempOrderOffer (
  id INT AUTO_INCREMENT PRIMARY KEY,
  Bill_No INT, SelectedItemId INT, product_code INT, OfferId INT,
  BuyProduct VARCHAR(20), BuyCount INT NOT NULL DEFAULT 0
);
CREATE TABLE OrderOffer (
  Id INT AUTO_INCREMENT PRIMARY KEY,
  OfferId INT, OrderDetId INT, Comment VARCHAR(255)
);

-- ---------------------------------------------------------------- money
CREATE TABLE Refund (
  Id INT AUTO_INCREMENT PRIMARY KEY,
  Bill_No INT, Bill_Date DATETIME, Item VARCHAR(255), Qty INT, Amount DECIMAL(18,2),
  Item_Code VARCHAR(50), Staff_Code VARCHAR(50), Income_Date DATETIME, Till INT,
  Pay_Type VARCHAR(20), Reason VARCHAR(255), Card_Type VARCHAR(50), Status VARCHAR(20),
  XStatus VARCHAR(20) NOT NULL DEFAULT 'Pending', ZStatus VARCHAR(20) NOT NULL DEFAULT 'Pending'
);
CREATE TABLE Cancellation (
  Id INT AUTO_INCREMENT PRIMARY KEY,
  Bill_No INT, Reason VARCHAR(255), Cancel_Date DATETIME, Type VARCHAR(50),
  XStatus VARCHAR(20) NOT NULL DEFAULT 'Pending', ZStatus VARCHAR(20) NOT NULL DEFAULT 'Pending'
);
CREATE TABLE Void (
  Id INT AUTO_INCREMENT PRIMARY KEY,
  Bill_No INT, Bill_Date DATETIME, Item VARCHAR(255), Qty INT, Amount DECIMAL(18,2),
  Staff_Code VARCHAR(50), Till INT, Income_Date DATETIME,
  XStatus VARCHAR(20) NOT NULL DEFAULT 'Pending', ZStatus VARCHAR(20) NOT NULL DEFAULT 'Pending'
);
CREATE TABLE NoSale (
  Id INT AUTO_INCREMENT PRIMARY KEY,
  Staff_Code VARCHAR(50), DateOpened DATETIME, Till INT,
  XStatus VARCHAR(20) NOT NULL DEFAULT 'Pending', ZStatus VARCHAR(20) NOT NULL DEFAULT 'Pending'
);
-- Cash taken out of / put in the drawer (frmCashInout grid: Id, date, cashin, cashout, total,
-- reason, till, StaffCode, XStatus, status, ZStatus, totalCashInHand).
CREATE TABLE cashout (
  Id INT AUTO_INCREMENT PRIMARY KEY,
  `date` DATETIME, cashin DECIMAL(18,2) NOT NULL DEFAULT 0, cashout DECIMAL(18,2) NOT NULL DEFAULT 0,
  total DECIMAL(18,2) NOT NULL DEFAULT 0, reason VARCHAR(255), till INT, StaffCode VARCHAR(50),
  XStatus VARCHAR(20) NOT NULL DEFAULT 'Pending', status INT NOT NULL DEFAULT 0,
  ZStatus VARCHAR(20) NOT NULL DEFAULT 'Pending', totalCashInHand DECIMAL(18,2) NOT NULL DEFAULT 0
);
CREATE TABLE FloatDetails (
  Id INT AUTO_INCREMENT PRIMARY KEY,
  DateValue DATETIME, Till INT, Float_Amount DECIMAL(18,2) NOT NULL DEFAULT 0,
  StaffCode VARCHAR(50), Status VARCHAR(20), XStatus VARCHAR(20) NOT NULL DEFAULT 'Pending',
  ZStatus VARCHAR(20) NOT NULL DEFAULT 'Pending'
);
CREATE TABLE Cards (
  id INT AUTO_INCREMENT PRIMARY KEY,
  CardName VARCHAR(100),
  `Rank` INT NOT NULL DEFAULT 0
);
CREATE TABLE DiscountReason (
  Id INT AUTO_INCREMENT PRIMARY KEY,
  DiscountReason VARCHAR(150),
  DiscountPercent DECIMAL(18,2) NOT NULL DEFAULT 0
);

-- ---------------------------------------------------------------- procedures
-- Parameters carry the callers' names (without @). Inside, table columns are always written with
-- their table's alias, so that a parameter of the same name never stands for a column.
DELIMITER //

-- Bill numbers: "GetBillno" the bill's total (a pending bill counts its lines), till and status;
-- Billing.Total_Amt is kept without VAT (VatAmt beside it), as the cash screen and the discount read it;
-- "Delete" drops an empty pending bill; "GetNewBillno" the next free number.
CREATE PROCEDURE AddGetBillno(IN Billno VARCHAR(50), IN GetValue VARCHAR(50), IN Till VARCHAR(20))
BEGIN
  IF GetValue = 'GetBillno' THEN
    SELECT CAST(IF(b.Status = 'Pending',
                   (SELECT COALESCE(SUM(t.Qty * t.Amount), 0) FROM TempSelectedItem t WHERE t.Bill_No = b.Bill_No)
                 + (SELECT COALESCE(SUM(s.Qty * s.Amount), 0) FROM SelectedItem s WHERE s.Bill_No = b.Bill_No),
                   b.Total_Amt) AS DECIMAL(18,2)) AS Total_Amt, b.Till, b.Status
      FROM Billing b WHERE b.Bill_No = CAST(Billno AS SIGNED);
  ELSEIF GetValue = 'Delete' THEN
    DELETE b FROM Billing b WHERE b.Bill_No = CAST(Billno AS SIGNED) AND b.Status = 'Pending'
      AND NOT EXISTS (SELECT 1 FROM TempSelectedItem t WHERE t.Bill_No = b.Bill_No)
      AND NOT EXISTS (SELECT 1 FROM SelectedItem s WHERE s.Bill_No = b.Bill_No);
  ELSEIF GetValue = 'GetNewBillno' THEN
    SELECT COALESCE(MAX(b.Bill_No), 0) + 1 AS Billno FROM Billing b;
  END IF;
END //

-- Opens (or re-opens) a bill.
CREATE PROCEDURE AddUpdateEposBilling(IN OrderType VARCHAR(20), IN BillNo VARCHAR(50), IN BillDate DATETIME,
  IN CusId VARCHAR(50), IN StaffCode VARCHAR(50), IN Status VARCHAR(20), IN StartTime DATETIME, IN OrderTime DATETIME,
  IN Till INT, IN TableNo INT, IN XStatus VARCHAR(20), IN ZStatus VARCHAR(20), IN StaffName VARCHAR(100),
  IN AreaId INT, IN SeatNo INT, IN DelCharge DECIMAL(18,2))
BEGIN
  INSERT INTO Billing (Bill_No, Bill_Date, OrderType, CusId, Staff_Code, StaffName, Status, Start_Time, OrderTime,
                       Till, Table_No, AreaId, SeatNo, XStatus, ZStatus, DelCharge)
  VALUES (CAST(BillNo AS SIGNED), BillDate, OrderType, COALESCE(CAST(NULLIF(CusId, '') AS SIGNED), 0), StaffCode, StaffName,
          Status, StartTime, OrderTime, COALESCE(Till, 0), COALESCE(TableNo, 0), COALESCE(AreaId, 0), COALESCE(SeatNo, 0),
          XStatus, ZStatus, COALESCE(DelCharge, 0))
  ON DUPLICATE KEY UPDATE OrderType = VALUES(OrderType), CusId = VALUES(CusId), Staff_Code = VALUES(Staff_Code),
    StaffName = VALUES(StaffName), Status = VALUES(Status), OrderTime = VALUES(OrderTime), Till = VALUES(Till),
    Table_No = VALUES(Table_No), AreaId = VALUES(AreaId), SeatNo = VALUES(SeatNo), DelCharge = VALUES(DelCharge);
END //

-- The order lines. CatType picks the work:
--  "TempSelectedItem" adds a line; "DeletePop" removes an attribute line of bill Bill_No;
--  "UpdateQty" sets a line's quantity, rate and VAT; "UpdateHalf" makes it a
--  half item; "GetTempSelectedId" returns the line if it is not yet sent (RS0), its item code and
--  meal (RS1, a line outside a meal is its own meal) and the lines of meal Id (RS2);
--  "DeleteTempSelectedItem" / "DeleteSelectedItem" remove an unsent / sent line with its attribute
--  and kitchen-extra lines; "LoadTempOrder" / "LoadOldOrder" list the unsent / sent lines of Bill_No
--  in the order screen's grid columns.
CREATE PROCEDURE AddUpdateRestaurantSelectedItem(IN Id INT, IN Bill_No INT, IN Bill_Date DATETIME, IN Item VARCHAR(255),
  IN Item_code INT, IN Qty INT, IN VatAmt DECIMAL(18,2), IN Amount DECIMAL(18,2), IN Income_Date DATETIME,
  IN IsVATAdded TINYINT, IN Staffcode VARCHAR(50), IN PrinterId VARCHAR(100), IN Temp_Id INT, IN Till INT,
  IN CatType VARCHAR(50), IN PopupCount INT, IN itemno INT, IN Half INT)
BEGIN
  DECLARE vBill, vItemNo INT;
  IF CatType = 'TempSelectedItem' THEN
    INSERT INTO TempSelectedItem (Bill_No, Bill_Date, Item, Item_Code, Qty, Amount, VatAmt, Income_Date, IsVATAdded,
                                  Staffcode, PrinterId, Till, Temp_Id, PopupCount, itemno, Half)
    VALUES (Bill_No, Bill_Date, Item, COALESCE(Item_code, 0), COALESCE(Qty, 0), COALESCE(Amount, 0), COALESCE(VatAmt, 0),
            Income_Date, COALESCE(IsVATAdded, 0), Staffcode, PrinterId, COALESCE(Till, 0), COALESCE(Temp_Id, 0),
            COALESCE(PopupCount, 0), COALESCE(itemno, 0), COALESCE(Half, 0));
  ELSEIF CatType = 'DeletePop' THEN
    SELECT MAX(t.Id) INTO vItemNo FROM TempSelectedItem t
     WHERE t.Item = Item AND t.Item_Code = Item_code AND t.PopupCount = COALESCE(PopupCount, 0)
       AND t.Bill_No = Bill_No;
    DELETE t FROM TempSelectedItem t WHERE t.Id = vItemNo;
  ELSEIF CatType = 'UpdateQty' THEN
    UPDATE TempSelectedItem t SET t.Qty = Qty, t.Amount = Amount, t.VatAmt = VatAmt WHERE t.Id = Id;
  ELSEIF CatType = 'UpdateHalf' THEN
    UPDATE TempSelectedItem t SET t.Item = Item, t.Amount = Amount, t.VatAmt = VatAmt, t.Qty = Qty, t.Half = 1 WHERE t.Id = Id;
  ELSEIF CatType = 'GetTempSelectedId' THEN
    SELECT t.* FROM TempSelectedItem t WHERE t.Id = Id;
    SELECT t.Item_Code AS item_code, IF(t.Mealid = 0, t.Id, t.Mealid) AS MealId FROM TempSelectedItem t WHERE t.Id = Id;
    SELECT t.Id, t.Item_Code AS Item_code FROM TempSelectedItem t WHERE Id <> 0 AND (t.Id = Id OR t.Mealid = Id);
  ELSEIF CatType = 'DeleteTempSelectedItem' THEN
    SELECT t.Bill_No, t.itemno INTO vBill, vItemNo FROM TempSelectedItem t WHERE t.Id = Id AND t.PopupCount = 0;
    DELETE t FROM TempSelectedItem t
     WHERE t.Id = Id OR (vItemNo > 0 AND t.Bill_No = vBill AND ((t.itemno = vItemNo AND t.PopupCount > 0)
                                                              OR (t.itemno = 0 AND t.PopupCount = vItemNo)));
  ELSEIF CatType = 'DeleteSelectedItem' THEN
    SELECT s.Bill_No, s.itemno INTO vBill, vItemNo FROM SelectedItem s WHERE s.Id = Id AND s.PopupCount = 0;
    DELETE s FROM SelectedItem s
     WHERE s.Id = Id OR (vItemNo > 0 AND s.Bill_No = vBill AND ((s.itemno = vItemNo AND s.PopupCount > 0)
                                                              OR (s.itemno = 0 AND s.PopupCount = vItemNo)));
  ELSEIF CatType = 'LoadTempOrder' THEN
    SELECT t.Qty, t.Item AS item, t.Amount AS rate, CAST(t.Qty * t.Amount AS DECIMAL(18,2)) AS total,
           t.Item_Code AS item_code, t.Id AS id, t.IsVATAdded AS IsVatAdded, t.PrinterId, t.VatAmt AS vatamt, t.itemno
      FROM TempSelectedItem t WHERE t.Bill_No = Bill_No
     ORDER BY COALESCE((SELECT MIN(p.Id) FROM TempSelectedItem p WHERE p.Bill_No = t.Bill_No AND p.PopupCount = 0
                         AND p.itemno > 0 AND p.itemno = IF(t.itemno > 0, t.itemno, t.PopupCount)), t.Id), t.Id;
  ELSEIF CatType = 'LoadOldOrder' THEN
    SELECT s.Qty, s.Item AS item, s.Amount AS rate, CAST(s.Qty * s.Amount AS DECIMAL(18,2)) AS total,
           s.Item_Code AS item_code, s.Id AS id, s.IsVATAdded AS IsVatAdded, s.PrinterId, s.VatAmt AS vatamt, s.itemno
      FROM SelectedItem s WHERE s.Bill_No = Bill_No
     ORDER BY COALESCE((SELECT MIN(p.Id) FROM SelectedItem p WHERE p.Bill_No = s.Bill_No AND p.PopupCount = 0
                         AND p.itemno > 0 AND p.itemno = IF(s.itemno > 0, s.itemno, s.PopupCount)), s.Id), s.Id;
  END IF;
END //

-- A sent line taken off a bill ("InsertVoid").
CREATE PROCEDURE AddGetVoid(IN GetValue VARCHAR(50), IN Bill_no INT, IN Bill_Date DATETIME, IN Item VARCHAR(255),
  IN Qty INT, IN Amount DECIMAL(18,2), IN Staffcode VARCHAR(50), IN Till INT)
BEGIN
  IF GetValue = 'InsertVoid' THEN
    INSERT INTO Void (Bill_No, Bill_Date, Item, Qty, Amount, Staff_Code, Till, Income_Date)
    VALUES (Bill_no, Bill_Date, Item, Qty, Amount, Staffcode, Till, NOW());
  END IF;
END //

-- Leaving the order screen: "GetTempBillno" returns the bill when it holds no line at all;
-- "GetSelecteditem" its lines; "DeleteBillno" drops an empty pending bill (Reason empty) or cancels
-- the bill with its lines (Reason given).
CREATE PROCEDURE OrderCancellation(IN GetValue VARCHAR(50), IN Billno INT, IN Reason VARCHAR(255))
BEGIN
  IF GetValue = 'GetTempBillno' THEN
    SELECT b.Bill_No FROM Billing b WHERE b.Bill_No = Billno
       AND NOT EXISTS (SELECT 1 FROM TempSelectedItem t WHERE t.Bill_No = b.Bill_No)
       AND NOT EXISTS (SELECT 1 FROM SelectedItem s WHERE s.Bill_No = b.Bill_No);
  ELSEIF GetValue = 'GetSelecteditem' THEN
    SELECT t.Id, t.Item, t.Qty, t.Amount FROM TempSelectedItem t WHERE t.Bill_No = Billno
    UNION ALL SELECT s.Id, s.Item, s.Qty, s.Amount FROM SelectedItem s WHERE s.Bill_No = Billno;
  ELSEIF GetValue = 'DeleteBillno' THEN
    IF COALESCE(Reason, '') = '' THEN
      DELETE t FROM TempSelectedItem t WHERE t.Bill_No = Billno;
      DELETE b FROM Billing b WHERE b.Bill_No = Billno AND b.Status = 'Pending';
    ELSE
      INSERT INTO SelectedItem (Id, Bill_No, Bill_Date, Item, Item_Code, Qty, Amount, VatAmt, Income_Date, IsVATAdded, Staffcode,
                                PrinterId, Till, Temp_Id, Mealid, CatName, Half, PopupCount, FullName, CatRank, itemno)
      SELECT t.Id, t.Bill_No, t.Bill_Date, t.Item, t.Item_Code, t.Qty, t.Amount, t.VatAmt, t.Income_Date, t.IsVATAdded, t.Staffcode,
             t.PrinterId, t.Till, t.Temp_Id, t.Mealid, t.CatName, t.Half, t.PopupCount, t.FullName, t.CatRank, t.itemno
        FROM TempSelectedItem t WHERE t.Bill_No = Billno ORDER BY t.Id;
      DELETE t FROM TempSelectedItem t WHERE t.Bill_No = Billno;
      UPDATE Billing b SET b.Status = 'Cancellation', b.Reason = Reason, b.End_Time = NOW(),
             b.Total_Amt = (SELECT COALESCE(SUM(s.Qty * (s.Amount - s.VatAmt)), 0) FROM SelectedItem s WHERE s.Bill_No = Billno),
             b.VatAmt = (SELECT COALESCE(SUM(s.Qty * s.VatAmt), 0) FROM SelectedItem s WHERE s.Bill_No = Billno)
       WHERE b.Bill_No = Billno;
    END IF;
  END IF;
END //

-- The cancellation record (reason, date, type); Type "GetSelecteditem" lists the bill's lines.
CREATE PROCEDURE InsertCancellation(IN BillNo INT, IN Reason VARCHAR(255), IN DateValue VARCHAR(50), IN Type VARCHAR(50))
BEGIN
  IF Type = 'GetSelecteditem' THEN
    SELECT s.Id, s.Item, s.Qty, s.Amount FROM SelectedItem s WHERE s.Bill_No = BillNo;
  ELSE
    INSERT INTO Cancellation (Bill_No, Reason, Cancel_Date, Type)
    VALUES (BillNo, Reason, COALESCE(CAST(DateValue AS DATETIME), NOW()), Type);
  END IF;
END //

-- Payment: "AddSelectedItem" moves the bill's unsent lines onto the bill; "UpdateBilling" /
-- "UpdateBillingPayLater" write the totals, the tender split and the status.
CREATE PROCEDURE AddPaymentDetails(IN GetValue VARCHAR(50), IN Billno INT, IN TableNo INT, IN TotalAmt DECIMAL(18,2),
  IN Paid_Amt DECIMAL(18,2), IN VatAmt DECIMAL(18,2), IN Balance_Amt DECIMAL(18,2), IN Staff_Code VARCHAR(50),
  IN Status VARCHAR(20), IN PayType VARCHAR(20), IN CardType VARCHAR(50), IN EndTime DATETIME, IN Discount DECIMAL(18,2),
  IN Tips DECIMAL(18,2), IN ServiceCharge DECIMAL(18,2), IN DelCharge DECIMAL(18,2), IN Cash DECIMAL(18,2),
  IN Card DECIMAL(18,2), IN Reedem DECIMAL(18,2))
BEGIN
  IF GetValue = 'AddSelectedItem' THEN
    INSERT INTO SelectedItem (Id, Bill_No, Bill_Date, Item, Item_Code, Qty, Amount, VatAmt, Income_Date, IsVATAdded, Staffcode,
                              PrinterId, Till, Temp_Id, Mealid, CatName, Half, PopupCount, FullName, CatRank, itemno)
    SELECT t.Id, t.Bill_No, t.Bill_Date, t.Item, t.Item_Code, t.Qty, t.Amount, t.VatAmt, t.Income_Date, t.IsVATAdded, t.Staffcode,
           t.PrinterId, t.Till, t.Temp_Id, t.Mealid, t.CatName, t.Half, t.PopupCount, t.FullName, t.CatRank, t.itemno
      FROM TempSelectedItem t WHERE t.Bill_No = Billno ORDER BY t.Id;
    DELETE t FROM TempSelectedItem t WHERE t.Bill_No = Billno;
  ELSEIF GetValue IN ('UpdateBilling', 'UpdateBillingPayLater') THEN
    UPDATE Billing b SET b.Total_Amt = TotalAmt, b.Paid_Amt = Paid_Amt, b.VatAmt = VatAmt, b.Balance_Amt = Balance_Amt,
           b.Discount = Discount, b.Tips = Tips, b.Service_Charge = ServiceCharge, b.DelCharge = DelCharge,
           b.Cash = Cash, b.Card = Card, b.Reedem = Reedem, b.Status = Status, b.Pay_Type = PayType,
           b.Card_Type = CardType, b.End_Time = EndTime
     WHERE b.Bill_No = Billno;
  END IF;
END //

-- Refunds of the report date's bills.
CREATE PROCEDURE GetBillNotoRefund(IN `Date` DATETIME)
BEGIN
  SELECT b.Bill_No AS bill_no FROM Billing b
   WHERE DATE(b.Bill_Date) = DATE(`Date`) AND b.Status IN ('Completed', 'Refunded')
     AND EXISTS (SELECT 1 FROM SelectedItem s WHERE s.Bill_No = b.Bill_No)
   ORDER BY b.Bill_No;
END //

CREATE PROCEDURE GetBillItem(IN BillNo INT, IN GetValue VARCHAR(50))
BEGIN
  IF GetValue = 'GetItem' THEN
    SELECT s.Item AS item, s.Qty, CAST(s.Qty * s.Amount AS DECIMAL(18,2)) AS amount, s.Id, s.Item_Code
      FROM SelectedItem s WHERE s.Bill_No = BillNo AND s.Qty > 0 ORDER BY s.Id;
  ELSEIF GetValue = 'GetTotalAmt' THEN
    SELECT b.Total_Amt + b.VatAmt AS Total_Amt, b.RefundAmount FROM Billing b WHERE b.Bill_No = BillNo;
  END IF;
END //

-- "AddRefund" one refunded line (Status '1' until its receipt is printed); "DeleteSelectedItem" the
-- line taken off the bill (Id); "UpdateBilling" adds Amount to the bill's refund; "UpdateRefund"
-- closes the bill's open refund lines.
CREATE PROCEDURE AddRefund(IN Id INT, IN GetValue VARCHAR(50), IN BillNo INT, IN BillDate DATETIME, IN Itemname VARCHAR(255),
  IN Qty INT, IN Amount DECIMAL(18,2), IN ItemCode VARCHAR(50), IN StaffCode VARCHAR(50), IN IncomeDate DATETIME, IN Till INT,
  IN PayType VARCHAR(20), IN Reason VARCHAR(255), IN CardType VARCHAR(50), IN Status VARCHAR(20), IN XStatus VARCHAR(20),
  IN ZStatus VARCHAR(20))
BEGIN
  IF GetValue = 'AddRefund' THEN
    INSERT INTO Refund (Bill_No, Bill_Date, Item, Qty, Amount, Item_Code, Staff_Code, Income_Date, Till, Pay_Type, Reason,
                        Card_Type, Status, XStatus, ZStatus)
    VALUES (BillNo, BillDate, Itemname, Qty, Amount, ItemCode, StaffCode, IncomeDate, Till, PayType, Reason, CardType,
            Status, COALESCE(NULLIF(XStatus, ''), 'Pending'), COALESCE(NULLIF(ZStatus, ''), 'Pending'));
  ELSEIF GetValue = 'DeleteSelectedItem' THEN
    DELETE s FROM SelectedItem s WHERE s.Id = Id;
  ELSEIF GetValue = 'UpdateBilling' THEN
    UPDATE Billing b SET b.RefundAmount = b.RefundAmount + Amount,
           b.Status = IF(EXISTS (SELECT 1 FROM SelectedItem s WHERE s.Bill_No = BillNo AND s.Qty > 0), b.Status, 'Refunded')
     WHERE b.Bill_No = BillNo;
  ELSEIF GetValue = 'UpdateRefund' THEN
    UPDATE Refund r SET r.Status = 'Refunded' WHERE r.Bill_No = BillNo AND r.Status = '1';
  END IF;
END //

-- The refund receipt: RS0 the bill, RS1 its open refund lines, RS2 the bill total, RS3 the refund.
CREATE PROCEDURE GetRefundReceipt(IN Billno INT, IN StaffCode VARCHAR(50), IN PayType VARCHAR(20))
BEGIN
  SELECT b.* FROM Billing b WHERE b.Bill_No = Billno;
  SELECT r.Bill_No, r.Item, r.Qty, r.Amount, r.Id, r.Staff_Code, r.Till FROM Refund r
   WHERE r.Bill_No = Billno AND r.Status = '1' ORDER BY r.Id;
  SELECT b.Total_Amt + b.VatAmt AS Total FROM Billing b WHERE b.Bill_No = Billno;
  SELECT CAST(COALESCE(SUM(r.Qty * r.Amount), 0) AS DECIMAL(18,2)) AS Total FROM Refund r
   WHERE r.Bill_No = Billno AND r.Status = '1';
END //

-- Drawer opened without a sale.
CREATE PROCEDURE AddNosale(IN Staffcode VARCHAR(50), IN DateOpened DATETIME, IN Till INT, IN XStatus VARCHAR(20), IN ZStatus VARCHAR(20))
BEGIN
  INSERT INTO NoSale (Staff_Code, DateOpened, Till, XStatus, ZStatus) VALUES (Staffcode, DateOpened, Till, XStatus, ZStatus);
END //

-- "TillTotal": RS0 each till's completed takings on the date ([1] = total), RS1 the grand total.
-- "GetZGrandTotal" (Z report mail, before the day is closed): of the bills not yet in a Z report,
-- RS0 sales with VAT, RS1 service + delivery charges, RS2 tips, RS3 discounts + refunds, RS4 the last bill date.
CREATE PROCEDURE GetEmail(IN Getvalue VARCHAR(50), IN `Date` DATETIME)
BEGIN
  IF Getvalue = 'TillTotal' THEN
    SELECT b.Till, CAST(SUM(b.Total_Amt + b.VatAmt + b.DelCharge + b.Service_Charge + b.Tips - b.Discount - b.RefundAmount) AS DECIMAL(18,2)) AS TillTotal
      FROM Billing b WHERE DATE(b.Bill_Date) = DATE(`Date`) AND b.Status IN ('Completed', 'Refunded') GROUP BY b.Till ORDER BY b.Till;
    SELECT CAST(COALESCE(SUM(b.Total_Amt + b.VatAmt + b.DelCharge + b.Service_Charge + b.Tips - b.Discount - b.RefundAmount), 0) AS DECIMAL(18,2)) AS GrandTotal
      FROM Billing b WHERE DATE(b.Bill_Date) = DATE(`Date`) AND b.Status IN ('Completed', 'Refunded');
  ELSEIF Getvalue = 'GetZGrandTotal' THEN
    SELECT CAST(COALESCE(SUM(b.Total_Amt + b.VatAmt), 0) AS DECIMAL(18,2)) FROM Billing b WHERE b.ZStatus = 'Pending' AND b.Status IN ('Completed', 'Refunded');
    SELECT CAST(COALESCE(SUM(b.Service_Charge + b.DelCharge), 0) AS DECIMAL(18,2)) FROM Billing b WHERE b.ZStatus = 'Pending' AND b.Status IN ('Completed', 'Refunded');
    SELECT CAST(COALESCE(SUM(b.Tips), 0) AS DECIMAL(18,2)) FROM Billing b WHERE b.ZStatus = 'Pending' AND b.Status IN ('Completed', 'Refunded');
    SELECT CAST(COALESCE(SUM(b.Discount + b.RefundAmount), 0) AS DECIMAL(18,2)) FROM Billing b WHERE b.ZStatus = 'Pending' AND b.Status IN ('Completed', 'Refunded');
    SELECT MAX(b.Bill_Date) FROM Billing b WHERE b.ZStatus = 'Pending' AND b.Status IN ('Completed', 'Refunded');
  END IF;
END //

-- Cash out (or in) with its reason, and the day's float.
CREATE PROCEDURE InsertCashOut(IN CashIn DECIMAL(18,2), IN CashOut DECIMAL(18,2), IN DateValue DATETIME, IN Till INT,
  IN Reason VARCHAR(255), IN Total DECIMAL(18,2), IN StaffCode VARCHAR(50), IN Status INT, IN XStatus VARCHAR(20),
  IN ZStatus VARCHAR(20), IN TotalCashInHand DECIMAL(18,2))
BEGIN
  INSERT INTO cashout (`date`, cashin, cashout, total, reason, till, StaffCode, XStatus, status, ZStatus, totalCashInHand)
  VALUES (DateValue, COALESCE(CashIn, 0), COALESCE(CashOut, 0), COALESCE(Total, 0), Reason, Till, StaffCode,
          COALESCE(XStatus, 'Pending'), COALESCE(Status, 0), COALESCE(ZStatus, 'Pending'), COALESCE(TotalCashInHand, 0));
END //

CREATE PROCEDURE InsertFloat(IN DateValue DATETIME, IN Till INT, IN Total DECIMAL(18,2), IN StaffCode VARCHAR(50),
  IN Status VARCHAR(20), IN ZStatus VARCHAR(20))
BEGIN
  INSERT INTO FloatDetails (DateValue, Till, Float_Amount, StaffCode, Status, ZStatus)
  VALUES (DateValue, Till, Total, StaffCode, Status, COALESCE(ZStatus, 'Pending'));
END //

-- The cash screen of a date and till: "Load" the cash outs, "Print" those saved (status 1) and not
-- yet printed, "Update" marks them printed (status 0), "Billing" the takings, "Float" the float, "CashOut" the cash taken.
CREATE PROCEDURE LoadGridCashInOut(IN DateValue DATETIME, IN Till INT, IN Type VARCHAR(50), IN Staffcode VARCHAR(50))
BEGIN
  IF Type = 'Load' THEN
    SELECT c.Id, c.`date`, c.cashin, c.cashout, c.total, c.reason, c.till, c.StaffCode, c.XStatus, c.status, c.ZStatus,
           c.totalCashInHand
      FROM cashout c WHERE DATE(c.`date`) = DATE(DateValue) AND c.till = Till ORDER BY c.Id;
  ELSEIF Type = 'Print' THEN
    SELECT c.Id, c.till, c.`date`, c.cashin, c.cashout, c.total, c.reason, c.StaffCode
      FROM cashout c WHERE DATE(c.`date`) = DATE(DateValue) AND c.till = Till AND c.status = 1 ORDER BY c.Id;
  ELSEIF Type = 'Update' THEN
    UPDATE cashout c SET c.status = 0 WHERE DATE(c.`date`) = DATE(DateValue) AND c.till = Till AND c.status = 1;
  ELSEIF Type = 'Billing' THEN
    SELECT CAST(COALESCE(SUM(b.Total_Amt), 0) AS DECIMAL(18,2)) AS Total_Amt,
           CAST(COALESCE(SUM(b.VatAmt), 0) AS DECIMAL(18,2)) AS VatAmt,
           CAST(COALESCE(SUM(b.DelCharge), 0) AS DECIMAL(18,2)) AS DelCharge,
           CAST(COALESCE(SUM(b.Service_Charge), 0) AS DECIMAL(18,2)) AS Service_Charge,
           CAST(COALESCE(SUM(b.Tips), 0) AS DECIMAL(18,2)) AS Tips,
           CAST(COALESCE(SUM(b.Discount), 0) AS DECIMAL(18,2)) AS Discount,
           CAST(COALESCE(SUM(b.RefundAmount), 0) AS DECIMAL(18,2)) AS RefundAmount
      FROM Billing b WHERE DATE(b.Bill_Date) = DATE(DateValue) AND b.Till = Till AND b.Status IN ('Completed', 'Refunded');
  ELSEIF Type = 'Float' THEN
    SELECT CAST(COALESCE(SUM(f.Float_Amount), 0) AS DECIMAL(18,2)) AS Float_Amount
      FROM FloatDetails f WHERE DATE(f.DateValue) = DATE(DateValue) AND f.Till = Till;
  ELSEIF Type = 'CashOut' THEN
    SELECT CAST(COALESCE(SUM(c.cashout), 0) AS DECIMAL(18,2)) AS cashout
      FROM cashout c WHERE DATE(c.`date`) = DATE(DateValue) AND c.till = Till;
  END IF;
END //

-- Card types (FrmCardSettings, payment and refund card buttons).
CREATE PROCEDURE CardManagement(IN GetValue VARCHAR(50), IN id INT, IN CardName VARCHAR(100), IN `Rank` INT)
BEGIN
  IF GetValue = 'Details' THEN
    SELECT c.id, c.CardName, c.`Rank` FROM Cards c WHERE id = 0 OR c.id = id ORDER BY c.`Rank`, c.id;
  ELSEIF GetValue = 'Add' THEN
    INSERT INTO Cards (CardName, `Rank`) VALUES (CardName, COALESCE(`Rank`, 0));
  ELSEIF GetValue = 'Update' THEN
    UPDATE Cards c SET c.CardName = CardName, c.`Rank` = `Rank` WHERE c.id = id;
  ELSEIF GetValue = 'Delete' THEN
    DELETE c FROM Cards c WHERE c.id = id;
  ELSEIF GetValue = 'OldRank' THEN
    UPDATE Cards c SET c.`Rank` = `Rank` WHERE c.id = id;
  ELSEIF GetValue = 'LoadCardRank' THEN
    SELECT c.`Rank` FROM Cards c ORDER BY c.`Rank`;
  ELSEIF GetValue = 'LoadCardMaxRank' THEN
    SELECT COALESCE(MAX(c.`Rank`), 0) + 1 AS `Rank` FROM Cards c;
  ELSEIF GetValue = 'SelectedRank' THEN
    SELECT c.id, c.CardName, c.`Rank` FROM Cards c WHERE c.`Rank` = `Rank`;
  END IF;
END //

-- Discount reasons: id 0 lists them all.
CREATE PROCEDURE GetDiscount(IN id INT)
BEGIN
  SELECT d.Id, d.DiscountReason, d.DiscountPercent FROM DiscountReason d WHERE COALESCE(id, 0) = 0 OR d.Id = id ORDER BY d.Id;
END //
CREATE PROCEDURE AddUpdateDiscount(IN id INT, IN DiscountReason VARCHAR(150), IN DiscountPercent DECIMAL(18,2))
BEGIN
  IF COALESCE(id, 0) = 0 THEN
    INSERT INTO DiscountReason (DiscountReason, DiscountPercent) VALUES (DiscountReason, DiscountPercent);
  ELSE
    UPDATE DiscountReason d SET d.DiscountReason = DiscountReason, d.DiscountPercent = DiscountPercent WHERE d.Id = id;
  END IF;
END //
CREATE PROCEDURE DeleteDiscount(IN id INT)
BEGIN
  DELETE d FROM DiscountReason d WHERE d.Id = id;
END //

DELIMITER ;

DELIMITER //
-- Receipts: "GetReceiptData" RS0 the bill's lines, RS1 the bill; "GetReceiptSettings" what the receipt shows
-- (ReceiptSettings, 10_core.sql); "GetWebReceiptData" a web order's lines (Web_SelectedItem, 30_...sql);
-- "GetBilling" the bill row.
CREATE PROCEDURE GetPrintReceipt(IN GetValue VARCHAR(50), IN Billno INT)
BEGIN
  IF GetValue = 'GetReceiptData' THEN
    SELECT x.Qty, x.item, x.rate, x.total FROM (
      SELECT s.Id, 0 AS src, s.Qty, s.Item AS item, s.Amount AS rate, CAST(s.Qty * s.Amount AS DECIMAL(18,2)) AS total
        FROM SelectedItem s WHERE s.Bill_No = Billno
      UNION ALL
      SELECT t.Id, 1, t.Qty, t.Item, t.Amount, CAST(t.Qty * t.Amount AS DECIMAL(18,2))
        FROM TempSelectedItem t WHERE t.Bill_No = Billno) x
     ORDER BY x.src, x.Id;
    SELECT b.* FROM Billing b WHERE b.Bill_No = Billno;
  ELSEIF GetValue = 'GetReceiptSettings' THEN
    SELECT r.* FROM ReceiptSettings r ORDER BY r.Id LIMIT 1;
  ELSEIF GetValue = 'GetWebReceiptData' THEN
    SELECT w.Item, w.Amount AS price, w.Qty, CAST(w.Qty * w.Amount AS DECIMAL(18,2)) AS amount
      FROM Web_SelectedItem w WHERE w.Bill_No = Billno ORDER BY w.Id;
  ELSEIF GetValue = 'GetBilling' THEN
    SELECT b.* FROM Billing b WHERE b.Bill_No = Billno;
  END IF;
END //

-- Previous orders of a date ('yyyy/MM/dd'; empty = any date) by status and type, or one bill.
CREATE PROCEDURE GetOldOrderDetails(IN dateValue VARCHAR(30), IN orderStatus VARCHAR(20), IN orderType VARCHAR(20), IN Billno INT)
BEGIN
  SELECT b.Bill_No AS BillNo, b.SeatNo AS Seat, b.Table_No AS TableNumber, b.OrderType AS Ordertype, b.Status,
         b.Total_Amt AS TotalAmount, b.Pay_Type AS PayType, TRIM(CONCAT_WS(' ', c.Fname, c.Lname)) AS Name,
         COALESCE(NULLIF(c.mobile, ''), c.phone) AS Phone, CONCAT_WS(' ', c.HouseNo, c.Street, c.city, c.postcode) AS Address,
         b.StaffName
    FROM Billing b LEFT JOIN Customer c ON c.Id = b.CusId AND b.CusId <> 0
   WHERE (COALESCE(Billno, 0) = 0 OR b.Bill_No = Billno)
     AND (COALESCE(Billno, 0) <> 0 OR COALESCE(dateValue, '') = '' OR DATE(b.Bill_Date) = CAST(dateValue AS DATE))
     AND (COALESCE(orderStatus, '') = '' OR b.Status = orderStatus)
     AND (COALESCE(orderType, '') = '' OR b.OrderType = orderType)
   ORDER BY b.Bill_No DESC;
END //

-- One bill with its customer (previous orders' details).
CREATE PROCEDURE GetOrdersBillNo(IN dateValue VARCHAR(30), IN Billno INT)
BEGIN
  SELECT b.*, c.Fname, c.Lname, COALESCE(NULLIF(c.mobile, ''), c.phone) AS Phone, c.EmailId,
         CONCAT_WS(' ', c.HouseNo, c.Street, c.city, c.postcode) AS Address
    FROM Billing b LEFT JOIN Customer c ON c.Id = b.CusId AND b.CusId <> 0
   WHERE b.Bill_No = Billno;
END //

CREATE PROCEDURE GetOrderCustomerDetails(IN CustomerId INT, IN StaffCode VARCHAR(50), IN DriverId INT)
BEGIN
  SELECT c.*, TRIM(CONCAT_WS(' ', c.HouseNo, c.Street, c.city, c.postcode)) AS Address FROM Customer c WHERE c.Id = CustomerId;
END //

-- The lines of a bill, sent then unsent: item, Qty, rate, item_code, total, Id, IsVatAdded, PrinterId, vatamt.
CREATE PROCEDURE LoadSelectedBillDetails(IN BillNo INT, IN GetValue VARCHAR(60))
BEGIN
  SELECT x.item, x.Qty, x.rate, x.item_code, x.total, x.Id, x.IsVatAdded, x.PrinterId, x.vatamt FROM (
    SELECT 0 AS src, s.Item AS item, s.Qty, s.Amount AS rate, s.Item_Code AS item_code, CAST(s.Qty * s.Amount AS DECIMAL(18,2)) AS total,
           s.Id, s.IsVATAdded AS IsVatAdded, s.PrinterId, s.VatAmt AS vatamt FROM SelectedItem s WHERE s.Bill_No = BillNo
    UNION ALL
    SELECT 1, t.Item, t.Qty, t.Amount, t.Item_Code, CAST(t.Qty * t.Amount AS DECIMAL(18,2)), t.Id, t.IsVATAdded, t.PrinterId, t.VatAmt
      FROM TempSelectedItem t WHERE t.Bill_No = BillNo) x
   ORDER BY x.src, x.Id;
END //

-- Offer work tables: "INSERTTEMPMEALDEALITEM" moves the bill's (MealDealCount) offer lines into its order lines
-- (TempOffersSelectedItem.Amount is the unit rate, as the offer screen inserts it and its chooser reads it).
CREATE PROCEDURE MealDealUdpateCategory(IN CategoryId INT, IN MealDealCount DECIMAL(18,2), IN CategoryType VARCHAR(50), IN AccessType VARCHAR(50))
BEGIN
  IF AccessType = 'INSERTTEMPMEALDEALITEM' THEN
    INSERT INTO TempSelectedItem (Bill_No, Bill_Date, Item, Item_Code, Qty, Amount, VatAmt, Income_Date, IsVATAdded, Staffcode, PrinterId, Till)
    SELECT o.Bill_No, COALESCE(o.Bill_Date, NOW()), o.Item, COALESCE(o.Item_code, 0), COALESCE(o.Qty, 0), o.Amount, o.VatAmt,
           COALESCE(o.Income_Date, NOW()), o.IsVATAdded, o.Staffcode, o.PrinterId, COALESCE(o.Till, 0)
      FROM TempOffersSelectedItem o WHERE o.Bill_No = CAST(MealDealCount AS SIGNED) AND COALESCE(o.Qty, 0) > 0 ORDER BY o.MealOfferId, o.Id;
    DELETE w FROM TempOrderOffer w WHERE w.Bill_No = CAST(MealDealCount AS SIGNED);
  END IF;
END //

-- Clearing offer work rows: everything ("TempOfferItems", "TempOfferSelectedItems"), one offer line with its
-- offer group ("DELETETEMPOFFERITEMS"), or its offer links ("DELETEORDEROFFER").
CREATE PROCEDURE MealDealDeletedType(IN Id INT, IN DeleteType VARCHAR(50), IN BillNo INT, IN MealOfferId INT)
BEGIN
  IF DeleteType = 'TempOfferItems' THEN
    DELETE w FROM TempOrderOffer w WHERE COALESCE(BillNo, 0) = 0 OR w.Bill_No = BillNo;
  ELSEIF DeleteType = 'TempOfferSelectedItems' THEN
    DELETE o FROM TempOffersSelectedItem o WHERE COALESCE(BillNo, 0) = 0 OR o.Bill_No = BillNo;
  ELSEIF DeleteType = 'DELETETEMPOFFERITEMS' THEN
    DELETE w FROM TempOrderOffer w WHERE w.Bill_No = BillNo AND w.SelectedItemId IN
      (SELECT o.Id FROM TempOffersSelectedItem o WHERE o.Bill_No = BillNo AND (o.Id = Id OR (MealOfferId <> 0 AND o.MealOfferId = MealOfferId)));
    DELETE o FROM TempOffersSelectedItem o WHERE o.Bill_No = BillNo AND (o.Id = Id OR (MealOfferId <> 0 AND o.MealOfferId = MealOfferId));
  ELSEIF DeleteType = 'DELETEORDEROFFER' THEN
    DELETE f FROM OrderOffer f WHERE f.OrderDetId = Id;
    DELETE w FROM TempOrderOffer w WHERE w.SelectedItemId = Id AND (COALESCE(BillNo, 0) = 0 OR w.Bill_No = BillNo);
  END IF;
END //
DELIMITER ;
