-- Reports: the X/Z report records and the procedures of the report screen (reportDA.vb,
-- Report.vb), computing their figures from the bills, their lines, refunds, voids, cancellations,
-- no-sales, cash in/out and floats (20_orders.sql).
-- Sales are bills with Status Completed or Refunded; Billing.Total_Amt is without VAT (VatAmt beside
-- it); a bill's takings are Total_Amt + VatAmt + Service_Charge + DelCharge + Tips - Discount -
-- RefundAmount. Refund.Amount is per unit, Void.Amount is the line's total. The X and Z reports
-- cover the records a Z report has not closed yet (ZStatus 'Pending').

-- Every X ("X") and Z ("Z") report taken: who, the period it covered, when, which till, and whether
-- a Z report has closed it since (ZReportView).
CREATE TABLE XReportView (
  XId INT AUTO_INCREMENT PRIMARY KEY,
  EmployeeId VARCHAR(50),
  TimeRange VARCHAR(100),
  `Time` VARCHAR(50),
  Details VARCHAR(10),
  ZReportView TINYINT(1) NOT NULL DEFAULT 0,
  Till INT NOT NULL DEFAULT 0,
  VatAmount DECIMAL(18,4) NOT NULL DEFAULT 1,
  Created DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP
);

-- The report screen's own settings: the number of tills and whether X/Z reports print at once.
ALTER TABLE IF EXISTS settings ADD COLUMN IF NOT EXISTS NoofTills INT NOT NULL DEFAULT 1,
  ADD COLUMN IF NOT EXISTS AutoPrintXReport INT NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS AutoPrintZReport INT NOT NULL DEFAULT 0;

DELIMITER //

-- Does a record of till RecTill match the report's till choice: ''/All/ALL every till, Server till 0,
-- a number that till.
CREATE FUNCTION RptTill(Till VARCHAR(20), RecTill INT) RETURNS TINYINT DETERMINISTIC
  RETURN COALESCE(Till, '') IN ('', 'All', 'ALL') OR (Till = 'Server' AND RecTill = 0)
      OR (Till REGEXP '^[0-9]+$' AND RecTill = CAST(Till AS SIGNED)) //

-- The product, staff, driver, financial and customer reports; vatAmount and Till carry what each
-- report needs (see reportDA.LoadProductSalesReport's callers in frmReport).
CREATE PROCEDURE LoadProductSalesReport(IN startDate DATETIME, IN toDate DATETIME, IN vatAmount VARCHAR(50),
  IN reportType VARCHAR(50), IN Till VARCHAR(50), IN Top INT)
BEGIN
  DECLARE vFrom, vTo VARCHAR(10);
  DECLARE vTop INT DEFAULT IF(COALESCE(Top, 0) > 0, Top, 1000000000);
  DECLARE d1 DATE DEFAULT DATE(startDate);
  DECLARE d2 DATE DEFAULT DATE(toDate);
  SET vFrom = DATE_FORMAT(startDate, '%d/%m/%Y'), vTo = DATE_FORMAT(toDate, '%d/%m/%Y');

  IF reportType = 'Total Sales of Product' THEN
    SELECT s.Item, s.Item_Code AS Item_code, SUM(s.Qty) AS Qty, CAST(SUM(s.Qty * s.Amount) AS DECIMAL(18,2)) AS Total,
           CAST(SUM(s.Qty * (s.Amount - s.VatAmt)) AS DECIMAL(18,2)) AS ExVatTotal,
           vFrom AS FromDate, vTo AS ToDate
      FROM SelectedItem s JOIN Billing b ON b.Bill_No = s.Bill_No
     WHERE b.Status IN ('Completed', 'Refunded') AND DATE(b.Bill_Date) BETWEEN d1 AND d2 AND RptTill(Till, b.Till)
     GROUP BY s.Item_Code, s.Item ORDER BY s.Item LIMIT vTop;
  ELSEIF reportType IN ('Top Sales Product', 'Worst Sales Product') THEN
    SELECT s.Item, s.Item_Code AS Item_code, SUM(s.Qty) AS qtys, vFrom AS Fromdate, vTo AS Todate
      FROM SelectedItem s JOIN Billing b ON b.Bill_No = s.Bill_No
     WHERE b.Status IN ('Completed', 'Refunded') AND DATE(b.Bill_Date) BETWEEN d1 AND d2 AND RptTill(Till, b.Till)
     GROUP BY s.Item_Code, s.Item
     ORDER BY IF(reportType = 'Top Sales Product', -SUM(s.Qty), SUM(s.Qty)), s.Item LIMIT vTop;
  ELSEIF reportType = 'Cancellation Report' THEN
    SELECT b.Bill_Date AS income_Date, b.Bill_No AS bill_no, b.Staff_Code AS Staff_code,
           CAST(b.Total_Amt + b.VatAmt AS DECIMAL(18,2)) AS Total_Amt, b.OrderType AS orderType, b.Reason,
           vFrom AS DateFrom, vTo AS DateTo
      FROM Billing b
     WHERE b.Status = 'Cancellation' AND DATE(b.Bill_Date) BETWEEN d1 AND d2 AND RptTill(Till, b.Till)
     ORDER BY b.Bill_No LIMIT vTop;
  ELSEIF reportType = 'Void Report' THEN
    SELECT v.Bill_No, v.Bill_Date AS Income_date, v.Item AS item, v.Qty AS qty, v.Amount, v.Staff_Code,
           vFrom AS datefrom, vTo AS dateto
      FROM Void v WHERE DATE(v.Bill_Date) BETWEEN d1 AND d2 AND RptTill(Till, v.Till) ORDER BY v.Id LIMIT vTop;
  ELSEIF reportType = 'Tips Report' THEN
    SELECT b.Bill_No AS Bill_no, b.Bill_Date AS Income_date, b.Staff_Code AS Staff_code, b.OrderType AS ordertype,
           Till AS CurrencyType, CAST(b.Total_Amt + b.VatAmt AS DECIMAL(18,2)) AS total_amt, b.Pay_Type AS pay_type, b.Tips,
           vFrom AS datefrom, vTo AS dateto
      FROM Billing b
     WHERE b.Status IN ('Completed', 'Refunded') AND b.Tips <> 0 AND DATE(b.Bill_Date) BETWEEN d1 AND d2
       AND (COALESCE(vatAmount, '') IN ('', '0') OR b.Staff_Code = vatAmount)
     ORDER BY b.Bill_No;
  ELSEIF reportType = 'Category Report' THEN
    SELECT COALESCE(p.Catg_Name, c.Catg_Name, '') AS Category, IF(p.Id IS NULL, '', c.Catg_Name) AS SubCategory,
           s.Item AS ItemName, SUM(s.Qty) AS Qty, CAST(SUM(s.Qty * s.Amount) AS DECIMAL(18,2)) AS Total,
           vFrom AS FromDate, vTo AS ToDate, Till AS CurrencySymbol
      FROM SelectedItem s JOIN Billing b ON b.Bill_No = s.Bill_No
      JOIN Menu m ON m.product_code = s.Item_Code
      LEFT JOIN Category c ON c.Id = m.Categ_id
      LEFT JOIN Category p ON p.Id = c.Parent_id AND c.Parent_id <> 0
     WHERE b.Status IN ('Completed', 'Refunded') AND DATE(b.Bill_Date) BETWEEN d1 AND d2
     GROUP BY 1, 2, s.Item ORDER BY 1, 2, s.Item LIMIT vTop;
  ELSEIF reportType = 'OpenFood Report' THEN
    SELECT s.Income_Date, s.Item, s.Item_Code, Till AS CurrencyType, s.Amount, s.Qty,
           CAST(s.Qty * s.Amount AS DECIMAL(18,2)) AS Total, b.Till, vFrom AS datefrom, vTo AS dateto
      FROM SelectedItem s JOIN Billing b ON b.Bill_No = s.Bill_No
     WHERE s.Item_Code = 11111 AND b.Status IN ('Completed', 'Refunded') AND DATE(b.Bill_Date) BETWEEN d1 AND d2
     ORDER BY s.Id LIMIT vTop;
  ELSEIF reportType = 'Refund Report' THEN
    SELECT r.Bill_No, r.Income_Date AS Income_date, r.Item AS item, r.Qty AS qty,
           CAST(r.Qty * r.Amount AS DECIMAL(18,2)) AS Amount, r.Staff_Code, vFrom AS datefrom, vTo AS dateto
      FROM Refund r WHERE DATE(r.Income_Date) BETWEEN d1 AND d2 ORDER BY r.Id LIMIT vTop;
  ELSEIF reportType = 'Total Sales by Staff' THEN
    SELECT b.Staff_Code, MAX(b.StaffName) AS StaffName, COUNT(*) AS Bills,
           CAST(SUM(b.Total_Amt + b.VatAmt) AS DECIMAL(18,2)) AS Sales, CAST(SUM(b.Discount) AS DECIMAL(18,2)) AS Discount,
           CAST(SUM(b.Tips) AS DECIMAL(18,2)) AS Tips, CAST(SUM(b.RefundAmount) AS DECIMAL(18,2)) AS Refund,
           CAST(SUM(b.Total_Amt + b.VatAmt + b.Service_Charge + b.DelCharge + b.Tips - b.Discount - b.RefundAmount) AS DECIMAL(18,2)) AS Total,
           Till AS CurrencySymbol, vFrom AS FromDate, vTo AS ToDate
      FROM Billing b
     WHERE b.Status IN ('Completed', 'Refunded') AND DATE(b.Bill_Date) BETWEEN d1 AND d2
       AND (COALESCE(vatAmount, '') IN ('', '0') OR b.Staff_Code = vatAmount)
     GROUP BY b.Staff_Code ORDER BY b.Staff_Code LIMIT vTop;
  ELSEIF reportType = 'LoadStaff1' THEN
    SELECT b.Staff_Code AS EmpId, COALESCE(MAX(NULLIF(b.StaffName, '')), b.Staff_Code) AS DisplayName
      FROM Billing b WHERE DATE(b.Bill_Date) BETWEEN d1 AND d2 AND COALESCE(b.Staff_Code, '') <> ''
     GROUP BY b.Staff_Code ORDER BY 2;
  ELSEIF reportType = 'Driver Status Report' THEN
    SELECT b.Bill_No AS Bill_no, b.Bill_Date AS Income_date, b.Driver_Id AS DriverId,
           COALESCE(TIMESTAMPDIFF(MINUTE, b.Start_Time, b.End_Time), 0) AS TotalMins, b.Pay_Type AS Payment_Type,
           b.Status AS OrderStatus, CAST(b.Total_Amt + b.VatAmt + b.DelCharge AS DECIMAL(18,2)) AS Total_Amt,
           vFrom AS Datefrom, vTo AS DateTo
      FROM Billing b
     WHERE b.Driver_Id <> 0 AND DATE(b.Bill_Date) BETWEEN d1 AND d2
       AND (COALESCE(vatAmount, 'ALL') IN ('ALL', '', '0') OR b.Driver_Id = CAST(vatAmount AS SIGNED))
       AND (COALESCE(Till, 'ALL') IN ('ALL', '') OR b.Pay_Type = Till)
     ORDER BY b.Bill_No LIMIT vTop;
  ELSEIF reportType = 'Financial Status Report' THEN
    -- RS0 the takings, RS1 by payment type, RS2 by order type, RS3 the drawer, RS4 cancellations,
    -- voids and refunds, RS5 by till. vatAmount is the heading, Till ALL, 0 (server) or a till.
    SELECT vatAmount AS Heading, COUNT(*) AS Bills, CAST(COALESCE(SUM(b.Total_Amt), 0) AS DECIMAL(18,2)) AS NetSales,
           CAST(COALESCE(SUM(b.VatAmt), 0) AS DECIMAL(18,2)) AS VatAmt,
           CAST(COALESCE(SUM(b.Total_Amt + b.VatAmt), 0) AS DECIMAL(18,2)) AS GrossSales,
           CAST(COALESCE(SUM(b.Service_Charge), 0) AS DECIMAL(18,2)) AS ServiceCharge,
           CAST(COALESCE(SUM(b.DelCharge), 0) AS DECIMAL(18,2)) AS DelCharge,
           CAST(COALESCE(SUM(b.Tips), 0) AS DECIMAL(18,2)) AS Tips, CAST(COALESCE(SUM(b.Discount), 0) AS DECIMAL(18,2)) AS Discount,
           CAST(COALESCE(SUM(b.RefundAmount), 0) AS DECIMAL(18,2)) AS RefundAmount,
           CAST(COALESCE(SUM(b.Total_Amt + b.VatAmt + b.Service_Charge + b.DelCharge + b.Tips - b.Discount - b.RefundAmount), 0) AS DECIMAL(18,2)) AS Total,
           vFrom AS FromDate, vTo AS ToDate
      FROM Billing b WHERE b.Status IN ('Completed', 'Refunded') AND DATE(b.Bill_Date) BETWEEN d1 AND d2 AND RptTill(Till, b.Till);
    SELECT COALESCE(b.Pay_Type, '') AS Pay_Type, COUNT(*) AS Bills,
           CAST(SUM(b.Total_Amt + b.VatAmt + b.Service_Charge + b.DelCharge + b.Tips - b.Discount - b.RefundAmount) AS DECIMAL(18,2)) AS Amount
      FROM Billing b WHERE b.Status IN ('Completed', 'Refunded') AND DATE(b.Bill_Date) BETWEEN d1 AND d2 AND RptTill(Till, b.Till)
     GROUP BY 1 ORDER BY 1;
    SELECT COALESCE(b.OrderType, '') AS OrderType, COUNT(*) AS Bills,
           CAST(SUM(b.Total_Amt + b.VatAmt + b.Service_Charge + b.DelCharge + b.Tips - b.Discount - b.RefundAmount) AS DECIMAL(18,2)) AS Amount
      FROM Billing b WHERE b.Status IN ('Completed', 'Refunded') AND DATE(b.Bill_Date) BETWEEN d1 AND d2 AND RptTill(Till, b.Till)
     GROUP BY 1 ORDER BY 1;
    SELECT (SELECT CAST(COALESCE(SUM(f.Float_Amount), 0) AS DECIMAL(18,2)) FROM FloatDetails f
             WHERE DATE(f.DateValue) BETWEEN d1 AND d2 AND RptTill(Till, f.Till)) AS FloatAmt,
           (SELECT CAST(COALESCE(SUM(c.cashin), 0) AS DECIMAL(18,2)) FROM cashout c
             WHERE DATE(c.`date`) BETWEEN d1 AND d2 AND RptTill(Till, c.till)) AS CashIn,
           (SELECT CAST(COALESCE(SUM(c.cashout), 0) AS DECIMAL(18,2)) FROM cashout c
             WHERE DATE(c.`date`) BETWEEN d1 AND d2 AND RptTill(Till, c.till)) AS CashOut;
    SELECT (SELECT COUNT(*) FROM Billing b WHERE b.Status = 'Cancellation' AND DATE(b.Bill_Date) BETWEEN d1 AND d2 AND RptTill(Till, b.Till)) AS Cancelled,
           (SELECT CAST(COALESCE(SUM(b.Total_Amt + b.VatAmt), 0) AS DECIMAL(18,2)) FROM Billing b
             WHERE b.Status = 'Cancellation' AND DATE(b.Bill_Date) BETWEEN d1 AND d2 AND RptTill(Till, b.Till)) AS CancelAmount,
           (SELECT COUNT(*) FROM Void v WHERE DATE(v.Bill_Date) BETWEEN d1 AND d2 AND RptTill(Till, v.Till)) AS Voids,
           (SELECT CAST(COALESCE(SUM(v.Amount), 0) AS DECIMAL(18,2)) FROM Void v
             WHERE DATE(v.Bill_Date) BETWEEN d1 AND d2 AND RptTill(Till, v.Till)) AS VoidAmount,
           (SELECT COUNT(*) FROM Refund r WHERE DATE(r.Income_Date) BETWEEN d1 AND d2 AND RptTill(Till, r.Till)) AS Refunds,
           (SELECT CAST(COALESCE(SUM(r.Qty * r.Amount), 0) AS DECIMAL(18,2)) FROM Refund r
             WHERE DATE(r.Income_Date) BETWEEN d1 AND d2 AND RptTill(Till, r.Till)) AS RefundAmount;
    SELECT b.Till, COUNT(*) AS Bills,
           CAST(SUM(b.Total_Amt + b.VatAmt + b.Service_Charge + b.DelCharge + b.Tips - b.Discount - b.RefundAmount) AS DECIMAL(18,2)) AS Amount
      FROM Billing b WHERE b.Status IN ('Completed', 'Refunded') AND DATE(b.Bill_Date) BETWEEN d1 AND d2 AND RptTill(Till, b.Till)
     GROUP BY b.Till ORDER BY b.Till;
  ELSEIF reportType = 'Customer Report' THEN
    -- Till: ALL, or a first-name pattern such as "B%".
    SELECT c.CustomerId, CONCAT_WS(' ', c.Fname, c.Lname) AS Name, c.phone AS Phone, c.mobile AS Mobile,
           CONCAT_WS(' ', c.HouseNo, c.Street) AS Address, c.postcode AS PostCode, c.EmailId AS Email,
           (SELECT COUNT(*) FROM Billing b WHERE b.CusId = c.Id AND b.Status IN ('Completed', 'Refunded')) AS Orders,
           (SELECT CAST(COALESCE(SUM(b.Total_Amt + b.VatAmt), 0) AS DECIMAL(18,2)) FROM Billing b
             WHERE b.CusId = c.Id AND b.Status IN ('Completed', 'Refunded')) AS Spent
      FROM Customer c WHERE COALESCE(Till, 'ALL') = 'ALL' OR c.Fname LIKE Till ORDER BY c.Fname, c.Lname;
  ELSEIF reportType = 'QuickSalesReport' THEN
    -- RS0 completed, RS1 pending, RS2 cancelled bills by order type, with their amount.
    SELECT COUNT(*) AS Completed, b.OrderType AS orderType,
           CAST(SUM(b.Total_Amt + b.VatAmt + b.Service_Charge + b.DelCharge + b.Tips - b.Discount - b.RefundAmount) AS DECIMAL(18,2)) AS Amount
      FROM Billing b WHERE b.Status IN ('Completed', 'Refunded') AND DATE(b.Bill_Date) BETWEEN d1 AND d2 AND RptTill(Till, b.Till)
     GROUP BY b.OrderType ORDER BY b.OrderType;
    SELECT COUNT(*) AS Pending, b.OrderType AS orderType,
           CAST(SUM((SELECT COALESCE(SUM(t.Qty * t.Amount), 0) FROM TempSelectedItem t WHERE t.Bill_No = b.Bill_No)
                  + (SELECT COALESCE(SUM(s.Qty * s.Amount), 0) FROM SelectedItem s WHERE s.Bill_No = b.Bill_No)) AS DECIMAL(18,2)) AS Amount
      FROM Billing b WHERE b.Status = 'Pending' AND DATE(b.Bill_Date) BETWEEN d1 AND d2 AND RptTill(Till, b.Till)
     GROUP BY b.OrderType ORDER BY b.OrderType;
    SELECT COUNT(*) AS Cancellation, b.OrderType AS orderType, CAST(SUM(b.Total_Amt + b.VatAmt) AS DECIMAL(18,2)) AS Amount
      FROM Billing b WHERE b.Status = 'Cancellation' AND DATE(b.Bill_Date) BETWEEN d1 AND d2 AND RptTill(Till, b.Till)
     GROUP BY b.OrderType ORDER BY b.OrderType;
  END IF;
END //

-- The X and Z report's ten tables (the order of ZReportDataset: Table ... Table9) over the records no
-- Z report has closed yet, for till choice Till (see RptTill), in currency Currency; VatAmount is
-- 1 + tax / 100.
CREATE PROCEDURE RptXZTables(IN Till VARCHAR(20), IN Currency VARCHAR(10), IN VatAmount DECIMAL(18,4), IN ForTill INT)
BEGIN
  DECLARE vSales, vNet, vVat, vServ, vDel, vTips, vDisc, vRef, vAmount, vCash, vCard, vFloat, vIn, vOut, vCashRef DECIMAL(18,2) DEFAULT 0;
  DECLARE vBills, vCashBills, vCardBills INT DEFAULT 0;
  SELECT COUNT(*), COALESCE(SUM(b.Total_Amt + b.VatAmt), 0), COALESCE(SUM(b.Total_Amt), 0), COALESCE(SUM(b.VatAmt), 0),
         COALESCE(SUM(b.Service_Charge), 0), COALESCE(SUM(b.DelCharge), 0), COALESCE(SUM(b.Tips), 0),
         COALESCE(SUM(b.Discount), 0), COALESCE(SUM(b.RefundAmount), 0),
         COALESCE(SUM(IF(b.Cash > 0, b.Cash - GREATEST(b.Balance_Amt, 0), 0)), 0), COALESCE(SUM(b.Card), 0),
         COALESCE(SUM(b.Cash > 0), 0), COALESCE(SUM(b.Card > 0), 0)
    INTO vBills, vSales, vNet, vVat, vServ, vDel, vTips, vDisc, vRef, vCash, vCard, vCashBills, vCardBills
    FROM Billing b WHERE b.ZStatus = 'Pending' AND b.Status IN ('Completed', 'Refunded') AND RptTill(Till, b.Till);
  SET vAmount = vSales + vServ + vDel + vTips - vDisc - vRef;
  SELECT COALESCE(SUM(f.Float_Amount), 0) INTO vFloat FROM FloatDetails f WHERE f.ZStatus = 'Pending' AND RptTill(Till, f.Till);
  SELECT COALESCE(SUM(c.cashin), 0), COALESCE(SUM(c.cashout), 0) INTO vIn, vOut
    FROM cashout c WHERE c.ZStatus = 'Pending' AND RptTill(Till, c.till);
  SELECT COALESCE(SUM(r.Qty * r.Amount), 0) INTO vCashRef FROM Refund r
   WHERE r.ZStatus = 'Pending' AND r.Pay_Type = 'Cash' AND RptTill(Till, r.Till);

  SELECT vAmount AS Amount, vSales AS TotalSales, vVat AS VatAmt, vServ AS ServiceChargeAmt, vDel AS DeliveryChargeAmt,
         vTips AS TipsAmt, vDisc AS DiscountAmt, vRef AS RefundAmount, Currency AS CurencySymbol, vSales AS WithVat,
         vNet AS WithOutVat;
  SELECT vVat AS Amount, CONCAT(CAST(ROUND((COALESCE(VatAmount, 1) - 1) * 100, 2) AS DOUBLE), '%') AS VatAmount,
         vBills AS PayCount, Currency AS CurencySymbol;
  SELECT vAmount AS TotalAmt, vFloat AS FloatAmt, vIn AS CashIn, vOut AS CashOutAmt, Currency AS CurencySymbol;
  SELECT COALESCE(b.Pay_Type, '') AS Pay_type, COUNT(*) AS PayCount,
         CAST(SUM(b.Total_Amt + b.VatAmt + b.Service_Charge + b.DelCharge + b.Tips - b.Discount - b.RefundAmount) AS DECIMAL(18,2)) AS TotalAmt,
         CAST(SUM(b.Service_Charge) AS DECIMAL(18,2)) AS ServiceChargeAmt, CAST(SUM(b.Tips) AS DECIMAL(18,2)) AS TipsAmt,
         CAST(SUM(b.Discount) AS DECIMAL(18,2)) AS DiscountAmt, Currency AS CurencySymbol
    FROM Billing b WHERE b.ZStatus = 'Pending' AND b.Status IN ('Completed', 'Refunded') AND RptTill(Till, b.Till)
   GROUP BY 1 ORDER BY 1;
  SELECT vAmount AS TotalAmount, vFloat AS Float_Amount, vFloat + vIn AS FloatAmt, vOut AS CashOutAmt,
         (SELECT CAST(COALESCE(SUM(r.Qty * r.Amount), 0) AS DECIMAL(18,2)) FROM Refund r
           WHERE r.ZStatus = 'Pending' AND RptTill(Till, r.Till)) AS ReAmount, Currency AS CurencySymbol;
  SELECT Currency AS CurencySymbol, vCashBills AS CashCount, vCash AS CashAmt,
         (SELECT COUNT(*) FROM Refund r WHERE r.ZStatus = 'Pending' AND r.Pay_Type = 'Cash' AND RptTill(Till, r.Till)) AS RePayCount,
         vCashRef AS ReTotalAmt;
  SELECT Currency AS CurencySymbol, vCardBills AS CardCount, vCard AS CardAmt,
         (SELECT COUNT(*) FROM Refund r WHERE r.ZStatus = 'Pending' AND r.Pay_Type = 'Card' AND RptTill(Till, r.Till)) AS RePayCount,
         (SELECT CAST(COALESCE(SUM(r.Qty * r.Amount), 0) AS DECIMAL(18,2)) FROM Refund r
           WHERE r.ZStatus = 'Pending' AND r.Pay_Type = 'Card' AND RptTill(Till, r.Till)) AS ReTotalAmt;
  SELECT Currency AS CurencySymbol, vCash AS CashAmt, vFloat AS FloatAmt, vIn AS CashIn, vOut AS CashOutAmt,
         vCash + vFloat + vIn - vOut - vCashRef AS TenderTotal, vCashRef AS RefundAmt;
  SELECT Currency AS CurencySymbol, vBills AS Sales, vDisc AS Discount,
         (SELECT COUNT(*) FROM Refund r WHERE r.ZStatus = 'Pending' AND RptTill(Till, r.Till)) AS Refund,
         (SELECT COUNT(*) FROM NoSale n WHERE n.ZStatus = 'Pending' AND RptTill(Till, n.Till)) AS NoSale,
         (SELECT COUNT(*) FROM Void v WHERE v.ZStatus = 'Pending' AND RptTill(Till, v.Till))
           + (SELECT COUNT(*) FROM Billing b WHERE b.ZStatus = 'Pending' AND b.Status = 'Cancellation' AND RptTill(Till, b.Till)) AS CancelItem,
         (SELECT CAST(COALESCE(SUM(v.Amount), 0) AS DECIMAL(18,2)) FROM Void v WHERE v.ZStatus = 'Pending' AND RptTill(Till, v.Till))
           + (SELECT CAST(COALESCE(SUM(b.Total_Amt + b.VatAmt), 0) AS DECIMAL(18,2)) FROM Billing b
               WHERE b.ZStatus = 'Pending' AND b.Status = 'Cancellation' AND RptTill(Till, b.Till)) AS CancelAmount;
  SELECT x.XId, x.EmployeeId AS EmpName, x.TimeRange, x.`Time` AS CurrTime, x.`Time`
    FROM XReportView x WHERE x.Details = 'X' AND x.ZReportView = 0 AND x.Till = ForTill ORDER BY x.XId;
END //

-- Details "X"/"Z": records an X or Z report taken (EmployeeId, the period TimeRange, Time, Till).
-- Otherwise it is the X report's read: Details is the till choice (ALL, Server or a till), Time the
-- currency symbol; it returns the ten X/Z tables.
CREATE PROCEDURE AddRestaurantXReportViewDetails(IN EmployeeId VARCHAR(50), IN TimeRange VARCHAR(100), IN `Time` VARCHAR(50),
  IN Details VARCHAR(20), IN ZReportView TINYINT, IN Till INT, IN VatAmount DECIMAL(18,4))
BEGIN
  IF Details IN ('X', 'Z') THEN
    INSERT INTO XReportView (EmployeeId, TimeRange, `Time`, Details, ZReportView, Till, VatAmount)
    VALUES (EmployeeId, TimeRange, `Time`, Details, COALESCE(ZReportView, 0), COALESCE(Till, 0), COALESCE(VatAmount, 1));
  ELSE
    CALL RptXZTables(Details, `Time`, VatAmount, COALESCE(Till, 0));
  END IF;
END //

-- The Z report's ten tables; Till 0 is every till.
CREATE PROCEDURE GetRestaurantZReportViewDetails(IN EmployeeId VARCHAR(50), IN NowTime VARCHAR(50), IN Currency VARCHAR(10),
  IN EPosReportView TINYINT, IN Till INT, IN VatAmount DECIMAL(18,4), IN Details VARCHAR(20))
BEGIN
  CALL RptXZTables(IF(COALESCE(Till, 0) = 0, 'ALL', CAST(Till AS CHAR)), Currency, VatAmount, COALESCE(Till, 0));
END //

-- The time of the till's previous report: the last X or Z for an X report, the last Z for a Z report.
CREATE PROCEDURE GetXZReportViewDetails(IN Tills VARCHAR(20), IN ReportView VARCHAR(20))
BEGIN
  SELECT x.`Time`, x.TimeRange, x.XId FROM XReportView x
   WHERE x.Till = CAST(Tills AS SIGNED) AND (ReportView = 'XReport' OR x.Details = 'Z')
   ORDER BY x.XId DESC LIMIT 1;
END //

-- The daily sales report: takings by day, order type and payment type; StaffName an EmpId (0 = all).
CREATE PROCEDURE GetRestaurantBillingDetails(IN CurrencyType VARCHAR(10), IN FromDate VARCHAR(30), IN ToDate VARCHAR(30),
  IN TableName VARCHAR(50), IN StaffName VARCHAR(50))
BEGIN
  SELECT b.OrderType, CurrencyType, DATE(b.Bill_Date) AS Income_date,
         CAST(SUM(b.Total_Amt + b.VatAmt + b.Service_Charge + b.DelCharge + b.Tips - b.Discount - b.RefundAmount) AS DECIMAL(18,2)) AS Total_Amount,
         b.Pay_Type AS Pay_type, DATE_FORMAT(DATE(FromDate), '%d/%m/%Y') AS FromDate, DATE_FORMAT(DATE(ToDate), '%d/%m/%Y') AS ToDate
    FROM Billing b
   WHERE b.Status IN ('Completed', 'Refunded') AND DATE(b.Bill_Date) BETWEEN DATE(FromDate) AND DATE(ToDate)
     AND (COALESCE(StaffName, '') IN ('', '0') OR b.Staff_Code = StaffName)
   GROUP BY DATE(b.Bill_Date), b.OrderType, b.Pay_Type ORDER BY 3, 1, 5;
END //

-- "Settings" the report date, tax and currency; "LoadTills" the number of tills; "LoadStaff" the
-- staff (EmpId col 1, DisplayName col 27); "Driver" the drivers; "LoadManagerPassword" the auto-print flags.
CREATE PROCEDURE GetRestaurantSettingsDetails(IN LoadTills VARCHAR(50))
BEGIN
  IF LoadTills = 'Settings' THEN
    SELECT s.Report_date, s.Tax, s.Currency_Set FROM settings s LIMIT 1;
  ELSEIF LoadTills = 'LoadTills' THEN
    SELECT s.NoofTills FROM settings s LIMIT 1;
  ELSEIF LoadTills = 'LoadManagerPassword' THEN
    SELECT s.AutoPrintXReport, s.AutoPrintZReport FROM settings s LIMIT 1;
  ELSEIF LoadTills = 'LoadStaff' THEN
    SELECT e.Id, CAST(e.EmpId AS SIGNED) AS EmpId, e.FName, e.SurName, e.Email, e.Address, e.Town, e.County, e.PostCode, e.TelNo, e.MobNo, e.Sex,
           e.DOB, e.TaxCode, e.TaxAmount, e.InsuranceNo, e.AccountName, e.BankAccNo, e.BranchDetails, e.ContractedHours,
           e.DayPerWeek, e.RateOfPay, e.JobId, e.JobTitle, e.DallasKey, e.StartDate, e.Status, e.DisplayName
      FROM Employeedetails e ORDER BY e.DisplayName;
  ELSEIF LoadTills = 'Driver' THEN
    SELECT d.Id, d.DriverName FROM Driver d ORDER BY d.DriverName;
  END IF;
END //

DELIMITER ;
