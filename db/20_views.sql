-- Views named by the program (names beginning V_), as T-SQL. Written from their readers: the columns the
-- inline SQL reads, the names and the tables of db/1*.sql. Orders live in partitions Ls_Orders_<s_Ind> /
-- PR_OrderDetails_<s_Ind> (tblIndexOrders); V_FullOrder and V_FullOrderDetails list every partition (now: 1).
--
-- The list taken from the code (TorbeViaDAL, TorbeViaReports, TorbeViaBLL, TorbeViaUlti,
-- TorbeViaDesktop, TorbeViaTransHQ), one caller each. Procedures are in db/30..35_procs_*.sql.
-- Not created: V_Ord_<guid> (made at run time by DALLS_Order.ExportQueries.vb); V_rep, v_dt, v_Query are variable names.
--
-- Procedures:
--   sp_ChartGroupProduct  (DAL_ReportOfOrder.vb)
--   sp_ChartMonthOfYear  (DAL_ReportOfOrder.vb)
--   sp_CheckDebt  (DALLS_Objects.vb)
--   sp_CheckDelBank  (DALBank.vb)
--   sp_CheckDelete_ContactType  (DALLS_ContactType.vb)
--   sp_CheckDelete_Currency  (DALLS_Currency.vb)
--   sp_CheckDelete_Department  (DALLS_Department.vb)
--   sp_CheckDelete_Nationalities  (DALLS_Nationalities.vb)
--   sp_CheckDelete_ObjectGroups  (DALLS_ObjectGroups.vb)
--   sp_CheckDelete_Objects  (DALLS_Objects.vb)
--   sp_CheckDelete_OtherIncome  (DALLS_OtherIncome.vb)
--   sp_CheckDelete_OtherOutcome  (DALLS_OtherOutcome.vb)
--   sp_CheckDelete_PaymentImport  (DALLs_PaymentImport.vb)
--   sp_CheckDelete_PaymentOrder  (DALLs_PaymentOrder.vb)
--   sp_CheckDelete_Position  (DALLS_Position.vb)
--   sp_CheckDelete_ProductGroups  (DALLS_ProductGroups.vb)
--   sp_CheckDelete_Products  (DALLS_Products.vb)
--   sp_CheckDelete_Provinces  (DALLS_Provinces.vb)
--   sp_CheckDelete_PurchaseImport  (DALLS_PurchaseImport.vb)
--   sp_CheckDelete_PurchaseOrder  (DALLS_PurchaseOrder.vb)
--   sp_CheckDelete_quote  (DALLS_Quote.vb)
--   sp_CheckDelete_Store  (DALLS_Stores.vb)
--   sp_CheckDeleteBranchProduct  (DALBranchProduct.vb)
--   sp_CheckDeleteDistrict  (DALDistrict.vb)
--   sp_CheckDiscount_forNumber  (DALLS_Discount.vb)
--   sp_checkDiscountProduct_forProduct  (DALLS_Discount_Product.vb)
--   sp_CheckDulicate_Contact  (DALLS_Contacts.vb)
--   sp_CheckDulicate_ContactType  (DALLS_ContactType.vb)
--   sp_CheckDulicate_Currency  (DALLS_Currency.vb)
--   sp_CheckDulicate_Currency_2  (DALLS_Currency.vb)
--   sp_CheckDulicate_Department  (DALLS_Department.vb)
--   sp_CheckDulicate_Import  (DALLs_Imports.vb)
--   sp_CheckDulicate_Import_Other  (DALLS_OtherImport.vb)
--   sp_CheckDulicate_ImportReturns  (DALLS_ImportReturns.vb)
--   sp_CheckDulicate_Income  (DALLS_Income.vb)
--   sp_CheckDulicate_Nationalities  (DALLS_Nationalities.vb)
--   sp_CheckDulicate_ObjectGroups  (DALLS_ObjectGroups.vb)
--   sp_CheckDulicate_Objects  (DALLS_Objects.vb)
--   sp_CheckDulicate_Order  (DAL_TransCurr.vb)
--   sp_CheckDulicate_OrderReturns  (DALLS_OrderReturns.vb)
--   sp_CheckDulicate_OtherIncome_2  (DALLS_OtherIncome.vb)
--   sp_CheckDulicate_OtherOutcome  (DALLS_OtherOutcome.vb)
--   sp_CheckDulicate_OtherOutcome_1  (DALLS_OtherOutcome.vb)
--   sp_CheckDulicate_Outcome  (DALLS_Outcome.vb)
--   sp_CheckDulicate_PaymentImport_2  (DALLs_PaymentImport.vb)
--   sp_CheckDulicate_PaymentOrder_2  (DALLs_PaymentOrder.vb)
--   sp_CheckDulicate_PaymentTerm  (DALLS_PaymentTerm.vb)
--   sp_CheckDulicate_Position  (DALLS_Position.vb)
--   sp_CheckDulicate_ProductGroups  (DALLS_ProductGroups.vb)
--   sp_CheckDulicate_Products  (DALLS_Products.vb)
--   sp_CheckDulicate_Provinces  (DALLS_Provinces.vb)
--   sp_CheckDulicate_PurchaseOrder_POS  (DALLS_PurchaseOrder.vb)
--   sp_CheckDulicate_Store  (DALLS_Stores.vb)
--   sp_CheckDulicate_Trans  (DALLS_Trans.vb)
--   sp_CheckDulicateDistrict  (DALDistrict.vb)
--   sp_checkDuplicate_Discount  (DALLS_Discount.vb)
--   sp_checkDuplicate_Discount_forProduct  (DALLS_Discount_Product.vb)
--   sp_checkDuplicate_Discount_forProductSub  (DALLS_Discount_ProductSub.vb)
--   sp_checkDuplicate_DiscountSub  (DALLS_DiscountSub.vb)
--   sp_CheckDuplicate_PurchaseImport  (DALLS_PurchaseImport.vb)
--   sp_CheckMakeProduct  (DALLS_Products.vb)
--   sp_CheckNumber_PurchaseOrder  (DALLS_PurchaseOrder.vb)
--   sp_checkProduct_Discount_forProduct  (DALLS_Discount_Product.vb)
--   sp_CheckSaveBranchProduct  (DALBranchProduct.vb)
--   sp_CheckUpdate_Product_Store  (DALMPr_Product_Store.vb)
--   sp_countMaxNumber_Import  (DALLs_Imports.vb)
--   sp_countMaxNumber_Income  (DALLS_Income.vb)
--   sp_countMaxNumber_Order  (DALLS_Order.LoadLists.vb)
--   sp_countMaxNumber_Outcome  (DALLS_Outcome.vb)
--   sp_DanhSachMatHangConLaiPhaiThu  (DALLS_ImportReturns.vb)
--   sp_DanhSachMatHangConLaiPhaiTra  (DALLS_OrderReturns.vb)
--   sp_Delete_Contact  (DALLS_Contacts.vb)
--   sp_Delete_ContactType  (DALLS_ContactType.vb)
--   sp_Delete_Currency  (DALLS_Currency.vb)
--   sp_Delete_Department  (DALLS_Department.vb)
--   sp_Delete_Discount  (DALLS_Discount.vb)
--   sp_Delete_Discount_ProductDetail  (PR_Discount_ProductDetailSub.vb)
--   sp_Delete_Discount_ProductDetail_Enclose  (PR_Discount_ProductDetailSub.vb)
--   sp_Delete_Discount_ProductDetail_Level  (PR_Discount_ProductDetailSub.vb)
--   sp_Delete_DiscountDetail  (DALPR_DiscountDetail.vb)
--   sp_Delete_DiscountDetail_Enclose  (DALPR_DiscountDetail_Enclose.vb)
--   sp_Delete_Employee_Discount  (DALPR_Employee_Discount.vb)
--   sp_Delete_Employee_DiscountDetail  (DALPR_Employee_DiscountDetail.vb)
--   sp_Delete_Employee_DiscountLevel  (DALPR_Employee_DiscountLevel.vb)
--   sp_Delete_Import  (DALLs_Imports.vb)
--   sp_Delete_Import_Other  (DALLS_OtherImport.vb)
--   sp_Delete_ImportDetails  (DALLs_Imports.vb)
--   sp_Delete_ImportDetails_Other  (DALLS_OtherImport.vb)
--   sp_Delete_IncomePaymentType  (DALSQL_MOBILE.vb)
--   sp_Delete_Nationalities  (DALLS_Nationalities.vb)
--   sp_Delete_NumberIncome  (DALSQL_MOBILE.vb)
--   sp_Delete_Object_Contact  (DALPR_Object_Contact.vb)
--   sp_Delete_Object_Discount  (DALPR_Object_Discount.vb)
--   sp_Delete_Object_DiscountDetail  (DALPR_Object_DiscountDetail.vb)
--   sp_Delete_ObjectGroups  (DALLS_ObjectGroups.vb)
--   sp_Delete_Objects  (DALLS_Objects.vb)
--   sp_Delete_OtherIncome  (DALLS_OtherIncome.vb)
--   sp_Delete_OtherOutcome  (DALLS_OtherOutcome.vb)
--   sp_Delete_Package  (DALPR_Package.vb)
--   sp_Delete_PaymentImport  (DALLs_PaymentImport.vb)
--   sp_Delete_PaymentOrder  (DALLs_PaymentOrder.vb)
--   sp_Delete_PhotoObject  (DALPR_PhotoObject.vb)
--   sp_Delete_Position  (DALLS_Position.vb)
--   sp_Delete_Product_UnitPrices  (DALPR_Product_UnitPrices.vb)
--   sp_Delete_Product_Units  (DALPR_Product_Units.vb)
--   sp_Delete_ProductGroups  (DALLS_ProductGroups.vb)
--   sp_Delete_Products  (DALLS_Products.vb)
--   sp_Delete_Provinces  (DALLS_Provinces.vb)
--   sp_DELETE_PurchaseImport  (DALLS_PurchaseImport.vb)
--   sp_Delete_PurchaseImportDetail  (DALPR_PurchaseImport.vb)
--   sp_Delete_PurchaseOrder  (DALLS_PurchaseOrder.vb)
--   sp_Delete_PurchaseOrderDetails  (DALPR_PurchaseOrderDetail.vb)
--   sp_DELETE_Quote  (DALLS_Quote.vb)
--   sp_Delete_Store  (DALLS_Stores.vb)
--   sp_DeleteBank  (DALBank.vb)
--   sp_DeleteBranchProduct  (DALBranchProduct.vb)
--   sp_DeleteDiscount_forProduct  (DALLS_Discount_Product.vb)
--   sp_DeleteDistrict  (DALDistrict.vb)
--   sp_DeletePaymentTerm  (DALLS_PaymentTerm.vb)
--   sp_DetailPayMent  (DALLS_Outcome.vb)
--   sp_FillTmpProductOrderTotal  (DALSQL.vb)
--   sp_getDebt  (DALLS_ImportReturns.vb)
--   sp_GetDebtCurr  (DALLS_Order.DiscountDebtSerial.vb)
--   sp_getDiscount_forNumber  (DALLS_Discount.vb)
--   sp_getDiscountProduct_forNumber  (DALLS_Discount.vb)
--   sp_GetExistBanks  (DALBank.vb)
--   sp_getID_ProductGroups  (DALLS_ProductGroups.vb)
--   sp_getIDItem_Objects  (DALLS_Objects.vb)
--   sp_getIDItem_Products  (DALLS_Products.vb)
--   sp_GetIndexImports  (DALLs_Imports.vb)
--   sp_GetIndexOrder  (DALLS_Order.vb)
--   sp_getInfo_ContactType  (DALLS_ContactType.vb)
--   sp_getInfo_Currency  (DALLS_Currency.vb)
--   sp_getInfo_Department  (DALLS_Department.vb)
--   sp_getInfo_Discount  (DALLS_Discount.vb)
--   sp_getInfo_Discount_forProduct  (DALLS_Discount_Product.vb)
--   sp_getInfo_Discount_ProductDetail  (PR_Discount_ProductDetailSub.vb)
--   sp_getInfo_Discount_ProductDetail_Enclose  (PR_Discount_ProductDetailSub.vb)
--   sp_getInfo_Discount_ProductDetail_Level  (PR_Discount_ProductDetailSub.vb)
--   sp_getInfo_DiscountDetail  (DALPR_DiscountDetail.vb)
--   sp_getInfo_DiscountDetail_Enclose  (DALPR_DiscountDetail_Enclose.vb)
--   sp_getInfo_DiscountSub  (DALLS_DiscountSub.vb)
--   sp_getInfo_Employee_Discount  (DALPR_Employee_Discount.vb)
--   sp_getInfo_Employee_DiscountLevel  (DALPR_Employee_DiscountLevel.vb)
--   sp_getInfo_Import  (DALLs_Imports.vb)
--   sp_getInfo_Import_Other  (DALLS_OtherImport.vb)
--   sp_getInfo_ImportReturns  (DALLS_ImportReturns.vb)
--   sp_getInfo_IncomePaymentType  (DALLS_Income.vb)
--   sp_getInfo_Nationalities  (DALLS_Nationalities.vb)
--   sp_getInfo_NumberIncome  (DALLS_Income.vb)
--   sp_getInfo_NumberOutcome  (DALLS_Outcome.vb)
--   sp_getInfo_Object_Discount  (DALPR_Object_Discount.vb)
--   sp_getInfo_ObjectGroups  (DALLS_ObjectGroups.vb)
--   sp_getInfo_Order_Other  (DALLS_OtherOrder.vb)
--   sp_getInfo_OrderDetails  (DALPR_OrderDetail.vb)
--   sp_getInfo_OrderDetails_Other  (DALLS_OtherOrder.vb)
--   sp_getInfo_OrderReturns  (DALLS_OrderReturns.vb)
--   sp_getInfo_OtherIncome  (DALLS_OtherIncome.vb)
--   sp_getInfo_OtherOutcome  (DALLS_OtherOutcome.vb)
--   sp_getInfo_OutcomePaymentType  (DALLS_Outcome.vb)
--   sp_getInfo_Package  (DALPR_Package.vb)
--   sp_getInfo_PaymentImport  (DALLs_PaymentImport.vb)
--   sp_getInfo_PaymentOrder  (DALLs_PaymentOrder.vb)
--   sp_getInfo_PaymentTerm  (DALLS_PaymentTerm.vb)
--   sp_getInfo_PhotoObject  (DALPR_PhotoObject.vb)
--   sp_getInfo_Position  (DALLS_Position.vb)
--   sp_getInfo_Product_UnitPrices  (DALPR_Product_UnitPrices.vb)
--   sp_getInfo_Product_Units  (DALPR_Product_Units.vb)
--   sp_getInfo_ProductGroups  (DALLS_ProductGroups.vb)
--   sp_getInfo_Provinces  (DALLS_Provinces.vb)
--   sp_getInfo_PurchaseImport  (DALLS_PurchaseImport.vb)
--   sp_getInfo_PurchaseOrder  (DALLS_PurchaseOrder.vb)
--   sp_getInfo_PurchaseOrderDetails  (DALPR_PurchaseOrderDetail.vb)
--   sp_getInfo_Quote  (DALLS_Quote.vb)
--   sp_getInfo_Store  (DALLS_Stores.vb)
--   sp_getInfo_Trans  (DALLS_Trans.vb)
--   sp_GetInfoBanks  (DALBank.vb)
--   sp_GetInfoBranchProduct  (DALBranchProduct.vb)
--   sp_getInfoCheckStore  (DALLS_CheckStore.vb)
--   sp_getInfoDiscount_forProduct  (DALLS_Discount_Product.vb)
--   sp_getInfoDistrict  (DALDistrict.vb)
--   sp_getInfoEvent  (DALEvent.vb)
--   sp_getInfoProduct_CheckStore  (DALLS_CheckStore.vb)
--   sp_getInfoProduct_Discount_forProduct  (DALLS_Discount_Product.vb)
--   sp_getInfoProduct_Discount_forProductSub  (DALLS_Discount_ProductSub.vb)
--   sp_GetInfoQuoteExportExcel  (DALLS_Quote.vb)
--   sp_getInfoService_OrderDetails  (DALPR_OrderDetail.vb)
--   sp_getInfoService_PurchaseOrderDetails  (DALPR_PurchaseOrderDetail.vb)
--   sp_getItemID_Import  (DALLs_Imports.vb)
--   sp_getItemID_Import_Other  (DALLS_OtherImport.vb)
--   sp_getItemID_ImportReturns  (DALLS_ImportReturns.vb)
--   sp_getItemID_Income  (DALLS_Income.vb)
--   sp_getItemID_LS_OrderReturns  (DALLS_OrderReturns.vb)
--   sp_getItemID_Order_1  (DALLS_Order.LoadLists.vb)
--   sp_getItemID_Order_Other  (DALLS_OtherOrder.vb)
--   sp_getItemID_Outcome  (DALLS_Outcome.vb)
--   sp_getItemID_PurchaseImport  (DALPR_PurchaseImport.vb)
--   sp_getItemID_PurchaseOrder  (DALLS_PurchaseOrder.vb)
--   sp_getItemID_Quote  (DALLS_Quote.vb)
--   sp_getItemID_Trans  (DALLS_Trans.vb)
--   sp_getLatest_Order  (DALLS_Order.LoadLists.vb)
--   sp_getLatest_PurchaseOrder  (DALLS_PurchaseOrder.vb)
--   sp_getLevel_Discount  (DALLS_Discount.vb)
--   sp_getList1_Object_Discount  (DALPR_Object_Discount.vb)
--   sp_getList_ByCreateDate_Quote  (DALLS_Quote.vb)
--   sp_getList_Case_OrderReturns  (DALLS_OrderReturns.vb)
--   sp_getList_Case_OrderTotal  (DALLS_OrderTotal.vb)
--   sp_getList_Case_PurchaseOrder  (DALLS_PurchaseOrder.vb)
--   sp_getList_Case_PurchaseOrder_POS  (DALLS_PurchaseOrder.vb)
--   sp_getList_Case_Trans  (DALLS_Trans.vb)
--   sp_getList_ContactType  (DALLS_ContactType.vb)
--   sp_getList_Currency  (DALLS_Currency.vb)
--   sp_getList_Department  (DALLS_Department.vb)
--   sp_getList_Discount  (DALLS_Discount.vb)
--   sp_getList_Discount_forProduct  (DALLS_Discount_Product.vb)
--   sp_getList_Discount_forProductSub  (DALLS_Discount_ProductSub.vb)
--   sp_getList_Discount_fromToDate  (DALLS_Discount.vb)
--   sp_getList_DiscountSub  (DALLS_DiscountSub.vb)
--   sp_getList_DiscountSub_fromToDate  (DALLS_DiscountSub.vb)
--   sp_getList_Employee_Discount  (DALPR_Employee_Discount.vb)
--   sp_getList_Employee_DiscountLevel  (DALPR_Employee_DiscountLevel.vb)
--   sp_getList_Export_EndProduct  (DAL_Ls_Export_EndProduct.vb)
--   sp_getList_fromToDate_Discount_forProduct  (DALLS_Discount_Product.vb)
--   sp_getList_fromToDate_Discount_forProductSub  (DALLS_Discount_ProductSub.vb)
--   sp_getList_FromToDate_Object_Discount  (DALPR_Object_Discount.vb)
--   sp_getList_GroupProduct_Object  (DALLS_Objects.vb)
--   sp_getList_Import_EndProduct  (DAL_Ls_Import_EndProduct.vb)
--   sp_getList_Nationalities  (DALLS_Nationalities.vb)
--   sp_getList_Object_Contact  (DALPR_Object_Contact.vb)
--   sp_getList_Object_Discount  (DALPR_Object_Discount.vb)
--   sp_getList_Object_DiscountDetail  (DALPR_Object_DiscountDetail.vb)
--   sp_getList_OtherIncome  (DALLS_OtherIncome.vb)
--   sp_getList_OtherOutcome  (DALLS_OtherOutcome.vb)
--   sp_getList_PaymentImport  (DALLs_PaymentImport.vb)
--   sp_getList_PaymentOrder  (DALLs_PaymentOrder.vb)
--   sp_getList_PaymentTerm  (DALLS_PaymentTerm.vb)
--   sp_getList_Position  (DALLS_Position.vb)
--   sp_getList_PR_PurchaseImport  (DALPR_PurchaseImport.vb)
--   sp_getList_ProductGroups  (DALLS_ProductGroups.vb)
--   sp_getList_ProductInstock_Quote  (DALPR_PurchaseImport.vb)
--   sp_getList_Provinces  (DALLS_Provinces.vb)
--   sp_getList_Store  (DALLS_Stores.vb)
--   sp_GetListBranchProduct  (DALBranchProduct.vb)
--   sp_getListCheckStore  (DALLS_CheckStore.vb)
--   sp_getListDetail_OldOrder  (DALLS_Order.LoadLists.vb)
--   sp_getListDetail_Order  (DALLS_ImportReturns.vb)
--   sp_getListDetail_Order_Other  (DALLS_OtherOrder.vb)
--   sp_getListDetail_PurchaseImport  (DALLS_PurchaseImport.vb)
--   sp_getListDetail_PurchaseImport_Transfer  (DALLS_PurchaseImport.vb)
--   sp_getListDetail_PurchaseImports  (DALLS_PurchaseImport.vb)
--   sp_getListDetail_PurchaseOrder  (DALLS_PurchaseOrder.vb)
--   sp_getListDetail_PurchaseOrder_GroupedTransfer  (DALLS_PurchaseOrder.vb)
--   sp_getListDetail_PurchaseOrder_POS  (DALLS_PurchaseOrder.vb)
--   sp_getListDetail_PurchaseOrder_Transfer  (DALLS_PurchaseOrder.vb)
--   sp_getListDetail_PurchaseOrder_Transfer_POS  (DALLS_PurchaseOrder.vb)
--   sp_getListDetail_Trans  (DALLS_Trans.vb)
--   sp_getListDistrict  (DALDistrict.vb)
--   sp_getListImportDetail  (DALLS_OrderReturns.vb)
--   sp_getListImportDetail_Other  (DALLS_OtherImport.vb)
--   sp_getListImportDetailReturn  (DALLS_ImportReturns.vb)
--   sp_getListImportOfProduct  (DALLS_Products.vb)
--   sp_getListOrderDetailReturn  (DALLS_OrderReturns.vb)
--   sp_getListOrderOfProduct  (DALLS_Products.vb)
--   sp_getListPrice  (DALPR_Product_UnitPrices.vb)
--   sp_getListPrice_Product_UnitPrices  (DALPR_Product_UnitPrices.vb)
--   sp_getListProduct_forPriceLevel  (DALLS_PriceLevel.vb)
--   sp_getListProduct_PR_OrderDetails  (DALLS_Quote.vb)
--   sp_getListProduct_PR_PurchaseOrderDetails  (DALLS_Quote.vb)
--   sp_getListProduct_Supplier  (DALLS_Objects.vb)
--   sp_getListQuote_PurchaseOrder  (DALLS_Order.LoadLists.vb)
--   sp_getListUnit_Product_Store  (DALMPr_Product_Store.vb)
--   sp_getListUnitImport_Product_Units  (DALPR_Product_Units.vb)
--   sp_getListUnitPurchase_Product_Units  (DALPR_Product_Units.vb)
--   sp_getListUnitSale_Product_Units  (DALPR_Product_Units.vb)
--   sp_getNewOrderID_ByCreateDate_PurchaseImport  (DALLS_PurchaseImport.vb)
--   sp_getNewOrderID_ByCreateDate_Quote  (DALLS_Quote.vb)
--   sp_getNumID_PurchaseOrder  (DALLS_PurchaseOrder.vb)
--   sp_GetProductEnclose_Discount  (DALLS_Discount.vb)
--   sp_GetProductEnclose_Discount_forProduct  (DALLS_Discount_Product.vb)
--   sp_getSalary  (DAL_Salary.vb)
--   sp_IncomeDetailPayMent  (DALLS_Income.vb)
--   sp_isExistOrderID_PurchaseImport  (DALLS_PurchaseImport.vb)
--   sp_LoadInfoProduct_Object_Discount  (DALPR_Object_Discount.vb)
--   sp_LoadNewInfoProduct_CheckStore  (DALLS_CheckStore.vb)
--   sp_LoadNewProduct_Object_Discount  (DALPR_Object_Discount.vb)
--   sp_Salary  (DAL_Salary.vb)
--   sp_test  (DALLS_PaymentTerm.vb)
--   sp_TinhLoiNhuanKinhDoanh  (DAL_ReportOfTotal.BusinessSummary.vb)
--   sp_UpdateChangePrice_Products  (DALLS_Products.vb)
--   sp_UpdateSalary  (DAL_Salary.vb)
--   sp_UpdateState_PurchaseOrder  (DALLS_PurchaseOrder.vb)
--   Insert_Update_LS_Currency  (DALLS_Currency.vb)
-- Views:
--   V_FullOrder  (DALEvent.vb)
--   V_FullOrderDetails  (DALEvent.vb)
--   V_OrderDetail  (DALLS_ImportReturns.vb)
--   V_Orders  (DALLS_Order.DeleteGetInfo.vb)
--   V_FullInfoOrder  (DALLS_Order.ExportQueries.vb)
--   V_DailySaleDetail  (DAL_ReportOfOrder.vb)
--   V_NoidungHoadon  (DALLS_Order.ExportQueries.vb)
--   V_Phieuxuatkho  (DALLS_OrderTotal.vb)
--   V_SearchOrder  (DALLS_Objects.vb)
--   V_Order_Check  (DAL_ReportOfCounter.vb)
--   V_Order_Dis_Group  (DAL_ReportOfEmployeeSale.vb)
--   V_DebtSale  (DALLS_Income.vb)
--   V_DebtSale2  (DALLS_Order.TempOrders.vb)
--   V_DebtBuy  (DAL_ReportOfImport.vb)
--   V_DebtBuy2  (DAL_ReportOfImport.vb)
--   V_Debt  (DAL_ReportOfOrder.PurchaseOrdersIncome.vb)
--   V_DebtCommission  (DAL_ReportOfOrder.CommissionDiscount.vb)
--   V_FullObjects  (DALLS_Objects.vb)
--   V_CustomerList  (FrmObject.MenuClicks.vb)
--   V_SupplierList  (FrmObject.MenuClicks.vb)
--   V_ObjPhone  (DALLS_Objects.vb)
--   V_FullContacts  (DALPR_Object_Contact.vb)
--   V_Districts  (DALDistrict.vb)
--   v_Provinces  (DALLS_Provinces.vb)
--   V_DepositIncome  (DALLS_Income.vb)
--   V_DepositOutcome  (DALLS_Outcome.vb)
--   V_OrderImportReturnPay  (DALLS_Order.DiscountDebtSerial.vb)
--   V_NumberIncome  (DALLS_Income.vb)
--   V_NumberIncomeNew  (DALLS_Income.vb)
--   V_NumberIncomeIDSort  (DALLS_Order.DiscountDebtSerial.vb)
--   V_NumberOutcome  (DALLS_Outcome.vb)
--   V_NumberOutcomeNew  (DALLS_Outcome.vb)
--   V_NumberOutcome_Commission  (DALLS_Outcome.vb)
--   V_Income  (DALLS_Income.vb)
--   V_Outcome  (DALLS_Outcome.vb)
--   V_SearchIncome  (DALLS_Objects.vb)
--   V_SearchOutcome  (DALLS_Objects.vb)
--   V_IncomeTotal  (DAL_IncomeTotal.vb)
--   V_IncomeTotalDetail  (DAL_IncomeTotal.vb)
--   V_ImportDetails  (DALLs_Imports.vb)
--   V_Imports  (DALLs_Imports.vb)
--   V_FullInfoImport  (DALLs_Imports.vb)
--   V_FullImport  (DALLs_Imports.vb)
--   V_SearchImport  (DALLS_Objects.vb)
--   V_ImportDownload  (clsSyncData.vb)
--   V_ImportDetailDownload  (clsSyncData.vb)
--   V_SerialNO  (DALLS_Order.DiscountDebtSerial.vb)
--   V_ImportReturns  (DALLS_ImportReturns.vb)
--   V_FullInfoImportReturn  (DALLS_ImportReturns.vb)
--   V_ImportDetailReturn  (DALLS_ImportReturns.vb)
--   V_SearchImportReturn  (DALLS_Objects.vb)
--   V_OrderReturns  (DALLS_OrderReturns.vb)
--   V_OrderDetailReturn  (DALLS_OrderReturns.vb)
--   V_SearchOrderReturn  (DALLS_Objects.vb)
--   V_Import_Other  (DALLS_OtherImport.vb)
--   V_ImportDetail_Other  (DALLS_OtherImport.vb)
--   V_SearchImportOther  (DALLS_Objects.vb)
--   V_Order_Other  (DALLS_OtherOrder.vb)
--   V_OrderDetail_Other  (DALLS_OtherOrder.vb)
--   V_SearchOrderOther  (DALLS_Objects.vb)
--   V_Trans  (DALLS_Trans.vb)
--   V_TranDetail  (DALLS_Trans.vb)
--   V_SearchTransfer  (DALLS_Objects.vb)
--   V_PurchaseOrders  (DALLS_PurchaseOrder.vb)
--   V_FullInfoPurchaseOrder  (DALLS_PurchaseOrder.vb)
--   V_PurchaseOrderDetail  (DALLS_PurchaseOrder.vb)
--   V_SearchPurchaseOrder  (DALLS_Objects.vb)
--   V_FullInfoPurchseImport  (DALLS_PurchaseImport.vb)
--   V_PurchaseImportDetails  (DALLS_PurchaseImport.vb)
--   V_SearchPurchaseImport  (DALLS_Objects.vb)
--   V_Dathangchuaxuat  (DALMPr_Product_Store.vb)
--   V_Dathangchuanhap  (DALMPr_Product_Store.vb)
--   V_Quote  (DALLS_Quote.vb)
--   V_FullInfoQuote  (DALLS_Quote.vb)
--   V_QuoteDetail  (DALLS_Quote.vb)
--   V_SearchQuote  (DALLS_Objects.vb)
--   V_Thekho  (DALLS_CheckStore.vb)
--   V_OLD_Thekho  (DAL_ReportOfTotal.EmployeeImportReturns.vb)
--   V_TotalInstock  (DALLS_Products.vb)
--   V_Level  (DALLS_Products.vb)
--   V_DefaultUnitOrder  (DAL_ReportOfCounter.vb)
--   V_DefaultUnitImport  (DAL_ReportOfCounter.vb)
--   V_DefaultUnitInstock  (DAL_ReportOfCounter.vb)
--   V_UnitMain  (DAL_ReportOfCounter.vb)
--   V_FullUnitProduct  (DALLS_Products.vb)
--   V_Discount_ProductDetail  (DALLS_Discount_Product.vb)
--   V_Discount_ProductDetailSub  (PR_Discount_ProductDetailSub.vb)
--   V_Discount_ProductDetail_EncloseSub  (DALLS_Discount_ProductSub.vb)
--   V_DiscountDetail_EncloseSub  (DALLS_DiscountSub.vb)
--   V_Enclose  (DALLS_Discount_Product.vb)
--   V_EncloseSub  (DALLS_Discount_ProductSub.vb)
--   V_Object_DiscountDetail  (DALPR_Object_DiscountDetail.vb)
--   V_rptDetailOrder  (DAL_ReportOfOrder.OverdueSalesDetail.vb)
--   V_rptListOrder  (DAL_ReportOfOrder.vb)
--   V_rptListIncome  (DAL_ReportOfOrder.vb)
--   V_rptListImport  (DAL_ReportOfOrder.vb)
--   V_rptListOutcome  (DAL_ReportOfOrder.vb)
--   V_Fund  (DAL_ReportofFund.vb)
--   V_FundNew  (DAL_ReportofFund.vb)
--   V_InOutcome  (DAL_ReportOfOrder.vb)
--   V_rptInOutcome  (DAL_ReportOfOrder.vb)
--   V_rptDetailProductOrder  (DAL_ReportOfImport.vb)
--   V_rptPurImport  (DAL_ReportOfImport.vb)
--   V_rptPurOrder  (DAL_ReportOfOrder.SalesByMonth.vb)
--   V_EmployeeShift  (DAL_Salary.vb)
--   V_Work4day  (DAL_ReportOfEmployee.vb)
--   V_Salary  (DAL_ReportOfEmployee.vb)
--   V_Thekho_Thethanhvien  (DAL_Thethanhvien.vb)
--   V_DanhsachHD  (DAL_VAT.vb)
--   V_DanhsachHoadonDramevia  (DAL_VAT.vb)
--   V_ChitietHoadonDramevia  (DAL_VAT.vb)
--   v_PhieuTiepNhanBHBT_ChuaTra  (DAL_InMaintenance.vb)
--   v_PhieuTiepNhanBHBT_ChuaTra_Supplier  (DAL_InMaintenance_Supplier.vb)
--   V_HisEventOrder  (DALEvent.vb)
--   V_HisEventPurchaseOrders  (DALEvent.vb)
--   V_HisEventImportReturns  (DALEvent.vb)
--   V_HisEventTrans  (DALEvent.vb)
--   V_HisOrder_Other  (DALEvent.vb)
--   V_HisEventImport_Other  (DALEvent.vb)
--   V_HisEventIncome  (DALEvent.vb)
--   V_HisEventOutcome  (DALEvent.vb)
--   V_HisEventImports  (DALEvent.vb)
--   V_HisEventOrderReturns  (DALEvent.vb)
--   V_HisEventQuote  (DALEvent.vb)
--   V_HisEvent_OrderDetail  (DALEvent.vb)
--   V_HisEventPurchaseOrderDetail  (DALEvent.vb)
--   V_HisEventTranDetail  (DALEvent.vb)
--   V_HisEventOrderDetail_Other  (DALEvent.vb)
--   V_HisEventImportDetail_Other  (DALEvent.vb)

-- V_FullOrder: every order partition, with the partition name in s_TableName (DALEvent.vb)
CREATE VIEW V_FullOrder AS
SELECT o.*, o.[s_ObjectID] AS s_Object_ID, ob.[s_ObjectGroup_ID], N'Ls_Orders_1' AS s_TableName
FROM Ls_Orders_1 o LEFT JOIN LS_Objects ob ON o.s_ObjectID = ob.s_ID
GO
-- V_FullOrderDetails: the lines of every order partition (DALEvent.vb)
CREATE VIEW V_FullOrderDetails AS
SELECT d.* FROM PR_OrderDetails_1 d
GO
-- V_OrderDetail: order lines with product, package, store, unit name and line total (DALLS_ImportReturns.vb)
CREATE VIEW V_OrderDetail AS
SELECT d.*, p.s_Product_ID AS Product_IDchar, p.s_Name AS Product_Name, p.s_Specification, p.s_Quantification, p.s_Color,
  p.f_taxVAT, p.s_NoteImport, p.s_NoteOrder, p.b_IsService, p.s_ProductGroupID, pa.i_Grossweight, pa.i_Netweight, st.s_Name AS StoreName,
  ISNULL(u.s_Unit, d.s_Unit) AS UnitName, d.f_Col1 AS f_QD1, d.f_Col2 AS f_QD2, d.f_Col3 AS f_QD3, d.f_Col4 AS f_QD4, d.f_Col5 AS f_QD5,
  d.s_Col5 AS QuidoiDVT, d.f_Quantity * (d.m_Price - ISNULL(d.m_Discount, 0)) * (1 - ISNULL(d.f_Discount, 0) / 100) * (1 - ISNULL(d.f_Discount2, 0) / 100) AS m_Total, (d.m_Price - ISNULL(d.m_Discount, 0)) * (1 - ISNULL(d.f_Discount, 0) / 100) * (1 - ISNULL(d.f_Discount2, 0) / 100) AS GiasauCK, o.s_ObjectID AS Object_ID, o.dt_OrderDate, o.s_Order_ID, o.s_EmployeeID,
  p.s_ProductGroupID AS GroupKey
FROM V_FullOrderDetails d LEFT JOIN LS_Products p ON d.s_Product_ID = p.s_ID LEFT JOIN PR_Package pa ON p.s_ID = pa.s_Product_ID
  LEFT JOIN LS_Stores st ON d.s_Store_ID = st.s_ID LEFT JOIN PR_Product_Units u ON d.s_Unit = u.s_ID LEFT JOIN V_FullOrder o ON d.s_OrderID = o.s_ID
GO
-- V_Orders: orders with customer, employee, term, quote and purchase-order numbers (DALLS_Order.DeleteGetInfo.vb)
CREATE VIEW V_Orders AS
SELECT o.*, ob.s_Object_ID AS ObjectID, ob.s_Name AS ObjName, e.s_Name AS EmployeeName, t.s_Name AS TermName,
  q.s_Order_ID AS QuoteID, po.s_Order_ID AS PurchaseID, o.f_VAT AS f_VAT1, o.s_Col1 AS CounterID
FROM V_FullOrder o LEFT JOIN LS_Objects ob ON o.s_ObjectID = ob.s_ID LEFT JOIN LS_Employees e ON o.s_EmployeeID = e.s_ID
  LEFT JOIN LS_PaymentTerm t ON o.i_TermID = t.s_ID LEFT JOIN LS_Quote q ON o.s_Quote_ID = q.s_ID LEFT JOIN LS_PurchaseOrders po ON o.s_PurchaseID = po.s_ID
GO
-- V_FullInfoOrder: orders with their names for the order list (DALLS_Order.ExportQueries.vb)
CREATE VIEW V_FullInfoOrder AS
SELECT v.* FROM V_Orders v
GO
-- V_DailySaleDetail: sale lines per day (DAL_ReportOfOrder.vb)
CREATE VIEW V_DailySaleDetail AS
SELECT o.s_ID, o.s_Order_ID, o.dt_OrderDate, o.s_ObjectID, o.ObjectName, o.s_EmployeeID, d.i_Ordinal AS IDSort, d.s_Product_ID,
  d.Product_IDchar, d.Product_Name, d.UnitName AS s_Unit, d.f_Quantity, d.f_Convert, d.m_Price, d.f_Discount, d.m_Discount, d.m_Total,
  CAST(0 AS int) AS STT, d.m_Total AS SubTotal, CAST(0 AS float) AS Giavon, CAST(0 AS float) AS Tongvon, CAST(0 AS float) AS Loinhuan, CAST(0 AS float) AS tile
FROM V_FullOrder o JOIN V_OrderDetail d ON d.s_OrderID = o.s_ID
GO
-- V_NoidungHoadon: invoice contents of the orders, one row (xtype 1) per order line (DALLS_Order.ExportQueries.vb)
CREATE VIEW V_NoidungHoadon AS
SELECT o.s_ID, o.s_Order_ID AS SoCT, o.dt_OrderDate, o.s_ObjectID, d.Product_IDchar, d.Product_Name, d.UnitName AS s_Unit,
  d.f_Quantity, d.m_Price, d.f_VAT, d.m_Total, o.dt_OrderDate AS NgayCT, 1 AS xtype, d.i_Ordinal
FROM V_FullOrder o JOIN V_OrderDetail d ON d.s_OrderID = o.s_ID
GO
-- V_Phieuxuatkho: issue vouchers for the order totals (DALLS_OrderTotal.vb)
CREATE VIEW V_Phieuxuatkho AS
SELECT o.s_ID, o.s_Order_ID, o.dt_OrderDate, o.s_ObjectID, o.m_Ordertotal, o.s_EmployeeID, o.s_Note, o.Machinhanh FROM V_FullOrder o
GO
-- V_SearchOrder: search rows (DALLS_Objects.vb)
CREATE VIEW V_SearchOrder AS
SELECT o.s_ID, o.s_Order_ID, o.s_Order_ID AS s_NumberID, o.s_Order_ID AS s_Import_ID, o.dt_OrderDate, o.s_ObjectID AS s_Object_ID, o.m_Ordertotal, o.s_Note FROM V_FullOrder o
GO
-- V_Order_Check: counter sales against counter checks (DAL_ReportOfCounter.vb)
CREATE VIEW V_Order_Check AS
SELECT o.s_Col1 AS Counter_ID, o.dt_OrderDate AS dayMonth, d.s_Product_ID, d.f_Quantity * d.f_Convert AS QtyOrder, CAST(0 AS float) AS QtyCheck
FROM V_FullOrderDetails d JOIN V_FullOrder o ON d.s_OrderID = o.s_ID
UNION ALL
SELECT c.Counter_ID, c.dt_OrderDate, cd.s_Product_ID, CAST(0 AS float), cd.f_Quantity FROM LS_CheckOrders c JOIN PR_CheckOrderDetails cd ON cd.s_OrderID = c.s_ID
GO
-- V_Order_Dis_Group: sales per employee and discount group, promotion lines marked (DAL_ReportOfEmployeeSale.vb)
CREATE VIEW V_Order_Dis_Group AS
SELECT o.s_EmployeeID, g.s_DisGroupID, o.dt_OrderDate, d.b_isPromotion, d.f_Quantity * (d.m_Price - ISNULL(d.m_Discount, 0)) * (1 - ISNULL(d.f_Discount, 0) / 100) * (1 - ISNULL(d.f_Discount2, 0) / 100) AS m_total
FROM V_FullOrderDetails d JOIN V_FullOrder o ON d.s_OrderID = o.s_ID JOIN LS_Products p ON d.s_Product_ID = p.s_ID
  JOIN PR_EDiscountGroup_Detail g ON g.s_ProGroupID = p.s_ProductGroupID
GO
-- V_DebtSale: customer ledger: [331] what the customer owes, [Pay331] what he paid or returned (DALLS_Income.vb);
-- TypeDebt as the reports read it: 0 opening, 1 sale, 2 receipt, 3 goods returned by the customer
CREATE VIEW V_DebtSale AS
SELECT o.s_ID AS ID, o.s_ID, o.s_ObjectID AS Object_ID, o.s_ObjectID, o.s_ID AS OrderID, o.dt_OrderDate AS DayMonth, 1 AS Ordinal, o.s_Order_ID AS Number_ID,
  N'Xuất hàng' AS Description, o.s_Note AS Ghichu, 1 AS TypeDebt, CAST(0 AS float) AS [131], CAST(0 AS float) AS [Pay131], o.m_Ordertotal AS [331], CAST(0 AS float) AS [Pay331], o.Machinhanh AS MaChiNhanh
FROM V_FullOrder o WHERE ISNULL(o.s_ObjectID, '') <> ''
UNION ALL
SELECT r.s_ID, r.s_ID, r.s_Object_ID, r.s_Object_ID, r.OrderID, r.dt_ImportDate, 2, r.s_Import_ID, N'Nhập hàng trả', r.s_Note, 3, 0, 0, 0, r.m_ImportTotal, r.MaChiNhanh
FROM LS_ImportReturns r WHERE ISNULL(r.b_IsDebt, 0) = 0
UNION ALL
SELECT i.s_ID, i.s_ID, i.s_Object_ID, i.s_Object_ID, i.s_Order_ID, i.dt_DayMonth, 3, i.s_NumberID, N'Thu tiền', i.s_Note, 2, 0, 0, 0, i.m_Total + ISNULL(i.m_Discount, 0), i.Machinhanh
FROM LS_Income i WHERE ISNULL(i.s_Object_ID, '') <> '' AND ISNULL(i.i_PaymentReason, 0) = 0 AND ISNULL(i.i_PaymentDebt, 0) IN (0, 1)
UNION ALL
SELECT ob.s_ID, ob.s_ID, ob.s_ID, ob.s_ID, N'', CAST('1900-01-01' AS datetime), 0, N'', N'Đầu kỳ', N'', 0, 0, 0, ISNULL(ob.m_FirstIncome, 0), 0, 0
FROM LS_Objects ob WHERE ISNULL(ob.m_FirstIncome, 0) <> 0
GO
-- V_DebtSale2: customer ledger (same rows as V_DebtSale) (DALLS_Order.TempOrders.vb)
CREATE VIEW V_DebtSale2 AS
SELECT v.* FROM V_DebtSale v
GO
-- V_DebtBuy: supplier ledger: [131] what we owe, [Pay131] what we paid or returned (DAL_ReportOfImport.vb);
-- TypeDebt: 0 opening, 4 purchase, 5 payment, 6 goods returned to the supplier
CREATE VIEW V_DebtBuy AS
SELECT i.s_ID AS ID, i.s_ID, i.s_Object_ID AS Object_ID, i.s_Object_ID, i.dt_ImportDate AS DayMonth, 1 AS Ordinal, i.s_Import_ID AS Number_ID,
  N'Nhập hàng' AS Description, i.s_Note AS Ghichu, 4 AS TypeDebt, i.m_ImportTotal AS [131], CAST(0 AS float) AS [Pay131], CAST(0 AS float) AS [331], CAST(0 AS float) AS [Pay331],
  CAST(0 AS int) AS i_PaymentDebt, CAST(1 AS float) AS m_Exchange, CAST(NULL AS nvarchar(50)) AS s_Bank_ID, i.MaChiNhanh
FROM LS_Imports i WHERE ISNULL(i.s_Object_ID, '') <> ''
UNION ALL
SELECT r.s_ID, r.s_ID, r.s_Object_ID, r.s_Object_ID, r.dt_OrderDate, 2, r.s_Order_ID, N'Xuất trả hàng', r.s_Note, 6, 0, r.m_Ordertotal, 0, 0, 0, 1, NULL, r.Machinhanh
FROM LS_OrderReturns r WHERE ISNULL(r.b_IsDebt, 0) = 0
UNION ALL
SELECT o.s_ID, o.s_ID, o.s_Object_ID, o.s_Object_ID, o.dt_DayMonth, 3, o.s_NumberID, N'Chi tiền', o.s_Note, 5, 0, o.m_Total + ISNULL(o.m_Discount, 0), 0, 0, o.i_PaymentDebt, 1, o.s_Bank_ID, o.MaChiNhanh
FROM LS_Outcome o WHERE ISNULL(o.s_Object_ID, '') <> '' AND ISNULL(o.i_PaymentReason, 0) = 0 AND ISNULL(o.i_PaymentDebt, 0) IN (0, 1)
UNION ALL
SELECT ob.s_ID, ob.s_ID, ob.s_ID, ob.s_ID, CAST('1900-01-01' AS datetime), 0, N'', N'Đầu kỳ', N'', 0, ISNULL(ob.m_FirstOutcome, 0), 0, 0, 0, 0, 1, NULL, 0
FROM LS_Objects ob WHERE ISNULL(ob.m_FirstOutcome, 0) <> 0
GO
-- V_DebtBuy2: supplier ledger (same rows as V_DebtBuy) (DAL_ReportOfImport.vb)
CREATE VIEW V_DebtBuy2 AS
SELECT v.* FROM V_DebtBuy v
GO
-- V_Debt: both ledgers together (DAL_ReportOfOrder.PurchaseOrdersIncome.vb)
CREATE VIEW V_Debt AS
SELECT s.ID, s.Object_ID, ob.s_ObjectGroup_ID AS ObjectGroup_ID, s.DayMonth, s.Ordinal, s.Number_ID, s.Description, ISNULL(s.Ghichu, N'') AS Ghichu, s.TypeDebt, s.[131], s.[Pay131], s.[331], s.[Pay331]
FROM V_DebtSale s LEFT JOIN LS_Objects ob ON s.Object_ID = ob.s_ID
UNION ALL
SELECT b.ID, b.Object_ID, ob.s_ObjectGroup_ID, b.DayMonth, b.Ordinal, b.Number_ID, b.Description, ISNULL(b.Ghichu, N''), b.TypeDebt, b.[131], b.[Pay131], b.[331], b.[Pay331]
FROM V_DebtBuy b LEFT JOIN LS_Objects ob ON b.Object_ID = ob.s_ID
GO
-- V_DebtCommission: commissions owed on orders (Debt) and paid by payments (Pay) (DAL_ReportOfOrder.CommissionDiscount.vb)
CREATE VIEW V_DebtCommission AS
SELECT o.s_ID AS ID, o.s_ObjectID AS Object_ID, o.dt_OrderDate AS DayMonth, o.s_Order_ID AS Number_ID, o.m_Commission AS [331], CAST(0 AS float) AS [Pay331],
  o.m_Commission AS Debt, CAST(0 AS float) AS Pay
FROM V_FullOrder o WHERE ISNULL(o.m_Commission, 0) <> 0
UNION ALL
SELECT n.s_ID, x.s_Object_ID, x.dt_DayMonth, x.s_NumberID, 0, n.m_Commission, 0, n.m_Commission FROM PR_NumberOutcome_Commission n JOIN LS_Outcome x ON n.s_OutcomeID = x.s_ID
GO
-- V_FullObjects: customers/suppliers with group and current receivable (InDebt) and payable (OutDebt) (DALLS_Objects.vb)
CREATE VIEW V_FullObjects AS
SELECT o.*, g.s_ObjectGroup_ID AS ObjectGroupID, g.s_Name AS GRoupName,
  ISNULL((SELECT SUM(s.[331] - s.[Pay331]) FROM V_DebtSale s WHERE s.Object_ID = o.s_ID), 0) AS InDebt,
  ISNULL((SELECT SUM(b.[131] - b.[Pay131]) FROM V_DebtBuy b WHERE b.Object_ID = o.s_ID), 0) AS OutDebt
FROM LS_Objects o LEFT JOIN LS_ObjectGroups g ON o.s_ObjectGroup_ID = g.s_ID
GO
-- V_CustomerList: customers (FrmObject.MenuClicks.vb)
CREATE VIEW V_CustomerList AS
SELECT v.* FROM V_FullObjects v WHERE ISNULL(v.b_Customer, 0) = 1
GO
-- V_SupplierList: suppliers (FrmObject.MenuClicks.vb)
CREATE VIEW V_SupplierList AS
SELECT v.* FROM V_FullObjects v WHERE ISNULL(v.b_Supplier, 0) = 1
GO
-- V_ObjPhone: phones without separators, for the duplicate-phone check (DALLS_Objects.vb)
CREATE VIEW V_ObjPhone AS
SELECT s_ID, s_Object_ID, s_Name,
  REPLACE(REPLACE(REPLACE(REPLACE(REPLACE(ISNULL(s_Phone1, ''), '(', ''), ')', ''), '-', ''), '.', ''), ' ', '') AS s_Phone1,
  REPLACE(REPLACE(REPLACE(REPLACE(REPLACE(ISNULL(s_Phone2, ''), '(', ''), ')', ''), '-', ''), '.', ''), ' ', '') AS s_Phone2
FROM LS_Objects
GO
-- V_FullContacts: contacts with their customer and names (DALPR_Object_Contact.vb)
CREATE VIEW V_FullContacts AS
SELECT c.*, pr.s_Object_ID, o.s_Name AS s_Object_Name, d.s_Name AS DepartmentName, po.s_Name AS PositionName, ct.s_Name AS TypeName,
  di.s_Name AS DistrictName, pv.s_Name AS ProvinceName, na.s_Name AS NationName
FROM LS_Contacts c LEFT JOIN PR_Object_Contact pr ON pr.s_Contact_ID = c.s_ID LEFT JOIN LS_Objects o ON pr.s_Object_ID = o.s_ID
  LEFT JOIN LS_Department d ON c.i_Department_ID = d.i_ID LEFT JOIN LS_Position po ON c.i_Position_ID = po.i_ID LEFT JOIN LS_ContactType ct ON c.i_ContactType_ID = ct.i_ID
  LEFT JOIN LS_Districts di ON c.s_DistrictID = di.s_ID LEFT JOIN LS_Provinces pv ON di.s_Province_ID = pv.s_ID LEFT JOIN LS_Nationalities na ON pv.s_Nation_ID = na.s_ID
GO
-- V_Districts: districts with their province (DALDistrict.vb)
CREATE VIEW V_Districts AS
SELECT d.*, p.s_Name AS ProvinceName, p.s_Nation_ID FROM LS_Districts d LEFT JOIN LS_Provinces p ON d.s_Province_ID = p.s_ID
GO
-- v_Provinces: provinces with their nation (DALLS_Provinces.vb)
CREATE VIEW v_Provinces AS
SELECT p.*, n.s_Name AS NationName FROM LS_Provinces p LEFT JOIN LS_Nationalities n ON p.s_Nation_ID = n.s_ID
GO
-- V_DepositIncome: customer deposits: Thu deposited, tra used to pay (DALLS_Income.vb)
CREATE VIEW V_DepositIncome AS
SELECT i.s_ID, i.s_Object_ID, i.s_Object_ID AS objID, i.s_Object_ID AS Object_ID, ob.s_ObjectGroup_ID AS ObjectGroup_ID, i.dt_DayMonth, i.s_NumberID AS NumberID, i.s_Note,
  CASE WHEN i.i_PaymentDebt = 2 THEN i.m_Total ELSE ISNULL(i.m_PrepayNext, 0) END AS Thu,
  CASE WHEN i.i_PaymentDebt = 1 THEN i.m_Total ELSE 0 END AS tra,
  CASE WHEN i.i_PaymentDebt = 1 THEN N'Trừ tiền gửi' ELSE N'Gửi tiền' END AS sType, i.i_PaymentReason, i.m_Total, i.Machinhanh AS MaChiNhanh
FROM LS_Income i LEFT JOIN LS_Objects ob ON i.s_Object_ID = ob.s_ID
WHERE ISNULL(i.i_PaymentReason, 0) = 0 AND (i.i_PaymentDebt IN (1, 2) OR ISNULL(i.m_PrepayNext, 0) <> 0)
GO
-- V_DepositOutcome: supplier deposits: Thu deposited, tra used to pay (DALLS_Outcome.vb)
CREATE VIEW V_DepositOutcome AS
SELECT o.s_ID, o.s_Object_ID, o.s_Object_ID AS objID, o.s_Object_ID AS Object_ID, ob.s_ObjectGroup_ID AS ObjectGroup_ID, o.dt_DayMonth, o.s_NumberID AS NumberID, o.s_Note,
  CASE WHEN o.i_PaymentDebt = 2 THEN o.m_Total ELSE ISNULL(o.m_PrepayNext, 0) END AS Thu,
  CASE WHEN o.i_PaymentDebt = 1 THEN o.m_Total ELSE 0 END AS tra,
  CASE WHEN o.i_PaymentDebt = 1 THEN N'Trừ tiền gửi' ELSE N'Gửi tiền' END AS sType, o.m_Total, o.MaChiNhanh
FROM LS_Outcome o LEFT JOIN LS_Objects ob ON o.s_Object_ID = ob.s_ID
WHERE ISNULL(o.i_PaymentReason, 0) = 0 AND (o.i_PaymentDebt IN (1, 2) OR ISNULL(o.m_PrepayNext, 0) <> 0)
GO
-- V_OrderImportReturnPay: customer returns set against each order (DALLS_Order.DiscountDebtSerial.vb)
CREATE VIEW V_OrderImportReturnPay AS
SELECT OrderID, SUM(m_Pay) AS m_totalpay FROM PR_OrderImportReturnPay GROUP BY OrderID
GO
-- V_NumberIncome: what each receipt paid, per document (DALLS_Income.vb)
CREATE VIEW V_NumberIncome AS
SELECT n.s_ID, n.s_IncomeID, n.s_NumberID AS NumberID, n.s_NumberID, n.m_Total, n.s_Note, i.s_NumberID AS s_IncomeNumber, i.dt_DayMonth AS dayMonth,
  i.s_Object_ID AS Object_ID, o.s_Order_ID
FROM PR_NumberIncome n JOIN LS_Income i ON n.s_IncomeID = i.s_ID LEFT JOIN V_FullOrder o ON n.s_NumberID = o.s_ID
GO
-- V_NumberIncomeNew: orders with what is still owed (TotalNew) (DALLS_Income.vb)
CREATE VIEW V_NumberIncomeNew AS
SELECT o.s_ID AS NumberID, o.s_ID, o.s_ID AS OrderID, o.s_Order_ID, o.s_Order_ID AS Order_ID, o.s_Order_ID AS Number_ID, o.s_ObjectID AS Object_ID, o.s_ObjectID AS ObjectID,
  o.s_ObjectID, o.dt_OrderDate AS DayMonth, o.dt_OrderDate AS dt_DayMonth, o.m_Ordertotal AS Total, o.m_Ordertotal AS m_Total, o.i_IDSort,
  ob.s_Name, ob.s_Address, ob.s_Phone1, o.s_Note, CAST(0 AS bit) AS b_IsDebt, CAST(0 AS bit) AS b_isSys, 1 AS Type_ID, ISNULL((SELECT t.i_DayNum FROM LS_PaymentTerm t WHERE t.s_ID = o.i_TermID), 0) AS i_DayNum,
  o.m_Ordertotal - ISNULL((SELECT SUM(n.m_Total) FROM PR_NumberIncome n WHERE n.s_NumberID = o.s_ID), 0)
    - ISNULL((SELECT SUM(p.m_Pay) FROM PR_OrderImportReturnPay p WHERE p.OrderID = o.s_ID), 0) AS TotalNew
FROM V_FullOrder o LEFT JOIN LS_Objects ob ON o.s_ObjectID = ob.s_ID
GO
-- V_NumberIncomeIDSort: orders with their sort number and what receipts left unpaid (Total; returns set against them are subtracted by the reader) (DALLS_Order.DiscountDebtSerial.vb)
CREATE VIEW V_NumberIncomeIDSort AS
SELECT v.NumberID, v.Object_ID, v.DayMonth, v.TotalNew + ISNULL(r.m_totalpay, 0) AS Total, v.TotalNew, v.i_IDSort, v.s_Order_ID
FROM V_NumberIncomeNew v LEFT JOIN V_OrderImportReturnPay r ON v.NumberID = r.OrderID
GO
-- V_NumberOutcome: what each payment paid, per document (DALLS_Outcome.vb)
CREATE VIEW V_NumberOutcome AS
SELECT n.s_ID, n.s_OutcomeID, n.s_NumberID AS NumberID, n.s_NumberID, n.m_Total, n.s_Note, o.dt_DayMonth AS dayMonth, o.s_Object_ID AS Object_ID
FROM PR_NumberOutcome n JOIN LS_Outcome o ON n.s_OutcomeID = o.s_ID
GO
-- V_NumberOutcomeNew: imports with what is still owed to the supplier (TotalNew) (DALLS_Outcome.vb)
CREATE VIEW V_NumberOutcomeNew AS
SELECT i.s_ID AS NumberID, i.s_ID, i.s_ID AS ImportID, i.s_Import_ID, i.s_Import_ID AS s_Order_ID, i.s_Import_ID AS Number_ID, i.s_Object_ID AS Object_ID, i.s_Object_ID AS ObjectID,
  i.dt_ImportDate AS DayMonth, i.m_ImportTotal AS Total, i.m_ImportTotal AS m_OrderTotal, i.s_Note, CAST(0 AS bit) AS b_IsDebt, ISNULL((SELECT t.i_DayNum FROM LS_PaymentTerm t WHERE t.s_ID = i.PaymentTermID_s), 0) AS i_DayNum,
  ISNULL((SELECT SUM(p.m_Pay) FROM PR_ImportOrderReturnPay p WHERE p.ImportID = i.s_ID), 0) AS m_Pay,
  i.m_ImportTotal - ISNULL((SELECT SUM(n.m_Total) FROM PR_NumberOutcome n WHERE n.s_NumberID = i.s_ID), 0)
    - ISNULL((SELECT SUM(p.m_Pay) FROM PR_ImportOrderReturnPay p WHERE p.ImportID = i.s_ID), 0) AS TotalNew
FROM LS_Imports i
GO
-- V_NumberOutcome_Commission: order commissions still to pay (DALLS_Outcome.vb)
CREATE VIEW V_NumberOutcome_Commission AS
SELECT o.s_ID AS NumberID, o.s_Order_ID, o.s_ObjectID AS Object_ID, o.dt_OrderDate AS daymonth, o.m_Ordertotal AS m_OrderTotal, o.s_Note,
  o.m_Commission - ISNULL((SELECT SUM(c.m_Total) FROM PR_NumberOutcome_Commission c WHERE c.s_NumberID = o.s_ID), 0) AS m_Commission
FROM V_FullOrder o WHERE ISNULL(o.m_Commission, 0) <> 0
GO
-- V_Income: receipts with names (DALLS_Income.vb)
CREATE VIEW V_Income AS
SELECT i.*, ob.s_Object_ID AS ObjectID, ob.s_Name AS ObjectName, ob.s_ObjectGroup_ID, e.s_Name AS EmployeeName, oi.s_Name AS ItemName, oi.s_Name AS OtherIncomeName, i.dt_DayMonth AS DayMonth, i.s_NumberID AS Sophieu,
  CASE WHEN ISNULL(i.s_Bank_ID, '') = '' THEN N'Tiền mặt' ELSE b.s_Name END AS PhuongthucCN
FROM LS_Income i LEFT JOIN LS_Objects ob ON i.s_Object_ID = ob.s_ID LEFT JOIN LS_Employees e ON i.s_EmployeeID = e.s_ID
  LEFT JOIN LS_OtherIncome oi ON i.i_Item_ID = oi.i_ID LEFT JOIN LS_Banks b ON i.s_Bank_ID = b.s_ID
GO
-- V_Outcome: payments with names (DALLS_Outcome.vb)
CREATE VIEW V_Outcome AS
SELECT o.*, ob.s_Object_ID AS ObjectID, ob.s_Name AS ObjectName, ob.s_ObjectGroup_ID, e.s_Name AS EmployeeName, oo.s_Name AS ItemName, oo.s_Name AS Method, ob.s_Name AS [Object], o.dt_DayMonth AS DayMonth, o.s_NumberID AS Sophieu,
  CASE WHEN ISNULL(o.s_Bank_ID, '') = '' THEN N'Tiền mặt' ELSE b.s_Name END AS PhuongthucCN
FROM LS_Outcome o LEFT JOIN LS_Objects ob ON o.s_Object_ID = ob.s_ID LEFT JOIN LS_Employees e ON o.s_EmployeeID = e.s_ID
  LEFT JOIN LS_OtherOutcome oo ON o.i_Item_ID = oo.s_ID LEFT JOIN LS_Banks b ON o.s_Bank_ID = b.s_ID
GO
-- V_SearchIncome: search rows (DALLS_Objects.vb)
CREATE VIEW V_SearchIncome AS
SELECT i.s_ID, i.s_NumberID, i.s_NumberID AS s_Order_ID, i.s_NumberID AS s_Import_ID, i.dt_DayMonth, i.s_Object_ID, i.m_Total, i.s_Note FROM LS_Income i
GO
-- V_SearchOutcome: search rows (DALLS_Objects.vb)
CREATE VIEW V_SearchOutcome AS
SELECT o.s_ID, o.s_NumberID, o.s_NumberID AS s_Order_ID, o.s_NumberID AS s_Import_ID, o.dt_DayMonth, o.s_Object_ID, o.m_Total, o.s_Note FROM LS_Outcome o
GO
-- V_IncomeTotal: collection sheets (DAL_IncomeTotal.vb)
CREATE VIEW V_IncomeTotal AS
SELECT t.*, e.s_Name AS EmployeeName, cn.Name AS ChinhanhName FROM LS_IncomeTotal t LEFT JOIN LS_Employees e ON t.s_EmployeeID = e.s_ID LEFT JOIN Ls_Chinhanh cn ON t.Emp_ID = cn.ID
GO
-- V_IncomeTotalDetail: collection sheet lines (DAL_IncomeTotal.vb)
CREATE VIEW V_IncomeTotalDetail AS
SELECT d.*, o.s_Order_ID AS Order_ID, o.dt_OrderDate, o.m_Ordertotal, o.s_ObjectID, ob.s_Name AS ObjectName, b.s_Name AS BankName
FROM PR_IncomeTotalDetail d LEFT JOIN V_FullOrder o ON d.s_Order_ID = o.s_ID LEFT JOIN LS_Objects ob ON o.s_ObjectID = ob.s_ID LEFT JOIN LS_Banks b ON d.Bank_ID = b.s_ID
GO
-- V_ImportDetails: import lines with product and line total (DALLs_Imports.vb)
CREATE VIEW V_ImportDetails AS
SELECT d.*, p.s_Product_ID AS Product_IDchar, p.s_Name AS Product_Name, p.s_Specification, p.s_Quantification, p.s_Color, p.f_taxVAT, p.s_ProductGroupID AS GroupKey,
  pa.i_Grossweight, pa.i_Netweight, ISNULL(u.s_Unit, d.s_Unit) AS UnitName, d.m_Price AS m_OriPrice, (d.m_Price - ISNULL(d.m_Discount, 0)) * (1 - ISNULL(d.f_Discount, 0) / 100) * (1 - ISNULL(d.f_Discount2, 0) / 100) AS GiaSauCK,
  d.f_Quantity * (d.m_Price - ISNULL(d.m_Discount, 0)) * (1 - ISNULL(d.f_Discount, 0) / 100) * (1 - ISNULL(d.f_Discount2, 0) / 100) AS m_Total, i.s_Object_ID AS Object_ID, i.dt_ImportDate, st.s_Name AS Store_Name
FROM PR_ImportDetail d JOIN LS_Imports i ON d.s_Import_ID = i.s_ID LEFT JOIN LS_Products p ON d.s_Product_ID = p.s_ID
  LEFT JOIN PR_Package pa ON p.s_ID = pa.s_Product_ID LEFT JOIN PR_Product_Units u ON d.s_Unit = u.s_ID LEFT JOIN LS_Stores st ON d.s_Store_ID = st.s_ID
GO
-- V_Imports: imports with supplier, employee and store names (DALLs_Imports.vb)
CREATE VIEW V_Imports AS
SELECT i.*, i.dt_ImportDate AS ImportDate, ob.s_Object_ID AS MaNCC, ob.s_Name AS ObjName, ob.s_ObjectGroup_ID, e.s_Name AS EmployeeName, st.s_Name AS StoreName
  , CASE WHEN pd.m_Paid > 0 AND pd.m_Paid >= i.m_ImportTotal THEN N'yes' WHEN pd.m_Paid > 0 THEN N'yesno' ELSE N'no' END AS isDebt
FROM LS_Imports i LEFT JOIN LS_Objects ob ON i.s_Object_ID = ob.s_ID LEFT JOIN LS_Employees e ON i.s_EmployeeID = e.s_ID LEFT JOIN LS_Stores st ON i.s_Store_ID = st.s_ID
  LEFT JOIN (SELECT s_Import_ID, SUM(m_Total) AS m_Paid FROM Ls_Outcome GROUP BY s_Import_ID) pd ON pd.s_Import_ID = i.s_ID
GO
-- V_FullInfoImport: import lines with header, for printing (DALLs_Imports.vb)
CREATE VIEW V_FullInfoImport AS
SELECT i.s_ID, i.s_Import_ID, i.dt_ImportDate, i.s_Object_ID, i.MaNCC, i.ObjName, i.s_ObjectGroup_ID, i.s_EmployeeID, i.m_ImportTotal, i.s_Note,
  d.i_IDsort, d.s_Product_ID, d.Product_IDchar, d.Product_Name, d.UnitName AS s_Unit, d.f_Quantity, d.f_Convert, d.m_Price, d.m_Discount, d.f_Discount, d.m_Total, d.s_Store_ID
FROM V_Imports i JOIN V_ImportDetails d ON d.s_Import_ID = i.s_ID
GO
-- V_FullImport: import lines as stock movements (Manghiepvu NH) (DALLs_Imports.vb)
CREATE VIEW V_FullImport AS
SELECT d.s_ID AS IDDetail, i.s_ID, i.s_ID AS ID, i.s_Import_ID, i.s_Import_ID AS NumberID, i.dt_ImportDate, i.dt_ImportDate AS DayMonth, i.s_Object_ID AS Object_ID,
  d.s_Product_ID AS Product_ID, d.s_Product_ID, d.s_Store_ID AS Store_ID, d.f_Quantity AS QImport, d.f_Quantity, d.f_Convert AS Exchange, d.f_Convert, d.s_Unit,
  d.m_Price AS OriPrice, d.m_Price AS m_OriPrice, d.f_Discount, d.s_Note, d.f_Quantity * (d.m_Price - ISNULL(d.m_Discount, 0)) * (1 - ISNULL(d.f_Discount, 0) / 100) AS m_Total,
  N'NH' AS Manghiepvu, d.i_IDsort AS Ordinal, d.i_IDsort AS i_IDSort
FROM LS_Imports i JOIN PR_ImportDetail d ON d.s_Import_ID = i.s_ID
GO
-- V_SearchImport: search rows (DALLS_Objects.vb)
CREATE VIEW V_SearchImport AS
SELECT i.s_ID, i.s_Import_ID, i.s_Import_ID AS s_NumberID, i.s_Import_ID AS s_Order_ID, i.dt_ImportDate, i.s_Object_ID, i.m_ImportTotal, i.s_Note FROM LS_Imports i
GO
-- V_ImportDownload: the imports of this (sales) database not yet downloaded by another, which then stores its copy's ID in s_IDFromHQ
-- (clsSyncData.vb, frmDownloadImport.vb): store, payment-term, currency and supplier codes, and Kyhan for the screen to fill
CREATE VIEW V_ImportDownload AS
SELECT i.*, st.s_Store_ID AS Makho, pt.IDKH_s AS MaKyhan, CAST(N'' AS nvarchar(50)) AS Kyhan,
  (SELECT TOP 1 c.IDKH_s FROM LS_Currency c WHERE c.b_IsSys = 1) AS Curr_ID, ob.s_Object_ID AS MaNCC
FROM LS_Imports i LEFT JOIN LS_Stores st ON i.s_Store_ID = st.s_ID LEFT JOIN LS_PaymentTerm pt ON i.PaymentTermID_s = pt.s_ID
  LEFT JOIN LS_Objects ob ON i.s_Object_ID = ob.s_ID
WHERE ISNULL(i.s_IDFromHQ, '') = ''
GO
-- V_ImportDetailDownload: their lines with the product code, the line's cost price and its unit (clsSyncData.vb)
CREATE VIEW V_ImportDetailDownload AS
SELECT d.*, p.s_Product_ID AS Product_IDchar, d.m_Price AS GiavonVND, d.s_Unit AS UnitID
FROM PR_ImportDetail d JOIN LS_Imports i ON d.s_Import_ID = i.s_ID LEFT JOIN LS_Products p ON d.s_Product_ID = p.s_ID WHERE ISNULL(i.s_IDFromHQ, '') = ''
GO
-- V_SerialNO: serial-number movements: ID the document, Manghiepvu NH import (QImport) or XH sale (QOrder, the serial in the order line's s_Col2); a serial is in stock when its QImport - QOrder is 1 (DALLS_Order.DiscountDebtSerial.vb, DALLs_Imports.vb)
CREATE VIEW V_SerialNO AS
SELECT i.s_ID AS ID, N'NH' AS Manghiepvu, d.SerialNO, d.s_ID, i.s_ID AS s_Import_ID, i.s_Import_ID AS NumberID, i.dt_ImportDate AS dayMonth, i.s_Object_ID, d.s_Product_ID AS Product_ID, d.s_Store_ID AS Store_ID,
  d.f_Quantity * d.f_Convert AS QImport, CAST(0 AS float) AS QOrder, d.f_Quantity, d.f_Convert, d.m_Price AS m_UnitPurchase, d.f_Quantity * d.m_Price AS m_Total, CAST(NULL AS nvarchar(50)) AS s_GiftID, CAST(0 AS float) AS m_Value
FROM PR_ImportDetail d JOIN LS_Imports i ON d.s_Import_ID = i.s_ID WHERE ISNULL(d.SerialNO, '') <> ''
UNION ALL
SELECT o.s_ID, N'XH', d.s_Col2, d.s_ID, NULL, o.s_Order_ID, o.dt_OrderDate, o.s_ObjectID, d.s_Product_ID, d.s_Store_ID,
  0, d.f_Quantity * d.f_Convert, d.f_Quantity, d.f_Convert, d.m_Price, d.f_Quantity * d.m_Price, NULL, 0
FROM V_FullOrderDetails d JOIN V_FullOrder o ON d.s_OrderID = o.s_ID WHERE ISNULL(d.s_Col2, '') <> ''
GO
-- V_ImportReturns: customer returns with names (DALLS_ImportReturns.vb)
CREATE VIEW V_ImportReturns AS
SELECT r.*, ob.s_Object_ID AS ObjectID, ob.s_Name AS ObjName, ob.s_ObjectGroup_ID, e.s_Name AS EmployeeName
FROM LS_ImportReturns r LEFT JOIN LS_Objects ob ON r.s_Object_ID = ob.s_ID LEFT JOIN LS_Employees e ON r.s_EmployeeID = e.s_ID
GO
-- V_FullInfoImportReturn: customer returns for printing (DALLS_ImportReturns.vb)
CREATE VIEW V_FullInfoImportReturn AS
SELECT v.* FROM V_ImportReturns v
GO
-- V_ImportDetailReturn: customer return lines (DALLS_ImportReturns.vb)
CREATE VIEW V_ImportDetailReturn AS
SELECT d.*, p.s_Product_ID AS Product_IDchar, p.s_Name AS Product_Name, p.s_Name, p.s_Specification, p.s_Quantification, p.s_Color, p.f_taxVAT,
  p.s_NoteImport, p.s_NoteOrder, p.s_ProductGroupID AS GroupKey, pa.i_Grossweight, pa.i_Netweight, ISNULL(u.s_Unit, d.s_Unit) AS UnitName,
  d.f_Quantity * (d.m_PriceImport - ISNULL(d.m_Discount, 0)) * (1 - ISNULL(d.f_Discount, 0) / 100) * (1 - ISNULL(d.f_Discount2, 0) / 100) AS m_Total, d.m_PriceImport AS m_Price,
  r.s_Object_ID AS Object_ID, r.s_Import_ID AS NumberID
FROM PR_ImportDetailReturn d JOIN LS_ImportReturns r ON d.s_Import_ID = r.s_ID LEFT JOIN LS_Products p ON d.s_Product_ID = p.s_ID
  LEFT JOIN PR_Package pa ON p.s_ID = pa.s_Product_ID LEFT JOIN PR_Product_Units u ON d.s_Unit = u.s_ID
GO
-- V_SearchImportReturn: search rows (DALLS_Objects.vb)
CREATE VIEW V_SearchImportReturn AS
SELECT r.s_ID, r.s_Import_ID, r.s_Import_ID AS s_NumberID, r.s_Import_ID AS s_Order_ID, r.dt_ImportDate, r.s_Object_ID, r.m_ImportTotal, r.s_Note FROM LS_ImportReturns r
GO
-- V_OrderReturns: returns to suppliers with names (DALLS_OrderReturns.vb)
CREATE VIEW V_OrderReturns AS
SELECT r.*, ob.s_Object_ID AS ObjectID, ob.s_Name AS ObjName, ob.s_ObjectGroup_ID, e.s_Name AS EmployeeName, i.s_Import_ID
FROM LS_OrderReturns r LEFT JOIN LS_Objects ob ON r.s_Object_ID = ob.s_ID LEFT JOIN LS_Employees e ON r.s_EmployeeID = e.s_ID LEFT JOIN LS_Imports i ON r.ImportID = i.s_ID
GO
-- V_OrderDetailReturn: return-to-supplier lines (DALLS_OrderReturns.vb)
CREATE VIEW V_OrderDetailReturn AS
SELECT d.*, p.s_Product_ID AS Product_IDchar, p.s_Name AS Product_Name, p.s_Name, p.s_Specification, p.s_Quantification, p.s_Color, p.f_taxVAT,
  pa.i_Grossweight, pa.i_Netweight, ISNULL(u.s_Unit, d.s_Unit) AS UnitName, d.m_Price AS m_PriceImport, d.ImportID AS s_Import_ID,
  d.f_Quantity * (d.m_Price - ISNULL(d.m_Discount, 0)) * (1 - ISNULL(d.f_Discount, 0) / 100) * (1 - ISNULL(d.f_Discount2, 0) / 100) AS m_Total
FROM PR_OrderDetailReturns d LEFT JOIN LS_Products p ON d.s_Product_ID = p.s_ID LEFT JOIN PR_Package pa ON p.s_ID = pa.s_Product_ID LEFT JOIN PR_Product_Units u ON d.s_Unit = u.s_ID
GO
-- V_SearchOrderReturn: search rows (DALLS_Objects.vb)
CREATE VIEW V_SearchOrderReturn AS
SELECT r.s_ID, r.s_Order_ID, r.s_Order_ID AS s_NumberID, r.s_Order_ID AS s_Import_ID, r.dt_OrderDate, r.s_Object_ID, r.m_Ordertotal, r.s_Note FROM LS_OrderReturns r
GO
-- V_Import_Other: other receipts into stock with names (DALLS_OtherImport.vb)
CREATE VIEW V_Import_Other AS
SELECT i.*, ob.s_Object_ID AS ObjectID, ob.s_Name AS ObjName, ob.s_ObjectGroup_ID, e.s_Name AS EmployeeName, st.s_Name AS StoreName
FROM LS_Import_Other i LEFT JOIN LS_Objects ob ON i.s_Object_ID = ob.s_ID LEFT JOIN LS_Employees e ON i.s_EmployeeID = e.s_ID LEFT JOIN LS_Stores st ON i.s_Store_ID = st.s_ID
GO
-- V_ImportDetail_Other: their lines (DALLS_OtherImport.vb)
CREATE VIEW V_ImportDetail_Other AS
SELECT d.*, p.s_Product_ID AS Product_IDchar, p.s_Name AS Product_Name, ISNULL(u.s_Unit, d.s_Unit) AS UnitName, d.f_Quantity * d.m_Price AS m_Total
FROM PR_ImportDetail_Other d LEFT JOIN LS_Products p ON d.s_Product_ID = p.s_ID LEFT JOIN PR_Product_Units u ON d.s_Unit = u.s_ID
GO
-- V_SearchImportOther: search rows (DALLS_Objects.vb)
CREATE VIEW V_SearchImportOther AS
SELECT i.s_ID, i.s_Import_ID, i.s_Import_ID AS s_NumberID, i.s_Import_ID AS s_Order_ID, i.dt_ImportDate, i.s_Object_ID, i.m_ImportTotal, i.s_Note FROM LS_Import_Other i
GO
-- V_Order_Other: other issues from stock with names (DALLS_OtherOrder.vb)
CREATE VIEW V_Order_Other AS
SELECT o.*, ob.s_Object_ID AS ObjectID, ob.s_Name AS ObjName, ob.s_ObjectGroup_ID, e.s_Name AS EmployeeName
FROM LS_Order_Other o LEFT JOIN LS_Objects ob ON ISNULL(o.s_ObjectID, o.s_Object_ID) = ob.s_ID LEFT JOIN LS_Employees e ON o.s_EmployeeID = e.s_ID
GO
-- V_OrderDetail_Other: their lines (DALLS_OtherOrder.vb)
CREATE VIEW V_OrderDetail_Other AS
SELECT d.*, d.i_Ordinal AS i_IDSort, p.s_Product_ID AS Product_IDchar, p.s_Name AS Product_Name, p.s_Specification, p.s_Quantification, p.s_Color,
  pa.i_Grossweight, pa.i_Netweight, ISNULL(u.s_Unit, d.s_Unit) AS UnitName, d.f_Quantity * d.m_Price AS m_Total
FROM PR_OrderDetail_Other d LEFT JOIN LS_Products p ON d.s_Product_ID = p.s_ID LEFT JOIN PR_Package pa ON p.s_ID = pa.s_Product_ID LEFT JOIN PR_Product_Units u ON d.s_Unit = u.s_ID
GO
-- V_SearchOrderOther: search rows (DALLS_Objects.vb)
CREATE VIEW V_SearchOrderOther AS
SELECT o.s_ID, o.s_Order_ID, o.s_Order_ID AS s_NumberID, o.s_Order_ID AS s_Import_ID, o.dt_OrderDate, o.s_ObjectID AS s_Object_ID, o.m_Ordertotal, o.s_Note FROM LS_Order_Other o
GO
-- V_Trans: transfers with store and employee names (DALLS_Trans.vb)
CREATE VIEW V_Trans AS
SELECT t.*, s1.s_Name AS StoreSourceName, s2.s_Name AS StoreDesName, e1.s_Name AS EmpSourceName, e2.s_Name AS EmpDesName
FROM LS_Trans t LEFT JOIN LS_Stores s1 ON t.s_StoreSource = s1.s_ID LEFT JOIN LS_Stores s2 ON t.s_StoreDes = s2.s_ID
  LEFT JOIN LS_Employees e1 ON t.s_EmpSource = e1.s_ID LEFT JOIN LS_Employees e2 ON t.s_EmpDes = e2.s_ID
GO
-- V_TranDetail: transfer lines with product and stock at the source store (DALLS_Trans.vb)
CREATE VIEW V_TranDetail AS
SELECT d.s_ID, d.s_NumberID, d.s_NumberID AS s_Trans_ID, d.s_Product_ID, d.s_Unit, d.f_Exchange, d.f_Quantity, d.f_QuantityOrder, d.m_Price, d.s_ImportID, d.s_Note,
  d.i_IDsort, d.f_QD1, d.f_QD2, d.f_QD3, d.f_QD4, d.f_QD5, d.QuidoiDVT, d.b_IsUpdate, d.s_StoreDes, ISNULL(d.s_StoreSource, t.s_StoreSource) AS s_StoreSource,
  ISNULL(d.s_StoreSource, t.s_StoreSource) AS s_Store_ID, p.s_Product_ID AS Product_IDchar, p.s_Name AS Product_Name, p.s_Unit AS OriginUnit,
  p.s_Specification, p.s_Quantification, p.s_Color, pa.i_Grossweight, pa.i_Netweight,
  ISNULL((SELECT SUM(ps.f_CurInstock) FROM PR_Product_Store ps WHERE ps.s_Product_ID = d.s_Product_ID AND ps.s_Store_ID = ISNULL(d.s_StoreSource, t.s_StoreSource)), 0) AS f_CurInstock
FROM PR_TransDetails d JOIN LS_Trans t ON d.s_NumberID = t.s_ID LEFT JOIN LS_Products p ON d.s_Product_ID = p.s_ID LEFT JOIN PR_Package pa ON p.s_ID = pa.s_Product_ID
GO
-- V_SearchTransfer: search rows (DALLS_Objects.vb)
CREATE VIEW V_SearchTransfer AS
SELECT t.s_ID, t.s_NumberID, t.s_NumberID AS s_Order_ID, t.s_NumberID AS s_Import_ID, t.dt_DayMonth, t.m_Total, t.s_Note FROM LS_Trans t
GO
-- V_PurchaseOrders: customer purchase orders with names (DALLS_PurchaseOrder.vb)
CREATE VIEW V_PurchaseOrders AS
SELECT po.*, ob.s_Object_ID AS ObjectID, ob.s_Name AS ObjName, ob.s_ObjectGroup_ID, e.s_Name AS EmployeeName, q.s_Order_ID AS QuoteID, t.s_Name AS TermName, ph.Pos
FROM LS_PurchaseOrders po LEFT JOIN LS_Objects ob ON po.s_Object_ID = ob.s_ID LEFT JOIN LS_Employees e ON po.s_EmployeeID = e.s_ID
  LEFT JOIN LS_Quote q ON po.s_Quote_ID = q.s_ID LEFT JOIN LS_PaymentTerm t ON po.i_TermID = t.s_ID LEFT JOIN Pr_Order_Photo ph ON ph.OrderId = po.s_ID
GO
-- V_FullInfoPurchaseOrder: customer purchase orders for printing (DALLS_PurchaseOrder.vb)
CREATE VIEW V_FullInfoPurchaseOrder AS
SELECT v.* FROM V_PurchaseOrders v
GO
-- V_PurchaseOrderDetail: customer purchase order lines (DALLS_PurchaseOrder.vb)
CREATE VIEW V_PurchaseOrderDetail AS
SELECT d.*, d.f_Quantity AS f_QuantityOrder, d.s_OrderID AS s_Purchase_ID, p.s_Product_ID AS Product_IDchar, p.s_Name AS Product_Name, p.s_Specification, p.s_Quantification, p.s_Color,
  p.b_IsService, pa.i_Grossweight, pa.i_Netweight, ISNULL(u.s_Unit, d.s_Unit) AS UnitName,
  d.f_Quantity * (d.m_Price - ISNULL(d.m_Discount, 0)) * (1 - ISNULL(d.f_Discount, 0) / 100) * (1 - ISNULL(d.f_Discount2, 0) / 100) AS m_Total,
  CAST(0 AS bit) AS b_isDiscountProduct, CAST(0 AS bit) AS b_isEnclose, CAST(NULL AS nvarchar(50)) AS s_DiscountDetail_ID,
  CAST(NULL AS nvarchar(50)) AS s_DiscountProductDetail_ID, CAST(NULL AS nvarchar(50)) AS s_DiscountProductDetail_Level_ID
FROM PR_PurchaseOrderDetails d LEFT JOIN LS_Products p ON d.s_Product_ID = p.s_ID LEFT JOIN PR_Package pa ON p.s_ID = pa.s_Product_ID LEFT JOIN PR_Product_Units u ON d.s_Unit = u.s_ID
GO
-- V_SearchPurchaseOrder: search rows (DALLS_Objects.vb)
CREATE VIEW V_SearchPurchaseOrder AS
SELECT po.s_ID, po.s_Order_ID, po.s_Order_ID AS s_NumberID, po.s_Order_ID AS s_Import_ID, po.dt_OrderDate, po.s_Object_ID, po.m_Ordertotal, po.s_Note FROM LS_PurchaseOrders po
GO
-- V_FullInfoPurchseImport: supplier orders with names (DALLS_PurchaseImport.vb)
CREATE VIEW V_FullInfoPurchseImport AS
SELECT pi.*, pi.dt_OrderDate AS dt_ImportDate, ob.s_Object_ID AS ObjectID, ob.s_Name AS ObjName, ob.s_ObjectGroup_ID, e.s_Name AS EmployeeName
FROM LS_PurchaseImports pi LEFT JOIN LS_Objects ob ON pi.s_Object_ID = ob.s_ID LEFT JOIN LS_Employees e ON pi.s_EmployeeID = e.s_ID
GO
-- V_PurchaseImportDetails: supplier order lines (DALLS_PurchaseImport.vb)
CREATE VIEW V_PurchaseImportDetails AS
SELECT d.*, p.s_Product_ID AS Product_IDchar, p.s_Name AS Product_Name, p.s_Product_ID AS ProductID, p.s_Name AS ProductName, p.s_Specification, p.s_Quantification, p.s_Color, pa.i_Grossweight, pa.i_Netweight,
  ISNULL(u.s_Unit, d.s_Unit) AS UnitName, d.f_Quantity * (d.m_Price - ISNULL(d.m_Discount, 0)) * (1 - ISNULL(d.f_Discount, 0) / 100) AS m_Total,
  d.f_Quantity * (d.m_Price - ISNULL(d.m_Discount, 0)) * (1 - ISNULL(d.f_Discount, 0) / 100) AS ProTotal, d.m_Price / NULLIF(d.f_Convert, 0) AS OriginalPrice
FROM PR_PurchaseImportDetails d LEFT JOIN LS_Products p ON d.s_Product_ID = p.s_ID LEFT JOIN PR_Package pa ON p.s_ID = pa.s_Product_ID LEFT JOIN PR_Product_Units u ON d.s_Unit = u.s_ID
GO
-- V_SearchPurchaseImport: search rows (DALLS_Objects.vb)
CREATE VIEW V_SearchPurchaseImport AS
SELECT pi.s_ID, pi.s_Order_ID, pi.s_Order_ID AS s_NumberID, pi.s_Order_ID AS s_Import_ID, pi.dt_OrderDate, pi.s_Object_ID, pi.m_Ordertotal, pi.s_Note FROM LS_PurchaseImports pi
GO
-- V_Dathangchuaxuat: quantity ordered by customers and not yet delivered, per product (DALMPr_Product_Store.vb)
CREATE VIEW V_Dathangchuaxuat AS
SELECT d.s_Product_ID, SUM(d.f_Convert * (d.f_Quantity - ISNULL(d.f_QuantitySend, 0))) AS Qty
FROM PR_PurchaseOrderDetails d JOIN LS_PurchaseOrders po ON d.s_OrderID = po.s_ID
WHERE ISNULL(po.b_IsFinish, 0) = 0 AND ISNULL(po.s_StateID, 0) <> 2 AND d.f_Quantity > ISNULL(d.f_QuantitySend, 0)
GROUP BY d.s_Product_ID
GO
-- V_Dathangchuanhap: quantity ordered from suppliers and not yet received, per product (DALMPr_Product_Store.vb)
CREATE VIEW V_Dathangchuanhap AS
SELECT d.s_Product_ID, SUM(d.f_Convert * (d.f_Quantity - ISNULL(d.f_QuantityReceive, 0))) AS Qty
FROM PR_PurchaseImportDetails d JOIN LS_PurchaseImports pi ON d.s_OrderID = pi.s_ID
WHERE pi.b_inspect = 1 AND ISNULL(pi.b_isFinish, 0) = 0 AND ISNULL(pi.s_StateID, 0) <> 2 AND d.f_Quantity > ISNULL(d.f_QuantityReceive, 0)
GROUP BY d.s_Product_ID
GO
-- V_Quote: quotes with names (DALLS_Quote.vb)
CREATE VIEW V_Quote AS
SELECT q.*, ob.s_Object_ID AS ObjectID, ob.s_Name AS ObjName, ob.s_ObjectGroup_ID, e.s_Name AS EmployeeName
FROM LS_Quote q LEFT JOIN LS_Objects ob ON q.s_Object_ID = ob.s_ID LEFT JOIN LS_Employees e ON q.s_Employee_ID = e.s_ID
GO
-- V_FullInfoQuote: quotes for printing (DALLS_Quote.vb)
CREATE VIEW V_FullInfoQuote AS
SELECT v.*, v.dt_CreateDate AS dt_OrderDate FROM V_Quote v
GO
-- V_QuoteDetail: quote lines (DALLS_Quote.vb)
CREATE VIEW V_QuoteDetail AS
SELECT d.*, p.s_Product_ID AS Product_IDchar, p.s_Name AS Product_Name, p.s_Product_ID AS ProductID, p.s_Name AS ProductName, p.s_Specification, p.s_Quantification, p.s_Color, p.f_taxVAT, p.b_IsService, pa.i_Grossweight, pa.i_Netweight,
  d.m_Price / NULLIF(d.f_Exchange, 0) AS OriginalPrice, (d.m_Price - ISNULL(d.m_Discount, 0)) * (1 - ISNULL(d.f_Discount, 0) / 100) * (1 - ISNULL(d.f_Discount2, 0) / 100) AS GiasauCK,
  ISNULL(u.s_Unit, d.s_Unit) AS UnitName, d.f_Quantity * (d.m_Price - ISNULL(d.m_Discount, 0)) * (1 - ISNULL(d.f_Discount, 0) / 100) * (1 - ISNULL(d.f_Discount2, 0) / 100) AS m_Total,
  d.f_Quantity * (d.m_Price - ISNULL(d.m_Discount, 0)) * (1 - ISNULL(d.f_Discount, 0) / 100) * (1 - ISNULL(d.f_Discount2, 0) / 100) AS ProTotal
FROM PR_Quote d LEFT JOIN LS_Products p ON d.s_Product_ID = p.s_ID LEFT JOIN PR_Package pa ON p.s_ID = pa.s_Product_ID LEFT JOIN PR_Product_Units u ON d.s_Unit = u.s_ID
GO
-- V_SearchQuote: search rows (DALLS_Objects.vb)
CREATE VIEW V_SearchQuote AS
SELECT q.s_ID, q.s_Order_ID, q.s_Order_ID AS s_NumberID, q.s_Order_ID AS s_Import_ID, q.dt_CreateDate, q.s_Object_ID, q.m_Total2, q.s_Note FROM LS_Quote q
GO
-- V_Thekho: stock card: one row per stock movement (MaNghiepvu NH import, XH sale, NHT customer return, XHT return to supplier, NK/XK other receipt/issue, NHCK/XHCK transfer in/out, NTP/XNL finished goods/materials, XTP/NNL, DK opening); quantities in the line unit, Exchange to the base unit (DALLS_CheckStore.vb)
CREATE VIEW V_Thekho AS
SELECT i.s_ID AS ID, d.s_ID AS IDDetail, i.s_Import_ID AS NumberID, d.s_Product_ID AS Product_ID, d.s_Store_ID AS Store_ID, i.dt_ImportDate AS DayMonth,
  N'NH' AS MaNghiepvu, d.f_Quantity AS QImport, CAST(0 AS float) AS QOrder, d.f_Convert AS Exchange, (d.m_Price - ISNULL(d.m_Discount, 0)) * (1 - ISNULL(d.f_Discount, 0) / 100) * (1 - ISNULL(d.f_Discount2, 0) / 100) AS OriPrice, i.s_Object_ID AS ObjectID, 1 AS Ordinal, d.i_IDsort AS i_IDSort, i.MaChiNhanh
FROM PR_ImportDetail d JOIN LS_Imports i ON d.s_Import_ID = i.s_ID
UNION ALL
SELECT o.s_ID, d.s_ID, o.s_Order_ID, d.s_Product_ID, d.s_Store_ID, o.dt_OrderDate, N'XH', 0, d.f_Quantity, d.f_Convert, (d.m_Price - ISNULL(d.m_Discount, 0)) * (1 - ISNULL(d.f_Discount, 0) / 100) * (1 - ISNULL(d.f_Discount2, 0) / 100), o.s_ObjectID, 5, d.i_Ordinal, o.Machinhanh
FROM V_FullOrderDetails d JOIN V_FullOrder o ON d.s_OrderID = o.s_ID
UNION ALL
SELECT r.s_ID, d.s_ID, r.s_Import_ID, d.s_Product_ID, d.s_Store_ID, r.dt_ImportDate, N'NHT', d.f_Quantity, 0, d.f_Convert,
  (d.m_PriceImport - ISNULL(d.m_Discount, 0)) * (1 - ISNULL(d.f_Discount, 0) / 100) * (1 - ISNULL(d.f_Discount2, 0) / 100), r.s_Object_ID, 2, d.i_IDsort, r.MaChiNhanh
FROM PR_ImportDetailReturn d JOIN LS_ImportReturns r ON d.s_Import_ID = r.s_ID
UNION ALL
SELECT r.s_ID, d.s_ID, r.s_Order_ID, d.s_Product_ID, d.s_Store_ID, r.dt_OrderDate, N'XHT', 0, d.f_Quantity, d.f_Convert, (d.m_Price - ISNULL(d.m_Discount, 0)) * (1 - ISNULL(d.f_Discount, 0) / 100) * (1 - ISNULL(d.f_Discount2, 0) / 100), r.s_Object_ID, 6, d.i_IDSort, r.Machinhanh
FROM PR_OrderDetailReturns d JOIN LS_OrderReturns r ON d.s_Order_ID = r.s_ID
UNION ALL
SELECT i.s_ID, d.s_ID, i.s_Import_ID, d.s_Product_ID, d.s_Store_ID, i.dt_ImportDate, N'NK', d.f_Quantity, 0, d.f_Convert, d.m_Price, i.s_Object_ID, 3, d.i_IDsort, i.MaChiNhanh
FROM PR_ImportDetail_Other d JOIN LS_Import_Other i ON d.s_Import_ID = i.s_ID
UNION ALL
SELECT o.s_ID, d.s_ID, o.s_Order_ID, d.s_Product_ID, d.s_Store_ID, o.dt_OrderDate, N'XK', 0, d.f_Quantity, d.f_Convert, d.m_Price, ISNULL(o.s_ObjectID, o.s_Object_ID), 7, d.i_Ordinal, o.Machinhanh
FROM PR_OrderDetail_Other d JOIN LS_Order_Other o ON d.s_OrderID = o.s_ID
UNION ALL
SELECT t.s_ID, d.s_ID, t.s_NumberID, d.s_Product_ID, ISNULL(d.s_StoreSource, t.s_StoreSource), t.dt_DayMonth, N'XHCK', 0, d.f_Quantity, d.f_Exchange, d.m_Price, NULL, 8, d.i_IDsort, t.Machinhanh
FROM PR_TransDetails d JOIN LS_Trans t ON d.s_NumberID = t.s_ID
UNION ALL
SELECT t.s_ID, d.s_ID, t.s_NumberID, d.s_Product_ID, d.s_StoreDes, t.dt_DayMonth, N'NHCK', d.f_Quantity, 0, d.f_Exchange, d.m_Price, NULL, 4, d.i_IDsort, t.Machinhanh
FROM PR_TransDetails d JOIN LS_Trans t ON d.s_NumberID = t.s_ID
UNION ALL
SELECT e.s_ID, d.s_ID, e.s_Number_ID, d.s_Product_ID, d.s_Store_ID, e.dt_DayMonth, N'NTP', d.f_Quantity, 0, d.f_Exchange, d.m_Price, NULL, 3, d.i_IDSort, e.Machinhanh
FROM PR_ImportDetail_EndProduct d JOIN LS_Import_EndProduct e ON d.s_Number_ID = e.s_ID
UNION ALL
SELECT e.s_ID, m.s_ID, e.s_Number_ID, m.Product_ID, m.s_Store_ID, e.dt_DayMonth, N'XNL', 0, m.Qty, m.Exchange, m.m_Price, NULL, 7, m.IDSort, e.Machinhanh
FROM PR_DetailMaterials m JOIN PR_ImportDetail_EndProduct d ON m.ImportDetail_ID = d.s_ID JOIN LS_Import_EndProduct e ON d.s_Number_ID = e.s_ID
UNION ALL
SELECT e.s_ID, d.s_ID, e.s_Number_ID, d.s_Product_ID, d.s_Store_ID, e.dt_DayMonth, N'XTP', 0, d.f_Quantity, d.f_Exchange, d.m_Price, NULL, 7, d.i_IDSort, e.Machinhanh
FROM PR_ExportDetail_EndProduct d JOIN LS_Export_EndProduct e ON d.s_Number_ID = e.s_ID
UNION ALL
SELECT e.s_ID, m.s_ID, e.s_Number_ID, m.Product_ID, m.s_Store_ID, e.dt_DayMonth, N'NNL', m.Qty, 0, m.Exchange, m.m_Price, NULL, 3, m.IDSort, e.Machinhanh
FROM PR_ExportDetail_Materials m JOIN PR_ExportDetail_EndProduct d ON m.ExportDetail_ID = d.s_ID JOIN LS_Export_EndProduct e ON d.s_Number_ID = e.s_ID
UNION ALL
SELECT ps.s_ID, ps.s_ID, N'', ps.s_Product_ID, ps.s_Store_ID, CAST('1900-01-01' AS datetime), N'DK', ISNULL(ps.f_QuantityBegin, 0), 0, 1, ISNULL(ps.m_PriceBegin, 0), NULL, 0, 0, 0
FROM PR_Product_Store ps WHERE ISNULL(ps.f_QuantityBegin, 0) <> 0
GO
-- V_OLD_Thekho: stock card for the sales reports (DAL_ReportOfTotal.EmployeeImportReturns.vb)
CREATE VIEW V_OLD_Thekho AS
SELECT v.* FROM V_Thekho v
GO
-- V_TotalInstock: stock on hand per product over all stores (DALLS_Products.vb)
CREATE VIEW V_TotalInstock AS
SELECT s_Product_ID, SUM(f_CurInstock) AS f_CurInstock FROM PR_Product_Store GROUP BY s_Product_ID
GO
-- V_Level: product level tree (s_Level_ID is the parent): each top level (L1) with its children (L2) and grandchildren (L3) (DALLS_Products.vb)
CREATE VIEW V_Level AS
SELECT l1.s_ID AS L1, ISNULL(l2.s_ID, '') AS L2, ISNULL(l3.s_ID, '') AS L3, l1.s_Name AS N1, l2.s_Name AS N2, l3.s_Name AS N3
FROM LS_LevelProduct l1 LEFT JOIN LS_LevelProduct l2 ON l2.s_Level_ID = l1.s_ID LEFT JOIN LS_LevelProduct l3 ON l3.s_Level_ID = l2.s_ID
WHERE ISNULL(l1.s_Level_ID, '') = ''
GO
-- V_DefaultUnitOrder: each product with its default sale unit and conversion (base unit when none) (DAL_ReportOfCounter.vb)
CREATE VIEW V_DefaultUnitOrder AS
SELECT p.s_ID AS Product_Key, p.s_Product_ID AS Product_ID, p.s_Name AS Product_Name, p.s_ProductGroupID AS Group_ID, p.s_Unit AS UnitMain,
  ISNULL(u.s_Unit, p.s_Unit) AS Unit, ISNULL(u.f_ConvertedQuantity, 1) AS Exchange
FROM LS_Products p LEFT JOIN PR_Product_Units u ON u.s_Product_ID = p.s_ID AND u.b_DefaultOrders = 1
  AND u.s_ID = (SELECT MIN(u2.s_ID) FROM PR_Product_Units u2 WHERE u2.s_Product_ID = p.s_ID AND u2.b_DefaultOrders = 1)
GO
-- V_DefaultUnitImport: each product with its default purchase unit (DAL_ReportOfCounter.vb)
CREATE VIEW V_DefaultUnitImport AS
SELECT p.s_ID AS Product_Key, p.s_Product_ID AS Product_ID, p.s_Name AS Product_Name, p.s_ProductGroupID AS Group_ID, p.s_Unit AS UnitMain,
  ISNULL(u.s_Unit, p.s_Unit) AS Unit, ISNULL(u.f_ConvertedQuantity, 1) AS Exchange
FROM LS_Products p LEFT JOIN PR_Product_Units u ON u.s_Product_ID = p.s_ID AND u.b_DefaultImport = 1
  AND u.s_ID = (SELECT MIN(u2.s_ID) FROM PR_Product_Units u2 WHERE u2.s_Product_ID = p.s_ID AND u2.b_DefaultImport = 1)
GO
-- V_DefaultUnitInstock: each product with its default stock unit (DAL_ReportOfCounter.vb)
CREATE VIEW V_DefaultUnitInstock AS
SELECT p.s_ID AS Product_Key, p.s_Product_ID AS Product_ID, p.s_Name AS Product_Name, p.s_ProductGroupID AS Group_ID, p.s_Unit AS UnitMain,
  ISNULL(u.s_Unit, p.s_Unit) AS Unit, ISNULL(u.f_ConvertedQuantity, 1) AS Exchange
FROM LS_Products p LEFT JOIN PR_Product_Units u ON u.s_Product_ID = p.s_ID AND u.b_DefaultInstock = 1
  AND u.s_ID = (SELECT MIN(u2.s_ID) FROM PR_Product_Units u2 WHERE u2.s_Product_ID = p.s_ID AND u2.b_DefaultInstock = 1)
GO
-- V_UnitMain: each product with its base unit (DAL_ReportOfCounter.vb)
CREATE VIEW V_UnitMain AS
SELECT p.s_ID AS Product_Key, p.s_Product_ID AS Product_ID, p.s_Name AS Product_Name, p.s_ProductGroupID AS Group_ID, p.s_Unit AS UnitMain,
  p.s_Unit AS Unit, CAST(1 AS float) AS Exchange FROM LS_Products p
GO
-- V_FullUnitProduct: every unit of every product (base unit first) (DALLS_Products.vb)
CREATE VIEW V_FullUnitProduct AS
SELECT p.s_ID AS s_Product_ID, p.s_ID, p.s_Unit, CAST(1 AS float) AS f_ConvertedQuantity, p.f_NumEndPro, CAST(1 AS bit) AS b_Main FROM LS_Products p
UNION ALL
SELECT u.s_Product_ID, u.s_ID, u.s_Unit, u.f_ConvertedQuantity, p.f_NumEndPro, CAST(0 AS bit) FROM PR_Product_Units u JOIN LS_Products p ON u.s_Product_ID = p.s_ID
GO
-- V_Discount_ProductDetail: product programme lines with their period (DALLS_Discount_Product.vb)
CREATE VIEW V_Discount_ProductDetail AS
SELECT d.*, ls.d_FromDate, ls.d_ToDate, ls.b_Valid, ls.isSale, ls.s_Name FROM PR_Discount_ProductDetail d JOIN LS_Discount_Product ls ON d.s_Discount_ID = ls.s_ID
GO
-- V_Discount_ProductDetailSub: supplier product programme lines (PR_Discount_ProductDetailSub.vb)
CREATE VIEW V_Discount_ProductDetailSub AS
SELECT d.*, p.s_Product_ID AS s_Product_IDchar, p.s_Name AS Product_Name, ls.d_FromDate, ls.d_ToDate, ls.b_Valid, ls.s_ObjectID
FROM PR_Discount_ProductDetailSub d JOIN LS_Discount_ProductSub ls ON d.s_Discount_ID = ls.s_ID LEFT JOIN LS_Products p ON d.s_Product_ID = p.s_ID
GO
-- V_Discount_ProductDetail_EncloseSub: supplier programme free items (DALLS_Discount_ProductSub.vb)
CREATE VIEW V_Discount_ProductDetail_EncloseSub AS
SELECT e.*, p.s_Product_ID AS s_EncloseProduct_IDchar, p.s_Name AS Product_Name, d.s_Discount_ID
FROM PR_Discount_ProductDetail_EncloseSub e LEFT JOIN LS_Products p ON e.s_EncloseProduct_ID = p.s_ID LEFT JOIN PR_Discount_ProductDetailSub d ON e.s_DiscountDetail_ID = d.s_ID
GO
-- V_DiscountDetail_EncloseSub: supplier revenue programme free items (DALLS_DiscountSub.vb)
CREATE VIEW V_DiscountDetail_EncloseSub AS
SELECT e.*, p.s_Product_ID AS Product_IDchar, p.s_Name AS Product_Name, d.s_Discount_ID
FROM PR_DiscountDetail_EncloseSub e LEFT JOIN LS_Products p ON e.s_Product_ID = p.s_ID LEFT JOIN PR_DiscountDetailSub d ON e.s_DiscountDetail_ID = d.s_ID
GO
-- V_Enclose: product programme thresholds: i_Case 1 free quantity of the same product, 2 other free products, 3 discount levels (DALLS_Discount_Product.vb)
CREATE VIEW V_Enclose AS
SELECT ls.s_ID AS s_Discount_ID, ls.isSale, ls.b_Valid, ls.d_FromDate, ls.d_ToDate, d.s_ID AS s_DiscountDetail_ID, d.s_Product_ID, d.f_Quantity,
  d.f_PromotionalQuantity, d.b_Norms, CASE WHEN ISNULL(d.f_PromotionalQuantity, 0) <> 0 THEN 1 WHEN EXISTS (SELECT 1 FROM PR_Discount_ProductDetail_Enclose e WHERE e.s_Product_ID = d.s_Product_ID) THEN 2 ELSE 3 END AS i_Case
FROM LS_Discount_Product ls JOIN PR_Discount_ProductDetail d ON d.s_Discount_ID = ls.s_ID
GO
-- V_EncloseSub: supplier product programme thresholds (i_Case as in V_Enclose) (DALLS_Discount_ProductSub.vb)
CREATE VIEW V_EncloseSub AS
SELECT ls.s_ID AS s_Discount_ID, ls.s_ObjectID, ls.b_Valid, ls.d_FromDate, ls.d_ToDate, d.s_ID AS s_DiscountDetail_ID, d.s_Product_ID, d.f_Quantity,
  d.f_PromotionalQuantity, d.b_Norms, CASE WHEN ISNULL(d.f_PromotionalQuantity, 0) <> 0 THEN 1 WHEN EXISTS (SELECT 1 FROM PR_Discount_ProductDetail_EncloseSub e WHERE e.s_Product_ID = d.s_Product_ID) THEN 2 ELSE 3 END AS i_Case
FROM LS_Discount_ProductSub ls JOIN PR_Discount_ProductDetailSub d ON d.s_Discount_ID = ls.s_ID
GO
-- V_Object_DiscountDetail: customer discount lines with their period (DALPR_Object_DiscountDetail.vb)
CREATE VIEW V_Object_DiscountDetail AS
SELECT d.*, ls.dt_FromDate, ls.dt_ToDate, ls.b_Valid, ls.s_Object_ID, p.s_Product_ID AS Product_IDchar, p.s_Name AS Product_Name
FROM PR_Object_DiscountDetail d JOIN PR_Object_Discount ls ON d.s_Discount_ID = ls.s_ID LEFT JOIN LS_Products p ON d.s_Product_ID = p.s_ID
GO
-- V_rptDetailOrder: sale lines with customer, employee and product (DAL_ReportOfOrder.OverdueSalesDetail.vb)
CREATE VIEW V_rptDetailOrder AS
SELECT o.s_ID, o.s_Order_ID AS NumberID, o.dt_OrderDate AS dtDate, o.s_EmployeeID AS Emp_ID, e.s_Name AS EmpName, o.s_ObjectID AS Object_ID,
  ob.s_Object_ID AS ObjectKey, ob.s_Name AS ObjectName, ob.s_ObjectGroup_ID AS ObjGroup_ID, d.s_Product_ID AS Product_ID, d.Product_IDchar AS ProductKey,
  d.Product_Name, d.s_ProductGroupID AS GroupPro_ID, d.UnitName AS Unit, d.f_Quantity AS Qty, d.f_Convert AS Exchange, d.m_Price AS Price,
  d.f_Discount, d.m_Discount, d.m_Total AS Total, o.f_VAT, o.f_Per, d.s_Note
FROM V_FullOrder o JOIN V_OrderDetail d ON d.s_OrderID = o.s_ID LEFT JOIN LS_Objects ob ON o.s_ObjectID = ob.s_ID LEFT JOIN LS_Employees e ON o.s_EmployeeID = e.s_ID
GO
-- V_rptListOrder: orders of the day (DAL_ReportOfOrder.vb)
CREATE VIEW V_rptListOrder AS
SELECT o.s_ID, o.dt_OrderDate AS dtDate, o.s_Order_ID AS NumberID, ob.s_Name AS ObjectName, o.m_Ordertotal AS Total, o.s_Note AS Note, o.s_EmployeeID, CAST(0 AS int) AS STT
FROM V_FullOrder o LEFT JOIN LS_Objects ob ON o.s_ObjectID = ob.s_ID
GO
-- V_rptListIncome: receipts of the day (DAL_ReportOfOrder.vb)
CREATE VIEW V_rptListIncome AS
SELECT i.s_ID, i.dt_DayMonth AS dtDate, i.s_NumberID AS NumberID, ob.s_Name AS ObjectName, i.m_Total AS Total, i.s_Note AS Note, i.s_Bank_ID, CAST(0 AS int) AS STT
FROM LS_Income i LEFT JOIN LS_Objects ob ON i.s_Object_ID = ob.s_ID
GO
-- V_rptListImport: imports of the day (DAL_ReportOfOrder.vb)
CREATE VIEW V_rptListImport AS
SELECT i.s_ID, i.dt_ImportDate AS dtDate, i.s_Import_ID AS NumberID, ob.s_Name AS ObjectName, i.m_ImportTotal AS Total, i.s_Note AS Note, i.s_EmployeeID, CAST(0 AS int) AS STT
FROM LS_Imports i LEFT JOIN LS_Objects ob ON i.s_Object_ID = ob.s_ID
GO
-- V_rptListOutcome: payments of the day (DAL_ReportOfOrder.vb)
CREATE VIEW V_rptListOutcome AS
SELECT o.s_ID, o.dt_DayMonth AS dtDate, o.s_NumberID AS NumberID, ob.s_Name AS ObjectName, o.m_Total AS Total, o.s_Note AS Note, o.s_Bank_ID, CAST(0 AS int) AS STT
FROM LS_Outcome o LEFT JOIN LS_Objects ob ON o.s_Object_ID = ob.s_ID
GO
-- V_Fund: cash and bank ledger: [331] money in, [131] money out; cash rows have no BankID_Key; TC is the payment reason (1 other income/outcome);
-- i_Currency the currency's i_ID, s_currency_ID its code; EmpName, PayerName, Note and Lydo make the cash book's line text (DAL_ReportofFund.vb)
CREATE VIEW V_Fund AS
SELECT i.s_ID AS ID, i.s_ID, i.dt_DayMonth AS DayMonth, i.s_NumberID AS NumberID, ISNULL(i.s_Note, N'') AS Description02, ob.s_Name AS ObjectName,
  ISNULL(i.s_Object_ID, i.s_EmployeeID) AS s_Object_Key, i.m_Total AS [331], CAST(0 AS float) AS [131], i.i_PaymentReason AS TC,
  CAST(i.i_Item_ID AS nvarchar(50)) AS Method, oi.s_name AS MethodName, oi.s_Uplevel AS MethodGroup, og.s_name AS MethodGroupName,
  NULLIF(i.s_Bank_ID, '') AS s_Bank_ID, NULLIF(i.s_Bank_ID, '') AS BankID_Key, i.i_PaymentDebt, CAST(1 AS float) AS m_Exchange,
  (SELECT TOP 1 s_SysCur FROM tblconfig) AS s_currency_ID, (SELECT TOP 1 i_ID FROM LS_Currency WHERE b_IsSys = 1) AS i_Currency, i.Machinhanh AS MaChiNhanh, 1 AS i_Ordinal, i.i_IDSort, i.s_Payer,
  e.s_Name AS EmpName, i.s_Payer AS PayerName, i.s_Note AS Note, i.s_PaymentReason AS Lydo
FROM LS_Income i LEFT JOIN LS_Objects ob ON i.s_Object_ID = ob.s_ID LEFT JOIN LS_Employees e ON i.s_EmployeeID = e.s_ID LEFT JOIN LS_OtherIncome oi ON CAST(i.i_Item_ID AS nvarchar(50)) = oi.i_ID LEFT JOIN LS_OtherIncome og ON oi.s_Uplevel = og.i_ID
UNION ALL
SELECT o.s_ID, o.s_ID, o.dt_DayMonth, o.s_NumberID, ISNULL(o.s_Note, N''), ob.s_Name, ISNULL(o.s_Object_ID, o.s_EmployeeID), 0, o.m_Total, o.i_PaymentReason,
  CAST(o.i_Item_ID AS nvarchar(50)), oo.s_Name, oo.s_Uplevel, og.s_Name, NULLIF(o.s_Bank_ID, ''), NULLIF(o.s_Bank_ID, ''), o.i_PaymentDebt, 1,
  (SELECT TOP 1 s_SysCur FROM tblconfig), (SELECT TOP 1 i_ID FROM LS_Currency WHERE b_IsSys = 1), o.MaChiNhanh, 2, o.i_IDSort, o.s_Payer,
  e.s_Name, o.s_Payer, o.s_Note, o.s_PaymentReason
FROM LS_Outcome o LEFT JOIN LS_Objects ob ON o.s_Object_ID = ob.s_ID LEFT JOIN LS_Employees e ON o.s_EmployeeID = e.s_ID LEFT JOIN LS_OtherOutcome oo ON CAST(o.i_Item_ID AS nvarchar(50)) = oo.s_ID LEFT JOIN LS_OtherOutcome og ON oo.s_Uplevel = og.s_ID
UNION ALL
SELECT t.s_ID, t.s_ID, t.dt_DayMonth, t.s_NumberID, ISNULL(t.s_Note, N''), NULL, t.s_EmpSource, 0, t.m_Total, 2, NULL, NULL, NULL, NULL,
  NULLIF(t.s_BankSource, ''), NULLIF(t.s_BankSource, ''), 0, 1, (SELECT TOP 1 s_SysCur FROM tblconfig), (SELECT TOP 1 i_ID FROM LS_Currency WHERE b_IsSys = 1), t.Machinhanh, 3, 0, NULL, NULL, NULL, t.s_Note, NULL
FROM LS_TransCurr t
UNION ALL
SELECT t.s_ID, t.s_ID, t.dt_DayMonth, t.s_NumberID, ISNULL(t.s_Note, N''), NULL, t.s_EmpDes, t.m_Total * ISNULL(t.f_Exchange, 1), 0, 2, NULL, NULL, NULL, NULL,
  NULLIF(t.s_BankDes, ''), NULLIF(t.s_BankDes, ''), 0, 1, (SELECT TOP 1 s_SysCur FROM tblconfig), (SELECT TOP 1 i_ID FROM LS_Currency WHERE b_IsSys = 1), t.Machinhanh, 4, 0, NULL, NULL, NULL, t.s_Note, NULL
FROM LS_TransCurr t
UNION ALL
SELECT b.s_ID, b.s_ID, CAST('1900-01-01' AS datetime), N'', N'Đầu kỳ', NULL, NULL, ISNULL(b.m_Begin, 0), 0, 2, NULL, NULL, NULL, NULL, b.s_ID, b.s_ID, 0, 1,
  CAST(b.i_Currency AS nvarchar(50)), CAST(b.i_Currency AS nvarchar(50)), 0, 0, 0, NULL, NULL, NULL, N'', NULL
FROM LS_Banks b WHERE ISNULL(b.m_Begin, 0) <> 0
UNION ALL
SELECT c.i_ID, c.i_ID, CAST('1900-01-01' AS datetime), N'', N'Đầu kỳ', NULL, NULL, ISNULL(c.m_Begin, 0), 0, 2, NULL, NULL, NULL, NULL, NULL, NULL, 0, ISNULL(c.m_Exchange, 1),
  c.IDKH_s, c.i_ID, 0, 0, 0, NULL, NULL, NULL, N'', NULL
FROM LS_Currency c WHERE ISNULL(c.m_Begin, 0) <> 0
GO
-- V_FundNew: cash ledger by currency (DAL_ReportofFund.vb)
CREATE VIEW V_FundNew AS
SELECT v.* FROM V_Fund v
GO
-- V_InOutcome: money in and out per account (cash or bank) (DAL_ReportOfOrder.vb)
CREATE VIEW V_InOutcome AS
SELECT v.DayMonth AS Daymonth, ISNULL(v.BankID_Key, '') AS s_Bank_ID, ISNULL(b.s_Name, N'Tiền mặt') AS BankName, v.[331] AS Thu, v.[131] AS Chi, v.NumberID
FROM V_Fund v LEFT JOIN LS_Banks b ON v.BankID_Key = b.s_ID
GO
-- V_rptInOutcome: money in and out for the daily report (DAL_ReportOfOrder.vb)
CREATE VIEW V_rptInOutcome AS
SELECT v.Daymonth AS dtDate, v.s_Bank_ID, v.BankName, v.Thu, v.Chi, v.NumberID FROM V_InOutcome v
GO
-- V_rptDetailProductOrder: report rows with the customer/supplier name (DAL_ReportOfImport.vb)
CREATE VIEW V_rptDetailProductOrder AS
SELECT r.[dt_OrderDate], r.[f_Discount], r.[f_Discount2], r.[f_Per], r.[f_VAT], r.[i_IDSort], r.[m_Balance], r.[m_Discount], r.[m_Return], r.[s_EmployeeID], r.[s_ID], r.[s_ItemID], r.[s_ItemName], r.[s_Note], r.[s_Note2], r.[s_ObjectID], r.[s_Order_ID], r.[s_Store_ID], r.[Child], r.[Exchange], r.[Group_ID], r.[ID], r.[IDDetail], r.[IsTotal], r.[KeyNumber], r.[Manghiepvu], r.[Object_ID], r.[Parent], r.[Price], r.[Product_ID], r.[Product_Name], r.[ProductKey], r.[ProName], r.[Qty], r.[QtyReturn], r.[Ref], r.[Store_Des], r.[Store_Name], r.[Total], r.[TotalImport], r.[TotalOrder], r.[Unit], ob.s_Name AS s_Name, ob.s_Object_ID AS ObjectKey
FROM rptProductOrder r LEFT JOIN LS_Objects ob ON r.Object_ID = ob.s_ID
GO
-- V_rptPurImport: supplier order lines for reports, with the quantity received (QtySend) and still to come (QtyInStock);
-- Total before discounts, Total2 after, Total3 the value received (DAL_ReportOfImport.vb)
CREATE VIEW V_rptPurImport AS
SELECT pi.s_ID, pi.s_Order_ID, pi.dt_OrderDate, pi.s_Object_ID, ob.s_Name AS ObjectName, ob.s_ObjectGroup_ID, og.s_Name AS s_ObjectGroup_Name,
  d.s_Product_ID, p.s_Product_ID AS ProKey, p.s_Name AS ProName, p.s_ProductGroupID AS s_ProductGroup_ID, pg.s_Name AS s_ProductGroup_Name, ISNULL(u.s_Unit, d.s_Unit) AS s_Unit,
  d.f_Quantity AS Qty, d.f_Convert, d.m_Price, d.f_Discount, d.m_Discount, d.s_Note AS s_note, pi.b_isFinish, pi.s_StateID, pi.s_EmployeeID,
  ISNULL(d.f_QuantityReceive, 0) AS QtySend, d.f_Quantity - ISNULL(d.f_QuantityReceive, 0) AS QtyInStock, d.f_Quantity * d.m_Price AS Total,
  d.f_Quantity * (d.m_Price - ISNULL(d.m_Discount, 0)) * (1 - ISNULL(d.f_Discount, 0) / 100) AS Total2,
  ISNULL(d.f_QuantityReceive, 0) * (d.m_Price - ISNULL(d.m_Discount, 0)) * (1 - ISNULL(d.f_Discount, 0) / 100) AS Total3
FROM LS_PurchaseImports pi JOIN PR_PurchaseImportDetails d ON d.s_OrderID = pi.s_ID LEFT JOIN LS_Products p ON d.s_Product_ID = p.s_ID
  LEFT JOIN LS_ProductGroups pg ON p.s_ProductGroupID = pg.s_ID LEFT JOIN LS_Objects ob ON pi.s_Object_ID = ob.s_ID
  LEFT JOIN LS_ObjectGroups og ON ob.s_ObjectGroup_ID = og.s_ID LEFT JOIN PR_Product_Units u ON d.s_Unit = u.s_ID
GO
-- V_rptPurOrder: customer purchase order lines for reports, with the quantity sent (QtySend) and still to send
-- (QtyInStock) and the employee's name (DAL_ReportOfOrder.SalesByMonth.vb)
CREATE VIEW V_rptPurOrder AS
SELECT po.s_ID, po.s_Order_ID, po.dt_OrderDate, po.s_Object_ID, ob.s_Name AS ObjectName, ob.s_ObjectGroup_ID, og.s_Name AS s_ObjectGroup_Name,
  d.s_Product_ID, p.s_Product_ID AS ProKey, p.s_Name AS ProName, p.s_ProductGroupID AS s_ProductGroup_ID, pg.s_Name AS s_ProductGroup_Name, ISNULL(u.s_Unit, d.s_Unit) AS s_Unit,
  d.f_Quantity AS Qty, d.f_Convert, d.m_Price, d.f_Discount, d.m_Discount, d.s_Note AS s_note, po.b_IsFinish AS b_isFinish, po.s_StateID, po.s_EmployeeID,
  po.s_EmployeeID AS s_Employee_ID, po.b_isTrackOrder, e.s_Name,
  ISNULL(d.f_QuantitySend, 0) AS QtySend, d.f_Quantity - ISNULL(d.f_QuantitySend, 0) AS QtyInStock
FROM LS_PurchaseOrders po JOIN PR_PurchaseOrderDetails d ON d.s_OrderID = po.s_ID LEFT JOIN LS_Products p ON d.s_Product_ID = p.s_ID
  LEFT JOIN LS_Employees e ON po.s_EmployeeID = e.s_ID
  LEFT JOIN LS_ProductGroups pg ON p.s_ProductGroupID = pg.s_ID LEFT JOIN LS_Objects ob ON po.s_Object_ID = ob.s_ID
  LEFT JOIN LS_ObjectGroups og ON ob.s_ObjectGroup_ID = og.s_ID LEFT JOIN PR_Product_Units u ON d.s_Unit = u.s_ID
GO
-- V_EmployeeShift: each employee with each valid shift (DAL_Salary.vb)
CREATE VIEW V_EmployeeShift AS
SELECT e.s_ID, e.s_Employee_ID, e.s_Name, e.b_IsActive AS b_isActive, e.dt_Holidays, s.s_ID AS s_Shift_ID, s.s_Name AS s_Shift_Name, s.dt_fromTime, s.dt_toTime
FROM LS_Employees e CROSS JOIN LS_Shift s WHERE ISNULL(s.b_Valid, 1) = 1
GO
-- V_Work4day: attendance per day: one row per employee shift row and day, V the mark (C worked, V absent) (DAL_ReportOfEmployee.vb)
CREATE VIEW V_Work4day AS
SELECT w.s_ID, w.s_Employee_ID, e.s_Name, w.i_Year, w.i_Month, 1 AS i_day, w.D1 AS V FROM PR_Workers w LEFT JOIN LS_Employees e ON w.s_Employee_ID = e.s_ID
UNION ALL SELECT w.s_ID, w.s_Employee_ID, e.s_Name, w.i_Year, w.i_Month, 2 AS i_day, w.D2 AS V FROM PR_Workers w LEFT JOIN LS_Employees e ON w.s_Employee_ID = e.s_ID
UNION ALL SELECT w.s_ID, w.s_Employee_ID, e.s_Name, w.i_Year, w.i_Month, 3 AS i_day, w.D3 AS V FROM PR_Workers w LEFT JOIN LS_Employees e ON w.s_Employee_ID = e.s_ID
UNION ALL SELECT w.s_ID, w.s_Employee_ID, e.s_Name, w.i_Year, w.i_Month, 4 AS i_day, w.D4 AS V FROM PR_Workers w LEFT JOIN LS_Employees e ON w.s_Employee_ID = e.s_ID
UNION ALL SELECT w.s_ID, w.s_Employee_ID, e.s_Name, w.i_Year, w.i_Month, 5 AS i_day, w.D5 AS V FROM PR_Workers w LEFT JOIN LS_Employees e ON w.s_Employee_ID = e.s_ID
UNION ALL SELECT w.s_ID, w.s_Employee_ID, e.s_Name, w.i_Year, w.i_Month, 6 AS i_day, w.D6 AS V FROM PR_Workers w LEFT JOIN LS_Employees e ON w.s_Employee_ID = e.s_ID
UNION ALL SELECT w.s_ID, w.s_Employee_ID, e.s_Name, w.i_Year, w.i_Month, 7 AS i_day, w.D7 AS V FROM PR_Workers w LEFT JOIN LS_Employees e ON w.s_Employee_ID = e.s_ID
UNION ALL SELECT w.s_ID, w.s_Employee_ID, e.s_Name, w.i_Year, w.i_Month, 8 AS i_day, w.D8 AS V FROM PR_Workers w LEFT JOIN LS_Employees e ON w.s_Employee_ID = e.s_ID
UNION ALL SELECT w.s_ID, w.s_Employee_ID, e.s_Name, w.i_Year, w.i_Month, 9 AS i_day, w.D9 AS V FROM PR_Workers w LEFT JOIN LS_Employees e ON w.s_Employee_ID = e.s_ID
UNION ALL SELECT w.s_ID, w.s_Employee_ID, e.s_Name, w.i_Year, w.i_Month, 10 AS i_day, w.D10 AS V FROM PR_Workers w LEFT JOIN LS_Employees e ON w.s_Employee_ID = e.s_ID
UNION ALL SELECT w.s_ID, w.s_Employee_ID, e.s_Name, w.i_Year, w.i_Month, 11 AS i_day, w.D11 AS V FROM PR_Workers w LEFT JOIN LS_Employees e ON w.s_Employee_ID = e.s_ID
UNION ALL SELECT w.s_ID, w.s_Employee_ID, e.s_Name, w.i_Year, w.i_Month, 12 AS i_day, w.D12 AS V FROM PR_Workers w LEFT JOIN LS_Employees e ON w.s_Employee_ID = e.s_ID
UNION ALL SELECT w.s_ID, w.s_Employee_ID, e.s_Name, w.i_Year, w.i_Month, 13 AS i_day, w.D13 AS V FROM PR_Workers w LEFT JOIN LS_Employees e ON w.s_Employee_ID = e.s_ID
UNION ALL SELECT w.s_ID, w.s_Employee_ID, e.s_Name, w.i_Year, w.i_Month, 14 AS i_day, w.D14 AS V FROM PR_Workers w LEFT JOIN LS_Employees e ON w.s_Employee_ID = e.s_ID
UNION ALL SELECT w.s_ID, w.s_Employee_ID, e.s_Name, w.i_Year, w.i_Month, 15 AS i_day, w.D15 AS V FROM PR_Workers w LEFT JOIN LS_Employees e ON w.s_Employee_ID = e.s_ID
UNION ALL SELECT w.s_ID, w.s_Employee_ID, e.s_Name, w.i_Year, w.i_Month, 16 AS i_day, w.D16 AS V FROM PR_Workers w LEFT JOIN LS_Employees e ON w.s_Employee_ID = e.s_ID
UNION ALL SELECT w.s_ID, w.s_Employee_ID, e.s_Name, w.i_Year, w.i_Month, 17 AS i_day, w.D17 AS V FROM PR_Workers w LEFT JOIN LS_Employees e ON w.s_Employee_ID = e.s_ID
UNION ALL SELECT w.s_ID, w.s_Employee_ID, e.s_Name, w.i_Year, w.i_Month, 18 AS i_day, w.D18 AS V FROM PR_Workers w LEFT JOIN LS_Employees e ON w.s_Employee_ID = e.s_ID
UNION ALL SELECT w.s_ID, w.s_Employee_ID, e.s_Name, w.i_Year, w.i_Month, 19 AS i_day, w.D19 AS V FROM PR_Workers w LEFT JOIN LS_Employees e ON w.s_Employee_ID = e.s_ID
UNION ALL SELECT w.s_ID, w.s_Employee_ID, e.s_Name, w.i_Year, w.i_Month, 20 AS i_day, w.D20 AS V FROM PR_Workers w LEFT JOIN LS_Employees e ON w.s_Employee_ID = e.s_ID
UNION ALL SELECT w.s_ID, w.s_Employee_ID, e.s_Name, w.i_Year, w.i_Month, 21 AS i_day, w.D21 AS V FROM PR_Workers w LEFT JOIN LS_Employees e ON w.s_Employee_ID = e.s_ID
UNION ALL SELECT w.s_ID, w.s_Employee_ID, e.s_Name, w.i_Year, w.i_Month, 22 AS i_day, w.D22 AS V FROM PR_Workers w LEFT JOIN LS_Employees e ON w.s_Employee_ID = e.s_ID
UNION ALL SELECT w.s_ID, w.s_Employee_ID, e.s_Name, w.i_Year, w.i_Month, 23 AS i_day, w.D23 AS V FROM PR_Workers w LEFT JOIN LS_Employees e ON w.s_Employee_ID = e.s_ID
UNION ALL SELECT w.s_ID, w.s_Employee_ID, e.s_Name, w.i_Year, w.i_Month, 24 AS i_day, w.D24 AS V FROM PR_Workers w LEFT JOIN LS_Employees e ON w.s_Employee_ID = e.s_ID
UNION ALL SELECT w.s_ID, w.s_Employee_ID, e.s_Name, w.i_Year, w.i_Month, 25 AS i_day, w.D25 AS V FROM PR_Workers w LEFT JOIN LS_Employees e ON w.s_Employee_ID = e.s_ID
UNION ALL SELECT w.s_ID, w.s_Employee_ID, e.s_Name, w.i_Year, w.i_Month, 26 AS i_day, w.D26 AS V FROM PR_Workers w LEFT JOIN LS_Employees e ON w.s_Employee_ID = e.s_ID
UNION ALL SELECT w.s_ID, w.s_Employee_ID, e.s_Name, w.i_Year, w.i_Month, 27 AS i_day, w.D27 AS V FROM PR_Workers w LEFT JOIN LS_Employees e ON w.s_Employee_ID = e.s_ID
UNION ALL SELECT w.s_ID, w.s_Employee_ID, e.s_Name, w.i_Year, w.i_Month, 28 AS i_day, w.D28 AS V FROM PR_Workers w LEFT JOIN LS_Employees e ON w.s_Employee_ID = e.s_ID
UNION ALL SELECT w.s_ID, w.s_Employee_ID, e.s_Name, w.i_Year, w.i_Month, 29 AS i_day, w.D29 AS V FROM PR_Workers w LEFT JOIN LS_Employees e ON w.s_Employee_ID = e.s_ID
UNION ALL SELECT w.s_ID, w.s_Employee_ID, e.s_Name, w.i_Year, w.i_Month, 30 AS i_day, w.D30 AS V FROM PR_Workers w LEFT JOIN LS_Employees e ON w.s_Employee_ID = e.s_ID
UNION ALL SELECT w.s_ID, w.s_Employee_ID, e.s_Name, w.i_Year, w.i_Month, 31 AS i_day, w.D31 AS V FROM PR_Workers w LEFT JOIN LS_Employees e ON w.s_Employee_ID = e.s_ID
GO
-- V_Salary: payroll rows with the employee and the balance carried from earlier months (DAL_ReportOfEmployee.vb)
CREATE VIEW V_Salary AS
SELECT s.*, e.s_Employee_ID AS Employee_ID, e.s_Name AS Employee_Name, ISNULL(e.dt_Holidays, CAST('9999-12-31' AS datetime)) AS dt_Holidays,
  CASE WHEN ISNULL(e.i_NofDay, 0) = 0 THEN CAST(1 AS bit) ELSE CAST(0 AS bit) END AS isBasis,
  CASE WHEN ISNULL(s.m_Sales, 0) <> 0 THEN CAST(1 AS bit) ELSE CAST(0 AS bit) END AS isSales,
  ISNULL((SELECT SUM(p.m_Salary - p.m_Borrow - p.m_PaySalary) FROM PR_Salary p WHERE p.s_Employee_ID = s.s_Employee_ID AND p.i_Year * 12 + p.i_Month < s.i_Year * 12 + s.i_Month), 0) AS m_LastMonth,
  ISNULL((SELECT SUM(p.m_Salary - p.m_Borrow - p.m_PaySalary) FROM PR_Salary p WHERE p.s_Employee_ID = s.s_Employee_ID AND p.i_Year * 12 + p.i_Month <= s.i_Year * 12 + s.i_Month), 0) AS m_Instock
FROM PR_Salary s LEFT JOIN LS_Employees e ON s.s_Employee_ID = e.s_ID
GO
-- V_Thekho_Thethanhvien: member card points and turnover: orders add, returns and gift exchanges take away (DAL_Thethanhvien.vb)
CREATE VIEW V_Thekho_Thethanhvien AS
SELECT o.MaThe AS CardNo, o.MaThe AS Card_ID, o.dt_OrderDate, o.s_Order_ID AS NumberID, ISNULL(o.Diem, 0) AS DiemCong, CAST(0 AS float) AS DiemTru,
  o.m_Ordertotal AS DsoCong, CAST(0 AS float) AS DsoTru
FROM V_FullOrder o WHERE ISNULL(o.MaThe, '') <> ''
UNION ALL
SELECT r.MaThe, r.MaThe, r.dt_ImportDate, r.s_Import_ID, 0, ISNULL(r.Diem, 0), 0, r.m_ImportTotal FROM LS_ImportReturns r WHERE ISNULL(r.MaThe, '') <> ''
UNION ALL
SELECT g.Card_ID, g.Card_ID, d.dtDate, g.Dot_ID, 0, ISNULL(g.TongDiemDoiQua, 0), 0, 0 FROM PR_DotTangqua g LEFT JOIN LS_DotTangqua d ON g.Dot_ID = d.ID
GO
-- V_DanhsachHD: e-invoices, the cancelled ones (IsDel) too, which frmVATPrints marks and filters by its state (DAL_VAT.vb)
CREATE VIEW V_DanhsachHD AS
SELECT h.*, h.NgayHoaDon AS dt_Date FROM LS_DanhsachHD h
GO
-- V_DanhsachHoadonDramevia: e-invoice headers for the invoice service (DAL_VAT.vb)
CREATE VIEW V_DanhsachHoadonDramevia AS
SELECT h.*, h.STT AS i_Ordinal, h.OrderID AS Number_ID, h.SoHieuHD AS InvSeries, h.NgayHoaDon AS dtUpload, e.s_Name AS EmpName,
  h.Company AS CompanyVAT, h.Object_Name AS ObjectNameVAT, h.Email AS EmailVAT, h.Phone AS PhoneVAT, h.Address AS AddressVAT, h.MST AS TaxCodeVAT,
  o.s_Order_ID, h.m_Discount AS Discount,
  g.reservationCode AS OrgInvTemplateNo, g.SoHD AS OrgInvNo, g.SoHieuHD AS OrgInvSeries, g.NgayHoaDon AS OrgInvDate
FROM LS_DanhsachHD h LEFT JOIN V_FullOrder o ON h.OrderID = o.s_ID LEFT JOIN LS_Employees e ON o.s_EmployeeID = e.s_ID
  LEFT JOIN LS_DanhsachHD g ON h.HisID = g.s_ID
GO
-- V_ChitietHoadonDramevia: e-invoice lines for the invoice service (DAL_VAT.vb)
CREATE VIEW V_ChitietHoadonDramevia AS
SELECT d.*, d.STT AS i_Ordinal, d.Product_ID AS ProID, d.Product_Name AS ProName, d.Qty AS f_Quantity, d.Price AS m_Price,
  d.Discount AS m_TotalDis, d.Total AS TotalAfDis, d.TotalTax AS m_Total
FROM PR_ChitietHoadon d
GO
-- v_PhieuTiepNhanBHBT_ChuaTra: warranty intake lines not yet returned to the customer (DAL_InMaintenance.vb)
CREATE VIEW v_PhieuTiepNhanBHBT_ChuaTra AS
SELECT pr.InMaintenanceId, pr.s_ID, pr.ProductId, pr.Qty - ISNULL((SELECT SUM(o.Qty) FROM PR_OutMaintenance_Detail o WHERE o.InMaintenanceId = pr.s_ID), 0) AS Qty
FROM PR_InMaintenance_Detail pr
WHERE pr.Qty > ISNULL((SELECT SUM(o.Qty) FROM PR_OutMaintenance_Detail o WHERE o.InMaintenanceId = pr.s_ID), 0)
GO
-- v_PhieuTiepNhanBHBT_ChuaTra_Supplier: warranty lines sent to suppliers and not yet back (DAL_InMaintenance_Supplier.vb)
CREATE VIEW v_PhieuTiepNhanBHBT_ChuaTra_Supplier AS
SELECT pr.InMaintenance_SupplierId, pr.s_ID, pr.ProductId, pr.Qty - ISNULL((SELECT SUM(o.Qty) FROM PR_OutMaintenance_Supplier_Detail o WHERE o.InMaintenance_SupplierId = pr.s_ID), 0) AS Qty
FROM PR_InMaintenance_Supplier_Detail pr
WHERE pr.Qty > ISNULL((SELECT SUM(o.Qty) FROM PR_OutMaintenance_Supplier_Detail o WHERE o.InMaintenance_SupplierId = pr.s_ID), 0)
GO
-- V_HisEventOrder: snapshot headers with names (DALEvent.vb)
CREATE VIEW V_HisEventOrder AS
SELECT h.*, ob.s_Object_ID AS ObjectID, ob.s_Name AS ObjName, ob.s_ObjectGroup_ID FROM HisEvent_Orders h LEFT JOIN LS_Objects ob ON h.s_ObjectID = ob.s_ID
GO
-- V_HisEventPurchaseOrders: snapshot headers with names (DALEvent.vb)
CREATE VIEW V_HisEventPurchaseOrders AS
SELECT h.*, ob.s_Object_ID AS ObjectID, ob.s_Name AS ObjName, ob.s_ObjectGroup_ID FROM HisEvent_PurchaseOrders h LEFT JOIN LS_Objects ob ON h.s_Object_ID = ob.s_ID
GO
-- V_HisEventImportReturns: snapshot headers with names (DALEvent.vb)
CREATE VIEW V_HisEventImportReturns AS
SELECT h.*, ob.s_Object_ID AS ObjectID, ob.s_Name AS ObjName, ob.s_ObjectGroup_ID FROM HisEvent_ImportReturns h LEFT JOIN LS_Objects ob ON h.s_Object_ID = ob.s_ID
GO
-- V_HisEventTrans: snapshot headers (DALEvent.vb)
CREATE VIEW V_HisEventTrans AS
SELECT h.* FROM HisEvent_Trans h
GO
-- V_HisOrder_Other: snapshot headers with names (DALEvent.vb)
CREATE VIEW V_HisOrder_Other AS
SELECT h.*, ob.s_Object_ID AS ObjectID, ob.s_Name AS ObjName, ob.s_ObjectGroup_ID FROM HisEvent_Order_Other h LEFT JOIN LS_Objects ob ON h.s_ObjectID = ob.s_ID
GO
-- V_HisEventImport_Other: snapshot headers with names (DALEvent.vb)
CREATE VIEW V_HisEventImport_Other AS
SELECT h.*, ob.s_Object_ID AS ObjectID, ob.s_Name AS ObjName, ob.s_ObjectGroup_ID FROM HisEvent_Import_Other h LEFT JOIN LS_Objects ob ON h.s_Object_ID = ob.s_ID
GO
-- V_HisEventIncome: snapshot headers with names (DALEvent.vb)
CREATE VIEW V_HisEventIncome AS
SELECT h.*, ob.s_Object_ID AS ObjectID, ob.s_Name AS ObjName, ob.s_ObjectGroup_ID FROM HisEvent_Income h LEFT JOIN LS_Objects ob ON h.s_Object_ID = ob.s_ID
GO
-- V_HisEventOutcome: snapshot headers with names (DALEvent.vb)
CREATE VIEW V_HisEventOutcome AS
SELECT h.*, ob.s_Object_ID AS ObjectID, ob.s_Name AS ObjName, ob.s_ObjectGroup_ID FROM HisEvent_Outcome h LEFT JOIN LS_Objects ob ON h.s_Object_ID = ob.s_ID
GO
-- V_HisEventImports: snapshot headers with names (DALEvent.vb)
CREATE VIEW V_HisEventImports AS
SELECT h.*, ob.s_Object_ID AS ObjectID, ob.s_Name AS ObjName, ob.s_ObjectGroup_ID FROM HisEvent_Imports h LEFT JOIN LS_Objects ob ON h.s_Object_ID = ob.s_ID
GO
-- V_HisEventOrderReturns: snapshot headers with names (DALEvent.vb)
CREATE VIEW V_HisEventOrderReturns AS
SELECT h.*, ob.s_Object_ID AS ObjectID, ob.s_Name AS ObjName, ob.s_ObjectGroup_ID FROM HisEvent_OrderReturns h LEFT JOIN LS_Objects ob ON h.s_Object_ID = ob.s_ID
GO
-- V_HisEventQuote: snapshot headers with names (DALEvent.vb)
CREATE VIEW V_HisEventQuote AS
SELECT h.*, ob.s_Object_ID AS ObjectID, ob.s_Name AS ObjName, ob.s_ObjectGroup_ID FROM HisEvent_Quote h LEFT JOIN LS_Objects ob ON h.s_Object_ID = ob.s_ID
GO
-- V_HisEvent_OrderDetail: snapshot lines with product (DALEvent.vb)
CREATE VIEW V_HisEvent_OrderDetail AS
SELECT d.*, p.s_Product_ID AS Product_IDchar, p.s_Name AS Product_Name FROM PR_HisEvent_OrderDetails d LEFT JOIN LS_Products p ON d.s_Product_ID = p.s_ID
GO
-- V_HisEventPurchaseOrderDetail: snapshot lines with product (DALEvent.vb)
CREATE VIEW V_HisEventPurchaseOrderDetail AS
SELECT d.*, p.s_Product_ID AS Product_IDchar, p.s_Name AS Product_Name FROM PR_HisEventPurchaseOrderDetails d LEFT JOIN LS_Products p ON d.s_Product_ID = p.s_ID
GO
-- V_HisEventTranDetail: snapshot lines with product (DALEvent.vb)
CREATE VIEW V_HisEventTranDetail AS
SELECT d.*, p.s_Product_ID AS Product_IDchar, p.s_Name AS Product_Name FROM PR_HisEventTransDetails d LEFT JOIN LS_Products p ON d.s_Product_ID = p.s_ID
GO
-- V_HisEventOrderDetail_Other: snapshot lines with product (DALEvent.vb)
CREATE VIEW V_HisEventOrderDetail_Other AS
SELECT d.*, p.s_Product_ID AS Product_IDchar, p.s_Name AS Product_Name FROM PR_HisEventOrderDetail_Other d LEFT JOIN LS_Products p ON d.s_Product_ID = p.s_ID
GO
-- V_HisEventImportDetail_Other: snapshot lines with product (DALEvent.vb)
CREATE VIEW V_HisEventImportDetail_Other AS
SELECT d.*, p.s_Product_ID AS Product_IDchar, p.s_Name AS Product_Name FROM PR_HisEventImportDetail_Other d LEFT JOIN LS_Products p ON d.s_Product_ID = p.s_ID
GO
