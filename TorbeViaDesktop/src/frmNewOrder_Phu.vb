' This partial form fills its order-entry controls from an MLS_Order and resets them for a new
' entry. LoadInfo is the central path: it picks the source order by cseLoad, splits
' serial-numbered lines into one-unit rows when loading from a quote or purchase, then writes the
' header, customer, employee, detail grids, tax, discount, commission and payment fields into the
' controls. CopyInfo and LoadQuoteInfo call LoadInfo with isAdd True and then blank the identity
' fields (_ID, quote and purchase links, invoice, audit fields), so what is shown becomes a new
' unsaved order. ClearInfo resets the controls without loading any order. The methods share form
' fields such as _ID, isCopy, iKeyTax, iLockDis and iLockHH; the last three are set to -1 while
' their text boxes are written and set to a final value afterwards.
Imports System.Data.SqlClient
Imports System.IO
Imports TorbeVia.Model
Imports TorbeVia.BLL
Partial Public Class FrmNewOrder
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' With cseLoad 0 the order SID is loaded, or mHQ is used as given without a lookup. With 1 a
    ''' quote is loaded, with 2 a purchase, and any other value leaves m as a newly constructed
    ''' MLS_Order. isAdd True skips the number, date, invoice, payment-mode and audit fields.
    ''' Exceptions are caught and shown as a message, so a failure partway leaves the form partly
    ''' filled.
    ''' </summary>
    Public Sub LoadInfo(Optional ByVal SID As String = "", Optional ByVal cseLoad As Integer = 0, Optional ByVal isAdd As Boolean = False, Optional ByVal mHQ As MLS_Order = Nothing)

        Try
            Dim m As New MLS_Order
            Select Case cseLoad
                Case 0 'loadinfo
                    If mHQ Is Nothing Then
                        m = b.getInfo(SID, True, False)
                    Else
                        m = mHQ
                    End If
                    ' The previous number, ID, purchase link, quote link and order date are
                    ' recorded only in case 0. Cases 1 and 2 leave the values from the earlier
                    ' load.
                    sNumberIDOld = m.s_Order_ID
                    sIDOld = m.s_ID
                    s_PurchaseIDold = m.s_PurchaseID
                    s_Quote_IDold = m.s_Quote_ID
                    If m.s_Quote_ID <> "" Or m.s_PurchaseID <> "" Then tbManager.Tools("btnCreateFrom").SharedProps.Visible = False
                    ' _ID is set only in case 0. For quote and purchase loads it keeps its prior
                    ' value, which decides the store handling further down.
                    _ID = SID
                    dtOLDDate = m.dt_OrderDate
                Case 1 'quoteinfo
                    m = b.getQuoteInfo(SID)
                    ' This method only ever sets isCopy to True and never clears it; the employee
                    ' step below depends on it.
                    isCopy = True
                Case 2 'purchaseinfo
                    m = b.getPurchaseInfo(SID, isCopyfromPurchase)
                    isCopy = True
            End Select
            If m Is Nothing Then Exit Sub
            If m.s_ID = "" Then Exit Sub
            ' Each serial-tracked line with a quantity other than 1 becomes quantity 1 plus
            ' CInt(quantity)-1 appended copies. For example, 3 gives the original line and two
            ' copies. CInt rounds 2.5 to 2, giving one copy. A quantity of 0 gives k = -1, so no
            ' copies are added and the line is set to 1. nums is read before the loop, so the
            ' appended copies are not visited again.
            If cseLoad <> 0 And m_NXSerial = True Then
                Dim nums = m.arrDetail.Count
                For num As Integer = 0 To nums - 1
                    Dim item = m.arrDetail(num)
                    If CheckProductIsSerialNO(item.s_Product_ID) Then
                        If item.f_Quantity <> 1 Then
                            Dim k = CInt(item.f_Quantity) - 1
                            item.f_Quantity = 1
                            For i = 1 To k
                                Dim itemAdd = CopyDetail(item)
                                m.arrDetail.Add(itemAdd)

                            Next
                        End If

                    End If

                Next

            End If
            Counter_ID = m.Counter_ID
            If fPageLoad = False Then PageLoad()
            ' For a new order (empty _ID), every detail line takes the store that is currently
            ' selected, if any.
            If _ID = "" Then
                If Not cboStore.Value Is Nothing Then
                    For i As Integer = 0 To m.arrDetail.Count - 1
                        m.arrDetail(i).StoreName = cboStore.Text
                        m.arrDetail(i).s_Store_ID = cboStore.Value
                    Next
                End If

            End If
            ' The payment grid is keyed by SID in every case, including quote and purchase loads.
            Me.GridDetailPayment.DataSource = b.getInfoIncomeDetailPayment(SID)
            tbManager.Tools("btnFirst").SharedProps.Visible = True
            tbManager.Tools("btnPre").SharedProps.Visible = True
            tbManager.Tools("btnNext").SharedProps.Visible = True
            tbManager.Tools("btnLast").SharedProps.Visible = True
            _FromHQ_ID = m.s_IDFromHQ
            txtIDSort.Text = m.i_IDSort.ToString
            ' For an existing order, the store combo follows the store of the first detail line.
            If _ID <> "" AndAlso m.arrDetail.Count > 0 Then
                If m.arrDetail(0).s_Store_ID <> "" Then cboStore.Value = m.arrDetail(0).s_Store_ID
            End If
            If cseLoad = 0 Then
                If isAdd = False Then


                    _ID = m.s_ID
                    ' Only elements 0 and 1 of the split number are read.
                    Dim arr() As String = SliptSophieu(m.s_Order_ID)
                    txtNumID.Text = arr(0)
                    txtDateID.Text = arr(1)
                    txtChar.Text = m.s_Char
                    dtOrderDate.Value = m.dt_OrderDate
                    txtInvoice.Text = m.s_Invoice
                    txtSymbolInvoice.Text = m.s_SymbolInvoice
                    RDept.Checked = m.b_isDept
                    RCash.Checked = m.b_isCash
                    RPreCash.Checked = m.b_isCashAll
                    ' The partial, prepay and deposit options and the cash and change amounts are
                    ' shown only when RPreCash is checked.
                    If RPreCash.Checked = True Then
                        Me.RPayCash.Checked = m.b_isCashPart
                        Me.RDeposit.Checked = m.b_isCashPrepay
                        RFromDeposit.Checked = m.IsFromDeposit
                        txtMoney.Text = Format(m.m_Cash, FormatTotal)
                        Me.txtMoneyBack.Text = Format(m.m_MoneyBack, FormatTotal)
                    End If
                    txtCreator.Text = m.s_Creator
                    txtEditor.Text = m.s_Editor
                    txtDateCreate.Text = m.dt_Create
                    txtDateEdit.Text = m.dt_Edit
                    chConfirmDiscount.Checked = m.b_isDiscount
                    tbManager.Tools("btnCreateFrom").SharedProps.Visible = False


                End If
            End If
            cboNVGiao.Text = m.NVGiao

            _QuoteID = m.s_Quote_ID
            txtQuoteIDchar.Text = m.s_Quote_IDchar
            _PurchaseID = m.s_PurchaseID
            txtPurchaseIDchar.Text = m.s_PurchaseIDchar

            Dim tb As DataTable = cboObject.DataSource
            If m.s_ObjectID <> "" Then
                Dim found() As DataRow
                ' Single quotes are doubled to fit DataTable.Select filter syntax, so A'B becomes
                ' A''B. When no row matches, LoadObject runs before the value is set.
                found = tb.Select("s_ID='" & m.s_ObjectID.Replace("'", "''") & "'")
                If found.Length > 0 Then cboObject.Value = m.s_ObjectID Else LoadObject(m.s_ObjectID) : cboObject.Value = m.s_ObjectID
            End If
            If m.MaThe <> "" Then Me.txtCardNo.Text = m.MaThe
            cboContact.Value = m.s_ContactID
            Dim tbNV As DataTable = cboEmployee.DataSource
            Dim arrNV() As DataRow = tbNV.Select("s_ID='" & m.s_EmployeeID.Replace("'", "''") & "'")
            ' isCopy must be set before this call. When copying, an employee whose dt_Holidays is
            ' filled is not carried over, and the second row is selected instead when the combo
            ' has one.
            If isCopy = True And arrNV.Length > 0 Then
                If IsDBNull(arrNV(0).Item("dt_Holidays")) Then
                    cboEmployee.Value = m.s_EmployeeID
                ElseIf cboEmployee.Rows.Count > 1 Then
                    cboEmployee.Rows(1).Selected = True
                End If
            Else
                ' In a normal load, the matching employee row's dt_Holidays is reset to DBNull in
                ' the combo's own table before the employee is selected.
                If arrNV.Length > 0 Then
                    If Not IsDBNull(arrNV(0).Item("dt_Holidays")) Then
                        arrNV(0).Item("dt_Holidays") = DBNull.Value
                    End If
                End If
                cboEmployee.Value = m.s_EmployeeID
            End If

            ' The grids are bound directly to m's lists. The saved discount, tax, percent and
            ' total are written after SubTotal, so the text boxes end up showing the stored
            ' values.
            Me.grid.DataSource = m.arrDetail
            Me.GridService.DataSource = m.arrService
            SubTotal(True)
            txtTotalDiscount.Text = Format(m.m_OrderTotalDiscount, FormatTotal)
            ' While iKeyTax is -1 the tax fields are written. An f_VAT of -1 shows "-" and leaves
            ' the tax total unchanged.
            iKeyTax = -1

            If m.f_VAT = -1 Then
                Me.cboTax.Text = "-"
            Else
                Me.cboTax.Text = m.f_VAT
                txtTotalTax.Text = Format(m.m_VAT, FormatTotal)
            End If
            iKeyTax = 1
            ' The discount mode ends as 2 when the discount is by product and 1 otherwise.
            iLockDis = -1
            txtPercent.Text = m.f_Per
            txtMPercent.Text = Format(m.m_Per, FormatTotal)
            If m.b_isDiscountProduct Then
                iLockDis = 2
            Else
                iLockDis = 1
            End If
            txtEndTotal.Text = Format(m.m_Ordertotal, FormatTotal)
            ' The loaded order total is kept as a Double in m_OldDebtLimit.
            m_OldDebtLimit = CDbl(m.m_Ordertotal)
            ' The commission writes happen with iLockHH at -1, and it is then set to 0; ClearInfo
            ' sets it to 1 instead.
            iLockHH = -1

            txtCommission.Text = m.f_Commission
            txt_m_Commission.Text = Format(m.m_Commission, FormatTotal)
            iLockHH = 0

            txtDeliverableAddress.Text = m.s_DeliverableAddresss
            txtPayableAddress.Text = m.s_PayabbleAddress

            txtMemo.Text = m.s_Note
            txtNote.Text = ""
            ' The address is filled only when loading an existing order, not from a quote or
            ' purchase.
            If cseLoad = 0 Then
                txtAddress.Text = m.Address
            End If
            cboPaymentTerm.Value = m.i_TermID

            ' The promotion label is in Vietnamese when m_Lang is 1 and in English otherwise. It
            ' is blank when there are no promotion rows.
            If Me.GridService.Rows.Count = 0 Then
                GroupBottom2.Text = ""
            Else
                Dim s_G2 As String = "Có : " & Me.GridService.Rows.Count & " mặt hàng khuyến mãi."
                If m_Lang <> 1 Then s_G2 = "There : " & Me.GridService.Rows.Count & " promotion products."
                GroupBottom2.Text = s_G2
            End If

            tbManager.Tools("btnSaveClose").SharedProps.Visible = False
            sObjectID = m.s_ObjectID
            txtNumID.Focus()
            txtNumID.SelectAll()

            ' The cash checkbox is ticked only for a nonzero amount, but the cash text is always
            ' written.
            If m.Cash <> 0 Then chTienmat.Checked = True
            txtTienmat.Text = Format(m.Cash, "#,##0.##")

            If m.CurrPayment <> "" Then cboCurrTM.SelectedValue = m.CurrPayment

            txtThanhtoan.Text = Format(m.CashPay, "#,##0.##")

            If m.Transfer <> 0 Then
                chChuyenkhoan.Checked = True

                If m.CurrTransfer <> "" Then cboCurrCK.SelectedValue = m.CurrTransfer
                cbotaikhoan.SelectedValue = m.Bank_ID
                txtchuyenkhoan.Text = Format(m.Transfer, "#,##0.##")
                ' A transfer in another currency is converted as cboCurrCK_SelectedValueChanged
                ' does. For example, 2,500,000 at a rate of 25,000 shows 100.
                If cboCurrCK.SelectedValue <> m_KeySysCur Then
                    Dim dTotal As Double = 0
                    Dim CurrCurr As Double = getExchangeCurr(CStr(cboCurrCK.SelectedValue))
                    If CurrCurr <> 0 Then dTotal = m.Transfer * getExchangeCurr(m_KeySysCur) / CurrCurr
                    txttienTTCK.Text = Format(dTotal, "#,##0.##")
                Else
                    txttienTTCK.Text = txtchuyenkhoan.Text
                End If

            End If

            ' The card fields and the card checkbox are set only when a card type was saved.
            If m.CardType <> "" Then
                cboloaithe.SelectedValue = m.CardType
                txtPhicathe.Text = m.ScandCard
                txtMathe.Text = m.CardNumber
                chCathe.Checked = True
            End If
            ' When neither cash nor transfer was recorded, the whole end total is shown as cash
            ' paid. For example, a total of 1,200,000 fills both cash and paid with 1,200,000 and
            ' sets transfer to 0.
            If m.Cash = 0 And m.Transfer = 0 Then
                txtchuyenkhoan.Text = "0"
                txtTienmat.Text = txtEndTotal.Text
                txtThanhtoan.Text = txtTienmat.Text
            End If

        Catch ex As Exception
            ShowMsg(ex.Message, "Thông báo")
        End Try

    End Sub

    ''' <summary>
    ''' When kt is 1 the customer and contact are also cleared, unless a multi-import is running.
    ''' All other fields are reset either way.
    ''' </summary>
    Private Sub ClearInfo(ByVal kt As Byte)
        Me.grid.DataSource = New List(Of MPR_OrderDetail)
        Me.GridService.DataSource = New List(Of MPR_OrderDetail)
        Me.txt_m_Commission.Text = "0"
        Me.txtThanhtoan.Text = "0"
        Me.txtCongno.Text = "0"
        Me.txttienTTCK.Text = "0"
        Me.txtMathe.Text = ""
        Me.txtPhicathe.Text = "0"
        If Me.cboCurrTM.Items.Count > 0 Then cboCurrTM.SelectedValue = m_KeySysCur
        If Me.cboCurrCK.Items.Count > 0 Then cboCurrCK.SelectedValue = m_KeySysCur
        iKeyTax = 1
        txtIDSort.Text = "0"

        _ID = ""
        ' The day is taken from the date picker and the time of day from ngayserver, joined as
        ' text and converted back to a DateTime.
        Dim d As DateTime = ngayserver()
        d = Format(Me.dtOrderDate.Value, "yyyy-MM-dd") & " " & Format(d, "HH:mm:ss")
        dtOrderDate.Value = d

        ' A new number is requested after _ID has been cleared.
        getNumberID()
        txtChar.Text = ""
        s_PurchaseIDold = ""
        s_Quote_IDold = ""
        _QuoteID = ""
        txtQuoteIDchar.Text = ""

        _PurchaseID = ""
        txtPurchaseIDchar.Text = ""

        Me.txtInvoice.Text = ""
        Me.txtSymbolInvoice.Text = ""
        If _IsImportMulti = False AndAlso kt = 1 Then
            Me.cboObject.Value = Nothing
            cboContact.Value = Nothing

        End If
        Me.txtQuantity.Text = 1
        cboTax.SelectedIndex = 0
        Me.txtTotalDiscount.Text = 0
        Me.txtTotalTax.Text = 0
        Me.txtPercent.Text = 0
        Me.txtMPercent.Text = 0
        Me.txtEndTotal.Text = 0

        iLockHH = 1
        Me.txtCommission.Text = 0
        Me.txtMoney.Text = "0"
        Me.txtDeliverableAddress.Text = ""
        Me.txtPayableAddress.Text = ""
        Me.txtNote.Text = ""
        txtMemo.Text = ""

        txtCreator.Text = ""
        txtEditor.Text = ""
        txtDateCreate.Text = ""
        txtDateEdit.Text = ""
        txtTienmat.Text = "0"
        txtchuyenkhoan.Text = "0"
        chConfirmDiscount.Checked = False
        ' Focus goes to the barcode box when m_bIsBarcode is set. Otherwise it goes to cboObject
        ' for i_keyEnter 0 or cboObjectID for 1, and any other value leaves focus unchanged.
        If _IsImportMulti = False Then
            If m_bIsBarcode = True Then
                txtBarcode.Text = "" : txtBarcode.Focus()
            Else
                Select Case ModMain.i_keyEnter
                    Case 0
                        cboObject.Focus()
                    Case 1
                        Me.cboObjectID.Focus()
                End Select
            End If

        End If

        ' The file path is relative to the working directory. The comparison is exact and
        ' case-sensitive, so "True" or text with a trailing newline does not select the debt
        ' option.
        If System.IO.File.Exists("DefaultOptDebt_CreateOrder.txt") Then
            Dim sText As String = System.IO.File.ReadAllText("DefaultOptDebt_CreateOrder.txt")
            If sText = "true" OrElse sText = "1" OrElse sText = "yes" Then
                Me.RDept.Checked = True
            End If
        End If
        OutCustomerDisplay("     Xin cam on" & vbCrLf & "     Hen gap lai")
        SelectChangeIndexProduct()
    End Sub
    ''' <summary>
    ''' isCopy is set before LoadInfo, as the employee step requires. Loading with cseLoad 0 and
    ''' isAdd True sets _ID to SID, so the new-order store step is skipped. The code then clears
    ''' _ID, Counter_ID, both links and the invoice, takes the server time, defaults to debt
    ''' payment, hides navigation and shows Save and Close.
    ''' </summary>
    Public Sub CopyInfo(ByVal SID As String)
        isCopy = True
        LoadInfo(SID, 0, True)
        txtIDSort.Text = "0"
        s_PurchaseIDold = ""
        s_Quote_IDold = ""
        _QuoteID = ""

        _PurchaseID = ""
        Counter_ID = ""
        _ID = ""
        dtOrderDate.Value = ngayserver()

        Me.txtInvoice.Text = ""
        Me.txtSymbolInvoice.Text = ""

        RDept.Checked = True
        RPayCash.Checked = False
        RDeposit.Checked = False
        txtMoney.Text = 0

        txtCreator.Text = ""
        txtEditor.Text = ""
        txtDateCreate.Text = ""
        txtDateEdit.Text = ""
        chConfirmDiscount.Checked = False
        tbManager.Tools("btnFirst").SharedProps.Visible = False
        tbManager.Tools("btnPre").SharedProps.Visible = False
        tbManager.Tools("btnNext").SharedProps.Visible = False
        tbManager.Tools("btnLast").SharedProps.Visible = False
        tbManager.Tools("btnSaveClose").SharedProps.Visible = True
        Me.txtNumID.Focus() : Me.txtNumID.SelectAll()
        ' The purchase link is cleared on each detail row, so the copy does not point to the
        ' source purchase.
        For i As Integer = 0 To Me.grid.Rows.Count - 1
            Me.grid.Rows(i).Cells("s_PurchaseID").Value = ""
        Next
    End Sub
    ''' <summary>
    ''' The isCopy parameter hides the form field of the same name, and LoadInfo case 1 sets that
    ''' field to True anyway. When isCopy is False the new order keeps the quote link in _QuoteID;
    ''' when True the link is dropped. An empty ID does nothing.
    ''' </summary>
    Public Sub LoadQuoteInfo(ByVal s_Quote_ID As String, ByVal isCopy As Boolean)
        If s_Quote_ID <> "" Then
            LoadInfo(s_Quote_ID, 1, True)
            If isCopy = True Then
                _QuoteID = ""

            Else
                _QuoteID = s_Quote_ID
            End If

            s_PurchaseIDold = ""
            _PurchaseID = ""
            txtPurchaseIDchar.Text = ""
            txtIDSort.Text = "0"
            getNumberID()
            _ID = ""
            dtOrderDate.Value = ngayserver()

            txtInvoice.Text = ""
            txtSymbolInvoice.Text = ""
            txtCommission.Text = 0
            txt_m_Commission.Text = 0
            txtCreator.Text = ""
            txtEditor.Text = ""
            txtDateCreate.Text = ""
            txtDateEdit.Text = ""
            chConfirmDiscount.Checked = False
            RDept.Checked = True
            RPayCash.Checked = False
            RDeposit.Checked = False
            txtMoney.Text = 0

            Me.txtNumID.Focus() : Me.txtNumID.SelectAll()
            tbManager.Tools("btnFirst").SharedProps.Visible = False
            tbManager.Tools("btnPre").SharedProps.Visible = False
            tbManager.Tools("btnNext").SharedProps.Visible = False
            tbManager.Tools("btnLast").SharedProps.Visible = False
            If tbManager.Tools("btnSaveClose").SharedProps.Visible = False Then tbManager.Tools("btnSaveClose").SharedProps.Visible = True
            chConfirmDiscount.Checked = False
            RDept.Checked = True
            RPayCash.Checked = False
            RDeposit.Checked = False
            txtMoney.Text = 0
            Me.txtNumID.Focus() : Me.txtNumID.SelectAll()
        End If
    End Sub


End Class
