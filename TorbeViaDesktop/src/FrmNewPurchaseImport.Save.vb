' Saves a purchase order from this form and can prefill the form from an order downloaded from HQ.
' Save commits grid edits, runs SubTotal and CheckOK, builds the record with SetInfo, logs the
' event, writes through bLS.UPDATEDB, then uploads through SendHQ. txtSID being empty marks a new
' order; otherwise an existing one is being edited. LoadInfoFromHQ sets s_NumberDownload and
' txtSIDFromHQ. Save later marks that download done and clears s_NumberDownload, and btnAdd_Click
' refuses product changes while txtSIDFromHQ is filled.
Option Explicit On 
Imports System.Drawing
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports System
Imports Microsoft.Office.Interop
Imports System.Windows.Forms
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports TorbeVia.Ulti
Imports Infragistics

Partial Public Class FrmNewPurchaseImport
    Inherits System.Windows.Forms.Form

#Region "Các hàm xử lý"

    ''' <summary>
    ''' Builds the header from the controls and one detail object per grid row. The order number
    ''' joins the two number boxes with a dash, so "15" and "ABC" give "15-ABC".
    ''' </summary>
    Private Function SetInfo() As MLS_PurchaseImport
        Dim s As New MLS_PurchaseImport
        s.s_ID = txtSID.Text
        s.s_IDFromHQ = txtSIDFromHQ.Text
        s.s_Order_ID = txtNumID.Text & "-" & txtDateID.Text
         
        s.s_Char = txtChar.Text
        s.dt_CreateDate = dtpCreateDate.Value
        s.dt_OrderDate = dtpOrderDate.Value
        s.s_EmployeeID = cboEmployee.Value
        s.s_Object_ID = cboObject.Value
        ' The contact is stored as empty when the combo has no data source or when it holds the
        ' placeholders "" or "-1".
        If CType(cboContact.DataSource, Object) Is Nothing Then
            s.s_ContactID = ""
        Else
            If cboContact.Value = "" OrElse cboContact.Value = "-1" Then
                s.s_ContactID = ""
            Else
                s.s_ContactID = cboContact.Value
            End If
        End If
        s.m_Total1 = CDec(txtTotalDiscount.Text)
        ' A blank percent is written back into the textbox as "0" so that CDbl gets a number.
        If txtPercent.Text = "" Then
            txtPercent.Text = CStr(0)
        End If
        s.f_Expense = CDbl(txtPercent.Text)
        s.m_Expense = CDec(txtMPercent.Text)
        ' A tax combo showing "-" or blank is stored as -1. Otherwise its text is parsed, so "10"
        ' gives 10.
        s.f_VAT = CDbl(IIf(cboTax.Text = "-" Or cboTax.Text.Trim = "", -1, cboTax.Text))
        s.m_VAT = CDec(txtTotalTax.Text)
        s.m_Discount = CDec(txtDiscount.Text)

        s.m_Ordertotal = CDec(txtEndTotal.Text)
        s.s_Note = txtNote.Text
        s.b_isFinish = chFinish.Checked
        s.b_inspect = chkinspect.Checked
        s.s_StateID = m_oldStateID
        ' Only state IDs 0, 1 and 2 get a status text; any other m_oldStateID leaves s_Status
        ' unset.
        Select Case s.s_StateID
            Case 0
                s.s_Status = TextMultiLang(m_Lang, "Đang đặt hàng", 553)
            Case 1
                s.s_Status = TextMultiLang(m_Lang, "Đang nhập hàng", 1208)
            Case 2
                s.s_Status = TextMultiLang(m_Lang, "Đã hủy", 595)
        End Select
        s.s_Word = clsu.convertMoney(s.m_Ordertotal, m_SysCurChar)
        s.PaymentTermID = cboPaymentTerm.Value
        s.s_Creator = m_UIDLogin
        s.s_Editor = m_UIDLogin
        s.dt_Create = Now
        s.dt_Edit = Now
        s.ArrPRPurchaseImport = New List(Of MPR_PurchaseImport)
        ' Every detail row carries the header's s_ID, which is empty for a new order.
        For Each row As UltraGridRow In grid.Rows
            Dim sa As New MPR_PurchaseImport
            sa.s_OrderID = s.s_ID
            sa.s_Product_ID = row.Cells("s_Product_ID").Value

            ' Looks up the product's import units and matches the grid's unit text against their
            ' s_Unit column. On a match, the unit row's s_ID is stored; otherwise the cell value
            ' is kept as it is.
            Dim dt As DataTable = bPro.getListUnitImport("", "", row.Cells("s_Product_ID").Value)


            ' Single quotes are doubled so that the DataTable.Select filter stays valid, for
            ' example O'Neil becomes O''Neil.
            Dim dtrr() As DataRow = dt.Select("s_Product_ID='" & row.Cells("s_Product_ID").Value.ToString.Replace("'", "''") & "' and s_Unit='" & row.Cells("s_Unit").Value.ToString.Replace("'", "''") & "'")
            If dtrr.Length > 0 Then
                sa.s_Unit = dtrr(0)("s_ID").ToString
            Else
                sa.s_Unit = IsNull(row.Cells("s_Unit").Value, "")
            End If
            sa.f_QD1 = IsNull(row.Cells("f_QD1").Value, 0)
            sa.f_QD2 = IsNull(row.Cells("f_QD2").Value, 0)
            sa.f_QD3 = IsNull(row.Cells("f_QD3").Value, 0)
            sa.f_QD4 = IsNull(row.Cells("f_QD4").Value, 0)
            sa.f_QD5 = IsNull(row.Cells("f_QD5").Value, 0)

            sa.f_Quantity = IsNull(row.Cells("f_Quantity").Value, 0)
            ' Empty cells default to 0, except the conversion factor, which defaults to 1.
            sa.f_Convert = IsNull(row.Cells("f_Convert").Value, 1)
            sa.m_Price = IsNull(row.Cells("m_Price").Value, 0)
            sa.f_Discount = IsNull(row.Cells("f_Discount").Value, 0)
            sa.m_Discount = IsNull(row.Cells("m_Discount").Value, 0)
            sa.s_Note = IsNull(row.Cells("s_Note").Value, "")
            sa.f_Tax = IsNull(row.Cells("f_Tax").Value, 0)
            ' QuidoiDVT gets the grid's raw unit text, not the unit ID resolved above.
            sa.QuidoiDVT = QuidoiDVT(sa.s_Product_ID, sa.f_Quantity, sa.f_Convert, row.Cells("s_Unit").Value.ToString, Nothing)
            s.ArrPRPurchaseImport.Add(sa)
        Next

        Return s
    End Function

#End Region

#Region " Check truu lieu  "
    ''' <summary>
    ''' Needs right f_SecA for a new order and f_SecE for an existing one. It then checks, in order,
    ''' the demo record limit, closed books, approval, existing receipts, supplier, employee,
    ''' payment term, number, duplicate number, quantities and totals. It stops at the first failure
    ''' and focuses the offending field.
    ''' </summary>
    Private Function CheckOK() As Boolean
        Dim f_SecA As Boolean = Me.f_SecA
        If txtSID.Text <> "" Then
            f_SecA = f_SecE
        End If
        If Not f_SecA Then Return False
        If m_fDemo Then
            Dim clsB As New BPublic
            If clsB.CheckLimitRecord(BPublic.TypeNumber.Receive, m_RecordLimit) Then
                ShowMsg(m_strMsgDemo, m_MsgCaption)
                Return False
            End If
        End If

        If Me.CheckCloseBook Then
            ShowMsgMultiLang("Người dùng không được cấp quyền thay đổi thông tin khi đã khóa sổ", 303)
            tbManager.Tools("btnSave").SharedProps.Enabled = False
            tbManager.Tools("btnEdit").SharedProps.Enabled = True
            Return False
        End If

        If txtSID.Text <> "" Then
            If bLS.CheckDuyet(txtSID.Text) Then
                ShowMsg("Đơn hàng đã duyệt", "Thông báo")
                ' Exit Function returns the default False, the same as the other rejections.
                Exit Function
            End If
            Dim c As String = ""
            If bLS.CheckIsInput(txtSID.Text, c) Then
                ShowMsg("Đơn hàng đã có nhập hàng(" & c & ")", m_MsgCaption)
                Return False
            End If
        End If
        ' Typed supplier text with no matching row is reported as unknown; a blank, "-1" or
        ' unselected combo is reported as not chosen.
        If CType(cboObject.SelectedRow, Object) Is Nothing And cboObject.Text.Trim <> "" Then
            ShowMsgMultiLang("Nhà cung cấp không tồn tại.", 457)
            cboObject.Select()
            Return False
        ElseIf cboObject.Value Is Nothing OrElse cboObject.Value = "-1" OrElse CType(cboObject.SelectedRow, Object) Is Nothing Then
            ShowMsgMultiLang("Chưa chọn nhà cung cấp!", 972)
            cboObject.Focus()
            Return False
        End If

        If cboEmployee.Value Is Nothing Then
            ShowMsgMultiLang("Chưa chọn nhân viên.", 877)
            cboEmployee.Focus()
            Return False
        ElseIf cboEmployee.Value = "" OrElse cboEmployee.Value = "0" OrElse cboEmployee.Value = "-1" Then
            ShowMsgMultiLang("Chưa chọn nhân viên.", 877)
            cboEmployee.Focus()
            Return False
        End If

        ' Passes when a row is selected or the text is blank, so only typed text without a match
        ' fails here. A blank term still fails the next check when its value is Nothing.
        If Not CType(cboPaymentTerm.SelectedRow, Object) Is Nothing Or cboPaymentTerm.Text.Trim = "" Then
        Else
            ShowMsgMultiLang("Kỳ hạn thanh toán không tồn tại.", 582)
            cboPaymentTerm.Select()
            Return False
        End If
        If cboPaymentTerm.Value <> "-1" AndAlso Not cboPaymentTerm.Value Is Nothing Then
        Else
            ShowMsgMultiLang("Chưa chọn kỳ hạn thanh toán.", 514)
            cboPaymentTerm.Focus()
            Return False
        End If

        If txtNumID.Text = "" Then
            ShowMsgMultiLang("Chưa nhập đầy đủ thông tin số phiếu !", 304)
            txtNumID.Focus()
            Return False
        End If
        If txtDateID.Text = "" Then
            ShowMsgMultiLang("Chưa nhập đầy đủ thông tin số phiếu !", 304)
            txtDateID.Focus()
            Return False
        End If
        Dim sNumberID As String = txtNumID.Text & "-" & txtDateID.Text
        ' On a duplicate number, only a Yes answer calls getNumberID and continues. SetInfo reads
        ' txtNumID and txtDateID afterwards, so whatever they then hold is what gets saved.
        If b.CheckDulicate(sNumberID, txtSID.Text) Then
            If ShowMsgYesNoCancel(clsLang.getLang(m_Lang, 305), m_MsgCaption) <> Windows.Forms.DialogResult.Yes Then
                txtNumID.Focus()
                Return False
            Else
                getNumberID()
            End If
        End If

        If grid.Rows.Count = 0 Then
            ShowMsgMultiLang("Chưa chọn hàng", 309)
            Return False
        End If
        For Each row As UltraGridRow In grid.Rows
            ' An empty or zero quantity on any row rejects the order. The message is fixed
            ' Vietnamese when m_Lang is 1 and comes from the language table otherwise.
            If IsNull(row.Cells("f_Quantity").Value, 0) = 0 Then
                If m_Lang = 1 Then
                    ShowMsg("Mặt hàng " & row.Cells("ProductName").Value & " chưa nhập số lượng!", m_MsgCaption)
                Else

                    ShowMsg(clsLang.getLang(m_Lang, 1260) & "('" & row.Cells("ProductName").Value & "')", m_MsgCaption)
                End If
                Return False
            End If
        Next

        If Not KiemTradulieuHople(grid, "ProductName", "f_Quantity", "m_Price", "m_Discount", "f_Discount", "ProTotal") Then Return False
        ' A blank grand total is skipped; a negative one is rejected.
        If txtEndTotal.Text <> "" AndAlso CDbl(txtEndTotal.Text) < 0 Then
            ShowMsg("Tổng tiền của phiếu không hợp lệ", "Thông báo")
            Return False
        End If
        ' Totals are recomputed once more before SetInfo reads the total textboxes.
        SubTotal()
        Return True
    End Function
    
    ''' <summary>
    ''' Returns True when HQ sending is off. The uploader is created on first use and reused through
    ''' the field, and insertTblDownload runs only after a successful upload.
    ''' </summary>
    Private Function SendHQ(ByVal ID As String) As Boolean

        Dim rs As Boolean = True
        If m_isSendHQ Then
            If clsUploadHQ Is Nothing Then clsUploadHQ = New TransHQ.ClsUpload(m_Srv, m_UID, m_PWD, m_DB)
            rs = clsUploadHQ.UploadPurchaseImport(TransHQ.ClsUpload.CaseSend.OneNumber, ID)
            If rs Then
                insertTblDownload()
            End If
        End If
        Return rs
    End Function


    Private Function Save() As Boolean
        ' Commits pending cell edits before SubTotal and CheckOK read the grid.
        grid.UpdateData()

        SubTotal()
        If Not CheckOK() Then Return False


        Dim purchase As MLS_PurchaseImport
        purchase = SetInfo()
        ' The event is logged before UPDATEDB, so it is written even when the update returns
        ' False.
        If txtSID.Text = "" Then
            If m_Lang = 1 Then
                UpdateEvent(m_UIDLogin, "Thêm mới đơn đặt hàng nhập " & purchase.s_Order_ID, TypeEvents.Import, "", "")
            Else
                UpdateEvent(m_UIDLogin, clsLang.getLangEvent(m_Lang, 80) & "(" & purchase.s_Order_ID & ")", TypeEvents.Import, "", "")
            End If

        Else
            ' Editing requires a reason from frmLydoHuy; an empty reason aborts before anything is
            ' written. The history text goes to WriteHisPurchaseImport only when UpdateEvent
            ' returns True.
            Dim clsf As New frmLydoHuy
            Dim der As String = clsf.showform
            If der = "" Then Return False
            Dim oHistory As String = ""
            If UpdateEvent(m_UIDLogin, "Hiệu chỉnh đơn đặt hàng " & purchase.s_Order_ID & "(" & der & ")", TypeEvents.Import, oHistory, "DHN") Then
                bEvent.WriteHisPurchaseImport(purchase.s_ID, oHistory)
            End If
        End If
        If bLS.UPDATEDB(purchase) Then
            ' Marks the HQ download this form was filled from as done, then clears
            ' s_NumberDownload so a later save does not repeat it.
            If s_NumberDownload <> "" Then
                clsUploadHQ.UpdateDownloadPurchaseImport(s_NumberDownload, True)
                s_NumberDownload = ""
            End If
            ' A failed HQ upload only warns; Save still returns True because the order was stored.
            If Not SendHQ(purchase.s_ID) Then ShowMsgMultiLang("Không gởi được phiếu đặt hàng nhập này lên HQ, vui lòng gởi lại phiếu này sau !", 1269)
            ' These fields expose the last saved order ID and number to the form's other code.
            fSAVE = True
            OrderIDReturn = purchase.s_ID
            sNumberIDOld = purchase.s_Order_ID
            sIDOld = purchase.s_ID
            Return True
        End If
        Return False
    End Function

    Private Sub ShowColumnChoose()

    End Sub

#End Region

    Private Sub FilterProduct()
        FilterProductNew(GridProduct, txtBarcode, txtFind1, txtFind2, fTextChange, Ch2.Checked)
    End Sub
    ''' <summary>
    ''' With f True, the current order is reloaded first. Table 0 supplies the header from its first
    ''' row and table 1 the lines, each added through AddProduct, before totals are recomputed. A
    ''' missing or empty header table leaves the form untouched.
    ''' </summary>
    Public Sub LoadInfoFromHQ(ByVal ds As DataSet, Optional ByVal f As Boolean = False)


        If f = True Then LoadInfo(OrderID, loadMode)
        If ds Is Nothing OrElse ds.Tables(0).Rows.Count = 0 Then Exit Sub
        s_NumberDownload = ds.Tables(0).Rows(0)("ID")
        CboObjectGroup.Value = "-1"
        cboObject.Value = ds.Tables(0).Rows(0).Item("s_Object_ID").ToString
        txtSIDFromHQ.Text = s_NumberDownload
        cboEmployee.Value = ds.Tables(0).Rows(0).Item("EmpID")
        cboPaymentTerm.Value = ds.Tables(0).Rows(0).Item("KiHanTT")
        cboTax.Value = ds.Tables(0).Rows(0).Item("fVAT")
        ' The discount percent is shown in the form's number format, m_strFormatNum.
        txtPercent.Text = Format(CDbl(ds.Tables(0).Rows(0).Item("fDiscount")), m_strFormatNum)

        For Each dr As DataRow In ds.Tables(1).Rows
            AddProduct(dr("Product_ID"), dr("Qty"), dr("Price"), -1, True, "", 0, 0, "", False)
        Next
        SubTotal()

    End Sub
    ''' <summary>
    ''' Digits, Back and Delete pass, and Enter becomes a Tab keystroke through keybd_event; every
    ''' other key is cancelled with a beep. Keys.Delete is 46, the same code as the "." character.
    ''' The Delete branch therefore drops a second "." when the text already contains one.
    ''' </summary>
    Public Sub UltraCombo_KeyPress(ByRef KeyAscii As Short, ByVal cbo As UltraComboEditor)
        If ((KeyAscii < Keys.D0) Or (KeyAscii > Keys.D9)) And (KeyAscii <> Keys.Back) And (KeyAscii <> Keys.Delete) Then
            If KeyAscii = Keys.Return Then
                keybd_event(CByte(Keys.Tab), 0, 0, 0)
            Else
                If KeyAscii <> Keys.Delete Then
                    KeyAscii = 0
                    Beep()
                End If
            End If
        ElseIf KeyAscii = Keys.Delete Then
            If InStr(cbo.Text, ".") <> 0 Then
                KeyAscii = 0
            End If
        End If
    End Sub

#Region "Add Event Grid Product"

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        ' Products on an order downloaded from HQ cannot be changed here.
        If m_isSendHQ And txtSIDFromHQ.Text <> "" Then
            ShowMsgInfoMultiLang("Phiếu đặt hàng nhập được download từ HQ về, không được thay đổi thông tin hàng hóa", 1312)
        Else
            AddMultiProduct(False)
        End If
    End Sub

    Private Sub cboProductGroup_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboGroup.InitializeLayout
        ' Hides every column, then shows only s_Name with its caption.
        For Each column As UltraGridColumn In cboGroup.DisplayLayout.Bands(0).Columns
            column.Hidden = True
        Next

        ' Unhides the useful columns.
        cboGroup.DisplayLayout.Bands(0).Columns("s_Name").Hidden = False
        cboGroup.DisplayLayout.Bands(0).Columns("s_Name").Header.Caption = "Sản phẩm"
    End Sub
    Private Sub cboProductGroup_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboGroup.KeyUp
        If e.KeyCode = Keys.Enter Then

            GridProduct.Focus()
        End If
    End Sub

    Private Sub cboProductGroup_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboGroup.Validated
        ' Typed group text that matches no row is rejected and focus stays on the combo.
        If CType(cboGroup.SelectedRow, Object) Is Nothing And cboGroup.Text.Trim <> "" Then

            ShowMsgMultiLang("Nhóm hàng không hợp lệ", 1467)
            cboGroup.Focus()

            Exit Sub
        End If


    End Sub
    Private Sub cboProductGroup_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboGroup.ValueChanged

        ' Each change of group reloads the product list.
        LoadProduct()


    End Sub
#End Region


#Region "Legend"
    Private Sub cboEmployee_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboEmployee.AfterCloseUp
        ' Limits the list to employees whose dt_Holidays is null. Picking "-1" opens the
        ' new-employee dialog, but only when right A for function 27 is granted. A returned ID
        ' refills and selects the combo; an empty one clears it.
        FilterOwnerCombo_CloseUp(cboEmployee, "dt_Holidays is null")
        If cboEmployee.Value Is Nothing Then Exit Sub


        If cboEmployee.Value = "" Then Exit Sub


        If cboEmployee.Value = "-1" Then
            Dim m As TorbeVia.Model.MFuncRight = TorbeVia.Desktop.ModMain.getPermitFunc(TorbeVia.Desktop.ModMain.m_UIDLogin, 27)
            If m.A = False Then
                TorbeVia.Desktop.ModMain.ShowMsg(TorbeVia.Desktop.ModMain.m_MsgNotPermitUseThisFun, TorbeVia.Desktop.ModMain.m_MsgCaption)
                Exit Sub
            End If
            Dim frmADD As New TorbeVia.Desktop.FrmNewEmployee
            Dim ID As String = frmADD.ShowDialog(True)
            If ID <> "" Then
                TorbeVia.Desktop.ModMain.FillEmployee(CboEmployee, ID)
            Else
                CboEmployee.Value = Nothing
            End If
        End If
    End Sub
#End Region
End Class
