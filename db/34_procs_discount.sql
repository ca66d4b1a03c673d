-- Stored procedures for discounts (by revenue, by product, per customer, per employee).
-- Written from their callers in TorbeViaDAL (file named beside each).

-- DALLS_Discount.vb
CREATE PROCEDURE sp_Delete_Discount @ID nvarchar(50)
AS
BEGIN
  DELETE FROM PR_DiscountDetail_Enclose WHERE s_DiscountDetail_ID IN (SELECT s_ID FROM PR_DiscountDetail WHERE s_Discount_ID = @ID)
  DELETE FROM PR_DiscountDetail WHERE s_Discount_ID = @ID
  DELETE FROM LS_Discount WHERE s_ID = @ID
END
GO
-- DALLS_Discount.vb: another valid programme overlapping the period
CREATE PROCEDURE sp_checkDuplicate_Discount @s_ID nvarchar(50), @fromDate datetime, @toDate datetime
AS
BEGIN
  SELECT COUNT(*) AS C FROM LS_Discount WHERE s_ID <> @s_ID AND b_Valid = 1
    AND DATEDIFF(day, d_FromDate, @toDate) >= 0 AND DATEDIFF(day, d_ToDate, @fromDate) <= 0
END
GO
-- DALLS_Discount.vb
CREATE PROCEDURE sp_getList_Discount
AS
BEGIN
  SELECT * FROM LS_Discount ORDER BY d_FromDate DESC
END
GO
-- DALLS_Discount.vb
CREATE PROCEDURE sp_getInfo_Discount @ID nvarchar(50)
AS
BEGIN
  SELECT * FROM LS_Discount WHERE s_ID = @ID
END
GO
-- DALLS_Discount.vb (FrmDiscount GridLevel)
CREATE PROCEDURE sp_getLevel_Discount @s_ID nvarchar(50)
AS
BEGIN
  SELECT * FROM PR_DiscountDetail WHERE s_Discount_ID = @s_ID ORDER BY m_MinRevenue
END
GO
-- DALLS_Discount.vb (FrmDiscount GridEnclose)
CREATE PROCEDURE sp_GetProductEnclose_Discount @s_ID nvarchar(50)
AS
BEGIN
  SELECT e.*, p.s_Product_ID AS Product_IDchar, p.s_Name AS Product_Name, p.s_Unit
  FROM PR_DiscountDetail_Enclose e LEFT JOIN LS_Products p ON e.s_Product_ID = p.s_ID
  WHERE e.s_DiscountDetail_ID = @s_ID ORDER BY e.i_Ordinal
END
GO
-- DALLS_Discount.vb: the highest level reached by the revenue in a valid programme on that date
CREATE PROCEDURE sp_getDiscount_forNumber @m_Revenue float, @dt_Date datetime
AS
BEGIN
  SELECT TOP 1 d.s_ID, d.f_Percentage, d.m_Discount, d.m_MinRevenue
  FROM LS_Discount ls JOIN PR_DiscountDetail d ON ls.s_ID = d.s_Discount_ID
  WHERE ls.b_Valid = 1 AND DATEDIFF(day, ls.d_FromDate, @dt_Date) >= 0 AND DATEDIFF(day, ls.d_ToDate, @dt_Date) <= 0
    AND d.m_MinRevenue <= @m_Revenue
  ORDER BY d.m_MinRevenue DESC
END
GO
-- DALLS_Discount.vb: products given with the level reached by the revenue
CREATE PROCEDURE sp_getDiscountProduct_forNumber @m_Revenue float, @dt_Date datetime
AS
BEGIN
  DECLARE @lv nvarchar(50)
  SELECT TOP 1 @lv = d.s_ID
  FROM LS_Discount ls JOIN PR_DiscountDetail d ON ls.s_ID = d.s_Discount_ID
  WHERE ls.b_Valid = 1 AND DATEDIFF(day, ls.d_FromDate, @dt_Date) >= 0 AND DATEDIFF(day, ls.d_ToDate, @dt_Date) <= 0
    AND d.m_MinRevenue <= @m_Revenue
  ORDER BY d.m_MinRevenue DESC
  SELECT e.*, p.s_Product_ID AS Product_IDchar, p.s_Name AS Product_Name, p.s_Unit, p.m_UnitPrice
  FROM PR_DiscountDetail_Enclose e JOIN LS_Products p ON e.s_Product_ID = p.s_ID
  WHERE e.s_DiscountDetail_ID = @lv ORDER BY e.i_Ordinal
END
GO
-- DALLS_Discount.vb
CREATE PROCEDURE sp_CheckDiscount_forNumber @dt_Date datetime
AS
BEGIN
  SELECT COUNT(*) AS num FROM LS_Discount
  WHERE b_Valid = 1 AND DATEDIFF(day, d_FromDate, @dt_Date) >= 0 AND DATEDIFF(day, d_ToDate, @dt_Date) <= 0
END
GO

-- DALLS_DiscountSub.vb: another valid programme of the same supplier overlapping the period
CREATE PROCEDURE sp_checkDuplicate_DiscountSub @s_ID nvarchar(50), @fromDate datetime, @toDate datetime, @s_ObjectID nvarchar(50)
AS
BEGIN
  SELECT COUNT(*) AS C FROM LS_DiscountSub WHERE s_ID <> @s_ID AND b_Valid = 1 AND s_ObjectID = @s_ObjectID
    AND DATEDIFF(day, d_FromDate, @toDate) >= 0 AND DATEDIFF(day, d_ToDate, @fromDate) <= 0
END
GO
-- DALLS_DiscountSub.vb
CREATE PROCEDURE sp_getList_DiscountSub
AS
BEGIN
  SELECT d.*, o.s_Object_ID AS ObjectID, o.s_Name AS ObjectName
  FROM LS_DiscountSub d LEFT JOIN LS_Objects o ON d.s_ObjectID = o.s_ID ORDER BY d.d_FromDate DESC
END
GO
-- DALLS_DiscountSub.vb
CREATE PROCEDURE sp_getInfo_DiscountSub @ID nvarchar(50)
AS
BEGIN
  SELECT * FROM LS_DiscountSub WHERE s_ID = @ID
END
GO
-- DALLS_DiscountSub.vb
CREATE PROCEDURE sp_getList_DiscountSub_fromToDate @fromDate datetime, @toDate datetime
AS
BEGIN
  SELECT d.*, o.s_Object_ID AS ObjectID, o.s_Name AS ObjectName
  FROM LS_DiscountSub d LEFT JOIN LS_Objects o ON d.s_ObjectID = o.s_ID
  WHERE DATEDIFF(day, d.d_FromDate, @toDate) >= 0 AND DATEDIFF(day, d.d_ToDate, @fromDate) <= 0
  ORDER BY d.d_FromDate DESC
END
GO
-- DALLS_Discount.vb
CREATE PROCEDURE sp_getList_Discount_fromToDate @fromDate datetime, @toDate datetime
AS
BEGIN
  SELECT * FROM LS_Discount
  WHERE DATEDIFF(day, d_FromDate, @toDate) >= 0 AND DATEDIFF(day, d_ToDate, @fromDate) <= 0
  ORDER BY d_FromDate DESC
END
GO

-- DALPR_DiscountDetail.vb
CREATE PROCEDURE sp_Delete_DiscountDetail @s_Discount_ID nvarchar(50)
AS
BEGIN
  DELETE FROM PR_DiscountDetail_Enclose WHERE s_DiscountDetail_ID IN (SELECT s_ID FROM PR_DiscountDetail WHERE s_Discount_ID = @s_Discount_ID)
  DELETE FROM PR_DiscountDetail WHERE s_Discount_ID = @s_Discount_ID
END
GO
-- DALPR_DiscountDetail.vb
CREATE PROCEDURE sp_getInfo_DiscountDetail @s_Discount_ID nvarchar(50)
AS
BEGIN
  SELECT * FROM PR_DiscountDetail WHERE s_Discount_ID = @s_Discount_ID ORDER BY i_Ordinal
END
GO
-- DALPR_DiscountDetail_Enclose.vb
CREATE PROCEDURE sp_Delete_DiscountDetail_Enclose @s_DiscountDetail_ID nvarchar(50)
AS
BEGIN
  DELETE FROM PR_DiscountDetail_Enclose WHERE s_DiscountDetail_ID = @s_DiscountDetail_ID
END
GO
-- DALPR_DiscountDetail_Enclose.vb
CREATE PROCEDURE sp_getInfo_DiscountDetail_Enclose @s_DiscountDetail_ID nvarchar(50)
AS
BEGIN
  SELECT e.*, p.s_Product_ID AS Product_IDchar, p.s_Name AS Product_Name
  FROM PR_DiscountDetail_Enclose e LEFT JOIN LS_Products p ON e.s_Product_ID = p.s_ID
  WHERE e.s_DiscountDetail_ID = @s_DiscountDetail_ID ORDER BY e.i_Ordinal
END
GO

-- DALLS_Discount_Product.vb
CREATE PROCEDURE sp_DeleteDiscount_forProduct @ID nvarchar(50)
AS
BEGIN
  DELETE FROM PR_Discount_ProductDetail_Enclose WHERE s_DiscountDetail_ID IN (SELECT s_ID FROM PR_Discount_ProductDetail WHERE s_Discount_ID = @ID)
  DELETE FROM PR_Discount_ProductDetail_Level WHERE s_DiscountDetail_ID IN (SELECT s_ID FROM PR_Discount_ProductDetail WHERE s_Discount_ID = @ID)
  DELETE FROM PR_Discount_ProductDetail WHERE s_Discount_ID = @ID
  DELETE FROM LS_Discount_Product WHERE s_ID = @ID
END
GO
-- DALLS_Discount_Product.vb: the product already in another programme overlapping the period
CREATE PROCEDURE sp_checkDuplicate_Discount_forProduct @s_Discount_ID nvarchar(50), @s_Product_ID nvarchar(50), @fromDate datetime, @toDate datetime
AS
BEGIN
  SELECT TOP 1 s_Discount_ID FROM V_Discount_ProductDetail
  WHERE s_Product_ID = @s_Product_ID AND s_Discount_ID <> @s_Discount_ID
    AND DATEDIFF(day, d_FromDate, @toDate) >= 0 AND DATEDIFF(day, d_ToDate, @fromDate) <= 0
END
GO
-- DALLS_Discount_Product.vb
CREATE PROCEDURE sp_getList_Discount_forProduct
AS
BEGIN
  SELECT * FROM LS_Discount_Product ORDER BY d_FromDate DESC
END
GO
-- DALLS_Discount_Product.vb
CREATE PROCEDURE sp_getList_fromToDate_Discount_forProduct @fromDate datetime, @toDate datetime
AS
BEGIN
  SELECT * FROM LS_Discount_Product
  WHERE DATEDIFF(day, d_FromDate, @toDate) >= 0 AND DATEDIFF(day, d_ToDate, @fromDate) <= 0
  ORDER BY d_FromDate DESC
END
GO
-- DALLS_Discount_Product.vb
CREATE PROCEDURE sp_getInfo_Discount_forProduct @ID nvarchar(50)
AS
BEGIN
  SELECT * FROM LS_Discount_Product WHERE s_ID = @ID
END
GO
-- DALLS_Discount_Product.vb: the programme's product lines with product code and name
CREATE PROCEDURE sp_getInfoProduct_Discount_forProduct @ID nvarchar(50)
AS
BEGIN
  SELECT d.*, d.s_Product_ID AS Product_ID, p.s_Product_ID AS s_Product_IDchar, p.s_Product_ID AS Product_IDchar, p.s_Name AS Product_Name, p.s_Unit
  FROM PR_Discount_ProductDetail d JOIN LS_Products p ON d.s_Product_ID = p.s_ID
  WHERE d.s_Discount_ID = @ID ORDER BY d.i_Ordinal
END
GO
-- DALLS_Discount_Product.vb
CREATE PROCEDURE sp_GetProductEnclose_Discount_forProduct @s_ID nvarchar(50), @s_Product_ID nvarchar(50)
AS
BEGIN
  SELECT e.*, p.s_Product_ID AS s_EncloseProduct_IDchar, p.s_Name AS Product_Name, p.s_Unit
  FROM PR_Discount_ProductDetail_Enclose e LEFT JOIN LS_Products p ON e.s_EncloseProduct_ID = p.s_ID
  WHERE e.s_DiscountDetail_ID = @s_ID AND e.s_Product_ID = @s_Product_ID ORDER BY e.i_Ordinal
END
GO
-- DALLS_Discount_Product.vb, DALLS_Discount_ProductSub.vb: a level of a valid programme reached by the revenue
CREATE PROCEDURE sp_checkProduct_Discount_forProduct @m_MinRevenue float, @s_Product_ID nvarchar(50), @dt_Date datetime
AS
BEGIN
  SELECT l.* FROM LS_Discount_Product ls
    JOIN PR_Discount_ProductDetail pr ON ls.s_ID = pr.s_Discount_ID
    JOIN PR_Discount_ProductDetail_Level l ON pr.s_ID = l.s_DiscountDetail_ID
  WHERE ls.b_Valid = 1 AND pr.s_Product_ID = @s_Product_ID AND l.m_MinRevenue <= @m_MinRevenue
    AND DATEDIFF(day, ls.d_FromDate, @dt_Date) >= 0 AND DATEDIFF(day, ls.d_ToDate, @dt_Date) <= 0
END
GO
-- DALLS_Discount_Product.vb: the highest level reached (f_Percentage, m_Discount, f_PromotionalQuantity)
CREATE PROCEDURE sp_getInfoDiscount_forProduct @m_MinRevenue float, @s_Product_ID nvarchar(50), @dt_Date datetime, @IsSale bit
AS
BEGIN
  SELECT TOP 1 l.f_Percentage, l.m_Discount, l.f_PromotionalQuantity
  FROM LS_Discount_Product ls
    JOIN PR_Discount_ProductDetail pr ON ls.s_ID = pr.s_Discount_ID
    JOIN PR_Discount_ProductDetail_Level l ON pr.s_ID = l.s_DiscountDetail_ID
  WHERE ls.b_Valid = 1 AND ls.isSale = @IsSale AND pr.s_Product_ID = @s_Product_ID AND l.m_MinRevenue <= @m_MinRevenue
    AND DATEDIFF(day, ls.d_FromDate, @dt_Date) >= 0 AND DATEDIFF(day, ls.d_ToDate, @dt_Date) <= 0
  ORDER BY l.m_MinRevenue DESC
END
GO
-- DALLS_Discount_Product.vb
CREATE PROCEDURE sp_checkDiscountProduct_forProduct @dt_Date datetime
AS
BEGIN
  SELECT COUNT(*) AS num FROM LS_Discount_Product
  WHERE b_Valid = 1 AND DATEDIFF(day, d_FromDate, @dt_Date) >= 0 AND DATEDIFF(day, d_ToDate, @dt_Date) <= 0
END
GO

-- DALLS_Discount_ProductSub.vb
CREATE PROCEDURE sp_checkDuplicate_Discount_forProductSub @s_Discount_ID nvarchar(50), @s_Product_ID nvarchar(50), @fromDate datetime, @toDate datetime, @s_ObjectID nvarchar(50)
AS
BEGIN
  SELECT COUNT(*) AS c FROM LS_Discount_ProductSub ls JOIN PR_Discount_ProductDetailSub pr ON ls.s_ID = pr.s_Discount_ID
  WHERE pr.s_Product_ID = @s_Product_ID AND ls.s_ID <> @s_Discount_ID AND ls.s_ObjectID = @s_ObjectID
    AND DATEDIFF(day, ls.d_FromDate, @toDate) >= 0 AND DATEDIFF(day, ls.d_ToDate, @fromDate) <= 0
END
GO
-- DALLS_Discount_ProductSub.vb
CREATE PROCEDURE sp_getList_Discount_forProductSub
AS
BEGIN
  SELECT d.*, o.s_Object_ID AS ObjectID, o.s_Name AS ObjectName
  FROM LS_Discount_ProductSub d LEFT JOIN LS_Objects o ON d.s_ObjectID = o.s_ID ORDER BY d.d_FromDate DESC
END
GO
-- DALLS_Discount_ProductSub.vb
CREATE PROCEDURE sp_getList_fromToDate_Discount_forProductSub @fromDate datetime, @toDate datetime
AS
BEGIN
  SELECT d.*, o.s_Object_ID AS ObjectID, o.s_Name AS ObjectName
  FROM LS_Discount_ProductSub d LEFT JOIN LS_Objects o ON d.s_ObjectID = o.s_ID
  WHERE DATEDIFF(day, d.d_FromDate, @toDate) >= 0 AND DATEDIFF(day, d.d_ToDate, @fromDate) <= 0
  ORDER BY d.d_FromDate DESC
END
GO
-- DALLS_Discount_ProductSub.vb
CREATE PROCEDURE sp_getInfoProduct_Discount_forProductSub @ID nvarchar(50)
AS
BEGIN
  SELECT d.*, d.s_Product_ID AS Product_ID, p.s_Product_ID AS s_Product_IDchar, p.s_Product_ID AS Product_IDchar, p.s_Name AS Product_Name, p.s_Unit
  FROM PR_Discount_ProductDetailSub d JOIN LS_Products p ON d.s_Product_ID = p.s_ID
  WHERE d.s_Discount_ID = @ID ORDER BY d.i_Ordinal
END
GO

-- PR_Discount_ProductDetailSub.vb
CREATE PROCEDURE sp_Delete_Discount_ProductDetail @s_Discount_ID nvarchar(50)
AS
BEGIN
  DELETE FROM PR_Discount_ProductDetail WHERE s_Discount_ID = @s_Discount_ID
END
GO
-- PR_Discount_ProductDetailSub.vb
CREATE PROCEDURE sp_getInfo_Discount_ProductDetail @s_Discount_ID nvarchar(50)
AS
BEGIN
  SELECT d.*, p.s_Product_ID AS s_Product_IDchar, p.s_Name AS Product_Name
  FROM PR_Discount_ProductDetail d LEFT JOIN LS_Products p ON d.s_Product_ID = p.s_ID
  WHERE d.s_Discount_ID = @s_Discount_ID ORDER BY d.i_Ordinal
END
GO
-- PR_Discount_ProductDetailSub.vb
CREATE PROCEDURE sp_Delete_Discount_ProductDetail_Enclose @s_DiscountDetail_ID nvarchar(50)
AS
BEGIN
  DELETE FROM PR_Discount_ProductDetail_Enclose WHERE s_DiscountDetail_ID = @s_DiscountDetail_ID
END
GO
-- PR_Discount_ProductDetailSub.vb
CREATE PROCEDURE sp_getInfo_Discount_ProductDetail_Enclose @s_DiscountDetail_ID nvarchar(50)
AS
BEGIN
  SELECT e.*, p.s_Product_ID AS s_EncloseProduct_IDchar, p.s_Name AS Product_Name
  FROM PR_Discount_ProductDetail_Enclose e LEFT JOIN LS_Products p ON e.s_EncloseProduct_ID = p.s_ID
  WHERE e.s_DiscountDetail_ID = @s_DiscountDetail_ID ORDER BY e.i_Ordinal
END
GO
-- PR_Discount_ProductDetailSub.vb
CREATE PROCEDURE sp_Delete_Discount_ProductDetail_Level @s_DiscountDetail_ID nvarchar(50)
AS
BEGIN
  DELETE FROM PR_Discount_ProductDetail_Level WHERE s_DiscountDetail_ID = @s_DiscountDetail_ID
END
GO
-- PR_Discount_ProductDetailSub.vb
CREATE PROCEDURE sp_getInfo_Discount_ProductDetail_Level @s_DiscountDetail_ID nvarchar(50)
AS
BEGIN
  SELECT * FROM PR_Discount_ProductDetail_Level WHERE s_DiscountDetail_ID = @s_DiscountDetail_ID ORDER BY m_MinRevenue
END
GO

-- DALPR_Employee_Discount.vb
CREATE PROCEDURE sp_Delete_Employee_Discount @s_ID nvarchar(50)
AS
BEGIN
  DELETE FROM PR_Employee_DiscountDetail WHERE s_Discount_ID = @s_ID
  DELETE FROM PR_Employee_DiscountLevel WHERE s_Discount_ID = @s_ID
  DELETE FROM PR_Employee_Discount WHERE s_ID = @s_ID
END
GO
-- DALPR_Employee_Discount.vb
CREATE PROCEDURE sp_getList_Employee_Discount
AS
BEGIN
  SELECT d.*, e.s_Name AS EmployeeName FROM PR_Employee_Discount d LEFT JOIN LS_Employees e ON d.s_Employee_ID = e.s_ID
  ORDER BY d.d_FromDate DESC
END
GO
-- DALPR_Employee_Discount.vb
CREATE PROCEDURE sp_getInfo_Employee_Discount @s_ID nvarchar(50)
AS
BEGIN
  SELECT * FROM PR_Employee_Discount WHERE s_ID = @s_ID
END
GO
-- DALPR_Employee_DiscountDetail.vb
CREATE PROCEDURE sp_Delete_Employee_DiscountDetail @Discount_ID nvarchar(50)
AS
BEGIN
  DELETE FROM PR_Employee_DiscountDetail WHERE s_Discount_ID = @Discount_ID
END
GO
-- DALPR_Employee_DiscountLevel.vb
CREATE PROCEDURE sp_Delete_Employee_DiscountLevel @Discount_ID nvarchar(50)
AS
BEGIN
  DELETE FROM PR_Employee_DiscountLevel WHERE s_Discount_ID = @Discount_ID
END
GO
-- DALPR_Employee_DiscountLevel.vb
CREATE PROCEDURE sp_getList_Employee_DiscountLevel @Discount_ID nvarchar(50)
AS
BEGIN
  SELECT * FROM PR_Employee_DiscountLevel WHERE s_Discount_ID = @Discount_ID ORDER BY m_MinRevenue
END
GO
-- DALPR_Employee_DiscountLevel.vb
CREATE PROCEDURE sp_getInfo_Employee_DiscountLevel @s_ID nvarchar(50)
AS
BEGIN
  SELECT * FROM PR_Employee_DiscountLevel WHERE s_ID = @s_ID
END
GO

-- DALPR_Object_Discount.vb
CREATE PROCEDURE sp_Delete_Object_Discount @ID nvarchar(50)
AS
BEGIN
  DELETE FROM PR_Object_DiscountDetail WHERE s_Discount_ID = @ID
  DELETE FROM PR_Object_Discount WHERE s_ID = @ID
END
GO
-- DALPR_Object_Discount.vb
CREATE PROCEDURE sp_getList1_Object_Discount @Object_ID nvarchar(50)
AS
BEGIN
  SELECT * FROM PR_Object_Discount WHERE s_Object_ID = @Object_ID ORDER BY i_Ordinal
END
GO
-- DALPR_Object_Discount.vb
CREATE PROCEDURE sp_getList_Object_Discount
AS
BEGIN
  SELECT d.*, o.s_Object_ID AS ObjectID, o.s_Name AS ObjectName
  FROM PR_Object_Discount d LEFT JOIN LS_Objects o ON d.s_Object_ID = o.s_ID ORDER BY d.dt_FromDate DESC
END
GO
-- DALPR_Object_Discount.vb
CREATE PROCEDURE sp_getList_FromToDate_Object_Discount @fromDate datetime, @toDate datetime
AS
BEGIN
  SELECT d.*, o.s_Object_ID AS ObjectID, o.s_Name AS ObjectName
  FROM PR_Object_Discount d LEFT JOIN LS_Objects o ON d.s_Object_ID = o.s_ID
  WHERE DATEDIFF(day, d.dt_FromDate, @toDate) >= 0 AND DATEDIFF(day, d.dt_ToDate, @fromDate) <= 0
  ORDER BY d.dt_FromDate DESC
END
GO
-- DALPR_Object_Discount.vb: the programme's products, ticked
CREATE PROCEDURE sp_LoadInfoProduct_Object_Discount @ID nvarchar(50)
AS
BEGIN
  SELECT CAST(1 AS bit) AS isSelect, p.s_ID AS proID, p.s_Product_ID, p.s_Name, p.s_Unit, p.s_ProductGroupID,
    d.s_ID, d.s_Discount_ID, d.f_Percentage, d.m_MinREvenue, d.m_MaxREvenue, d.s_Note, d.i_Ordinal
  FROM PR_Object_DiscountDetail d JOIN LS_Products p ON d.s_Product_ID = p.s_ID
  WHERE d.s_Discount_ID = @ID ORDER BY p.s_Name
END
GO
-- DALPR_Object_Discount.vb: every visible product, ticked where the programme has it
CREATE PROCEDURE sp_LoadNewProduct_Object_Discount @ID nvarchar(50)
AS
BEGIN
  SELECT CASE WHEN d.s_ID IS NULL THEN CAST(0 AS bit) ELSE CAST(1 AS bit) END AS isSelect,
    p.s_ID AS proID, p.s_Product_ID, p.s_Name, p.s_Unit, p.s_ProductGroupID,
    d.s_ID, d.s_Discount_ID, ISNULL(d.f_Percentage, 0) AS f_Percentage, ISNULL(d.m_MinREvenue, 0) AS m_MinREvenue,
    ISNULL(d.m_MaxREvenue, 0) AS m_MaxREvenue, d.s_Note, d.i_Ordinal
  FROM LS_Products p LEFT JOIN PR_Object_DiscountDetail d ON d.s_Product_ID = p.s_ID AND d.s_Discount_ID = @ID
  WHERE p.b_Visible = 1 ORDER BY p.s_Name
END
GO
-- DALPR_Object_Discount.vb
CREATE PROCEDURE sp_getInfo_Object_Discount @ID nvarchar(50)
AS
BEGIN
  SELECT * FROM PR_Object_Discount WHERE s_ID = @ID
END
GO
-- DALPR_Object_DiscountDetail.vb
CREATE PROCEDURE sp_Delete_Object_DiscountDetail @ID nvarchar(50)
AS
BEGIN
  DELETE FROM PR_Object_DiscountDetail WHERE s_Discount_ID = @ID
END
GO
-- DALPR_Object_DiscountDetail.vb
CREATE PROCEDURE sp_getList_Object_DiscountDetail @ID nvarchar(50)
AS
BEGIN
  SELECT * FROM PR_Object_DiscountDetail WHERE s_Discount_ID = @ID ORDER BY i_Ordinal
END
GO
