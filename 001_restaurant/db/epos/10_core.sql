-- Core of the EPOS, also read by the back office: the restaurant settings row and the settings the till
-- reads at start, job titles and their rights, employees, clock in/out, the back office's buttons and
-- the printers, with the procedures that start, login and clock-in call, written from what the
-- callers send and read. Parameters are named p_<caller's name> (the stand-in matches @Name to p_Name).

-- ---------------------------------------------------------------- settings
-- The one restaurant row (GetRestaurantSettings RS0; frmSettings binds every column, so none is NULL).
-- OwnerPassword is the owner/manager password (GetEposPassword 'Admin', frmManagerPassword).
CREATE TABLE settings (
  Id INT AUTO_INCREMENT PRIMARY KEY,
  RestaurantName VARCHAR(150) NOT NULL DEFAULT '', Address VARCHAR(255) NOT NULL DEFAULT '',
  PostCode VARCHAR(20) NOT NULL DEFAULT '', Country VARCHAR(100) NOT NULL DEFAULT '',
  Comp_Reg_No VARCHAR(50) NOT NULL DEFAULT '', VAT_No VARCHAR(50) NOT NULL DEFAULT '',
  Phone_No VARCHAR(50) NOT NULL DEFAULT '', Fax_No VARCHAR(50) NOT NULL DEFAULT '',
  WebSite_Add VARCHAR(150) NOT NULL DEFAULT '', EMail_id VARCHAR(150) NOT NULL DEFAULT '',
  Res_id VARCHAR(50) NOT NULL DEFAULT '', Currency_Set VARCHAR(10) NOT NULL DEFAULT '',
  Tax DECIMAL(18,2) NOT NULL DEFAULT 0, Thankyou_Note VARCHAR(255) NOT NULL DEFAULT '',
  Admin_UserName VARCHAR(50) NOT NULL DEFAULT '', OwnerPassword VARCHAR(50) NOT NULL DEFAULT '',
  Default_Printer_Name VARCHAR(150) NOT NULL DEFAULT '', Service_Charge DECIMAL(18,2) NOT NULL DEFAULT 0,
  Till INT NOT NULL DEFAULT 0, servicetypes VARCHAR(100) NOT NULL DEFAULT '', NeedTakeaway INT NOT NULL DEFAULT 0,
  Report_date DATETIME NOT NULL, StartTime DATETIME NOT NULL, EndTime DATETIME NOT NULL,
  HppyHrDiscPrcnt DECIMAL(18,2) NOT NULL DEFAULT 0, HappyHrFrom DATETIME NOT NULL, HappyHrTo DATETIME NOT NULL,
  Needreceiptprint INT NOT NULL DEFAULT 0, DisplayPort VARCHAR(20) NOT NULL DEFAULT '',
  Customer_Message VARCHAR(100) NOT NULL DEFAULT '', NeedAutoPrint INT NOT NULL DEFAULT 0,
  NeedAutoNew INT NOT NULL DEFAULT 0, Customer_Message1 VARCHAR(100) NOT NULL DEFAULT '',
  KitchenComm VARCHAR(10) NOT NULL DEFAULT '', Label_Printer_Name VARCHAR(150) NOT NULL DEFAULT '',
  MailServername VARCHAR(150) NOT NULL DEFAULT '', MailFrom VARCHAR(150) NOT NULL DEFAULT '',
  MailTo VARCHAR(255) NOT NULL DEFAULT '', MailPassword VARCHAR(100) NOT NULL DEFAULT '',
  EmailMessage VARCHAR(255) NOT NULL DEFAULT '', CashDraw VARCHAR(20) NOT NULL DEFAULT '',
  Logouttime VARCHAR(20) NOT NULL DEFAULT '', CashDrawerModelName VARCHAR(50) NOT NULL DEFAULT '',
  OthersCode VARCHAR(100) NOT NULL DEFAULT '', AutoMail TINYINT(1) NOT NULL DEFAULT 0,
  AccountId VARCHAR(50) NOT NULL DEFAULT '', CardReference VARCHAR(50) NOT NULL DEFAULT '',
  TextFilePath VARCHAR(255) NOT NULL DEFAULT '', valueOfOnePoint DECIMAL(18,2) NOT NULL DEFAULT 0.10,
  ReceiptNote VARCHAR(255) NOT NULL DEFAULT '', NeedTable INT NOT NULL DEFAULT 0,
  SupportEmail VARCHAR(150) NOT NULL DEFAULT '', NeedTableaddress INT NOT NULL DEFAULT 0,
  NeedBaraddress INT NOT NULL DEFAULT 0, NeedClockin TINYINT(1) NOT NULL DEFAULT 0,
  NeedKitchenReceipt TINYINT(1) NOT NULL DEFAULT 0, DeliveryOrderMinAmt DECIMAL(18,2) NOT NULL DEFAULT 0,
  DelCharge DECIMAL(18,2) NOT NULL DEFAULT 0, FreeDeliveryMiles DECIMAL(18,2) NOT NULL DEFAULT 0,
  NeedDeliveryCharge TINYINT(1) NOT NULL DEFAULT 0, HappyHrsStatus TINYINT(1) NOT NULL DEFAULT 0,
  HappyHrsLevel TINYINT(1) NOT NULL DEFAULT 0, AdminKeyboard TINYINT(1) NOT NULL DEFAULT 0,
  EposKeyboard TINYINT(1) NOT NULL DEFAULT 0, GuestNo TINYINT(1) NOT NULL DEFAULT 0,
  NeedMealDeal TINYINT(1) NOT NULL DEFAULT 0, UserName VARCHAR(50) NOT NULL DEFAULT '',
  WebOrder TINYINT(1) NOT NULL DEFAULT 0, NeedOffer TINYINT(1) NOT NULL DEFAULT 0,
  OfferLevel TINYINT(1) NOT NULL DEFAULT 0
);
-- The web-order link (GetRestaurantSettings RS1, Settings.WebOrderSettings).
CREATE TABLE WebOrderSettings (
  id INT AUTO_INCREMENT PRIMARY KEY,
  ServerName VARCHAR(150) NOT NULL DEFAULT '', DBName VARCHAR(100) NOT NULL DEFAULT '',
  UName VARCHAR(100) NOT NULL DEFAULT '', Password VARCHAR(100) NOT NULL DEFAULT '',
  ZReport TINYINT(1) NOT NULL DEFAULT 0, ReceiptPrint TINYINT(1) NOT NULL DEFAULT 0,
  KitchenPrint TINYINT(1) NOT NULL DEFAULT 0, AutoKitchen TINYINT(1) NOT NULL DEFAULT 0,
  DriverAssign TINYINT(1) NOT NULL DEFAULT 0
);
-- The order-level service/day offer switch (GetRestaurantSettings RS2; written by LoadOffersSpecial).
CREATE TABLE OffersSpecial (
  Id INT AUTO_INCREMENT PRIMARY KEY,
  ServiceType VARCHAR(100) NOT NULL DEFAULT '', OrderAmount DECIMAL(18,2) NOT NULL DEFAULT 0,
  DiscountAmount DECIMAL(18,2) NOT NULL DEFAULT 0, OfferDays VARCHAR(100) NOT NULL DEFAULT '',
  isOfferDay INT NOT NULL DEFAULT 0, categoryId INT NOT NULL DEFAULT 0, ProductId INT NOT NULL DEFAULT 0,
  ProdCode INT NOT NULL DEFAULT 0, OfferType VARCHAR(50) NOT NULL DEFAULT '',
  Status TINYINT(1) NOT NULL DEFAULT 0, DayStatus TINYINT(1) NOT NULL DEFAULT 0
);
-- Which optional till buttons show (GetRestaurantOnOffSettings).
CREATE TABLE OnOffSettings (
  Id INT AUTO_INCREMENT PRIMARY KEY,
  Favourites INT NOT NULL DEFAULT 1, ExtrasBut INT NOT NULL DEFAULT 1, ResendBut INT NOT NULL DEFAULT 1,
  DriverBut INT NOT NULL DEFAULT 1, KitchenBut INT NOT NULL DEFAULT 1, OpenBut INT NOT NULL DEFAULT 1,
  HalfBut INT NOT NULL DEFAULT 1, EmailBut INT NOT NULL DEFAULT 1, XReportBut INT NOT NULL DEFAULT 1,
  AddDisBut INT NOT NULL DEFAULT 1, AddServiceCharge INT NOT NULL DEFAULT 1, RemoveSerViceCharge INT NOT NULL DEFAULT 1,
  OpenDrawer INT NOT NULL DEFAULT 1, ZReportBut INT NOT NULL DEFAULT 1
);
-- Till actions that ask the manager password (1 = ask; ModConn.GManagerPassword, frmBackOfficeSettings).
CREATE TABLE ManagerPasswordSettings (
  Id INT AUTO_INCREMENT PRIMARY KEY,
  voidPassword INT NOT NULL DEFAULT 0, cancelPassword INT NOT NULL DEFAULT 0, refundPassword INT NOT NULL DEFAULT 0,
  AddServiceCharge INT NOT NULL DEFAULT 0, AddDelCharge INT NOT NULL DEFAULT 0, CashOut INT NOT NULL DEFAULT 0,
  NoSale INT NOT NULL DEFAULT 0, ZReport INT NOT NULL DEFAULT 0, AddDiscount INT NOT NULL DEFAULT 0,
  OpenCashDrawer INT NOT NULL DEFAULT 0, Tips INT NOT NULL DEFAULT 0, Email INT NOT NULL DEFAULT 0,
  ChipPin INT NOT NULL DEFAULT 0, Tax INT NOT NULL DEFAULT 0, XReport INT NOT NULL DEFAULT 0,
  TableReservation INT NOT NULL DEFAULT 0, ChangePrice INT NOT NULL DEFAULT 0
);
-- What a receipt shows and how many copies per order type. The column order is read by ordinal
-- (ModConn.GReceiptSettings through GetPrintReceipt 'GetReceiptSettings': 1..13 after Id).
CREATE TABLE ReceiptSettings (
  Id INT AUTO_INCREMENT PRIMARY KEY,
  servicecharges TINYINT(1) NOT NULL DEFAULT 1, tips TINYINT(1) NOT NULL DEFAULT 1,
  discount TINYINT(1) NOT NULL DEFAULT 1, vat TINYINT(1) NOT NULL DEFAULT 1,
  changedue TINYINT(1) NOT NULL DEFAULT 1, custommsg TINYINT(1) NOT NULL DEFAULT 1,
  TableNo TINYINT(1) NOT NULL DEFAULT 1, Availblepoints TINYINT(1) NOT NULL DEFAULT 0,
  PaymentMethod TINYINT(1) NOT NULL DEFAULT 1,
  Tables INT NOT NULL DEFAULT 1, Takeaway INT NOT NULL DEFAULT 1, Delivery INT NOT NULL DEFAULT 1, Bar INT NOT NULL DEFAULT 1
);
-- First day of the business week (frmAdminmain: ModConn.GWeekStartDay).
CREATE TABLE businessdetails (
  Id INT AUTO_INCREMENT PRIMARY KEY,
  weekstart INT NOT NULL DEFAULT 1
);

-- ---------------------------------------------------------------- staff
-- Job titles and their rights: Admin opens the back office, Epos the till (GetEposPassword 'Jobtile').
CREATE TABLE JobTitle (
  Id INT AUTO_INCREMENT PRIMARY KEY,
  JobTitle VARCHAR(100) NOT NULL,
  Admin TINYINT(1) NOT NULL DEFAULT 0, Epos TINYINT(1) NOT NULL DEFAULT 0, Refund TINYINT(1) NOT NULL DEFAULT 0,
  KitchenScreen TINYINT(1) NOT NULL DEFAULT 0, Discount TINYINT(1) NOT NULL DEFAULT 0
);
-- Employees. DallasKey is the employee's password (PIN, unique); Status 0 = logged out, 1 = clocked in.
CREATE TABLE Employeedetails (
  Id INT AUTO_INCREMENT PRIMARY KEY,
  EmpId VARCHAR(50) NOT NULL, FName VARCHAR(100) NOT NULL DEFAULT '', SurName VARCHAR(100) NOT NULL DEFAULT '',
  DisplayName VARCHAR(100) NOT NULL DEFAULT '', Email VARCHAR(150) NOT NULL DEFAULT '',
  Address VARCHAR(255) NOT NULL DEFAULT '', Town VARCHAR(100) NOT NULL DEFAULT '', County VARCHAR(100) NOT NULL DEFAULT '',
  PostCode VARCHAR(20) NOT NULL DEFAULT '', TelNo VARCHAR(50) NOT NULL DEFAULT '', MobNo VARCHAR(50) NOT NULL DEFAULT '',
  Sex VARCHAR(10) NOT NULL DEFAULT '', DOB DATETIME NULL, TaxCode VARCHAR(50) NOT NULL DEFAULT '',
  TaxAmount DECIMAL(18,2) NOT NULL DEFAULT 0, InsuranceNo VARCHAR(50) NOT NULL DEFAULT '',
  AccountName VARCHAR(100) NOT NULL DEFAULT '', BankAccNo VARCHAR(50) NOT NULL DEFAULT '',
  BranchDetails VARCHAR(255) NOT NULL DEFAULT '', ContractedHours DECIMAL(18,2) NOT NULL DEFAULT 0,
  DayPerWeek INT NOT NULL DEFAULT 0, RateOfPay DECIMAL(18,2) NOT NULL DEFAULT 0,
  JobId INT NOT NULL DEFAULT 0, JobTitle VARCHAR(100) NOT NULL DEFAULT '', DallasKey VARCHAR(50) NOT NULL,
  StartDate DATETIME NULL, Notes LONGTEXT, Status INT NOT NULL DEFAULT 0,
  EmpImage VARCHAR(255) NOT NULL DEFAULT '', Images LONGBLOB NULL
);
-- One row per shift: ClockDate is the business (report) day, TotalMin/TotalHrs/TotalAmt are set at clock-out.
CREATE TABLE ClockInOut (
  Id INT AUTO_INCREMENT PRIMARY KEY,
  EmpId VARCHAR(50) NOT NULL, ClockDate DATETIME NOT NULL, ClockIn DATETIME NOT NULL, ClockOut DATETIME NULL,
  Status INT NOT NULL DEFAULT 1,
  TotalMin DECIMAL(18,2) NOT NULL DEFAULT 0, TotalHrs DECIMAL(18,2) NOT NULL DEFAULT 0, TotalAmt DECIMAL(18,2) NOT NULL DEFAULT 0
);

-- ---------------------------------------------------------------- back office buttons, printers
-- The back office's buttons: Section is the menu (frmAdminmain.LoadButtons), Items the button's tag.
CREATE TABLE AdminButtons (
  Id INT AUTO_INCREMENT PRIMARY KEY,
  Section VARCHAR(50) NOT NULL, Items VARCHAR(100) NOT NULL, `Rank` INT NOT NULL DEFAULT 0
);
CREATE TABLE PrinterLocation (
  LocationId INT AUTO_INCREMENT PRIMARY KEY,
  LocationName VARCHAR(100) NOT NULL
);
-- Kitchen and bar printers (menu items carry their ids as ",1,2," lists); PrinterLocation is the location's name.
CREATE TABLE Printers (
  id INT AUTO_INCREMENT PRIMARY KEY,
  PrinterName VARCHAR(150) NOT NULL, PrinterLocation VARCHAR(100) NOT NULL DEFAULT ''
);

-- ---------------------------------------------------------------- seed: what a first start reads
-- The printer names are the CUPS queues that scripts/printers.sh creates; the mail server ("host:port") is the
-- SMTP stand-in that scripts/services.sh starts (any account is taken).
INSERT INTO settings (RestaurantName, Address, PostCode, Country, Currency_Set, Tax, Admin_UserName, OwnerPassword,
  Default_Printer_Name, Label_Printer_Name, servicetypes, Report_date, StartTime, EndTime, HappyHrFrom, HappyHrTo,
  CashDraw, CashDrawerModelName, KitchenComm, Customer_Message, Customer_Message1,
  MailServername, MailFrom, MailTo, MailPassword, SupportEmail)
VALUES ('Restaurant', '', '', '', '£', 20, 'admin', '9999', 'ReceiptPrinter', 'ReceiptPrinter', 'Table.Takeaway.Delivery.Bar.',
  CURDATE(), '2000-01-01 09:00:00', '2000-01-01 23:00:00', '2000-01-01 17:00:00', '2000-01-01 19:00:00',
  'After', 'Epson Any', 'P', 'Welcome', 'Thank you',
  'localhost:2525', 'shop@example.com', 'owner@example.com', 'password', 'support@example.com');
INSERT INTO WebOrderSettings (ServerName) VALUES ('');
INSERT INTO OffersSpecial (ServiceType) VALUES ('');
INSERT INTO OnOffSettings () VALUES ();
INSERT INTO ManagerPasswordSettings () VALUES ();
INSERT INTO ReceiptSettings () VALUES ();
INSERT INTO businessdetails (weekstart) VALUES (1);
-- One employee with both rights: the login opens the chooser (frmLoginOption).
INSERT INTO JobTitle (JobTitle, Admin, Epos, Refund, KitchenScreen, Discount) VALUES ('Manager', 1, 1, 1, 1, 1);
INSERT INTO Employeedetails (EmpId, FName, SurName, DisplayName, RateOfPay, JobId, JobTitle, DallasKey, StartDate, Notes)
VALUES ('1001', 'Manager', '', 'Manager', 10.00, 1, 'Manager', '1234', CURDATE(), '');
INSERT INTO PrinterLocation (LocationName) VALUES ('Kitchen');
INSERT INTO Printers (PrinterName, PrinterLocation) VALUES ('KitchenPrinter1', 'Kitchen');
-- The tags frmAdminmain.MenuButton_Click opens a form for, by section.
INSERT INTO AdminButtons (Section, Items, `Rank`) VALUES
 ('Home', 'Settings', 1), ('Home', 'BackOffice', 2), ('Home', 'Loyalty', 3), ('Home', 'Printer', 4),
 ('Home', 'Support Mail', 5), ('Home', 'Web Settings', 6), ('Home', 'Card Management', 7), ('Home', 'Configure Server', 8),
 ('Employee', 'Employee Management', 1), ('Employee', 'Employee Access', 2), ('Employee', 'Hours Calculator', 3),
 ('Management', 'Category', 1), ('Management', 'Sub Category', 2), ('Management', 'Menu', 3), ('Management', 'Attributes', 4),
 ('Management', 'Sub Menu', 5), ('Management', 'Meal Deal', 6), ('Management', 'Table Settings', 7), ('Management', 'Table Layout', 8),
 ('Management', 'Customer List', 9), ('Management', 'Discount Reason', 10), ('Management', 'Reservation List', 11),
 ('Management', 'Offers', 12), ('Management', 'Offer Product', 13), ('Management', 'Special Offer', 14),
 ('Supplier', 'Supplier List', 1), ('Supplier', 'New Purchase', 2), ('Supplier', 'Stock Items', 3), ('Supplier', 'Product List', 4),
 ('Supplier', 'Stock Management', 5), ('Supplier', 'Menu Ingredients', 6), ('Supplier', 'Email Stock', 7),
 ('Supplier', 'Old Purchase Details', 8),
 ('Payment', 'Supplier Invoice Details', 1), ('Payment', 'Bank Deposits', 2),
 ('Reports', 'Total Sales of Product', 1), ('Reports', 'Top Sales', 2), ('Reports', 'Worst Sales', 3), ('Reports', 'Cancellation', 4),
 ('Reports', 'Void', 5), ('Reports', 'Tips', 6), ('Reports', 'Category Report', 7), ('Reports', 'Open Food', 8), ('Reports', 'Refund', 9),
 ('Reports', 'Total Sales by Staff', 10), ('Reports', 'Driver Status', 11), ('Reports', 'Financial', 12), ('Reports', 'Customer', 13),
 ('Reports', 'XReport', 14), ('Reports', 'ZReport', 15);

DELIMITER //

-- ---------------------------------------------------------------- settings procedures
CREATE PROCEDURE GetRestaurantSettings()
BEGIN
  SELECT s.* FROM settings s ORDER BY s.Id LIMIT 1;
  SELECT w.KitchenPrint, w.ReceiptPrint, w.AutoKitchen, w.DriverAssign FROM WebOrderSettings w ORDER BY w.id LIMIT 1;
  SELECT o.Status, o.DayStatus, o.OrderAmount, o.DiscountAmount FROM OffersSpecial o ORDER BY o.Id LIMIT 1;
END //

CREATE PROCEDURE GetRestaurantOnOffSettings()
BEGIN
  SELECT o.* FROM OnOffSettings o ORDER BY o.Id LIMIT 1;
END //

CREATE PROCEDURE GetRestaurantManagerPasswordSettings()
BEGIN
  SELECT m.* FROM ManagerPasswordSettings m ORDER BY m.Id LIMIT 1;
END //

CREATE PROCEDURE GetRestaurantReceiptSettings()
BEGIN
  SELECT r.* FROM ReceiptSettings r ORDER BY r.Id LIMIT 1;
END //

-- "Details" lists the web-order link; "Add" saves it (the one row; a new one when there is none).
CREATE PROCEDURE WebOrderSettings(IN p_GetValue VARCHAR(20), IN p_id INT, IN p_ServerName VARCHAR(150), IN p_DBName VARCHAR(100),
  IN p_UName VARCHAR(100), IN p_Password VARCHAR(100), IN p_ZReport TINYINT, IN p_ReceiptPrint TINYINT, IN p_KitchenPrint TINYINT,
  IN p_AutoKitchen TINYINT, IN p_DriverAssign TINYINT)
BEGIN
  IF p_GetValue = 'Details' THEN
    SELECT w.* FROM WebOrderSettings w ORDER BY w.id;
  ELSEIF p_GetValue = 'Add' THEN
    IF EXISTS (SELECT 1 FROM WebOrderSettings) THEN
      UPDATE WebOrderSettings SET ServerName = COALESCE(p_ServerName, ''), DBName = COALESCE(p_DBName, ''),
        UName = COALESCE(p_UName, ''), Password = COALESCE(p_Password, ''), ZReport = COALESCE(p_ZReport, 0),
        ReceiptPrint = COALESCE(p_ReceiptPrint, 0), KitchenPrint = COALESCE(p_KitchenPrint, 0),
        AutoKitchen = COALESCE(p_AutoKitchen, 0), DriverAssign = COALESCE(p_DriverAssign, 0)
       ORDER BY id LIMIT 1;
    ELSE
      INSERT INTO WebOrderSettings (ServerName, DBName, UName, Password, ZReport, ReceiptPrint, KitchenPrint, AutoKitchen, DriverAssign)
      VALUES (COALESCE(p_ServerName, ''), COALESCE(p_DBName, ''), COALESCE(p_UName, ''), COALESCE(p_Password, ''),
              COALESCE(p_ZReport, 0), COALESCE(p_ReceiptPrint, 0), COALESCE(p_KitchenPrint, 0), COALESCE(p_AutoKitchen, 0),
              COALESCE(p_DriverAssign, 0));
    END IF;
  END IF;
END //

-- The business (report) day: "Select" reads it, any other value sets it to p_Reportdate's day.
CREATE PROCEDURE AddGetEposSettings(IN p_Reportdate DATETIME, IN p_Getvalue VARCHAR(20))
BEGIN
  IF p_Getvalue = 'Select' THEN
    SELECT s.Report_date FROM settings s ORDER BY s.Id LIMIT 1;
  ELSE
    UPDATE settings SET Report_date = DATE(p_Reportdate);
  END IF;
END //

-- The back office buttons of one section, in display order.
CREATE PROCEDURE AdminButtons(IN p_GetValue VARCHAR(50))
BEGIN
  SELECT a.Items FROM AdminButtons a WHERE a.Section = p_GetValue ORDER BY a.`Rank`, a.Id;
END //

-- The printers: p_id 0 lists all, else the one.
CREATE PROCEDURE GetPrinters(IN p_id INT)
BEGIN
  SELECT p.id, p.PrinterName, p.PrinterLocation FROM Printers p WHERE COALESCE(p_id, 0) = 0 OR p.id = p_id ORDER BY p.id;
END //

-- ---------------------------------------------------------------- login and clock procedures
-- p_Getvalue picks the check:
--  "Admin": the owner/manager password (settings.OwnerPassword) -> one value, the admin user name;
--  "Epos": the employee with password p_Key (and staff code p_Empid when given) -> EmpId, JobId, Status, DisplayName;
--  "Jobtile": the rights of job title p_Key -> Admin, Epos, Refund, KitchenScreen, Discount;
--  "DallasEpos": the employee with key p_Key -> EmpId, JobId; "DallasAdmin": the owner's key -> Admin_UserName, Id.
CREATE PROCEDURE GetEposPassword(IN p_Key VARCHAR(50), IN p_Getvalue VARCHAR(20), IN p_Empid VARCHAR(50), IN p_UserName VARCHAR(50))
BEGIN
  IF p_Getvalue = 'Admin' THEN
    SELECT COALESCE(NULLIF(s.Admin_UserName, ''), 'Admin') AS UserKey FROM settings s
     WHERE s.OwnerPassword <> '' AND s.OwnerPassword = p_Key ORDER BY s.Id LIMIT 1;
  ELSEIF p_Getvalue = 'Epos' THEN
    SELECT e.EmpId, e.JobId, e.Status, e.DisplayName FROM Employeedetails e
     WHERE e.DallasKey = p_Key AND (COALESCE(p_Empid, '') = '' OR e.EmpId = p_Empid) ORDER BY e.Id;
  ELSEIF p_Getvalue = 'Jobtile' THEN
    SELECT j.Admin, j.Epos, j.Refund, j.KitchenScreen, j.Discount FROM JobTitle j WHERE j.Id = CAST(p_Key AS SIGNED);
  ELSEIF p_Getvalue = 'DallasEpos' THEN
    SELECT e.EmpId, e.JobId FROM Employeedetails e WHERE e.DallasKey = p_Key ORDER BY e.Id;
  ELSEIF p_Getvalue = 'DallasAdmin' THEN
    SELECT s.Admin_UserName, s.Id FROM settings s WHERE s.OwnerPassword <> '' AND s.OwnerPassword = p_Key;
  END IF;
END //

-- "GetEmpName": the employee with password p_Dallskey (p_EmpId: its staff code or the password again)
-- -> staff code, name, job title; "GetEmpNameDallas": by password alone; "Id": every employee
-- (EmpId, FName); "GetEmpRate": the pay rate of staff code p_Dallskey.
CREATE PROCEDURE GetEmployeeName(IN p_GetValue VARCHAR(20), IN p_Dallskey VARCHAR(50), IN p_EmpId VARCHAR(50))
BEGIN
  IF p_GetValue = 'GetEmpName' OR p_GetValue = 'GetEmpNameDallas' THEN
    SELECT e.EmpId, e.DisplayName, COALESCE(j.JobTitle, e.JobTitle) AS JobTitle
      FROM Employeedetails e LEFT JOIN JobTitle j ON j.Id = e.JobId
     WHERE e.DallasKey = p_Dallskey
       AND (p_GetValue = 'GetEmpNameDallas' OR COALESCE(p_EmpId, '') = '' OR e.EmpId = p_EmpId OR e.DallasKey = p_EmpId)
     ORDER BY e.Id;
  ELSEIF p_GetValue = 'Id' THEN
    SELECT e.EmpId, e.FName FROM Employeedetails e ORDER BY e.FName, e.Id;
  ELSEIF p_GetValue = 'GetEmpRate' THEN
    SELECT e.RateOfPay FROM Employeedetails e WHERE e.EmpId = p_Dallskey;
  END IF;
END //

-- Clock in and out (ClockInOut.GetEmpStatus / UpdateEmpStatus); p_GetValue picks the work:
--  "GetEmpidClockIn": RS0 the employee p_EmpId with password p_DallsKey; RS1 the same if not clocked in.
--  "GetEmpidClockOut": RS0 as above; RS1 the same if clocked in (EmpId, FName, RateOfPay); RS2 the open shift (Id, EmpId, ClockIn).
--  "ClockInUpdateStatus": opens a shift at p_ClockDates on the business day, employee Status = p_Status.
--  "ClockOutUpdateStatus": closes the open shift at p_ClockDates, employee Status = p_Status.
--  "UpdateTotalAmt": the minutes, hours and amount of the employee's last closed shift.
--  "UpdateEmpStatus": every employee whose Status is p_Status is logged out, their open shifts closed at p_ClockDates.
CREATE PROCEDURE GetClockInout(IN p_GetValue VARCHAR(30), IN p_EmpId VARCHAR(50), IN p_DallsKey VARCHAR(50), IN p_ClockDates DATETIME,
  IN p_Status INT, IN p_TotalMin DECIMAL(18,2), IN p_TotalHrs DECIMAL(18,2), IN p_TotalAmt DECIMAL(18,2))
BEGIN
  IF p_GetValue = 'GetEmpidClockIn' THEN
    SELECT e.EmpId, e.FName, e.DisplayName FROM Employeedetails e WHERE e.EmpId = p_EmpId AND e.DallasKey = p_DallsKey;
    SELECT e.EmpId, e.FName, e.DisplayName FROM Employeedetails e WHERE e.EmpId = p_EmpId AND e.DallasKey = p_DallsKey AND e.Status = 0;
  ELSEIF p_GetValue = 'GetEmpidClockOut' THEN
    SELECT e.EmpId, e.FName, e.DisplayName FROM Employeedetails e WHERE e.EmpId = p_EmpId AND e.DallasKey = p_DallsKey;
    SELECT e.EmpId, e.FName, e.RateOfPay FROM Employeedetails e WHERE e.EmpId = p_EmpId AND e.DallasKey = p_DallsKey AND e.Status = 1;
    SELECT c.Id, c.EmpId, c.ClockIn FROM ClockInOut c WHERE c.EmpId = p_EmpId AND c.Status = 1 ORDER BY c.Id DESC LIMIT 1;
  ELSEIF p_GetValue = 'ClockInUpdateStatus' THEN
    INSERT INTO ClockInOut (EmpId, ClockDate, ClockIn, Status)
    SELECT e.EmpId, COALESCE((SELECT DATE(s.Report_date) FROM settings s ORDER BY s.Id LIMIT 1), DATE(p_ClockDates)), p_ClockDates, 1
      FROM Employeedetails e WHERE e.EmpId = p_EmpId AND e.DallasKey = p_DallsKey;
    UPDATE Employeedetails SET Status = p_Status WHERE EmpId = p_EmpId AND DallasKey = p_DallsKey;
  ELSEIF p_GetValue = 'ClockOutUpdateStatus' THEN
    UPDATE ClockInOut SET ClockOut = p_ClockDates, Status = 0 WHERE EmpId = p_EmpId AND Status = 1;
    UPDATE Employeedetails SET Status = p_Status WHERE EmpId = p_EmpId AND DallasKey = p_DallsKey;
  ELSEIF p_GetValue = 'UpdateTotalAmt' THEN
    UPDATE ClockInOut SET TotalMin = COALESCE(p_TotalMin, 0), TotalHrs = COALESCE(p_TotalHrs, 0), TotalAmt = COALESCE(p_TotalAmt, 0)
     WHERE Id = (SELECT c.Id FROM (SELECT Id FROM ClockInOut WHERE EmpId = p_EmpId AND Status = 0 ORDER BY Id DESC LIMIT 1) c);
  ELSEIF p_GetValue = 'UpdateEmpStatus' THEN
    UPDATE ClockInOut c JOIN Employeedetails e ON e.EmpId = c.EmpId
       SET c.ClockOut = p_ClockDates, c.Status = 0 WHERE c.Status = 1 AND e.Status = p_Status;
    UPDATE Employeedetails SET Status = 0 WHERE Status = p_Status;
  END IF;
END //

DELIMITER ;
