' Handles the order form's toolbar and payment-grid actions: opening and deleting the income
' receipts tied to the order, laying out controls for the selected tax mode, and sending each
' toolbar tool key to record navigation, save, print, lookup or import routines. The handlers
' share form state: _ID (the order being edited), sIDOld and sNumberIDOld (the loaded record),
' fEdit, the ff tab flag, and the enabled and visible flags of the btnSave, btnEdit and
' btnSaveandPrint tools. After any receipt change, GridDetailPayment is re-bound from
' b.getInfoIncomeDetailPayment(_ID). Navigation and save paths call ClearInfo before LoadInfo or
' before closing, so stale values are cleared before a new record fills the form.
Imports TorbeVia.EditorSearch.ComboList
Imports TorbeVia.EditorSearch
Imports TorbeVia.Model
Imports TorbeVia.BarCode.BarCode128
Imports System.Data.SqlClient
Imports TorbeVia.Data
Imports System
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.IO
Imports System.Data
Imports System.Windows.Forms
Imports System.Runtime.InteropServices
Imports TorbeVia.BarCode
Partial Public Class FrmNewOrder
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Opens the payment grid's active receipt in the income form by its s_ID. The payment grid is
    ''' reloaded only when ShowForm returns a non-empty id, which means the receipt form reported a
    ''' result.
    ''' </summary>
    Private Sub T_ViewIncome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_ViewIncome.Click
        If GridDetailPayment.ActiveRow Is Nothing Then Return
        Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow = GridDetailPayment.ActiveRow
        ' A row whose Index is -1 has no place among the grid's data rows, so it is ignored.
        If row.Index = -1 Then Return
        Dim f As New FrmNewIncome
        ' The receipt form starts with Save disabled and Edit shown, so the user must pick Edit
        ' before anything can be saved there.
        f.tbManager.Tools("btnSave").SharedProps.Enabled = False
        f.tbManager.Tools("btnEdit").SharedProps.Visible = True
        Dim sId As String = f.ShowForm(row.Cells("s_ID").Value, "", "")
        If sId <> "" Then
            GridDetailPayment.DataSource = b.getInfoIncomeDetailPayment(_ID)
        End If
    End Sub

    ''' <summary>
    ''' Deletes the active receipt after four checks in this order: delete permission, the
    ''' closed-book date, the bank balance and the deposit balance. Any failed check shows a message
    ''' and returns with nothing deleted.
    ''' </summary>
    Private Sub T_DelIncome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_DelIncome.Click
        ' Only the D flag of the receipt-delete permission is tested here.
        If getPermitFunc(m_UIDLogin, TypePermitFunc.DEL_NewIncome).D = False Then
            ShowMsg("Người dùng chưa được cấp quyền thực hiện chức năng này.", m_MsgCaption)
            Return
        End If

        If GridDetailPayment.ActiveRow Is Nothing Then Return
        Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow = GridDetailPayment.ActiveRow
        If row.Index = -1 Then Return
        Dim msg As String = ""

        Dim sNumberID As String = row.Cells("s_NumberID").Value
        ' CheckCloseBook gets the receipt type, the receipt date and the user. When it returns
        ' False, control goes to the Else branch, which refuses deletion after the books are
        ' closed.
        If clsp.CheckCloseBook(TorbeVia.BLL.BPublic.TypeNumber.PhieuThu, row.Cells("dt_DayMonth").Value, m_UIDLogin) Then
            ' The bank check runs only when the receipt has a bank account. IsNull maps a null
            ' account to "", which skips the check.
            If IsNull(row.Cells("s_Bank_ID").Value, "") <> "" Then
                Dim Ketquathu As Double = clsIncome.getMoneyBank(row.Cells("s_ID").Value, row.Cells("s_Bank_ID").Value)
                ' getMoneyBank gives the bank balance for this receipt and account. Any result
                ' below zero, for example -500, blocks deletion. A result of 0 still allows it.
                If Ketquathu < 0 Then
                    msg = "Việc xóa Phiếu thu: [" & sNumberID & "] sẽ làm cho Số Tiền trong Tài khoản Ngân hàng bị âm!" & vbCrLf & "Do Tài khoản Ngân hàng này đã phát sinh Chi tiền."
                    ' For any language other than 1, the Vietnamese text is replaced by the
                    ' receipt number in brackets followed by a localized string looked up by id.
                    If m_Lang <> 1 Then
                        msg = "[" & row.Cells("s_NumberID").Value & "]" & clsLang.getLang(m_Lang, 1076)
                    End If
                    ShowMsg(msg, m_MsgCaption)
                    Return
                End If
            End If
            ' Receipts with i_PaymentDebt equal to 2 also need Kiemtratiengoidau(..., 0) to return
            ' True. False means the deposit balance would go negative.
            If CInt(row.Cells("i_PaymentDebt").Value) = 2 Then
                If clsIncome.Kiemtratiengoidau(row.Cells("s_ID").Value, 0) = False Then
                    msg = "Không thể xóa Phiếu thu: [" & sNumberID & "] vì sẽ làm cho Số Tiền đặt cọc bị âm."
                    If m_Lang <> 1 Then
                        msg = "[" & sNumberID & "]" & clsLang.getLang(m_Lang, 1458)
                    End If
                    ShowMsg(msg, m_MsgCaption)
                    Return
                End If
            End If

            ' If DELETEDB returns False, no event is logged, no message is shown and the grid
            ' keeps its old rows.
            If clsIncome.DELETEDB(row.Cells("s_ID").Value) Then
                '1. Cập nhật người dùng sửa phiếu
                UpdateEvent(m_UIDLogin, "Xóa phiếu thu số: [" & sNumberID & "]", TypeEvents.DeleteReceipt, "", "")
                msg = "Đã xóa phiếu thu số: [" & sNumberID & "]"
                If m_Lang <> 1 Then
                    msg = clsLang.getLang(m_Lang, 1459) & ": [" & sNumberID & "]"
                End If
                ShowMsgInfo(msg, m_MsgCaption)
                ' The grid is re-bound so the deleted receipt disappears from the order's
                ' payments.
                GridDetailPayment.DataSource = b.getInfoIncomeDetailPayment(_ID)
            End If
        Else
            ShowMsgMultiLang("Bạn không được quyền xóa sau khi đã khóa sổ!", 1099)
            Return
        End If
    End Sub
    ''' <summary>
    ''' The ff flag redirects a single selection of tab "004" back to tab "001". Selecting "001" by
    ''' any route clears ff, so later selections of "004" stay there.
    ''' </summary>
    Private Sub UltraTabControl2_SelectedTabChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles UltraTabControl2.SelectedTabChanged
        Dim key As String = e.Tab.Key
        If key = "001" Then
            ff = False
        End If
        If key = "004" And ff = True Then
            ' Selecting tab "001" here raises this handler again with key "001", which also sets
            ' ff to False.
            UltraTabControl2.Tabs("001").Selected = True
            ff = False
        End If
    End Sub

    ''' <summary>
    ''' Shows or hides controls and repositions them according to cboCurrentLayout.SelectedIndex.
    ''' Index 0 turns on the invoice, contact, payment term, commission and delivery fields. Index 2
    ''' shows the payment panel and the currency controls. Index 1, and any other value, leaves both
    ''' groups off.
    ''' </summary>
    Private Sub SetLayOut()
        '0: Trước thuế
        Dim bBefVAT As Boolean = False

        'Nếu Tiền nhận và tiền trả bằng Nothing (Do load từ kéo thả nên bị sai)
        If fEdit = False Then
            txtMoney.Text = 0
            txtMoneyBack.Text = 0
        End If

        ' Both payment checkboxes are cleared first. Later they are restored from saved settings
        ' only for layout 2 when the order is new (_ID empty).
        chTienmat.Checked = False
        chChuyenkhoan.Checked = False
        '1. Hiển thị theo cách tính thuế chung
        Dim col As Integer = cboCurrentLayout.SelectedIndex
        PanelPayMent.Visible = False
        ' Case 1 has no body, so it behaves like any other unlisted index: bBefVAT stays False and
        ' PanelPayMent stays hidden.
        Select Case col
            Case 0
                bBefVAT = True
            Case 1
            Case 2  'Bán hàng
                PanelPayMent.Visible = True
        End Select

        fcboObjet = False
        '1. Hiển thị theo cách tính thuế chung

        lblInvoice.Visible = bBefVAT
        txtInvoice.Visible = bBefVAT

        lbKyHieuHD.Visible = bBefVAT
        txtSymbolInvoice.Visible = bBefVAT

        lblContact.Visible = bBefVAT
        cboContact.Visible = bBefVAT

        LinkPaymentTerm.Visible = bBefVAT
        cboPaymentTerm.Visible = bBefVAT
        RPreCash.Visible = bBefVAT
        ' GroupCash follows the checked state of RPreCash even when RPreCash itself is hidden.
        GroupCash.Visible = RPreCash.Checked
        lblCommiss.Visible = bBefVAT
        txtCommission.Visible = bBefVAT
        lblPercent.Visible = bBefVAT
        txt_m_Commission.Visible = bBefVAT
        LabelCommission.Visible = bBefVAT
        lbnvgiao.Visible = bBefVAT
        cboNVGiao.Visible = bBefVAT

        ' Positions are fixed pixel values. With cboObjectID visible, cboObject moves right to X
        ' 259 at width 400. Without it, cboObject starts at X 90 and takes the width of
        ' txtAddress. RDept moves between X 187 and X 73 in the same way.
        If bBefVAT Then
            txtMemo.Height = 22

            GroupOptPay.Width = 260
            cboObjectID.Visible = True

            Dim poin As Point
            poin.X = 259
            poin.Y = 48
            cboObject.Location = poin
            cboObject.Width = 400
            poin.X = 187
            poin.Y = 7
            RDept.Location = poin

        Else
            cboObjectID.Visible = False
            Dim pnew As Point
            pnew.X = 90
            pnew.Y = 48
            cboObject.Location = pnew
            cboObject.Width = txtAddress.Width
            txtMemo.Height = 22

            pnew.X = 73
            pnew.Y = 7
            RDept.Location = pnew
            GroupOptPay.Width = 154
            ' In barcode mode the product list group is hidden, but only in layouts other than 0.
            If m_bIsBarcode Then
                GroupListProduct.Visible = False
            End If
        End If

        ' Layout 2 hides GroupOptPay and forces RDept to be checked. Exchange-currency controls
        ' appear only when cboListCurr has items. The cash-currency controls are hidden when
        ' cboCurrTM has one item or none.
        If col = 2 Then
            If _ID = "" Then
                chTienmat.Checked = My.Settings.CheckOrderTM
                chChuyenkhoan.Checked = My.Settings.CheckOrderCK
            End If
            GroupOptPay.Visible = False

            If cboListCurr.Items.Count > 0 Then
                txtExchangeVND.Visible = True
                txtMemo.Height = 22
                lbListCurr.Visible = True
                cboListCurr.Visible = True
                lbExt2VND.Visible = True
            End If
            RDept.Checked = True

            If cboCurrTM.Items.Count <= 1 Then
                Label16.Visible = False
                cboCurrTM.Visible = False
                txtThanhtoan.Visible = False
            End If
        Else
            ' Every layout other than 2 hides the currency controls and shows GroupOptPay again.
            txtExchangeVND.Visible = False
            lbListCurr.Visible = False
            cboListCurr.Visible = False
            lbExt2VND.Visible = False
            txtExchangeVND.Visible = False
            GroupOptPay.Visible = True

        End If

    End Sub


    ''' <summary>
    ''' Each tool key selects one action. A key not listed here does nothing.
    ''' </summary>
    Private Sub tbManager_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles tbManager.ToolClick
        Select Case e.Tool.Key

            Case "bntVAT"
                ' The VAT action needs a loaded record (sIDOld). A non-empty result from
                ' getHoaDonVAT is the invoice that already holds this record, and that blocks
                ' opening the services form.
                If sIDOld = "" Then
                    ShowMsg("Không có thông tin", "Thông báo")
                    Exit Sub
                End If
                Dim sn As String = bVAt.getHoaDonVAT(sIDOld, "")
                If sn <> "" Then
                    ShowMsg("Phiếu đã được ghi ở hóa đơn: " & sn, "")
                    Return
                End If
                Dim f As New frmServicesPS
                f.ShowForm(sIDOld, "")

            Case "bntScanDH"
                Dim f As New frmScanBarcode
                ' The scanned code must match a purchase order (an empty s_ID means no match), the
                ' order must be approved (b_inspect), and at least one line must still be open.
                ' For example, a line with 10 ordered and 10 sent is done, while 10 ordered and 7
                ' sent keeps the order loadable.
                Dim sCode As String = f.ShowForm
                If sCode IsNot Nothing AndAlso sCode <> "" Then
                    'Tìm kiếm mã code
                    Dim pur As MLS_PurchaseOrder = bPur.getInfoByCode(sCode)
                    If pur.s_ID = "" Then
                        ShowMsg("Mã phiếu đặt hàng: " & sCode & " không tồn tại", "Thông báo")
                        Exit Sub
                    End If
                    If pur.b_inspect = False Then
                        ShowMsg("Phiếu đặt hàng chưa duyệt", "Thông báo")
                        Exit Sub
                    End If
                    Dim bI As Boolean = False
                    For Each row As MPR_PurchaseOrderDetail In pur.arrDetail
                        If row.f_Quantity > row.f_QuantitySend Then
                            bI = True
                            Exit For
                        End If
                    Next

                    If bI = False Then
                        ShowMsg("Đơn hàng đã xuất hết", "Thông báo")
                        Exit Sub
                    End If

                    LoadPurchaseInfo(pur.s_ID, False)

                End If

            Case "btnFirst"
                ' The second argument of getIDItem picks the direction relative to the current
                ' sort value: 0 for the First tool, 1 for Previous, 2 for Next and 3 for Last. An
                ' empty result leaves the current record on screen.
                Dim idSort As Double = txtIDSort.Text
                Dim sId As String = b.getIDItem(idSort, 0)
                If sId <> "" Then
                    ClearInfo(1)
                    LoadInfo(sId, 0, False, Nothing)
                End If
                ' This block runs even when no other record was found. If Save was enabled (edit
                ' mode), the toolbar switches to view mode: Edit is shown and enabled, and both
                ' save tools are disabled.
                If tbManager.Tools("btnSave").SharedProps.Enabled = True Then
                    If tbManager.Tools("btnEdit").SharedProps.Visible = False Then
                        tbManager.Tools("btnEdit").SharedProps.Visible = True
                    End If
                    tbManager.Tools("btnEdit").SharedProps.Enabled = True
                    tbManager.Tools("btnSave").SharedProps.Enabled = False
                    tbManager.Tools("btnSaveandPrint").SharedProps.Enabled = False
                End If

            Case "btnPre"
                Dim idSort As Double = txtIDSort.Text
                Dim sId As String = b.getIDItem(idSort, 1)
                If sId <> "" Then
                    ClearInfo(1)
                    LoadInfo(sId, 0, False, Nothing)
                End If
                If tbManager.Tools("btnSave").SharedProps.Enabled = True Then
                    If tbManager.Tools("btnEdit").SharedProps.Visible = False Then
                        tbManager.Tools("btnEdit").SharedProps.Visible = True
                    End If
                    tbManager.Tools("btnEdit").SharedProps.Enabled = True
                    tbManager.Tools("btnSave").SharedProps.Enabled = False
                    tbManager.Tools("btnSaveandPrint").SharedProps.Enabled = False
                End If
            Case "btnNext"
                Dim idSort As Double = txtIDSort.Text
                Dim sId As String = b.getIDItem(idSort, 2)

                If sId <> "" Then
                    ClearInfo(1)
                    LoadInfo(sId, 0, False, Nothing)
                End If
                If tbManager.Tools("btnSave").SharedProps.Enabled = True Then
                    If tbManager.Tools("btnEdit").SharedProps.Visible = False Then
                        tbManager.Tools("btnEdit").SharedProps.Visible = True
                    End If

                    tbManager.Tools("btnEdit").SharedProps.Enabled = True
                    tbManager.Tools("btnSave").SharedProps.Enabled = False
                    tbManager.Tools("btnSaveandPrint").SharedProps.Enabled = False
                End If
            Case "btnLast"
                Dim idSort As Double = txtIDSort.Text
                Dim sId As String = b.getIDItem(idSort, 3)

                If sId <> "" Then
                    ClearInfo(1)
                    LoadInfo(sId, 0, False, Nothing)
                End If

                If tbManager.Tools("btnSave").SharedProps.Enabled = True Then
                    If tbManager.Tools("btnEdit").SharedProps.Visible = False Then
                        tbManager.Tools("btnEdit").SharedProps.Visible = True
                    End If

                    tbManager.Tools("btnEdit").SharedProps.Enabled = True
                    tbManager.Tools("btnSave").SharedProps.Enabled = False
                    tbManager.Tools("btnSaveandPrint").SharedProps.Enabled = False
                End If

            Case "btnSaveClose"

                ' The form is cleared and closed before the saved message appears.
                If SAVE() = True Then
                    ClearInfo(1)
                    Me.Close()

                    ShowMsgInfoMultiLang("Đã lưu dữ liệu!", 10)
                End If

            Case "btnSave"
                If SAVE() = True Then
                    ' A new order (_ID empty) stays open and is reset with ClearInfo(0), then
                    ' Thutra and GiaGanNhat("", True) run to prepare the next entry. An existing
                    ' order is cleared and closed instead.
                    If _ID = "" Then
                        ClearInfo(0)
                        Thutra()
                        GiaGanNhat("", True)
                    Else
                        ClearInfo(1)
                        Me.Close()
                    End If
                    ShowMsgInfoMultiLang("Đã lưu dữ liệu!", 10)
                End If
            Case "btnExit"
                Me.Close()
            Case "btnQuote"
                Dim Quote As New FrmQuote
                Quote.tbManager.Visible = False
                Quote.ctMenu.Items("tMnuDel").Visible = False
                Dim sIDQuote As String = ""
                ' An object value of Nothing, "" or "-1" counts as no customer, and the quote
                ' picker then gets an empty object id.
                If cboObject.Value Is Nothing Or cboObject.Value = "" Or cboObject.Value = "-1" Then
                    sIDQuote = Quote.ShowDialog(True, "", Me.dtOrderDate.Value)
                Else
                    sIDQuote = Quote.ShowDialog(True, cboObject.Value, Me.dtOrderDate.Value)
                End If

                If sIDQuote <> "" Then
                    LoadQuoteInfo(sIDQuote, False)
                End If
            Case "btnPurchaseOrder"
                Dim pur As New FrmPurchaseOrder

                ' The purchase-order form is used only as a picker: its toolbar, delete menu item,
                ' splitter and product grid are hidden. A non-empty returned id is loaded into
                ' this order.
                pur.tbManager.Visible = False
                pur.ctMenu.Items("T_DEL").Visible = False
                pur.CollapsibleSplitter1.Visible = False
                pur.GridProduct.Visible = False
                Dim sIDPurOrder As String = ""
                If cboObject.Value Is Nothing Or cboObject.Value = "" Or cboObject.Value = "-1" Then
                    sIDPurOrder = pur.ShowDialog(True, "", Me.dtOrderDate.Value)
                Else
                    sIDPurOrder = pur.ShowDialog(True, cboObject.Value, Me.dtOrderDate.Value)
                End If

                If sIDPurOrder <> "" Then
                    LoadPurchaseInfo(sIDPurOrder, False)
                End If
            Case "In_an" 'Print Order
                ' Printing needs either a number or an id from the loaded record. Only when both
                ' are empty is the message shown.
                If sNumberIDOld = "" And sIDOld = "" Then
                    ShowMsgMultiLang("Không có thông tin !", 327)
                    Exit Sub
                End If
                ShowDialogPrint()
            Case "btnEdit"
                Edit()
            Case "btnSaveandPrint"
                If SAVE() = True Then
                    ShowReport()
                    ' A sort value of "0" is treated as a new record. The form is then reset with
                    ' ClearInfo(0) for further entry instead of closing.
                    If txtIDSort.Text <> "0" Then
                        ClearInfo(1)
                        Me.Close()
                    Else
                        ClearInfo(0)
                    End If
                End If
            Case "btnSelectProFromMachine"
                Dim dlg As New OpenFileDialog()
                dlg.Title = "Chọn file Excel kiểm kho cần xuất"
                dlg.Filter = "Excel Files(*.xls)|*.xls"
                dlg.FilterIndex = 1
                dlg.FileName = ""
                Dim result As DialogResult = dlg.ShowDialog()
                If result = DialogResult.Cancel Then
                    Exit Sub

                End If
                Dim sFilename As String = dlg.FileName
                Dim dt1 As DataTable = clsu.ImportDataFromExcel(sFilename)
                Dim sMsg As String = ""
                ' The first column of each row holds a product code and a quantity, split at the
                ' last comma. "SP01,5" becomes code "SP01" with quantity "5", and "A,B,3" becomes
                ' "A,B" with "3". Rows with no comma or a non-numeric quantity are skipped
                ' silently. Codes that AddProductFromFile rejects are collected, separated by ";",
                ' for one message at the end.
                For Each Rows As DataRow In dt1.Rows
                    Dim MaHang As String = Rows(0)
                    Dim den As Integer = MaHang.LastIndexOf(",")
                    If den >= 0 Then
                        Dim MaHangNew As String = MaHang.Substring(0, den)
                        Dim Soluong As String = MaHang.Substring(den + 1, MaHang.Length - den - 1)
                        If IsNumeric(Soluong) Then
                            If AddProductFromFile(MaHangNew, Soluong) = False Then
                                sMsg = sMsg & MaHangNew & ";"
                            End If
                        End If
                    End If
                Next
                ' Totals are recalculated once, after all rows are added. The row filter is then
                ' cleared so the product grid shows every line.
                SubTotal(True)
                Dim dt As DataTable = GridProduct.DataSource
                dt.DefaultView.RowFilter = Nothing

                If sMsg <> "" Then
                    Dim msg As String = "[" & sMsg & "]: Các mặt hàng này có mã hàng không hợp lệ !"
                    If m_Lang <> 1 Then
                        msg = "[" & sMsg & "]:" & clsLang.getLang(m_Lang, 1464)
                    End If
                    ShowMsg(msg, m_MsgCaption)
                End If

            Case "btnOrderExcel"
                ' The expected column layout is shown before the file is chosen. A Nothing result
                ' from ImportExcel stops quietly. Fewer than 3 columns is rejected, because code,
                ' name and quantity are the required columns.
                Dim msg As String = "File import phải có cấu trúc sau:"
                msg = msg & vbCrLf & "Cột 1: Mã hàng"
                msg = msg & vbCrLf & "Cột 2: Tên hàng"
                msg = msg & vbCrLf & "Cột 3: Số lượng"
                msg = msg & vbCrLf & "Cột 4: Đơn giá(Không bắt buộc)"
                msg = msg & vbCrLf & "Cột 5: ĐVT(Không bắt buộc)"
                msg = msg & vbCrLf & "Cột 6: CK%(Không bắt buộc)"
                msg = msg & vbCrLf & "Cột 7: CK Tiền(Không bắt buộc)"
                msg = msg & vbCrLf & "Cột 8: Ghi chú(Không bắt buộc)"
                ShowMsgInfo(msg, m_MsgCaption)
                Dim tInPurchase As DataTable = ImportExcel()
                If tInPurchase Is Nothing Then
                    Exit Sub
                End If
                If tInPurchase.Columns.Count < 3 Then
                    ShowMsg("File không đúng cấu trúc!", m_MsgCaption)
                    Exit Sub
                End If
                ImportOrderExcel(tInPurchase)
            ' This key hands the whole multi-unit Excel import to ImportMulti.
            Case "btnImportMulti"
                '======2.Nhập từ Excel đa nhiều đơn vị==============
                ImportMulti()

        End Select

    End Sub

End Class
