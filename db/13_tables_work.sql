-- Work tables that reports and screens fill per session (rpt*, tmp*).
-- Columns and types worked out from the SQL in the program and the Model classes.

CREATE TABLE [rpt_EmployeeCheckInOut] (
  [i_Month] int DEFAULT 0,
  [i_Year] int DEFAULT 0,
  [absent] nvarchar(255),
  [checkin] nvarchar(255),
  [EmployeeID] nvarchar(50),
  [fromDate] datetime,
  [ID] nvarchar(50),
  [toDate] datetime
)
GO

CREATE TABLE [rptDebtOver] (
  [ID] nvarchar(50),
  [NoOver] int DEFAULT 0,
  [Object_ID] nvarchar(50),
  [Over1_30] money DEFAULT 0,
  [Over31_40] money DEFAULT 0,
  [Over31_60] money DEFAULT 0,
  [Over41_60] money DEFAULT 0,
  [Over61_90] money DEFAULT 0,
  [Over90] money DEFAULT 0,
  [TotalIncome] money DEFAULT 0,
  [TotalIncomeM] money DEFAULT 0,
  [TotalOutcome] money DEFAULT 0,
  [TotalPay] money DEFAULT 0,
  [Trade] nvarchar(255),
  [TradeAll] nvarchar(255),
  [TradeLastYear] int DEFAULT 0,
  [TradeMonth] int DEFAULT 0,
  [TradeYear] int DEFAULT 0
)
GO

CREATE TABLE [rptDetailNumber] (
  [DayMonth] datetime,
  [Detail] nvarchar(255),
  [ID] nvarchar(50),
  [Instock] float DEFAULT 0,
  [KeyNumber] int DEFAULT 0,
  [Note] nvarchar(max),
  [Number] int DEFAULT 0,
  [NumberDetail] int DEFAULT 0,
  [NumberID] nvarchar(50),
  [OrderID] nvarchar(50),
  [Ref] nvarchar(255),
  [Total] money DEFAULT 0,
  [TotalOrder] money DEFAULT 0
)
GO

CREATE TABLE [rptFund] (
  [dt_DayMonth] datetime,
  [i_Type] int DEFAULT 0,
  [m_Exchange] money DEFAULT 0,
  [s_Currency] nvarchar(255),
  [s_Employee_ID] nvarchar(50),
  [s_MethodGroupID] nvarchar(50),
  [s_MethodGroupName] nvarchar(255),
  [s_MethodID] nvarchar(50),
  [s_MethodName] nvarchar(255),
  [s_MethodTU] nvarchar(255),
  [s_Name] nvarchar(255),
  [s_Note] nvarchar(max),
  [s_NumberID] nvarchar(50),
  [s_ObjectName] nvarchar(255),
  [s_Order_ID] nvarchar(50),
  [s_Payer] nvarchar(255),
  [s_ThuTamUng] nvarchar(255),
  [dayMonth] datetime,
  [Description] nvarchar(max),
  [Description02] nvarchar(max),
  [ID] nvarchar(50),
  [IDKH_s] nvarchar(255),
  [Income] money DEFAULT 0,
  [Instock] float DEFAULT 0,
  [iType] int DEFAULT 0,
  [LyDo] nvarchar(255),
  [Method] nvarchar(255),
  [MethodGroup] nvarchar(255),
  [MethodGroupName] nvarchar(255),
  [MethodName] nvarchar(255),
  [NameBank] nvarchar(255),
  [Note] nvarchar(max),
  [NumberID] nvarchar(50),
  [ObjectName] nvarchar(255),
  [Outcome] money DEFAULT 0,
  [PayerName] nvarchar(255),
  [sBankName] nvarchar(255),
  [STT] int DEFAULT 0
)
GO

CREATE TABLE [rptInstock] (
  [f_MaxDis] float DEFAULT 0,
  [f_MinDis] float DEFAULT 0,
  [s_EmployeeID] nvarchar(50),
  [CBegin] float DEFAULT 0,
  [CImport] float DEFAULT 0,
  [CInstock] float DEFAULT 0,
  [CMainImport] float DEFAULT 0,
  [COrder] float DEFAULT 0,
  [DisGroup] nvarchar(255),
  [EmpID] nvarchar(50),
  [GiaVon] money DEFAULT 0,
  [ID] nvarchar(50),
  [LoiNhuan] money DEFAULT 0,
  [Note] nvarchar(max),
  [Product_ID] nvarchar(50),
  [QBegin] float DEFAULT 0,
  [QImport] float DEFAULT 0,
  [QInstock] float DEFAULT 0,
  [QOrder] float DEFAULT 0,
  [Qty] float DEFAULT 0,
  [Store_ID] nvarchar(50),
  [STT] int DEFAULT 0,
  [SubTotal] money DEFAULT 0,
  [Tile] float DEFAULT 0,
  [TongVon] money DEFAULT 0,
  [Unit] nvarchar(255),
  [xType] int DEFAULT 0
)
GO

CREATE TABLE [rptListProduct] (
  [ID] nvarchar(50),
  [Product_ID] nvarchar(50)
)
GO

CREATE TABLE [rptNumber] (
  [f_Per] float DEFAULT 0,
  [m_Per] money DEFAULT 0,
  [s_EmployeeID] nvarchar(50),
  [s_ID] nvarchar(50),
  [s_NumberID] nvarchar(50),
  [s_Order_ID] nvarchar(50),
  [s_OutcomeID] nvarchar(50),
  [Child] nvarchar(255),
  [Commission] money DEFAULT 0,
  [DayMonth] datetime,
  [Debt] money DEFAULT 0,
  [DebtOutcome] money DEFAULT 0,
  [Description] nvarchar(max),
  [GhiChu] nvarchar(255),
  [ID] nvarchar(50),
  [IDSort] int DEFAULT 0,
  [Instock] float DEFAULT 0,
  [InstockBegin] float DEFAULT 0,
  [KeyNumber] nvarchar(50),
  [Machinhanh] int DEFAULT 0,
  [nDay] int DEFAULT 0,
  [nDayOver] int DEFAULT 0,
  [Note] nvarchar(max),
  [Number] int DEFAULT 0,
  [Number_ID] nvarchar(50),
  [NumberID] nvarchar(50),
  [Object_ID] nvarchar(50),
  [OrderID] nvarchar(50),
  [Ordinal] int DEFAULT 0,
  [Parent] nvarchar(255),
  [Pay] money DEFAULT 0,
  [Pay131] money DEFAULT 0,
  [Pay331] money DEFAULT 0,
  [PayCommission] money DEFAULT 0,
  [PayOutcome] money DEFAULT 0,
  [PayReturn] money DEFAULT 0,
  [PayReturnOutcome] money DEFAULT 0,
  [Ref] nvarchar(255),
  [ReturnCommission] money DEFAULT 0,
  [sType] nvarchar(50),
  [TotalDebt] money DEFAULT 0,
  [TotalIncome] money DEFAULT 0,
  [TotalReturn] money DEFAULT 0,
  [TypeDebt] int DEFAULT 0,
  [V_DebtBuy] money DEFAULT 0,
  [V_DebtBuy2] money DEFAULT 0,
  [V_FullOrder] nvarchar(255)
)
GO

CREATE TABLE [rptPrint_New] (
  [Ordinal] int DEFAULT 0
)
GO

CREATE TABLE [rptProduct_Order_ImportDetail] (
  [Exchange] float DEFAULT 0,
  [ID] nvarchar(50),
  [ImportDetailID] nvarchar(50),
  [MaNghiepvu] nvarchar(255),
  [NumberDetailID] nvarchar(50),
  [NumberID] nvarchar(50),
  [PriceImport] money DEFAULT 0,
  [PriceOrder] money DEFAULT 0,
  [Product_ID] nvarchar(50),
  [Product_Key] nvarchar(50),
  [Product_Name] nvarchar(255),
  [Qty] float DEFAULT 0,
  [Unit] nvarchar(255)
)
GO

CREATE TABLE [rptProductOrder] (
  [dt_OrderDate] datetime,
  [f_Discount] float DEFAULT 0,
  [f_Discount2] float DEFAULT 0,
  [f_Per] float DEFAULT 0,
  [f_VAT] float DEFAULT 0,
  [i_IDSort] int DEFAULT 0,
  [m_Balance] money DEFAULT 0,
  [m_Discount] money DEFAULT 0,
  [m_Return] money DEFAULT 0,
  [s_EmployeeID] nvarchar(50),
  [s_ID] nvarchar(50),
  [s_ItemID] nvarchar(50),
  [s_ItemName] nvarchar(255),
  [s_Note] nvarchar(max),
  [s_Note2] nvarchar(max),
  [s_ObjectID] nvarchar(50),
  [s_Order_ID] nvarchar(50),
  [s_Store_ID] nvarchar(50),
  [Child] nvarchar(255),
  [Exchange] float DEFAULT 0,
  [Group_ID] nvarchar(50),
  [ID] nvarchar(50),
  [IDDetail] nvarchar(255),
  [IsTotal] bit DEFAULT 0,
  [KeyNumber] int DEFAULT 0,
  [Manghiepvu] nvarchar(255),
  [Object_ID] nvarchar(50),
  [Parent] nvarchar(255),
  [Price] money DEFAULT 0,
  [Product_ID] nvarchar(50),
  [Product_Name] nvarchar(255),
  [ProductKey] nvarchar(50),
  [ProName] nvarchar(255),
  [Qty] float DEFAULT 0,
  [QtyReturn] float DEFAULT 0,
  [Ref] nvarchar(255),
  [Store_Des] nvarchar(255),
  [Store_Name] nvarchar(255),
  [Total] money DEFAULT 0,
  [TotalImport] money DEFAULT 0,
  [TotalOrder] money DEFAULT 0,
  [Unit] nvarchar(255)
)
GO

CREATE TABLE [rptTotal] (
  [ID] nvarchar(50),
  [Note] nvarchar(max),
  [Ordinal] int DEFAULT 0,
  [Total] money DEFAULT 0
)
GO

CREATE TABLE [rptTotalDetail] (
  [ID] nvarchar(50),
  [IDTotal] int DEFAULT 0,
  [Note] nvarchar(max),
  [Ordinal] int DEFAULT 0,
  [Ref] nvarchar(255),
  [Total] money DEFAULT 0
)
GO

CREATE TABLE [rptTotalOrderProduct] (
  [f_Per] float DEFAULT 0,
  [m_Balance] money DEFAULT 0,
  [m_Discount] money DEFAULT 0,
  [m_DisReturn] money DEFAULT 0,
  [m_Per] money DEFAULT 0,
  [m_Return] money DEFAULT 0,
  [s_ID] nvarchar(50),
  [ID] nvarchar(50),
  [Object_ID] nvarchar(50),
  [Product_ID] nvarchar(50),
  [Qty] float DEFAULT 0,
  [QtyReturn] float DEFAULT 0,
  [Total] money DEFAULT 0,
  [TotalImport] money DEFAULT 0,
  [TotalOrder] money DEFAULT 0,
  [Unit] nvarchar(255)
)
GO

CREATE TABLE [rptVonKinhDoanh] (
  [Giatrihangton] money DEFAULT 0,
  [ID] nvarchar(50),
  [Instock] float DEFAULT 0,
  [Nophaithu] money DEFAULT 0,
  [Nophaitra] money DEFAULT 0,
  [Quytienmat] money DEFAULT 0,
  [sp_TinhLoiNhuanKinhDoanh] money DEFAULT 0,
  [TongSodutaikhoan] money DEFAULT 0,
  [vondauky] nvarchar(255)
)
GO

CREATE TABLE [tmpEmployeeSelected] (
  [Emp_ID] nvarchar(50),
  [ID] nvarchar(50),
  [IsSelect] bit DEFAULT 0
)
GO

CREATE TABLE [tmpImportExecl] (
  [Product_ID] nvarchar(50)
)
GO

CREATE TABLE [tmpObjSelected] (
  [ID] nvarchar(50),
  [Object_ID] nvarchar(50),
  [thu] money DEFAULT 0
)
GO

CREATE TABLE [tmpObjSupSelected] (
  [ID] nvarchar(50),
  [Object_ID] nvarchar(50)
)
GO

CREATE TABLE [tmpProductGroupSelected] (
  [ID] nvarchar(50),
  [IsSelect] bit DEFAULT 0,
  [ProductGroup_ID] nvarchar(50)
)
GO

CREATE TABLE [TmpProductOrderTotal] (
  [s_ID] nvarchar(50),
  [Number_ID] nvarchar(50),
  [Product_ID] nvarchar(50),
  [Qty] float DEFAULT 0
)
GO

CREATE TABLE [tmpProductSelected] (
  [s_ProductGroupID] nvarchar(50),
  [ID] nvarchar(50),
  [IsSelect] bit DEFAULT 0,
  [Product_ID] nvarchar(50)
)
GO

CREATE TABLE [TmpQuidoiDVT] (
  [Detail_ID] nvarchar(50),
  [dtCreate] datetime DEFAULT GETDATE(),
  [Ex1] float DEFAULT 0,
  [Ex2] float DEFAULT 0,
  [Ex3] float DEFAULT 0,
  [Ex4] float DEFAULT 0,
  [Ex5] float DEFAULT 0,
  [Number_ID] nvarchar(50),
  [Q1] float DEFAULT 0,
  [Q2] float DEFAULT 0,
  [Q3] float DEFAULT 0,
  [Q4] float DEFAULT 0,
  [Q5] float DEFAULT 0,
  [U1] nvarchar(255),
  [U2] nvarchar(255),
  [U3] nvarchar(255),
  [U4] nvarchar(255),
  [U5] nvarchar(255)
)
GO

CREATE TABLE [tmpStoreSelected] (
  [ID] nvarchar(50),
  [IsSelect] bit DEFAULT 0,
  [Store_ID] nvarchar(50)
)
GO
