' Sets up the order-entry form in several ways. It loads a purchase as a new order, copies detail
' lines, shows the selected customer's balances, and allows editing only after a series of lock
' checks. It also prints the order and fills the customer and price combos. These methods share
' form-level state with the rest of the class, such as _ID, _PurchaseID, sIDOld, phaithu, phaitra
' and fChangeObject, and they call the business object b and the helper classes for data. Several
' behaviours switch on whether certain text files exist in the working directory. ChangePriceLevel
' rewrites grid prices and then calls SubTotal to recalculate totals, while ShowPriceLevel only
' fills the price combo.
Imports System.IO
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports TorbeVia.BLL
Imports TorbeVia.Ulti
Imports TorbeVia.Model
Imports TorbeVia.TransHQ
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared


Partial Public Class FrmNewOrder
    Inherits Form

    ''' <summary>
    ''' Prepares the form to create an order from an existing purchase: it loads the purchase
    ''' through LoadInfo, then resets every field that must belong to the new order. With an empty
    ''' ID nothing is loaded or reset, but totals are still recalculated at the end.
    ''' </summary>
    Public Sub LoadPurchaseInfo(ByVal s_Purchase_ID As String, ByVal isCopy As Boolean)
        If Not s_Purchase_ID = "" Then
            isCopyfromPurchase = isCopy
            LoadInfo(s_Purchase_ID, 2, True, Nothing)
            ' When copying, the purchase link is cleared so the new order is not tied to its
            ' source; otherwise the purchase ID is kept as the order's reference.
            If isCopy Then
                _PurchaseID = ""
            Else
                _PurchaseID = s_Purchase_ID
            End If
            ' The sort index is reset before getNumberID so a fresh order number is generated, and
            ' _ID is emptied so the form no longer points at a stored order.
            txtIDSort.Text = "0"
            getNumberID()
            _ID = ""
            ' The order date comes from the server clock, not the local machine.
            dtOrderDate.Value = ngayserver()
            s_Quote_IDold = ""
            _QuoteID = ""
            txtQuoteIDchar.Text = ""
            txtInvoice.Text = ""
            txtSymbolInvoice.Text = ""
            txtCommission.Text = 0
            txt_m_Commission.Text = 0
            ' Payment mode defaults to debt, with cash and deposit unchecked and the paid amount
            ' zeroed.
            RDept.Checked = True
            RPayCash.Checked = False
            RDeposit.Checked = False
            txtMoney.Text = 0
            txtCreator.Text = ""
            txtEditor.Text = ""
            txtDateCreate.Text = ""
            txtDateEdit.Text = ""
            chConfirmDiscount.Checked = False
            ' Record navigation is hidden while the form holds this unsaved order, and Save &
            ' Close is shown instead.
            tbManager.Tools("btnFirst").SharedProps.Visible = False
            tbManager.Tools("btnPre").SharedProps.Visible = False
            tbManager.Tools("btnNext").SharedProps.Visible = False
            tbManager.Tools("btnLast").SharedProps.Visible = False
            tbManager.Tools("btnSaveClose").SharedProps.Visible = True
            txtNumID.Focus()
            txtNumID.SelectAll()

        End If
        ' Runs whether or not a purchase was loaded, so totals always match the current grid.
        SubTotal(True)
    End Sub
    ''' <summary>
    ''' Returns a new detail object with the source's product, unit, price, discount and VAT data,
    ''' but with quantity forced to 1; s_ID and s_OrderID are carried over unchanged.
    ''' </summary>
    Public Function CopyDetail(ByVal it As MPR_OrderDetail) As MPR_OrderDetail
        Dim itnew As New MPR_OrderDetail
        With itnew
            .SerialNO = it.SerialNO
            .s_Unit_ID = it.s_Unit_ID
            .s_Unit = it.s_Unit
            .s_Store_ID = it.s_Store_ID
            .s_PurchaseID = it.s_PurchaseID
            .s_Product_ID = it.s_Product_ID
            .s_OrderID = it.s_OrderID
            .s_Note = it.s_Note
            .s_ID = it.s_ID
            .Product_Name = it.Product_Name
            .Product_IDchar = it.Product_IDchar
            .m_Price = it.m_Price
            .m_OriPrice = it.m_OriPrice
            .m_Discount = it.m_Discount
            .f_VAT = it.f_VAT
            .f_Quantity = 1
            .f_QD2 = it.f_QD2
            .f_QD1 = it.f_QD1
            .f_Discount = it.f_Discount
            .f_Convert = it.f_Convert
            .b_isPromotion = it.b_isPromotion
            .b_isFix = it.b_isFix
        End With
        Return itnew
    End Function
    ''' <summary>
    ''' Writes the selected customer's receivable and payable into UltraLabel2, and adds the deposit
    ''' when it is non-zero, all in the system currency format.
    ''' </summary>
    Private Sub Thutra()
        Dim sObjectID As String = ""
        Dim dt As DataTable
        Dim TienGoiDau As Double
        ' Without a selected customer the ID stays empty and both lookups run with an empty ID.
        If cboObject.SelectedRow IsNot Nothing Then
            sObjectID = cboObject.SelectedRow.Cells("s_ID").Value.ToString
        End If
        TienGoiDau = clsIncome.getTienGoiDau("", sObjectID)
        dt = GetDebt(sObjectID)
        Dim x As Infragistics.Win.Misc.UltraLabel
        If dt IsNot Nothing Then
            ' GetDebt is read as two rows, payable in row 0 and receivable in row 1; with fewer
            ' rows, phaitra and phaithu keep the values they held before this call.
            If dt.Rows.Count > 1 Then
                phaitra = dt.Rows(0)(0)
                phaithu = dt.Rows(1)(0)
            End If
        End If
        UltraLabel2.Text = TextMultiLang(m_Lang, "Phải thu", 349) & ": " & Format(phaithu, m_strFormatCur) & " " & m_SysCur
        x = UltraLabel2
        x.Text = x.Text & vbCrLf & TextMultiLang(m_Lang, "Phải trả", 350) & ": " & Format(phaitra, m_strFormatCur) & " " & m_SysCur
        UltraLabel2.Visible = True

        If TienGoiDau <> 0 Then
            x = UltraLabel2
            x.Text = x.Text & vbCrLf & TextMultiLang(m_Lang, "đặt cọc", 1492) & ": " & Format(TienGoiDau, m_strFormatCur) & " " & m_SysCur
        End If


        ' The latest-payment line appears only when this file exists in the working directory; its
        ' contents are never read.
        If IO.File.Exists("ShowPaymentNearest_NewOrder.txt") Then
            Dim strPayment As String = ""
            Dim dtPayment As DataTable = clsIncome.getPaymentNearest(sObjectID)
            If dtPayment IsNot Nothing AndAlso dtPayment.Rows.Count > 0 Then
                ' A null amount becomes 0 and a null date becomes 1900-01-01, and both are stored
                ' in form fields as well as shown.
                Dim doub As Double = ModMain.IsNull(dtPayment.Rows(0)(0), 0)
                Dim datets As Date = ModMain.IsNull(dtPayment.Rows(0)(1), CDate("1900-1-1"))
                m_thanhtoangannhat = doub
                d_ngaythanhtoangannhat = datets
                strPayment = "T.toán gần nhất: " & Format(doub, ModMain.m_strFormatCur) & " " & ModMain.m_SysCur
                strPayment += vbCrLf & "Ngày: " & datets.ToString("dd/MM/yyyy hh:mm tt")
                lblPaymentNearest.Visible = True
            Else
                strPayment = ""
                lblPaymentNearest.Visible = False
            End If
            lblPaymentNearest.Text = strPayment

        End If

    End Sub
    ''' <summary>
    ''' Looks up debt for order sID, the current customer, the given date and sort position; it
    ''' returns at once when no customer is chosen.
    ''' </summary>
    Private Sub ThutraTime(ByVal sID As String, ByVal Thu As Double, ByVal day As Date, ByVal IDSort As Integer)
        If cboObject.Value Is Nothing Then Exit Sub
        Dim dtk As DataTable = b.getDebt(sID, cboObject.Value, day, IDSort)
        If dtk IsNot Nothing Then
            If dtk.Rows.Count > 0 Then
                Thu = CDec(ModMain.IsNull(dtk.Rows(0)("Debt"), 0))
            End If
        End If
    End Sub
    ''' <summary>
    ''' Enables saving only when the order passes every lock check in turn; the first failing check
    ''' shows its message and leaves the Save buttons untouched.
    ''' </summary>
    Private Sub Edit()
        If Counter_ID <> "" Then
            ShowMsgMultiLang("Đây là phiếu xuất bán ở counter !", 1334)
            Exit Sub
        End If
        ' The header is fetched first because its s_Order_ID is quoted in every refusal message.
        Dim x As TorbeVia.Model.MLS_Order = b.getInfo(_ID, False, False)

        If _ID <> "" Then

            Dim strSophieuHH As String = ""
            If b.checkChiHH(_ID, strSophieuHH) Then
                ShowMsgMultiLang("Phiếu đã được chi tiền hoa hồng :" & strSophieuHH & ", không hiệu chỉnh được!", 1335)
                Exit Sub

            End If
        End If

        ' Check order is: an existing receipt, then return documents, then a commission payment
        ' (checkDelete2), then a deposit receipt.
        Dim strSophietu As String = b.LaySophieuthu(_ID)
        Dim sChung_tu As String = ""
        Dim strMessages As String = ""
        If strSophietu <> "" Then
            strMessages = "Phiếu xuất hàng: [" & x.s_Order_ID & "] đã phát sinh phiếu thu tiền số: [" & strSophietu & "].Không được hiệu chỉnh !"
            ' Language 1 uses the built-in Vietnamese text; any other language builds the message
            ' from clsLang entries.
            If Not m_Lang = 1 Then
                strMessages = clsLang.getLang(m_Lang, 489) & ": [" & x.s_Order_ID & "] " & clsLang.getLang(m_Lang, 493) & ": [" & strSophietu & "]." & clsLang.getLang(m_Lang, 289)
            End If
            ShowMsg(strMessages, m_MsgCaption)
        Else
            If b.CheckTraHang(_ID, sChung_tu) Then
                strMessages = "Phiếu xuất hàng: [" & x.s_Order_ID & "] đã phát sinh " & sChung_tu & ".Không được hiệu chỉnh !"
                If Not m_Lang = 1 Then
                    strMessages = clsLang.getLang(m_Lang, 489) & ": [" & x.s_Order_ID & "] " & clsLang.getLang(m_Lang, 495) & ": [" & sChung_tu & "]." & clsLang.getLang(m_Lang, 289)
                End If
                ShowMsg(strMessages, m_MsgCaption)
            Else
                If b.checkDelete2(_ID) Then
                    strMessages = "Phiếu xuất hàng: [" & x.s_Order_ID & "] đã phát sinh phiếu chi tiền hoa hồng." & vbCrLf & " Không được hiệu chỉnh !"
                    If Not m_Lang = 1 Then
                        ' This message quotes sChung_tu, holding whatever the return check left in
                        ' it.
                        strMessages = clsLang.getLang(m_Lang, 489) & ": [" & x.s_Order_ID & "] " & clsLang.getLang(m_Lang, 1341) & ": [" & sChung_tu & "]." & clsLang.getLang(m_Lang, 289)
                    End If
                    ShowMsg(strMessages, m_MsgCaption)
                Else
                    If b.checkPrepay(_ID, strSophietu) Then
                        strMessages = "Phiếu xuất hàng: [" & x.s_Order_ID & "] có liên quan đến phiếu thu đặt cọc." & vbCrLf & " Không được hiệu chỉnh !"
                        If Not m_Lang = 1 Then
                            strMessages = clsLang.getLang(m_Lang, 489) & ": [" & x.s_Order_ID & "] " & clsLang.getLang(m_Lang, 1342) & ": [" & strSophietu & "]." & clsLang.getLang(m_Lang, 289)
                        End If
                        ShowMsg(strMessages, m_MsgCaption)

                    Else

                        ' Reached only when no check failed: Save and Save & Print are enabled and
                        ' Edit is disabled.
                        tbManager.Tools("btnSave").SharedProps.Enabled = True
                        tbManager.Tools("btnSaveandprint").SharedProps.Enabled = True
                        tbManager.Tools("btnEdit").SharedProps.Enabled = False
                    End If
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Prints the order held in sIDOld, either straight to the printer through the Crystal report
    ''' or through the print dialog.
    ''' </summary>
    Private Sub ShowReport()
        Try
            If sIDOld = "" Then Exit Sub
            'cờ truy xuất phiếu thu
            If Not CheckOrderIsIncome(sIDOld, "") Then Exit Sub
            ' Without the print-any-order permission, an existing order can be printed only by its
            ' creator, with names compared trimmed and case-insensitively.
            If Not f_SecPrintOrder Then
                If Not _ID = "" Then

                    Dim sUserCreate = b.getUserCreate(sIDOld)
                    If Not sUserCreate.Trim.ToLower = m_UIDLogin.Trim.ToLower Then
                        ShowMsg(ModMain.m_PhanquyenInphieuxuat, "Thông báo")
                        Exit Sub
                    End If
                End If
            End If

            Dim bPrintDirect = True
            ' The dialog is used only when the lowercased file content is exactly "1", "yes" or
            ' "true"; any surrounding space or newline keeps direct printing.
            If IO.File.Exists("cfPrint.txt") Then
                Dim strcfrint As String = IO.File.ReadAllText("cfPrint.txt").ToLower
                If strcfrint = "1" OrElse strcfrint = "yes" OrElse strcfrint = "true" Then

                    bPrintDirect = False
                End If
            End If

            If bPrintDirect Then

                Dim mC As TorbeVia.Model.MConfigProgram = mbc
                Dim rpt As ClsReport = New ClsReport
                Dim objrpt As ReportDocument = rpt.InitReport(Application.StartupPath & "\Reports\NghiepVu\BanHang\PhieuXuat\rptOrder.rpt", True)
                If objrpt Is Nothing Then
                    Exit Sub
                End If
                Try
                Dim No_truoc As Double = 0
                Dim No_truoc2 As Double = 0
                Dim Qua_han As Double = 0
                Dim No_truoc_Tong As Double = 0
                ' When notDebt.txt exists, the previous-debt and remaining-deposit parameters stay
                ' 0.
                If Not IO.File.Exists("notDebt.txt") Then
                    No_truoc = b.nophieucu(sIDOld, No_truoc_Tong)
                    No_truoc2 = b.nophieucu2(sIDOld)
                    Qua_han = b.GoidauConlai(sIDOld)
                End If
                Dim sMCCQTHue As String = FindMCCQThue(sIDOld)
                b.FillQuidoiDVT(sIDOld, 1)
                rpt.SetParameter(objrpt, m_CompanyName.ToUpper, sMCCQTHue, mC.s_SysCur.ToUpper, mC.i_FormatCur, sIDOld.Trim, mC.i_FormatNum, No_truoc, No_truoc2, Qua_han)
                ' Prints one copy per configured count; a count of 0 prints nothing, yet
                ' UpdatePrintNumber still runs.
                For i As Integer = 1 To mC.i_Countprint
                    objrpt.PrintToPrinter(1, False, 0, 0)
                Next
                UpdatePrintNumber(sIDOld, "PBH")
                Finally
                    objrpt.Close()
                    objrpt.Dispose()
                End Try
            Else

                Dim f As New frmPrint_New(sNumberIDOld, sIDOld)
                f.ShowDialog("ChungTuBanHang")
            End If


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Fills both customer combos from the current user's customers, filtered by the selected group
    ''' or "-1" when none is selected, with an add-new row at the top whose s_ID is "-1".
    ''' </summary>
    Private Function LoadObject(Optional ByVal ObjectID As String = "") As DataTable
        Dim sObjectGroup As String = "-1"
        If CboObjectGroup.Value IsNot Nothing Then
            sObjectGroup = CboObjectGroup.Value
        End If

        Dim table As DataTable = clsOb.getListByUser(True, ModMain.m_UIDLogin, sObjectGroup, ObjectID, False)
        If Not IsNothing(table) Then
            Dim rowNew As DataRow = table.NewRow()
            rowNew("s_ID") = "-1"
            rowNew("s_Object_ID") = ModMain.m_AddNew
            rowNew("s_Name") = ModMain.m_AddNew
            table.Rows.InsertAt(rowNew, 0)
        End If

        cboObject.DisplayMember = "s_Name"
        cboObject.ValueMember = "s_ID"
        cboObject.DataSource = table

        Me.cboObjectID.DisplayMember = "s_Object_ID"
        Me.cboObjectID.ValueMember = "s_ID"
        ' cboObjectID gets a copy so the two combos do not share one DataTable; a null table
        ' leaves both combos empty.
        Me.cboObjectID.DataSource = If(table Is Nothing, Nothing, table.Copy)
        ' Rebinding clears a chosen customer and the fields derived from it; the address is kept
        ' when f_keytxtAddress is set.
        If Not cboObject.Value Is Nothing Then
            cboObject.Value = Nothing
            Me.cboObjectID.Value = Nothing
            UltraLabel2.Text = ""
            If Not f_keytxtAddress Then txtAddress.Text = ""
            txtPhone.Text = ""
            cboContact.Value = Nothing
        End If
        ' Row 0, the add-new entry, is tinted so it stands apart from real customers.
        If cboObject.Rows.Count > 0 Then
            cboObject.Rows(0).Appearance.BackColor = Color.LightCyan
            Me.cboObjectID.Rows(0).Appearance.BackColor = Color.LightCyan
        End If
        Return table
    End Function

    'CẬP NHẬT GIÁ THEO MỨC GIÁ KHÁC
    Private Sub ChangePriceLevel(ByVal Level_ID As String)
        ' Re-prices every grid line at the given level for the current customer and group, then
        ' commits the grid and recalculates totals.
        Dim sObject As String = ""
        Dim sObjectGroup As String = ""
        If Not cboObject.Value Is Nothing Then sObject = cboObject.Value
        If Not CboObjectGroup.Value Is Nothing Then sObjectGroup = CboObjectGroup.Value
        Dim Quantity_Convert As Double = -1
        For Each rw As Infragistics.Win.UltraWinGrid.UltraGridRow In grid.Rows
            Dim proBean As MProduct = ModMain.GetPriceLevel(rw.Cells("s_Product_ID").Value, Level_ID, sObjectGroup, sObject)
            ' m_OriPrice holds the base-unit price and m_Price the price of the line's unit: a
            ' unit price of 10,000 with f_Convert 12 gives an m_Price of 120,000.
            rw.Cells("m_OriPrice").Value = proBean.m_UnitPrice
            rw.Cells("m_Price").Value = proBean.m_UnitPrice * rw.Cells("f_Convert").Value
            rw.Cells("f_Discount").Value = proBean.f_Discount
            rw.Cells("f_Discount2").Value = proBean.f_Discount2
        Next

        ' Commits the edited cells to the data source before SubTotal reads them.
        grid.UpdateData()
        SubTotal(True)
    End Sub
    'Load điều kiện mức giá theo sản phẩm 
    Private Sub ShowPriceLevel(Optional ByVal ProID As String = "")


        ' Fills cboPrice with price options for one product and the selected customer; with no
        ' ProID, the product comes from GridProduct's active row.
        Dim strObjectGroup_ID As String = ""
        Dim strObject_ID As String = ""
        ''Laymuc uu tien theo Nhom khach hang
        Dim strProduct_ID As String = ""
        Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow
        If ProID = "" Then

            row = GridProduct.ActiveRow
            ' Returns when the product grid is unbound; with no active row, the product ID stays
            ' empty and the lookup still runs.
            If GridProduct.DataSource Is Nothing Then Exit Sub
            If Not row Is Nothing AndAlso Not row.Index = -1 Then
                strProduct_ID = ModMain.IsNull(row.Cells("s_ID").Value, "")
            End If
        Else
            strProduct_ID = ProID
        End If
        row = cboObject.ActiveRow
        If Not row Is Nothing AndAlso Not row.Index = -1 Then
            strObjectGroup_ID = ModMain.IsNull(row.Cells("s_ObjectGroup_ID").Value, "")
            strObject_ID = ModMain.IsNull(row.Cells("s_ID").Value, "")

        End If

        Dim dt As DataTable = Nothing
        'Lấy bảng giá tham chiếu
        Dim boolPriceObject As Boolean = False
        ' Configuration picks the price table by priority: customer group first, then per-order
        ' level, then customer, then product. With price application off, no mode is passed.
        If mbc.b_ApplyPrice Then
            If mbc.b_PriceObGroup Then
                dt = clspl.getPrice_Case(strObjectGroup_ID, strProduct_ID, BPriceLevel.CauHinhMucGia.TheoNhomKhachHang, bExistsPriceLevel)
            ElseIf mbc.b_PriceLevel_Order Then
                dt = clspl.getPrice_Case(strObject_ID, strProduct_ID, BPriceLevel.CauHinhMucGia.TheoPhieuXuat, bExistsPriceLevel)
                ' Only the per-order mode treats the table as a list of levels rather than prices,
                ' which changes how cboPrice is bound below.
                boolPriceObject = True
            ElseIf mbc.b_PriceObject Then
                dt = clspl.getPrice_Case(strObject_ID, strProduct_ID, BPriceLevel.CauHinhMucGia.TheoKhachHang, bExistsPriceLevel)

            Else
                dt = clspl.getPrice_Case(strObject_ID, strProduct_ID, BPriceLevel.CauHinhMucGia.TheoHangHoa, bExistsPriceLevel)
            End If
        Else

            dt = clspl.getPrice_Case(strObject_ID, strProduct_ID, Nothing, bExistsPriceLevel)
        End If
        ' A null table leaves cboPrice unchanged and also skips the reset of fChangeObject at the
        ' end.
        If dt Is Nothing Then Exit Sub
        ' In price mode, the combo shows and returns the price. Only Price and Level_Name stay
        ' visible, in currency format, and the first row is activated.
        If Not boolPriceObject Then

            Me.cboPrice.DisplayMember = "Price"
            cboPrice.ValueMember = "Price"
            cboPrice.DataSource = dt
            For i As Integer = 0 To cboPrice.DisplayLayout.Bands(0).Columns.Count - 1
                If Not cboPrice.DisplayLayout.Bands(0).Columns(i).Key.ToLower = "price".ToLower And Not cboPrice.DisplayLayout.Bands(0).Columns(i).Key.ToLower = "Level_Name".ToLower Then
                    cboPrice.DisplayLayout.Bands(0).Columns(i).Hidden = True
                    Continue For
                End If
                cboPrice.DisplayLayout.Bands(0).Columns(i).Format = m_strFormatCur
                cboPrice.DisplayLayout.Bands(0).Columns(i).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            Next
            If dt.Rows.Count > 0 Then
                cboPrice.Rows(0).Activated = True
            End If
        Else
            ' In level mode, the active row index is remembered so the same position can be
            ' reselected after rebinding.
            Dim index As Integer = -1
            If cboPrice.ActiveRow IsNot Nothing Then index = cboPrice.ActiveRow.Index

            Me.cboPrice.DisplayMember = "Level_Name"
            cboPrice.ValueMember = "Level_ID"
            cboPrice.DataSource = dt
            cboPrice.DisplayLayout.Bands(0).Override.RowSizing = RowSizing.Free
            For i As Integer = 0 To cboPrice.DisplayLayout.Bands(0).Columns.Count - 1
                ' Only Level_Name and Note stay visible, with multi-line cells and free row sizing
                ' so long notes wrap.
                If Not cboPrice.DisplayLayout.Bands(0).Columns(i).Key.ToLower = "level_name" And Not cboPrice.DisplayLayout.Bands(0).Columns(i).Key.ToLower = "note" Then
                    cboPrice.DisplayLayout.Bands(0).Columns(i).Hidden = True
                Else
                    cboPrice.DisplayLayout.Bands(0).Columns(i).CellMultiLine = Infragistics.Win.DefaultableBoolean.True
                End If
            Next
            ' Falls back to the first row when no row was active or the list became shorter.
            If index <> -1 And index < cboPrice.Rows.Count Then
                cboPrice.Rows(index).Activated = True
            Else
                If dt.Rows.Count > 0 Then
                    cboPrice.Rows(0).Activated = True
                End If
            End If
        End If
        ' Clears the change-customer flag once the combo has been refreshed.
        fChangeObject = False
    End Sub
End Class
