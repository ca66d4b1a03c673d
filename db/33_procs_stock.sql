-- Stored procedures for products, units, prices, stock per store, stock checks, transfers and
-- finished-product documents. Written from their callers in TorbeViaDAL (file named beside each).
-- Navigation procedures (getItemID/getIDItem): nCase 0 first, 1 previous, 2 next, 3 last, by the sort number.

-- DALLS_Products.vb: rows of another product with the same code
CREATE PROCEDURE sp_CheckDulicate_Products @s_ID nvarchar(50), @Product_ID nvarchar(50)
AS
BEGIN
  SELECT s_ID FROM LS_Products WHERE s_Product_ID = @Product_ID AND s_ID <> @s_ID
END
GO
-- DALLS_Products.vb: rows when the material (IDNL) is itself made from the finished product (IDTP)
CREATE PROCEDURE sp_CheckMakeProduct @IDNL nvarchar(50), @IDTP nvarchar(50)
AS
BEGIN
  SELECT * FROM PR_MakeProduct WHERE s_Product_ID = @IDNL AND s_Product_ID_1 = @IDTP
END
GO
-- DALLS_Products.vb: number of documents using the product
CREATE PROCEDURE sp_CheckDelete_Products @s_ID nvarchar(50)
AS
BEGIN
  SELECT (SELECT COUNT(*) FROM PR_ImportDetail WHERE s_Product_ID = @s_ID)
       + (SELECT COUNT(*) FROM PR_ImportDetailReturn WHERE s_Product_ID = @s_ID)
       + (SELECT COUNT(*) FROM V_FullOrderDetails WHERE s_Product_ID = @s_ID)
       + (SELECT COUNT(*) FROM PR_OrderDetailReturns WHERE s_Product_ID = @s_ID)
       + (SELECT COUNT(*) FROM PR_PurchaseOrderDetails WHERE s_Product_ID = @s_ID)
       + (SELECT COUNT(*) FROM PR_PurchaseImportDetails WHERE s_Product_ID = @s_ID)
       + (SELECT COUNT(*) FROM PR_Quote WHERE s_Product_ID = @s_ID)
       + (SELECT COUNT(*) FROM PR_TransDetails WHERE s_Product_ID = @s_ID)
       + (SELECT COUNT(*) FROM PR_ImportDetail_Other WHERE s_Product_ID = @s_ID)
       + (SELECT COUNT(*) FROM PR_OrderDetail_Other WHERE s_Product_ID = @s_ID) AS c
END
GO
-- DALLS_Products.vb: the product with its units, prices, stock rows, package and photos
CREATE PROCEDURE sp_Delete_Products @s_ID nvarchar(50)
AS
BEGIN
  DELETE FROM PR_Product_Units WHERE s_Product_ID = @s_ID
  DELETE FROM PR_Product_UnitPrices WHERE s_Product_ID = @s_ID
  DELETE FROM PR_Product_Store WHERE s_Product_ID = @s_ID
  DELETE FROM PR_Package WHERE s_Product_ID = @s_ID
  DELETE FROM PR_PhotoProducts WHERE s_Product_ID = @s_ID
  DELETE FROM PR_Product_Color WHERE Product_ID = @s_ID
  DELETE FROM PR_PriceLevel_Detail WHERE s_Product_ID = @s_ID
  DELETE FROM LS_Products WHERE s_ID = @s_ID
END
GO
-- DALLS_Products.vb: import lines of the product
CREATE PROCEDURE sp_getListImportOfProduct @s_ID nvarchar(50)
AS
BEGIN
  SELECT i.s_Import_ID, i.dt_ImportDate, o.s_Name AS ObjectName, d.s_Unit, d.f_Quantity, d.m_Price, d.f_Convert, d.s_Store_ID
  FROM PR_ImportDetail d JOIN LS_Imports i ON d.s_Import_ID = i.s_ID LEFT JOIN LS_Objects o ON i.s_Object_ID = o.s_ID
  WHERE d.s_Product_ID = @s_ID ORDER BY i.dt_ImportDate DESC
END
GO
-- DALLS_Products.vb: sales lines of the product
CREATE PROCEDURE sp_getListOrderOfProduct @s_ID nvarchar(50)
AS
BEGIN
  SELECT v.s_Order_ID, v.dt_OrderDate, o.s_Name AS ObjectName, d.s_Unit, d.f_Quantity, d.m_Price, d.f_Convert, d.s_Store_ID
  FROM V_FullOrderDetails d JOIN V_FullOrder v ON d.s_OrderID = v.s_ID LEFT JOIN LS_Objects o ON v.s_ObjectID = o.s_ID
  WHERE d.s_Product_ID = @s_ID ORDER BY v.dt_OrderDate DESC
END
GO
-- DALLS_Products.vb (positional: sort number, then case)
CREATE PROCEDURE sp_getIDItem_Products @IDSort float, @nCase int
AS
BEGIN
  IF @nCase = 0 SELECT TOP 1 s_ID FROM LS_Products ORDER BY i_Ordinal
  ELSE IF @nCase = 1 SELECT TOP 1 s_ID FROM LS_Products WHERE i_Ordinal < @IDSort ORDER BY i_Ordinal DESC
  ELSE IF @nCase = 2 SELECT TOP 1 s_ID FROM LS_Products WHERE i_Ordinal > @IDSort ORDER BY i_Ordinal
  ELSE SELECT TOP 1 s_ID FROM LS_Products ORDER BY i_Ordinal DESC
END
GO
-- DALLS_Products.vb
CREATE PROCEDURE sp_UpdateChangePrice_Products @s_ID nvarchar(50), @m_UnitPrice float, @m_UnitPurchase float
AS
BEGIN
  UPDATE LS_Products SET m_UnitPrice = @m_UnitPrice, m_UnitPurchase = @m_UnitPurchase WHERE s_ID = @s_ID
END
GO

-- DALPR_Product_Units.vb
CREATE PROCEDURE sp_Delete_Product_Units @Product_ID nvarchar(50)
AS
BEGIN
  DELETE FROM PR_Product_Units WHERE s_Product_ID = @Product_ID
END
GO
-- DALPR_Product_Units.vb
CREATE PROCEDURE sp_getInfo_Product_Units @Product_ID nvarchar(50)
AS
BEGIN
  SELECT * FROM PR_Product_Units WHERE s_Product_ID = @Product_ID ORDER BY i_Ordinal
END
GO
-- DALPR_Product_Units.vb: every product's sale units, the default one first
CREATE PROCEDURE sp_getListUnitSale_Product_Units
AS
BEGIN
  SELECT u.s_ID, u.s_Product_ID, u.s_Unit, u.f_ConvertedQuantity, u.b_DefaultOrders AS b_Default, u.Giaban AS m_Price
  FROM PR_Product_Units u ORDER BY u.s_Product_ID, u.b_DefaultOrders DESC, u.i_Ordinal
END
GO
-- DALPR_Product_Units.vb: every product's purchase units, the default one first
CREATE PROCEDURE sp_getListUnitPurchase_Product_Units
AS
BEGIN
  SELECT u.s_ID, u.s_Product_ID, u.s_Unit, u.f_ConvertedQuantity, u.b_DefaultImport AS b_Default, u.Giamua AS m_Price
  FROM PR_Product_Units u ORDER BY u.s_Product_ID, u.b_DefaultImport DESC, u.i_Ordinal
END
GO
-- DALPR_Product_Units.vb: every product's import units, the default one first
CREATE PROCEDURE sp_getListUnitImport_Product_Units
AS
BEGIN
  SELECT u.s_ID, u.s_Product_ID, u.s_Unit, u.f_ConvertedQuantity, u.b_DefaultImport AS b_Default, u.Giamua AS m_Price
  FROM PR_Product_Units u ORDER BY u.s_Product_ID, u.b_DefaultImport DESC, u.i_Ordinal
END
GO
-- DALPR_Product_UnitPrices.vb
CREATE PROCEDURE sp_Delete_Product_UnitPrices @Product_ID nvarchar(50)
AS
BEGIN
  DELETE FROM PR_Product_UnitPrices WHERE s_Product_ID = @Product_ID
END
GO
-- DALPR_Product_UnitPrices.vb
CREATE PROCEDURE sp_getInfo_Product_UnitPrices @Product_ID nvarchar(50)
AS
BEGIN
  SELECT * FROM PR_Product_UnitPrices WHERE s_Product_ID = @Product_ID ORDER BY i_Ordinal
END
GO
-- DALPR_Product_UnitPrices.vb: the product's base price followed by its extra prices
CREATE PROCEDURE sp_getListPrice_Product_UnitPrices @s_Product_ID nvarchar(50)
AS
BEGIN
  SELECT s_ID AS s_Product_ID, m_UnitPrice AS m_Price, N'' AS s_Note, 0 AS i_Ordinal FROM LS_Products WHERE s_ID = @s_Product_ID
  UNION ALL
  SELECT s_Product_ID, m_Price, s_Note, i_Ordinal FROM PR_Product_UnitPrices WHERE s_Product_ID = @s_Product_ID
  ORDER BY i_Ordinal
END
GO
-- DALPR_Product_UnitPrices.vb
CREATE PROCEDURE sp_getListPrice
AS
BEGIN
  SELECT pr.*, p.s_Product_ID AS Product_IDchar, p.s_Name AS Product_Name
  FROM PR_Product_UnitPrices pr JOIN LS_Products p ON pr.s_Product_ID = p.s_ID ORDER BY p.s_Name, pr.i_Ordinal
END
GO
-- DALPR_Package.vb
CREATE PROCEDURE sp_Delete_Package @Product_ID nvarchar(50)
AS
BEGIN
  DELETE FROM PR_Package WHERE s_Product_ID = @Product_ID
END
GO
-- DALPR_Package.vb
CREATE PROCEDURE sp_getInfo_Package @Product_ID nvarchar(50)
AS
BEGIN
  SELECT * FROM PR_Package WHERE s_Product_ID = @Product_ID ORDER BY i_IDSort
END
GO
-- DALPR_PhotoObject.vb
CREATE PROCEDURE sp_Delete_PhotoObject @s_Object_ID nvarchar(50)
AS
BEGIN
  DELETE FROM PR_PhotoObject WHERE s_Object_ID = @s_Object_ID
END
GO
-- DALPR_PhotoObject.vb
CREATE PROCEDURE sp_getInfo_PhotoObject @s_Object_ID nvarchar(50)
AS
BEGIN
  SELECT * FROM PR_PhotoObject WHERE s_Object_ID = @s_Object_ID
END
GO

-- DALMPr_Product_Store.vb: every unit a product can be counted in (base unit and extra units)
CREATE PROCEDURE sp_getListUnit_Product_Store
AS
BEGIN
  SELECT s_ID AS s_Product_ID, s_ID, s_Unit, CAST(1 AS float) AS f_ConvertedQuantity FROM LS_Products
  UNION ALL
  SELECT s_Product_ID, s_ID, s_Unit, f_ConvertedQuantity FROM PR_Product_Units
END
GO
-- DALMPr_Product_Store.vb: Q > 0 when the product already has a row for the store
CREATE PROCEDURE sp_CheckUpdate_Product_Store @Store_ID nvarchar(50), @Product_ID nvarchar(50)
AS
BEGIN
  SELECT COUNT(*) AS Q FROM PR_Product_Store WHERE s_Store_ID = @Store_ID AND s_Product_ID = @Product_ID
END
GO
-- DALPR_PurchaseImport.vb: stock on hand of the product over all stores
CREATE PROCEDURE sp_getList_ProductInstock_Quote @s_ID nvarchar(50)
AS
BEGIN
  SELECT ISNULL(SUM(f_CurInstock), 0) AS f_curinstock FROM PR_Product_Store WHERE s_Product_ID = @s_ID
END
GO

-- DALLS_CheckStore.vb
CREATE PROCEDURE sp_getListCheckStore
AS
BEGIN
  SELECT c.*, s.s_Name AS StoreName FROM LS_CheckStore c LEFT JOIN LS_Stores s ON c.s_Store_ID = s.s_ID ORDER BY c.dt_DayMonth DESC
END
GO
-- DALLS_CheckStore.vb
CREATE PROCEDURE sp_getInfoCheckStore @ID nvarchar(50)
AS
BEGIN
  SELECT * FROM LS_CheckStore WHERE s_ID = @ID
END
GO
-- DALLS_CheckStore.vb: the counted lines, then default stock units, then all units
CREATE PROCEDURE sp_getInfoProduct_CheckStore @ID nvarchar(50), @s_StoreID nvarchar(50)
AS
BEGIN
  SELECT ls.s_Product_ID AS s_Product_IDChar, ls.s_Name, ls.m_UnitPrice, ISNULL(pr.f_InstockCurrent, 0) AS f_QtyRecords,
    ISNULL(pr.f_Qty, 0) AS f_Origin, ISNULL(pr.s_Unit, '-1') AS u, CAST(1 AS float) AS f_Exchange,
    ISNULL(pr.f_InstockCurrent, 0) - ISNULL(pr.f_Qty, 0) AS f_LessThan, ls.m_UnitPurchase, pr.*
  FROM PR_CheckStore pr JOIN LS_Products ls ON pr.s_Product_ID = ls.s_ID
  WHERE pr.s_IDCheck = @ID AND ls.b_Visible = 1 ORDER BY ls.s_Name
  SELECT pr.* FROM PR_Product_Units pr WHERE pr.b_DefaultInstock = 1
  SELECT u.* FROM PR_Product_Units u
END
GO
-- DALLS_CheckStore.vb: every stocked product with the check's line where it has one
CREATE PROCEDURE sp_LoadNewInfoProduct_CheckStore @ID nvarchar(50), @s_StoreID nvarchar(50)
AS
BEGIN
  SELECT ls.s_ProductGroupID, ls.s_Product_ID AS proID, ls.s_ID AS Product_ID, ls.s_Name AS Product_Name, ls.s_Object_ID,
    ISNULL(pr.s_IDCheck, '') AS s_IDCheck, CAST(0 AS float) AS f_QtyRecords, ISNULL(pr.f_Qty, 0) AS f_Qty,
    ISNULL(pr.f_Qty, 0) AS f_Origin, ISNULL(pr.s_Unit, ls.s_Unit) AS s_Unit, ISNULL(pr.s_Unit, '-1') AS u,
    ISNULL(pr.i_IDSort, 0) AS i_IDSort, ISNULL(pr.s_Note, '') AS s_Note, CAST(1 AS float) AS f_Exchange,
    CASE WHEN pr.s_IDCheck IS NOT NULL THEN CAST(1 AS bit) ELSE CAST(0 AS bit) END AS isSelect,
    pr.f_InstockCurrent AS f_InstockCurrent
  FROM LS_Products ls LEFT JOIN PR_CheckStore pr ON ls.s_ID = pr.s_Product_ID AND pr.s_IDCheck = @ID
  WHERE ls.b_Visible = 1 AND ISNULL(ls.b_IsService, 0) = 0 ORDER BY ls.s_Name
  SELECT pr.* FROM PR_Product_Units pr WHERE pr.b_DefaultInstock = 1
  SELECT u.* FROM PR_Product_Units u
END
GO

-- DALLS_Trans.vb
CREATE PROCEDURE sp_CheckDulicate_Trans @s_NumberID nvarchar(50), @s_ID nvarchar(50)
AS
BEGIN
  SELECT COUNT(*) AS c FROM LS_Trans WHERE s_NumberID = @s_NumberID AND s_ID <> @s_ID
END
GO
-- DALLS_Trans.vb
CREATE PROCEDURE sp_getInfo_Trans @s_ID nvarchar(50)
AS
BEGIN
  SELECT * FROM LS_Trans WHERE s_ID = @s_ID
END
GO
-- DALLS_Trans.vb: transfers of the period (caseTime 7 = fromDate..toDate, 0 = all, 1 today, 2 yesterday,
-- 3 this week, 4 last week, 5 this month, 6 last month)
CREATE PROCEDURE sp_getList_Case_Trans @caseTime int, @fromDate datetime, @toDate datetime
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
  SELECT v.* FROM V_Trans v WHERE v.dt_DayMonth >= @f AND v.dt_DayMonth < @t ORDER BY v.dt_DayMonth DESC, v.i_IDSort DESC
END
GO
-- DALLS_Trans.vb: the lines with the source store of the header
CREATE PROCEDURE sp_getListDetail_Trans @s_ID nvarchar(50)
AS
BEGIN
  SELECT d.*, t.s_StoreSource, p.s_Product_ID AS Product_IDchar, p.s_Name AS Product_Name FROM PR_TransDetails d JOIN LS_Trans t ON d.s_NumberID = t.s_ID
  LEFT JOIN LS_Products p ON d.s_Product_ID = p.s_ID
  WHERE d.s_NumberID = @s_ID ORDER BY d.i_IDSort
END
GO
-- DALLS_Trans.vb
CREATE PROCEDURE sp_getItemID_Trans @nCase int, @IDSort float
AS
BEGIN
  IF @nCase = 0 SELECT TOP 1 s_ID FROM LS_Trans ORDER BY i_IDSort
  ELSE IF @nCase = 1 SELECT TOP 1 s_ID FROM LS_Trans WHERE i_IDSort < @IDSort ORDER BY i_IDSort DESC
  ELSE IF @nCase = 2 SELECT TOP 1 s_ID FROM LS_Trans WHERE i_IDSort > @IDSort ORDER BY i_IDSort
  ELSE SELECT TOP 1 s_ID FROM LS_Trans ORDER BY i_IDSort DESC
END
GO

-- DAL_Ls_Export_EndProduct.vb: material issues of the period with employee and branch names
CREATE PROCEDURE sp_getList_Export_EndProduct @caseTime int, @fromDate datetime, @toDate datetime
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
  SELECT i.*, e.s_Name AS EmployeeName, cn.Name AS Chinhanh
  FROM LS_Export_EndProduct i LEFT JOIN LS_Employees e ON i.s_Employee_ID = e.s_ID LEFT JOIN Ls_Chinhanh cn ON i.Machinhanh = cn.ID
  WHERE i.dt_DayMonth >= @f AND i.dt_DayMonth < @t ORDER BY i.dt_DayMonth DESC, i.i_IDSort DESC
END
GO
-- DAL_Ls_Import_EndProduct.vb: finished-product receipts of the period with employee and branch names
CREATE PROCEDURE sp_getList_Import_EndProduct @caseTime int, @fromDate datetime, @toDate datetime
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
  SELECT i.*, e.s_Name AS EmployeeName, cn.Name AS Chinhanh
  FROM LS_Import_EndProduct i LEFT JOIN LS_Employees e ON i.s_Employee_ID = e.s_ID LEFT JOIN Ls_Chinhanh cn ON i.Machinhanh = cn.ID
  WHERE i.dt_DayMonth >= @f AND i.dt_DayMonth < @t ORDER BY i.dt_DayMonth DESC, i.i_IDSort DESC
END
GO

-- DALLS_PriceLevel.vb: every visible product with its prices, for a new price level
CREATE PROCEDURE sp_getListProduct_forPriceLevel
AS
BEGIN
  SELECT CAST(0 AS bit) AS isSelect, s_ID AS s_Product_ID, s_Product_ID AS proID, s_Name, s_Unit,
    m_UnitPrice, m_UnitPurchase, m_UnitPrice AS m_CustomPrice
  FROM LS_Products WHERE b_Visible = 1 ORDER BY s_Name
END
GO
-- DALPR_MakeProduct.VB
CREATE PROCEDURE sp_Delete_MakeProduct @Product_ID nvarchar(50)
AS
BEGIN
  DELETE FROM PR_MakeProduct WHERE s_Product_ID = @Product_ID
END
GO
-- DALPR_MakeProduct.VB: the materials of one product with their code and name (FrmEndProduct)
CREATE PROCEDURE sp_getInfo_MakeProduct @Product_ID nvarchar(50)
AS
BEGIN
  SELECT m.*, p.s_Product_ID AS ProductIDchar, p.s_Name, p.s_Unit
  FROM PR_MakeProduct m LEFT JOIN LS_Products p ON p.s_ID = m.s_Product_ID_1
  WHERE m.s_Product_ID = @Product_ID ORDER BY m.i_IDSort
END
GO
