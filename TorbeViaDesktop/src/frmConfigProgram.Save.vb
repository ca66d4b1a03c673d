' Validates, gathers and saves the program configuration shown on this form, and previews invoice
' templates. Save drives the flow. It commits pending grid edits, gates on CheckOK, builds an
' MConfigProgram through SetInfo, and only if bCfg.UPDATEDB accepts it goes on to write the other
' grids, My.Settings, the code-numbering settings and the report colours. SetInfo depends on
' CheckOK having run first, because CheckOK validates or normalises text fields that SetInfo
' converts with CInt. ViewMauHoadon only reads the current control values to open report previews
' and saves nothing.
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports Microsoft.Office.Interop

Partial Public Class frmConfigProgram
    Inherits System.Windows.Forms.Form

#Region " Methods "
    ''' <summary>
    ''' Opens report previews from unsaved control values. When chkChooseType is unchecked it opens
    ''' a single rptInHoaDon preview; otherwise it opens one rptForm window per copy requested in
    ''' txtQtyPrint.
    ''' </summary>
    Private Sub ViewMauHoadon()
        Dim myPath As String
        Dim rpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument
        Dim clsRpt As New ClsReport
        ' A non-numeric invoice character count leaves nChar at 0, so s1 stays empty; an entry of
        ' "3" makes s1 "000".
        Dim nChar As Integer = 0
        If IsNumeric(txtnChar.Text.Trim) Then nChar = CInt(txtnChar.Text)
        Dim s1 As String = ""
        For i As Integer = 1 To nChar
            s1 &= "0"
        Next

        myPath = ""
        If chkChooseType.Checked = False Then
            myPath = Application.StartupPath + "\Reports\Bill\rptInHoaDon.rpt"
            rpt = clsRpt.InitReport(myPath, True)
            clsRpt.SetParameter(rpt, "", mbc.i_FormatCur)
            Dim frm As New FrmReport
            frm.rpt.ReportSource = rpt
            frm.Show()
        Else
            ' Copies default to 1 when the box is empty or non-numeric; a value of 0 or below
            ' opens no preview because the loop body never runs.
            Dim i_QtyPrint As Integer = 1
            If txtQtyPrint.Text <> "" Then
                If IsNumeric(txtQtyPrint.Text.Trim) Then i_QtyPrint = CInt(txtQtyPrint.Text)
            End If
            For i As Integer = 1 To i_QtyPrint
                myPath = Application.StartupPath + "\Reports\Bill\rptForm.rpt"
                rpt = clsRpt.InitReport(myPath, True)
                Dim s_Lien As String = "Liên " + i.ToString
                ' Copy i takes its label from the Note cell of grid row i-1 when that row exists,
                ' otherwise it keeps "Liên i". For example, 3 copies with 2 grid rows gives the
                ' two notes followed by "Liên 3".
                If Me.GridConfigReport.Rows.Count >= i Then
                    s_Lien = IsNull(Me.GridConfigReport.Rows(i - 1).Cells("Note").Value, "")
                End If

                ' Arguments go in this order: currency format, mbc.i_ID, item text, copy number,
                ' symbol, zero-padding string s1, copy label.
                clsRpt.SetParameter(rpt, "", mbc.i_FormatCur, mbc.i_ID, Me.txtItem.Text, i, txtSymbol.Text, s1, s_Lien)
                Dim frm As New FrmReport
                frm.rpt.ReportSource = rpt
                frm.Show()
            Next
        End If
    End Sub

    ''' <summary>
    ''' Runs its checks in a fixed order and stops at the first failure, usually focusing the
    ''' offending control. A True result is what makes the later unguarded CInt conversions in
    ''' SetInfo and Save succeed.
    ''' </summary>
    Private Function CheckOK() As Boolean
        If Me.cboCur.Value Is Nothing Then
            ShowMsg("Chưa chọn loại tiền tệ", "Thông báo")
            cboCur.Focus()
            Return False
        ElseIf Me.ChCandientu.Checked Then
            If txtnhandien.Text = "" Then
                ShowMsg("Chưa nhập ký tự nhân diện cân điện tử!", m_MsgCaption)
                TabControl.Tabs("003").Selected = True
                txtnhandien.Focus()
                Return False
            End If
            ' OrElse stops before CInt, so non-numeric text is reported instead of raising a
            ' conversion error.
            If IsNumeric(txtkytusoluong.Text) = False OrElse CInt(txtkytusoluong.Text) <= 0 Then
                ShowMsg("Số ký tự số lượng không hợp lệ!", m_MsgCaption)
                TabControl.Tabs("003").Selected = True
                txtkytusoluong.Focus()
                Return False
            End If
            If IsNumeric(txtsokytumahang.Text) = False OrElse CInt(txtsokytumahang.Text) <= 0 Then
                ShowMsg("Số ký tự mã hàng không hợp lệ!", m_MsgCaption)
                TabControl.Tabs("003").Selected = True
                txtsokytumahang.Focus()
                Return False
            End If
            If IsNumeric(txtquidoisoluong.Text) = False OrElse CInt(txtquidoisoluong.Text) <= 0 Then
                ShowMsg("Qui đổi khối lượng không hợp lệ!", m_MsgCaption)
                TabControl.Tabs("003").Selected = True
                txtquidoisoluong.Focus()
                Return False
            End If
        End If
        If m_isSendHQ Then
            If Me.txtStoreID.Text.Trim() = "" Then
                ShowMsgMultiLang("Không có mã chi nhánh!", 1018)
                ' Exit Function here returns the Boolean default, False, so a missing store ID
                ' blocks saving just like the other failures.
                Exit Function
            End If
            If Me.txtURLHQ.Text.Trim() = "" Then
                ShowMsgMultiLang("Không có URL HQ!", 1019)
                Exit Function
            End If

            ' A store rejected by CheckStore still lets the save continue, but only if the user
            ' answers Yes; No or Cancel returns False.
            Dim clsUpload As New TorbeVia.TransHQ.ClsUpload(txtURLHQ.Text, txtStoreID.Text)
            If clsUpload.CheckStore(txtStoreID.Text) = False Then
                If ShowMsgMultiLangYesNoCancel("Thông tin kết nối HQ không hợp lệ! Bạn có chấp nhận lưu không có kết nối HQ ? " & vbCrLf & "Chọn YES để lưu không kết nối.Chọn NO để kiểm tra lại.", 1020) <> Windows.Forms.DialogResult.Yes Then
                    Return False
                End If
            End If
        End If

        ' In VAT-invoice mode the character count must be numeric and a symbol is required.
        ' Otherwise a non-numeric count is quietly replaced with "5", so CInt(txtnChar.Text) in
        ' SetInfo cannot fail.
        If m_IsBillVAT Then
            If IsNumeric(txtnChar.Text) = False Then
                ShowMsgMultiLang("Nhập số ký tự hóa đơn hợp lệ!", 1021)
                txtnChar.Focus()
                Return False
            End If

            If txtSymbol.Text = "" Then
                ShowMsgMultiLang("Nhập ký hiệu hóa đơn!", 1022)
                txtSymbol.Focus()
                Return False
            End If
        Else
            If IsNumeric(txtnChar.Text) = False Then txtnChar.Text = "5"
        End If

        ' Item-code length must be numeric and between 1 and 15 inclusive; "0" or "16" is
        ' rejected. IsNumeric is tested first so the CInt comparisons below never see bad text.
        ' Save later passes this length to SaveConfigProductCode.
        If IsNumeric(txtLen.Text) = False Then
            ShowMsgMultiLang("Giá trị số ký tự mã hàng không hợp lệ!", 1023)
            txtLen.Focus()
            Return False
        End If
        If CInt(txtLen.Text) < 1 Then
            ShowMsgMultiLang("Giá trị số ký tự mã hàng không hợp lệ!", 1023)
            txtLen.Focus()
            Return False
        End If

        If CInt(txtLen.Text) > 15 Then
            ShowMsgMultiLang("Giá trị số ký tự mã hàng không hợp lệ!", 1023)
            txtLen.Focus()
            Return False
        End If
        '------------------------------------------------------------------------------
        If IsNumeric(TxtLenOb.Text) = False Then
            ShowMsgMultiLang("Giá trị số ký tự KH không hợp lệ!", 1023)
            TxtLenOb.Focus()
            Return False
        End If
        If CInt(TxtLenOb.Text) < 1 Then
            ShowMsgMultiLang("Giá trị số ký tự KH không hợp lệ!", 1023)
            TxtLenOb.Focus()
            Return False
        End If

        If CInt(TxtLenOb.Text) > 15 Then
            ShowMsgMultiLang("Giá trị số ký tự KH không hợp lệ!", 1023)
            TxtLenOb.Focus()
            Return False
        End If
        '------------------------------------------------------------------------------
        If IsNumeric(TxtLenEm.Text) = False Then
            ShowMsgMultiLang("Giá trị số ký tự NV không hợp lệ!", 1023)
            TxtLenEm.Focus()
            Return False
        End If
        If CInt(TxtLenEm.Text) < 1 Then
            ShowMsgMultiLang("Giá trị số ký tự NV không hợp lệ!", 1023)
            TxtLenEm.Focus()
            Return False
        End If

        If CInt(TxtLenEm.Text) > 15 Then
            ShowMsgMultiLang("Giá trị số ký tự NV không hợp lệ!", 1023)
            TxtLenEm.Focus()
            Return False
        End If
        If CheckMethodExchange() = False Then Return False


        ' A false CheckUpdate blocks saving and tells the user to upgrade the database.
        If bCfg.CheckUpdate = False Then
            ShowMsgMultiLang("Bạn nên nâng cấp CSDL!", 1024)
            Return False
        End If
        Return True

    End Function

    ''' <summary>
    ''' Copies control state into a new model object without writing anything. Numeric text boxes
    ''' are parsed only when IsNumeric holds, and combo values are assigned only when not Nothing.
    ''' Where either test fails, the property keeps whatever the new MConfigProgram starts with.
    ''' </summary>
    Private Function SetInfo() As TorbeVia.Model.MConfigProgram
        Dim obj As New TorbeVia.Model.MConfigProgram

        obj.ipsrvkb = Me.ipsrvkb.Text
        obj.uloginbk = Me.uloginbk.Text
        obj.ploginbk = Me.ploginbk.Text
        obj.dbloginbk = Me.dbloginbk.Text
        If IsNumeric(txtQuidoidiem.Text) Then obj.Quidoidiem = CDbl(txtQuidoidiem.Text)
        If IsNumeric(txtcantruno.Text) Then obj.Cantruno = CDbl(txtcantruno.Text)
        obj.TaxPro = Me.TaxPro.Checked
        obj.ViewPriceBQ = Me.ChGiaTB.Checked
        obj.SendNotify = Me.ChNotify.Checked
        obj.PriceNear = Me.ChPriceNear.Checked
        obj.IsXuatvuot = Me.ChXuatvuot.Checked
        obj.IsHDDT = Me.ChHDDT.Checked
        obj.iOptVat = cboOptVat.SelectedIndex
        obj.Link1 = txtLink1.Text
        obj.Link2 = txtLink2.Text
        obj.Link3 = txtLink3.Text
        obj.Acc = txtAcc.Text
        obj.PwdAcc = txtPwdAcc.Text
        obj.UID = txtUWSV.Text
        obj.Pwd = txtPWSV.Text
        obj.PriceNearImport = ChPriceNearImport.Checked
        obj.AlertPurchase = ChAlertPurchase.Checked
        obj.ShowPriceLevel = ChShowPriceLevel.Checked
        If Not cboObjGroupDefault.Value Is Nothing Then obj.GroupObjDefault = cboObjGroupDefault.Value
        If Not cboEmpWebDefault.Value Is Nothing Then obj.EmpDefault = cboEmpWebDefault.Value

        obj.UpgradeType = cboUpType.SelectedIndex
        obj.isShowAll = chIsShowAll.Checked
        obj.isSumQty = chIsSumQty.Checked
        obj.isShowPOS = chIsShowPOS.Checked
        obj.IntervalAlertDOB = Me.nudIntervalAlertDOB.Value
        obj.AlertDOB = Me.nudAlertDOB.Value
        obj.Candientu = Me.ChCandientu.Checked
        obj.kytunhandien = Me.txtnhandien.Text
        If IsNumeric(txtkytusoluong.Text) Then obj.kytusoluong = CInt(txtkytusoluong.Text)
        If IsNumeric(txtquidoisoluong.Text) Then obj.Quidoisoluong = CInt(txtquidoisoluong.Text)
        If IsNumeric(txtsokytumahang.Text) Then obj.sokytumahang = CInt(txtsokytumahang.Text)
        If Not cboObjDefault.Value Is Nothing Then obj.ObjDefault = cboObjDefault.Value
        obj.ViewPriceNear = Me.ChViewPriceNear.Checked
        obj.IsView = Me.ChView.Checked
        obj.symbolTax = txtSymbol.Text
        ' Converted without a guard; this relies on CheckOK having made txtnChar numeric.
        obj.nCharTax = CInt(txtnChar.Text)
        obj.s_iItem = txtItem.Text
        obj.b_ChooseTypePrint = chkChooseType.Checked
        If IsNumeric(txtQtyPrint.Text.Trim) Then obj.i_QtyPrint = CInt(txtQtyPrint.Text)
        If IsNumeric(txtRow.Text.Trim) Then obj.nRow = CInt(txtRow.Text)
        If IsNumeric(txtVATDefault.Text.Trim) Then obj.VATDefault = CDbl(txtVATDefault.Text)
        obj.IsPriceVAT = ChIsTax.Checked
        obj.s_Version_Data = s_Version_Data
        obj.ShowIncomeOnOrder = Me.ChOrderShowIncome.Checked

        obj.s_CompanyName = Me.txtCompany.Text
        obj.s_Initials = Me.txtInitial.Text
        obj.s_Address = Me.txtAddress.Text

        ' The logo is converted to bytes and then passed through ResizeImage. Without a picture,
        ' im_Logo is left unset.
        If Not pic1.Image Is Nothing Then
            obj.im_Logo = getArrByte(pic1.Image)
            obj.im_Logo = ResizeImage(obj.im_Logo)
        End If

        obj.b_PriceObGroup = Me.chPriceObGroup.Checked

        obj.s_TaxNo = Me.txtTaxNo.Text.Trim
        obj.s_Account = Me.txtAccount.Text
        obj.s_Phone1 = Me.txtPhone1.Text
        obj.s_Phone2 = Me.txtPhone2.Text
        obj.s_Fax = Me.txtFax.Text
        obj.s_Email = Me.txtEmail.Text
        obj.s_Website = Me.txtWebsite.Text
        obj.i_FormatCur = CInt(txtFormatCur.Text)
        obj.i_FormatNum = CInt(txtFormatNum.Text)
        obj.s_SysCur = cboCur.Text
        obj.b_SysDiscountBeforeTax = chSysDiscountBeforeTax.Checked
        obj.b_SysCommission = chSysCommission.Checked

        ' Set to True no matter what the form shows, as b_isEDiscount is set to False below.
        obj.b_isTrackPurchaseOrder = True

        obj.b_CheckInstock = chCheckInstock.Checked
        obj.i_Countprint = CInt(txtCountprint.Value)
        obj.b_EmployLogin = chkEmployLogin.Checked
        obj.b_PriceLevel_Order = rdoPriceLevel_Order.Checked
        obj.b_Purchase = chkPurchase.Checked

        obj.isSendHQ = m_isSendHQ
        obj.URLHQ = Me.txtURLHQ.Text
        obj.StoreID = Me.txtStoreID.Text
        obj.b_isMultiStore = Me.chMultiStore.Checked
        obj.b_isCheckBeforeTurnOut = chCheckBeforeTurnOut.Checked
        obj.i_TimeAlertDown = Me.nudTimeDownloadHQ.Value

        If Not cboPayTermHH.Value Is Nothing Then obj.s_MethodHH = cboPayTermHH.Value
        If Not cboPayTermCL.Value Is Nothing Then obj.s_MethodCL = cboPayTermCL.Value
        If Not cboPayTermTU.Value Is Nothing Then obj.s_MethodTU = cboPayTermTU.Value

        If Not cboTransCurrOut.Value Is Nothing Then obj.s_TransCurrOut = cboTransCurrOut.Value
        If Not cboTransCurrInc.Value Is Nothing Then obj.s_TransCurrInc = cboTransCurrInc.Value

        If Not cboThuTamUng.Value Is Nothing Then obj.s_ThuTamUng = cboThuTamUng.Value

        If Not cboOtherImport.Value Is Nothing Then obj.s_MethodImport = cboOtherImport.Value
        If Not cboOtherOrder.Value Is Nothing Then obj.s_MethodOrder = cboOtherOrder.Value

        If Not cboXuatKyGui.Value Is Nothing Then obj.XuatKyGui = cboXuatKyGui.Value
        If Not cboNhapTraKyGui.Value Is Nothing Then obj.NhapTraKyGui = cboNhapTraKyGui.Value

        obj.b_ShowLogo = chkShowlogo.Checked
        obj.b_ShowName = ChkShowName.Checked
        obj.b_ShowAdd = chkShowAddress.Checked
        obj.b_ShowPhoneFax = chkShowPhoneFax.Checked
        obj.b_ShowEmailWeb = chkShowEmailWeb.Checked
        obj.b_ShowInstock = chkShowInstock.Checked

        obj.b_isEDiscount = False
        ' Index 0 means not progressive; any other index means progressive.
        If cboEProgressive.SelectedIndex = 0 Then
            obj.b_isEProgressive = False
        Else : obj.b_isEProgressive = True
        End If

        obj.b_ApplyPrice = Me.chkApply_Level.Checked
        obj.b_PriceObject = Me.chkPriceObject.Checked
        obj.b_Method = Me.chk_Method.Checked
        obj.i_ShowForm = Me.cboShowForm.SelectedIndex
        obj.i_Prepayment = Me.chkPrepayment.Checked
        ' Empty column-count and formula boxes are filled with 2 and "*" on the form itself, so
        ' the control shows the value that was saved.
        If Me.txtSoCot.Text.Trim = "" Then Me.txtSoCot.Text = 2
        obj.i_NumColExchange = CInt(Me.txtSoCot.Text)
        If Me.txtCongthuc.Text.Trim = "" Then Me.txtCongthuc.Text = "*"
        obj.s_MethodExchange = Me.txtCongthuc.Text
        obj.BackupName = Me.txtBackupName.Text.Trim
        Return obj
    End Function

    ''' <summary>
    ''' Returns False without writing anything if validation or UPDATEDB fails. After UPDATEDB
    ''' succeeds, the later writes are not checked, apart from the birthday-alert reset, which only
    ''' shows a message.
    ''' </summary>
    Private Function Save() As Boolean
        ' Commits any cell still being edited so its value is in GridFormat.DataSource before
        ' SaveFormatCurr reads it.
        GridFormat.UpdateData()
        If CheckOK() = False Then Return False
        Dim obj As TorbeVia.Model.MConfigProgram = SetInfo()
        If bCfg.UPDATEDB(obj) Then
            If Not GridFormat.DataSource Is Nothing Then
                bCfg.SaveFormatCurr(GridFormat.DataSource)
            End If
            ' Pending edits in the VNPT grid are committed before its DataTable is handed to
            ' UpdateSoHieuVNPT.
            Me.GridSohieuVNPT.UpdateData()
            Dim dt As DataTable = Me.GridSohieuVNPT.DataSource
            bCfg.UpdateSoHieuVNPT(dt)

            ' A failed birthday-alert reset shows a message but does not stop the save.
            If chResetDOB.Checked Then
                Dim b As Boolean = Me.b.UpdateIsAlertDOB(obj.AlertDOB, "", False)
                If b = False Then
                    ShowMsg("Update Alert DOB error.", "Thông báo")
                End If
            End If


            ' The barcode flag is updated in memory as well as in My.Settings, so it takes effect
            ' without reloading the settings.
            m_bIsBarcode = chBarcode.Checked
            My.Settings.HienMucgiaHanghoa = chmucgiahh.Checked
            My.Settings.HienSlgbanHanghoa = chqtyhh.Checked
            My.Settings.useBarcode = chBarcode.Checked
            My.Settings.Save()
            ' These CInt calls rely on CheckOK having already checked the employee and customer
            ' lengths.
            b.SaveConfigEmployeeCode(ChAutoEm.Checked, CmbTypeEm.SelectedIndex, txtPrefixEm.Text, cmbPosEm.SelectedIndex, CInt(TxtLenEm.Text))
            b.SaveConfigObjectCode(ChAutoOb.Checked, CmbtypeOb.SelectedIndex, txtPrefixOb.Text, cmbPosOb.SelectedIndex, CInt(TxtLenOb.Text))

            ' The product-code type is 1 by default and 2 when rdoNum_Char is selected. Empty
            ' location and quantity boxes are written back as "0" before being passed as text.
            Dim i_Type As Integer = 1
            If rdoNum_Char.Checked Then i_Type = 2
            If txtLocationNum.Text = "" Then txtLocationNum.Text = "0"
            If txtQtyNum.Text = "" Then txtQtyNum.Text = "0"
            b.SaveConfigProductCode(ChAutoProduct.Checked, cmbType.SelectedIndex, txtPrefix.Text, cmbPos.SelectedIndex, CInt(txtLen.Text), chkSortProduct.Checked, i_Type, txtLocationNum.Text, txtQtyNum.Text)
            ' When HQ sending is on, the shared upload client is rebuilt from the m_Srv, m_UID,
            ' m_PWD and m_DB fields.
            If m_isSendHQ Then
                clsUploadHQ = New TorbeVia.TransHQ.ClsUpload(m_Srv, m_UID, m_PWD, m_DB)
            End If
            ' The active row is committed so its pending edit reaches the DataTable passed to
            ' UpdateConfigNumber.
            If Not Me.Grid.ActiveRow Is Nothing Then
                Me.Grid.ActiveRow.Update()
            End If

            Dim db As System.Data.DataTable = Me.Grid.DataSource
            b.UpdateConfigNumber(db)
            SaveDefaultMode()
            SavePrintBar()
            Dim objPublic As New BPublic
            objPublic.RepairtViewDebt()

            My.Settings.SelectDefaultObject = ChSelectObject.Checked
            My.Settings.KeyEnter = cboKeyEnter.SelectedIndex
            My.Settings.IsMemberGroup = ChMemberGroup.Checked

            My.Settings.Save()
            ' Runs only after the database update and both My.Settings saves, so anything it reads
            ' from them reflects the values just stored.
            LoadVariablesGlobally()

            bCfg.TachVAT(obj.s_TaxNo)


            ' Each row's "test" cell back colour is split into the R, G and B columns, for example
            ' orange (255,128,0) gives 255, 128 and 0. Row.Update commits the values before the
            ' DataTable is handed to UpdateConfigReport.
            For Each row As Infragistics.Win.UltraWinGrid.UltraGridRow In GridConfigReport.Rows
                Dim co As Color = row.Cells("test").Appearance.BackColor
                row.Cells("R").Value = co.R
                row.Cells("G").Value = co.G
                row.Cells("B").Value = co.B
                row.Update()

            Next
            Dim dt2 As DataTable = GridConfigReport.DataSource
            bCfg.UpdateConfigReport(dt2)
        Else
            Return False
        End If
        Return True
    End Function

#End Region



End Class
