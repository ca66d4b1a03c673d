-- Master data tables (lists: products, objects, stores, prices, discounts ...) and their PR_ detail tables.
-- Columns and types worked out from the SQL in the program and the Model classes.

CREATE TABLE [LS_Banks] (
  [s_ID] nvarchar(50) NOT NULL PRIMARY KEY,
  [i_Currency] nvarchar(50),
  [i_Ordinal] int IDENTITY(1,1) NOT NULL,
  [m_Balance] money DEFAULT 0,
  [m_Begin] money DEFAULT 0,
  [s_Address] nvarchar(max),
  [s_Bank_ID] nvarchar(50),
  [s_Name] nvarchar(255),
  [s_Note] nvarchar(max)
)
GO

CREATE TABLE [LS_BranchProduct] (
  [s_ID] nvarchar(50) NOT NULL PRIMARY KEY,
  [i_Ordinal] int IDENTITY(1,1) NOT NULL,
  [s_BranchProduct_ID] nvarchar(50),
  [s_Name] nvarchar(255),
  [s_Note] nvarchar(max)
)
GO

CREATE TABLE [Ls_Chinhanh] (
  [Address] nvarchar(max),
  [Code] nvarchar(50),
  [ID] int DEFAULT 0,
  [Name] nvarchar(255),
  [Note] nvarchar(max),
  [Phone1] nvarchar(50),
  [Phone2] nvarchar(50)
)
GO

CREATE TABLE [LS_Color] (
  [s_ID] nvarchar(50) NOT NULL PRIMARY KEY,
  [s_Name] nvarchar(255),
  [s_Note] nvarchar(max),
  [Valid] bit DEFAULT 0
)
GO

CREATE TABLE [LS_Contacts] (
  [s_ID] nvarchar(50) NOT NULL PRIMARY KEY,
  [i_ContactType_ID] int DEFAULT 0,
  [i_Department_ID] int DEFAULT 0,
  [i_Ordinal] int IDENTITY(1,1) NOT NULL,
  [i_Position_ID] int DEFAULT 0,
  [s_Address] nvarchar(max),
  [s_Contact_ID] nvarchar(50),
  [s_DistrictID] nvarchar(50),
  [s_Email] nvarchar(255),
  [s_Fax] nvarchar(255),
  [s_Name] nvarchar(255),
  [s_Note] nvarchar(max),
  [s_Object_ID] nvarchar(50),
  [s_Phone1] nvarchar(255),
  [s_Phone2] nvarchar(255)
)
GO

CREATE TABLE [LS_ContactType] (
  [i_ID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
  [s_Name] nvarchar(255),
  [s_Note] nvarchar(max)
)
GO

CREATE TABLE [Ls_Counter] (
  [s_ID] nvarchar(50) NOT NULL PRIMARY KEY,
  [CreatedDate] datetime,
  [Descr] nvarchar(max),
  [EmployeeID] nvarchar(50),
  [ID] nvarchar(50),
  [IsDelOrder] bit DEFAULT 0,
  [IsUpdateOrder] bit DEFAULT 0,
  [name] nvarchar(255),
  [Ordinal] int DEFAULT 0,
  [PWD] nvarchar(255),
  [Store_ID] nvarchar(50),
  [Validdate] datetime,
  [Validity] bit DEFAULT 0
)
GO

CREATE TABLE [LS_Currency] (
  [i_ID] nvarchar(50) NOT NULL PRIMARY KEY,
  [b_IsSys] bit DEFAULT 0,
  [m_Begin] money DEFAULT 0,
  [m_Exchange] money DEFAULT 0,
  [m_Instock] money DEFAULT 0,
  [s_Name] nvarchar(255),
  [s_Note] nvarchar(max),
  [IDKH_s] nvarchar(255),
  [OrderNo_i] int DEFAULT 0
)
GO

CREATE TABLE [LS_Department] (
  [i_ID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
  [s_Name] nvarchar(255),
  [s_Note] nvarchar(max)
)
GO

CREATE TABLE [LS_Discount] (
  [s_ID] nvarchar(50) NOT NULL PRIMARY KEY,
  [b_Valid] bit DEFAULT 0,
  [d_FromDate] datetime,
  [d_ToDate] datetime,
  [i_Ordinal] int IDENTITY(1,1) NOT NULL,
  [s_Name] nvarchar(255),
  [s_Note] nvarchar(max)
)
GO

CREATE TABLE [LS_Discount_Product] (
  [s_ID] nvarchar(50) NOT NULL PRIMARY KEY,
  [b_Valid] bit DEFAULT 0,
  [d_FromDate] datetime,
  [d_ToDate] datetime,
  [i_Ordinal] int IDENTITY(1,1) NOT NULL,
  [s_Name] nvarchar(255),
  [s_Note] nvarchar(max),
  [isSale] bit DEFAULT 0
)
GO

CREATE TABLE [LS_Discount_ProductSub] (
  [s_ID] nvarchar(50) NOT NULL PRIMARY KEY,
  [b_Valid] bit DEFAULT 0,
  [d_FromDate] datetime,
  [d_ToDate] datetime,
  [i_Ordinal] int IDENTITY(1,1) NOT NULL,
  [s_Name] nvarchar(255),
  [s_Note] nvarchar(max),
  [s_ObjectID] nvarchar(50)
)
GO

CREATE TABLE [LS_DiscountSub] (
  [s_ID] nvarchar(50) NOT NULL PRIMARY KEY,
  [b_Valid] bit DEFAULT 0,
  [d_FromDate] datetime,
  [d_ToDate] datetime,
  [i_Ordinal] int IDENTITY(1,1) NOT NULL,
  [s_Name] nvarchar(255),
  [s_Note] nvarchar(max),
  [s_ObjectID] nvarchar(50)
)
GO

CREATE TABLE [LS_Districts] (
  [s_ID] nvarchar(50) NOT NULL PRIMARY KEY,
  [i_Ordinal] int DEFAULT 0,
  [s_District_ID] nvarchar(50),
  [s_Name] nvarchar(255),
  [s_Note] nvarchar(max),
  [s_Province_ID] nvarchar(50)
)
GO

CREATE TABLE [Ls_DotTangqua] (
  [dtDate] datetime,
  [fromDate] datetime,
  [ID] int DEFAULT 0,
  [Note] nvarchar(max),
  [toDate] datetime
)
GO

CREATE TABLE [Ls_DVSC] (
  [ChiphiNV] float DEFAULT 0,
  [ID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
  [Name] nvarchar(255),
  [Price] money DEFAULT 0
)
GO

CREATE TABLE [LS_EDiscountGroup] (
  [s_ID] nvarchar(50) NOT NULL PRIMARY KEY,
  [i_DisGroupID] int DEFAULT 0,
  [s_Note] nvarchar(max)
)
GO

CREATE TABLE [LS_Employees] (
  [s_ID] nvarchar(50) NOT NULL PRIMARY KEY,
  [b_IsActive] bit DEFAULT 0,
  [b_IsSales] bit DEFAULT 0,
  [b_Sex] bit DEFAULT 0,
  [dt_Create] datetime DEFAULT GETDATE(),
  [dt_DaysToWork] datetime,
  [dt_DOB] datetime,
  [dt_Holidays] datetime,
  [dt_LastUpdate] datetime,
  [i_Month] int DEFAULT 0,
  [i_NofDay] int DEFAULT 0,
  [i_Ordinal] int DEFAULT 0,
  [i_Position] int DEFAULT 0,
  [i_year] int DEFAULT 0,
  [im_Photo] image,
  [m_BasicSalary] money DEFAULT 0,
  [m_BeginDebt] money DEFAULT 0,
  [m_FixSalary] money DEFAULT 0,
  [m_Salary] money DEFAULT 0,
  [m_SalaryOf] money DEFAULT 0,
  [s_Address] nvarchar(max),
  [s_Currency1] nvarchar(255),
  [s_Currency2] nvarchar(255),
  [s_Email] nvarchar(255),
  [s_Employee_ID] nvarchar(50),
  [s_Name] nvarchar(255),
  [s_Note] nvarchar(max),
  [s_Phone1] nvarchar(255),
  [s_Phone2] nvarchar(255),
  [s_Reason] nvarchar(max),
  [s_UserCreate] nvarchar(255),
  [s_UserEdit] nvarchar(255),
  [isBasis] bit DEFAULT 0
)
GO

CREATE TABLE [LS_gift] (
  [s_ID] nvarchar(50) NOT NULL PRIMARY KEY,
  [dt_Create] datetime DEFAULT GETDATE(),
  [dt_DayMonth] datetime,
  [dt_LastUpdate] datetime,
  [i_Qty] int DEFAULT 0,
  [m_Value] money DEFAULT 0,
  [s_Note] nvarchar(max),
  [s_NumberID] nvarchar(50),
  [s_UserCreate] nvarchar(255),
  [s_UserEdit] nvarchar(255),
  [dtFrom] datetime,
  [dtTo] datetime,
  [isValue] bit DEFAULT 0
)
GO

CREATE TABLE [LS_LevelGroup] (
  [ID] nvarchar(50),
  [Name] nvarchar(255)
)
GO

CREATE TABLE [LS_LevelProduct] (
  [s_ID] nvarchar(50) NOT NULL PRIMARY KEY,
  [i_Level] int DEFAULT 0,
  [i_Ordinal] int DEFAULT 0,
  [s_Color_ID] nvarchar(50),
  [s_Group_ID] nvarchar(50),
  [s_Level_ID] nvarchar(50),
  [s_Name] nvarchar(255),
  [s_Note] nvarchar(max),
  [ID] nvarchar(50),
  [Valid] bit DEFAULT 0
)
GO

CREATE TABLE [Ls_Loaithe] (
  [diemquidoi] float DEFAULT 0,
  [doanhso] float DEFAULT 0,
  [Ex] float DEFAULT 0,
  [fDis] float DEFAULT 0,
  [fromDate] datetime,
  [giamhanghoa] bit DEFAULT 0,
  [ID] int DEFAULT 0,
  [mDis] money DEFAULT 0,
  [motlan] bit DEFAULT 0,
  [Name] nvarchar(255),
  [Note] nvarchar(max),
  [tichdiem] bit DEFAULT 0,
  [toDate] datetime,
  [Valid] bit DEFAULT 0
)
GO

CREATE TABLE [LS_Nationalities] (
  [s_ID] nvarchar(50) NOT NULL PRIMARY KEY,
  [i_Ordinal] int DEFAULT 0,
  [s_Name] nvarchar(255),
  [s_Nation_ID] nvarchar(50),
  [s_Note] nvarchar(max),
  [s_SName] nvarchar(255)
)
GO

CREATE TABLE [LS_ObjectGroups] (
  [s_ID] nvarchar(50) NOT NULL PRIMARY KEY,
  [i_Ordinal] int IDENTITY(1,1) NOT NULL,
  [s_Name] nvarchar(255),
  [s_Note] nvarchar(max),
  [s_ObjectGroup_ID] nvarchar(50),
  [s_PriceLevel] nvarchar(255)
)
GO

CREATE TABLE [Ls_Objects] (
  [s_ID] nvarchar(50) NOT NULL PRIMARY KEY,
  [b_Customer] bit DEFAULT 0,
  [b_isSend] bit DEFAULT 0,
  [b_Supplier] bit DEFAULT 0,
  [b_Valid] bit DEFAULT 0,
  [dt_Create] datetime DEFAULT GETDATE(),
  [dt_DateSend] datetime,
  [dt_LastUpdate] datetime,
  [f_Discount] float DEFAULT 0,
  [f_DiscountProduct] float DEFAULT 0,
  [i_Ordinal] int IDENTITY(1,1) NOT NULL,
  [i_Payment] int DEFAULT 0,
  [m_CurIncome] money DEFAULT 0,
  [m_CurOutcome] money DEFAULT 0,
  [m_DebtLimit] money DEFAULT 0,
  [m_FirstIncome] money DEFAULT 0,
  [m_FirstOutcome] money DEFAULT 0,
  [m_PrepayCus] money DEFAULT 0,
  [m_PrepaySup] money DEFAULT 0,
  [s_Address] nvarchar(max),
  [s_Address1] nvarchar(max),
  [s_Currency] nvarchar(255),
  [s_District_ID] nvarchar(50),
  [s_Email] nvarchar(255),
  [s_Employee_ID] nvarchar(50),
  [s_Fax] nvarchar(255),
  [s_Name] nvarchar(255),
  [s_Note] nvarchar(max),
  [s_Object_ID] nvarchar(50),
  [s_ObjectGroup_ID] nvarchar(50),
  [s_PaymentTerm] nvarchar(255),
  [s_Phone1] nvarchar(255),
  [s_Phone2] nvarchar(255),
  [s_PriceLevel_ID] nvarchar(50),
  [s_TaxNo] nvarchar(255),
  [s_UserCreate] nvarchar(255),
  [s_UserEdit] nvarchar(255),
  [s_Website] nvarchar(255),
  [BeginCommision] float DEFAULT 0,
  [CCCD] nvarchar(255),
  [Company] nvarchar(255),
  [DOB] datetime,
  [Instock_Deposit_Income] money DEFAULT 0,
  [Instock_Deposit_Outcome] money DEFAULT 0,
  [IsAlertDOB] bit DEFAULT 0,
  [Machinhanh] int DEFAULT 0,
  [NameEng] nvarchar(255),
  [RouterId] nvarchar(50)
)
GO

CREATE TABLE [LS_OtherIncome] (
  [i_ID] nvarchar(50) NOT NULL PRIMARY KEY,
  [b_HideInReport] bit DEFAULT 0,
  [s_name] nvarchar(255),
  [s_note] nvarchar(max),
  [s_Uplevel] nvarchar(255),
  [idkh] nvarchar(255),
  [orderno_i] int DEFAULT 0
)
GO

CREATE TABLE [LS_OtherOutcome] (
  [s_ID] nvarchar(50) NOT NULL PRIMARY KEY,
  [b_HideInReport] bit DEFAULT 0,
  [s_IDKH] nvarchar(255),
  [s_Name] nvarchar(255),
  [s_Note] nvarchar(max),
  [s_Uplevel] nvarchar(255),
  [OrderNo_i] int DEFAULT 0
)
GO

CREATE TABLE [LS_PaymentImport] (
  [i_ID] nvarchar(50) NOT NULL PRIMARY KEY,
  [b_Customer] bit DEFAULT 0,
  [b_Supplier] bit DEFAULT 0,
  [s_Name] nvarchar(255),
  [s_Note] nvarchar(max),
  [IDKH_s] nvarchar(255),
  [OrderNo_i] int DEFAULT 0
)
GO

CREATE TABLE [Ls_PaymentOrder] (
  [i_ID] nvarchar(50) NOT NULL PRIMARY KEY,
  [b_Customer] bit DEFAULT 0,
  [b_Supplier] bit DEFAULT 0,
  [s_Name] nvarchar(255),
  [s_Note] nvarchar(max),
  [IDKH_s] nvarchar(255),
  [OrderNo_i] int DEFAULT 0
)
GO

CREATE TABLE [LS_PaymentTerm] (
  [s_ID] nvarchar(50) NOT NULL PRIMARY KEY,
  [f_Discount] float DEFAULT 0,
  [i_DayNum] int DEFAULT 0,
  [i_PrepaidDay] int DEFAULT 0,
  [s_Name] nvarchar(255),
  [s_Note] nvarchar(max),
  [IDKH_s] nvarchar(255),
  [OrderNo_i] int DEFAULT 0
)
GO

CREATE TABLE [LS_Position] (
  [i_ID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
  [s_Name] nvarchar(255),
  [s_Note] nvarchar(max)
)
GO

CREATE TABLE [Ls_PriceLevel] (
  [s_ID] nvarchar(50) NOT NULL PRIMARY KEY,
  [b_Increase] bit DEFAULT 0,
  [b_Type] bit DEFAULT 0,
  [f_Percent] float DEFAULT 0,
  [i_Cost] int DEFAULT 0,
  [s_Name] nvarchar(255),
  [s_PriceLevel] nvarchar(255),
  [isActive] bit DEFAULT 0
)
GO

CREATE TABLE [LS_ProductGroups] (
  [s_ID] nvarchar(50) NOT NULL PRIMARY KEY,
  [i_FormatCur] int DEFAULT 0,
  [i_Ordinal] int IDENTITY(1,1) NOT NULL,
  [s_BranchID] nvarchar(50),
  [s_Name] nvarchar(255),
  [s_Note] nvarchar(max),
  [s_ProductGroup_ID] nvarchar(50),
  [CK] bit DEFAULT 0
)
GO

CREATE TABLE [Ls_Products] (
  [s_ID] nvarchar(50) NOT NULL PRIMARY KEY,
  [b_isEndProduct] bit DEFAULT 0,
  [b_IsMaterial] bit DEFAULT 0,
  [b_IsSend] bit DEFAULT 0,
  [b_IsService] bit DEFAULT 0,
  [b_isTax] bit DEFAULT 0,
  [b_Stock] bit DEFAULT 0,
  [b_Visible] bit DEFAULT 0,
  [dt_Create] datetime DEFAULT GETDATE(),
  [dt_LastUpdate] datetime,
  [f_Discount] float DEFAULT 0,
  [f_Discount2] float DEFAULT 0,
  [f_DiscountBuy] float DEFAULT 0,
  [f_MaxInstock] float DEFAULT 0,
  [f_MinInstock] float DEFAULT 0,
  [f_NumEndPro] float DEFAULT 0,
  [f_taxExcise] float DEFAULT 0,
  [f_taxImport] float DEFAULT 0,
  [f_taxVAT] float DEFAULT 0,
  [f_TemplNum] float DEFAULT 0,
  [f_UnitPrice] float DEFAULT 0,
  [i_nOrverDate] int DEFAULT 0,
  [i_Ordinal] int IDENTITY(1,1) NOT NULL,
  [m_UnitPrice] money DEFAULT 0,
  [m_UnitPurchase] money DEFAULT 0,
  [s_Color] nvarchar(255),
  [s_Color_ID] nvarchar(50),
  [s_Level_ID] nvarchar(50),
  [s_Name] nvarchar(255),
  [s_Note] nvarchar(max),
  [s_NoteImport] nvarchar(max),
  [s_NoteOrder] nvarchar(max),
  [s_NoteTemp] nvarchar(max),
  [s_Object_ID] nvarchar(50),
  [s_Product_ID] nvarchar(50),
  [s_ProductGroupID] nvarchar(50),
  [s_Quantification] nvarchar(255),
  [s_SName] nvarchar(255),
  [s_Specification] nvarchar(255),
  [s_Unit] nvarchar(255),
  [s_UserCreate] nvarchar(255),
  [s_UserEdit] nvarchar(255),
  [DisEmp] float DEFAULT 0,
  [GiavonBQGQ] money DEFAULT 0,
  [IsMobi] bit DEFAULT 0,
  [isSerial] bit DEFAULT 0,
  [ItemCode] nvarchar(50),
  [NameEng] nvarchar(255),
  [dt_DateSend] datetime
)
GO

CREATE TABLE [LS_Provinces] (
  [s_ID] nvarchar(50) NOT NULL PRIMARY KEY,
  [i_Ordinal] int DEFAULT 0,
  [s_Name] nvarchar(255),
  [s_Nation_ID] nvarchar(50),
  [s_Note] nvarchar(max),
  [s_Province_ID] nvarchar(50)
)
GO

CREATE TABLE [Ls_Quatang] (
  [ID] int DEFAULT 0,
  [KH] float DEFAULT 0,
  [Name] nvarchar(255),
  [Note] nvarchar(max),
  [NV] bit DEFAULT 0
)
GO

CREATE TABLE [Ls_Router] (
  [ID] int DEFAULT 0,
  [Name] nvarchar(255)
)
GO

CREATE TABLE [Ls_Shift] (
  [s_ID] nvarchar(50) NOT NULL PRIMARY KEY,
  [b_Valid] bit DEFAULT 0,
  [dt_fromTime] datetime,
  [dt_toTime] datetime,
  [s_Name] nvarchar(255)
)
GO

CREATE TABLE [Ls_Stores] (
  [s_ID] nvarchar(50) NOT NULL PRIMARY KEY,
  [i_Ordinal] int IDENTITY(1,1) NOT NULL,
  [s_Address] nvarchar(max),
  [s_Name] nvarchar(255),
  [s_Note] nvarchar(max),
  [s_Phone] nvarchar(255),
  [s_Store_ID] nvarchar(50),
  [Machinhanh] int DEFAULT 0
)
GO

CREATE TABLE [Ls_The] (
  [Diem] float DEFAULT 0,
  [DiemDK] float DEFAULT 0,
  [Doanhso] float DEFAULT 0,
  [DoanhSoDK] money DEFAULT 0,
  [Dotnangcap] nvarchar(255),
  [dtInvalid] datetime,
  [dtUpdate] datetime,
  [ID] nvarchar(50),
  [Ngaynangcap] datetime,
  [ngayReset] datetime,
  [Object_ID] nvarchar(50),
  [Type_ID] nvarchar(50),
  [Valid] bit DEFAULT 0
)
GO

CREATE TABLE [Ls_TypeCard] (
  [s_ID] nvarchar(50) NOT NULL DEFAULT NEWID() PRIMARY KEY,
  [i_Ordinal] int DEFAULT 0,
  [s_Name] nvarchar(255)
)
GO

CREATE TABLE [ls_Units] (
  [s_ID] nvarchar(50) NOT NULL PRIMARY KEY,
  [s_Name] nvarchar(255),
  [Note] nvarchar(max),
  [Ordinal] int DEFAULT 0
)
GO

CREATE TABLE [PR_DetailMaterials] (
  [s_ID] nvarchar(50) NOT NULL PRIMARY KEY,
  [m_Price] money DEFAULT 0,
  [s_Store_ID] nvarchar(50),
  [Exchange] float DEFAULT 0,
  [IDSort] int DEFAULT 0,
  [ImportDetail_ID] nvarchar(50),
  [InitQty] float DEFAULT 0,
  [Note] nvarchar(max),
  [Product_ID] nvarchar(50),
  [Qty] float DEFAULT 0,
  [Unit] nvarchar(255)
)
GO

CREATE TABLE [PR_Discount_ProductDetail] (
  [s_ID] nvarchar(50) NOT NULL PRIMARY KEY,
  [b_Norms] bit DEFAULT 0,
  [f_PromotionalQuantity] float DEFAULT 0,
  [f_Quantity] float DEFAULT 0,
  [i_Ordinal] int IDENTITY(1,1) NOT NULL,
  [s_Discount_ID] nvarchar(50),
  [s_Note] nvarchar(max),
  [s_Product_ID] nvarchar(50)
)
GO

CREATE TABLE [PR_Discount_ProductDetail_Enclose] (
  [s_ID] nvarchar(50) NOT NULL DEFAULT NEWID() PRIMARY KEY,
  [f_EncloseQuantity] float DEFAULT 0,
  [i_Ordinal] int IDENTITY(1,1) NOT NULL,
  [s_DiscountDetail_ID] nvarchar(50),
  [s_EncloseProduct_ID] nvarchar(50),
  [s_Note] nvarchar(max),
  [s_Product_ID] nvarchar(50)
)
GO

CREATE TABLE [PR_Discount_ProductDetail_EncloseSub] (
  [i_Ordinal] int IDENTITY(1,1) NOT NULL,
  [s_ID] nvarchar(50) NOT NULL PRIMARY KEY,
  [f_EncloseQuantity] float DEFAULT 0,
  [s_DiscountDetail_ID] nvarchar(50),
  [s_EncloseProduct_ID] nvarchar(50),
  [s_Note] nvarchar(max),
  [s_Product_ID] nvarchar(50)
)
GO

CREATE TABLE [PR_Discount_ProductDetail_Level] (
  [s_ID] nvarchar(50) NOT NULL DEFAULT NEWID() PRIMARY KEY,
  [f_Percentage] float DEFAULT 0,
  [f_PromotionalQuantity] float DEFAULT 0,
  [i_Ordinal] int IDENTITY(1,1) NOT NULL,
  [m_Discount] money DEFAULT 0,
  [m_MinRevenue] money DEFAULT 0,
  [s_DiscountDetail_ID] nvarchar(50),
  [s_Note] nvarchar(max)
)
GO

CREATE TABLE [PR_Discount_ProductDetail_LevelSub] (
  [s_ID] nvarchar(50) NOT NULL PRIMARY KEY,
  [f_Percentage] float DEFAULT 0,
  [f_PromotionalQuantity] float DEFAULT 0,
  [i_Ordinal] int IDENTITY(1,1) NOT NULL,
  [m_Discount] money DEFAULT 0,
  [m_MinRevenue] money DEFAULT 0,
  [s_DiscountDetail_ID] nvarchar(50),
  [s_Note] nvarchar(max)
)
GO

CREATE TABLE [PR_Discount_ProductDetailSub] (
  [s_ID] nvarchar(50) NOT NULL PRIMARY KEY,
  [b_Norms] bit DEFAULT 0,
  [f_PromotionalQuantity] float DEFAULT 0,
  [f_Quantity] float DEFAULT 0,
  [i_Ordinal] int IDENTITY(1,1) NOT NULL,
  [s_Discount_ID] nvarchar(50),
  [s_Note] nvarchar(max),
  [s_Product_ID] nvarchar(50)
)
GO

CREATE TABLE [PR_DiscountDetail] (
  [s_ID] nvarchar(50) NOT NULL PRIMARY KEY,
  [f_Percentage] float DEFAULT 0,
  [i_Ordinal] int IDENTITY(1,1) NOT NULL,
  [m_Discount] money DEFAULT 0,
  [m_MinRevenue] money DEFAULT 0,
  [s_Discount_ID] nvarchar(50),
  [s_Note] nvarchar(max)
)
GO

CREATE TABLE [PR_DiscountDetail_Enclose] (
  [s_ID] nvarchar(50) NOT NULL PRIMARY KEY,
  [f_Quantity] float DEFAULT 0,
  [i_Ordinal] int IDENTITY(1,1) NOT NULL,
  [m_MinRevenue] money DEFAULT 0,
  [s_DiscountDetail_ID] nvarchar(50),
  [s_Note] nvarchar(max),
  [s_Product_ID] nvarchar(50)
)
GO

CREATE TABLE [PR_DiscountDetail_EncloseSub] (
  [i_Ordinal] int IDENTITY(1,1) NOT NULL,
  [s_ID] nvarchar(50) NOT NULL PRIMARY KEY,
  [f_Quantity] float DEFAULT 0,
  [s_DiscountDetail_ID] nvarchar(50),
  [s_Note] nvarchar(max),
  [s_Product_ID] nvarchar(50)
)
GO

CREATE TABLE [PR_DiscountDetailSub] (
  [s_ID] nvarchar(50) NOT NULL PRIMARY KEY,
  [f_Percentage] float DEFAULT 0,
  [i_Ordinal] int IDENTITY(1,1) NOT NULL,
  [m_Discount] money DEFAULT 0,
  [m_MinRevenue] money DEFAULT 0,
  [s_Discount_ID] nvarchar(50),
  [s_Note] nvarchar(max)
)
GO

CREATE TABLE [PR_DotTangqua] (
  [Card_ID] nvarchar(50),
  [Diem] float DEFAULT 0,
  [Doiqua] bit DEFAULT 0,
  [Dot_ID] nvarchar(50),
  [IDSort] int DEFAULT 0,
  [Note] nvarchar(max),
  [Object_ID] nvarchar(50),
  [Quatang_ID] nvarchar(50),
  [Slg] float DEFAULT 0,
  [Tiencantru] money DEFAULT 0,
  [TongDiemDoiQua] float DEFAULT 0
)
GO

CREATE TABLE [Pr_EDiscount] (
  [i_IDSort] int IDENTITY(1,1) NOT NULL,
  [s_ID] nvarchar(50) NOT NULL PRIMARY KEY,
  [f_MaxDis] float DEFAULT 0,
  [f_MinDis] float DEFAULT 0,
  [f_PerDis] float DEFAULT 0,
  [i_cycleID] int DEFAULT 0,
  [s_DiscountGroup_ID] nvarchar(50),
  [s_EmployeeID] nvarchar(50),
  [s_Note] nvarchar(max)
)
GO

CREATE TABLE [PR_EDiscountGroup_Detail] (
  [i_IDSort] int IDENTITY(1,1) NOT NULL,
  [s_ID] nvarchar(50) NOT NULL PRIMARY KEY,
  [s_DisGroupID] nvarchar(50),
  [s_ProGroupID] nvarchar(50)
)
GO

CREATE TABLE [PR_Employee_Discount] (
  [s_ID] nvarchar(50) NOT NULL PRIMARY KEY,
  [b_Valid] bit DEFAULT 0,
  [d_FromDate] datetime,
  [d_ToDate] datetime,
  [i_Ordinal] int IDENTITY(1,1) NOT NULL,
  [s_Employee_ID] nvarchar(50),
  [s_Name] nvarchar(255),
  [s_Note] nvarchar(max)
)
GO

CREATE TABLE [PR_Employee_DiscountDetail] (
  [s_ID] nvarchar(50) NOT NULL PRIMARY KEY,
  [f_Percentage] float DEFAULT 0,
  [f_Quantity] float DEFAULT 0,
  [i_Ordinal] int IDENTITY(1,1) NOT NULL,
  [s_Discount_ID] nvarchar(50),
  [s_Note] nvarchar(max),
  [s_Product_ID] nvarchar(50)
)
GO

CREATE TABLE [PR_Employee_DiscountLevel] (
  [s_ID] nvarchar(50) NOT NULL PRIMARY KEY,
  [f_Percentage] float DEFAULT 0,
  [i_IDSort] int DEFAULT 0,
  [m_MinRevenue] money DEFAULT 0,
  [s_Discount_ID] nvarchar(50),
  [s_Note] nvarchar(max)
)
GO

CREATE TABLE [Pr_GiftDetail] (
  [s_ID] nvarchar(50) NOT NULL PRIMARY KEY,
  [s_GiftID] nvarchar(50),
  [s_Note] nvarchar(max),
  [s_NumberID] nvarchar(50)
)
GO

CREATE TABLE [PR_Hanghoagiam] (
  [Loaithe_ID] nvarchar(50),
  [mDis] money DEFAULT 0,
  [Note] nvarchar(max),
  [Ordinal] int DEFAULT 0,
  [Per] float DEFAULT 0,
  [Product_ID] nvarchar(50)
)
GO

CREATE TABLE [PR_HisPriceNear] (
  [dt_OrderDate] datetime,
  [f_Discount] float DEFAULT 0,
  [f_Per] float DEFAULT 0,
  [f_Quantity] float DEFAULT 0,
  [m_Discount] money DEFAULT 0,
  [m_price] money DEFAULT 0,
  [s_ObjectID] nvarchar(50),
  [s_Product_ID] nvarchar(50),
  [s_Unit] nvarchar(255)
)
GO

CREATE TABLE [PR_MakeProduct] (
  [s_ID] nvarchar(50) NOT NULL PRIMARY KEY,
  [f_Qty] float DEFAULT 0,
  [i_IDSort] int DEFAULT 0,
  [s_NameProductID] nvarchar(50),
  [s_Note] nvarchar(max),
  [s_Product_ID] nvarchar(50),
  [s_Product_ID_1] nvarchar(255)
)
GO

CREATE TABLE [PR_Object_Contact] (
  [s_ID] nvarchar(50) NOT NULL DEFAULT NEWID() PRIMARY KEY,
  [i_Ordinal] int IDENTITY(1,1) NOT NULL,
  [s_Contact_ID] nvarchar(50),
  [s_Note] nvarchar(max),
  [s_Object_ID] nvarchar(50)
)
GO

CREATE TABLE [PR_Object_Discount] (
  [s_ID] nvarchar(50) NOT NULL PRIMARY KEY,
  [b_Valid] bit DEFAULT 0,
  [dt_FromDate] datetime,
  [dt_ToDate] datetime,
  [i_Ordinal] int IDENTITY(1,1) NOT NULL,
  [s_Name] nvarchar(255),
  [s_Note] nvarchar(max),
  [s_Object_ID] nvarchar(50)
)
GO

CREATE TABLE [PR_Object_DiscountDetail] (
  [s_ID] nvarchar(50) NOT NULL DEFAULT NEWID() PRIMARY KEY,
  [f_Percentage] float DEFAULT 0,
  [i_Ordinal] int IDENTITY(1,1) NOT NULL,
  [m_MaxREvenue] money DEFAULT 0,
  [m_MinREvenue] money DEFAULT 0,
  [s_Discount_ID] nvarchar(50),
  [s_Note] nvarchar(max),
  [s_Product_ID] nvarchar(50)
)
GO

CREATE TABLE [Pr_Object_Router] (
  [EmpId] nvarchar(50),
  [ObjectId] nvarchar(50),
  [RouterId] nvarchar(50)
)
GO

CREATE TABLE [PR_ObjectAddress] (
  [Address] nvarchar(max),
  [Name] nvarchar(255),
  [Note] nvarchar(max),
  [Object_ID] nvarchar(50),
  [Phone] nvarchar(255),
  [STT] int DEFAULT 0
)
GO

CREATE TABLE [PR_ObjectPwd] (
  [Object_ID] nvarchar(50),
  [Pwd] nvarchar(255)
)
GO

CREATE TABLE [PR_Package] (
  [s_ID] nvarchar(50) NOT NULL DEFAULT NEWID() PRIMARY KEY,
  [i_Grossweight] int DEFAULT 0,
  [i_Height] int DEFAULT 0,
  [i_IDSort] int DEFAULT 0,
  [i_Length] int DEFAULT 0,
  [i_Netweight] int DEFAULT 0,
  [i_Width] int DEFAULT 0,
  [s_name] nvarchar(255),
  [s_Note] nvarchar(max),
  [s_package] nvarchar(255),
  [s_Product_ID] nvarchar(50)
)
GO

CREATE TABLE [PR_PhotoObject] (
  [s_ID] nvarchar(50) NOT NULL DEFAULT NEWID() PRIMARY KEY,
  [i_IDsort] int DEFAULT 0,
  [im_Photo] image,
  [im_Photo2] image,
  [im_Photo3] image,
  [s_Note] nvarchar(max),
  [s_Object_ID] nvarchar(50)
)
GO

CREATE TABLE [PR_PhotoProducts] (
  [s_ID] nvarchar(50) NOT NULL PRIMARY KEY,
  [i_IDsort] int DEFAULT 0,
  [im_Photo] image,
  [im_Photo2] image,
  [im_Photo3] image,
  [s_Note] nvarchar(max),
  [s_Product_ID] nvarchar(50)
)
GO

CREATE TABLE [PR_PriceLevel_Detail] (
  [s_ID] nvarchar(50) NOT NULL PRIMARY KEY,
  [f_Discount] float DEFAULT 0,
  [f_Discount2] float DEFAULT 0,
  [m_CustomPrice] money DEFAULT 0,
  [m_UnitPrice] money DEFAULT 0,
  [m_UnitPurchase] money DEFAULT 0,
  [s_PriceLevel_ID] nvarchar(50),
  [s_Product_ID] nvarchar(50),
  [s_Unit] nvarchar(255),
  [isSelect] bit DEFAULT 0
)
GO

CREATE TABLE [PR_Product_Color] (
  [s_ID] nvarchar(50) NOT NULL PRIMARY KEY,
  [Color_ID] nvarchar(50),
  [Note] nvarchar(max),
  [Ordinal] int DEFAULT 0,
  [PriceBuy] float DEFAULT 0,
  [PriceSale] money DEFAULT 0,
  [Product_ID] nvarchar(50)
)
GO

CREATE TABLE [PR_Product_Store] (
  [i_IDSort] int IDENTITY(1,1) NOT NULL,
  [s_ID] nvarchar(50) NOT NULL PRIMARY KEY,
  [b_IsService] bit DEFAULT 0,
  [b_isView] bit DEFAULT 0,
  [f_CurInstock] float DEFAULT 0,
  [f_MaxInstock] float DEFAULT 0,
  [f_MinInstock] float DEFAULT 0,
  [f_QuantityBegin] float DEFAULT 0,
  [m_PriceBegin] money DEFAULT 0,
  [s_Product_ID] nvarchar(50),
  [s_Store_ID] nvarchar(50),
  [s_Unit] nvarchar(255),
  [PriceOriginUnit] float DEFAULT 0,
  [QtyOriginUnit] float DEFAULT 0
)
GO

CREATE TABLE [PR_Product_UnitPrices] (
  [s_ID] nvarchar(50) NOT NULL DEFAULT NEWID() PRIMARY KEY,
  [f_PriceImport] float DEFAULT 0,
  [i_Ordinal] int IDENTITY(1,1) NOT NULL,
  [m_Price] money DEFAULT 0,
  [s_Note] nvarchar(max),
  [s_Product_ID] nvarchar(50)
)
GO

CREATE TABLE [PR_Product_Units] (
  [s_ID] nvarchar(50) NOT NULL PRIMARY KEY,
  [b_DefaultImport] bit DEFAULT 0,
  [b_DefaultInstock] bit DEFAULT 0,
  [b_DefaultOrders] bit DEFAULT 0,
  [f_ConvertedQuantity] float DEFAULT 0,
  [f_ConvertedQuantity_] float DEFAULT 0,
  [i_Ordinal] int IDENTITY(1,1) NOT NULL,
  [s_Note] nvarchar(max),
  [s_Product_ID] nvarchar(50),
  [s_Unit] nvarchar(255),
  [Giaban] float DEFAULT 0,
  [Giamua] float DEFAULT 0
)
GO
