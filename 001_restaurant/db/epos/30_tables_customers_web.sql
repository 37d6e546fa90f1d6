-- Tables, reservations, customers, loyalty and caller ID, and web orders and drivers:
-- the floor plan (areas, tables), table bills, reservations, customers and their loyalty points,
-- recorded calls, the web order bills and lines (filled from outside: nothing seeded), the driver
-- status rows and the driver bill lists, with the procedures the EPOS calls, written from what the
-- callers send and read. Parameters are named p_<name> (the stand-in matches @name to them).

-- ---------------------------------------------------------------- floor plan
-- Areas: AreaId is the area number staff type in; X, Y its place.
CREATE TABLE TableArea (
  Id INT AUTO_INCREMENT PRIMARY KEY,
  AreaId INT NOT NULL DEFAULT 0,
  AreaName VARCHAR(100),
  X INT NOT NULL DEFAULT 0,
  Y INT NOT NULL DEFAULT 0
);
-- Tables of an area (AreaId = TableArea.AreaId), placed at X, Y on the floor plan.
CREATE TABLE RestaurantTable (
  Id INT AUTO_INCREMENT PRIMARY KEY,
  Table_No INT NOT NULL,
  Capacity INT NOT NULL DEFAULT 0,
  AreaId INT NOT NULL DEFAULT 0,
  TableType VARCHAR(50),
  X INT NOT NULL DEFAULT 0,
  Y INT NOT NULL DEFAULT 0
);
-- Reservation settings: minutes before (alert) and after (release) a booking, receipt Yes/No.
CREATE TABLE ReservationSettings (
  Id INT AUTO_INCREMENT PRIMARY KEY,
  ReservationAlert VARCHAR(10),
  ReservationRelease VARCHAR(10),
  TableReceipt VARCHAR(10)
);
INSERT INTO ReservationSettings (ReservationAlert, ReservationRelease, TableReceipt) VALUES ('30', '60', 'Yes');
-- The table of a bill (moved by frmTableSwitch); Bill_No 0 = seats held by a till.
CREATE TABLE BillingTableNumber (
  Id INT AUTO_INCREMENT PRIMARY KEY,
  Bill_No INT NOT NULL DEFAULT 0,
  Table_Number INT NOT NULL DEFAULT 0,
  AreaId INT NOT NULL DEFAULT 0,
  SeatNo INT NOT NULL DEFAULT 0,
  Till INT NOT NULL DEFAULT 0
);
CREATE TABLE TableReservation (
  Id INT AUTO_INCREMENT PRIMARY KEY,
  BookDate DATETIME,
  ReserveDate DATETIME,
  ReserveTime DATETIME,
  AreaId INT NOT NULL DEFAULT 0,
  Table_No INT NOT NULL DEFAULT 0,
  SeatNo INT NOT NULL DEFAULT 0,
  Name VARCHAR(100),
  Mobileno VARCHAR(30),
  Email VARCHAR(100),
  DepAmt DECIMAL(18,2) NOT NULL DEFAULT 0,
  Status VARCHAR(20) NOT NULL DEFAULT 'Booked',
  Till VARCHAR(10),
  AlertTime DATETIME,
  EndTime DATETIME,
  ReceiptStatus INT NOT NULL DEFAULT 0
);

-- ---------------------------------------------------------------- customers, loyalty, calls
CREATE TABLE Customer (
  Id INT AUTO_INCREMENT PRIMARY KEY,
  CustomerId VARCHAR(50) NOT NULL DEFAULT '',
  Fname VARCHAR(100) NOT NULL DEFAULT '',
  Lname VARCHAR(100) NOT NULL DEFAULT '',
  CompanyName VARCHAR(100) NOT NULL DEFAULT '',
  HouseNo VARCHAR(50) NOT NULL DEFAULT '',
  Street VARCHAR(150) NOT NULL DEFAULT '',
  Address VARCHAR(150) NOT NULL DEFAULT '',
  city VARCHAR(100) NOT NULL DEFAULT '',
  county VARCHAR(100) NOT NULL DEFAULT '',
  postcode VARCHAR(20) NOT NULL DEFAULT '',
  phone VARCHAR(30) NOT NULL DEFAULT '',
  mobile VARCHAR(30) NOT NULL DEFAULT '',
  EmailId VARCHAR(100) NOT NULL DEFAULT '',
  DonotEmail TINYINT(1) NOT NULL DEFAULT 0,
  customercomments VARCHAR(500) NOT NULL DEFAULT '',
  DeliveryDirection VARCHAR(500) NOT NULL DEFAULT '',
  CheckExceDelCharge TINYINT(1) NOT NULL DEFAULT 0,
  AccountNo VARCHAR(50) NOT NULL DEFAULT '',
  Miles INT NOT NULL DEFAULT 0,
  DateAdded DATETIME
);
-- Loyalty schemes: spend `earn`, get `get` points.
CREATE TABLE Loyalty (
  id INT AUTO_INCREMENT PRIMARY KEY,
  scheme VARCHAR(100),
  earn DECIMAL(18,2) NOT NULL DEFAULT 0,
  `get` INT NOT NULL DEFAULT 0
);
-- A customer's points: earned (Point, with the scheme and amount it was earned on) or used (UsedPoint).
CREATE TABLE LoyaltyPoints (
  Id INT AUTO_INCREMENT PRIMARY KEY,
  CusId INT NOT NULL,
  AddedDate DATETIME,
  Scheme VARCHAR(100) NOT NULL DEFAULT '',
  SchemeAmount DECIMAL(18,2) NOT NULL DEFAULT 0,
  Point INT NOT NULL DEFAULT 0,
  UsedPoint INT NOT NULL DEFAULT 0,
  Billno INT NOT NULL DEFAULT 0
);
-- Calls from the caller-ID unit (CallType 1 inbound, 0 outbound).
CREATE TABLE CallerId (
  Id INT AUTO_INCREMENT PRIMARY KEY,
  CallDate DATETIME,
  CallTime DATETIME,
  PhoneNumber VARCHAR(30),
  CallType VARCHAR(10),
  Line INT NOT NULL DEFAULT 0
);

-- ---------------------------------------------------------------- web orders, drivers
-- Web order bills and lines, shaped like the till's (Billing, SelectedItem); Order_No is the shop's number.
CREATE TABLE Web_Billing LIKE Billing;
ALTER TABLE Web_Billing ADD COLUMN Order_No VARCHAR(50);
CREATE TABLE Web_SelectedItem LIKE SelectedItem;
-- One row per delivery (IsWeb 1 for a web bill; BillNos the bills of a round): driver, times, payment.
CREATE TABLE DriverStatus (
  Id INT AUTO_INCREMENT PRIMARY KEY,
  Bill_No INT NOT NULL DEFAULT 0,
  BillNos VARCHAR(255),
  IsWeb TINYINT(1) NOT NULL DEFAULT 0,
  Bill_Date DATETIME,
  Driver_Id INT NOT NULL DEFAULT 0,
  OrderTime DATETIME,
  Start_Time DATETIME,
  End_Time DATETIME,
  Paid_Amt DECIMAL(18,2) NOT NULL DEFAULT 0,
  Balance_Amt DECIMAL(18,2) NOT NULL DEFAULT 0,
  TotalAmt DECIMAL(18,2) NOT NULL DEFAULT 0,
  Pay_Type VARCHAR(20),
  Card_Type VARCHAR(50),
  OrderType VARCHAR(20),
  TotalHrs INT NOT NULL DEFAULT 0,
  Status VARCHAR(20),
  Driver_Notes VARCHAR(255)
);
-- A driver's bill list while assigning (frmAssignDriver / frmWebAssignDriver), and the lists done.
CREATE TABLE TempselectedBill (
  Id INT AUTO_INCREMENT PRIMARY KEY,
  BillNo INT NOT NULL,
  Fname VARCHAR(100),
  phone VARCHAR(30),
  Houseno VARCHAR(50),
  Address VARCHAR(255),
  postcode VARCHAR(20),
  drivername VARCHAR(100),
  status VARCHAR(20),
  BillDate DATETIME,
  driver_id INT NOT NULL DEFAULT 0,
  payment_status VARCHAR(20),
  driverstatus VARCHAR(20)
);
CREATE TABLE Web_TempselectedBill LIKE TempselectedBill;
CREATE TABLE SelectedBill LIKE TempselectedBill;
CREATE TABLE Web_SelectedBill LIKE TempselectedBill;
-- Drivers are the employees whose job title is Driver.
CREATE VIEW Driver AS
  SELECT e.Id, TRIM(CONCAT_WS(' ', e.FName, e.SurName)) AS DriverName, e.FName, e.SurName
    FROM Employeedetails e WHERE e.JobTitle = 'Driver';

DELIMITER //

-- ---------------------------------------------------------------- floor plan procedures
-- "Area" (p_Id 0 = all), "Table" (p_Id one table, else the tables of p_AreaId, 0 = all),
-- "TableReservation" (the settings row), "GetTable" (p_Id = table number in area p_AreaId).
CREATE PROCEDURE GetRestaurantAreaTableManagement(IN p_Id INT, IN p_AreaId INT, IN p_CatName VARCHAR(50))
BEGIN
  IF p_CatName = 'Area' THEN
    SELECT a.Id, a.AreaId, a.X, a.Y, a.AreaName, a.X AS xx, a.Y AS yy,
           CONCAT(a.AreaName, '-', a.AreaId) AS `Area-AreaId`, CONCAT(a.AreaName, '-', a.AreaId) AS `AreaName-AreaId`
      FROM TableArea a WHERE COALESCE(p_Id, 0) = 0 OR a.Id = p_Id ORDER BY a.AreaId;
  ELSEIF p_CatName = 'Table' THEN
    SELECT t.Id, t.AreaId, t.Table_No, t.Capacity, t.TableType, t.X, t.Y FROM RestaurantTable t
     WHERE (COALESCE(p_Id, 0) <> 0 AND t.Id = p_Id)
        OR (COALESCE(p_Id, 0) = 0 AND (COALESCE(p_AreaId, 0) = 0 OR t.AreaId = p_AreaId))
     ORDER BY t.Table_No;
  ELSEIF p_CatName = 'TableReservation' THEN
    SELECT r.Id, r.ReservationAlert, r.ReservationRelease, r.TableReceipt FROM ReservationSettings r ORDER BY r.Id LIMIT 1;
  ELSEIF p_CatName = 'GetTable' THEN
    SELECT t.Id, t.Table_No, t.Capacity, COALESCE(a.AreaName, t.AreaId) AS AreaName
      FROM RestaurantTable t LEFT JOIN TableArea a ON a.AreaId = t.AreaId
     WHERE t.Table_No = p_Id AND t.AreaId = p_AreaId;
  END IF;
END //

CREATE PROCEDURE AddUpdateRestaurantTableAndArea(IN p_Id INT, IN p_Table_No INT, IN p_Capacity INT, IN p_AreaId INT,
  IN p_TableType VARCHAR(50), IN p_X INT, IN p_Y INT, IN p_ManageType VARCHAR(20), IN p_AreaName VARCHAR(100))
BEGIN
  IF p_ManageType = 'Area' THEN
    IF COALESCE(p_Id, 0) = 0 THEN
      INSERT INTO TableArea (AreaId, AreaName, X, Y) VALUES (p_AreaId, p_AreaName, p_X, p_Y);
    ELSE
      UPDATE RestaurantTable t JOIN TableArea a ON a.Id = p_Id SET t.AreaId = p_AreaId WHERE t.AreaId = a.AreaId;
      UPDATE TableArea SET AreaId = p_AreaId, AreaName = p_AreaName, X = p_X, Y = p_Y WHERE Id = p_Id;
    END IF;
  ELSEIF p_ManageType = 'Table' THEN
    IF COALESCE(p_Id, 0) = 0 THEN
      INSERT INTO RestaurantTable (Table_No, Capacity, AreaId, TableType, X, Y) VALUES (p_Table_No, p_Capacity, p_AreaId, p_TableType, p_X, p_Y);
    ELSE
      UPDATE RestaurantTable SET Table_No = p_Table_No, Capacity = p_Capacity, AreaId = p_AreaId, TableType = p_TableType, X = p_X, Y = p_Y
       WHERE Id = p_Id;
    END IF;
  END IF;
END //

-- An area goes with its tables.
CREATE PROCEDURE DeleteRestaurantAreaOrTable(IN p_Id INT, IN p_CatName VARCHAR(20))
BEGIN
  IF p_CatName = 'Area' THEN
    DELETE t FROM RestaurantTable t JOIN TableArea a ON a.AreaId = t.AreaId WHERE a.Id = p_Id;
    DELETE FROM TableArea WHERE Id = p_Id;
  ELSEIF p_CatName = 'Table' THEN
    DELETE FROM RestaurantTable WHERE Id = p_Id;
  END IF;
END //

CREATE PROCEDURE AddUpdateRestaurantReservationSettings(IN p_Id INT, IN p_ReservationAlert VARCHAR(10),
  IN p_ReservationRelease VARCHAR(10), IN p_TableReceipt VARCHAR(10))
BEGIN
  IF EXISTS (SELECT 1 FROM ReservationSettings WHERE Id = p_Id) THEN
    UPDATE ReservationSettings SET ReservationAlert = p_ReservationAlert, ReservationRelease = p_ReservationRelease,
           TableReceipt = p_TableReceipt WHERE Id = p_Id;
  ELSE
    INSERT INTO ReservationSettings (ReservationAlert, ReservationRelease, TableReceipt)
    VALUES (p_ReservationAlert, p_ReservationRelease, p_TableReceipt);
  END IF;
END //

CREATE PROCEDURE GetTableNumberDetails(IN p_Id INT)
BEGIN
  SELECT t.Id, t.Table_No, t.Capacity, t.AreaId, t.TableType, t.X, t.Y FROM RestaurantTable t WHERE t.Id = p_Id;
END //

CREATE PROCEDURE UpdateTablexyPosition(IN p_X INT, IN p_Y INT, IN p_Id INT)
BEGIN
  UPDATE RestaurantTable SET X = p_X, Y = p_Y WHERE Id = p_Id;
END //

-- Open (Pending) Table bills. "GetTableStatusBillno": the bills on table p_TableNo of area p_AreaId
-- (Billing, then those only BillingTableNumber places there), then their guests (SeatNo) the same
-- way. "GetBusyTables": the busy table numbers of area p_AreaId.
CREATE PROCEDURE GetTableStatus(IN p_OrderDate VARCHAR(30), IN p_TableNo INT, IN p_BillNo INT, IN p_AreaId INT, IN p_GetValue VARCHAR(50))
BEGIN
  IF p_GetValue = 'GetTableStatusBillno' THEN
    SELECT b.Bill_No FROM Billing b
     WHERE b.OrderType = 'Table' AND b.Status = 'Pending' AND b.Table_No = p_TableNo AND b.AreaId = p_AreaId ORDER BY b.Bill_No DESC;
    SELECT t.Bill_No FROM BillingTableNumber t JOIN Billing b ON b.Bill_No = t.Bill_No
     WHERE b.Status = 'Pending' AND t.Table_Number = p_TableNo AND t.AreaId = p_AreaId
       AND NOT (b.Table_No = p_TableNo AND b.AreaId = p_AreaId);
    SELECT b.SeatNo FROM Billing b
     WHERE b.OrderType = 'Table' AND b.Status = 'Pending' AND b.Table_No = p_TableNo AND b.AreaId = p_AreaId;
    SELECT t.SeatNo FROM BillingTableNumber t LEFT JOIN Billing b ON b.Bill_No = t.Bill_No
     WHERE t.Table_Number = p_TableNo AND t.AreaId = p_AreaId
       AND (t.Bill_No = 0 OR (b.Status = 'Pending' AND NOT (b.Table_No = p_TableNo AND b.AreaId = p_AreaId)));
  ELSEIF p_GetValue = 'GetBusyTables' THEN
    SELECT b.Table_No FROM Billing b WHERE b.OrderType = 'Table' AND b.Status = 'Pending' AND b.AreaId = p_AreaId
    UNION
    SELECT t.Table_Number FROM BillingTableNumber t LEFT JOIN Billing b ON b.Bill_No = t.Bill_No
     WHERE t.AreaId = p_AreaId AND (t.Bill_No = 0 OR b.Status = 'Pending');
  END IF;
END //

-- "Insert": the table of a bill (or seats held, bill 0); "Delete1": this till's held seats; "Delete": a bill's rows.
CREATE PROCEDURE LoadTableNumber(IN p_TableNo INT, IN p_Areaid INT, IN p_BillNo INT, IN p_SeatNo INT, IN p_Options VARCHAR(20), IN p_Tillno INT)
BEGIN
  IF p_Options = 'Insert' THEN
    INSERT INTO BillingTableNumber (Bill_No, Table_Number, AreaId, SeatNo, Till) VALUES (p_BillNo, p_TableNo, p_Areaid, p_SeatNo, p_Tillno);
  ELSEIF p_Options = 'Delete1' THEN
    DELETE FROM BillingTableNumber WHERE Bill_No = 0 AND Till = p_Tillno;
  ELSEIF p_Options = 'Delete' THEN
    DELETE FROM BillingTableNumber WHERE Bill_No = p_BillNo;
  END IF;
END //

CREATE PROCEDURE LoadSelectedTableNumber(IN p_BillNo INT, IN p_Options VARCHAR(20))
BEGIN
  IF p_Options = 'Billing' THEN
    SELECT b.Table_No, b.AreaId, b.SeatNo FROM Billing b WHERE b.Bill_No = p_BillNo;
  END IF;
END //

-- ---------------------------------------------------------------- reservations
CREATE PROCEDURE AddGetTableReservation(IN p_GetValue VARCHAR(50), IN p_Id INT, IN p_BookDate DATETIME, IN p_ReserveDate DATETIME,
  IN p_Time DATETIME, IN p_Area INT, IN p_Tableno INT, IN p_Seat INT, IN p_Name VARCHAR(100), IN p_Mobileno VARCHAR(30),
  IN p_Email VARCHAR(100), IN p_DepAmt DECIMAL(18,2), IN p_Status VARCHAR(20), IN p_Till VARCHAR(10), IN p_AlertTime DATETIME,
  IN p_EndTime DATETIME, IN p_ReceiptStatus INT)
BEGIN
  IF p_GetValue = 'GetArea' THEN
    SELECT a.AreaId AS Areaid, a.AreaName FROM TableArea a ORDER BY a.AreaId;
  ELSEIF p_GetValue = 'GetTable' THEN
    SELECT t.Table_No FROM RestaurantTable t WHERE t.AreaId = p_Id ORDER BY t.Table_No;
  ELSEIF p_GetValue = 'GetCapacity' THEN
    SELECT t.Capacity FROM RestaurantTable t WHERE t.AreaId = p_Area AND t.Table_No = p_Tableno;
  ELSEIF p_GetValue = 'GetReservation' THEN
    SELECT r.ReservationAlert, r.ReservationRelease, r.TableReceipt FROM ReservationSettings r ORDER BY r.Id LIMIT 1;
  ELSEIF p_GetValue = 'ViewDetail' THEN
    SELECT r.Id, r.Name, r.Mobileno AS Mobile, DATE_FORMAT(r.ReserveDate, '%d/%m/%Y') AS ReservedDate,
           DATE_FORMAT(r.ReserveTime, '%h:%i %p') AS ReservedTime, r.AreaId AS Area, r.Table_No AS TableNo, r.SeatNo AS Seat,
           r.DepAmt AS Deposit, r.Email
      FROM TableReservation r WHERE r.Status = 'Booked' AND r.ReserveDate >= CURDATE() ORDER BY r.ReserveTime;
  ELSEIF p_GetValue = 'GetTableReservation' THEN
    -- bookings of the table whose alert-to-release span overlaps the window asked for
    SELECT r.Id, r.Name, r.ReserveTime FROM TableReservation r
     WHERE r.Status = 'Booked' AND r.AreaId = p_Area AND r.Table_No = p_Tableno
       AND r.AlertTime < p_EndTime AND r.EndTime > p_AlertTime;
  ELSEIF p_GetValue = 'AddDetails' THEN
    INSERT INTO TableReservation (BookDate, ReserveDate, ReserveTime, AreaId, Table_No, SeatNo, Name, Mobileno, Email, DepAmt,
                                  Status, Till, AlertTime, EndTime, ReceiptStatus)
    VALUES (p_BookDate, p_ReserveDate, p_Time, p_Area, p_Tableno, p_Seat, p_Name, p_Mobileno, p_Email, COALESCE(p_DepAmt, 0),
            'Booked', p_Till, p_AlertTime, p_EndTime, COALESCE(p_ReceiptStatus, 0));
  ELSEIF p_GetValue = 'CancelTableBooked' THEN
    UPDATE TableReservation SET Status = 'Cancelled' WHERE Id = p_Id;
  ELSEIF p_GetValue = 'GetReceipt' THEN
    -- the bookings whose ticket is still to print, then marked printed
    SELECT DATE_FORMAT(r.BookDate, '%d/%m/%Y') AS BookedDate, DATE_FORMAT(r.ReserveDate, '%d/%m/%Y') AS ReservedFor, r.ReserveTime,
           COALESCE(a.AreaName, r.AreaId) AS AreaName, r.Table_No, r.Name, r.Mobileno, r.DepAmt, r.Till, r.Status, r.SeatNo
      FROM TableReservation r LEFT JOIN TableArea a ON a.AreaId = r.AreaId WHERE r.ReceiptStatus = 1 ORDER BY r.Id;
    UPDATE TableReservation SET ReceiptStatus = 0 WHERE ReceiptStatus = 1;
  ELSEIF p_GetValue = 'GetTableReservationAdmin' THEN
    SELECT r.Id AS ID, r.Name, r.Mobileno AS ContactNumber, DATE_FORMAT(r.ReserveDate, '%d/%m/%Y') AS ReservationDate,
           DATE_FORMAT(r.ReserveTime, '%h:%i %p') AS ReservationTime, r.Table_No AS TableNo, r.Status, 'Delete' AS `Delete`
      FROM TableReservation r ORDER BY r.ReserveTime DESC;
  ELSEIF p_GetValue = 'DeleteTableReserved' THEN
    DELETE FROM TableReservation WHERE Id = p_Id;
  END IF;
END //

-- ---------------------------------------------------------------- customers
-- Back office: add (p_Id 0) or edit a customer with every field.
CREATE PROCEDURE AddUpdateRestaurantCustomerDetails(IN p_Id INT, IN p_CustomerId VARCHAR(50), IN p_FirstName VARCHAR(100),
  IN p_LastName VARCHAR(100), IN p_Phone VARCHAR(30), IN p_Mobile VARCHAR(30), IN p_HouseNo VARCHAR(50), IN p_Street VARCHAR(150),
  IN p_CompanyName VARCHAR(100), IN p_City VARCHAR(100), IN p_State VARCHAR(100), IN p_Postcode VARCHAR(20), IN p_Emailid VARCHAR(100),
  IN p_DonotEmail TINYINT(1), IN p_CustomerComments VARCHAR(500), IN p_DeliveryDirection VARCHAR(500), IN p_CheckExceDelCharge TINYINT(1),
  IN p_AccountNo VARCHAR(50), IN p_DateAdded DATETIME)
BEGIN
  IF COALESCE(p_Id, 0) = 0 THEN
    INSERT INTO Customer (CustomerId, Fname, Lname, phone, mobile, HouseNo, Street, CompanyName, city, county, postcode, EmailId,
                          DonotEmail, customercomments, DeliveryDirection, CheckExceDelCharge, AccountNo, DateAdded)
    VALUES (COALESCE(p_CustomerId, ''), COALESCE(p_FirstName, ''), COALESCE(p_LastName, ''), COALESCE(p_Phone, ''), COALESCE(p_Mobile, ''),
            COALESCE(p_HouseNo, ''), COALESCE(p_Street, ''), COALESCE(p_CompanyName, ''), COALESCE(p_City, ''), COALESCE(p_State, ''),
            COALESCE(p_Postcode, ''), COALESCE(p_Emailid, ''), COALESCE(p_DonotEmail, 0), COALESCE(p_CustomerComments, ''),
            COALESCE(p_DeliveryDirection, ''), COALESCE(p_CheckExceDelCharge, 0), COALESCE(p_AccountNo, ''), p_DateAdded);
  ELSE
    UPDATE Customer SET CustomerId = COALESCE(p_CustomerId, ''), Fname = COALESCE(p_FirstName, ''), Lname = COALESCE(p_LastName, ''),
           phone = COALESCE(p_Phone, ''), mobile = COALESCE(p_Mobile, ''), HouseNo = COALESCE(p_HouseNo, ''), Street = COALESCE(p_Street, ''),
           CompanyName = COALESCE(p_CompanyName, ''), city = COALESCE(p_City, ''), county = COALESCE(p_State, ''),
           postcode = COALESCE(p_Postcode, ''), EmailId = COALESCE(p_Emailid, ''), DonotEmail = COALESCE(p_DonotEmail, 0),
           customercomments = COALESCE(p_CustomerComments, ''), DeliveryDirection = COALESCE(p_DeliveryDirection, ''),
           CheckExceDelCharge = COALESCE(p_CheckExceDelCharge, 0), AccountNo = COALESCE(p_AccountNo, ''), DateAdded = p_DateAdded
     WHERE Id = p_Id;
  END IF;
END //

-- The till's customer screen (frmCustomerFindManagement): add (p_Id 0) or edit.
CREATE PROCEDURE AddUpdateEposCustomerDetails(IN p_Id INT, IN p_CustomerId VARCHAR(50), IN p_FirstName VARCHAR(100), IN p_LastName VARCHAR(100),
  IN p_CompanyName VARCHAR(100), IN p_Phone VARCHAR(30), IN p_Mobile VARCHAR(30), IN p_Emailid VARCHAR(100), IN p_HouseNo VARCHAR(50),
  IN p_Street VARCHAR(150), IN p_City VARCHAR(100), IN p_State VARCHAR(100), IN p_Postcode VARCHAR(20), IN p_CustomerComments VARCHAR(500),
  IN p_DateAdded DATETIME, IN p_CheckExceDelCharge TINYINT(1))
BEGIN
  IF COALESCE(p_Id, 0) = 0 THEN
    INSERT INTO Customer (CustomerId, Fname, Lname, CompanyName, phone, mobile, EmailId, HouseNo, Street, city, county, postcode,
                          customercomments, DateAdded, CheckExceDelCharge)
    VALUES (COALESCE(p_CustomerId, ''), COALESCE(p_FirstName, ''), COALESCE(p_LastName, ''), COALESCE(p_CompanyName, ''), COALESCE(p_Phone, ''),
            COALESCE(p_Mobile, ''), COALESCE(p_Emailid, ''), COALESCE(p_HouseNo, ''), COALESCE(p_Street, ''), COALESCE(p_City, ''),
            COALESCE(p_State, ''), COALESCE(p_Postcode, ''), COALESCE(p_CustomerComments, ''), p_DateAdded, COALESCE(p_CheckExceDelCharge, 0));
  ELSE
    UPDATE Customer SET CustomerId = COALESCE(p_CustomerId, ''), Fname = COALESCE(p_FirstName, ''), Lname = COALESCE(p_LastName, ''),
           CompanyName = COALESCE(p_CompanyName, ''), phone = COALESCE(p_Phone, ''), mobile = COALESCE(p_Mobile, ''),
           EmailId = COALESCE(p_Emailid, ''), HouseNo = COALESCE(p_HouseNo, ''), Street = COALESCE(p_Street, ''), city = COALESCE(p_City, ''),
           county = COALESCE(p_State, ''), postcode = COALESCE(p_Postcode, ''), customercomments = COALESCE(p_CustomerComments, ''),
           DateAdded = p_DateAdded, CheckExceDelCharge = COALESCE(p_CheckExceDelCharge, 0)
     WHERE Id = p_Id;
  END IF;
END //

CREATE PROCEDURE GetRestaurantCustomerDetails()
BEGIN
  SELECT c.Id, c.CustomerId, c.Fname, c.Lname, c.HouseNo, c.Street, c.CompanyName, c.city, c.county, c.postcode, c.phone, c.mobile,
         c.EmailId, c.DonotEmail, c.customercomments, c.DeliveryDirection, c.CheckExceDelCharge
    FROM Customer c ORDER BY c.Fname, c.Lname;
END //

CREATE PROCEDURE DeleteRestaurantCustomerDetails(IN p_ResCustomerId INT)
BEGIN
  DELETE FROM Customer WHERE Id = p_ResCustomerId;
END //

-- "Customer": one customer; "Account": the customer's bills ever, this month, last month, and the last order.
CREATE PROCEDURE LoadRestaurantCustomerDetails(IN p_CustomerId INT, IN p_CategName VARCHAR(50))
BEGIN
  IF p_CategName = 'Customer' THEN
    SELECT c.* FROM Customer c WHERE c.Id = p_CustomerId;
  ELSEIF p_CategName = 'Account' THEN
    SELECT COALESCE(SUM(b.Total_Amt), 0) AS TotalAmount, COALESCE(SUM(b.Balance_Amt), 0) AS TotalBalanceAmt, COUNT(b.Bill_No) AS TotalOrderCount
      FROM Billing b WHERE b.CusId = p_CustomerId;
    SELECT COALESCE(SUM(b.Total_Amt), 0) AS CurMonthAmt, COALESCE(SUM(b.Balance_Amt), 0) AS CurBalanceAmt, COUNT(b.Bill_No) AS CurOrderCount
      FROM Billing b WHERE b.CusId = p_CustomerId AND DATE_FORMAT(b.Bill_Date, '%Y%m') = DATE_FORMAT(CURDATE(), '%Y%m');
    SELECT COALESCE(SUM(b.Total_Amt), 0) AS PreMonthAmt, COALESCE(SUM(b.Balance_Amt), 0) AS PreBalanceAmt, COUNT(b.Bill_No) AS PreOrderCount
      FROM Billing b WHERE b.CusId = p_CustomerId
       AND DATE_FORMAT(b.Bill_Date, '%Y%m') = DATE_FORMAT(CURDATE() - INTERVAL 1 MONTH, '%Y%m');
    SELECT MAX(b.Bill_Date) AS Bill_date FROM Billing b WHERE b.CusId = p_CustomerId;
  END IF;
END //

-- "GetMobile": the customer with this phone or mobile; "Mobile": the phone numbers starting with it.
CREATE PROCEDURE GetCustomreSearchDetails(IN p_CatName VARCHAR(50), IN p_Phone VARCHAR(30))
BEGIN
  IF p_CatName = 'GetMobile' THEN
    SELECT c.* FROM Customer c WHERE p_Phone <> '' AND (c.phone = p_Phone OR c.mobile = p_Phone) ORDER BY c.Id LIMIT 1;
  ELSEIF p_CatName = 'Mobile' THEN
    SELECT DISTINCT c.phone FROM Customer c WHERE p_Phone <> '' AND c.phone LIKE CONCAT(p_Phone, '%') ORDER BY c.phone;
  END IF;
END //

-- Search by PHONE NUMBER, FIRST NAME or POST CODE (part of it); LASTORDERDATE: a customer's (id) last bill date.
CREATE PROCEDURE GetEposCustomerDetails(IN p_CusSearchBy VARCHAR(100), IN p_Search_Type VARCHAR(30))
BEGIN
  IF p_Search_Type = 'LASTORDERDATE' THEN
    SELECT MAX(b.Bill_Date) AS Bill_Date FROM Billing b WHERE b.CusId = CAST(p_CusSearchBy AS SIGNED) HAVING MAX(b.Bill_Date) IS NOT NULL;
  ELSE
    SELECT c.Id AS ID, c.CustomerId, c.Fname, c.Lname, c.phone, c.mobile, c.EmailId, c.postcode, c.HouseNo, c.Street, c.city, c.county,
           c.customercomments, c.CheckExceDelCharge, c.DateAdded
      FROM Customer c
     WHERE (p_Search_Type = 'PHONE NUMBER' AND (c.phone LIKE CONCAT('%', p_CusSearchBy, '%') OR c.mobile LIKE CONCAT('%', p_CusSearchBy, '%')))
        OR (p_Search_Type = 'FIRST NAME' AND c.Fname LIKE CONCAT('%', p_CusSearchBy, '%'))
        OR (p_Search_Type = 'POST CODE' AND REPLACE(c.postcode, ' ', '') LIKE CONCAT('%', REPLACE(p_CusSearchBy, ' ', ''), '%'))
     ORDER BY c.Fname, c.Lname;
  END IF;
END //

-- The order screen's customer (frmOrderDetail): "GetId" by phone, "Add", "Update" (p_Id), and
-- "LoyalityPoint" (the points p_Id has left).
CREATE PROCEDURE AddUpdateCustomer(IN p_Id VARCHAR(20), IN p_GetPoint VARCHAR(20), IN p_Value VARCHAR(20), IN p_PhoneNumber VARCHAR(30),
  IN p_Fname VARCHAR(100), IN p_Lname VARCHAR(100), IN p_Houseno VARCHAR(50), IN p_Address1 VARCHAR(150), IN p_Address2 VARCHAR(150),
  IN p_EmailId VARCHAR(100), IN p_City VARCHAR(100), IN p_Postcode VARCHAR(20), IN p_Miles INT, IN p_DateAdded DATETIME)
BEGIN
  IF p_Value = 'GetId' THEN
    SELECT c.Id FROM Customer c WHERE p_PhoneNumber <> '' AND (c.phone = p_PhoneNumber OR c.mobile = p_PhoneNumber) ORDER BY c.Id LIMIT 1;
  ELSEIF p_Value = 'Add' THEN
    INSERT INTO Customer (phone, Fname, Lname, HouseNo, Street, Address, EmailId, city, postcode, Miles, DateAdded)
    VALUES (COALESCE(p_PhoneNumber, ''), COALESCE(p_Fname, ''), COALESCE(p_Lname, ''), COALESCE(p_Houseno, ''), COALESCE(p_Address1, ''),
            COALESCE(p_Address2, ''), COALESCE(p_EmailId, ''), COALESCE(p_City, ''), COALESCE(p_Postcode, ''), COALESCE(p_Miles, 0),
            COALESCE(p_DateAdded, NOW()));
  ELSEIF p_Value = 'Update' THEN
    UPDATE Customer SET Fname = COALESCE(p_Fname, ''), Lname = COALESCE(p_Lname, ''), HouseNo = COALESCE(p_Houseno, ''),
           Street = COALESCE(p_Address1, ''), Address = COALESCE(p_Address2, ''), EmailId = COALESCE(p_EmailId, ''), city = COALESCE(p_City, ''),
           postcode = COALESCE(p_Postcode, ''), Miles = COALESCE(p_Miles, 0)
     WHERE Id = CAST(p_Id AS SIGNED);
  ELSEIF p_Value = 'LoyalityPoint' THEN
    SELECT COALESCE(SUM(l.Point), 0) - COALESCE(SUM(l.UsedPoint), 0) AS Points FROM LoyaltyPoints l WHERE l.CusId = CAST(p_Id AS SIGNED);
  END IF;
END //

-- ---------------------------------------------------------------- loyalty
CREATE PROCEDURE GetLoyaltyPoints(IN p_id INT)
BEGIN
  SELECT l.id, l.scheme, l.earn, l.`get` FROM Loyalty l WHERE COALESCE(p_id, 0) = 0 OR l.id = p_id ORDER BY l.earn;
END //

CREATE PROCEDURE AddUpdateLoyalty(IN p_id INT, IN p_scheme VARCHAR(100), IN p_earn DECIMAL(18,2), IN p_get INT)
BEGIN
  IF COALESCE(p_id, 0) = 0 THEN
    INSERT INTO Loyalty (scheme, earn, `get`) VALUES (p_scheme, p_earn, p_get);
  ELSE
    UPDATE Loyalty SET scheme = p_scheme, earn = p_earn, `get` = p_get WHERE id = p_id;
  END IF;
END //

CREATE PROCEDURE Deleteloyalty(IN p_id INT)
BEGIN
  DELETE FROM Loyalty WHERE id = p_id;
END //

-- Points of a customer (p_CusId) on payment (frmNewOrderPayment) and redeeming (frmChangePaymentType).
CREATE PROCEDURE AddGetLoyalityUsedEpos(IN p_GetValue VARCHAR(50), IN p_CusId INT, IN p_AddedDate DATETIME, IN p_Scheme VARCHAR(100),
  IN p_SchemeAmount DECIMAL(18,2), IN p_Points DECIMAL(18,2), IN p_UsedPoints INT, IN p_Billno INT, IN p_EarnAmt DECIMAL(18,2), IN p_Id INT)
BEGIN
  IF p_GetValue = 'GetLoyalityUsedPoints' THEN
    -- the points left to redeem
    SELECT COALESCE(SUM(l.Point), 0) - COALESCE(SUM(l.UsedPoint), 0) AS Points FROM LoyaltyPoints l WHERE l.CusId = p_CusId;
  ELSEIF p_GetValue = 'GetLoyalityAmount' THEN
    -- the amount of the customer's bill just paid
    SELECT b.Total_Amt AS Amount FROM Billing b WHERE b.CusId = p_CusId AND b.Status = 'Completed' ORDER BY b.Bill_No DESC LIMIT 1;
  ELSEIF p_GetValue IN ('GetEarnAmount', 'GetMaxEarnAmt') THEN
    -- the best scheme the amount reaches
    SELECT l.earn AS Amount, l.scheme, l.`get` AS Point FROM Loyalty l WHERE l.earn > 0 AND l.earn <= p_EarnAmt ORDER BY l.earn DESC LIMIT 1;
  ELSEIF p_GetValue = 'GetLoyalityPoint' THEN
    SELECT COALESCE(SUM(l.Point), 0) AS Point, COALESCE(SUM(l.UsedPoint), 0) AS UsedPoint FROM LoyaltyPoints l WHERE l.CusId = p_CusId;
  ELSEIF p_GetValue = 'GetTopSchemeAmt' THEN
    -- the customer's last points entry that a bigger spend can still raise to a better scheme
    SELECT l.Id, l.SchemeAmount FROM LoyaltyPoints l
     WHERE l.CusId = p_CusId AND l.SchemeAmount > 0 AND l.SchemeAmount < (SELECT MAX(s.earn) FROM Loyalty s)
     ORDER BY l.Id DESC LIMIT 1;
  ELSEIF p_GetValue = 'InsertLoyalityAdd' THEN
    INSERT INTO LoyaltyPoints (CusId, AddedDate, Scheme, SchemeAmount, Point, Billno)
    VALUES (p_CusId, p_AddedDate, COALESCE(p_Scheme, ''), COALESCE(p_SchemeAmount, 0), COALESCE(p_Points, 0), COALESCE(p_Billno, 0));
  ELSEIF p_GetValue = 'UpdateLoyalityAdd' THEN
    UPDATE LoyaltyPoints SET Scheme = COALESCE(p_Scheme, ''), SchemeAmount = COALESCE(p_SchemeAmount, 0), Point = COALESCE(p_Points, 0),
           AddedDate = p_AddedDate WHERE Id = p_Id;
  ELSEIF p_GetValue = 'UpdateLoyalPoint' THEN
    -- the raised entry now belongs to this bill
    UPDATE LoyaltyPoints l JOIN (SELECT MAX(x.Id) AS Id FROM LoyaltyPoints x WHERE x.CusId = p_CusId AND x.Point > 0) m ON m.Id = l.Id
       SET l.Billno = p_Billno;
  ELSEIF p_GetValue = 'InsertLoyalityUsed' THEN
    INSERT INTO LoyaltyPoints (CusId, AddedDate, Scheme, UsedPoint, Billno)
    VALUES (p_CusId, p_AddedDate, 'Redeem', COALESCE(p_UsedPoints, 0), COALESCE(p_Billno, 0));
  END IF;
END //

-- ---------------------------------------------------------------- caller ID
CREATE PROCEDURE AddCallerid(IN p_GetValue VARCHAR(50), IN p_CallDate DATETIME, IN p_PhoneNumber VARCHAR(30), IN p_CallType VARCHAR(10), IN p_Line DECIMAL(10,0))
BEGIN
  IF p_GetValue = 'InsertCallId' THEN
    INSERT INTO CallerId (CallDate, CallTime, PhoneNumber, CallType, Line) VALUES (p_CallDate, NOW(), p_PhoneNumber, p_CallType, COALESCE(p_Line, 0));
  END IF;
END //

-- ---------------------------------------------------------------- web orders
-- The web orders of a date ('yyyy/MM/dd' or the stand-in's ISO form, '' = any) by status and type, or one order (p_Billno).
CREATE PROCEDURE GetWebOrder(IN p_dateValue VARCHAR(30), IN p_orderStatus VARCHAR(20), IN p_orderType VARCHAR(20), IN p_Billno INT)
BEGIN
  SELECT b.Bill_No AS BillNo, b.SeatNo AS Seat, b.Table_No AS TableNumber, b.OrderType AS Ordertype, b.Status,
         b.Total_Amt AS TotalAmount, b.Pay_Type AS PayType, TRIM(CONCAT_WS(' ', c.Fname, c.Lname)) AS Name,
         COALESCE(NULLIF(c.phone, ''), c.mobile) AS Phone, TRIM(CONCAT_WS(' ', c.HouseNo, c.Street, c.city, c.postcode)) AS Address,
         b.StaffName
    FROM Web_Billing b LEFT JOIN Customer c ON c.Id = b.CusId
   WHERE (COALESCE(p_Billno, 0) = 0 OR b.Bill_No = p_Billno)
     AND (COALESCE(p_Billno, 0) <> 0 OR COALESCE(p_dateValue, '') = '' OR DATE(b.Bill_Date) = DATE(REPLACE(p_dateValue, '/', '-')))
     AND (COALESCE(p_orderStatus, '') IN ('', 'ShowAllOrder') OR b.Status = p_orderStatus)
     AND (COALESCE(p_orderType, '') = '' OR b.OrderType = p_orderType)
   ORDER BY b.Bill_No;
END //

-- One web order: "LoadWebBill" (the order screen), "Web_SelectedItem" (its lines for the kitchen),
-- "LoadWebSelectedBill" (the driver screen). Bill numbers are unique, so the date is not needed.
CREATE PROCEDURE LoadWebSelectedBillDetails(IN p_BillNo INT, IN p_BillDate DATETIME, IN p_SelectionType VARCHAR(50))
BEGIN
  IF p_SelectionType = 'LoadWebBill' THEN
    SELECT b.Bill_Date, b.OrderType, b.Start_Time AS Start_time, b.End_Time AS End_time, b.OrderTime, b.DelCharge, b.Service_Charge,
           b.Tips, b.Total_Amt, b.Discount, b.Paid_Amt, b.Balance_Amt, b.Pay_Type, b.Status, b.CusId, COALESCE(NULLIF(b.Staff_Code, ''), '0') AS Staff_Code,
           NULLIF(b.Driver_Id, 0) AS Driver_Id, b.Table_No
      FROM Web_Billing b WHERE b.Bill_No = p_BillNo;
  ELSEIF p_SelectionType = 'Web_SelectedItem' THEN
    SELECT s.Item, s.Qty, s.PrinterId FROM Web_SelectedItem s WHERE s.Bill_No = p_BillNo ORDER BY s.Id;
  ELSEIF p_SelectionType = 'LoadWebSelectedBill' THEN
    SELECT b.Bill_Date, b.Status AS status, CAST(NULLIF(b.Driver_Id, 0) AS CHAR) AS Driver_Id, b.Start_Time, b.End_Time, b.Total_Amt,
           b.DelCharge, b.Pay_Type, b.Card_Type, b.Paid_Amt, b.Balance_Amt, b.Driver_Notes, b.CusId
      FROM Web_Billing b WHERE b.Bill_No = p_BillNo;
  END IF;
END //

-- The customer, the staff member or the driver of a web order (one of the ids is non-zero).
CREATE PROCEDURE GetWebOrderCustomerDetails(IN p_CustomerId INT, IN p_StaffCode INT, IN p_DriverId INT)
BEGIN
  IF COALESCE(p_CustomerId, 0) <> 0 THEN
    SELECT c.Fname, c.Lname, c.EmailId, TRIM(CONCAT_WS(' ', c.HouseNo, c.Street, NULLIF(c.Address, ''), c.city, c.postcode)) AS `Address`,
           COALESCE(NULLIF(c.phone, ''), c.mobile) AS phone, c.HouseNo AS Houseno, c.Street AS street, c.Address AS `address`,
           c.city, c.postcode
      FROM Customer c WHERE c.Id = p_CustomerId;
  ELSEIF COALESCE(p_StaffCode, 0) <> 0 THEN
    SELECT e.FName, e.SurName FROM Employeedetails e WHERE e.Id = p_StaffCode OR e.EmpId = CAST(p_StaffCode AS CHAR) LIMIT 1;
  ELSE
    SELECT e.FName, e.SurName FROM Employeedetails e WHERE e.Id = p_DriverId;
  END IF;
END //

-- The lines of a web order by ordinal: item, qty, rate, item_code, total, id, IsVatAdded, PrinterId, bill, vatamt.
CREATE PROCEDURE GetWebLoadSelectedItem(IN p_CatType VARCHAR(50), IN p_Bill_No INT, IN p_Bill_Date DATETIME)
BEGIN
  SELECT s.Item AS item, s.Qty, s.Amount AS rate, s.Item_Code AS item_code, CAST(s.Qty * s.Amount AS DECIMAL(18,2)) AS total, s.Id AS id,
         s.IsVATAdded AS IsVatAdded, s.PrinterId, s.Bill_No, s.VatAmt AS vatamt
    FROM Web_SelectedItem s WHERE s.Bill_No = p_Bill_No ORDER BY s.Id;
END //

-- ---------------------------------------------------------------- drivers
-- Reads and writes of the driver screens. Names with "Web" act on the web bills (Web_Billing),
-- the others on the till's (Billing). The bill status takes 'OnRoad' for the screens' "On Road".
CREATE PROCEDURE GetDriverStatus(IN p_GetValue VARCHAR(50), IN p_BillNumber INT, IN p_BillDate DATETIME, IN p_Paid_Amt DECIMAL(18,2),
  IN p_TotalAmt DECIMAL(18,2), IN p_Balance_Amt DECIMAL(18,2), IN p_Driver_Id VARCHAR(20), IN p_OrderTime DATETIME, IN p_Start_Time DATETIME,
  IN p_End_Time DATETIME, IN p_Pay_Type VARCHAR(20), IN p_Card_Type VARCHAR(50), IN p_OrderType VARCHAR(20), IN p_TotalHrs INT,
  IN p_Status VARCHAR(20), IN p_DriverNotes VARCHAR(255))
BEGIN
  DECLARE v_web TINYINT DEFAULT p_GetValue LIKE '%Web%';
  DECLARE v_status VARCHAR(20) DEFAULT IF(TRIM(p_Status) = 'On Road', 'OnRoad', TRIM(p_Status));
  DECLARE v_pay VARCHAR(20) DEFAULT IF(p_Pay_Type IN ('Cash', 'Card'), p_Pay_Type, NULL);
  IF p_GetValue = 'Driver' THEN
    SELECT CAST(d.Id AS CHAR) AS Id, d.FName,
           COALESCE((SELECT s.Status FROM DriverStatus s WHERE s.Driver_Id = d.Id ORDER BY s.Id DESC LIMIT 1), 'Completed') AS Status
      FROM Driver d ORDER BY d.FName;
  ELSEIF p_GetValue = 'DriverImage' THEN
    SELECT e.Id, e.Images FROM Employeedetails e WHERE e.Id = CAST(p_Driver_Id AS SIGNED);
  ELSEIF p_GetValue = 'GetBillno' THEN
    SELECT b.Bill_No FROM Billing b WHERE b.OrderType = p_OrderType AND DATE(b.Bill_Date) = DATE(p_BillDate) ORDER BY b.Bill_No;
  ELSEIF p_GetValue IN ('GetBillnowithCusDetails', 'GetWebBillnowithCusDetails') THEN
    SELECT x.bill_no, x.Order_No, x.postcode FROM (
      SELECT b.Bill_No AS bill_no, CAST(b.Bill_No AS CHAR) AS Order_No, c.postcode, 0 AS web, b.OrderType, b.Bill_Date
        FROM Billing b LEFT JOIN Customer c ON c.Id = b.CusId
      UNION ALL
      SELECT w.Bill_No, COALESCE(w.Order_No, w.Bill_No), c.postcode, 1, w.OrderType, w.Bill_Date
        FROM Web_Billing w LEFT JOIN Customer c ON c.Id = w.CusId) x
     WHERE x.web = v_web AND x.OrderType = p_OrderType AND DATE(x.Bill_Date) = DATE(p_BillDate) ORDER BY x.bill_no;
  ELSEIF p_GetValue IN ('GetBillDetails', 'GetWebBillDetails') THEN
    SELECT x.*, c.Fname, c.Lname, COALESCE(NULLIF(c.phone, ''), c.mobile) AS phone, c.HouseNo AS Houseno, c.Street AS street,
           c.Address AS address, c.city, c.postcode, TRIM(CONCAT_WS(' ', c.HouseNo, c.Street, c.city, c.postcode)) AS Address
      FROM (SELECT b.Bill_No, CAST(b.Bill_No AS CHAR) AS Order_No, b.Bill_Date, b.OrderTime, b.Status AS status, b.Driver_Id, b.Start_Time,
                   b.End_Time, b.Total_Amt, b.VatAmt, b.DelCharge, b.Service_Charge, b.Tips, b.Discount, b.RefundAmount, b.Pay_Type,
                   b.Card_Type, b.Paid_Amt, b.Balance_Amt, b.Driver_Notes, b.CusId AS Cusid, 0 AS web
              FROM Billing b WHERE b.Bill_No = p_BillNumber
            UNION ALL
            SELECT w.Bill_No, COALESCE(w.Order_No, w.Bill_No), w.Bill_Date, w.OrderTime, w.Status, w.Driver_Id, w.Start_Time, w.End_Time,
                   w.Total_Amt, w.VatAmt, w.DelCharge, w.Service_Charge, w.Tips, w.Discount, w.RefundAmount, w.Pay_Type, w.Card_Type,
                   w.Paid_Amt, w.Balance_Amt, w.Driver_Notes, w.CusId, 1
              FROM Web_Billing w WHERE w.Bill_No = p_BillNumber) x
      LEFT JOIN Customer c ON c.Id = x.Cusid
     WHERE x.web = v_web;
  ELSEIF p_GetValue = 'GetBilling' THEN
    SELECT b.Bill_Date AS Bill_date, b.OrderTime, b.Status AS status FROM Billing b WHERE b.Bill_No = p_BillNumber;
  ELSEIF p_GetValue = 'GetWebBilling' THEN
    SELECT w.Bill_Date AS Bill_date, w.OrderTime, w.Status AS status FROM Web_Billing w WHERE w.Bill_No = p_BillNumber;
  ELSEIF p_GetValue IN ('GetDriverBillno', 'GetWebDriverBillno') THEN
    SELECT s.Id, s.Driver_Id FROM DriverStatus s WHERE s.Bill_No = p_BillNumber AND s.IsWeb = v_web;
  ELSEIF p_GetValue = 'GetBillnoForDriver' THEN
    -- a driver's bills of the date; p_OrderType carries the status asked for ('' = any)
    SELECT b.Bill_No, b.Status FROM Billing b
     WHERE b.Driver_Id = CAST(p_Driver_Id AS SIGNED) AND DATE(b.Bill_Date) = DATE(p_BillDate)
       AND (COALESCE(p_OrderType, '') = '' OR b.Status = IF(TRIM(p_OrderType) = 'On Road', 'OnRoad', TRIM(p_OrderType)))
     ORDER BY b.Bill_No;
  ELSEIF p_GetValue IN ('AddDriverStatus', 'AddWebDriverStatus', 'UpdateDriverStatus', 'UpdateWebDriverStatus') THEN
    IF p_GetValue LIKE 'Add%' THEN
      INSERT INTO DriverStatus (Bill_No, BillNos, IsWeb, Bill_Date, Driver_Id, OrderTime, Start_Time, End_Time, Paid_Amt, Balance_Amt, TotalAmt,
                                Pay_Type, Card_Type, OrderType, TotalHrs, Status, Driver_Notes)
      VALUES (p_BillNumber, p_BillNumber, v_web, p_BillDate, CAST(p_Driver_Id AS SIGNED), p_OrderTime, p_Start_Time, p_End_Time,
              COALESCE(p_Paid_Amt, 0), COALESCE(p_Balance_Amt, 0), COALESCE(p_TotalAmt, 0), v_pay, p_Card_Type, p_OrderType,
              COALESCE(p_TotalHrs, 0), TRIM(p_Status), p_DriverNotes);
    ELSE
      UPDATE DriverStatus SET Driver_Id = CAST(p_Driver_Id AS SIGNED), Start_Time = p_Start_Time, End_Time = p_End_Time,
             Paid_Amt = COALESCE(p_Paid_Amt, 0), Balance_Amt = COALESCE(p_Balance_Amt, 0), TotalAmt = COALESCE(p_TotalAmt, 0), Pay_Type = v_pay,
             Card_Type = p_Card_Type, TotalHrs = COALESCE(p_TotalHrs, 0), Status = TRIM(p_Status), Driver_Notes = p_DriverNotes
       WHERE Bill_No = p_BillNumber AND IsWeb = v_web;
    END IF;
    IF v_web = 1 THEN
      UPDATE Web_Billing SET Driver_Id = CAST(p_Driver_Id AS SIGNED), Status = v_status, Pay_Type = v_pay, Card_Type = p_Card_Type,
             Paid_Amt = IF(v_pay IS NULL, Paid_Amt, COALESCE(p_Paid_Amt, 0)), Balance_Amt = IF(v_pay IS NULL, Balance_Amt, COALESCE(p_Balance_Amt, 0)),
             End_Time = IF(v_status = 'Completed', p_End_Time, End_Time), Driver_Notes = p_DriverNotes
       WHERE Bill_No = p_BillNumber;
    ELSE
      UPDATE Billing SET Driver_Id = CAST(p_Driver_Id AS SIGNED), Status = v_status, Pay_Type = COALESCE(v_pay, Pay_Type), Card_Type = p_Card_Type,
             Paid_Amt = IF(v_pay IS NULL, Paid_Amt, COALESCE(p_Paid_Amt, 0)), Balance_Amt = IF(v_pay IS NULL, Balance_Amt, COALESCE(p_Balance_Amt, 0)),
             End_Time = IF(v_status = 'Completed', p_End_Time, End_Time), Driver_Notes = p_DriverNotes
       WHERE Bill_No = p_BillNumber;
    END IF;
  ELSEIF p_GetValue = 'UpdateDriverstatusinBilling' THEN
    UPDATE Billing SET Driver_Id = CAST(p_Driver_Id AS SIGNED), Status = v_status WHERE Bill_No = p_BillNumber;
  ELSEIF p_GetValue = 'UpdateDriverstatusinWebBilling' THEN
    UPDATE Web_Billing SET Driver_Id = CAST(p_Driver_Id AS SIGNED), Status = v_status WHERE Bill_No = p_BillNumber;
  END IF;
END //

-- A driver's round (oldOrder.AddUpdateDriverStatus ...): p_BillNos is one bill or a comma list.
-- add/Webadd: a driver-status row for the round; Update/WebUpdate: the minutes on the road of each bill;
-- Updatedriverstatus/WebUpdatedriverstatus: the round's status on its bills; GetStartTime/WebGetStartTime: when it left.
CREATE PROCEDURE AddUpdateDriverStatus(IN p_BillNos VARCHAR(255), IN p_BillDate DATETIME, IN p_OrderType VARCHAR(20), IN p_Driver_Id INT,
  IN p_Start_Time DATETIME, IN p_End_Time DATETIME, IN p_Status VARCHAR(20), IN p_TotalAmt DECIMAL(18,2), IN p_Pay_Type VARCHAR(20),
  IN p_TotalMins INT, IN p_OrderTime DATETIME, IN p_DriverNotes VARCHAR(255), IN p_GetValue VARCHAR(50))
BEGIN
  DECLARE v_web TINYINT DEFAULT p_GetValue LIKE 'Web%';
  DECLARE v_status VARCHAR(20) DEFAULT IF(TRIM(p_Status) = 'On Road', 'OnRoad', TRIM(p_Status));
  IF p_GetValue IN ('add', 'Webadd') THEN
    INSERT INTO DriverStatus (Bill_No, BillNos, IsWeb, Bill_Date, Driver_Id, OrderTime, Start_Time, End_Time, TotalAmt, Pay_Type, OrderType, Status, Driver_Notes)
    VALUES (CAST(SUBSTRING_INDEX(p_BillNos, ',', 1) AS SIGNED), p_BillNos, v_web, p_BillDate, p_Driver_Id, p_OrderTime, p_Start_Time, p_End_Time,
            COALESCE(p_TotalAmt, 0), NULLIF(p_Pay_Type, ''), p_OrderType, v_status, p_DriverNotes);
  ELSEIF p_GetValue IN ('Update', 'WebUpdate') THEN
    UPDATE DriverStatus SET TotalHrs = COALESCE(p_TotalMins, 0), End_Time = p_End_Time
     WHERE IsWeb = v_web AND FIND_IN_SET(p_BillNos, BillNos) AND Driver_Id = p_Driver_Id;
  ELSEIF p_GetValue IN ('Updatedriverstatus', 'WebUpdatedriverstatus') THEN
    UPDATE DriverStatus SET Status = v_status WHERE IsWeb = v_web AND Driver_Id = p_Driver_Id AND FIND_IN_SET(Bill_No, REPLACE(p_BillNos, ' ', ''));
    IF v_web = 1 THEN
      UPDATE Web_Billing SET Status = v_status, Driver_Id = p_Driver_Id WHERE FIND_IN_SET(Bill_No, REPLACE(p_BillNos, ' ', ''));
    ELSE
      UPDATE Billing SET Status = v_status, Driver_Id = p_Driver_Id WHERE FIND_IN_SET(Bill_No, REPLACE(p_BillNos, ' ', ''));
    END IF;
  ELSEIF p_GetValue IN ('GetStartTime', 'WebGetStartTime') THEN
    SELECT s.Start_Time FROM DriverStatus s
     WHERE s.IsWeb = v_web AND s.Driver_Id = p_Driver_Id AND FIND_IN_SET(p_BillNos, s.BillNos) ORDER BY s.Id DESC LIMIT 1;
  END IF;
END //

-- A driver's bill list: "driverbill"/"Webdriverbill" (BillNo, Payment, customer), ""/"Web" (the bills listed,
-- for the tick marks), "checkstatus"/"Webcheckstatus" (the driver's round status).
CREATE PROCEDURE GetSelectedbill(IN p_Driver_Id INT, IN p_GetValue VARCHAR(50), IN p_BillNo INT)
BEGIN
  IF p_GetValue = 'driverbill' THEN
    SELECT t.BillNo, t.payment_status AS Payment, t.Fname, t.phone, t.Houseno, t.Address FROM TempselectedBill t WHERE t.driver_id = p_Driver_Id ORDER BY t.BillNo;
  ELSEIF p_GetValue = 'Webdriverbill' THEN
    SELECT t.BillNo, t.payment_status AS Payment, t.Fname, t.phone, t.Houseno, t.Address FROM Web_TempselectedBill t WHERE t.driver_id = p_Driver_Id ORDER BY t.BillNo;
  ELSEIF p_GetValue = '' OR p_GetValue IS NULL THEN
    SELECT t.BillNo FROM TempselectedBill t;
  ELSEIF p_GetValue = 'Web' THEN
    SELECT t.BillNo FROM Web_TempselectedBill t;
  ELSEIF p_GetValue = 'checkstatus' THEN
    SELECT t.driverstatus FROM TempselectedBill t WHERE t.driver_id = p_Driver_Id LIMIT 1;
  ELSEIF p_GetValue = 'Webcheckstatus' THEN
    SELECT t.driverstatus FROM Web_TempselectedBill t WHERE t.driver_id = p_Driver_Id LIMIT 1;
  END IF;
END //

CREATE PROCEDURE AddUpdateSelectedBill(IN p_BillNo INT, IN p_Fname VARCHAR(100), IN p_Phone VARCHAR(30), IN p_HouseNo VARCHAR(50),
  IN p_Address VARCHAR(255), IN p_Postcode VARCHAR(20), IN p_DriverName VARCHAR(100), IN p_Status VARCHAR(20), IN p_GetValue VARCHAR(20),
  IN p_BillDate DATETIME, IN p_Driver_Id INT, IN p_PaymentStatus VARCHAR(20))
BEGIN
  IF p_GetValue = 'add' THEN
    INSERT INTO TempselectedBill (BillNo, Fname, phone, Houseno, Address, postcode, drivername, status, BillDate, driver_id, payment_status, driverstatus)
    VALUES (p_BillNo, p_Fname, p_Phone, p_HouseNo, p_Address, p_Postcode, p_DriverName, p_Status, p_BillDate, p_Driver_Id, p_PaymentStatus, p_Status);
  ELSEIF p_GetValue = 'Webadd' THEN
    INSERT INTO Web_TempselectedBill (BillNo, Fname, phone, Houseno, Address, postcode, drivername, status, BillDate, driver_id, payment_status, driverstatus)
    VALUES (p_BillNo, p_Fname, p_Phone, p_HouseNo, p_Address, p_Postcode, p_DriverName, p_Status, p_BillDate, p_Driver_Id, p_PaymentStatus, p_Status);
  ELSEIF p_GetValue = 'delete' THEN
    DELETE FROM TempselectedBill WHERE BillNo = p_BillNo;
  ELSEIF p_GetValue = 'Webdelete' THEN
    DELETE FROM Web_TempselectedBill WHERE BillNo = p_BillNo;
  END IF;
END //

-- Moves a bill of the list on: its payment and round status from the bill (updatetempbilldetail,
-- updatetempbilling, updatetempbill), on the road (updatecheckout), and into the lists done (temptoselected).
CREATE PROCEDURE UpdateSelectedbill(IN p_Driver_Id INT, IN p_GetValue VARCHAR(50), IN p_BillNo INT)
BEGIN
  IF p_GetValue IN ('updatetempbilldetail', 'updatetempbilling', 'updatetempbill') THEN
    UPDATE TempselectedBill t JOIN Billing b ON b.Bill_No = t.BillNo
       SET t.payment_status = IF(b.Pay_Type IN ('Cash', 'Card'), 'Completed', 'Pending'), t.status = b.Status WHERE t.BillNo = p_BillNo;
  ELSEIF p_GetValue IN ('Webupdatetempbilldetail', 'Webupdatetempbilling', 'Webupdatetempbill') THEN
    UPDATE Web_TempselectedBill t JOIN Web_Billing b ON b.Bill_No = t.BillNo
       SET t.payment_status = IF(b.Pay_Type IN ('Cash', 'Card'), 'Completed', 'Pending'), t.status = b.Status WHERE t.BillNo = p_BillNo;
  ELSEIF p_GetValue = 'updatecheckout' THEN
    UPDATE TempselectedBill SET driverstatus = 'On Road', status = 'OnRoad' WHERE BillNo = p_BillNo;
  ELSEIF p_GetValue = 'updateWebcheckout' THEN
    UPDATE Web_TempselectedBill SET driverstatus = 'On Road', status = 'OnRoad' WHERE BillNo = p_BillNo;
  ELSEIF p_GetValue = 'temptoselected' THEN
    INSERT INTO SelectedBill (BillNo, Fname, phone, Houseno, Address, postcode, drivername, status, BillDate, driver_id, payment_status, driverstatus)
    SELECT BillNo, Fname, phone, Houseno, Address, postcode, drivername, 'Completed', BillDate, driver_id, payment_status, 'Completed'
      FROM TempselectedBill WHERE BillNo = p_BillNo;
    DELETE FROM TempselectedBill WHERE BillNo = p_BillNo;
  ELSEIF p_GetValue = 'Webtemptoselected' THEN
    INSERT INTO Web_SelectedBill (BillNo, Fname, phone, Houseno, Address, postcode, drivername, status, BillDate, driver_id, payment_status, driverstatus)
    SELECT BillNo, Fname, phone, Houseno, Address, postcode, drivername, 'Completed', BillDate, driver_id, payment_status, 'Completed'
      FROM Web_TempselectedBill WHERE BillNo = p_BillNo;
    DELETE FROM Web_TempselectedBill WHERE BillNo = p_BillNo;
  END IF;
END //

DELIMITER ;
