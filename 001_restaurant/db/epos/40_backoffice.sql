-- Back office: the procedures behind the admin screen's forms (restaurant and
-- back-office settings, staff and job titles, hours, printers and their locations, areas and tables,
-- the menu: categories, sub-categories, products, attributes, pop-up menus, food modifications, meal
-- deals, multi-buy and special offers), written from what the callers send and read.
-- Tables used here are created by 10_core.sql (settings, staff, printers), 20_orders.sql (menu data,
-- offers) and 30_tables_customers_web.sql (areas, tables); this file adds only the food modifications.

-- Food modifications (frmFoodModMgmt): instructions to the kitchen with a price, image name and colour.
CREATE TABLE FoodModification (
  id INT AUTO_INCREMENT PRIMARY KEY,
  Item VARCHAR(150),
  Price DECIMAL(18,2) NOT NULL DEFAULT 0,
  Images VARCHAR(255),
  bColour VARCHAR(50)
);

-- Parameters are named p_<caller's name> (the stand-in matches @Name to p_Name), so that they never
-- stand for a column of the same name.
DELIMITER //

-- ---------------------------------------------------------------- settings
-- frmSettings.btnSave: the one settings row, every column the form shows (OwnerPassword, Till and
-- EmailMessage come back as the form read them).
CREATE PROCEDURE UpdateRestaurantSettings(
  IN p_RestaurantName VARCHAR(150), IN p_Address VARCHAR(255), IN p_PostCode VARCHAR(20), IN p_Country VARCHAR(100),
  IN p_Comp_Reg_No VARCHAR(50), IN p_VAT_No VARCHAR(50), IN p_Phone_No VARCHAR(50), IN p_Fax_No VARCHAR(50),
  IN p_WebSite_Add VARCHAR(150), IN p_EMail_id VARCHAR(150), IN p_Res_id VARCHAR(50), IN p_Currency_Set VARCHAR(10),
  IN p_Tax DECIMAL(18,2), IN p_Thankyou_Note VARCHAR(255), IN p_Admin_UserName VARCHAR(100), IN p_OwnerPassword VARCHAR(100),
  IN p_Default_Printer_Name LONGTEXT, IN p_Service_Charge DECIMAL(18,2), IN p_Till INT, IN p_ServiceTypes VARCHAR(100),
  IN p_NeedTakeaway INT, IN p_Report_Date DATETIME, IN p_StartTime DATETIME, IN p_EndTime DATETIME,
  IN p_HppyHrDiscPrcnt DECIMAL(18,2), IN p_HappyHrFrom DATETIME, IN p_HappyHrTo DATETIME, IN p_Needreceiptprint INT,
  IN p_DisplayPort VARCHAR(20), IN p_Customer_Message VARCHAR(255), IN p_NeedAutoPrint INT, IN p_NeedAutoNew INT,
  IN p_Customer_Message1 VARCHAR(255), IN p_KitchenComm VARCHAR(10), IN p_Label_Printer_Name LONGTEXT,
  IN p_MailServername VARCHAR(150), IN p_MailFrom VARCHAR(150), IN p_MailTo VARCHAR(255), IN p_MailPassword VARCHAR(150),
  IN p_EmailMessage VARCHAR(255), IN p_CashDraw VARCHAR(20), IN p_Logouttime VARCHAR(50), IN p_CashDrawerModelName VARCHAR(100),
  IN p_OthersCode VARCHAR(100), IN p_AutoMail TINYINT(1), IN p_AccountId VARCHAR(100), IN p_CardReference VARCHAR(100),
  IN p_TextFilePath VARCHAR(255), IN p_valueOfOnePoint DECIMAL(18,2), IN p_ReceiptNote VARCHAR(255), IN p_NeedTable INT,
  IN p_SupportEmail VARCHAR(150), IN p_NeedTableaddress INT, IN p_NeedBaraddress INT, IN p_NeedClockin TINYINT(1),
  IN p_NeedKitchenReceipt TINYINT(1), IN p_DeliveryOrderMinAmt DECIMAL(18,2), IN p_DelCharge DECIMAL(18,2),
  IN p_FreeDelMiles DECIMAL(18,2), IN p_NeedDeliveryCharge INT, IN p_HappyHrsStatus TINYINT(1), IN p_HappyHrsLevel TINYINT(1),
  IN p_AdminKeyboard TINYINT(1), IN p_EposKeyboard TINYINT(1), IN p_GuestNo TINYINT(1), IN p_NeedMealDeal TINYINT(1),
  IN p_UserName VARCHAR(100), IN p_WebOrder TINYINT(1), IN p_NeedOffer TINYINT(1), IN p_OfferLevel TINYINT(1))
BEGIN
  UPDATE settings s SET
    s.RestaurantName = p_RestaurantName, s.Address = p_Address, s.PostCode = p_PostCode, s.Country = p_Country,
    s.Comp_Reg_No = p_Comp_Reg_No, s.VAT_No = p_VAT_No, s.Phone_No = p_Phone_No, s.Fax_No = p_Fax_No,
    s.Website_Add = p_WebSite_Add, s.EMail_id = p_EMail_id, s.Res_id = p_Res_id, s.Currency_Set = p_Currency_Set,
    s.Tax = p_Tax, s.Thankyou_Note = p_Thankyou_Note, s.Admin_UserName = p_Admin_UserName, s.OwnerPassword = p_OwnerPassword,
    s.Default_Printer_Name = p_Default_Printer_Name, s.Service_charge = p_Service_Charge, s.Till = p_Till,
    s.servicetypes = p_ServiceTypes, s.needtakeaway = p_NeedTakeaway, s.Report_date = p_Report_Date,
    s.starttime = p_StartTime, s.endtime = p_EndTime, s.HppyHrDiscPrcnt = p_HppyHrDiscPrcnt,
    s.HappyHrFrom = p_HappyHrFrom, s.HappyHrTo = p_HappyHrTo, s.needreceiptprint = p_Needreceiptprint,
    s.DisplayPort = p_DisplayPort, s.Customer_Message = p_Customer_Message, s.NeedAutoPrint = p_NeedAutoPrint,
    s.NeedAutoNew = p_NeedAutoNew, s.Customer_Message1 = p_Customer_Message1, s.KitchenComm = p_KitchenComm,
    s.Label_Printer_Name = p_Label_Printer_Name, s.MailServerName = p_MailServername, s.MailFrom = p_MailFrom,
    s.MailTo = p_MailTo, s.MailPassword = p_MailPassword, s.EmailMessage = p_EmailMessage, s.CashDraw = p_CashDraw,
    s.Logouttime = p_Logouttime, s.CashDrawerModelName = p_CashDrawerModelName, s.OthersCode = p_OthersCode,
    s.Automail = p_AutoMail, s.AccountId = p_AccountId, s.CardReference = p_CardReference, s.TextFilePath = p_TextFilePath,
    s.ValueofOnePoint = p_valueOfOnePoint, s.ReceiptNote = p_ReceiptNote, s.NeedTable = p_NeedTable,
    s.SupportEmail = p_SupportEmail, s.needtableaddress = p_NeedTableaddress, s.needbaraddress = p_NeedBaraddress,
    s.NeedClockin = p_NeedClockin, s.NeedKitchenReceipt = p_NeedKitchenReceipt, s.DeliveryOrderMinAmt = p_DeliveryOrderMinAmt,
    s.DelCharge = p_DelCharge, s.FreeDeliveryMiles = p_FreeDelMiles, s.NeedDeliveryCharge = p_NeedDeliveryCharge,
    s.HappyHrsStatus = p_HappyHrsStatus, s.HappyHrsLevel = p_HappyHrsLevel, s.AdminKeyboard = p_AdminKeyboard,
    s.EposKeyboard = p_EposKeyboard, s.GuestNo = p_GuestNo, s.NeedMealDeal = p_NeedMealDeal, s.UserName = p_UserName,
    s.WebOrder = p_WebOrder, s.NeedOffer = p_NeedOffer, s.OfferLevel = p_OfferLevel;
END //

-- frmBackOfficeSettings: which lines print on receipts and the copies per service type.
CREATE PROCEDURE UpdateRestaurantReceiptSettings(IN p_servicecharges TINYINT(1), IN p_tips TINYINT(1), IN p_discount TINYINT(1),
  IN p_vat TINYINT(1), IN p_changedue TINYINT(1), IN p_custommsg TINYINT(1), IN p_TableNo TINYINT(1), IN p_Availblepoints TINYINT(1),
  IN p_PaymentMethod TINYINT(1), IN p_Tables INT, IN p_Takeaway INT, IN p_Delivery INT, IN p_Bar INT)
BEGIN
  UPDATE ReceiptSettings r SET r.servicecharges = p_servicecharges, r.tips = p_tips, r.discount = p_discount, r.vat = p_vat,
    r.changedue = p_changedue, r.custommsg = p_custommsg, r.TableNo = p_TableNo, r.Availblepoints = p_Availblepoints,
    r.PaymentMethod = p_PaymentMethod, r.Tables = p_Tables, r.Takeaway = p_Takeaway, r.Delivery = p_Delivery, r.Bar = p_Bar;
END //

-- frmBackOfficeSettings: the till actions that ask for the manager password (1 = ask).
CREATE PROCEDURE UpdateRestaurantManagerPasswordSettings(IN p_voidPassword INT, IN p_cancelPassword INT, IN p_refundPassword INT,
  IN p_AddServiceCharge INT, IN p_AddDelCharge INT, IN p_CashOut INT, IN p_NoSale INT, IN p_ZReport INT, IN p_AddDiscount INT,
  IN p_OpenCashDrawer INT, IN p_Tips INT, IN p_Email INT, IN p_ChipPin INT, IN p_Tax INT, IN p_XReport INT,
  IN p_TableReservation INT, IN p_ChangePrice INT)
BEGIN
  UPDATE ManagerPasswordSettings m SET m.voidPassword = p_voidPassword, m.cancelPassword = p_cancelPassword,
    m.refundPassword = p_refundPassword, m.AddServiceCharge = p_AddServiceCharge, m.AddDelCharge = p_AddDelCharge,
    m.CashOut = p_CashOut, m.NoSale = p_NoSale, m.ZReport = p_ZReport, m.AddDiscount = p_AddDiscount,
    m.OpenCashDrawer = p_OpenCashDrawer, m.Tips = p_Tips, m.Email = p_Email, m.ChipPin = p_ChipPin, m.Tax = p_Tax,
    m.XReport = p_XReport, m.TableReservation = p_TableReservation, m.ChangePrice = p_ChangePrice;
END //

-- frmSettings.btnReset: clears the open orders' work rows. Bills stay (the bill count is the trial's).
CREATE PROCEDURE ResetOrders()
BEGIN
  DELETE t FROM TempSelectedItem t WHERE t.Bill_No IN (SELECT b.Bill_No FROM Billing b WHERE b.Status = 'Pending');
  DELETE w FROM TempOrderOffer w WHERE w.Bill_No IN (SELECT b.Bill_No FROM Billing b WHERE b.Status = 'Pending');
  DELETE o FROM TempOffersSelectedItem o WHERE o.Bill_No IN (SELECT b.Bill_No FROM Billing b WHERE b.Status = 'Pending');
  UPDATE Billing b SET b.Status = 'Cancelled' WHERE b.Status = 'Pending';
END //

-- ---------------------------------------------------------------- staff
-- Job titles (frmEmployeeAccess, frmAccessRightsSetting, frmEmployeeDetails): id 0 lists them all.
CREATE PROCEDURE GetRestaurantJobTitle(IN p_Id INT)
BEGIN
  SELECT j.Id, j.JobTitle, j.Admin, j.Epos, j.Refund, j.KitchenScreen, j.Discount
    FROM JobTitle j WHERE COALESCE(p_Id, 0) = 0 OR j.Id = p_Id ORDER BY j.JobTitle;
END //
CREATE PROCEDURE AddUpdateRestaurantJobTitle(IN p_Id INT, IN p_JobTitle VARCHAR(100), IN p_Admin TINYINT(1), IN p_Epos TINYINT(1),
  IN p_Refund TINYINT(1), IN p_KitchenScreen TINYINT(1), IN p_Discount TINYINT(1))
BEGIN
  IF COALESCE(p_Id, 0) = 0 THEN
    INSERT INTO JobTitle (JobTitle, Admin, Epos, Refund, KitchenScreen, Discount)
      VALUES (p_JobTitle, p_Admin, p_Epos, p_Refund, p_KitchenScreen, p_Discount);
  ELSE
    UPDATE JobTitle j SET j.JobTitle = p_JobTitle, j.Admin = p_Admin, j.Epos = p_Epos, j.Refund = p_Refund,
      j.KitchenScreen = p_KitchenScreen, j.Discount = p_Discount WHERE j.Id = p_Id;
    -- Employees carry their title's name too.
    UPDATE Employeedetails e SET e.JobTitle = p_JobTitle WHERE e.JobId = p_Id;
  END IF;
END //
CREATE PROCEDURE DeleteRestaurantJobTitle(IN p_Id INT)
BEGIN
  DELETE j FROM JobTitle j WHERE j.Id = p_Id;
END //

-- Employees (frmEmployeeList, frmEmployeeDetails). A save without a new photo keeps the stored one.
CREATE PROCEDURE AddUpdateRestaurantEmployeeDetails(IN p_Id INT, IN p_EmpId VARCHAR(50), IN p_FName VARCHAR(100),
  IN p_SurName VARCHAR(100), IN p_DisplayName VARCHAR(100), IN p_Email VARCHAR(150), IN p_Address VARCHAR(255),
  IN p_Town VARCHAR(100), IN p_County VARCHAR(100), IN p_PostCode VARCHAR(20), IN p_TelNo VARCHAR(50), IN p_MobNo VARCHAR(50),
  IN p_Sex VARCHAR(5), IN p_DOB DATETIME, IN p_TaxCode VARCHAR(50), IN p_TaxAmount DECIMAL(18,2), IN p_InsuranceNo VARCHAR(50),
  IN p_AccountName VARCHAR(100), IN p_BankAccNo VARCHAR(50), IN p_BranchDetails VARCHAR(255), IN p_ContractedHours DECIMAL(18,2),
  IN p_DayPerWeek INT, IN p_RateOfPay DECIMAL(18,2), IN p_JobId INT, IN p_JobTitle VARCHAR(100), IN p_DallasKey VARCHAR(100),
  IN p_StartDate DATETIME, IN p_Notes LONGTEXT, IN p_Status INT, IN p_EmpImage VARCHAR(255), IN p_Images LONGBLOB)
BEGIN
  IF COALESCE(p_Id, 0) = 0 THEN
    INSERT INTO Employeedetails (EmpId, FName, SurName, DisplayName, Email, Address, Town, County, PostCode, TelNo, MobNo, Sex,
      DOB, TaxCode, TaxAmount, InsuranceNo, AccountName, BankAccNo, BranchDetails, ContractedHours, DayPerWeek, RateOfPay,
      JobId, JobTitle, DallasKey, StartDate, Notes, Status, EmpImage, Images)
    VALUES (p_EmpId, p_FName, p_SurName, p_DisplayName, p_Email, p_Address, p_Town, p_County, p_PostCode, p_TelNo, p_MobNo, p_Sex,
      p_DOB, p_TaxCode, COALESCE(p_TaxAmount, 0), p_InsuranceNo, p_AccountName, p_BankAccNo, p_BranchDetails, COALESCE(p_ContractedHours, 0),
      COALESCE(p_DayPerWeek, 0), COALESCE(p_RateOfPay, 0), p_JobId, p_JobTitle, p_DallasKey, p_StartDate, p_Notes, COALESCE(p_Status, 0),
      p_EmpImage, p_Images);
  ELSE
    UPDATE Employeedetails e SET e.EmpId = p_EmpId, e.FName = p_FName, e.SurName = p_SurName, e.DisplayName = p_DisplayName,
      e.Email = p_Email, e.Address = p_Address, e.Town = p_Town, e.County = p_County, e.PostCode = p_PostCode, e.TelNo = p_TelNo,
      e.MobNo = p_MobNo, e.Sex = p_Sex, e.DOB = p_DOB, e.TaxCode = p_TaxCode, e.TaxAmount = COALESCE(p_TaxAmount, 0),
      e.InsuranceNo = p_InsuranceNo, e.AccountName = p_AccountName, e.BankAccNo = p_BankAccNo, e.BranchDetails = p_BranchDetails,
      e.ContractedHours = COALESCE(p_ContractedHours, 0), e.DayPerWeek = COALESCE(p_DayPerWeek, 0), e.RateOfPay = COALESCE(p_RateOfPay, 0),
      e.JobId = p_JobId, e.JobTitle = p_JobTitle, e.DallasKey = p_DallasKey, e.StartDate = p_StartDate, e.Notes = p_Notes,
      e.Status = COALESCE(p_Status, 0), e.EmpImage = p_EmpImage, e.Images = COALESCE(p_Images, e.Images)
    WHERE e.Id = p_Id;
  END IF;
END //
-- id 0: the list; else the one employee with every detail.
CREATE PROCEDURE GetRestaurantEmployeeDetails(IN p_id INT)
BEGIN
  IF COALESCE(p_id, 0) = 0 THEN
    SELECT e.Id AS ID, e.EmpId, e.FName, e.DisplayName, e.JobTitle, e.DallasKey FROM Employeedetails e ORDER BY e.FName;
  ELSE
    SELECT e.EmpId, e.FName, e.SurName, e.DisplayName, e.Email, e.Address, e.Town, e.County, e.PostCode, e.TelNo, e.MobNo,
      e.Status, e.Sex, e.DOB, e.TaxCode, e.TaxAmount, e.InsuranceNo, e.AccountName, e.BankAccNo, e.BranchDetails,
      e.ContractedHours, e.DayPerWeek, e.RateOfPay, e.JobTitle, e.DallasKey, e.StartDate, e.Notes, e.EmpImage, e.Images
      FROM Employeedetails e WHERE e.Id = p_id;
  END IF;
END //
CREATE PROCEDURE DeleteRestaurantEmployeeDetails(IN p_Id INT)
BEGIN
  DELETE e FROM Employeedetails e WHERE e.Id = p_Id;
END //

-- frmEmployeeHrs: the employee's clock records between the two dates (Day/Week/Month/Year differ only
-- in the range the form sends): date, status (0 = out), minutes, hours, amount.
CREATE PROCEDURE GetEmployeeHrsDetails(IN p_GetValue VARCHAR(50), IN p_Empid VARCHAR(50), IN p_FromDate DATETIME,
  IN p_ToDate DATETIME, IN p_Status INT)
BEGIN
  SELECT c.ClockDate AS Clockdate, c.Status, c.TotalMin AS totalmin, c.TotalHrs AS totalhrs, c.TotalAmt AS totalAmt
    FROM ClockInOut c
   WHERE c.EmpId = p_Empid AND DATE(c.ClockDate) BETWEEN DATE(p_FromDate) AND DATE(p_ToDate)
   ORDER BY c.ClockDate;
END //

-- ---------------------------------------------------------------- printers
-- Printers are kept with their location's name; locations by id.
CREATE PROCEDURE AddUpdatePrinter(IN p_id INT, IN p_PrinterName VARCHAR(255), IN p_PrinterLocation VARCHAR(100))
BEGIN
  IF COALESCE(p_id, 0) = 0 THEN
    INSERT INTO Printers (PrinterName, PrinterLocation) VALUES (p_PrinterName, p_PrinterLocation);
  ELSE
    UPDATE Printers p SET p.PrinterName = p_PrinterName, p.PrinterLocation = p_PrinterLocation WHERE p.id = p_id;
  END IF;
END //
CREATE PROCEDURE deleteprinter(IN p_id INT)
BEGIN
  DELETE p FROM Printers p WHERE p.id = p_id;
END //
CREATE PROCEDURE GetprinterLocations(IN p_id INT)
BEGIN
  SELECT l.LocationId, l.LocationName FROM PrinterLocation l WHERE COALESCE(p_id, 0) = 0 OR l.LocationId = p_id ORDER BY l.LocationName;
END //
CREATE PROCEDURE AddUpdatePrinterLocation(IN p_locationid INT, IN p_LocationName VARCHAR(100))
BEGIN
  DECLARE old VARCHAR(100);
  IF COALESCE(p_locationid, 0) = 0 THEN
    INSERT INTO PrinterLocation (LocationName) VALUES (p_LocationName);
  ELSE
    SELECT l.LocationName INTO old FROM PrinterLocation l WHERE l.LocationId = p_locationid;
    UPDATE PrinterLocation l SET l.LocationName = p_LocationName WHERE l.LocationId = p_locationid;
    -- The printers of a renamed location follow it.
    UPDATE Printers p SET p.PrinterLocation = p_LocationName WHERE p.PrinterLocation = old;
  END IF;
END //
-- "DeleteinSetup": the printers at the location (by name); "DeleteinLocation": the location itself.
CREATE PROCEDURE deleteprinterlocation(IN p_locationid INT, IN p_GetValue VARCHAR(50), IN p_location VARCHAR(100))
BEGIN
  IF p_GetValue = 'DeleteinSetup' THEN
    DELETE p FROM Printers p WHERE p.PrinterLocation = p_location;
  ELSEIF p_GetValue = 'DeleteinLocation' THEN
    DELETE l FROM PrinterLocation l WHERE l.LocationId = p_locationid;
  END IF;
END //

DELIMITER ;

DELIMITER //
-- ---------------------------------------------------------------- menu
-- The menu's read side, one mode per @CatName (@Id and @PCode mean what each mode says). Ranks are kept
-- among the live rows: categories among categories, sub-categories within their category.
CREATE PROCEDURE GetRestaurantCategoryDetails(IN p_Id INT, IN p_PCode INT, IN p_CatName VARCHAR(50))
BEGIN
  SET p_Id = COALESCE(p_Id, 0), p_PCode = COALESCE(p_PCode, 0);
  IF p_CatName = 'Category' THEN
    IF p_Id = 0 THEN
      SELECT c.Id, c.Catg_Name, c.`Rank` FROM Category c WHERE c.Parent_id = 0 AND c.Deleted = 0 ORDER BY c.`Rank`, c.Id;
    ELSE
      SELECT c.Catg_Name, COALESCE(c.Description, '') AS Description, COALESCE(c.Images, '') AS Images, c.`Rank`, c.Id,
             COALESCE(NULLIF(c.Catg_Colour, ''), '-1') AS Catg_Colour, c.IsMealDeal, c.CategoryType AS SetType
        FROM Category c WHERE c.Id = p_Id;
    END IF;
  ELSEIF p_CatName = 'CatRank1' THEN
    SELECT c.`Rank` FROM Category c WHERE c.Parent_id = 0 AND c.Deleted = 0 ORDER BY c.`Rank`;
  ELSEIF p_CatName = 'CatRank' THEN
    SELECT MAX(c.`Rank`) + 1 AS `Rank` FROM Category c WHERE c.Parent_id = 0 AND c.Deleted = 0;
  ELSEIF p_CatName = 'CategoryIdRank' THEN
    SELECT c.Id FROM Category c WHERE c.Parent_id = 0 AND c.Deleted = 0 AND c.`Rank` = p_Id;
  ELSEIF p_CatName IN ('CategoryIdRank1', 'SubCategoryRank1') THEN
    UPDATE Category c SET c.`Rank` = p_Id WHERE c.Id = p_PCode;
  ELSEIF p_CatName = 'SubCatRank' THEN
    SELECT MAX(c.`Rank`) + 1 AS `Rank` FROM Category c WHERE c.Parent_id = p_Id AND c.Deleted = 0;
  ELSEIF p_CatName = 'SubCatRank1' THEN
    SELECT c.Id AS id, c.`Rank` FROM Category c WHERE c.Parent_id = p_Id AND c.Deleted = 0 ORDER BY c.`Rank`;
  ELSEIF p_CatName = 'SubCategoryRank' THEN
    SELECT c.Id FROM Category c WHERE c.`Rank` = p_Id AND c.Deleted = 0
       AND c.Parent_id = (SELECT s.Parent_id FROM Category s WHERE s.Id = p_PCode);
  ELSEIF p_CatName = 'SubCategory' THEN
    IF p_Id = 0 THEN
      SELECT s.Id, s.Catg_Name, c.Catg_Name AS ParentName, s.`Rank`
        FROM Category s JOIN Category c ON c.Id = s.Parent_id
       WHERE s.Parent_id <> 0 AND s.Deleted = 0 AND c.Deleted = 0 ORDER BY c.`Rank`, s.`Rank`, s.Id;
    ELSE
      SELECT s.Catg_Name, s.Parent_id, COALESCE(s.Description, '') AS Description, COALESCE(s.Images, '') AS Images, s.Id AS id,
             COALESCE(s.MenuOption, 'ALL') AS MenuOption, COALESCE(s.Categ_Type, '') AS Categ_Type,
             COALESCE(NULLIF(s.Catg_Colour, ''), '-1') AS Catg_Colour, COALESCE(s.PrinterId, '') AS PrinterId
        FROM Category s WHERE s.Id = p_Id;
    END IF;
  ELSEIF p_CatName = 'Product' THEN
    IF p_PCode <> 0 THEN
      SELECT m.product_code, m.Product_Name FROM Menu m WHERE m.product_code = p_PCode;
    END IF;
    SELECT m.product_code, m.Product_Name FROM Menu m WHERE m.Deleted = 0 ORDER BY m.Product_Name;
  ELSEIF p_CatName = 'MenuList' THEN
    SELECT m.product_code, m.Product_Name, s.Catg_Name, m.Cost_Price AS Price
      FROM Menu m LEFT JOIN Category s ON s.Id = m.Categ_id WHERE m.Deleted = 0 ORDER BY s.Catg_Name, m.`Rank`, m.Product_Name;
  ELSEIF p_CatName IN ('Menu', 'MenuDetails') THEN
    SELECT m.product_code, m.Categ_id, m.Product_Name, COALESCE(m.Product_Description, '') AS Product_Description, m.Cost_Price,
           m.Selling_Price, m.`Rank`, COALESCE(m.UpsellMessage, '') AS UpsellMessage, COALESCE(m.Images, '') AS Images,
           m.IsVATAdded AS IsVatAdded, m.UpSell, COALESCE(m.Color, '') AS Color
      FROM Menu m WHERE m.product_code = p_PCode;
  ELSEIF p_CatName = 'PopUpMenu' THEN
    SELECT p.Id, p.product_code AS Product_Code, p.item AS Item, p.`Rank`, p.rate AS Rate
      FROM popupmenu p WHERE p.product_code = p_Id ORDER BY p.`Rank`, p.Id;
  ELSEIF p_CatName = 'FoodMod' THEN
    SELECT f.id, f.Item, f.Price, COALESCE(f.Images, '') AS Images, COALESCE(f.bColour, '') AS bColour
      FROM FoodModification f WHERE p_Id = 0 OR f.id = p_Id ORDER BY f.Item;
  ELSEIF p_CatName = 'Attribute' THEN
    SELECT a.Id, a.AttributeName FROM Attribute a WHERE a.Deleted = 0 AND (p_Id = 0 OR a.Id = p_Id) ORDER BY a.AttributeName;
  ELSEIF p_CatName = 'AttributeValue' THEN
    IF p_Id = 0 THEN
      SELECT s.Id, s.AttName, a.AttributeName, s.Price FROM SubAttribute s JOIN Attribute a ON a.Id = s.AttId
       WHERE s.Deleted = 0 AND a.Deleted = 0 ORDER BY a.AttributeName, s.AttName;
    ELSE
      SELECT s.AttName, s.AttId, COALESCE(s.Color, '') AS Color, s.Price, COALESCE(s.Images, '') AS Images
        FROM SubAttribute s WHERE s.Id = p_Id;
    END IF;
  ELSEIF p_CatName = 'ProductAttributes' THEN
    SELECT s.Id, s.AttName FROM SubAttribute s WHERE s.AttId = p_Id AND s.Deleted = 0 ORDER BY s.Id;
  ELSEIF p_CatName = 'SubMenuAttribute' THEN
    SELECT a.Sub_AttributeId FROM MenuAttribute a WHERE a.Prod_Id = p_Id AND a.Attribute_Id = p_PCode;
  ELSEIF p_CatName = 'GetAttribute' THEN
    -- The order screen: the attribute groups linked to a product.
    SELECT DISTINCT a.Id, a.AttributeName FROM MenuAttribute l JOIN Attribute a ON a.Id = l.Attribute_Id
     WHERE l.Prod_Id = p_PCode AND a.Deleted = 0 ORDER BY a.Id;
  ELSEIF p_CatName = 'GetAttributeValue' THEN
    -- The values of one group linked to the product, or all its values when none is linked.
    IF EXISTS (SELECT 1 FROM MenuAttribute l WHERE l.Prod_Id = p_PCode AND l.Attribute_Id = p_Id AND l.Sub_AttributeId <> 0) THEN
      SELECT s.Id, s.AttName, s.Price, COALESCE(s.Images, '') AS Images FROM SubAttribute s
       WHERE s.AttId = p_Id AND s.Deleted = 0
         AND s.Id IN (SELECT l.Sub_AttributeId FROM MenuAttribute l WHERE l.Prod_Id = p_PCode AND l.Attribute_Id = p_Id)
       ORDER BY s.Id;
    ELSE
      SELECT s.Id, s.AttName, s.Price, COALESCE(s.Images, '') AS Images FROM SubAttribute s
       WHERE s.AttId = p_Id AND s.Deleted = 0 ORDER BY s.Id;
    END IF;
  END IF;
END //

-- Deletes, one mode per @CatName: the menu's rows are marked deleted (bills keep pointing at them),
-- the back office's own lists are removed.
CREATE PROCEDURE DeleteRestaurantCategoryDetails(IN p_Id INT, IN p_CatName VARCHAR(50))
BEGIN
  IF p_CatName = 'Category' THEN
    UPDATE Menu m SET m.Deleted = 1 WHERE m.Categ_id IN (SELECT s.Id FROM Category s WHERE s.Parent_id = p_Id);
    UPDATE Category c SET c.Deleted = 1 WHERE c.Id = p_Id OR c.Parent_id = p_Id;
  ELSEIF p_CatName = 'SubCategory' THEN
    UPDATE Menu m SET m.Deleted = 1 WHERE m.Categ_id = p_Id;
    UPDATE Category c SET c.Deleted = 1 WHERE c.Id = p_Id;
  ELSEIF p_CatName = 'Menu' THEN
    UPDATE Menu m SET m.Deleted = 1 WHERE m.product_code = p_Id;
  ELSEIF p_CatName = 'Attribute' THEN
    DELETE l FROM MenuAttribute l WHERE l.Attribute_Id = p_Id;
    UPDATE SubAttribute s SET s.Deleted = 1 WHERE s.AttId = p_Id;
    UPDATE Attribute a SET a.Deleted = 1 WHERE a.Id = p_Id;
  ELSEIF p_CatName = 'AttributeValue' THEN
    DELETE l FROM MenuAttribute l WHERE l.Sub_AttributeId = p_Id;
    UPDATE SubAttribute s SET s.Deleted = 1 WHERE s.Id = p_Id;
  ELSEIF p_CatName = 'FoodMod' THEN
    DELETE f FROM FoodModification f WHERE f.id = p_Id;
  ELSEIF p_CatName = 'PopUpMenu' THEN
    DELETE p FROM popupmenu p WHERE p.Id = p_Id;
  ELSEIF p_CatName = 'StockSubItems' THEN
    DELETE s FROM StockSubItems s WHERE s.Id = p_Id;
  ELSEIF p_CatName = 'Supplier' THEN
    DELETE s FROM Supplierdetails s WHERE s.ID = p_Id;
  ELSEIF p_CatName = 'SupplierProduct' THEN
    DELETE s FROM supplierproduct s WHERE s.ID = p_Id;
  ELSEIF p_CatName = 'Invoice' THEN
    DELETE i FROM InvoiceInput i WHERE i.ID = p_Id;
  ELSEIF p_CatName = 'MenuIngredients' THEN
    DELETE i FROM MenuIngredients i WHERE i.id = p_Id;
  END IF;
END //

-- Categories (Parent_id 0) and sub-categories (Parent_id = category): id 0 adds one. A save without a
-- new image file keeps the stored bytes.
CREATE PROCEDURE AddUpdateRestaurantCategoryDetails(IN p_Id INT, IN p_Catg_Name VARCHAR(100), IN p_Rank INT,
  IN p_Parent_id VARCHAR(20), IN p_Catg_Colour VARCHAR(50), IN p_Images LONGTEXT, IN p_PrinterId VARCHAR(100),
  IN p_Categ_Type VARCHAR(50), IN p_IsMealDeal TINYINT(1), IN p_Description VARCHAR(255), IN p_MenuOption VARCHAR(20),
  IN p_Deleted TINYINT(1), IN p_CategoryType VARCHAR(50), IN p_CatImage LONGBLOB)
BEGIN
  IF COALESCE(p_Id, 0) = 0 THEN
    INSERT INTO Category (Catg_Name, `Rank`, Parent_id, Catg_Colour, Images, PrinterId, Categ_Type, IsMealDeal, Description,
                          MenuOption, Deleted, CategoryType, CatImage)
    VALUES (p_Catg_Name, COALESCE(p_Rank, 0), CAST(COALESCE(NULLIF(p_Parent_id, ''), '0') AS SIGNED), p_Catg_Colour, p_Images,
            p_PrinterId, p_Categ_Type, COALESCE(p_IsMealDeal, 0), p_Description, COALESCE(NULLIF(p_MenuOption, ''), 'ALL'),
            COALESCE(p_Deleted, 0), p_CategoryType, p_CatImage);
  ELSE
    UPDATE Category c SET c.Catg_Name = p_Catg_Name, c.`Rank` = COALESCE(p_Rank, 0),
      c.Parent_id = CAST(COALESCE(NULLIF(p_Parent_id, ''), '0') AS SIGNED), c.Catg_Colour = p_Catg_Colour, c.Images = p_Images,
      c.PrinterId = p_PrinterId, c.Categ_Type = p_Categ_Type, c.IsMealDeal = COALESCE(p_IsMealDeal, 0), c.Description = p_Description,
      c.MenuOption = COALESCE(NULLIF(p_MenuOption, ''), 'ALL'), c.Deleted = COALESCE(p_Deleted, 0), c.CategoryType = p_CategoryType,
      c.CatImage = COALESCE(p_CatImage, c.CatImage)
    WHERE c.Id = p_Id;
  END IF;
END //

-- Products: code 0 adds one under the next free code (the code frmProductAttributes links values to
-- before the first save) with its sub-category's kitchen printers.
CREATE PROCEDURE AddUpdateRestaurantMenuDetails(IN p_Categ_id INT, IN p_product_code INT, IN p_Product_Name VARCHAR(150),
  IN p_Cost_Price DECIMAL(18,2), IN p_Images VARCHAR(255), IN p_Rank INT, IN p_Color VARCHAR(50), IN p_IsVATAdded TINYINT(1),
  IN p_UpSell TINYINT(1), IN p_UpsellMessage VARCHAR(255), IN p_Deleted TINYINT(1), IN p_Product_Description VARCHAR(255),
  IN p_Selling_Price DECIMAL(18,2), IN p_Attributes VARCHAR(255), IN p_MenuImages LONGBLOB)
BEGIN
  IF COALESCE(p_product_code, 0) = 0 THEN
    INSERT INTO Menu (product_code, Categ_id, Product_Name, Cost_Price, Images, `Rank`, Color, IsVATAdded, UpSell, UpsellMessage,
                      Deleted, Product_Description, Selling_Price, Attributes, MenuImages, PrinterId)
    SELECT COALESCE(MAX(m.product_code), 0) + 1, p_Categ_id, p_Product_Name, COALESCE(p_Cost_Price, 0), p_Images, COALESCE(p_Rank, 0),
           p_Color, COALESCE(p_IsVATAdded, 0), COALESCE(p_UpSell, 0), p_UpsellMessage, COALESCE(p_Deleted, 0), p_Product_Description,
           COALESCE(p_Selling_Price, 0), p_Attributes, p_MenuImages,
           (SELECT s.PrinterId FROM Category s WHERE s.Id = p_Categ_id)
      FROM Menu m;
  ELSE
    UPDATE Menu m SET m.Categ_id = p_Categ_id, m.Product_Name = p_Product_Name, m.Cost_Price = COALESCE(p_Cost_Price, 0),
      m.Images = p_Images, m.`Rank` = COALESCE(p_Rank, 0), m.Color = p_Color, m.IsVATAdded = COALESCE(p_IsVATAdded, 0),
      m.UpSell = COALESCE(p_UpSell, 0), m.UpsellMessage = p_UpsellMessage, m.Deleted = COALESCE(p_Deleted, 0),
      m.Product_Description = p_Product_Description, m.Selling_Price = COALESCE(p_Selling_Price, 0), m.Attributes = p_Attributes,
      m.MenuImages = COALESCE(p_MenuImages, m.MenuImages)
    WHERE m.product_code = p_product_code;
  END IF;
END //

-- "GetProductCode": the code the next new product gets; "CheckProductCode": the product if it exists.
CREATE PROCEDURE GetRestaurantMenuProductCode(IN p_GetValue VARCHAR(50), IN p_Product_Code INT)
BEGIN
  IF p_GetValue = 'GetProductCode' THEN
    SELECT COALESCE(MAX(m.product_code), 0) + 1 AS ProductCode FROM Menu m;
  ELSEIF p_GetValue = 'CheckProductCode' THEN
    SELECT m.product_code AS ProductCode FROM Menu m WHERE m.product_code = p_Product_Code;
  END IF;
END //

-- Pop-up (add-on) items per product: id 0 adds one.
CREATE PROCEDURE AddUpdateRestaurantPopUpMenu(IN p_Id INT, IN p_Product_Code INT, IN p_Item VARCHAR(150), IN p_rank INT,
  IN p_rate DECIMAL(18,2))
BEGIN
  IF COALESCE(p_Id, 0) = 0 THEN
    INSERT INTO popupmenu (product_code, item, `Rank`, rate) VALUES (p_Product_Code, p_Item, COALESCE(p_rank, 0), COALESCE(p_rate, 0));
  ELSE
    UPDATE popupmenu p SET p.product_code = p_Product_Code, p.item = p_Item, p.`Rank` = COALESCE(p_rank, 0), p.rate = COALESCE(p_rate, 0)
     WHERE p.Id = p_Id;
  END IF;
END //

CREATE PROCEDURE AddUpdateRestaurantFoodModDetails(IN p_Id INT, IN p_Item VARCHAR(150), IN p_Price DECIMAL(18,2),
  IN p_Images VARCHAR(255), IN p_bColour VARCHAR(50))
BEGIN
  IF COALESCE(p_Id, 0) = 0 THEN
    INSERT INTO FoodModification (Item, Price, Images, bColour) VALUES (p_Item, COALESCE(p_Price, 0), p_Images, p_bColour);
  ELSE
    UPDATE FoodModification f SET f.Item = p_Item, f.Price = COALESCE(p_Price, 0), f.Images = p_Images, f.bColour = p_bColour
     WHERE f.id = p_Id;
  END IF;
END //

-- "Attribute": a group (name only); "AttributeValue": a value of group @AttId with price, image, colour.
CREATE PROCEDURE AddUpdateRestaurantAttributes(IN p_Id INT, IN p_AttributeName VARCHAR(100), IN p_Price DECIMAL(18,2),
  IN p_Images VARCHAR(255), IN p_Color VARCHAR(50), IN p_AttId INT, IN p_ManageType VARCHAR(50))
BEGIN
  IF p_ManageType = 'Attribute' THEN
    IF COALESCE(p_Id, 0) = 0 THEN
      INSERT INTO Attribute (AttributeName) VALUES (p_AttributeName);
    ELSE
      UPDATE Attribute a SET a.AttributeName = p_AttributeName WHERE a.Id = p_Id;
    END IF;
  ELSEIF p_ManageType = 'AttributeValue' THEN
    IF COALESCE(p_Id, 0) = 0 THEN
      INSERT INTO SubAttribute (AttId, AttName, Price, Images, Color) VALUES (p_AttId, p_AttributeName, COALESCE(p_Price, 0), p_Images, p_Color);
    ELSE
      UPDATE SubAttribute s SET s.AttId = p_AttId, s.AttName = p_AttributeName, s.Price = COALESCE(p_Price, 0), s.Images = p_Images,
        s.Color = p_Color WHERE s.Id = p_Id;
    END IF;
  END IF;
END //

-- A value of an attribute group ticked (linked to the product) or unticked (link removed).
CREATE PROCEDURE AddUpdateRestaurantMenuAttribute(IN p_Id INT, IN p_Prod_Id INT, IN p_Attribute_Id INT, IN p_Sub_AttributeId INT,
  IN p_Checked TINYINT(1))
BEGIN
  IF COALESCE(p_Checked, 0) = 1 THEN
    IF NOT EXISTS (SELECT 1 FROM MenuAttribute l WHERE l.Prod_Id = p_Prod_Id AND l.Attribute_Id = p_Attribute_Id
                      AND l.Sub_AttributeId = p_Sub_AttributeId) THEN
      INSERT INTO MenuAttribute (Prod_Id, Attribute_Id, Sub_AttributeId) VALUES (p_Prod_Id, p_Attribute_Id, p_Sub_AttributeId);
    END IF;
  ELSE
    DELETE l FROM MenuAttribute l WHERE l.Prod_Id = p_Prod_Id AND l.Attribute_Id = p_Attribute_Id AND l.Sub_AttributeId = p_Sub_AttributeId;
  END IF;
END //

-- Meal deals: "Load" the deals, "LoadSubCategory" the sub-categories with their category's course type
-- (STARTER, MAIN, DESSERTS, DRINKS, OTHERS), "GetDealItems" the sub-categories of deal @MealId,
-- "MealDealItemDelete" drops those links.
CREATE PROCEDURE LoadMealDealFunction(IN p_MealId INT, IN p_MealName VARCHAR(150))
BEGIN
  IF p_MealName = 'Load' THEN
    SELECT d.Id AS id, d.DealName, d.DealCount AS Dealcount, d.DealPrice, d.Catid, d.NoofPizzas, d.NoofDesserts, d.NoofDrinks,
           d.NoofSides, d.NoofOthers, d.IsVat FROM MealCategory d WHERE d.Deleted = 0 ORDER BY d.DealName;
  ELSEIF p_MealName = 'LoadSubCategory' THEN
    SELECT s.Id AS id, s.Catg_Name AS catg_name,
           (SELECT COUNT(*) FROM Menu m WHERE m.Categ_id = s.Id AND m.Deleted = 0) AS ItemCount, c.CategoryType
      FROM Category s JOIN Category c ON c.Id = s.Parent_id
     WHERE s.Parent_id <> 0 AND s.Deleted = 0 AND c.Deleted = 0 ORDER BY c.`Rank`, s.`Rank`;
  ELSEIF p_MealName = 'GetDealItems' THEN
    SELECT i.CatId FROM MealDealItems i WHERE i.MealId = p_MealId;
  ELSEIF p_MealName = 'MealDealItemDelete' THEN
    DELETE i FROM MealDealItems i WHERE i.MealId = p_MealId;
  END IF;
END //
-- "Save" adds a deal, "Update" changes deal @Id, "Insert" links sub-category @Catid to deal @Id,
-- "Delete" removes deal @Id and its links.
CREATE PROCEDURE AddUpdateMealDealFunction(IN p_Id INT, IN p_Catid INT, IN p_DealName VARCHAR(150), IN p_DealCount INT,
  IN p_DealPrice DECIMAL(18,2), IN p_NoofPizzas DECIMAL(18,2), IN p_NoofDesserts DECIMAL(18,2), IN p_NoofDrinks DECIMAL(18,2),
  IN p_NoofSides DECIMAL(18,2), IN p_NoofOthers DECIMAL(18,2), IN p_AccessType VARCHAR(20), IN p_IsVat TINYINT(1))
BEGIN
  IF p_AccessType = 'Save' THEN
    INSERT INTO MealCategory (DealName, DealCount, DealPrice, Catid, NoofPizzas, NoofDesserts, NoofDrinks, NoofSides, NoofOthers, IsVat)
    VALUES (p_DealName, COALESCE(p_DealCount, 0), COALESCE(p_DealPrice, 0), COALESCE(p_Catid, 0), COALESCE(p_NoofPizzas, 0),
            COALESCE(p_NoofDesserts, 0), COALESCE(p_NoofDrinks, 0), COALESCE(p_NoofSides, 0), COALESCE(p_NoofOthers, 0), COALESCE(p_IsVat, 0));
  ELSEIF p_AccessType = 'Update' THEN
    UPDATE MealCategory d SET d.DealName = p_DealName, d.DealCount = COALESCE(p_DealCount, 0), d.DealPrice = COALESCE(p_DealPrice, 0),
      d.Catid = COALESCE(p_Catid, 0), d.NoofPizzas = COALESCE(p_NoofPizzas, 0), d.NoofDesserts = COALESCE(p_NoofDesserts, 0),
      d.NoofDrinks = COALESCE(p_NoofDrinks, 0), d.NoofSides = COALESCE(p_NoofSides, 0), d.NoofOthers = COALESCE(p_NoofOthers, 0),
      d.IsVat = COALESCE(p_IsVat, 0) WHERE d.Id = p_Id;
  ELSEIF p_AccessType = 'Insert' THEN
    INSERT INTO MealDealItems (MealId, CatId) VALUES (p_Id, p_Catid);
  ELSEIF p_AccessType = 'Delete' THEN
    DELETE i FROM MealDealItems i WHERE i.MealId = p_Id;
    UPDATE MealCategory d SET d.Deleted = 1 WHERE d.Id = p_Id;
  END IF;
END //

-- ---------------------------------------------------------------- offers
-- Multi-buy offers and their products, one mode per @OfferType. The callers of the non-query modes
-- count success as "no row count", as SQL Server's SET NOCOUNT ON gives (the procedure's comment
-- asks the SQL Server stand-in for it).
CREATE PROCEDURE LoadOfferCategory(IN p_OfferId INT, IN p_OfferType VARCHAR(50))
COMMENT 'SET NOCOUNT ON'
BEGIN
  SET p_OfferId = COALESCE(p_OfferId, 0);
  IF p_OfferType IN ('OfferLoad', 'LoadAllOffers') THEN
    SELECT o.Id, o.OfferName, o.OfferCategory, o.Buy, o.Offer, o.OfferedBy, o.Pricing, o.BuyProduct,
           o.StartDate AS startdate, o.EndDate AS enddate, o.Deleted AS deleted
      FROM Offers o WHERE o.Deleted = 0 AND (p_OfferId = 0 OR o.Id = p_OfferId) ORDER BY o.Id;
  ELSEIF p_OfferType = 'OfferDelete' THEN
    DELETE p FROM OfferProduct p WHERE p.DisId = p_OfferId;
    UPDATE Offers o SET o.Deleted = 1 WHERE o.Id = p_OfferId;
  ELSEIF p_OfferType = 'OfferProduct' THEN
    SELECT p.Id, CONCAT(m.Product_Name, IF(p.AttributeId <> 0, CONCAT(' - ', COALESCE(s.AttName, '')), '')) AS Product_Name,
           p.AttributeId AS attributeid
      FROM OfferProduct p JOIN Menu m ON m.product_code = p.product_code LEFT JOIN SubAttribute s ON s.Id = p.AttributeId
     WHERE p.DisId = p_OfferId ORDER BY p.Id;
  ELSEIF p_OfferType = 'DeleteOfferProduct' THEN
    DELETE p FROM OfferProduct p WHERE p.Id = p_OfferId;
  ELSEIF p_OfferType = 'LoadCategory' THEN
    SELECT c.Id, c.Catg_Name, (SELECT COUNT(*) FROM Category k WHERE k.Parent_id = c.Id AND k.Deleted = 0) AS childnodecount
      FROM Category c WHERE c.Parent_id = p_OfferId AND c.Deleted = 0 ORDER BY c.`Rank`, c.Id;
  ELSEIF p_OfferType = 'LoadProduct1' THEN
    -- The products of a (sub-)category, each once plainly and once per attribute value linked to it.
    SELECT m.Categ_id, m.product_code, m.Product_Name, 0 AS AttributeId, m.`Rank`, m.Selling_Price AS Price, m.Cost_Price AS CostPrice,
           m.Color AS colour, m.Deleted
      FROM Menu m WHERE m.Categ_id = p_OfferId AND m.Deleted = 0
    UNION ALL
    SELECT m.Categ_id, m.product_code, CONCAT(m.Product_Name, ' - ', s.AttName), s.Id, m.`Rank`, m.Selling_Price + s.Price, m.Cost_Price,
           m.Color, m.Deleted
      FROM Menu m JOIN MenuAttribute l ON l.Prod_Id = m.product_code JOIN SubAttribute s ON s.Id = l.Sub_AttributeId
     WHERE m.Categ_id = p_OfferId AND m.Deleted = 0 AND s.Deleted = 0
     ORDER BY 5, 3;
  ELSEIF p_OfferType = 'Category' THEN
    SELECT s.Id, s.Catg_Name AS catg_name FROM Category s WHERE s.Parent_id <> 0 AND s.Deleted = 0 ORDER BY s.Catg_Name;
  ELSEIF p_OfferType = 'LoadProduct' THEN
    SELECT m.product_code AS product_Code, m.Product_Name FROM Menu m WHERE m.Categ_id = p_OfferId AND m.Deleted = 0 ORDER BY m.`Rank`, m.Product_Name;
  END IF;
END //

-- A multi-buy offer (frmOfferCategoryDetails): "INSERT" adds one, "UPDATE" changes offer @OfferId.
CREATE PROCEDURE LoadOfferCategoryAddUpdate(IN p_OfferName VARCHAR(150), IN p_OfferCategory VARCHAR(10), IN p_Buy DECIMAL(18,2),
  IN p_Offer DECIMAL(18,2), IN p_Pricing DECIMAL(18,2), IN p_OfferedBy VARCHAR(20), IN p_BuyProduct VARCHAR(20),
  IN p_StartDate DATETIME, IN p_EndDate DATETIME, IN p_OfferId INT, IN p_OfferType VARCHAR(20))
COMMENT 'SET NOCOUNT ON'
BEGIN
  IF p_OfferType = 'INSERT' THEN
    INSERT INTO Offers (OfferName, OfferCategory, Buy, Offer, Pricing, OfferedBy, BuyProduct, StartDate, EndDate)
    VALUES (p_OfferName, p_OfferCategory, COALESCE(p_Buy, 0), COALESCE(p_Offer, 0), COALESCE(p_Pricing, 0), p_OfferedBy, p_BuyProduct,
            p_StartDate, p_EndDate);
  ELSEIF p_OfferType = 'UPDATE' THEN
    UPDATE Offers o SET o.OfferName = p_OfferName, o.OfferCategory = p_OfferCategory, o.Buy = COALESCE(p_Buy, 0),
      o.Offer = COALESCE(p_Offer, 0), o.Pricing = COALESCE(p_Pricing, 0), o.OfferedBy = p_OfferedBy, o.BuyProduct = p_BuyProduct,
      o.StartDate = p_StartDate, o.EndDate = p_EndDate WHERE o.Id = p_OfferId;
  END IF;
END //

-- Special (order-level) offers (frmOfferList, frmSpecialOfferList): "SpecialOffer" lists them (id 0)
-- or gives one; "SpecialOfferProduct" the products linked to one.
CREATE PROCEDURE GetRestaurantSpecialOffersList(IN p_SP_Id INT, IN p_GetValue VARCHAR(50))
BEGIN
  SET p_SP_Id = COALESCE(p_SP_Id, 0);
  IF p_GetValue = 'SpecialOffer' THEN
    SELECT o.SP_Id, o.SP_OfferName, COALESCE(o.TakeOutOffer, '') AS TakeOutOffer, o.OrderAmount, o.DiscountAmount, o.CategoryId,
           o.ProductId, COALESCE(o.product_Code, '') AS product_Code, COALESCE(o.DiscountType, '') AS DiscountType, o.Status,
           o.Offer_Start_Date, o.Offer_End_Date, o.deleted
      FROM SpecialOffers o WHERE o.deleted = 0 AND (p_SP_Id = 0 OR o.SP_Id = p_SP_Id) ORDER BY o.SP_Id;
  ELSEIF p_GetValue = 'SpecialOfferProduct' THEN
    SELECT p.Id, m.Product_Name AS AttName FROM SpecialOffersProduct p JOIN Menu m ON m.product_code = p.Sub_Id
     WHERE p.SP_Id = p_SP_Id ORDER BY p.Id;
  END IF;
END //
-- The products of a special offer: "Insert" one (under offer 0 while the offer is new), "Delete" all of
-- offer @SP_Id, "Update" gives the rows saved under 0 the new offer's id, "DeleteAll" removes the offer.
CREATE PROCEDURE AddUpdateRestaurantSpecialOffersProduct(IN p_SP_Id INT, IN p_CategoryId INT, IN p_Sub_Id INT, IN p_Flag TINYINT(1),
  IN p_GetValue VARCHAR(20))
BEGIN
  IF p_GetValue = 'Insert' THEN
    INSERT INTO SpecialOffersProduct (SP_Id, CategoryId, Sub_Id, Flag) VALUES (COALESCE(p_SP_Id, 0), COALESCE(p_CategoryId, 0), p_Sub_Id, COALESCE(p_Flag, 0));
  ELSEIF p_GetValue = 'Delete' THEN
    DELETE p FROM SpecialOffersProduct p WHERE p.SP_Id = p_SP_Id;
  ELSEIF p_GetValue = 'Update' THEN
    UPDATE SpecialOffersProduct p SET p.SP_Id = p_SP_Id WHERE p.SP_Id = 0;
  ELSEIF p_GetValue = 'DeleteAll' THEN
    DELETE p FROM SpecialOffersProduct p WHERE p.SP_Id = p_SP_Id;
    UPDATE SpecialOffers o SET o.deleted = 1 WHERE o.SP_Id = p_SP_Id;
  END IF;
END //
-- Saves a special offer (id 0 = new) and returns its id.
CREATE PROCEDURE AddUpdateRestaurantSpecialOffersList(IN p_SP_Id INT, IN p_SP_OfferName VARCHAR(150), IN p_TakeOutOffer VARCHAR(100),
  IN p_OrderAmount DECIMAL(18,2), IN p_DiscountAmount DECIMAL(18,2), IN p_CategoryId INT, IN p_ProductId INT,
  IN p_product_Code VARCHAR(255), IN p_Status INT, IN p_DiscountType VARCHAR(20), IN p_deleted INT,
  IN p_Offer_Start_Date DATETIME, IN p_Offer_End_Date DATETIME)
BEGIN
  IF COALESCE(p_SP_Id, 0) = 0 THEN
    INSERT INTO SpecialOffers (SP_OfferName, TakeOutOffer, OrderAmount, DiscountAmount, CategoryId, ProductId, product_Code,
                               DiscountType, Status, Offer_Start_Date, Offer_End_Date, deleted)
    VALUES (p_SP_OfferName, p_TakeOutOffer, COALESCE(p_OrderAmount, 0), COALESCE(p_DiscountAmount, 0), COALESCE(p_CategoryId, 0),
            COALESCE(p_ProductId, 0), p_product_Code, p_DiscountType, COALESCE(p_Status, 0), p_Offer_Start_Date, p_Offer_End_Date,
            COALESCE(p_deleted, 0));
    SELECT LAST_INSERT_ID() AS SP_Id;
  ELSE
    UPDATE SpecialOffers o SET o.SP_OfferName = p_SP_OfferName, o.TakeOutOffer = p_TakeOutOffer, o.OrderAmount = COALESCE(p_OrderAmount, 0),
      o.DiscountAmount = COALESCE(p_DiscountAmount, 0), o.CategoryId = COALESCE(p_CategoryId, 0), o.ProductId = COALESCE(p_ProductId, 0),
      o.product_Code = p_product_Code, o.DiscountType = p_DiscountType, o.Status = COALESCE(p_Status, 0),
      o.Offer_Start_Date = p_Offer_Start_Date, o.Offer_End_Date = p_Offer_End_Date, o.deleted = COALESCE(p_deleted, 0)
    WHERE o.SP_Id = p_SP_Id;
    SELECT p_SP_Id AS SP_Id;
  END IF;
END //

DELIMITER ;
