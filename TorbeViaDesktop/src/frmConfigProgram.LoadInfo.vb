' Fills the program configuration form's controls from stored settings. LoadInfo first calls
' LoadCombo, then copies one settings object returned by bCfg.getInfo into checkboxes, text boxes
' and combos. It then reads the auto-numbering tables, builds small in-memory lookup tables for
' the position and date-format dropdowns, binds the number-configuration grid and colours the
' report-configuration grid. LoadInfo_ShowDefaultMode fills the per-module desktop settings,
' addOption builds rows for the date-format table, and Ghichu_CongThucQuiDoi attaches help text to
' the conversion-formula box.
#Region "Imports"

Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinGrid
Imports System.Resources

Imports System.Security.Permissions

#End Region

Partial Public Class frmConfigProgram
    Inherits System.Windows.Forms.Form

    Public Sub LoadInfo()

        ' Runs before any combo Value or SelectedIndex is assigned below, so whatever lists it
        ' prepares are in place when those values are set.
        LoadCombo()
        chBarcode.Checked = m_bIsBarcode
        ' Every settings assignment down to the auto-numbering section reads from the object
        ' returned here, so the form shows one consistent snapshot.
        m = bCfg.getInfo
        ipsrvkb.Text = m.ipsrvkb
        uloginbk.Text = m.uloginbk
        ploginbk.Text = m.ploginbk
        dbloginbk.Text = m.dbloginbk

        '' Nhom vat tu mac dinh
        If m.GroupObjDefault <> "" Then
            ' Reached only when a default is stored; an empty string leaves the combo as LoadCombo
            ' left it, and the same rule applies to the web employee and object defaults below.
            cboObjGroupDefault.Value = m.GroupObjDefault
        End If
        '' Quan ly nhan vien Web khi dang nhap
        If m.EmpDefault <> "" Then
            cboEmpWebDefault.Value = m.EmpDefault
        End If
        ''Tính thuế thu nhập cá nhân
        TaxPro.Checked = m.TaxPro

        ''PHAN MEM GIA BQ
        ChGiaTB.Checked = m.ViewPriceBQ
        ChNotify.Checked = m.SendNotify         ''SETMODE IS NOTIFY
        ChShowPriceLevel.Checked = m.ShowPriceLevel 'Setmode is Showpricelevel
        ChAlertPurchase.Checked = m.AlertPurchase 'Setmode is AlertPurchase
        ChPriceNearImport.Checked = m.PriceNearImport 'SETMODE IS PRICE NEAR IMPORT
        ChPriceNear.Checked = m.PriceNear 'SETMODE IS PRICE NEAR SALE
        ChXuatvuot.Checked = m.IsXuatvuot   'SETMODE IS XUAT VUOT
        ' The stored integer is used directly as an item position, so it must fall within the
        ' combo's item count; the same holds for cboUpType and cboShowForm.
        cboOptVat.SelectedIndex = m.iOptVat
        ChHDDT.Checked = m.IsHDDT

        txtLink1.Text = m.Link1
        txtLink2.Text = m.Link2
        txtLink3.Text = m.Link3
        txtAcc.Text = m.Acc
        txtPwdAcc.Text = m.PwdAcc
        txtUWSV.Text = m.UID
        txtPWSV.Text = m.Pwd
        ' Both amounts are shown using the form-wide currency pattern in m_strFormatCur rather
        ' than their raw numeric form.
        txtQuidoidiem.Text = Format(m.Quidoidiem, m_strFormatCur)
        txtcantruno.Text = Format(m.Cantruno, m_strFormatCur)
        cboUpType.SelectedIndex = m.UpgradeType
        chIsShowAll.Checked = m.isShowAll
        chIsSumQty.Checked = m.isSumQty
        chIsShowPOS.Checked = m.isShowPOS
        ' The up-down controls take the stored numbers as they are, so the values must lie within
        ' each control's configured minimum and maximum.
        nudIntervalAlertDOB.Value = m.IntervalAlertDOB
        nudAlertDOB.Value = m.AlertDOB

        ' This value goes into a form-level field rather than a control, so nothing on screen
        ' shows it.
        s_Version_Data = m.s_Version_Data

        ChCandientu.Checked = m.Candientu
        txtnhandien.Text = m.kytunhandien
        txtkytusoluong.Text = m.kytusoluong
        txtquidoisoluong.Text = m.Quidoisoluong

        txtsokytumahang.Text = m.sokytumahang

        ChViewPriceNear.Checked = m.ViewPriceNear
        ChOrderShowIncome.Checked = m.ShowIncomeOnOrder

        '' Don hang theo doi chi tu dai ly mac dinh
        If m.ObjDefault <> "" Then
            cboObjDefault.Value = m.ObjDefault
        End If
        '' So dong trong chi tiet hoa don
        txtRow.Text = m.nRow
        '' Thue GTGT mac dinh
        txtVATDefault.Text = m.VATDefault
        ChView.Checked = m.IsView

        nudTimeDownloadHQ.Value = m.i_TimeAlertDown
        ' Unlike the surrounding settings, this flag comes from the application's local user
        ' settings and not from the object read by getInfo.
        ChSelectObject.Checked = My.Settings.SelectDefaultObject

        txtnChar.Text = m.nCharTax.ToString
        txtSymbol.Text = m.symbolTax
        ChIsTax.Checked = m.IsPriceVAT

        '-----------------------------
        '' THONG TIN DOANH NGHIEP
        '-----------------------------
        txtID.Text = m.i_ID
        txtCompany.Text = m.s_CompanyName
        txtInitial.Text = m.s_Initials
        txtAddress.Text = m.s_Address
        txtTaxNo.Text = m.s_TaxNo
        txtAccount.Text = m.s_Account
        txtPhone1.Text = m.s_Phone1
        txtPhone2.Text = m.s_Phone2
        txtFax.Text = m.s_Fax
        txtEmail.Text = m.s_Email
        txtWebsite.Text = m.s_Website
        ' The stored logo is converted through toImage before it is shown in the picture box.
        pic1.Image = toImage(m.im_Logo)

        txtFormatCur.Value = m.i_FormatCur
        chkShowlogo.Checked = m.b_ShowLogo
        ChkShowName.Checked = m.b_ShowName
        chkShowAddress.Checked = m.b_ShowAdd
        chkShowPhoneFax.Checked = m.b_ShowPhoneFax
        chkShowEmailWeb.Checked = m.b_ShowEmailWeb
        txtCountprint.Value = m.i_Countprint
        chk_Method.Checked = m.b_Method
        chkEmployLogin.Checked = m.b_EmployLogin
        chkPurchase.Checked = m.b_Purchase
        txtURLHQ.Text = m.URLHQ
        txtStoreID.Text = m.StoreID
        chMultiStore.Checked = m.b_isMultiStore
        chCheckBeforeTurnOut.Checked = m.b_isCheckBeforeTurnOut

        chkApply_Level.Checked = m.b_ApplyPrice
        chPriceObGroup.Checked = m.b_PriceObGroup
        rdoPriceLevel_Order.Checked = m.b_PriceLevel_Order
        chkPriceObject.Checked = m.b_PriceObject

        ' The boolean is mapped to a position, True to index 1 and False to index 0, so both
        ' combos must list the false option first.
        If m.b_isEDiscount Then
            cboEDiscount.SelectedIndex = 1
        Else
            cboEDiscount.SelectedIndex = 0
        End If

        If m.b_isEProgressive Then
            cboEProgressive.SelectedIndex = 1
        Else
            cboEProgressive.SelectedIndex = 0
        End If

        ' When the format setting is 0, the example box is set to "1"; for any other value it
        ' keeps whatever text it already had. The number format below follows the same rule.
        If m.i_FormatCur = 0 Then txtExCur.Text = "1"
        txtFormatNum.Value = m.i_FormatNum
        If m.i_FormatNum = 0 Then txtExNum.Text = "1"

        cboCur.Text = m.s_SysCur
        '' Neu ma hang da nhap thi ko the thay doi mat hang
        If Not bCfg.getisChangeCurr(m.s_SysCur) Then
            cboCur.Enabled = False
        End If

        cboShowForm.SelectedIndex = m.i_ShowForm
        chSysDiscountBeforeTax.Checked = m.b_SysDiscountBeforeTax
        chSysCommission.Checked = m.b_SysCommission
        chCheckInstock.Checked = m.b_CheckInstock

        cboPayTermHH.Value = m.s_MethodHH
        cboPayTermCL.Value = m.s_MethodCL
        cboPayTermTU.Value = m.s_MethodTU
        cboTransCurrOut.Value = m.s_TransCurrOut
        cboTransCurrInc.Value = m.s_TransCurrInc
        cboThuTamUng.Value = m.s_ThuTamUng
        cboOtherImport.Value = m.s_MethodImport
        cboOtherOrder.Value = m.s_MethodOrder
        chkPrepayment.Checked = m.i_Prepayment
        chkShowInstock.Checked = m.b_ShowInstock

        cboXuatKyGui.Value = m.XuatKyGui
        cboNhapTraKyGui.Value = m.NhapTraKyGui

        ' These six combos are reset to index 0 and automatic product codes default to checked.
        ' The defaults survive only when the matching table below has no rows.
        cmbPos.SelectedIndex = 0
        cmbType.SelectedIndex = 0
        cmbPosOb.SelectedIndex = 0
        CmbtypeOb.SelectedIndex = 0
        cmbPosEm.SelectedIndex = 0
        CmbTypeEm.SelectedIndex = 0


        ChAutoProduct.Checked = True

        txtItem.Text = m.s_iItem
        chkChooseType.Checked = m.b_ChooseTypePrint
        txtQtyPrint.Text = m.i_QtyPrint
        txtSoCot.Text = m.i_NumColExchange
        txtCongthuc.Text = m.s_MethodExchange
        txtBackupName.Text = m.BackupName
        '---------------------------
        '' Tu dong sinh ma
        '---------------------------
        Dim tb, tbObjectCode, tbEmployeeCode As DataTable
        ' Only the first row of each of the three tables is read. Product codes carry extra
        ' sorting and location fields that object and employee codes lack.
        tb = b.getConfigProductCode()
        tbObjectCode = b.getConfigObjectCode
        tbEmployeeCode = b.getConfigEmployeeCode

        If tb.Rows.Count > 0 Then
            ChAutoProduct.Checked = IsNull(tb.Rows(0).Item("isAuto"), False)
            cmbType.SelectedIndex = IsNull(tb.Rows(0).Item("nType"), 0)
            cmbPos.SelectedIndex = IsNull(tb.Rows(0).Item("Pos"), 0)
            txtPrefix.Text = IsNull(tb.Rows(0).Item("Prefix"), "")
            txtLen.Text = IsNull(tb.Rows(0).Item("iLen"), 0)
            chkSortProduct.Checked = IsNull(tb.Rows(0)("b_SortProduct"), False)
            ' A value of 1 selects letters-then-numbers and 2 selects numbers-then-letters. Any
            ' other value, including the 0 fallback, leaves both radio buttons as they were.
            Dim i_OptionSort As Object = IsNull(tb.Rows(0)("i_OptionSort"), 0)
            If i_OptionSort = 1 Then
                rdoChar_Num.Checked = True
            ElseIf i_OptionSort = 2 Then
                rdoNum_Char.Checked = True
            End If
            txtLocationNum.Text = IsNull(tb.Rows(0)("i_LocationNum"), 0)
            txtQtyNum.Text = IsNull(tb.Rows(0)("i_QtyNum"), "")

        End If
        If tbObjectCode.Rows.Count > 0 Then
            ChAutoOb.Checked = IsNull(tbObjectCode.Rows(0).Item("isAuto"), False)
            CmbtypeOb.SelectedIndex = IsNull(tbObjectCode.Rows(0).Item("nType"), 0)
            cmbPosOb.SelectedIndex = IsNull(tbObjectCode.Rows(0).Item("Pos"), 0)
            txtPrefixOb.Text = IsNull(tbObjectCode.Rows(0).Item("Prefix"), "")
            TxtLenOb.Text = IsNull(tbObjectCode.Rows(0).Item("iLen"), 0)
        End If
        If tbEmployeeCode.Rows.Count > 0 Then
            ChAutoEm.Checked = IsNull(tbEmployeeCode.Rows(0).Item("isAuto"), False)
            CmbTypeEm.SelectedIndex = IsNull(tbEmployeeCode.Rows(0).Item("nType"), 0)
            cmbPosEm.SelectedIndex = IsNull(tbEmployeeCode.Rows(0).Item("Pos"), 0)
            txtPrefixEm.Text = IsNull(tbEmployeeCode.Rows(0).Item("Prefix"), "")
            TxtLenEm.Text = IsNull(tbEmployeeCode.Rows(0).Item("iLen"), 0)
        End If

        ' A two-row lookup is built for the position column: 0 for before and 1 for after. The
        ' texts are fixed Vietnamese for language 1 and otherwise come from the language strings
        ' 828 and 829.
        Dim tbPosition As DataTable
        tbPosition = New DataTable
        tbPosition.Columns.Add("iPos", GetType(Integer))
        tbPosition.Columns.Add("sName", GetType(String))
        Dim ssPosR = tbPosition.NewRow
        ssPosR("iPos") = 0
        If m_Lang = 1 Then
            ssPosR("sName") = "Trước"
        Else
            ssPosR("sName") = clsLang.getLang(m_Lang, 828)
        End If
        tbPosition.Rows.Add(ssPosR)
        ssPosR = tbPosition.NewRow
        ssPosR("iPos") = 1
        If m_Lang = 1 Then
            ssPosR("sName") = "Sau"
        Else
            ssPosR("sName") = clsLang.getLang(m_Lang, 829)
        End If
        tbPosition.Rows.Add(ssPosR)

        ' The display and value members are set before the data source, so the grid shows sName
        ' while storing iPos.
        GridPosition.DisplayMember = "sName"
        GridPosition.ValueMember = "iPos"
        GridPosition.DataSource = tbPosition

        Dim tbOption As DataTable
        tbOption = New DataTable
        tbOption.Columns.Add("ID", GetType(String))
        tbOption.Columns.Add("sName", GetType(String))
        tbOption.Columns.Add("Note", GetType(String))
        ' Five date patterns are offered. Each row's Note is filled by addOption with a sample of
        ' the current date in that pattern.
        If m_Lang = 1 Then
            addOption(tbOption, "yyyy", "Năm")
            addOption(tbOption, "MM/yyyy", "Tháng/Năm (đầy đủ)")
            addOption(tbOption, "MM/yy", "Tháng/Năm")
            addOption(tbOption, "dd/MM/yyyy", "Ngày/Tháng/Năm (đầy đủ)")
            addOption(tbOption, "dd/MM/yy", "Ngày/Tháng/Năm")
        Else
            addOption(tbOption, "yyyy", clsLang.getLang(m_Lang, 712))
            addOption(tbOption, "MM/yyyy", clsLang.getLang(m_Lang, 830))
            addOption(tbOption, "MM/yy", clsLang.getLang(m_Lang, 831))
            addOption(tbOption, "dd/MM/yyyy", clsLang.getLang(m_Lang, 832))
            addOption(tbOption, "dd/MM/yy", clsLang.getLang(m_Lang, 833))
        End If

        ' The pattern itself is both shown and stored, so the value saved is a format string such
        ' as dd/MM/yy.
        GridOption.DisplayMember = "ID"
        GridOption.ValueMember = "ID"
        GridOption.DataSource = tbOption

        Dim tbConfigNumber As DataTable
        tbConfigNumber = b.getListConfigNumber
        ' The language formatting is applied before the copy and the binding, so both see the same
        ' adjusted table.
        clsLang.FormatConfigNumber(tbConfigNumber, m_Lang)

        ' DataTable.Copy produces a separate table with the same rows, so tbGridOld keeps the
        ' values as loaded while edits go into the bound table. Comparing the two later reveals
        ' what changed.
        tbGridOld = tbConfigNumber.Copy ' Dung de kiem tra du lieu moi nhat

        Grid.DataSource = tbConfigNumber
        Grid.Dock = DockStyle.Fill

        ' Any exception while loading the report configuration or building the colours is caught
        ' and ignored. The grid is left as far as it got, for example when an R, G or B cell is
        ' empty or outside 0 to 255, which Color.FromArgb rejects.
        Try
            GridConfigReport.DataSource = bCfg.GetConfigReport
            Dim ue As Infragistics.Win.UltraWinGrid.RowEnumerator = GridConfigReport.Rows.GetEnumerator()
            Dim nColor As Color
            While (ue.MoveNext())
                Dim qry As Infragistics.Win.UltraWinGrid.UltraGridRow = ue.Current
                ' Each row's R, G and B cells are combined into one colour and painted behind the
                ' "test" cell; for example, 0, 128, 0 gives a mid green.
                nColor = Color.FromArgb(qry.Cells("R").Value, qry.Cells("G").Value, qry.Cells("B").Value)
                qry.Cells("test").Appearance.BackColor = nColor
            End While
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Binds Grid1 to the item list for UID, then walks the default-mode rows and routes each one
    ''' by module code to its own set of URL box, list combo, picture and radio buttons. A null or
    ''' empty table leaves all those controls untouched.
    ''' </summary>
    Public Sub LoadInfo_ShowDefaultMode(ByVal UID As String)

        Grid1.DataSource = b.GetListItem(UID)
        Dim tb As DataTable = b.getDefaultMode()
        Dim ilen As Integer
        ' ilen serves only as a flag, and the If below relies on VB treating a nonzero integer as
        ' True.
        If tb Is Nothing OrElse tb.Rows.Count <= 0 Then ilen = 0 Else ilen = 1
        If ilen Then
            ' One object is reused for every row; all five fields are overwritten on each pass, so
            ' no value leaks from one row to the next.
            Dim p As New MPR_ConfigMyDeskDetail
            For Each row As DataRow In tb.Rows

                p.s_ModuleID = IsNull(row("s_ModuleID"), "")
                p.i_Type = IsNull(row("i_Type"), 0)
                p.s_URL = IsNull(row("s_URL"), "")
                p.MyDeskID = IsNull(row("i_List"), "")
                ' The background can remain Nothing, which is why each branch checks it before
                ' calling toImage.
                p.im_Background = IsNull(row("im_Background"), Nothing)

                ' Nine module codes are recognised (Home, DM, KH, MH, BH, NV, TT, BC, HT), and
                ' rows with any other code are ignored. If two rows share a code, the later row's
                ' values overwrite the earlier ones.
                If p.s_ModuleID = "Home" Then
                    txtURL.Text = p.s_URL
                    cboList.Value = p.MyDeskID
                    If Not p.im_Background Is Nothing Then pic.Image = toImage(p.im_Background)
                    ' Type 1 selects the URL option, 2 the list option and 3 the background
                    ' option. Any other type leaves the radio buttons unchanged, and every module
                    ' branch below follows the same scheme.
                    If p.i_Type = 1 Then radURL.Checked = True
                    If p.i_Type = 2 Then radListDisplay.Checked = True
                    If p.i_Type = 3 Then radBackgroundDisplay.Checked = True

                ElseIf p.s_ModuleID = "DM" Then
                    txtDMURL.Text = p.s_URL
                    cboDMList.Value = p.MyDeskID
                    If Not p.im_Background Is Nothing Then picDM.Image = toImage(p.im_Background)
                    If p.i_Type = 1 Then radDMURL.Checked = True
                    If p.i_Type = 2 Then radDMList.Checked = True
                    If p.i_Type = 3 Then radDMBackground.Checked = True

                ElseIf p.s_ModuleID = "KH" Then
                    txtKHURL.Text = p.s_URL
                    cboKHList.Value = p.MyDeskID
                    If Not p.im_Background Is Nothing Then picKH.Image = toImage(p.im_Background)
                    If p.i_Type = 1 Then radKHURL.Checked = True
                    If p.i_Type = 2 Then radKHList.Checked = True
                    If p.i_Type = 3 Then radKHBackground.Checked = True

                ElseIf p.s_ModuleID = "MH" Then
                    txtMHURL.Text = p.s_URL
                    cboMHList.Value = p.MyDeskID
                    If Not p.im_Background Is Nothing Then picMH.Image = toImage(p.im_Background)
                    If p.i_Type = 1 Then radMHURL.Checked = True
                    If p.i_Type = 2 Then radMHList.Checked = True
                    If p.i_Type = 3 Then radMHBackground.Checked = True

                ElseIf p.s_ModuleID = "BH" Then
                    txtBHURL.Text = p.s_URL
                    cboBHList.Value = p.MyDeskID
                    If Not p.im_Background Is Nothing Then picBH.Image = toImage(p.im_Background)
                    If p.i_Type = 1 Then radBHURL.Checked = True
                    If p.i_Type = 2 Then radBHList.Checked = True
                    If p.i_Type = 3 Then radBHBackground.Checked = True

                ElseIf p.s_ModuleID = "NV" Then
                    txtNVURL.Text = p.s_URL
                    cboNVList.Value = p.MyDeskID
                    If Not p.im_Background Is Nothing Then picNV.Image = toImage(p.im_Background)
                    If p.i_Type = 1 Then radNVURL.Checked = True
                    If p.i_Type = 2 Then radNVList.Checked = True
                    If p.i_Type = 3 Then radNVBackground.Checked = True

                ElseIf p.s_ModuleID = "TT" Then
                    txtTTURL.Text = p.s_URL
                    cboTTList.Value = p.MyDeskID
                    If Not p.im_Background Is Nothing Then picTT.Image = toImage(p.im_Background)
                    If p.i_Type = 1 Then radTTURL.Checked = True
                    If p.i_Type = 2 Then radTTList.Checked = True
                    If p.i_Type = 3 Then radTTBackground.Checked = True

                ElseIf p.s_ModuleID = "BC" Then
                    txtBCURL.Text = p.s_URL
                    cboBCList.Value = p.MyDeskID
                    If Not p.im_Background Is Nothing Then picBC.Image = toImage(p.im_Background)
                    If p.i_Type = 1 Then radBCURL.Checked = True
                    If p.i_Type = 2 Then radBCList.Checked = True
                    If p.i_Type = 3 Then radBCBackground.Checked = True

                ElseIf p.s_ModuleID = "HT" Then
                    txtHTURL.Text = p.s_URL
                    cboHTList.Value = p.MyDeskID
                    If Not p.im_Background Is Nothing Then picHT.Image = toImage(p.im_Background)
                    If p.i_Type = 1 Then radHTURL.Checked = True
                    If p.i_Type = 2 Then radHTList.Checked = True
                    If p.i_Type = 3 Then radHTBackground.Checked = True

                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Adds one row to the date-format table. ID holds the pattern, sName holds the label, and Note
    ''' holds today's date in that pattern.
    ''' </summary>
    Private Sub addOption(ByVal tb As DataTable, ByVal ID As String, ByVal Name As String)
        Dim r = tb.NewRow
        r("ID") = ID
        r("sName") = Name
        ' Now is formatted with the pattern and the slashes are then stripped, so dd/MM/yy yields
        ' six digits (day, month, two-digit year) and yyyy yields four.
        r("Note") = Format(Now, ID).Replace("/", String.Empty)
        tb.Rows.Add(r)
    End Sub
    ' hiển thị ghi chu của cách gõ công thức quy đổi
    Private Sub Ghichu_CongThucQuiDoi()
        ' The text explains that only operators are typed, one between each pair of conversion
        ' columns. With three columns, for example, typing *- means column one times column two
        ' minus column three.
        Dim strtp As String = "Cách gõ công thức " & vbNewLine
        strtp &= "Chỉ gõ các ký hiệu như cộng(+),trừ(-),nhân(*),chia(/)" & vbNewLine
        strtp &= " ví dụ : nếu có 2 cột qui đổi và muốn các cột nhân(*) với nhau thì gõ: * ( tương đương QĐ1*QĐ2)" & vbNewLine
        strtp &= " nếu có 3 cột qui đổi và muốn cột 1 nhân cột 2 trừ cột 3 thì gõ: *- ( tương đương QĐ1*QĐ2-QĐ3)" & vbNewLine
        ToolTip1.SetToolTip(txtCongthuc, strtp)
        ' ReshowDelay is measured in milliseconds, so the tip reappears almost at once when the
        ' pointer returns to the formula box.
        ToolTip1.ReshowDelay = 10
    End Sub
End Class
