-- System tables: users and rights, configuration, numbering, order partitions, program settings.
-- Columns and types worked out from the SQL in the program and the Model classes.

CREATE TABLE [ConfigTax] (
  [Kyhieu] nvarchar(255),
  [Mauso] nvarchar(255)
)
GO

CREATE TABLE [LS_CloseBook] (
  [s_Note] nvarchar(max),
  [dtDate] datetime,
  [ID] nvarchar(50),
  [Name] nvarchar(255),
  [Note] nvarchar(max),
  [toDate] datetime,
  [valid] bit DEFAULT 0
)
GO

CREATE TABLE [Ls_Fields] (
  [s_SearchType] nvarchar(255),
  [isLoad] bit DEFAULT 0
)
GO

CREATE TABLE [Ls_FormSMS] (
  [s_ID] nvarchar(50) NOT NULL PRIMARY KEY,
  [Msg] nvarchar(max),
  [Note] nvarchar(max),
  [Ordinal] int DEFAULT 0
)
GO

CREATE TABLE [Ls_InfoSearch] (
  [s_ID] nvarchar(50) NOT NULL PRIMARY KEY,
  [dt_dayMonth] datetime,
  [im_Content] image,
  [s_Note] nvarchar(max),
  [ext] nvarchar(255)
)
GO

CREATE TABLE [Ls_SendMail] (
  [s_ID] nvarchar(50) NOT NULL PRIMARY KEY,
  [cc] nvarchar(255),
  [dt] datetime,
  [htmlMsg] nvarchar(max),
  [mailFrom] nvarchar(255),
  [mailto] nvarchar(255),
  [msg] nvarchar(max),
  [Ordinal] int DEFAULT 0,
  [subject] nvarchar(255),
  [UID] nvarchar(50)
)
GO

CREATE TABLE [Ls_TaskSearch] (
  [s_ID] nvarchar(50) NOT NULL PRIMARY KEY,
  [b_SearchCus] bit DEFAULT 0,
  [b_SearchPro] bit DEFAULT 0,
  [b_SearchSup] bit DEFAULT 0,
  [s_tblName] nvarchar(255)
)
GO

CREATE TABLE [Ls_TypeEvents] (
  [i_ID] int DEFAULT 0,
  [s_Name] nvarchar(255),
  [s_Note] nvarchar(max)
)
GO

CREATE TABLE [PR_CloseBook] (
  [Master_ID] nvarchar(50),
  [Product_ID] nvarchar(50),
  [Qty] float DEFAULT 0,
  [Total] money DEFAULT 0
)
GO

CREATE TABLE [PR_Events] (
  [i_IDSort] int IDENTITY(1,1) NOT NULL,
  [s_ID] nvarchar(50) NOT NULL DEFAULT NEWID() PRIMARY KEY,
  [b_isDelete] bit DEFAULT 0,
  [dt_DayMonth] datetime,
  [i_TypeID] int DEFAULT 0,
  [s_Desc] nvarchar(max),
  [s_Note] nvarchar(max),
  [s_UID] nvarchar(50),
  [dtDel] datetime,
  [sTask] nvarchar(255),
  [UDel] nvarchar(255)
)
GO

CREATE TABLE [PR_HisUploadVAT] (
  [s_ID] nvarchar(50),
  [dtDate] datetime,
  [JsonData] nvarchar(255),
  [Note] nvarchar(max),
  [response] nvarchar(255)
)
GO

CREATE TABLE [PR_scheduleSendmail] (
  [s_ID] nvarchar(50) NOT NULL PRIMARY KEY,
  [dtDate] datetime,
  [Email] nvarchar(255),
  [xtype] int DEFAULT 0
)
GO

CREATE TABLE [tbCfFormatGrid] (
  [s_ID] nvarchar(50),
  [Caption] nvarchar(max),
  [FieldName] nvarchar(255),
  [Format] nvarchar(255),
  [FormatType] int DEFAULT 0,
  [FunctionKey] nvarchar(50),
  [GridKey] nvarchar(50),
  [IsChange] bit DEFAULT 0,
  [Ordinal] int DEFAULT 0,
  [Position] int DEFAULT 0,
  [s1] nvarchar(255),
  [s2] nvarchar(255),
  [s3] nvarchar(255),
  [Size] int DEFAULT 0,
  [Visible] bit DEFAULT 0
)
GO

CREATE TABLE [tbConfigEmail] (
  [Email] nvarchar(255),
  [mailtype] int DEFAULT 0,
  [Pwd] nvarchar(255),
  [smtp] nvarchar(255),
  [UID] nvarchar(50)
)
GO

CREATE TABLE [tbConfigSMS] (
  [addressHost] nvarchar(max),
  [PIN] nvarchar(255),
  [SMSName] nvarchar(255),
  [TypeCode] int DEFAULT 0,
  [UID] nvarchar(50)
)
GO

CREATE TABLE [tbHisSendSMS] (
  [s_ID] nvarchar(50),
  [dtDate] datetime,
  [MSG] nvarchar(max),
  [Note] nvarchar(max),
  [Object_ID] nvarchar(50),
  [Object_name] nvarchar(255),
  [Ordinal] int DEFAULT 0,
  [Phone] nvarchar(255),
  [TypeCode] int DEFAULT 0,
  [UserSMS] nvarchar(255)
)
GO

CREATE TABLE [tblColBar] (
  [s_Name] nvarchar(255),
  [ID] nvarchar(50),
  [Ordinal] int DEFAULT 0
)
GO

CREATE TABLE [tblConfigCode] (
  [b_SortProduct] bit DEFAULT 0,
  [i_LocationNum] int DEFAULT 0,
  [i_OptionSort] int DEFAULT 0,
  [i_QtyNum] int DEFAULT 0,
  [iLen] int DEFAULT 0,
  [isAuto] bit DEFAULT 0,
  [nType] int DEFAULT 0,
  [Pos] int DEFAULT 0,
  [Prefix] nvarchar(255),
  [sType] nvarchar(50)
)
GO

CREATE TABLE [tblConfigColumnShow] (
  [AliasName] nvarchar(255),
  [ColName] nvarchar(255),
  [IsSelect] bit DEFAULT 0,
  [ObjName] nvarchar(255),
  [Ordinal] int DEFAULT 0,
  [sTask] nvarchar(255)
)
GO

CREATE TABLE [tblConfigReport] (
  [B] int DEFAULT 0,
  [G] int DEFAULT 0,
  [ID] int DEFAULT 0,
  [Note] nvarchar(max),
  [R] int DEFAULT 0
)
GO

CREATE TABLE [tblDataDelete] (
  [ID] nvarchar(50),
  [Note] nvarchar(max)
)
GO

CREATE TABLE [tblDownload] (
  [dtDate] datetime,
  [ID] nvarchar(50),
  [iNghiepVu] int DEFAULT 0,
  [iSukien] int DEFAULT 0,
  [NghiepVu] nvarchar(255)
)
GO

CREATE TABLE [tblFormatCurr] (
  [Note] nvarchar(max),
  [Price] int DEFAULT 0,
  [Total] int DEFAULT 0,
  [TotalRow] int DEFAULT 0,
  [xtype] nvarchar(50)
)
GO

CREATE TABLE [tblSearchFile] (
  [s_Content] nvarchar(max),
  [s_ID] nvarchar(50),
  [s_Name] nvarchar(255),
  [s_SearchFile] nvarchar(255),
  [s_Type] nvarchar(255),
  [sCode] nvarchar(255),
  [sDisplay] nvarchar(255),
  [sTable] nvarchar(255)
)
GO

CREATE TABLE [tblSecTemp] (
  [Note] nvarchar(max),
  [NoteTemp] nvarchar(max),
  [NoteTemp1] nvarchar(max),
  [ProductID] nvarchar(50),
  [ProductID1] nvarchar(255),
  [ProductName] nvarchar(255),
  [ProductName1] nvarchar(255)
)
GO

CREATE TABLE [tblSoHieuVNPT] (
  [ID] int IDENTITY(1,1) NOT NULL,
  [Kyhieu] nvarchar(255),
  [Mauso] nvarchar(255),
  [tructhuoc] nvarchar(255),
  [s1] nvarchar(255),
  [s2] nvarchar(255),
  [s3] nvarchar(255),
  [IsMST] bit DEFAULT 0
)
GO

CREATE TABLE [tblTaxNo] (
  [Digit] nvarchar(255),
  [Ordinal] int DEFAULT 0
)
GO

CREATE TABLE [tbPaymentTax] (
  [ID] int DEFAULT 0,
  [Name] nvarchar(255)
)
GO

CREATE TABLE [tbStatPurchaseImport] (
  [ID] nvarchar(50),
  [Note] nvarchar(max)
)
GO

CREATE TABLE [tbSysEnableTrigger] (
  [ID] nvarchar(50),
  [IsON] bit DEFAULT 0,
  [xtype] nvarchar(50)
)
GO

CREATE TABLE [LS_User] (
  [s_UID] nvarchar(50) NOT NULL PRIMARY KEY,
  [s_PWD] nvarchar(255),
  [s_ID] nvarchar(50),
  [s_Name] nvarchar(255),
  [s_Employee_ID] nvarchar(50),
  [s_Group_ID] nvarchar(50),
  [s_Store_ID] nvarchar(50),
  [s_Note] nvarchar(max),
  [b_isAdmin] bit DEFAULT 0,
  [b_Valid] bit DEFAULT 1,
  [dt_CreateDate] datetime DEFAULT GETDATE(),
  [i_IDSort] int DEFAULT 0,
  [Machinhanh] int DEFAULT 0
)
GO
CREATE TABLE [Ls_Fun] (
  [i_ID] int NOT NULL PRIMARY KEY,
  [s_Name] nvarchar(255),
  [s_Note] nvarchar(max),
  [i_Uplevel] int DEFAULT 0,
  [b_Valid] bit DEFAULT 1
)
GO
CREATE TABLE [PR_FunRight] (
  [UID] nvarchar(50) NOT NULL,
  [FuncID] int NOT NULL,
  [R] bit DEFAULT 0,
  [U] bit DEFAULT 0,
  [A] bit DEFAULT 0,
  [D] bit DEFAULT 0
)
GO
CREATE TABLE [PR_FunRight_EXT] (
  [UID] nvarchar(50) NOT NULL,
  [FuncID] nvarchar(50) NOT NULL,
  [R] bit DEFAULT 0,
  [U] bit DEFAULT 0,
  [A] bit DEFAULT 0,
  [D] bit DEFAULT 0,
  [Machinhanh] int DEFAULT 0
)
GO
CREATE TABLE [tblConfig] (
  [s_CompanyName] nvarchar(max),
  [s_Initials] nvarchar(255),
  [s_Address] nvarchar(max),
  [s_TaxNo] nvarchar(255),
  [s_Account] nvarchar(255),
  [s_Phone1] nvarchar(255),
  [s_Phone2] nvarchar(255),
  [s_Fax] nvarchar(255),
  [s_Email] nvarchar(255),
  [s_Website] nvarchar(255),
  [s_SysCur] nvarchar(255),
  [s_MethodHH] nvarchar(255),
  [s_MethodCL] nvarchar(255),
  [s_MethodTU] nvarchar(255),
  [s_MethodImport] nvarchar(255),
  [s_MethodOrder] nvarchar(255),
  [s_TransCurrOut] nvarchar(255),
  [s_TransCurrInc] nvarchar(255),
  [s_ThuTamUng] nvarchar(255),
  [XuatKyGui] nvarchar(255),
  [NhapTraKyGui] nvarchar(255),
  [s_iItem] nvarchar(255),
  [s_MethodExchange] nvarchar(255),
  [BackupName] nvarchar(255),
  [s_Version_Data] nvarchar(255),
  [symbolTax] nvarchar(255),
  [URLHQ] nvarchar(max),
  [StoreID] nvarchar(255),
  [ipsrvkb] nvarchar(255),
  [uloginbk] nvarchar(255),
  [ploginbk] nvarchar(255),
  [dbloginbk] nvarchar(255),
  [GroupObjDefault] nvarchar(255),
  [EmpDefault] nvarchar(255),
  [ObjDefault] nvarchar(255),
  [Link1] nvarchar(max),
  [Link2] nvarchar(max),
  [Link3] nvarchar(max),
  [Acc] nvarchar(255),
  [PwdAcc] nvarchar(255),
  [UID] nvarchar(255),
  [Pwd] nvarchar(255),
  [kytunhandien] nvarchar(255),
  [i_ID] int NOT NULL PRIMARY KEY,
  [i_FormatCur] int DEFAULT 0,
  [i_FormatNum] int DEFAULT 0,
  [i_Countprint] int DEFAULT 0,
  [i_ShowForm] int DEFAULT 0,
  [i_QtyPrint] int DEFAULT 0,
  [i_NumColExchange] int DEFAULT 0,
  [nRow] int DEFAULT 0,
  [nCharTax] int DEFAULT 0,
  [iOptVat] int DEFAULT 0,
  [UpgradeType] int DEFAULT 0,
  [kytusoluong] int DEFAULT 0,
  [Quidoisoluong] int DEFAULT 0,
  [sokytumahang] int DEFAULT 0,
  [i_TimeAlertDown] decimal(18,2) DEFAULT 1,
  [IntervalAlertDOB] decimal(18,2) DEFAULT 1,
  [AlertDOB] decimal(18,2) DEFAULT 0,
  [VATDefault] float DEFAULT 0,
  [Quidoidiem] float DEFAULT 0,
  [Cantruno] float DEFAULT 0,
  [b_ShowLogo] bit DEFAULT 0,
  [b_ShowName] bit DEFAULT 0,
  [b_ShowAdd] bit DEFAULT 0,
  [b_ShowPhoneFax] bit DEFAULT 0,
  [b_ShowEmailWeb] bit DEFAULT 0,
  [b_ShowInstock] bit DEFAULT 0,
  [b_SysDiscountBeforeTax] bit DEFAULT 0,
  [b_SysCommission] bit DEFAULT 0,
  [b_CheckInstock] bit DEFAULT 0,
  [b_isTrackPurchaseOrder] bit DEFAULT 0,
  [b_EmployLogin] bit DEFAULT 0,
  [b_Purchase] bit DEFAULT 0,
  [b_PriceLevel_Order] bit DEFAULT 0,
  [b_PriceObGroup] bit DEFAULT 0,
  [b_PriceObject] bit DEFAULT 0,
  [b_ApplyPrice] bit DEFAULT 0,
  [b_Method] bit DEFAULT 0,
  [b_isMultiStore] bit DEFAULT 0,
  [b_isCheckBeforeTurnOut] bit DEFAULT 0,
  [b_isEDiscount] bit DEFAULT 0,
  [b_isEProgressive] bit DEFAULT 0,
  [b_ChooseTypePrint] bit DEFAULT 0,
  [i_Prepayment] bit DEFAULT 0,
  [isSendHQ] bit DEFAULT 0,
  [TaxPro] bit DEFAULT 0,
  [ViewPriceBQ] bit DEFAULT 0,
  [SendNotify] bit DEFAULT 0,
  [ShowPriceLevel] bit DEFAULT 0,
  [AlertPurchase] bit DEFAULT 0,
  [PriceNearImport] bit DEFAULT 0,
  [PriceNear] bit DEFAULT 0,
  [IsXuatvuot] bit DEFAULT 0,
  [IsHDDT] bit DEFAULT 0,
  [isShowAll] bit DEFAULT 0,
  [isSumQty] bit DEFAULT 0,
  [isShowPOS] bit DEFAULT 0,
  [Candientu] bit DEFAULT 0,
  [ViewPriceNear] bit DEFAULT 0,
  [ShowIncomeOnOrder] bit DEFAULT 0,
  [IsView] bit DEFAULT 0,
  [IsPriceVAT] bit DEFAULT 0,
  [im_Logo] image,
  [NgayNopBC] datetime,
  [AutoCloseBook] bit DEFAULT 0
)
GO
CREATE TABLE [tblConfigNumber] (
  [i_TypeNumber] int NOT NULL PRIMARY KEY,
  [s_Prefix] nvarchar(20),
  [s_Format] nvarchar(20),
  [i_PositionPrefix] int DEFAULT 0,
  [s_TypeNumber] nvarchar(255)
)
GO
CREATE TABLE [tblIndexOrders] (
  [s_Ind] nvarchar(20) NOT NULL PRIMARY KEY,
  [dt_FromDate] datetime,
  [dt_toDate] datetime
)
GO
CREATE TABLE [sysvsoft] (
  [ID] int NOT NULL PRIMARY KEY,
  [Note] nvarchar(max),
  [dayMonth] datetime
)
GO
CREATE TABLE [tmp_duphongdulieu] (
  [s1] nvarchar(255),
  [s2] nvarchar(255),
  [s3] nvarchar(255),
  [s4] nvarchar(255)
)
GO
CREATE TABLE [tblVersion] (
  [i_Version] int DEFAULT 0,
  [s_Version_Name] nvarchar(255)
)
GO
CREATE TABLE [tmp_Listcomputer] (
  [s1] nvarchar(100),
  [s2] nvarchar(100),
  [s3] nvarchar(100),
  [s4] nvarchar(100),
  [s5] nvarchar(100),
  [s6] nvarchar(100),
  [s7] nvarchar(100),
  [s8] nvarchar(100),
  [s9] nvarchar(100),
  [s10] nvarchar(100)
)
GO
