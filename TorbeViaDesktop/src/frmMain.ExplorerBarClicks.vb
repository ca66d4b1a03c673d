#Region "Imports"
Imports System.Drawing
Imports System.Windows.Forms

Imports TorbeVia.Ulti

Imports Infragistics.Win.UltraWinExplorerBar
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTabbedMdi
#End Region

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Explorer bar"

#Region "Nhóm menu"

    ''' <summary>
    ''' Runs on each group click, so the collapsed area always shows the last clicked group's title.
    ''' </summary>
    Private Sub uExplorerBar_GroupClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.GroupEventArgs) Handles uExplorerBar.GroupClick
        ' ToUpper follows the current culture's casing rules.
        Me.uExplorerBar.GroupSettings.NavigationPaneCollapsedGroupAreaText = e.Group.Text.ToUpper()
    End Sub

    ''' <summary>
    ''' Opens the screen of the clicked item (also the My Desk items, which use the same keys),
    ''' under the same right as the toolbar command for that job.
    ''' </summary>
    Private Sub uExplorerBar_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles uExplorerBar.ItemClick
        ' Each key picks three things: the right number to check, whether the screen opens as a
        ' New dialog or as a list, and a lambda that builds the form. OpenItem calls the lambda
        ' only after the right check passes, so a denied user never causes a form to be
        ' constructed. A key with no matching Case does nothing, so an explorer-bar item whose key
        ' is misspelled or added without a Case here is silently ignored.
        Select Case e.Item.Key
            Case "Object"
                ' Worked case: "Object" calls OpenItem(11, False, …). CheckSecurity(11, Add) must
                ' return True. Because bNew is False, Add is not tested. FrmObject is then built
                ' and passed to ShowForm.
                OpenItem(11, False, Function() New FrmObject)
            Case "ObjectGroup"
                OpenItem(26, False, Function() New FrmObjectGroup)
            Case "Product"
                OpenItem(10, False, Function() New FrmProduct)
            Case "BranchProduct"
                OpenItem(8, False, Function() New FrmBranchProduct)
            Case "ProductGroup"
                OpenItem(9, False, Function() New FrmProductGroup)
            Case "PriceLevel"
                ' The right number belongs to the key, not the form class. The PriceLevel list and
                ' NewPriceLevel dialog share 68, while other keys reuse one form class under
                ' different numbers.
                OpenItem(68, False, Function() New frmPricelevel)
            Case "PrintBarcode"
                ' Barcode printing is a procedure rather than a form, so it skips OpenItem and
                ' checks right 71 directly. It runs PrintBarcode only when CheckSecurity returns
                ' True and shows the same not-permitted message otherwise.
                If CheckSecurity(71, Add) Then PrintBarcode() Else ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
            Case "Employee"
                OpenItem(27, False, Function() New FrmEmployee)
            Case "Store"
                OpenItem(12, False, Function() New FrmStore)
            Case "Account"
                OpenItem(23, False, Function() New FrmBank)
            Case "Currency"
                OpenItem(25, False, Function() New FrmCurrency)
            Case "National"
                OpenItem(13, False, Function() New frmNationalities)
            Case "Province"
                OpenItem(14, False, Function() New FrmProvince)
            Case "District"
                OpenItem(15, False, Function() New frmDistrict)
            Case "OtherIncome"
                OpenItem(22, False, Function() New FrmOtherIncome)
            Case "OtherOutcome"
                OpenItem(21, False, Function() New FrmOtherOutcome)
            Case "PaymentImport"
                OpenItem(16, False, Function() New FrmPaymentImport)
            Case "PaymentOrder"
                OpenItem(17, False, Function() New FrmPaymentOrder)
            Case "PaymentTerm"
                OpenItem(24, False, Function() New FrmPaymentTerm)
            Case "BeginDebt"
                ' BeginDebt and itBeginDebtSupplier give identical calls: same right 52, same list
                ' form. Either item opens the same screen under the same right.
                OpenItem(52, False, Function() New FrmBeginDebt)
            Case "itBeginDebtSupplier"
                OpenItem(52, False, Function() New FrmBeginDebt)
            Case "btnColor"
                ' FuncID 0 makes OpenItem skip its whole security block. Any user can open this
                ' dialog, and bNew True adds no add-right requirement either.
                OpenItem(0, True, Function() New frmNewColor)
            Case "btnCounter"
                OpenItem(0, True, Function() New FrmNewCounter)
            Case "btnLevelProduct"
                OpenItem(0, False, Function() New frmLevelProduct)
            Case "btnGift"
                OpenItem(0, True, Function() New frmNewGifts)
            Case "bntChinhanh"
                ' bntChinhanh opens frmChonChinhanh as a list under right 132. It is not shown as
                ' a dialog.
                OpenItem(132, False, Function() New frmChonChinhanh)
            Case "NewObject"
                OpenItem(11, True, Function() New FrmNewObject)
            Case "NewObjectGroup"
                OpenItem(26, True, Function() New FrmNewObjectGroup)
            Case "NewProduct"
                OpenItem(10, True, Function() New FrmNewProduct)
            Case "NewBranchProduct"
                OpenItem(8, True, Function() New FrmNewBranchProduct)
            Case "NewProductGroup"
                OpenItem(9, True, Function() New FrmNewProductGroup)
            Case "NewPriceLevel"
                OpenItem(68, True, Function() New FrmNewPriceLevel)
            Case "NewEmployee"
                OpenItem(27, True, Function() New FrmNewEmployee)
            Case "NewStore"
                ' NewStore passes bNew False and FrmStore, the same arguments as Store. It opens
                ' the store list through ShowForm, and the add right is not required.
                OpenItem(12, False, Function() New FrmStore)
            Case "NewAccount"
                OpenItem(23, True, Function() New FrmNewBank)
            Case "NewCurrency"
                OpenItem(25, True, Function() New FrmNewCurrency)
            Case "NewNational"
                OpenItem(13, True, Function() New frmNewNationalities)
            Case "NewProvince"
                OpenItem(14, True, Function() New FrmNewProvince)
            Case "NewDistrict"
                OpenItem(15, True, Function() New frmNewDistrict)
            Case "NewOtherIncome"
                OpenItem(22, True, Function() New FrmNewOtherIncome)
            Case "NewOtherOutcome"
                OpenItem(21, True, Function() New FrmNewOtherOutcome)
            Case "NewPaymentImport"
                OpenItem(16, True, Function() New FrmNewPaymentImport)
            Case "NewPaymentOrder"
                OpenItem(17, True, Function() New FrmNewPaymentOrder)
            Case "NewPaymentTerm"
                OpenItem(24, True, Function() New FrmNewPaymentTerm)
            Case "PurchaseImport"
                OpenItem(35, False, Function() New FrmPurchaseImport)
            Case "Import"
                OpenItem(36, False, Function() New FrmImports)
            Case "OrderReturns"
                OpenItem(37, False, Function() New frmOrderReturns)
            Case "Outcome"
                OpenItem(38, False, Function() New FrmOutcome)
            Case "btnProposalImport"
                ' btnProposalImport builds the same FrmPurchaseImport as PurchaseImport but checks
                ' right 110 instead of 35. The two items can therefore be granted separately.
                OpenItem(110, False, Function() New FrmPurchaseImport)
            Case "DiscountSub"
                OpenItem(33, False, Function() New FrmDiscountSup)
            Case "Discount_ProductSub"
                OpenItem(34, False, Function() New FrmDiscount_ProductSub)
            Case "NewPurchaseImport"
                OpenItem(35, True, Function() New FrmNewPurchaseImport)
            Case "NewImport"
                OpenItem(36, True, Function() New FrmNewImports)
            Case "NewOrderReturns"
                OpenItem(37, True, Function() New frmNewOrderReturns)
            Case "NewOutcome"
                OpenItem(38, True, Function() New FrmNewOutcome)
            Case "btnNewProposalImport"
                OpenItem(110, True, Function() New FrmNewPurchaseImport)
            Case "ImportsReport"
                OpenItem(56, False, Function() New frmReportOfImport)
            Case "Quote"
                OpenItem(28, False, Function() New FrmQuote)
            Case "PurchaseOrder"
                OpenItem(29, False, Function() New FrmPurchaseOrder)
            Case "Order"
                OpenItem(30, False, Function() New FrmOrder)
            Case "phieubanle"
                ' phieubanle opens the POS order form as a dialog under right 30, the number
                ' NewOrder also uses. A user who may create orders can also reach this one.
                OpenItem(30, True, Function() New frmNewOrderPOS)
            Case "OrderTotal"
                OpenItem(69, False, Function() New frmOrderTotal)
            Case "NewOrderTotal"
                OpenItem(69, True, Function() New frmNewOrderTotal)
            Case "OrderContract"
                ' OrderContract and NewOrderContract reuse FrmOrder and FrmNewOrder under right
                ' 112. Access to them is separate from the plain order items under 30.
                OpenItem(112, False, Function() New FrmOrder)
            Case "ImportReturns"
                OpenItem(31, False, Function() New frmImportReturns)
            Case "Income"
                OpenItem(32, False, Function() New FrmIncome)
            Case "Discount"
                OpenItem(33, False, Function() New FrmDiscount)
            Case "Discount_Product"
                OpenItem(34, False, Function() New FrmDiscount_Product)
            Case "bntCheck"
                ' bntCheck uses FuncID 0, so the barcode scan screen opens with no right check.
                OpenItem(0, False, Function() New frmScanBarcode)
            Case "bntConfigDiscountEmp"
                ' bntConfigDiscountEmp and EDiscount both open frmEDiscount under right 70.
                OpenItem(70, False, Function() New frmEDiscount)
            Case "NewQuote"
                OpenItem(28, True, Function() New FrmNewQuote)
            Case "NewPurchaseOrder"
                OpenItem(29, True, Function() New FrmNewPurchaseOrder)
            Case "NewOrder"
                OpenItem(30, True, Function() New FrmNewOrder)
            Case "NewOrderContract"
                OpenItem(112, True, Function() New FrmNewOrder)
            Case "NewImportReturns"
                OpenItem(31, True, Function() New frmNewImportReturns)
            Case "NewIncome"
                OpenItem(32, True, Function() New FrmNewIncome)
            Case "MakeProduct_1"
                ' MakeProduct_1 and MakeProduct give identical calls with right 43 and
                ' FrmEndProduct. ProductInStock and ProductInstock_1 likewise both give 124 and
                ' FrmProductInstock.
                OpenItem(43, False, Function() New FrmEndProduct)
            Case "OrdersReport"
                OpenItem(55, False, Function() New frmReportOfOrder)
            Case "ProductInStock"
                OpenItem(124, False, Function() New FrmProductInstock)
            Case "BeginProduct"
                OpenItem(19, False, Function() New FrmBeginProduct)
            Case "MoveStores"
                OpenItem(40, False, Function() New FrmTransfer)
            Case "OtherImport"
                OpenItem(65, False, Function() New FrmOtherImport)
            Case "OtherOrder"
                OpenItem(66, False, Function() New FrmOtherOrder)
            Case "CheckStore"
                OpenItem(41, False, Function() New FrmCheckStore)
            Case "kiemkhobarcode"
                ' The barcode stock-check screen shares right 41 with CheckStore. Whoever may open
                ' the stock check may also use this variant.
                OpenItem(41, False, Function() New FrmScandBarcodeCheckStore)
            Case "Install"
                OpenItem(76, False, Function() New FrmInstall)
            Case "NewInstall"
                OpenItem(76, True, Function() New FrmNewInstall)
            Case "UnInstall"
                OpenItem(77, False, Function() New FrmUnInstall)
            Case "NewUnInstall"
                OpenItem(77, True, Function() New FrmNewUnInstall)
            Case "btnProInstock_Level"
                OpenItem(0, False, Function() New frmProInstock_Level)
            Case "bntInstockProductSerial"
                OpenItem(0, False, Function() New frmProductInstockSerial)
            Case "bntSupplierInstock"
                OpenItem(0, False, Function() New frmSupplierInstock)
            Case "bntImportHQ"
                OpenItem(0, False, Function() New frmDownloadImport)
            Case "bntOrderHQ"
                ' bntOrderHQ has bNew True but FuncID 0. The add-right test sits inside the FuncID
                ' > 0 block, so this dialog opens for everyone.
                OpenItem(0, True, Function() New FrmOrderDownHQ)
            Case "bntChothangton"
                OpenItem(121, False, Function() New frmChothangton)
            Case "NewMoveStores"
                OpenItem(40, True, Function() New FrmNewTransfer)
            Case "NewOtherImport"
                OpenItem(65, True, Function() New FrmNewOtherImport)
            Case "NewOtherOrder"
                OpenItem(66, True, Function() New FrmNewOtherOrder)
            Case "NewCheckStore"
                OpenItem(41, True, Function() New FrmNewCheckStore)
            Case "ChangePrice"
                OpenItem(42, False, Function() New frmUpdatePrice)
            Case "MakeProduct"
                OpenItem(43, False, Function() New FrmEndProduct)
            Case "ProductInstock_1"
                OpenItem(124, False, Function() New FrmProductInstock)
            Case "StoreReport"
                ' StoreReport and bntReportOfStore are both 54 and frmReportOfStore. ImportsReport
                ' and bntReportOfImport likewise both give 56 and frmReportOfImport.
                OpenItem(54, False, Function() New frmReportOfStore)
            Case "frmNewTransCurr"
                ' frmNewTransCurr and frmTransCurr form a New/list pair on right 80. The dialog
                ' additionally needs Add.
                OpenItem(80, True, Function() New frmNewTransCurr)
            Case "frmTransCurr"
                OpenItem(80, False, Function() New frmTransCurr)
            Case "bntIncomeTotal"
                OpenItem(137, False, Function() New frmIncomeTotal)
            Case "bntHoachtoantamung"
                ' bntHoachtoantamung has only a New dialog on right 115. No list counterpart
                ' appears in this Select.
                OpenItem(115, True, Function() New frmNewHoachtoan)
            Case "CurrencyReport"
                OpenItem(58, False, Function() New frmReportOfIncomeOutcome)
            Case "bntShift"
                OpenItem(61, False, Function() New frmShift)
            Case "bntWork"
                OpenItem(63, False, Function() New frmNewWorkers)
            Case "bntSalary"
                OpenItem(64, False, Function() New frmSalary)
            Case "EDiscount"
                OpenItem(70, False, Function() New frmEDiscount)
            Case "EmployeeReport"
                OpenItem(57, False, Function() New frmReportOfEmployee)
            Case "bntReportOfStore"
                OpenItem(54, False, Function() New frmReportOfStore)
            Case "bntReportOfImport"
                OpenItem(56, False, Function() New frmReportOfImport)
            Case "bntReportOfOrder"
                OpenItem(55, False, Function() New frmReportOfOrder)
            Case "bntReportOfnhanvien"
                OpenItem(67, False, Function() New FrmReportOfEmployeeSale)
            Case "bntReportOfEmployee"
                OpenItem(57, False, Function() New frmReportOfEmployee)
            Case "bntReportOfIncomeOutcome"
                OpenItem(58, False, Function() New frmReportOfIncomeOutcome)
            Case "bntReportOfTotal"
                OpenItem(59, False, Function() New frmReportOfTotal)
            Case "bntReportOfCounter"
                ' bntReportOfCounter passes 0, so this report is open to all users, unlike the
                ' other reports here.
                OpenItem(0, False, Function() New FrmReportOfCounter)
            Case "bntReportTax"
                OpenItem(105, False, Function() New frmReportOfTax)
            Case "bntsaledaily"
                OpenItem(159, False, Function() New frmReportDailysale)
            Case "bntbaocaochitiethangngay"
                OpenItem(170, False, Function() New frmBaocaochitietNgay)
            Case "bnthangkhonggiaodich"
                OpenItem(171, False, Function() New frmThongkehangkhongban)
            Case "bntTKKhachKoMuaHang"
                OpenItem(134, False, Function() New FrmReportOfTKKhachKoMuaHang)
            Case "bntTKKhachMuaNhieuNhat"
                OpenItem(135, False, Function() New frmReportKhachmuanhieu)
            Case "bntTKHangBanChay"
                OpenItem(136, False, Function() New frmReportSaleProduct)
            Case "bntTKNgoiThanhPhamRC"
                OpenItem(138, False, Function() New FrmReportOfNXT2)
            Case "rptbieudodoanhsonhom"
                OpenItem(139, False, Function() New frmBieudonhom)
            Case "rptbieudosokhachhang"
                OpenItem(140, False, Function() New frmBieudokhach)
            Case "rptbieudodoanhsothang"
                OpenItem(141, False, Function() New frmBieudothang)
            Case "rptbieudodoanhsonam"
                OpenItem(142, False, Function() New frmBieudonam)
            Case "SearchCus"
                OpenItem(72, False, Function() New frmSearchCus)
            Case "SearchSup"
                OpenItem(73, False, Function() New frmSearchSup)
            Case "SearchPro"
                OpenItem(74, False, Function() New frmSearchPro)
            Case "sqlText"
                OpenItem(75, False, Function() New frmSearchOption)
            Case "bntNewTiepnhan"
                OpenItem(161, True, Function() New frmNewInMaintenance)
            Case "bntListtiepnhan"
                OpenItem(161, False, Function() New frmInMaintenance)
            Case "bntNewsuachua"
                OpenItem(162, True, Function() New frmNewInMaintenance_Supplier)
            Case "bntlistsuachua"
                OpenItem(162, False, Function() New frmInMaintenance_Supplier)
            Case "bntNewxuatbaohanh"
                OpenItem(163, True, Function() New frmNewOutMaintenance)
            Case "bntlistxuatbaohanh"
                OpenItem(163, False, Function() New frmOutMaintenance)
            Case "bntNewnhanlaibaohanh"
                OpenItem(164, True, Function() New frmNewOutMaintenance_Supplier)
            Case "bntListnhanlaibaohanh"
                OpenItem(164, False, Function() New frmOutMaintenance_Supplier)
            Case "bntlistdvsc"
                OpenItem(165, False, Function() New frmListDVSC)
            Case "bnthongkesuachua"
                OpenItem(166, False, Function() New frmThongkesuachua)
            Case "bntLoaithe"
                ' bntLoaithe opens frmNewLoaithe as a dialog under right 126. Its key has no New
                ' prefix, so the bNew flag, not the key name, decides dialog or tab.
                OpenItem(126, True, Function() New frmNewLoaithe)
            Case "bntThe"
                OpenItem(127, False, Function() New frmThe)
            Case "bntUpgradeCard"
                OpenItem(128, False, Function() New frmNangcapthe)
            Case "bntXulydiem"
                OpenItem(129, False, Function() New frmDanhsachDoidiem)
            Case "bntQuatang"
                ' bntQuatang opens frmNewGifts under right 130. btnGift opens the same form with
                ' FuncID 0, which needs no right.
                OpenItem(130, True, Function() New frmNewGifts)
            Case "VATPrints"
                OpenItem(101, False, Function() New frmVATPrints)
            Case "User"
                ' User and ListGroupUser both open FrmGroupUser, under rights 47 and 44
                ' respectively.
                OpenItem(47, False, Function() New FrmGroupUser)
            Case "ListGroupUser"
                OpenItem(44, False, Function() New FrmGroupUser)
            Case "AuthorizedUser"
                OpenItem(83, False, Function() New FrmFuncRight)
            Case "TrackEvents"
                OpenItem(53, False, Function() New FrmEvent)
            Case "Config"
                ' The configuration, backup, restore, import, close-book and upgrade items from
                ' here down all pass bNew True. Each of them requires the add right as well as its
                ' own right.
                OpenItem(87, True, Function() New frmConfigProgram)
            Case "MydeskInfo"
                OpenItem(88, True, Function() New frmMyDeskConfig)
            Case "Backup"
                OpenItem(45, True, Function() New frmBKData)
            Case "Restore"
                OpenItem(46, True, Function() New frmRestoreDB)
            Case "ImportExcel"
                ' The import dialog is constructed with the argument "Product" on every click from
                ' this item.
                OpenItem(84, True, Function() New FrmImportData("Product"))
            Case "Importmdb"
                OpenItem(85, True, Function() New frmImportFromBMS)
            Case "UpdateInstore"
                ' This uses the same direct pattern as PrintBarcode: right 86 gates
                ' RepairTransStore, which runs in place without opening a form through OpenItem.
                If CheckSecurity(86, Add) Then RepairTransStore() Else ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
            Case "CloseBook"
                OpenItem(48, True, Function() New frmCloseBook)
            Case "Ketso"
                OpenItem(50, True, Function() New frmKetso)
            Case "bntUprageDB"
                OpenItem(89, True, Function() New frmUprageDB)
            Case "List_HQ"
                ' List_HQ combines FuncID 0 with bNew True, so it opens as an unchecked dialog.
                OpenItem(0, True, Function() New frmList_HQ)
            Case "bntDongbo"
                ' bntDongbo goes through neither OpenItem nor CheckSecurity. The frmTransHQ
                ' instance is created on every click.
                Dim frmDownload As New TorbeVia.TransHQ.frmTransHQ
                ' insertTblDownload runs only when ShowHopThoai returns True. A False result ends
                ' the click with nothing recorded.
                If frmDownload.ShowHopThoai Then insertTblDownload()
        End Select
    End Sub

    ''' <summary>
    ''' A list opens as a tab of the main window, a New screen as a dialog. FuncID 0 needs no
    ''' right; a New screen also needs the add right.
    ''' </summary>
    Private Sub OpenItem(ByVal FuncID As Integer, ByVal bNew As Boolean, ByVal createForm As Func(Of Form))
        ' Any FuncID of 0 or less bypasses both tests below.
        If FuncID > 0 Then
            ' OrElse short-circuits. If CheckSecurity returns False, Add is never tested, and Add
            ' is read only after CheckSecurity has returned. Example: FuncID 9 with bNew True,
            ' CheckSecurity True and Add False ends in the message; the same call with bNew False
            ' opens the list.
            If Not CheckSecurity(FuncID, Add) OrElse (bNew AndAlso Not Add) Then
                ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                Exit Sub
            End If
        End If
        ' The factory runs only here, after the checks. A constructor that throws therefore
        ' surfaces from OpenItem into the ItemClick handler.
        Dim frm As Form = createForm()
        If bNew Then
            ' ShowDialog is modal. The click handler does not return until the user closes the New
            ' screen.
            frm.ShowDialog()
        Else
            ShowForm(frm)
        End If
    End Sub

    ''' <summary>
    ''' Labels for the products chosen in frmOptionSelectProduct, built as the product list's
    ''' btnPrintBarcode builds them: one label each, the three lines from the configured columns.
    ''' </summary>
    Private Sub PrintBarcode()
        ' A False result from the option form means nothing was confirmed, so no table is read and
        ' no label is built.
        If Not New frmOptionSelectProduct().ShowForm() Then Exit Sub
        ' The chosen products are read back through B_OptionSelectProduct for m_CPUID. A Nothing
        ' result ends the method without any message.
        Dim dtPro As DataTable = New TorbeVia.BLL.B_OptionSelectProduct().getListProduct(m_CPUID)
        If dtPro Is Nothing Then Exit Sub
        Dim c() As String = {"", "", ""}
        ColPrintBar(c(0), c(1), c(2))
        ' The label rows go into this table from createTableBarcode. dtPro itself is not modified.
        Dim dt As DataTable = createTableBarcode()
        ' Only rows whose IsSelect column is True become labels. Rows the user left unchecked in
        ' the selection are skipped.
        For Each r As DataRow In dtPro.Select("IsSelect=True")
            Dim v() As String = {"", "", ""}
            ' An empty column name, or one not present in dtPro, leaves that line as "" instead of
            ' reading a missing column. Example: c = {"s_Name","","Price"} with both columns
            ' present gives v = {name, "", price}.
            For k As Integer = 0 To 2
                If c(k) <> "" AndAlso dtPro.Columns.Contains(c(k)) Then v(k) = r(c(k)).ToString
            Next
            ' Each label is keyed by the row's s_ID.
            FillStrucBarcode(dt, r("s_ID").ToString, 1, v(0), v(1), v(2))
        Next
        ' If IsSelect matched no row, the user gets message 989 and the barcode form is never
        ' opened with an empty table.
        If dt.Rows.Count = 0 Then
            ShowMsgMultiLang("Chưa chọn mặt hàng in mã vạch !", 989)
            Exit Sub
        End If
        Dim obj As New TorbeVia.Barcode.Form1
        ' The barcode form receives the label rows, the full product table, and the three column
        ' names joined by commas. Empty names keep their position, so {"s_Name","","Price"}
        ' becomes "s_Name,,Price".
        obj.ShowForm(dt, dtPro, String.Join(",", c))
    End Sub
#End Region

#End Region


End Class
