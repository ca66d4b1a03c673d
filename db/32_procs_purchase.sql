-- Stored procedures for purchasing: imports (goods received), customer returns (import returns),
-- supplier purchase orders (LS_PurchaseImports), payments (outcome) and other receipts into stock.
-- Written from their callers in TorbeViaDAL (file named beside each). Conventions as in 31_procs_sales.sql.

-- DALLs_Imports.vb
CREATE PROCEDURE sp_Delete_ImportDetails @s_Import_ID nvarchar(50)
AS
BEGIN
  UPDATE PR_Product_Store SET f_CurInstock = f_CurInstock - d.Q
  FROM (SELECT s_Product_ID, s_Store_ID, SUM(f_Quantity*f_Convert) AS Q FROM PR_ImportDetail
        WHERE s_Import_ID=@s_Import_ID GROUP BY s_Product_ID, s_Store_ID) d
  WHERE PR_Product_Store.s_Product_ID=d.s_Product_ID AND PR_Product_Store.s_Store_ID=d.s_Store_ID
  UPDATE pr_PurchaseImportDetails SET f_QuantityReceive = ISNULL(f_QuantityReceive,0) - dt.f_Quantity*dt.f_Convert/pr_PurchaseImportDetails.f_Convert
  FROM PR_ImportDetail dt WHERE pr_PurchaseImportDetails.s_ID=dt.s_Purchase_ID AND dt.s_Import_ID=@s_Import_ID
  DELETE FROM PR_ImportDetail WHERE s_Import_ID = @s_Import_ID
END
GO
-- DALLs_Imports.vb (positional: s_ID first, then the number)
CREATE PROCEDURE sp_CheckDulicate_Import @s_ID nvarchar(50), @ID nvarchar(50)
AS
BEGIN
  SELECT COUNT(*) AS c FROM LS_Imports WHERE s_Import_ID = @ID AND s_ID <> @s_ID
END
GO
-- DALLs_Imports.vb
CREATE PROCEDURE sp_Delete_Import @s_ID nvarchar(50)
AS
BEGIN
  EXEC sp_Delete_ImportDetails @s_ID
  DELETE FROM LS_Imports WHERE s_ID = @s_ID
END
GO
-- DALLs_Imports.vb
CREATE PROCEDURE sp_getInfo_Import @s_ID nvarchar(50)
AS
BEGIN
  SELECT * FROM LS_Imports WHERE s_ID = @s_ID
END
GO
-- DALLs_Imports.vb
CREATE PROCEDURE sp_getItemID_Import @nCase int, @IDSort float
AS
BEGIN
  IF @nCase = 0 SELECT TOP 1 s_ID FROM LS_Imports ORDER BY i_IDSort
  ELSE IF @nCase = 1 SELECT TOP 1 s_ID FROM LS_Imports WHERE i_IDSort < @IDSort ORDER BY i_IDSort DESC
  ELSE IF @nCase = 2 SELECT TOP 1 s_ID FROM LS_Imports WHERE i_IDSort > @IDSort ORDER BY i_IDSort
  ELSE SELECT TOP 1 s_ID FROM LS_Imports ORDER BY i_IDSort DESC
END
GO
-- DALLs_Imports.vb
CREATE PROCEDURE sp_countMaxNumber_Import @d_Date datetime
AS
BEGIN
  SELECT ISNULL(MAX(CAST(LEFT(s_Import_ID, CHARINDEX('-', s_Import_ID) - 1) AS int)), 0) + 1 AS s_Num
  FROM LS_Imports WHERE DATEDIFF(day, dt_ImportDate, @d_Date) = 0 AND CHARINDEX('-', s_Import_ID) > 1
END
GO

-- DALLS_ImportReturns.vb: the return's lines with product code and name
CREATE PROCEDURE sp_getListImportDetailReturn @s_ID nvarchar(50)
AS
BEGIN
  SELECT v.*, v.Product_IDchar AS PRoduct_IDchar, v.Product_Name AS PRoduct_Name
  FROM V_ImportDetailReturn v WHERE v.s_Import_ID = @s_ID ORDER BY v.i_IDSort
END
GO
-- DALLS_ImportReturns.vb
CREATE PROCEDURE sp_CheckDulicate_ImportReturns @s_Import_ID nvarchar(50), @s_ID nvarchar(50)
AS
BEGIN
  SELECT COUNT(*) AS c FROM LS_ImportReturns WHERE s_Import_ID = @s_Import_ID AND s_ID <> @s_ID
END
GO
-- DALLS_ImportReturns.vb: order lines not yet fully returned, with the quantity left
CREATE PROCEDURE sp_DanhSachMatHangConLaiPhaiThu @s_ID nvarchar(50)
AS
BEGIN
  SELECT v.Product_IDchar AS PRoduct_IDchar, v.Product_Name AS PRoduct_Name, v.s_ID, v.s_OrderID, v.s_Product_ID, v.m_Price, v.s_Store_ID,
    ISNULL(pr.s_Unit, v.s_Unit) AS s_Unit, v.f_Convert, v.f_Discount, v.f_Discount2, v.m_Discount, v.s_Note, v.m_Price AS m_OriPrice,
    v.f_Quantity * (v.m_Price - v.m_Discount) * (1 - v.f_Discount / 100) * (1 - v.f_Discount2 / 100) AS m_Total,
    v.f_Quantity - ISNULL(t.QtyReturn, 0) / v.f_Convert AS f_Quantity, v.f_taxVAT
  FROM V_OrderDetail v
    LEFT JOIN (SELECT dt.OrderID, SUM(dt.f_Quantity * dt.f_Convert) AS QtyReturn FROM PR_ImportDetailReturn dt GROUP BY dt.OrderID) t ON v.s_ID = t.OrderID
    LEFT JOIN PR_Product_Units pr ON v.s_Unit = pr.s_ID
  WHERE v.s_OrderID = @s_ID AND v.f_Quantity - ISNULL(t.QtyReturn, 0) / v.f_Convert > 0
  ORDER BY v.i_Ordinal
END
GO
-- DALLS_ImportReturns.vb
CREATE PROCEDURE sp_getInfo_ImportReturns @s_ID nvarchar(50)
AS
BEGIN
  SELECT * FROM LS_ImportReturns WHERE s_ID = @s_ID
END
GO
-- DALLS_ImportReturns.vb
CREATE PROCEDURE sp_getItemID_ImportReturns @nCase int, @IDSort float
AS
BEGIN
  IF @nCase = 0 SELECT TOP 1 s_ID FROM LS_ImportReturns ORDER BY i_IDSort
  ELSE IF @nCase = 1 SELECT TOP 1 s_ID FROM LS_ImportReturns WHERE i_IDSort < @IDSort ORDER BY i_IDSort DESC
  ELSE IF @nCase = 2 SELECT TOP 1 s_ID FROM LS_ImportReturns WHERE i_IDSort > @IDSort ORDER BY i_IDSort
  ELSE SELECT TOP 1 s_ID FROM LS_ImportReturns ORDER BY i_IDSort DESC
END
GO

-- DALLS_Outcome.vb: what the payment pays
CREATE PROCEDURE sp_getInfo_NumberOutcome @s_NumberID nvarchar(50)
AS
BEGIN
  SELECT * FROM PR_NumberOutcome WHERE s_OutcomeID = @s_NumberID ORDER BY i_IDSort
END
GO
-- DALLS_Outcome.vb
CREATE PROCEDURE sp_getInfo_OutcomePaymentType @s_Outcome_ID nvarchar(50)
AS
BEGIN
  SELECT pr.*, c.s_Name AS curName FROM PR_OutcomePaymentType pr LEFT JOIN LS_Currency c ON pr.i_Currency = c.i_ID
  WHERE pr.s_Outcome_ID = @s_Outcome_ID ORDER BY pr.i_IDSort
END
GO
-- DALLS_Outcome.vb
CREATE PROCEDURE sp_CheckDulicate_Outcome @s_NumberID nvarchar(50), @s_ID nvarchar(50)
AS
BEGIN
  SELECT COUNT(*) AS c FROM LS_Outcome WHERE s_NumberID = @s_NumberID AND s_ID <> @s_ID
END
GO
-- DALLS_Outcome.vb
CREATE PROCEDURE sp_countMaxNumber_Outcome @d_Date datetime
AS
BEGIN
  SELECT ISNULL(MAX(CAST(LEFT(s_NumberID, CHARINDEX('-', s_NumberID) - 1) AS int)), 0) + 1 AS s_Num
  FROM LS_Outcome WHERE DATEDIFF(day, dt_DayMonth, @d_Date) = 0 AND CHARINDEX('-', s_NumberID) > 1
END
GO
-- DALLS_Outcome.vb
CREATE PROCEDURE sp_getItemID_Outcome @nCase int, @IDSort float
AS
BEGIN
  IF @nCase = 0 SELECT TOP 1 s_ID FROM LS_Outcome ORDER BY i_IDSort
  ELSE IF @nCase = 1 SELECT TOP 1 s_ID FROM LS_Outcome WHERE i_IDSort < @IDSort ORDER BY i_IDSort DESC
  ELSE IF @nCase = 2 SELECT TOP 1 s_ID FROM LS_Outcome WHERE i_IDSort > @IDSort ORDER BY i_IDSort
  ELSE SELECT TOP 1 s_ID FROM LS_Outcome ORDER BY i_IDSort DESC
END
GO
-- DALLS_Outcome.vb: payments made for the import
CREATE PROCEDURE sp_DetailPayMent @s_NumberID nvarchar(50)
AS
BEGIN
  SELECT o.s_ID, o.s_NumberID, o.dt_DayMonth, n.m_Total, o.s_Note, o.s_Creator
  FROM PR_NumberOutcome n JOIN LS_Outcome o ON n.s_OutcomeID = o.s_ID
  WHERE n.s_NumberID = @s_NumberID ORDER BY o.dt_DayMonth
END
GO

-- DALLS_OtherImport.vb (positional: s_ID first, then the number)
CREATE PROCEDURE sp_CheckDulicate_Import_Other @s_ID nvarchar(50), @ImportID nvarchar(50)
AS
BEGIN
  SELECT COUNT(*) AS c FROM LS_Import_Other WHERE s_Import_ID = @ImportID AND s_ID <> @s_ID
END
GO
-- DALLS_OtherImport.vb
CREATE PROCEDURE sp_Delete_ImportDetails_Other @s_Import_ID nvarchar(50)
AS
BEGIN
  UPDATE PR_Product_Store SET f_CurInstock = f_CurInstock - d.Q
  FROM (SELECT s_Product_ID, s_Store_ID, SUM(f_Quantity*f_Convert) AS Q FROM PR_ImportDetail_Other
        WHERE s_Import_ID=@s_Import_ID GROUP BY s_Product_ID, s_Store_ID) d
  WHERE PR_Product_Store.s_Product_ID=d.s_Product_ID AND PR_Product_Store.s_Store_ID=d.s_Store_ID
  DELETE FROM PR_ImportDetail_Other WHERE s_Import_ID = @s_Import_ID
END
GO
-- DALLS_OtherImport.vb
CREATE PROCEDURE sp_getListImportDetail_Other @ID nvarchar(50)
AS
BEGIN
  SELECT d.*, p.s_Product_ID AS PRoduct_IDchar, p.s_Name AS PRoduct_Name, p.s_Specification, p.s_Quantification, p.s_Color,
    pa.i_Grossweight, pa.i_Netweight, d.f_Quantity * d.m_Price AS m_Total
  FROM PR_ImportDetail_Other d JOIN LS_Products p ON d.s_Product_ID = p.s_ID LEFT JOIN PR_Package pa ON p.s_ID = pa.s_Product_ID
  WHERE d.s_Import_ID = @ID ORDER BY d.i_IDSort
END
GO
-- DALLS_OtherImport.vb
CREATE PROCEDURE sp_Delete_Import_Other @s_ID nvarchar(50)
AS
BEGIN
  EXEC sp_Delete_ImportDetails_Other @s_ID
  DELETE FROM LS_Import_Other WHERE s_ID = @s_ID
END
GO
-- DALLS_OtherImport.vb
CREATE PROCEDURE sp_getInfo_Import_Other @s_ID nvarchar(50)
AS
BEGIN
  SELECT * FROM LS_Import_Other WHERE s_ID = @s_ID
END
GO
-- DALLS_OtherImport.vb
CREATE PROCEDURE sp_getItemID_Import_Other @nCase int, @IDSort float
AS
BEGIN
  IF @nCase = 0 SELECT TOP 1 s_ID FROM LS_Import_Other ORDER BY i_IDSort
  ELSE IF @nCase = 1 SELECT TOP 1 s_ID FROM LS_Import_Other WHERE i_IDSort < @IDSort ORDER BY i_IDSort DESC
  ELSE IF @nCase = 2 SELECT TOP 1 s_ID FROM LS_Import_Other WHERE i_IDSort > @IDSort ORDER BY i_IDSort
  ELSE SELECT TOP 1 s_ID FROM LS_Import_Other ORDER BY i_IDSort DESC
END
GO

-- DALLS_PurchaseImport.vb
CREATE PROCEDURE sp_DELETE_PurchaseImport @s_ID nvarchar(50)
AS
BEGIN
  DELETE FROM PR_PurchaseImportDetails WHERE s_OrderID = @s_ID
  DELETE FROM LS_PurchaseImports WHERE s_ID = @s_ID
END
GO
-- DALLS_PurchaseImport.vb: a supplier order already received by an import
CREATE PROCEDURE sp_CheckDelete_PurchaseImport @s_ID nvarchar(50)
AS
BEGIN
  SELECT COUNT(*) AS c FROM LS_Imports WHERE s_Purchase_ID = @s_ID
END
GO
-- DALLS_PurchaseImport.vb: rows when the supplier order exists
CREATE PROCEDURE sp_CheckDuplicate_PurchaseImport @s_ID nvarchar(50)
AS
BEGIN
  SELECT s_ID FROM LS_PurchaseImports WHERE s_ID = @s_ID
END
GO
-- DALLS_PurchaseImport.vb: rows when the number is taken
CREATE PROCEDURE sp_isExistOrderID_PurchaseImport @s_Order_ID nvarchar(50)
AS
BEGIN
  SELECT s_ID FROM LS_PurchaseImports WHERE s_Order_ID = @s_Order_ID
END
GO
-- DALLS_PurchaseImport.vb
CREATE PROCEDURE sp_getInfo_PurchaseImport @s_ID nvarchar(50)
AS
BEGIN
  SELECT * FROM LS_PurchaseImports WHERE s_ID = @s_ID
END
GO
-- DALLS_PurchaseImport.vb
CREATE PROCEDURE sp_getNewOrderID_ByCreateDate_PurchaseImport @CreateDate datetime
AS
BEGIN
  SELECT ISNULL(MAX(CAST(LEFT(s_Order_ID, CHARINDEX('-', s_Order_ID) - 1) AS int)), 0) + 1 AS PreOrderID
  FROM LS_PurchaseImports WHERE DATEDIFF(day, dt_CreateDate, @CreateDate) = 0 AND CHARINDEX('-', s_Order_ID) > 1
END
GO
-- DALLS_PurchaseImport.vb: lines grouped by product in base units
CREATE PROCEDURE sp_getListDetail_PurchaseImports @s_ID nvarchar(50)
AS
BEGIN
  SELECT d.s_Product_ID, p.s_Product_ID AS Product_IDchar, p.s_Name AS Product_Name, p.s_Unit,
    SUM(d.f_Quantity * d.f_Convert) AS f_Quantity, SUM(ISNULL(d.f_QuantityReceive, 0) * d.f_Convert) AS f_QuantityReceive
  FROM PR_PurchaseImportDetails d JOIN LS_Products p ON d.s_Product_ID = p.s_ID
  WHERE d.s_OrderID = @s_ID GROUP BY d.s_Product_ID, p.s_Product_ID, p.s_Name, p.s_Unit
END
GO
-- DALLS_PurchaseImport.vb
CREATE PROCEDURE sp_getListDetail_PurchaseImport @s_ID nvarchar(50)
AS
BEGIN
  SELECT v.* FROM V_PurchaseImportDetails v WHERE v.s_OrderID = @s_ID ORDER BY v.i_IDSort
END
GO
-- DALLS_PurchaseImport.vb: lines to receive; a copy takes the full quantity, otherwise what is still to receive
CREATE PROCEDURE sp_getListDetail_PurchaseImport_Transfer @s_ID nvarchar(50), @isCopy bit
AS
BEGIN
  SELECT v.*, v.f_Quantity AS f_QuantityOrder,
    CASE WHEN @isCopy = 1 THEN v.f_Quantity ELSE v.f_Quantity - ISNULL(v.f_QuantityReceive, 0) END AS f_QuantityTransfer
  FROM V_PurchaseImportDetails v
  WHERE v.s_OrderID = @s_ID AND (@isCopy = 1 OR v.f_Quantity - ISNULL(v.f_QuantityReceive, 0) > 0)
  ORDER BY v.i_IDSort
END
GO
-- DALPR_PurchaseImport.vb
CREATE PROCEDURE sp_Delete_PurchaseImportDetail @OrderID nvarchar(50)
AS
BEGIN
  DELETE FROM PR_PurchaseImportDetails WHERE s_OrderID = @OrderID
END
GO
-- DALPR_PurchaseImport.vb
CREATE PROCEDURE sp_getList_PR_PurchaseImport @OrderID nvarchar(50)
AS
BEGIN
  SELECT v.* FROM V_PurchaseImportDetails v WHERE v.s_OrderID = @OrderID ORDER BY v.i_IDSort
END
GO
-- DALPR_PurchaseImport.vb
CREATE PROCEDURE sp_getItemID_PurchaseImport @nCase int, @IDSort float
AS
BEGIN
  IF @nCase = 0 SELECT TOP 1 s_ID FROM LS_PurchaseImports ORDER BY i_IDSort
  ELSE IF @nCase = 1 SELECT TOP 1 s_ID FROM LS_PurchaseImports WHERE i_IDSort < @IDSort ORDER BY i_IDSort DESC
  ELSE IF @nCase = 2 SELECT TOP 1 s_ID FROM LS_PurchaseImports WHERE i_IDSort > @IDSort ORDER BY i_IDSort
  ELSE SELECT TOP 1 s_ID FROM LS_PurchaseImports ORDER BY i_IDSort DESC
END
GO
