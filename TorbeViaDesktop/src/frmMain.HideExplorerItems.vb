' Shows or hides entries of the main form's Infragistics explorer bar according to the logged-in
' user's permissions. HideItem is given one bar item and matches its Key against a fixed table.
' For most keys it copies the R or A flag that getPermitFuncHide returns for a numbered entry
' straight into Visible. A few keys add conditions on the login name, an admin flag loaded through
' BSecUser, or the m_MultiBranch field. Keys with no matching case keep their current Visible
' value, so the caller has to pass each bar item it wants checked.
Imports TorbeVia.Ulti
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Only properties of the item are set and the parameter is never reassigned, so ByRef has no
    ''' effect on the caller's variable. The method reads the form fields m_UIDLogin and
    ''' m_MultiBranch, so both must be set before it runs.
    ''' </summary>
    Private Sub HideItem(ByRef it As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem)
        ' Keys are compared as exact string literals and the first matching Case wins. No Case
        ' Else exists, so unknown keys fall through with their visibility unchanged.
        Select Case it.Key
            Case "bnthangkhonggiaodich"
                ' Visible is assigned the flag itself, so a true result shows an item that was
                ' hidden earlier and a false one hides it.
                it.Visible = getPermitFuncHide(171).R
            Case "bntbaocaochitiethangngay"
                it.Visible = getPermitFuncHide(170).R
            Case "bntsaledaily"
                it.Visible = getPermitFuncHide(159).R
            Case "bntNewTiepnhan"
                ' Most numbers control a pair of items: the A flag drives the creation entry and
                ' the R flag drives the list entry. For example, 161 gives bntNewTiepnhan its
                ' visibility from A and bntListtiepnhan its visibility from R.
                it.Visible = getPermitFuncHide(161).A
            Case "bntNewsuachua"
                it.Visible = getPermitFuncHide(162).A
            Case "bntNewxuatbaohanh"
                it.Visible = getPermitFuncHide(163).A
            Case "bntNewnhanlaibaohanh"
                it.Visible = getPermitFuncHide(164).A
            Case "bntListtiepnhan"
                it.Visible = getPermitFuncHide(161).R
            Case "bntlistsuachua"
                it.Visible = getPermitFuncHide(162).R
            Case "bntlistxuatbaohanh"
                it.Visible = getPermitFuncHide(163).R
            Case "bntListnhanlaibaohanh"
                it.Visible = getPermitFuncHide(164).R
            Case "bntlistdvsc"
                it.Visible = getPermitFuncHide(165).R
            Case "bnthongkesuachua"
                it.Visible = getPermitFuncHide(166).R
            Case "bntConfigDiscountEmp"
                ' Number 70 is shared with EDiscount further down, so both entries always get the
                ' same visibility.
                it.Visible = getPermitFuncHide(70).R
            ' Both keys go through one branch, so the two copies of this entry behave the same.
            Case "ProductInStock", "ProductInstock_1"
                ' When the trimmed login equals "admin", no permission is read and the item keeps
                ' whatever visibility it already had. Trim is called on m_UIDLogin, so the field
                ' must not be Nothing.
                If Not m_UIDLogin.Trim() = "admin" Then
                    it.Visible = getPermitFuncHide(124).R
                End If
            Case "rptbieudodoanhsonhom"
                it.Visible = getPermitFuncHide(139).R
            Case "rptbieudosokhachhang"
                it.Visible = getPermitFuncHide(140).R
            Case "rptbieudodoanhsothang"
                it.Visible = getPermitFuncHide(141).R
            Case "rptbieudodoanhsonam"
                it.Visible = getPermitFuncHide(142).R
            Case "bntIncomeTotal"
                it.Visible = getPermitFuncHide(137).R
            Case "btnSeparator01"
                ' The separator shows if at least one of the four statistics items below it (134,
                ' 135, 136, 138) has its R flag set. AndAlso stops at the first true flag: if 134
                ' is false and 135 is true, Not 135 is false, 136 and 138 are never checked, and
                ' the Else branch sets Visible to True.
                If Not getPermitFuncHide(134).R AndAlso Not getPermitFuncHide(135).R AndAlso Not getPermitFuncHide(136).R AndAlso Not getPermitFuncHide(138).R Then
                    it.Visible = False
                Else
                    it.Visible = True
                End If
            Case "bntTKKhachKoMuaHang"
                it.Visible = getPermitFuncHide(134).R
            Case "bntTKNgoiThanhPhamRC"
                it.Visible = getPermitFuncHide(138).R
            Case "bntTKKhachMuaNhieuNhat"
                it.Visible = getPermitFuncHide(135).R
            Case "bntTKHangBanChay"
                it.Visible = getPermitFuncHide(136).R
            Case "bntChinhanh"
                ' When m_MultiBranch is false the item is hidden no matter what permission 132
                ' says. The permission is only checked in multi-branch mode.
                If m_MultiBranch Then
                    it.Visible = getPermitFuncHide(132).R
                Else
                    it.Visible = False
                End If
            Case "DiscountSub"
                ' These two sub-entries are always hidden and no permission is read for them,
                ' unlike Discount and Discount_Product further down.
                it.Visible = False
            Case "Discount_ProductSub"
                it.Visible = False
            Case "bntLoaithe"
                it.Visible = getPermitFuncHide(126).R
            Case "bntThe"
                it.Visible = getPermitFuncHide(127).R
            Case "bntUpgradeCard"
                it.Visible = getPermitFuncHide(128).R
            Case "bntXulydiem"
                it.Visible = getPermitFuncHide(129).R
            Case "bntQuatang"
                it.Visible = getPermitFuncHide(130).R
            Case "bntChothangton"
                it.Visible = getPermitFuncHide(121).R
            Case "bntHoachtoantamung"
                it.Visible = getPermitFuncHide(115).R
            Case "itBeginDebtSupplier"
                ' Number 52 also controls BeginDebt, so this entry and BeginDebt show or hide
                ' together.
                it.Visible = getPermitFuncHide(52).R
            Case "kiemkhobarcode"
                ' Number 41 is shared with CheckStore (R) and NewCheckStore (A), so this entry
                ' always matches CheckStore.
                it.Visible = getPermitFuncHide(41).R
            Case "bntReportTax"
                it.Visible = getPermitFuncHide(105).R
            Case "frmNewTransCurr"
                ' One number, 80, controls both currency-transfer entries: A for the creation form
                ' and R for the list.
                it.Visible = getPermitFuncHide(80).A
            Case "frmTransCurr"
                it.Visible = getPermitFuncHide(80).R
            Case "bntUprageDB"
                it.Visible = getPermitFuncHide(89).R
            Case "PrintBarcode"
                it.Visible = getPermitFuncHide(71).R
            Case "National"
                it.Visible = getPermitFuncHide(13).R
            Case "Province"
                it.Visible = getPermitFuncHide(14).R
            Case "District"
                it.Visible = getPermitFuncHide(15).R
            Case "ObjectGroup"
                it.Visible = getPermitFuncHide(26).R
            Case "Object"
                it.Visible = getPermitFuncHide(11).R
            Case "Employee"
                it.Visible = getPermitFuncHide(27).R
            Case "Store"
                it.Visible = getPermitFuncHide(12).R
            Case "Account"
                it.Visible = getPermitFuncHide(23).R
            Case "BranchProduct"
                it.Visible = getPermitFuncHide(8).R
            Case "ProductGroup"
                it.Visible = getPermitFuncHide(9).R
            Case "Product"
                it.Visible = getPermitFuncHide(10).R
            Case "PriceLevel"
                it.Visible = getPermitFuncHide(68).R
            Case "Currency"
                it.Visible = getPermitFuncHide(25).R
            Case "OtherIncome"
                it.Visible = getPermitFuncHide(22).R
            Case "OtherOutcome"
                it.Visible = getPermitFuncHide(21).R
            Case "PaymentImport"
                it.Visible = getPermitFuncHide(16).R
            Case "PaymentOrder"
                it.Visible = getPermitFuncHide(17).R
            Case "PaymentTerm"
                it.Visible = getPermitFuncHide(24).R
            Case "NewNational"
                ' From here to NewPaymentTerm, each New key reads the A flag of the same number
                ' whose R flag drives the list entry above. For example, 13 drives National
                ' through R and NewNational through A.
                it.Visible = getPermitFuncHide(13).A
            Case "NewProvince"
                it.Visible = getPermitFuncHide(14).A
            Case "NewDistrict"
                it.Visible = getPermitFuncHide(15).A
            Case "NewObjectGroup"
                it.Visible = getPermitFuncHide(26).A
            Case "NewObject"
                it.Visible = getPermitFuncHide(11).A
            Case "BeginDebt"
                it.Visible = getPermitFuncHide(52).R
            Case "NewEmployee"
                it.Visible = getPermitFuncHide(27).A
            Case "NewStore"
                it.Visible = getPermitFuncHide(12).A
            Case "NewAccount"
                it.Visible = getPermitFuncHide(23).A
            Case "NewBranchProduct"
                it.Visible = getPermitFuncHide(8).A
            Case "NewProductGroup"
                it.Visible = getPermitFuncHide(9).A
            Case "NewProduct"
                it.Visible = getPermitFuncHide(10).A
            Case "NewPriceLevel"
                it.Visible = getPermitFuncHide(68).A
            Case "NewCurrency"
                it.Visible = getPermitFuncHide(25).A
            Case "NewOtherIncome"
                it.Visible = getPermitFuncHide(22).A
            Case "NewOtherOutcome"
                it.Visible = getPermitFuncHide(21).A
            Case "NewPaymentImport"
                it.Visible = getPermitFuncHide(16).A
            Case "NewPaymentOrder"
                it.Visible = getPermitFuncHide(17).A
            Case "NewPaymentTerm"
                it.Visible = getPermitFuncHide(24).A
            Case "User"
                ' A BSecUser is created and the user record is loaded again on every call for this
                ' key. For admin users the item keeps its current visibility, and for everyone
                ' else permission 47 decides.
                Dim secUser As TorbeVia.BLL.BSecUser = New TorbeVia.BLL.BSecUser
                Dim mUser As TorbeVia.Model.MSecUser = secUser.getInfo(m_UIDLogin)
                If Not mUser.isAdmin Then
                    it.Visible = getPermitFuncHide(47).R
                End If
            Case "AuthorizedUser"
                ' Same admin bypass as User, but non-admin visibility comes from permission 83.
                Dim secUser As TorbeVia.BLL.BSecUser = New TorbeVia.BLL.BSecUser
                Dim mUser As TorbeVia.Model.MSecUser = secUser.getInfo(m_UIDLogin)
                If Not mUser.isAdmin Then
                    it.Visible = getPermitFuncHide(83).R
                End If
            Case "TrackEvents"
                it.Visible = getPermitFuncHide(53).R
            Case "NewOrderContract"
                it.Visible = getPermitFuncHide(112).A
            Case "OrderContract"
                it.Visible = getPermitFuncHide(112).R
            Case "btnProposalImport"
                it.Visible = getPermitFuncHide(110).R
            Case "PurchaseImport"
                it.Visible = getPermitFuncHide(35).R
            Case "Import"
                it.Visible = getPermitFuncHide(36).R
            Case "Outcome"
                it.Visible = getPermitFuncHide(38).R
            Case "OrderReturns"
                it.Visible = getPermitFuncHide(37).R
            Case "ImportsReport"
                it.Visible = getPermitFuncHide(56).R
            Case "btnNewProposalImport"
                it.Visible = getPermitFuncHide(110).A
            Case "NewPurchaseImport"
                it.Visible = getPermitFuncHide(35).A
            Case "NewImport"
                it.Visible = getPermitFuncHide(36).A
            Case "NewOutcome"
                it.Visible = getPermitFuncHide(38).A
            Case "NewOrderReturns"
                it.Visible = getPermitFuncHide(37).A
            Case "Quote"
                it.Visible = getPermitFuncHide(28).R
            Case "PurchaseOrder"
                it.Visible = getPermitFuncHide(29).R
            Case "Order"
                it.Visible = getPermitFuncHide(30).R
            Case "NewQuote"
                it.Visible = getPermitFuncHide(28).A
            Case "NewPurchaseOrder"
                it.Visible = getPermitFuncHide(29).A
            Case "NewOrder"
                it.Visible = getPermitFuncHide(30).A
            Case "Income"
                it.Visible = getPermitFuncHide(32).R
            Case "ImportReturns"
                it.Visible = getPermitFuncHide(31).R
            Case "NewIncome"
                it.Visible = getPermitFuncHide(32).A
            Case "Discount"
                ' Unlike DiscountSub and Discount_ProductSub, which are always hidden, these two
                ' entries follow permissions 33 and 34.
                it.Visible = getPermitFuncHide(33).R
            Case "Discount_Product"
                it.Visible = getPermitFuncHide(34).R
            Case "NewImportReturns"
                it.Visible = getPermitFuncHide(31).A
            Case "OrdersReport"
                it.Visible = getPermitFuncHide(55).R
            Case "NewOrderTotal"
                it.Visible = getPermitFuncHide(69).A
            Case "OrderTotal"
                it.Visible = getPermitFuncHide(69).R
            Case "CheckStore"
                it.Visible = getPermitFuncHide(41).R
            Case "BeginProduct"
                it.Visible = getPermitFuncHide(19).R
            Case "MoveStores"
                it.Visible = getPermitFuncHide(40).R
            Case "OtherOrder"
                it.Visible = getPermitFuncHide(66).R
            Case "OtherImport"
                it.Visible = getPermitFuncHide(65).R
            Case "StoreReport"
                it.Visible = getPermitFuncHide(54).R
            Case "NewCheckStore"
                it.Visible = getPermitFuncHide(41).A
            Case "NewMoveStores"
                it.Visible = getPermitFuncHide(40).A
            Case "NewOtherOrder"
                it.Visible = getPermitFuncHide(66).A
            Case "NewOtherImport"
                it.Visible = getPermitFuncHide(65).A
            Case "ChangePrice"
                it.Visible = getPermitFuncHide(42).R
            ' Both keys share permission 43 and one branch, so their visibility always matches.
            Case "MakeProduct", "MakeProduct_1"
                it.Visible = getPermitFuncHide(43).R
            Case "Backup"
                it.Visible = getPermitFuncHide(45).R
            Case "Restore"
                it.Visible = getPermitFuncHide(46).R
            Case "Config"
                it.Visible = getPermitFuncHide(87).R
            Case "MydeskInfo"
                it.Visible = getPermitFuncHide(88).R
            Case "ImportExcel"
                it.Visible = getPermitFuncHide(84).R
            Case "Importmdb"
                it.Visible = getPermitFuncHide(85).R
            Case "UpdateInstore"
                it.Visible = getPermitFuncHide(86).R
            Case "CloseBook"
                it.Visible = getPermitFuncHide(48).R
            Case "Ketso"
                it.Visible = getPermitFuncHide(50).R
            Case "CurrencyReport"
                it.Visible = getPermitFuncHide(58).R
            Case "EmployeeReport"
                it.Visible = getPermitFuncHide(57).R
            Case "ListGroupUser"
                it.Visible = getPermitFuncHide(44).R
            Case "bntReportOfStore"
                ' The bntReportOf entries reuse the numbers of the earlier report items (54
                ' StoreReport, 55 OrdersReport, 56 ImportsReport, 57 EmployeeReport). Matching
                ' pairs therefore always have the same visibility.
                it.Visible = getPermitFuncHide(54).R
            Case "bntReportOfOrder"
                it.Visible = getPermitFuncHide(55).R
            Case "bntReportOfImport"
                it.Visible = getPermitFuncHide(56).R
            Case "bntReportOfEmployee"
                it.Visible = getPermitFuncHide(57).R
            Case "bntReportOfnhanvien"
                it.Visible = getPermitFuncHide(67).R
            Case "bntReportOfIncomeOutcome"
                ' Number 58 also drives CurrencyReport, so that entry and this one show or hide
                ' together.
                it.Visible = getPermitFuncHide(58).R
            Case "bntReportOfTotal"
                it.Visible = getPermitFuncHide(59).R
            Case "bntShift"
                it.Visible = getPermitFuncHide(61).R
            Case "bntWork"
                it.Visible = getPermitFuncHide(63).R
            Case "bntSalary"
                it.Visible = getPermitFuncHide(64).R
            Case "SearchCus"
                it.Visible = getPermitFuncHide(72).R
            Case "SearchSup"
                it.Visible = getPermitFuncHide(73).R
            Case "SearchPro"
                it.Visible = getPermitFuncHide(74).R
            Case "sqlText"
                it.Visible = getPermitFuncHide(75).R
            Case "EDiscount"
                it.Visible = getPermitFuncHide(70).R
            Case "NewInstall"
                ' Install and UnInstall follow the same pattern: 76 and 77 drive their creation
                ' entries through A and their list entries through R.
                it.Visible = getPermitFuncHide(76).A
            Case "Install"
                it.Visible = getPermitFuncHide(76).R
            Case "NewUnInstall"
                it.Visible = getPermitFuncHide(77).A
            Case "UnInstall"
                ' Last case. Any key not listed above leaves the method with the item's visibility
                ' exactly as it came in.
                it.Visible = getPermitFuncHide(77).R
        End Select
    End Sub
End Class
