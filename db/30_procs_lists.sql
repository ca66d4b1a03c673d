-- Stored procedures for the lists (currency, department, position, contact type, nations, provinces,
-- districts, banks, product branches, stores, object/product groups, payment terms, other income/outcome,
-- payment methods, contacts). Written from their callers in TorbeViaDAL (file named beside each).
-- Check procedures return one column c (a count); getInfo/getList return the table's columns.

-- DALLS_Currency.vb
CREATE PROCEDURE Insert_Update_LS_Currency @id nvarchar(50), @idkh nvarchar(50), @name nvarchar(200), @exchange float,
  @note nvarchar(500), @isSys bit, @orderno int, @m_Begin float
AS
BEGIN
  IF EXISTS (SELECT 1 FROM LS_Currency WHERE i_ID = @id)
    UPDATE LS_Currency SET IDKH_s = @idkh, s_Name = @name, m_Exchange = @exchange, s_Note = @note, b_IsSys = @isSys,
      OrderNo_i = @orderno, m_Begin = @m_Begin WHERE i_ID = @id
  ELSE
    INSERT INTO LS_Currency (i_ID, IDKH_s, s_Name, m_Exchange, s_Note, b_IsSys, OrderNo_i, m_Begin, m_Instock)
    VALUES (@id, @idkh, @name, @exchange, @note, @isSys, @orderno, @m_Begin, 0)
END
GO
-- DALLS_Currency.vb
CREATE PROCEDURE sp_CheckDulicate_Currency @name nvarchar(200), @id nvarchar(50)
AS
BEGIN
  SELECT COUNT(*) AS c FROM LS_Currency WHERE s_Name = @name AND i_ID <> @id
END
GO
-- DALLS_Currency.vb
CREATE PROCEDURE sp_CheckDulicate_Currency_2 @idkh nvarchar(50), @id nvarchar(50)
AS
BEGIN
  SELECT COUNT(*) AS c FROM LS_Currency WHERE IDKH_s = @idkh AND i_ID <> @id
END
GO
-- DALLS_Currency.vb: a currency used by a bank, a receipt or a payment cannot be deleted.
CREATE PROCEDURE sp_CheckDelete_Currency @ID nvarchar(50)
AS
BEGIN
  SELECT COUNT(*) AS c FROM LS_Banks WHERE i_Currency = @ID
  UNION ALL SELECT COUNT(*) FROM PR_IncomePaymentType WHERE i_Currency = @ID
  UNION ALL SELECT COUNT(*) FROM PR_OutcomePaymentType WHERE i_Currency = @ID
  UNION ALL SELECT COUNT(*) FROM LS_Currency WHERE i_ID = @ID AND b_IsSys = 1
END
GO
-- DALLS_Currency.vb
CREATE PROCEDURE sp_Delete_Currency @ID nvarchar(50)
AS
BEGIN
  DELETE FROM LS_Currency WHERE i_ID = @ID
END
GO
-- DALLS_Currency.vb
CREATE PROCEDURE sp_getList_Currency
AS
BEGIN
  SELECT * FROM LS_Currency ORDER BY OrderNo_i, s_Name
END
GO
-- DALLS_Currency.vb
CREATE PROCEDURE sp_getInfo_Currency @i_ID nvarchar(50)
AS
BEGIN
  SELECT * FROM LS_Currency WHERE i_ID = @i_ID
END
GO

-- DALLS_Department.vb (positional: id first, then name)
CREATE PROCEDURE sp_CheckDulicate_Department @i_ID float, @ID nvarchar(200)
AS
BEGIN
  SELECT COUNT(*) AS c FROM LS_Department WHERE s_Name = @ID AND i_ID <> @i_ID
END
GO
-- DALLS_Department.vb
CREATE PROCEDURE sp_CheckDelete_Department @ID float
AS
BEGIN
  SELECT COUNT(*) AS c FROM LS_Contacts WHERE i_Department_ID = @ID
END
GO
-- DALLS_Department.vb
CREATE PROCEDURE sp_Delete_Department @ID float
AS
BEGIN
  DELETE FROM LS_Department WHERE i_ID = @ID
END
GO
-- DALLS_Department.vb
CREATE PROCEDURE sp_getList_Department
AS
BEGIN
  SELECT * FROM LS_Department ORDER BY s_Name
END
GO
-- DALLS_Department.vb
CREATE PROCEDURE sp_getInfo_Department @ID float
AS
BEGIN
  SELECT * FROM LS_Department WHERE i_ID = @ID
END
GO

-- DALLS_Position.vb
CREATE PROCEDURE sp_CheckDulicate_Position @i_ID float, @ID nvarchar(200)
AS
BEGIN
  SELECT COUNT(*) AS c FROM LS_Position WHERE s_Name = @ID AND i_ID <> @i_ID
END
GO
-- DALLS_Position.vb
CREATE PROCEDURE sp_CheckDelete_Position @ID float
AS
BEGIN
  SELECT COUNT(*) AS c FROM LS_Contacts WHERE i_Position_ID = @ID
  UNION ALL SELECT COUNT(*) FROM LS_Employees WHERE i_Position = @ID
END
GO
-- DALLS_Position.vb
CREATE PROCEDURE sp_Delete_Position @ID float
AS
BEGIN
  DELETE FROM LS_Position WHERE i_ID = @ID
END
GO
-- DALLS_Position.vb
CREATE PROCEDURE sp_getList_Position
AS
BEGIN
  SELECT * FROM LS_Position ORDER BY s_Name
END
GO
-- DALLS_Position.vb
CREATE PROCEDURE sp_getInfo_Position @ID float
AS
BEGIN
  SELECT * FROM LS_Position WHERE i_ID = @ID
END
GO

-- DALLS_ContactType.vb
CREATE PROCEDURE sp_CheckDulicate_ContactType @i_ID float, @ID nvarchar(200)
AS
BEGIN
  SELECT COUNT(*) AS c FROM LS_ContactType WHERE s_Name = @ID AND i_ID <> @i_ID
END
GO
-- DALLS_ContactType.vb
CREATE PROCEDURE sp_CheckDelete_ContactType @ID float
AS
BEGIN
  SELECT COUNT(*) AS c FROM LS_Contacts WHERE i_ContactType_ID = @ID
END
GO
-- DALLS_ContactType.vb
CREATE PROCEDURE sp_Delete_ContactType @ID float
AS
BEGIN
  DELETE FROM LS_ContactType WHERE i_ID = @ID
END
GO
-- DALLS_ContactType.vb
CREATE PROCEDURE sp_getList_ContactType
AS
BEGIN
  SELECT * FROM LS_ContactType ORDER BY s_Name
END
GO
-- DALLS_ContactType.vb
CREATE PROCEDURE sp_getInfo_ContactType @ID float
AS
BEGIN
  SELECT * FROM LS_ContactType WHERE i_ID = @ID
END
GO

-- DALLS_Nationalities.vb (positional: s_ID first, then the code)
CREATE PROCEDURE sp_CheckDulicate_Nationalities @s_ID nvarchar(50), @ID nvarchar(50)
AS
BEGIN
  SELECT COUNT(*) AS c FROM LS_Nationalities WHERE s_Nation_ID = @ID AND s_ID <> @s_ID
END
GO
-- DALLS_Nationalities.vb
CREATE PROCEDURE sp_CheckDelete_Nationalities @s_ID nvarchar(50)
AS
BEGIN
  SELECT (SELECT COUNT(*) FROM LS_Provinces WHERE s_Nation_ID = @s_ID) AS c
END
GO
-- DALLS_Nationalities.vb
CREATE PROCEDURE sp_Delete_Nationalities @s_ID nvarchar(50)
AS
BEGIN
  DELETE FROM LS_Nationalities WHERE s_ID = @s_ID
END
GO
-- DALLS_Nationalities.vb
CREATE PROCEDURE sp_getList_Nationalities
AS
BEGIN
  SELECT * FROM LS_Nationalities ORDER BY i_Ordinal, s_Name
END
GO
-- DALLS_Nationalities.vb
CREATE PROCEDURE sp_getInfo_Nationalities @s_ID nvarchar(50)
AS
BEGIN
  SELECT * FROM LS_Nationalities WHERE s_ID = @s_ID
END
GO

-- DALLS_Provinces.vb
CREATE PROCEDURE sp_CheckDulicate_Provinces @s_ID nvarchar(50), @ID nvarchar(50)
AS
BEGIN
  SELECT COUNT(*) AS c FROM LS_Provinces WHERE s_Province_ID = @ID AND s_ID <> @s_ID
END
GO
-- DALLS_Provinces.vb
CREATE PROCEDURE sp_CheckDelete_Provinces @s_ID nvarchar(50)
AS
BEGIN
  SELECT (SELECT COUNT(*) FROM LS_Districts WHERE s_Province_ID = @s_ID) AS c
END
GO
-- DALLS_Provinces.vb
CREATE PROCEDURE sp_Delete_Provinces @s_ID nvarchar(50)
AS
BEGIN
  DELETE FROM LS_Provinces WHERE s_ID = @s_ID
END
GO
-- DALLS_Provinces.vb
CREATE PROCEDURE sp_getList_Provinces
AS
BEGIN
  SELECT p.*, n.s_Name AS s_NationName FROM LS_Provinces p LEFT JOIN LS_Nationalities n ON p.s_Nation_ID = n.s_ID
  ORDER BY p.i_Ordinal, p.s_Name
END
GO
-- DALLS_Provinces.vb
CREATE PROCEDURE sp_getInfo_Provinces @s_ID nvarchar(50)
AS
BEGIN
  SELECT * FROM LS_Provinces WHERE s_ID = @s_ID
END
GO

-- DALDistrict.vb
CREATE PROCEDURE sp_CheckDulicateDistrict @s_ID nvarchar(50), @ID nvarchar(50)
AS
BEGIN
  SELECT COUNT(*) AS c FROM LS_Districts WHERE s_District_ID = @ID AND s_ID <> @s_ID
END
GO
-- DALDistrict.vb
CREATE PROCEDURE sp_CheckDeleteDistrict @s_ID nvarchar(50)
AS
BEGIN
  SELECT COUNT(*) AS c FROM LS_Objects WHERE s_District_ID = @s_ID
END
GO
-- DALDistrict.vb
CREATE PROCEDURE sp_DeleteDistrict @s_ID nvarchar(50)
AS
BEGIN
  DELETE FROM LS_Districts WHERE s_ID = @s_ID
END
GO
-- DALDistrict.vb
CREATE PROCEDURE sp_getListDistrict
AS
BEGIN
  SELECT * FROM V_Districts ORDER BY i_Ordinal, s_Name
END
GO
-- DALDistrict.vb
CREATE PROCEDURE sp_getInfoDistrict @s_ID nvarchar(50)
AS
BEGIN
  SELECT * FROM LS_Districts WHERE s_ID = @s_ID
END
GO

-- DALBank.vb
CREATE PROCEDURE sp_DeleteBank @s_ID nvarchar(50)
AS
BEGIN
  DELETE FROM LS_Banks WHERE s_ID = @s_ID
END
GO
-- DALBank.vb
CREATE PROCEDURE sp_GetInfoBanks @s_ID nvarchar(50)
AS
BEGIN
  SELECT * FROM LS_Banks WHERE s_ID = @s_ID
END
GO
-- DALBank.vb: rows of another bank with the same code
CREATE PROCEDURE sp_GetExistBanks @s_ID nvarchar(50), @Bank_ID nvarchar(50)
AS
BEGIN
  SELECT s_ID FROM LS_Banks WHERE s_Bank_ID = @Bank_ID AND s_ID <> @s_ID
END
GO
-- DALBank.vb: a bank used by a receipt, a payment or a transfer cannot be deleted.
CREATE PROCEDURE sp_CheckDelBank @ID nvarchar(50)
AS
BEGIN
  SELECT (SELECT COUNT(*) FROM LS_Income WHERE s_Bank_ID = @ID)
       + (SELECT COUNT(*) FROM LS_Outcome WHERE s_Bank_ID = @ID)
       + (SELECT COUNT(*) FROM LS_TransCurr WHERE s_BankSource = @ID OR s_BankDes = @ID) AS c
END
GO

-- DALBranchProduct.vb
CREATE PROCEDURE sp_DeleteBranchProduct @s_ID nvarchar(50)
AS
BEGIN
  DELETE FROM LS_BranchProduct WHERE s_ID = @s_ID
END
GO
-- DALBranchProduct.vb
CREATE PROCEDURE sp_GetListBranchProduct
AS
BEGIN
  SELECT * FROM LS_BranchProduct ORDER BY s_Name
END
GO
-- DALBranchProduct.vb
CREATE PROCEDURE sp_GetInfoBranchProduct @s_ID nvarchar(50)
AS
BEGIN
  SELECT * FROM LS_BranchProduct WHERE s_ID = @s_ID
END
GO
-- DALBranchProduct.vb
CREATE PROCEDURE sp_CheckSaveBranchProduct @s_ID nvarchar(50), @BP_ID nvarchar(50)
AS
BEGIN
  SELECT s_ID FROM LS_BranchProduct WHERE s_BranchProduct_ID = @BP_ID AND s_ID <> @s_ID
END
GO
-- DALBranchProduct.vb
CREATE PROCEDURE sp_CheckDeleteBranchProduct @ID nvarchar(50)
AS
BEGIN
  SELECT COUNT(*) AS c FROM LS_ProductGroups WHERE s_BranchID = @ID
END
GO

-- DALLS_Stores.vb
CREATE PROCEDURE sp_Delete_Store @s_ID nvarchar(50)
AS
BEGIN
  DELETE FROM PR_Product_Store WHERE s_Store_ID = @s_ID
  DELETE FROM LS_Stores WHERE s_ID = @s_ID
END
GO
-- DALLS_Stores.vb
CREATE PROCEDURE sp_getList_Store
AS
BEGIN
  SELECT ls.*, cn.Name AS Chinhanh FROM LS_Stores ls LEFT JOIN Ls_Chinhanh cn ON ls.Machinhanh = cn.ID ORDER BY ls.s_Name
END
GO
-- DALLS_Stores.vb
CREATE PROCEDURE sp_CheckDulicate_Store @s_ID nvarchar(50), @ID nvarchar(50)
AS
BEGIN
  SELECT COUNT(*) AS C FROM LS_Stores WHERE s_Store_ID = @ID AND s_ID <> @s_ID
END
GO
-- DALLS_Stores.vb: a store that holds stock movements cannot be deleted.
CREATE PROCEDURE sp_CheckDelete_Store @s_ID nvarchar(50)
AS
BEGIN
  SELECT COUNT(*) AS C FROM PR_ImportDetail WHERE s_Store_ID = @s_ID
  UNION ALL SELECT COUNT(*) FROM V_FullOrderDetails WHERE s_Store_ID = @s_ID
  UNION ALL SELECT COUNT(*) FROM PR_ImportDetail_Other WHERE s_Store_ID = @s_ID
  UNION ALL SELECT COUNT(*) FROM PR_OrderDetail_Other WHERE s_Store_ID = @s_ID
  UNION ALL SELECT COUNT(*) FROM PR_TransDetails WHERE s_StoreDes = @s_ID
  UNION ALL SELECT COUNT(*) FROM LS_Trans WHERE s_StoreSource = @s_ID
END
GO
-- DALLS_Stores.vb
CREATE PROCEDURE sp_getInfo_Store @s_ID nvarchar(50)
AS
BEGIN
  SELECT * FROM LS_Stores WHERE s_ID = @s_ID
END
GO

-- DALLS_ObjectGroups.vb
CREATE PROCEDURE sp_CheckDulicate_ObjectGroups @s_ID nvarchar(50), @ID nvarchar(50)
AS
BEGIN
  SELECT COUNT(*) AS c FROM LS_ObjectGroups WHERE s_ObjectGroup_ID = @ID AND s_ID <> @s_ID
END
GO
-- DALLS_ObjectGroups.vb
CREATE PROCEDURE sp_CheckDelete_ObjectGroups @s_ID nvarchar(50)
AS
BEGIN
  SELECT COUNT(*) AS c FROM LS_Objects WHERE s_ObjectGroup_ID = @s_ID
END
GO
-- DALLS_ObjectGroups.vb
CREATE PROCEDURE sp_Delete_ObjectGroups @s_ID nvarchar(50)
AS
BEGIN
  DELETE FROM LS_ObjectGroups WHERE s_ID = @s_ID
END
GO
-- DALLS_ObjectGroups.vb
CREATE PROCEDURE sp_getInfo_ObjectGroups @s_ID nvarchar(50)
AS
BEGIN
  SELECT * FROM LS_ObjectGroups WHERE s_ID = @s_ID
END
GO

-- DALLS_ProductGroups.vb
CREATE PROCEDURE sp_Delete_ProductGroups @s_ID nvarchar(50)
AS
BEGIN
  DELETE FROM LS_ProductGroups WHERE s_ID = @s_ID
END
GO
-- DALLS_ProductGroups.vb
CREATE PROCEDURE sp_getList_ProductGroups
AS
BEGIN
  SELECT g.*, b.s_Name AS s_BranchName FROM LS_ProductGroups g LEFT JOIN LS_BranchProduct b ON g.s_BranchID = b.s_ID
  ORDER BY g.s_Name
END
GO
-- DALLS_ProductGroups.vb
CREATE PROCEDURE sp_getInfo_ProductGroups @s_ID nvarchar(50)
AS
BEGIN
  SELECT * FROM LS_ProductGroups WHERE s_ID = @s_ID
END
GO
-- DALLS_ProductGroups.vb: rows of another group with the same code
CREATE PROCEDURE sp_CheckDulicate_ProductGroups @s_ID nvarchar(50), @ProductGroup_ID nvarchar(50)
AS
BEGIN
  SELECT s_ID FROM LS_ProductGroups WHERE s_ProductGroup_ID = @ProductGroup_ID AND s_ID <> @s_ID
END
GO
-- DALLS_ProductGroups.vb
CREATE PROCEDURE sp_CheckDelete_ProductGroups @ID nvarchar(50)
AS
BEGIN
  SELECT COUNT(*) AS c FROM LS_Products WHERE s_ProductGroupID = @ID
END
GO
-- DALLS_ProductGroups.vb
CREATE PROCEDURE sp_getID_ProductGroups @s_ProductGroup_ID nvarchar(50)
AS
BEGIN
  SELECT s_ID FROM LS_ProductGroups WHERE s_ProductGroup_ID = @s_ProductGroup_ID
END
GO

-- DALLS_PaymentTerm.vb (FrmNewPaymentTerm: the code first, then s_ID): another term with the code
CREATE PROCEDURE sp_CheckDulicate_PaymentTerm @IDKH_s nvarchar(50), @s_ID nvarchar(50)
AS
BEGIN
  SELECT COUNT(*) AS c FROM LS_PaymentTerm WHERE IDKH_s = @IDKH_s AND s_ID <> @s_ID
END
GO
-- DALLS_PaymentTerm.vb
CREATE PROCEDURE sp_DeletePaymentTerm @s_ID nvarchar(50)
AS
BEGIN
  DELETE FROM LS_PaymentTerm WHERE s_ID = @s_ID
END
GO
-- DALLS_PaymentTerm.vb
CREATE PROCEDURE sp_getList_PaymentTerm
AS
BEGIN
  SELECT * FROM LS_PaymentTerm ORDER BY OrderNo_i, s_Name
END
GO
-- DALLS_PaymentTerm.vb
CREATE PROCEDURE sp_getInfo_PaymentTerm @s_ID nvarchar(50)
AS
BEGIN
  SELECT * FROM LS_PaymentTerm WHERE s_ID = @s_ID
END
GO
-- DALLS_PaymentTerm.vb (Private Sub test): counts the terms named @a
CREATE PROCEDURE sp_test @i int OUTPUT, @a nvarchar(200), @b bit
AS
BEGIN
  SET @i = (SELECT COUNT(*) FROM LS_PaymentTerm WHERE s_Name = @a)
END
GO

-- DALLS_OtherIncome.vb: used by a receipt, a sub-item or the config
CREATE PROCEDURE sp_CheckDelete_OtherIncome @ID nvarchar(50)
AS
BEGIN
  SELECT COUNT(*) AS c FROM LS_Income WHERE i_Item_ID = @ID
  UNION ALL SELECT COUNT(*) FROM LS_OtherIncome WHERE s_Uplevel = @ID
END
GO
-- DALLS_OtherIncome.vb
CREATE PROCEDURE sp_Delete_OtherIncome @ID nvarchar(50)
AS
BEGIN
  DELETE FROM LS_OtherIncome WHERE i_ID = @ID
END
GO
-- DALLS_OtherIncome.vb
CREATE PROCEDURE sp_getList_OtherIncome
AS
BEGIN
  SELECT * FROM LS_OtherIncome ORDER BY OrderNo_i
END
GO
-- DALLS_OtherIncome.vb
CREATE PROCEDURE sp_getInfo_OtherIncome @i_ID nvarchar(50)
AS
BEGIN
  SELECT * FROM LS_OtherIncome WHERE i_ID = @i_ID
END
GO
-- DALLS_OtherIncome.vb
CREATE PROCEDURE sp_CheckDulicate_OtherIncome_2 @idkh nvarchar(50), @id nvarchar(50)
AS
BEGIN
  SELECT COUNT(*) AS c FROM LS_OtherIncome WHERE IDKH = @idkh AND i_ID <> @id
END
GO

-- DALLS_OtherOutcome.vb
CREATE PROCEDURE sp_CheckDulicate_OtherOutcome @s_IDKH nvarchar(50), @s_ID nvarchar(50)
AS
BEGIN
  SELECT COUNT(*) AS c FROM LS_OtherOutcome WHERE s_IDKH = @s_IDKH AND s_ID <> @s_ID
END
GO
-- DALLS_OtherOutcome.vb
CREATE PROCEDURE sp_CheckDulicate_OtherOutcome_1 @ID nvarchar(50)
AS
BEGIN
  SELECT COUNT(*) AS c FROM LS_OtherOutcome WHERE s_IDKH = @ID
END
GO
-- DALLS_OtherOutcome.vb
CREATE PROCEDURE sp_CheckDelete_OtherOutcome @ID nvarchar(50)
AS
BEGIN
  SELECT COUNT(*) AS c FROM LS_Outcome WHERE i_Item_ID = @ID
  UNION ALL SELECT COUNT(*) FROM LS_OtherOutcome WHERE s_Uplevel = @ID
END
GO
-- DALLS_OtherOutcome.vb
CREATE PROCEDURE sp_Delete_OtherOutcome @ID nvarchar(50)
AS
BEGIN
  DELETE FROM LS_OtherOutcome WHERE s_ID = @ID
END
GO
-- DALLS_OtherOutcome.vb
CREATE PROCEDURE sp_getList_OtherOutcome
AS
BEGIN
  SELECT * FROM LS_OtherOutcome ORDER BY OrderNo_i
END
GO
-- DALLS_OtherOutcome.vb
CREATE PROCEDURE sp_getInfo_OtherOutcome @s_ID nvarchar(50)
AS
BEGIN
  SELECT * FROM LS_OtherOutcome WHERE s_ID = @s_ID
END
GO

-- DALLs_PaymentImport.vb
CREATE PROCEDURE sp_CheckDulicate_PaymentImport_2 @idkh nvarchar(50), @id nvarchar(50)
AS
BEGIN
  SELECT COUNT(*) AS c FROM LS_PaymentImport WHERE IDKH_s = @idkh AND i_ID <> @id
END
GO
-- DALLs_PaymentImport.vb
CREATE PROCEDURE sp_CheckDelete_PaymentImport @ID nvarchar(50)
AS
BEGIN
  SELECT COUNT(*) AS c FROM LS_Imports WHERE i_Item_ID = @ID
END
GO
-- DALLs_PaymentImport.vb
CREATE PROCEDURE sp_Delete_PaymentImport @ID nvarchar(50)
AS
BEGIN
  DELETE FROM LS_PaymentImport WHERE i_ID = @ID
END
GO
-- DALLs_PaymentImport.vb
CREATE PROCEDURE sp_getList_PaymentImport
AS
BEGIN
  SELECT * FROM LS_PaymentImport ORDER BY OrderNo_i
END
GO
-- DALLs_PaymentImport.vb
CREATE PROCEDURE sp_getInfo_PaymentImport @i_ID nvarchar(50)
AS
BEGIN
  SELECT * FROM LS_PaymentImport WHERE i_ID = @i_ID
END
GO

-- DALLs_PaymentOrder.vb
CREATE PROCEDURE sp_CheckDulicate_PaymentOrder_2 @idkh nvarchar(50), @id nvarchar(50)
AS
BEGIN
  SELECT COUNT(*) AS c FROM LS_PaymentOrder WHERE IDKH_s = @idkh AND i_ID <> @id
END
GO
-- DALLs_PaymentOrder.vb
CREATE PROCEDURE sp_CheckDelete_PaymentOrder @ID nvarchar(50)
AS
BEGIN
  SELECT COUNT(*) AS c FROM V_FullOrder WHERE i_ItemID = @ID
END
GO
-- DALLs_PaymentOrder.vb
CREATE PROCEDURE sp_Delete_PaymentOrder @ID nvarchar(50)
AS
BEGIN
  DELETE FROM LS_PaymentOrder WHERE i_ID = @ID
END
GO
-- DALLs_PaymentOrder.vb
CREATE PROCEDURE sp_getList_PaymentOrder
AS
BEGIN
  SELECT * FROM LS_PaymentOrder ORDER BY OrderNo_i
END
GO
-- DALLs_PaymentOrder.vb
CREATE PROCEDURE sp_getInfo_PaymentOrder @i_ID nvarchar(50)
AS
BEGIN
  SELECT * FROM LS_PaymentOrder WHERE i_ID = @i_ID
END
GO

-- DALLS_Contacts.vb (positional: s_ID first, then the code)
CREATE PROCEDURE sp_CheckDulicate_Contact @s_ID nvarchar(50), @ID nvarchar(50)
AS
BEGIN
  SELECT COUNT(*) AS c FROM LS_Contacts WHERE s_Contact_ID = @ID AND s_ID <> @s_ID
END
GO
-- DALLS_Contacts.vb
CREATE PROCEDURE sp_Delete_Contact @s_ID nvarchar(50)
AS
BEGIN
  DELETE FROM PR_Object_Contact WHERE s_Contact_ID = @s_ID
  DELETE FROM LS_Contacts WHERE s_ID = @s_ID
END
GO
