-- Stored procedures for customers/suppliers, contacts, events, work tables and reports (charts, payroll,
-- business capital). Written from their callers (file named beside each).

-- DALLS_Objects.vb (positional: s_ID first, then the code)
CREATE PROCEDURE sp_CheckDulicate_Objects @s_ID nvarchar(50), @s_Object_ID nvarchar(50)
AS
BEGIN
  SELECT COUNT(*) AS c FROM LS_Objects WHERE s_Object_ID = @s_Object_ID AND s_ID <> @s_ID
END
GO
-- DALLS_Objects.vb: documents of the customer/supplier
CREATE PROCEDURE sp_CheckDelete_Objects @ID nvarchar(50)
AS
BEGIN
  SELECT COUNT(*) AS c FROM LS_Imports WHERE s_Object_ID = @ID
  UNION ALL SELECT COUNT(*) FROM V_FullOrder WHERE s_ObjectID = @ID
  UNION ALL SELECT COUNT(*) FROM LS_PurchaseImports WHERE s_Object_ID = @ID
  UNION ALL SELECT COUNT(*) FROM LS_PurchaseOrders WHERE s_Object_ID = @ID
  UNION ALL SELECT COUNT(*) FROM LS_Income WHERE s_Object_ID = @ID
  UNION ALL SELECT COUNT(*) FROM LS_Outcome WHERE s_Object_ID = @ID
  UNION ALL SELECT COUNT(*) FROM LS_Quote WHERE s_Object_ID = @ID
  UNION ALL SELECT COUNT(*) FROM LS_Import_Other WHERE s_Object_ID = @ID
  UNION ALL SELECT COUNT(*) FROM LS_Order_Other WHERE s_ObjectID = @ID
  UNION ALL SELECT COUNT(*) FROM LS_OrderReturns WHERE s_Object_ID = @ID
  UNION ALL SELECT COUNT(*) FROM LS_ImportReturns WHERE s_Object_ID = @ID
END
GO
-- DALLS_Objects.vb: the object with its contacts links, discounts and photos
CREATE PROCEDURE sp_Delete_Objects @ID nvarchar(50)
AS
BEGIN
  DELETE FROM PR_Object_Contact WHERE s_Object_ID = @ID
  DELETE FROM PR_Object_DiscountDetail WHERE s_Discount_ID IN (SELECT s_ID FROM PR_Object_Discount WHERE s_Object_ID = @ID)
  DELETE FROM PR_Object_Discount WHERE s_Object_ID = @ID
  DELETE FROM PR_PhotoObject WHERE s_Object_ID = @ID
  DELETE FROM LS_Objects WHERE s_ID = @ID
END
GO
-- DALLS_Objects.vb (positional: sort number, then case)
CREATE PROCEDURE sp_getIDItem_Objects @IDSort float, @nCase int
AS
BEGIN
  IF @nCase = 0 SELECT TOP 1 s_ID FROM LS_Objects ORDER BY i_Ordinal
  ELSE IF @nCase = 1 SELECT TOP 1 s_ID FROM LS_Objects WHERE i_Ordinal < @IDSort ORDER BY i_Ordinal DESC
  ELSE IF @nCase = 2 SELECT TOP 1 s_ID FROM LS_Objects WHERE i_Ordinal > @IDSort ORDER BY i_Ordinal
  ELSE SELECT TOP 1 s_ID FROM LS_Objects ORDER BY i_Ordinal DESC
END
GO
-- DALLS_Objects.vb: product groups the supplier has delivered
CREATE PROCEDURE sp_getList_GroupProduct_Object @Object_ID nvarchar(50)
AS
BEGIN
  SELECT DISTINCT g.s_ID, g.s_ProductGroup_ID, g.s_Name
  FROM LS_ProductGroups g JOIN LS_Products p ON p.s_ProductGroupID = g.s_ID
  WHERE p.s_Object_ID = @Object_ID
     OR p.s_ID IN (SELECT d.s_Product_ID FROM PR_ImportDetail d JOIN LS_Imports i ON d.s_Import_ID = i.s_ID WHERE i.s_Object_ID = @Object_ID)
  ORDER BY g.s_Name
END
GO
-- DALLS_Objects.vb: products the supplier delivers
CREATE PROCEDURE sp_getListProduct_Supplier @Object_ID nvarchar(50)
AS
BEGIN
  SELECT p.s_ID, p.s_Product_ID, p.s_Name, p.s_Unit, p.m_UnitPurchase, p.m_UnitPrice, p.s_ProductGroupID
  FROM LS_Products p
  WHERE p.s_Object_ID = @Object_ID
     OR p.s_ID IN (SELECT d.s_Product_ID FROM PR_ImportDetail d JOIN LS_Imports i ON d.s_Import_ID = i.s_ID WHERE i.s_Object_ID = @Object_ID)
  ORDER BY p.s_Name
END
GO
-- DALPR_Object_Contact.vb: by contact when isContact, otherwise by object
CREATE PROCEDURE sp_Delete_Object_Contact @isContact bit, @ID nvarchar(50)
AS
BEGIN
  IF @isContact = 1
    DELETE FROM PR_Object_Contact WHERE s_Contact_ID = @ID
  ELSE
    DELETE FROM PR_Object_Contact WHERE s_Object_ID = @ID
END
GO
-- DALPR_Object_Contact.vb
CREATE PROCEDURE sp_getList_Object_Contact @isContact bit, @ID nvarchar(50)
AS
BEGIN
  SELECT pr.*, c.s_Name AS s_Contact_Name, c.s_Contact_ID AS s_C_ID, o.s_Name AS s_Object_Name, o.s_Object_ID AS s_O_ID
  FROM PR_Object_Contact pr LEFT JOIN LS_Contacts c ON pr.s_Contact_ID = c.s_ID LEFT JOIN LS_Objects o ON pr.s_Object_ID = o.s_ID
  WHERE (@isContact = 1 AND pr.s_Contact_ID = @ID) OR (@isContact = 0 AND pr.s_Object_ID = @ID)
  ORDER BY pr.i_Ordinal
END
GO

-- DALEvent.vb: i_ID is the event key, s_Name its date as text
CREATE PROCEDURE sp_getInfoEvent @ID nvarchar(50)
AS
BEGIN
  SELECT s_ID AS i_ID, CONVERT(nvarchar(30), dt_DayMonth, 120) AS s_Name, ISNULL(s_Desc, N'') AS s_Desc, i_IDSort, s_Note, i_TypeID, s_UID
  FROM PR_Events WHERE s_ID = @ID
END
GO

-- DALSQL.vb (FillQuidoiDVT type 5): the order total's products summed in base units over its orders
CREATE PROCEDURE sp_FillTmpProductOrderTotal @ID nvarchar(50)
AS
BEGIN
  DELETE FROM TmpProductOrderTotal WHERE Number_ID = @ID
  INSERT INTO TmpProductOrderTotal (s_ID, Number_ID, Product_ID, Qty)
  SELECT @ID + N'_' + d.s_Product_ID, @ID, d.s_Product_ID, SUM(d.f_Quantity * d.f_Convert)
  FROM PR_OrderTotalDetail t JOIN V_FullOrderDetails d ON d.s_OrderID = t.s_Order_ID
  WHERE t.s_OrderTotal_ID = @ID
  GROUP BY d.s_Product_ID
END
GO

-- DAL_ReportOfOrder.vb: sales per product group for the period (T in millions), largest first
CREATE PROCEDURE sp_ChartGroupProduct @fromDate datetime, @toDate datetime, @n int
AS
BEGIN
  SELECT ISNULL(g.s_Name, N'') AS s_Name,
    SUM(d.f_Quantity * (d.m_Price - ISNULL(d.m_Discount, 0)) * (1 - ISNULL(d.f_Discount, 0) / 100) * (1 - ISNULL(d.f_Discount2, 0) / 100)) / 1000000 AS T
  FROM V_FullOrderDetails d JOIN V_FullOrder o ON d.s_OrderID = o.s_ID
    JOIN LS_Products p ON d.s_Product_ID = p.s_ID LEFT JOIN LS_ProductGroups g ON p.s_ProductGroupID = g.s_ID
  WHERE o.dt_OrderDate >= @fromDate AND o.dt_OrderDate < @toDate
  GROUP BY g.s_Name
  ORDER BY T DESC
END
GO
-- DAL_ReportOfOrder.vb (frmBieudonam): one row, s_Name the year and T1..T12 the monthly sales in millions
CREATE PROCEDURE sp_ChartMonthOfYear @iYear int
AS
BEGIN
  SELECT CAST(@iYear AS nvarchar(10)) AS s_Name,
    SUM(CASE WHEN MONTH(dt_OrderDate) = 1 THEN m_Ordertotal ELSE 0 END) / 1000000 AS T1,
    SUM(CASE WHEN MONTH(dt_OrderDate) = 2 THEN m_Ordertotal ELSE 0 END) / 1000000 AS T2,
    SUM(CASE WHEN MONTH(dt_OrderDate) = 3 THEN m_Ordertotal ELSE 0 END) / 1000000 AS T3,
    SUM(CASE WHEN MONTH(dt_OrderDate) = 4 THEN m_Ordertotal ELSE 0 END) / 1000000 AS T4,
    SUM(CASE WHEN MONTH(dt_OrderDate) = 5 THEN m_Ordertotal ELSE 0 END) / 1000000 AS T5,
    SUM(CASE WHEN MONTH(dt_OrderDate) = 6 THEN m_Ordertotal ELSE 0 END) / 1000000 AS T6,
    SUM(CASE WHEN MONTH(dt_OrderDate) = 7 THEN m_Ordertotal ELSE 0 END) / 1000000 AS T7,
    SUM(CASE WHEN MONTH(dt_OrderDate) = 8 THEN m_Ordertotal ELSE 0 END) / 1000000 AS T8,
    SUM(CASE WHEN MONTH(dt_OrderDate) = 9 THEN m_Ordertotal ELSE 0 END) / 1000000 AS T9,
    SUM(CASE WHEN MONTH(dt_OrderDate) = 10 THEN m_Ordertotal ELSE 0 END) / 1000000 AS T10,
    SUM(CASE WHEN MONTH(dt_OrderDate) = 11 THEN m_Ordertotal ELSE 0 END) / 1000000 AS T11,
    SUM(CASE WHEN MONTH(dt_OrderDate) = 12 THEN m_Ordertotal ELSE 0 END) / 1000000 AS T12
  FROM V_FullOrder WHERE YEAR(dt_OrderDate) = @iYear
END
GO

-- DAL_ReportOfTotal.BusinessSummary.vb: after the caller stored the closing capital parts, adds the opening capital
-- (opening cash and bank balances, opening receivables less payables, opening stock value)
CREATE PROCEDURE sp_TinhLoiNhuanKinhDoanh @ID nvarchar(50)
AS
BEGIN
  DECLARE @v float
  SET @v = ISNULL((SELECT SUM(m_Begin) FROM LS_Banks), 0)
         + ISNULL((SELECT SUM(m_Begin * ISNULL(m_Exchange, 1)) FROM LS_Currency), 0)
         + ISNULL((SELECT SUM(ISNULL(m_FirstIncome, 0) - ISNULL(m_FirstOutcome, 0)) FROM LS_Objects), 0)
         + ISNULL((SELECT SUM(ISNULL(f_QuantityBegin, 0) * ISNULL(m_PriceBegin, 0)) FROM PR_Product_Store), 0)
  UPDATE rptVonKinhDoanh SET vondauky = @v WHERE ID = @ID
END
GO

-- DAL_Salary.vb: recomputes the month's salaries as frmSalary does (monthly-paid employees, i_NofDay 0: the
-- fixed amount; others: the day rate times the shifts worked; plus reward and sales commission, times the
-- reward percentage)
CREATE PROCEDURE sp_UpdateSalary @dayMonth datetime
AS
BEGIN
  UPDATE PR_Salary SET m_Salary = (CASE WHEN ISNULL((SELECT e.i_NofDay FROM LS_Employees e WHERE e.s_ID = PR_Salary.s_Employee_ID), 0) = 0
      THEN ISNULL(m_FixSalary, 0) ELSE ISNULL(m_FixSalary, 0) * ISNULL(n_Shift, 0) END
      + ISNULL(m_reward, 0) + ISNULL(f_Discount, 0) * ISNULL(m_Sales, 0) / 100) * (1 + ISNULL(f_Perreward, 0) / 100)
  WHERE i_Year = YEAR(@dayMonth) AND i_Month = MONTH(@dayMonth)
END
GO
-- DAL_Salary.vb: creates the month's payroll rows for the employees in the attendance (PR_Workers), with
-- shifts worked (days marked C), the employee's salary (per day when i_NofDay is set) and the month's sales
CREATE PROCEDURE sp_Salary @dayMonth datetime
AS
BEGIN
  INSERT INTO PR_Salary (s_ID, s_Employee_ID, i_Year, i_Month, dayMonth, m_Sales, f_Discount, f_Perreward, m_reward, m_Borrow, m_PaySalary, n_Shift, m_FixSalary, m_Salary)
  SELECT w.s_Employee_ID + N'_' + CAST(YEAR(@dayMonth) AS nvarchar(4)) + N'_' + CAST(MONTH(@dayMonth) AS nvarchar(2)),
    w.s_Employee_ID, YEAR(@dayMonth), MONTH(@dayMonth), @dayMonth, 0, 0, 0, 0, 0, 0, 0, 0, 0
  FROM PR_Workers w
  WHERE w.i_Year = YEAR(@dayMonth) AND w.i_Month = MONTH(@dayMonth)
    AND NOT EXISTS (SELECT 1 FROM PR_Salary s WHERE s.s_Employee_ID = w.s_Employee_ID AND s.i_Year = w.i_Year AND s.i_Month = w.i_Month)
  GROUP BY w.s_Employee_ID
  UPDATE PR_Salary SET
    n_Shift = (SELECT COUNT(*) FROM V_Work4day v WHERE v.s_Employee_ID = PR_Salary.s_Employee_ID AND v.i_Year = PR_Salary.i_Year AND v.i_Month = PR_Salary.i_Month AND v.V = N'C'),
    m_FixSalary = ISNULL((SELECT CASE WHEN ISNULL(e.i_NofDay, 0) = 0 THEN e.m_BasicSalary ELSE e.m_BasicSalary / e.i_NofDay END
      FROM LS_Employees e WHERE e.s_ID = PR_Salary.s_Employee_ID), 0),
    m_Sales = ISNULL((SELECT SUM(o.m_Ordertotal) FROM V_FullOrder o WHERE o.s_EmployeeID = PR_Salary.s_Employee_ID
      AND YEAR(o.dt_OrderDate) = PR_Salary.i_Year AND MONTH(o.dt_OrderDate) = PR_Salary.i_Month), 0)
  WHERE i_Year = YEAR(@dayMonth) AND i_Month = MONTH(@dayMonth)
  EXEC sp_UpdateSalary @dayMonth
END
GO
-- DAL_Salary.vb (frmSalary)
CREATE PROCEDURE sp_getSalary @dayMonth datetime
AS
BEGIN
  SELECT v.* FROM V_Salary v WHERE YEAR(v.dayMonth) = YEAR(@dayMonth) AND MONTH(v.dayMonth) = MONTH(@dayMonth)
  ORDER BY v.Employee_Name
END
GO
-- BPublic.RepairtViewDebt (FrmConfigProgram, after the settings are saved): the debt views read the
-- documents at query time, so nothing is rebuilt; reading them once checks they still compile.
CREATE PROCEDURE sp_RepairtViewDebt
AS
BEGIN
  DECLARE @n int
  SELECT @n = COUNT(*) FROM V_Debt
  SELECT @n = COUNT(*) FROM V_DebtCommission
END
GO
-- DALLS_HisOrders.vb (frmKetso, tool btnKetso): the period-end carry-forward that frmDebt ("Công nợ - hàng tồn
-- sau kết sổ") shows. The last closing's copies give way to the orders and imports still owed (what receipts and
-- payments left unpaid), the imports whose goods are still in stock and the stock per store, each copied with
-- its lines into the His_ table of its shape.
CREATE PROCEDURE sp_Ketso
AS
BEGIN
  DELETE FROM His_OrderDetails
  DELETE FROM His_Orders
  DELETE FROM His_ImportDetail
  DELETE FROM His_Imports
  DELETE FROM His_InstockImportDetail
  DELETE FROM His_InstockImports
  DELETE FROM His_StoreProductInstock
  INSERT INTO His_Orders ([i_IDSort], [s_ID], [b_Col1], [b_Delivery], [b_isCash], [b_isCashAll], [b_isCashPart], [b_isCashPrepay], [b_isDept], [b_isDiscount], [b_isDiscountProduct], [dt_Create], [dt_Edit], [dt_OrderDate], [f_Commission], [f_Discount], [f_Per], [f_VAT], [i_ItemID], [i_TermID], [m_Cash], [m_Commission], [m_Exchange], [m_MoneyBack], [m_Ordertotal], [m_OrderTotalDiscount], [m_Per], [m_ValueGift], [m_VAT], [s_Address], [s_Char], [s_Col1], [s_Col2], [s_Col3], [s_Col4], [s_Col5], [s_Company], [s_ContactID], [s_Creator], [s_DeliverableAddresss], [s_Editor], [s_EmployeeID], [s_FullOrderDate], [s_GroupProduct], [s_IDFromHQ], [s_Invoice], [s_Note], [s_NumberDownload], [s_ObjectID], [s_Order_ID], [s_PayabbleAddress], [s_Phone1], [s_PurchaseID], [s_Quote_ID], [s_SymbolInvoice], [s_Word], [Address], [b1], [b2], [b3], [Bank_ID], [CardNo], [CardNumber], [Cash], [Company], [Diem], [Machinhanh], [MaThe], [MST], [NationID], [ObjectName], [ObjIDVAT], [s1], [s2], [s3], [ScandCard], [Transfer], [v1], [v2], [v3], [v4], [v5])
  SELECT [i_IDSort], [s_ID], [b_Col1], [b_Delivery], [b_isCash], [b_isCashAll], [b_isCashPart], [b_isCashPrepay], [b_isDept], [b_isDiscount], [b_isDiscountProduct], [dt_Create], [dt_Edit], [dt_OrderDate], [f_Commission], [f_Discount], [f_Per], [f_VAT], [i_ItemID], [i_TermID], [m_Cash], [m_Commission], [m_Exchange], [m_MoneyBack], [m_Ordertotal], [m_OrderTotalDiscount], [m_Per], [m_ValueGift], [m_VAT], [s_Address], [s_Char], [s_Col1], [s_Col2], [s_Col3], [s_Col4], [s_Col5], [s_Company], [s_ContactID], [s_Creator], [s_DeliverableAddresss], [s_Editor], [s_EmployeeID], [s_FullOrderDate], [s_GroupProduct], [s_IDFromHQ], [s_Invoice], [s_Note], [s_NumberDownload], [s_ObjectID], [s_Order_ID], [s_PayabbleAddress], [s_Phone1], [s_PurchaseID], [s_Quote_ID], [s_SymbolInvoice], [s_Word], [Address], [b1], [b2], [b3], [Bank_ID], [CardNo], [CardNumber], [Cash], [Company], [Diem], [Machinhanh], [MaThe], [MST], [NationID], [ObjectName], [ObjIDVAT], [s1], [s2], [s3], [ScandCard], [Transfer], [v1], [v2], [v3], [v4], [v5]
  FROM V_FullOrder WHERE s_ID IN (SELECT NumberID FROM V_NumberIncomeNew WHERE TotalNew > 0)
  INSERT INTO His_OrderDetails SELECT d.* FROM V_FullOrderDetails d WHERE d.s_OrderID IN (SELECT s_ID FROM His_Orders)
  INSERT INTO His_Imports SELECT i.* FROM LS_Imports i WHERE i.s_ID IN (SELECT NumberID FROM V_NumberOutcomeNew WHERE TotalNew > 0)
  INSERT INTO His_ImportDetail SELECT d.* FROM PR_ImportDetail d WHERE d.s_Import_ID IN (SELECT s_ID FROM His_Imports)
  INSERT INTO His_InstockImports SELECT i.* FROM LS_Imports i WHERE EXISTS (SELECT 1 FROM PR_ImportDetail d
    JOIN PR_Product_Store s ON s.s_Product_ID = d.s_Product_ID AND s.s_Store_ID = d.s_Store_ID WHERE d.s_Import_ID = i.s_ID AND s.f_CurInstock > 0)
  INSERT INTO His_InstockImportDetail SELECT d.* FROM PR_ImportDetail d WHERE d.s_Import_ID IN (SELECT s_ID FROM His_InstockImports)
  INSERT INTO His_StoreProductInstock SELECT s.* FROM PR_Product_Store s WHERE s.f_CurInstock <> 0
END
GO
