-- Stored procedures for sales: orders (partitioned Ls_Orders_<s_Ind>/PR_OrderDetails_<s_Ind>, read through
-- V_FullOrder/V_FullOrderDetails), order returns, receipts (income), quotes, customer purchase orders,
-- other issues and order totals. Written from their callers (file named beside each).
-- Navigation procedures: nCase 0 first, 1 previous, 2 next, 3 last, by i_IDSort.
-- Number procedures: document numbers are "<n>-<ddMMyy>"; s_Num/PreOrderID is the next n for the date.
-- Period lists: caseTime 1 today, 2 yesterday, 3 this week, 4 last week, 5 this month, 6 last month,
-- 7 fromDate..toDate, anything else all.

-- DALLS_Order.vb, DALSQL_MOBILE.vb: the partition index whose range holds the date
CREATE PROCEDURE sp_GetIndexOrder @dayMonth datetime
AS
BEGIN
  SELECT TOP 1 s_Ind FROM tblIndexOrders
  WHERE DATEDIFF(day, dt_FromDate, @dayMonth) >= 0 AND DATEDIFF(day, dt_toDate, @dayMonth) <= 0
  ORDER BY dt_FromDate
END
GO
-- DALLs_Imports.vb: imports use the same date index
CREATE PROCEDURE sp_GetIndexImports @dayMonth datetime
AS
BEGIN
  SELECT TOP 1 s_Ind FROM tblIndexOrders
  WHERE DATEDIFF(day, dt_FromDate, @dayMonth) >= 0 AND DATEDIFF(day, dt_toDate, @dayMonth) <= 0
  ORDER BY dt_FromDate
END
GO
-- DAL_TransCurr.vb (called with @s_Order_ID, @s_ID): another order holding the number
CREATE PROCEDURE sp_CheckDulicate_Order @s_Order_ID nvarchar(50), @s_ID nvarchar(50)
AS
BEGIN
  SELECT COUNT(*) AS c FROM V_FullOrder WHERE s_Order_ID = @s_Order_ID AND s_ID <> @s_ID
END
GO
-- DALLS_Order.LoadLists.vb: product totals of the saved order in base units (stock check before saving)
CREATE PROCEDURE sp_getListDetail_OldOrder @s_ID nvarchar(50)
AS
BEGIN
  SELECT d.s_Product_ID, d.s_Store_ID, SUM(d.f_Quantity * d.f_Convert) AS f_SumQuantity
  FROM V_FullOrderDetails d WHERE d.s_OrderID = @s_ID GROUP BY d.s_Product_ID, d.s_Store_ID
END
GO
-- DALLS_Order.LoadLists.vb, DALLS_ImportReturns.vb: the order's lines with product code and name
CREATE PROCEDURE sp_getListDetail_Order @s_ID nvarchar(50)
AS
BEGIN
  SELECT v.*, v.Product_IDchar AS PRoduct_IDchar, v.Product_Name AS PRoduct_Name
  FROM V_OrderDetail v WHERE v.s_OrderID = @s_ID ORDER BY v.i_Ordinal
END
GO
-- DALLS_Order.LoadLists.vb: the product's last sale before the date
CREATE PROCEDURE sp_getLatest_Order @s_Product_ID nvarchar(50), @dt_OrderDate datetime
AS
BEGIN
  SELECT TOP 1 o.s_Order_ID, o.dt_OrderDate, o.s_ObjectID, d.s_Unit, d.f_Quantity, d.m_Price, d.f_Discount, d.m_Discount, d.f_Convert
  FROM V_FullOrderDetails d JOIN V_FullOrder o ON d.s_OrderID = o.s_ID
  WHERE d.s_Product_ID = @s_Product_ID AND o.dt_OrderDate <= @dt_OrderDate
  ORDER BY o.dt_OrderDate DESC, o.i_IDSort DESC
END
GO
-- DALLS_Order.LoadLists.vb, DALLS_PurchaseOrder.vb: valid quotes up to the date not yet turned into an order
CREATE PROCEDURE sp_getListQuote_PurchaseOrder @dt_OrderDate datetime
AS
BEGIN
  SELECT q.*, o.s_Object_ID AS ObjectID, o.s_Name AS ObjectName
  FROM LS_Quote q LEFT JOIN LS_Objects o ON q.s_Object_ID = o.s_ID
  WHERE ISNULL(q.i_Status, 0) = 0 AND DATEDIFF(day, q.dt_CreateDate, @dt_OrderDate) >= 0
  ORDER BY q.dt_CreateDate DESC
END
GO
-- DALLS_Order.LoadLists.vb
CREATE PROCEDURE sp_getItemID_Order_1 @nCase int, @IDSort float
AS
BEGIN
  IF @nCase = 0 SELECT TOP 1 s_ID FROM V_FullOrder ORDER BY i_IDSort
  ELSE IF @nCase = 1 SELECT TOP 1 s_ID FROM V_FullOrder WHERE i_IDSort < @IDSort ORDER BY i_IDSort DESC
  ELSE IF @nCase = 2 SELECT TOP 1 s_ID FROM V_FullOrder WHERE i_IDSort > @IDSort ORDER BY i_IDSort
  ELSE SELECT TOP 1 s_ID FROM V_FullOrder ORDER BY i_IDSort DESC
END
GO
-- DALLS_Order.LoadLists.vb
CREATE PROCEDURE sp_countMaxNumber_Order @d_Date datetime
AS
BEGIN
  SELECT ISNULL(MAX(CAST(LEFT(s_Order_ID, CHARINDEX('-', s_Order_ID) - 1) AS int)), 0) + 1 AS s_Num
  FROM V_FullOrder WHERE DATEDIFF(day, dt_OrderDate, @d_Date) = 0 AND CHARINDEX('-', s_Order_ID) > 1
END
GO
-- DALLS_Order.DiscountDebtSerial.vb: the customer's orders still owing, paid in the currency given (s_Col4, CurrPayment)
CREATE PROCEDURE sp_GetDebtCurr @s_Object_ID nvarchar(50), @Curr nvarchar(50)
AS
BEGIN
  SELECT v.s_ID, v.s_Order_ID, v.dt_OrderDate, v.m_Ordertotal, v.m_Exchange,
    ISNULL((SELECT SUM(n.m_Total) FROM PR_NumberIncome n WHERE n.s_NumberID = v.s_ID), 0) AS m_Pay,
    v.m_Ordertotal - ISNULL((SELECT SUM(n.m_Total) FROM PR_NumberIncome n WHERE n.s_NumberID = v.s_ID), 0) AS m_Debt
  FROM V_FullOrder v
  WHERE v.s_ObjectID = @s_Object_ID AND ISNULL(v.s_Col4, '') = ISNULL(@Curr, '')
    AND v.m_Ordertotal - ISNULL((SELECT SUM(n.m_Total) FROM PR_NumberIncome n WHERE n.s_NumberID = v.s_ID), 0) > 0
  ORDER BY v.dt_OrderDate
END
GO
-- DALPR_OrderDetail.vb: the item lines with product, package, store and line total, and the customer's
-- previous sale of the product (dtNear, PriceNear, DisNear, QtyNear)
CREATE PROCEDURE sp_getInfo_OrderDetails @s_Order_ID nvarchar(50)
AS
BEGIN
  SELECT v.*,
    (SELECT TOP 1 p.dt_OrderDate FROM V_OrderDetail p WHERE p.s_Product_ID = v.s_Product_ID AND p.Object_ID = v.Object_ID AND p.dt_OrderDate < v.dt_OrderDate ORDER BY p.dt_OrderDate DESC) AS dtNear,
    (SELECT TOP 1 p.m_Price FROM V_OrderDetail p WHERE p.s_Product_ID = v.s_Product_ID AND p.Object_ID = v.Object_ID AND p.dt_OrderDate < v.dt_OrderDate ORDER BY p.dt_OrderDate DESC) AS PriceNear,
    (SELECT TOP 1 p.f_Discount FROM V_OrderDetail p WHERE p.s_Product_ID = v.s_Product_ID AND p.Object_ID = v.Object_ID AND p.dt_OrderDate < v.dt_OrderDate ORDER BY p.dt_OrderDate DESC) AS DisNear,
    (SELECT TOP 1 p.f_Quantity FROM V_OrderDetail p WHERE p.s_Product_ID = v.s_Product_ID AND p.Object_ID = v.Object_ID AND p.dt_OrderDate < v.dt_OrderDate ORDER BY p.dt_OrderDate DESC) AS QtyNear
  FROM V_OrderDetail v WHERE v.s_OrderID = @s_Order_ID AND ISNULL(v.b_IsService, 0) = 0 ORDER BY v.i_Ordinal
END
GO
-- DALPR_OrderDetail.vb: the service lines
CREATE PROCEDURE sp_getInfoService_OrderDetails @s_Order_ID nvarchar(50)
AS
BEGIN
  SELECT v.* FROM V_OrderDetail v WHERE v.s_OrderID = @s_Order_ID AND ISNULL(v.b_IsService, 0) = 1 ORDER BY v.i_Ordinal
END
GO
-- DALLS_Quote.vb: the order's lines shaped as quote lines
CREATE PROCEDURE sp_getListProduct_PR_OrderDetails @OrderID nvarchar(50)
AS
BEGIN
  SELECT dt.s_Product_ID, ISNULL(pro.s_Unit, p.s_Unit) AS s_Unit, dt.f_Convert AS f_Exchange, dt.f_Quantity, dt.m_Price,
    dt.f_Discount, dt.f_Discount2, dt.m_Discount, dt.i_Ordinal AS i_IDSort, dt.s_Note, dt.f_VAT,
    dt.f_Quantity * (dt.m_Price - dt.m_Discount) * (1 - dt.f_Discount / 100) * (1 - dt.f_Discount2 / 100) AS ProTotal,
    p.s_Name AS ProductName, p.s_Product_ID AS ProductID, dt.m_Price / dt.f_Convert AS OriginalPrice,
    dt.f_Col1 AS f_QD1, dt.f_Col2 AS f_QD2, dt.f_Col3 AS f_QD3, dt.f_Col4 AS f_QD4, dt.f_Col5 AS f_QD5,
    p.s_Specification, p.s_Quantification, p.s_Color, p.i_nOrverDate, p.f_taxVAT, pa.i_Grossweight, pa.i_Netweight
  FROM V_FullOrderDetails dt JOIN LS_Products p ON dt.s_Product_ID = p.s_ID
    LEFT JOIN PR_Product_Units pro ON dt.s_Unit = pro.s_ID LEFT JOIN PR_Package pa ON p.s_ID = pa.s_Product_ID
  WHERE dt.s_OrderID = @OrderID ORDER BY dt.i_Ordinal
END
GO

-- DALLS_OrderReturns.vb
CREATE PROCEDURE sp_CheckDulicate_OrderReturns @s_Order_ID nvarchar(50), @s_ID nvarchar(50)
AS
BEGIN
  SELECT COUNT(*) AS c FROM LS_OrderReturns WHERE s_Order_ID = @s_Order_ID AND s_ID <> @s_ID
END
GO
-- DALLS_OrderReturns.vb: the lines of the import (purchase) the return is made against
CREATE PROCEDURE sp_getListImportDetail @ID nvarchar(50)
AS
BEGIN
  SELECT d.*, p.s_Product_ID AS PRoduct_IDchar, p.s_Name AS PRoduct_Name, p.s_Specification, p.s_Quantification, p.s_Color,
    pa.i_Grossweight, pa.i_Netweight, d.m_Price AS m_OriPrice,
    d.f_Quantity * (d.m_Price - ISNULL(d.m_Discount, 0)) * (1 - ISNULL(d.f_Discount, 0) / 100) * (1 - ISNULL(d.f_Discount2, 0) / 100) AS m_Total,
    i.s_Purchase_ID AS Import_Purchase_ID
  FROM PR_ImportDetail d JOIN LS_Imports i ON d.s_Import_ID = i.s_ID JOIN LS_Products p ON d.s_Product_ID = p.s_ID
    LEFT JOIN PR_Package pa ON p.s_ID = pa.s_Product_ID
  WHERE d.s_Import_ID = @ID ORDER BY d.i_IDSort
END
GO
-- DALLS_OrderReturns.vb: import lines not yet fully returned to the supplier, with the quantity left
CREATE PROCEDURE sp_DanhSachMatHangConLaiPhaiTra @ID nvarchar(50)
AS
BEGIN
  SELECT d.s_ID, d.s_Import_ID, d.s_Product_ID, p.s_Product_ID AS PRoduct_IDchar, p.s_Name AS PRoduct_Name, d.m_Price, d.s_Store_ID,
    ISNULL(u.s_Unit, d.s_Unit) AS s_Unit, d.f_Convert, d.f_Discount, d.f_Discount2, d.m_Discount, d.s_Note, p.f_taxVAT,
    d.f_Quantity - ISNULL((SELECT SUM(r.f_Quantity * r.f_Convert) FROM PR_OrderDetailReturns r WHERE r.ImportID = d.s_ID), 0) / d.f_Convert AS f_Quantity
  FROM PR_ImportDetail d JOIN LS_Products p ON d.s_Product_ID = p.s_ID LEFT JOIN PR_Product_Units u ON d.s_Unit = u.s_ID
  WHERE d.s_Import_ID = @ID
    AND d.f_Quantity - ISNULL((SELECT SUM(r.f_Quantity * r.f_Convert) FROM PR_OrderDetailReturns r WHERE r.ImportID = d.s_ID), 0) / d.f_Convert > 0
  ORDER BY d.i_IDSort
END
GO
-- DALLS_OrderReturns.vb
CREATE PROCEDURE sp_getInfo_OrderReturns @s_ID nvarchar(50)
AS
BEGIN
  SELECT * FROM LS_OrderReturns WHERE s_ID = @s_ID
END
GO
-- DALLS_OrderReturns.vb
CREATE PROCEDURE sp_getList_Case_OrderReturns @caseTime int, @fromDate datetime, @toDate datetime, @uid nvarchar(50)
AS
BEGIN
  DECLARE @f datetime, @t datetime, @d datetime
  SET @d = CAST(CONVERT(varchar(10), GETDATE(), 120) AS datetime)
  SET @f = '1900-01-01'
  SET @t = '2999-01-01'
  IF @caseTime = 1 BEGIN SET @f = @d SET @t = DATEADD(day, 1, @d) END
  IF @caseTime = 2 BEGIN SET @f = DATEADD(day, -1, @d) SET @t = @d END
  IF @caseTime = 3 BEGIN SET @f = DATEADD(day, 1 - DATEPART(weekday, @d), @d) SET @t = DATEADD(day, 7, @f) END
  IF @caseTime = 4 BEGIN SET @f = DATEADD(day, -6 - DATEPART(weekday, @d), @d) SET @t = DATEADD(day, 7, @f) END
  IF @caseTime = 5 BEGIN SET @f = DATEADD(day, 1 - DAY(@d), @d) SET @t = DATEADD(month, 1, @f) END
  IF @caseTime = 6 BEGIN SET @t = DATEADD(day, 1 - DAY(@d), @d) SET @f = DATEADD(month, -1, @t) END
  IF @caseTime = 7 BEGIN SET @f = CAST(CONVERT(varchar(10), @fromDate, 120) AS datetime) SET @t = DATEADD(day, 1, CAST(CONVERT(varchar(10), @toDate, 120) AS datetime)) END
  SELECT v.* FROM V_OrderReturns v WHERE v.dt_OrderDate >= @f AND v.dt_OrderDate < @t ORDER BY v.dt_OrderDate DESC
END
GO
-- DALLS_OrderReturns.vb
CREATE PROCEDURE sp_getListOrderDetailReturn @ID nvarchar(50)
AS
BEGIN
  SELECT v.* FROM V_OrderDetailReturn v WHERE v.s_Order_ID = @ID ORDER BY v.i_IDSort
END
GO
-- DALLS_OrderReturns.vb
CREATE PROCEDURE sp_getItemID_LS_OrderReturns @nCase int, @IDSort float
AS
BEGIN
  IF @nCase = 0 SELECT TOP 1 s_ID FROM LS_OrderReturns ORDER BY i_IDSort
  ELSE IF @nCase = 1 SELECT TOP 1 s_ID FROM LS_OrderReturns WHERE i_IDSort < @IDSort ORDER BY i_IDSort DESC
  ELSE IF @nCase = 2 SELECT TOP 1 s_ID FROM LS_OrderReturns WHERE i_IDSort > @IDSort ORDER BY i_IDSort
  ELSE SELECT TOP 1 s_ID FROM LS_OrderReturns ORDER BY i_IDSort DESC
END
GO
-- DALLS_OrderTotal.vb
CREATE PROCEDURE sp_getList_Case_OrderTotal @caseTime int, @fromDate datetime, @toDate datetime
AS
BEGIN
  DECLARE @f datetime, @t datetime, @d datetime
  SET @d = CAST(CONVERT(varchar(10), GETDATE(), 120) AS datetime)
  SET @f = '1900-01-01'
  SET @t = '2999-01-01'
  IF @caseTime = 1 BEGIN SET @f = @d SET @t = DATEADD(day, 1, @d) END
  IF @caseTime = 2 BEGIN SET @f = DATEADD(day, -1, @d) SET @t = @d END
  IF @caseTime = 3 BEGIN SET @f = DATEADD(day, 1 - DATEPART(weekday, @d), @d) SET @t = DATEADD(day, 7, @f) END
  IF @caseTime = 4 BEGIN SET @f = DATEADD(day, -6 - DATEPART(weekday, @d), @d) SET @t = DATEADD(day, 7, @f) END
  IF @caseTime = 5 BEGIN SET @f = DATEADD(day, 1 - DAY(@d), @d) SET @t = DATEADD(month, 1, @f) END
  IF @caseTime = 6 BEGIN SET @t = DATEADD(day, 1 - DAY(@d), @d) SET @f = DATEADD(month, -1, @t) END
  IF @caseTime = 7 BEGIN SET @f = CAST(CONVERT(varchar(10), @fromDate, 120) AS datetime) SET @t = DATEADD(day, 1, CAST(CONVERT(varchar(10), @toDate, 120) AS datetime)) END
  SELECT ls.*, CONVERT(nvarchar(15), ls.dt_DayMonth, 111) AS DayMonth, ISNULL(cn.Code, '') AS ChiNhanh_IDchar, ISNULL(cn.Name, '') AS ChinhanhName
  FROM LS_OrderTotal ls LEFT JOIN Ls_Chinhanh cn ON ls.Machinhanh = cn.ID
  WHERE ls.dt_DayMonth >= @f AND ls.dt_DayMonth < @t ORDER BY ls.dt_DayMonth DESC
END
GO

-- DALLS_Income.vb: what the receipt pays (orders and other numbers)
CREATE PROCEDURE sp_getInfo_NumberIncome @s_NumberID nvarchar(50)
AS
BEGIN
  SELECT * FROM PR_NumberIncome WHERE s_IncomeID = @s_NumberID ORDER BY i_IDSort
END
GO
-- DALLS_Income.vb: the receipt's amounts by currency
CREATE PROCEDURE sp_getInfo_IncomePaymentType @s_Income_ID nvarchar(50)
AS
BEGIN
  SELECT pr.*, c.s_Name AS curName FROM PR_IncomePaymentType pr LEFT JOIN LS_Currency c ON pr.i_Currency = c.i_ID
  WHERE pr.s_Income_ID = @s_Income_ID ORDER BY pr.i_IDSort
END
GO
-- DALLS_Income.vb
CREATE PROCEDURE sp_CheckDulicate_Income @s_NumberID nvarchar(50), @s_ID nvarchar(50)
AS
BEGIN
  SELECT COUNT(*) AS c FROM LS_Income WHERE s_NumberID = @s_NumberID AND s_ID <> @s_ID
END
GO
-- DALLS_Income.vb
CREATE PROCEDURE sp_countMaxNumber_Income @d_Date datetime
AS
BEGIN
  SELECT ISNULL(MAX(CAST(LEFT(s_NumberID, CHARINDEX('-', s_NumberID) - 1) AS int)), 0) + 1 AS s_Num
  FROM LS_Income WHERE DATEDIFF(day, dt_DayMonth, @d_Date) = 0 AND CHARINDEX('-', s_NumberID) > 1
END
GO
-- DALLS_Income.vb
CREATE PROCEDURE sp_getItemID_Income @nCase int, @IDSort float
AS
BEGIN
  IF @nCase = 0 SELECT TOP 1 s_ID FROM LS_Income ORDER BY i_IDSort
  ELSE IF @nCase = 1 SELECT TOP 1 s_ID FROM LS_Income WHERE i_IDSort < @IDSort ORDER BY i_IDSort DESC
  ELSE IF @nCase = 2 SELECT TOP 1 s_ID FROM LS_Income WHERE i_IDSort > @IDSort ORDER BY i_IDSort
  ELSE SELECT TOP 1 s_ID FROM LS_Income ORDER BY i_IDSort DESC
END
GO
-- DALLS_Income.vb: receipts paying the order
CREATE PROCEDURE sp_IncomeDetailPayMent @s_NumberID nvarchar(50)
AS
BEGIN
  SELECT i.s_ID, i.s_NumberID, i.dt_DayMonth, n.m_Total, i.s_Note, i.s_Creator
  FROM PR_NumberIncome n JOIN LS_Income i ON n.s_IncomeID = i.s_ID
  WHERE n.s_NumberID = @s_NumberID ORDER BY i.dt_DayMonth
END
GO
-- DALSQL_MOBILE.vb
CREATE PROCEDURE sp_Delete_NumberIncome @s_IncomeID nvarchar(50)
AS
BEGIN
  DELETE FROM PR_NumberIncome WHERE s_IncomeID = @s_IncomeID
END
GO
-- DALSQL_MOBILE.vb
CREATE PROCEDURE sp_Delete_IncomePaymentType @s_Income_ID nvarchar(50)
AS
BEGIN
  DELETE FROM PR_IncomePaymentType WHERE s_Income_ID = @s_Income_ID
END
GO
-- DALLS_Income.vb and others: the customer's/supplier's receivable (InDebt) and payable (OutDebt)
CREATE PROCEDURE sp_getDebt @s_Object_ID nvarchar(50)
AS
BEGIN
  SELECT s_ID, s_Object_ID, s_Name, InDebt, OutDebt FROM V_FullObjects WHERE s_ID = @s_Object_ID
END
GO
-- DALLS_Objects.vb: first row = opening payable already paid, second row = opening receivable already collected
CREATE PROCEDURE sp_CheckDebt @s_Object_ID nvarchar(50)
AS
BEGIN
  SELECT ISNULL(SUM(m_Total), 0) AS m_Total, 1 AS n FROM LS_Outcome WHERE s_Object_ID = @s_Object_ID AND i_PaymentDebt = 1
  UNION ALL
  SELECT ISNULL(SUM(m_Total), 0), 2 FROM LS_Income WHERE s_Object_ID = @s_Object_ID AND i_PaymentDebt = 1
  ORDER BY n
END
GO

-- DALLS_Quote.vb: the quote header and lines for the Excel export
CREATE PROCEDURE sp_GetInfoQuoteExportExcel @ID nvarchar(50)
AS
BEGIN
  SELECT q.*, o.s_Object_ID AS ObjectID, o.s_Name AS ObjectName, o.s_Address, o.s_Phone1, o.s_Fax, o.s_Email, e.s_Name AS EmployeeName
  FROM LS_Quote q LEFT JOIN LS_Objects o ON q.s_Object_ID = o.s_ID LEFT JOIN LS_Employees e ON q.s_Employee_ID = e.s_ID
  WHERE q.s_ID = @ID
  SELECT v.* FROM V_QuoteDetail v WHERE v.s_Order_ID = @ID ORDER BY v.i_IDSort
END
GO
-- DALLS_Quote.vb: the purchase order's lines shaped as quote lines
CREATE PROCEDURE sp_getListProduct_PR_PurchaseOrderDetails @OrderID nvarchar(50)
AS
BEGIN
  SELECT dt.s_Product_ID, ISNULL(pro.s_Unit, p.s_Unit) AS s_Unit, dt.f_Convert AS f_Exchange, dt.f_Quantity, dt.m_Price,
    dt.f_Discount, dt.f_Discount2, dt.m_Discount, dt.i_Ordinal AS i_IDSort, dt.s_Note, dt.f_VAT,
    dt.f_Quantity * (dt.m_Price - dt.m_Discount) * (1 - dt.f_Discount / 100) * (1 - dt.f_Discount2 / 100) AS ProTotal,
    p.s_Name AS ProductName, p.s_Product_ID AS ProductID, dt.m_Price / dt.f_Convert AS OriginalPrice,
    dt.f_QD1, dt.f_QD2, dt.f_QD3, dt.f_QD4, dt.f_QD5,
    p.s_Specification, p.s_Quantification, p.s_Color, p.i_nOrverDate, p.f_taxVAT, pa.i_Grossweight, pa.i_Netweight
  FROM PR_PurchaseOrderDetails dt JOIN LS_Products p ON dt.s_Product_ID = p.s_ID
    LEFT JOIN PR_Product_Units pro ON dt.s_Unit = pro.s_ID LEFT JOIN PR_Package pa ON p.s_ID = pa.s_Product_ID
  WHERE dt.s_OrderID = @OrderID ORDER BY dt.i_Ordinal
END
GO
-- DALLS_Quote.vb: a quote used by a purchase order or an order
CREATE PROCEDURE sp_CheckDelete_quote @s_ID nvarchar(50)
AS
BEGIN
  SELECT COUNT(*) AS c FROM LS_PurchaseOrders WHERE s_Quote_ID = @s_ID
  UNION ALL SELECT COUNT(*) FROM V_FullOrder WHERE s_Quote_ID = @s_ID
END
GO
-- DALLS_Quote.vb
CREATE PROCEDURE sp_DELETE_Quote @ID nvarchar(50)
AS
BEGIN
  DELETE FROM PR_Quote WHERE s_Order_ID = @ID
  DELETE FROM LS_Quote WHERE s_ID = @ID
END
GO
-- DALLS_Quote.vb
CREATE PROCEDURE sp_getInfo_Quote @s_ID nvarchar(50)
AS
BEGIN
  SELECT * FROM LS_Quote WHERE s_ID = @s_ID
END
GO
-- DALLS_Quote.vb
CREATE PROCEDURE sp_getItemID_Quote @nCase int, @IDSort float
AS
BEGIN
  IF @nCase = 0 SELECT TOP 1 s_ID FROM LS_Quote ORDER BY i_IDSort
  ELSE IF @nCase = 1 SELECT TOP 1 s_ID FROM LS_Quote WHERE i_IDSort < @IDSort ORDER BY i_IDSort DESC
  ELSE IF @nCase = 2 SELECT TOP 1 s_ID FROM LS_Quote WHERE i_IDSort > @IDSort ORDER BY i_IDSort
  ELSE SELECT TOP 1 s_ID FROM LS_Quote ORDER BY i_IDSort DESC
END
GO
-- DALLS_Quote.vb
CREATE PROCEDURE sp_getList_ByCreateDate_Quote @CreateDate datetime
AS
BEGIN
  SELECT * FROM LS_Quote WHERE DATEDIFF(day, dt_CreateDate, @CreateDate) = 0 ORDER BY i_IDSort
END
GO
-- DALLS_Quote.vb
CREATE PROCEDURE sp_getNewOrderID_ByCreateDate_Quote @CreateDate datetime
AS
BEGIN
  SELECT ISNULL(MAX(CAST(LEFT(s_Order_ID, CHARINDEX('-', s_Order_ID) - 1) AS int)), 0) + 1 AS PreOrderID
  FROM LS_Quote WHERE DATEDIFF(day, dt_CreateDate, @CreateDate) = 0 AND CHARINDEX('-', s_Order_ID) > 1
END
GO

-- DALLS_PurchaseOrder.vb
CREATE PROCEDURE sp_UpdateState_PurchaseOrder @s_ID nvarchar(50), @s_State nvarchar(100), @s_StateID int
AS
BEGIN
  UPDATE LS_PurchaseOrders SET s_State = @s_State, s_StateID = @s_StateID WHERE s_ID = @s_ID
END
GO
-- DALLS_PurchaseOrder.vb
CREATE PROCEDURE sp_CheckDulicate_PurchaseOrder_POS @s_Order_ID nvarchar(50), @s_ID nvarchar(50)
AS
BEGIN
  SELECT COUNT(*) AS c FROM LS_PurchaseOrders WHERE s_Order_ID = @s_Order_ID AND s_ID <> @s_ID
END
GO
-- DALLS_PurchaseOrder.vb: a purchase order already delivered by an order
CREATE PROCEDURE sp_CheckDelete_PurchaseOrder @s_ID nvarchar(50)
AS
BEGIN
  SELECT COUNT(*) AS c FROM V_FullOrder WHERE s_PurchaseID = @s_ID
END
GO
-- DALLS_PurchaseOrder.vb
CREATE PROCEDURE sp_Delete_PurchaseOrder @s_ID nvarchar(50)
AS
BEGIN
  UPDATE LS_Quote SET s_Status = N'Đang báo giá', i_Status = 0
  WHERE s_ID IN (SELECT s_Quote_ID FROM LS_PurchaseOrders WHERE s_ID = @s_ID)
  DELETE FROM PR_PurchaseOrderDetails WHERE s_OrderID = @s_ID
  DELETE FROM LS_PurchaseOrders WHERE s_ID = @s_ID
END
GO
-- DALPR_PurchaseOrderDetail.vb, DALSQL_MOBILE.vb
CREATE PROCEDURE sp_Delete_PurchaseOrderDetails @s_Order_ID nvarchar(50)
AS
BEGIN
  DELETE FROM PR_PurchaseOrderDetails WHERE s_OrderID = @s_Order_ID
END
GO
-- DALLS_PurchaseOrder.vb
CREATE PROCEDURE sp_getInfo_PurchaseOrder @s_ID nvarchar(50)
AS
BEGIN
  SELECT * FROM V_PurchaseOrders WHERE s_ID = @s_ID
END
GO
-- DALLS_PurchaseOrder.vb: the product's last customer order before the date
CREATE PROCEDURE sp_getLatest_PurchaseOrder @s_Product_ID nvarchar(50), @dt_OrderDate datetime
AS
BEGIN
  SELECT TOP 1 o.s_Order_ID, o.dt_OrderDate, o.s_Object_ID, d.s_Unit, d.f_Quantity, d.m_Price, d.f_Discount, d.m_Discount
  FROM PR_PurchaseOrderDetails d JOIN LS_PurchaseOrders o ON d.s_OrderID = o.s_ID
  WHERE d.s_Product_ID = @s_Product_ID AND o.dt_OrderDate <= @dt_OrderDate
  ORDER BY o.dt_OrderDate DESC, o.i_IDSort DESC
END
GO
-- DALLS_PurchaseOrder.vb
CREATE PROCEDURE sp_getList_Case_PurchaseOrder @caseTime int, @fromDate datetime, @toDate datetime, @uid nvarchar(50)
AS
BEGIN
  DECLARE @f datetime, @t datetime, @d datetime
  SET @d = CAST(CONVERT(varchar(10), GETDATE(), 120) AS datetime)
  SET @f = '1900-01-01'
  SET @t = '2999-01-01'
  IF @caseTime = 1 BEGIN SET @f = @d SET @t = DATEADD(day, 1, @d) END
  IF @caseTime = 2 BEGIN SET @f = DATEADD(day, -1, @d) SET @t = @d END
  IF @caseTime = 3 BEGIN SET @f = DATEADD(day, 1 - DATEPART(weekday, @d), @d) SET @t = DATEADD(day, 7, @f) END
  IF @caseTime = 4 BEGIN SET @f = DATEADD(day, -6 - DATEPART(weekday, @d), @d) SET @t = DATEADD(day, 7, @f) END
  IF @caseTime = 5 BEGIN SET @f = DATEADD(day, 1 - DAY(@d), @d) SET @t = DATEADD(month, 1, @f) END
  IF @caseTime = 6 BEGIN SET @t = DATEADD(day, 1 - DAY(@d), @d) SET @f = DATEADD(month, -1, @t) END
  IF @caseTime = 7 BEGIN SET @f = CAST(CONVERT(varchar(10), @fromDate, 120) AS datetime) SET @t = DATEADD(day, 1, CAST(CONVERT(varchar(10), @toDate, 120) AS datetime)) END
  SELECT v.*, og.s_Name AS TenNhomKH, og.s_ObjectGroup_ID AS MaNhomKH,
    CASE WHEN v.s_StateID = 0 THEN N'Đang đặt hàng' WHEN v.s_StateID = 1 THEN N'Đã xuất hàng' WHEN v.s_StateID = 2 THEN N'Đã hủy' ELSE N'N/A' END AS Trangthai
  FROM V_PurchaseOrders v LEFT JOIN LS_ObjectGroups og ON v.s_ObjectGroup_ID = og.s_ID
  WHERE v.dt_OrderDate >= @f AND v.dt_OrderDate < @t
  ORDER BY v.dt_OrderDate DESC, v.i_IDSort DESC
END
GO
-- DALLS_PurchaseOrder.vb
CREATE PROCEDURE sp_getList_Case_PurchaseOrder_POS @caseTime int, @fromDate datetime, @toDate datetime
AS
BEGIN
  DECLARE @f datetime, @t datetime, @d datetime
  SET @d = CAST(CONVERT(varchar(10), GETDATE(), 120) AS datetime)
  SET @f = '1900-01-01'
  SET @t = '2999-01-01'
  IF @caseTime = 1 BEGIN SET @f = @d SET @t = DATEADD(day, 1, @d) END
  IF @caseTime = 2 BEGIN SET @f = DATEADD(day, -1, @d) SET @t = @d END
  IF @caseTime = 3 BEGIN SET @f = DATEADD(day, 1 - DATEPART(weekday, @d), @d) SET @t = DATEADD(day, 7, @f) END
  IF @caseTime = 4 BEGIN SET @f = DATEADD(day, -6 - DATEPART(weekday, @d), @d) SET @t = DATEADD(day, 7, @f) END
  IF @caseTime = 5 BEGIN SET @f = DATEADD(day, 1 - DAY(@d), @d) SET @t = DATEADD(month, 1, @f) END
  IF @caseTime = 6 BEGIN SET @t = DATEADD(day, 1 - DAY(@d), @d) SET @f = DATEADD(month, -1, @t) END
  IF @caseTime = 7 BEGIN SET @f = CAST(CONVERT(varchar(10), @fromDate, 120) AS datetime) SET @t = DATEADD(day, 1, CAST(CONVERT(varchar(10), @toDate, 120) AS datetime)) END
  SELECT v.* FROM V_PurchaseOrders v WHERE v.dt_OrderDate >= @f AND v.dt_OrderDate < @t ORDER BY v.dt_OrderDate DESC, v.i_IDSort DESC
END
GO
-- DALLS_PurchaseOrder.vb
CREATE PROCEDURE sp_getListDetail_PurchaseOrder @s_ID nvarchar(50)
AS
BEGIN
  SELECT v.* FROM V_PurchaseOrderDetail v WHERE v.s_OrderID = @s_ID ORDER BY v.i_Ordinal
END
GO
-- DALLS_PurchaseOrder.vb
CREATE PROCEDURE sp_getListDetail_PurchaseOrder_POS @s_ID nvarchar(50)
AS
BEGIN
  SELECT v.* FROM V_PurchaseOrderDetail v WHERE v.s_OrderID = @s_ID ORDER BY v.i_Ordinal
END
GO
-- DALLS_PurchaseOrder.vb: lines to deliver; a copy takes the full quantity, otherwise what is still to send
CREATE PROCEDURE sp_getListDetail_PurchaseOrder_Transfer @s_ID nvarchar(50), @isCopy bit
AS
BEGIN
  SELECT v.*, v.f_Quantity AS f_QuantityOrder,
    CASE WHEN @isCopy = 1 THEN v.f_Quantity ELSE v.f_Quantity - ISNULL(v.f_QuantitySend, 0) END AS f_QuantityTransfer
  FROM V_PurchaseOrderDetail v
  WHERE v.s_OrderID = @s_ID AND (@isCopy = 1 OR v.f_Quantity - ISNULL(v.f_QuantitySend, 0) > 0)
  ORDER BY v.i_Ordinal
END
GO
-- DALLS_PurchaseOrder.vb
CREATE PROCEDURE sp_getListDetail_PurchaseOrder_Transfer_POS @s_ID nvarchar(50), @isCopy bit
AS
BEGIN
  SELECT v.*, v.f_Quantity AS f_QuantityOrder,
    CASE WHEN @isCopy = 1 THEN v.f_Quantity ELSE v.f_Quantity - ISNULL(v.f_QuantitySend, 0) END AS f_QuantityTransfer
  FROM V_PurchaseOrderDetail v
  WHERE v.s_OrderID = @s_ID AND (@isCopy = 1 OR v.f_Quantity - ISNULL(v.f_QuantitySend, 0) > 0)
  ORDER BY v.i_Ordinal
END
GO
-- DALLS_PurchaseOrder.vb: what is still to send, grouped by product and unit
CREATE PROCEDURE sp_getListDetail_PurchaseOrder_GroupedTransfer @s_ID nvarchar(50)
AS
BEGIN
  SELECT v.s_Product_ID, v.Product_IDchar, v.Product_Name, v.s_Unit, v.f_Convert, v.m_Price, v.s_Store_ID,
    SUM(v.f_Quantity - ISNULL(v.f_QuantitySend, 0)) AS f_Quantity
  FROM V_PurchaseOrderDetail v WHERE v.s_OrderID = @s_ID
  GROUP BY v.s_Product_ID, v.Product_IDchar, v.Product_Name, v.s_Unit, v.f_Convert, v.m_Price, v.s_Store_ID
  HAVING SUM(v.f_Quantity - ISNULL(v.f_QuantitySend, 0)) > 0
END
GO
-- DALLS_PurchaseOrder.vb
CREATE PROCEDURE sp_getItemID_PurchaseOrder @nCase int, @IDSort float
AS
BEGIN
  IF @nCase = 0 SELECT TOP 1 s_ID FROM LS_PurchaseOrders ORDER BY i_IDSort
  ELSE IF @nCase = 1 SELECT TOP 1 s_ID FROM LS_PurchaseOrders WHERE i_IDSort < @IDSort ORDER BY i_IDSort DESC
  ELSE IF @nCase = 2 SELECT TOP 1 s_ID FROM LS_PurchaseOrders WHERE i_IDSort > @IDSort ORDER BY i_IDSort
  ELSE SELECT TOP 1 s_ID FROM LS_PurchaseOrders ORDER BY i_IDSort DESC
END
GO
-- DALLS_PurchaseOrder.vb: another purchase order holding the number
CREATE PROCEDURE sp_CheckNumber_PurchaseOrder @s_Order_ID nvarchar(50), @s_ID nvarchar(50)
AS
BEGIN
  SELECT s_ID FROM LS_PurchaseOrders WHERE s_Order_ID = @s_Order_ID AND s_ID <> @s_ID
END
GO
-- DALLS_PurchaseOrder.vb: the number part of the purchase order's number
CREATE PROCEDURE sp_getNumID_PurchaseOrder @s_ID nvarchar(50)
AS
BEGIN
  SELECT CAST(LEFT(s_Order_ID, CHARINDEX('-', s_Order_ID) - 1) AS int) AS s_Num
  FROM LS_PurchaseOrders WHERE s_ID = @s_ID AND CHARINDEX('-', s_Order_ID) > 1
END
GO
-- DALPR_PurchaseOrderDetail.vb: item lines
CREATE PROCEDURE sp_getInfo_PurchaseOrderDetails @s_Order_ID nvarchar(50)
AS
BEGIN
  SELECT v.* FROM V_PurchaseOrderDetail v WHERE v.s_OrderID = @s_Order_ID AND ISNULL(v.b_IsService, 0) = 0 ORDER BY v.i_Ordinal
END
GO
-- DALPR_PurchaseOrderDetail.vb: service lines
CREATE PROCEDURE sp_getInfoService_PurchaseOrderDetails @s_Order_ID nvarchar(50)
AS
BEGIN
  SELECT v.* FROM V_PurchaseOrderDetail v WHERE v.s_OrderID = @s_Order_ID AND ISNULL(v.b_IsService, 0) = 1 ORDER BY v.i_Ordinal
END
GO

-- DALLS_OtherOrder.vb
CREATE PROCEDURE sp_getInfo_Order_Other @s_ID nvarchar(50)
AS
BEGIN
  SELECT * FROM LS_Order_Other WHERE s_ID = @s_ID
END
GO
-- DALLS_OtherOrder.vb
CREATE PROCEDURE sp_getListDetail_Order_Other @s_ID nvarchar(50)
AS
BEGIN
  SELECT v.* FROM V_OrderDetail_Other v WHERE v.s_OrderID = @s_ID ORDER BY v.i_IDSort
END
GO
-- DALLS_OtherOrder.vb
CREATE PROCEDURE sp_getItemID_Order_Other @nCase int, @IDSort float
AS
BEGIN
  IF @nCase = 0 SELECT TOP 1 s_ID FROM LS_Order_Other ORDER BY i_IDSort
  ELSE IF @nCase = 1 SELECT TOP 1 s_ID FROM LS_Order_Other WHERE i_IDSort < @IDSort ORDER BY i_IDSort DESC
  ELSE IF @nCase = 2 SELECT TOP 1 s_ID FROM LS_Order_Other WHERE i_IDSort > @IDSort ORDER BY i_IDSort
  ELSE SELECT TOP 1 s_ID FROM LS_Order_Other ORDER BY i_IDSort DESC
END
GO
-- DALLS_OtherOrder.vb
CREATE PROCEDURE sp_getInfo_OrderDetails_Other @s_Order_ID nvarchar(50)
AS
BEGIN
  SELECT v.* FROM V_OrderDetail_Other v WHERE v.s_OrderID = @s_Order_ID ORDER BY v.i_IDSort
END
GO
