' Saves a retail counter sale from this form. CheckOK validates the grid, the total, stock and the
' discount prompt. setInfo builds an MLS_Order from the controls and from mTemp, and may create a
' walk-in customer first. SAVE writes the order, then Thubanle writes cash and transfer receipts,
' removes the held ticket and prints. SAVEtmp stores a held ticket under a fresh number instead.
' mTemp is shared state: it carries the record ID, payment amounts and the isTemp and print flags,
' and takes the new ID after a save.
Imports TorbeVia.Model
Imports TorbeVia.BLL
Imports TorbeVia.Ulti
Imports System.Drawing.Drawing2D
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Win.UltraWinGrid

Partial Public Class frmNewOrderPOS
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Runs the checks in order and returns False at the first failure, after showing its message;
	''' True means the sale may be written.
	''' </summary>
	Function CheckOK() As Boolean
		If isAllowSaveOld() = False Then Return False
		grid.UpdateData()
		If grid.Rows.Count = 0 Then
			ShowMsg("Chưa chọn hàng !", "Thông báo")
			Return False
		End If
		If KiemTradulieuHople(grid, "Product_Name", "f_Quantity", "m_Price", "m_Discount", "f_Discount", "m_Total") = False Then Return False
		If txtEndTotal.Text <> "" AndAlso CDbl(txtEndTotal.Text) < 0 Then
			ShowMsg("Tổng tiền của phiếu không hợp lệ", "Thông báo")
			Return False
		End If
		' Stock is checked when stock control is on, or when the user may not issue stock that
		' goes negative; only the wording of the refusal differs.
		If m_CheckInstock = True OrElse f_xuatam = False Then
			Dim strIn As String = ""
			Dim dtIn As DataRow()
			Dim tblOrderDetailOld As DataTable = Nothing
			' When editing, the quantity this order already issued (f_SumQuantity) is added back
			' to stock, so the order's earlier quantities count as available.
			If mTemp.s_ID <> "" Then tblOrderDetailOld = b.getListOldOrderDetail(mTemp.s_ID)
			Dim arrDetail As IList(Of MPR_OrderDetail) = CType(grid.DataSource, IList(Of MPR_OrderDetail))
			Dim idOrder As String = mTemp.s_ID
			For Each mDetail As MPR_OrderDetail In arrDetail
				Dim ngayXuat As DateTime = dtOrderDate.Value
				Dim mPro As MProduct = bPro.getInfo(mDetail.s_Product_ID, False)
				' Service items hold no stock and skip the check.
				If mPro.b_IsService Then Continue For
				Dim sum_sl_xuat As Double = 0
				If tblOrderDetailOld Is Nothing = False Then
					' Single quotes are doubled so the product ID cannot break the
					' DataTable.Select filter; only the first matching row is used, whatever its
					' store.
					dtIn = tblOrderDetailOld.Select("s_Product_ID='" & mDetail.s_Product_ID.Replace("'", "''") & "'")
					If dtIn.Length > 0 Then
						sum_sl_xuat = CDbl(IsNull(dtIn(0)("f_SumQuantity"), 0))
					End If
				End If
				' Example: the old order issued 3 and stock is 5, so 8 are available; two rows of
				' this product in this store for 4 and 5 sum to 9, which exceeds 8, so the save is
				' refused.
				Dim sl_tk As Double = sum_sl_xuat + ModMain.SlgHangTonKho(mDetail.s_Store_ID, mDetail.s_Product_ID, idOrder, ngayXuat)
				Dim slg_tk_in As Double = sl_tk
				' Rows with the same store and product are checked against stock together.
				Dim f_SumQty As Double = 0
				For Each mRow As MPR_OrderDetail In arrDetail
					If mRow.s_Store_ID = mDetail.s_Store_ID AndAlso mRow.s_Product_ID = mDetail.s_Product_ID Then f_SumQty += mRow.f_Quantity
				Next
				If f_SumQty > sl_tk Then
					If m_CheckInstock = True Then
						strIn = "Hàng: [" & mPro.s_Name & "] có mã là: [" & mPro.s_Product_ID & "] hiện có số lượng tồn là: " & sl_tk & " nên không đủ số lượng xuất"
					Else
						strIn = "Hàng: [" & mPro.s_Name & "] có mã là: [" & mPro.s_Product_ID & "] hiện có số lượng tồn là: " & sl_tk & " nên không đủ số lượng xuất." & vbCrLf & "Người dùng không được cấp quyền xuất hàng âm !"
					End If
					' For any language other than 1, the message is rebuilt from the language
					' table and the Vietnamese text is dropped.
					If m_Lang <> 1 Then strIn = "[" & mPro.s_Name & "]: " & clsLang.getLang(m_Lang, 511) & ": " & sl_tk & clsLang.getLang(m_Lang, 513)
					ShowMsg(strIn, m_MsgCaption)
					Return False
				End If
			Next
		End If

		' If the user cannot waive discounts and a promotion applies on the order date, answering
		' No cancels the save.
		If f_KeyDiscount = False Then
			If b.checkDiscount(dtOrderDate.Value) Then
				If ShowMsgMultiLangYesNo("Khách hàng này có áp dụng chương trình khuyến mãi ! Tiếp tục hay tính khuyến mãi ?", 1433) = DialogResult.No Then Return False
			End If
		End If
		Return True
	End Function
	''' <summary>
	''' Returns Nothing only when creating the new walk-in customer fails; otherwise it always
	''' returns a filled order.
	''' </summary>
	Function setInfo() As MLS_Order
		Dim m As New MLS_Order

		m.Counter_ID = "BL"
		m.isTemp = chisTemp.Checked
		m.s_ID = mTemp.s_ID
		m.TypeOrder = 4
		' An existing order keeps its original date, employee and customer; a new one takes the
		' logged-in employee, and the picked date only when chNgayLap is checked.
		If mOLD Is Nothing = False AndAlso mOLD.s_ID <> "" Then
			m.dt_OrderDate = mOLD.dt_OrderDate
			m.s_EmployeeID = mOLD.s_EmployeeID
			m.s_ObjectID = mOLD.s_ObjectID
		Else
			m.s_EmployeeID = m_EmpLogin
			If chNgayLap.Checked Then
				m.dt_OrderDate = dtOrderDate.Value
			Else
				m.dt_OrderDate = ngayserver()
			End If
		End If
		m.s_Order_ID = mTemp.s_Order_ID
		m.Address = txtAddress.Text

		If m.s_ObjectID = "" Then
			If mObj Is Nothing = False AndAlso mObj.s_ID <> "" Then
				m.s_ObjectID = mObj.s_ID
			End If
		End If

		' On a new sale with a typed customer name but no selected customer, a customer record is
		' created first (group KL when that group exists). Its ID also goes into mTemp.
		If Not fEdit Then
			If txtObject.Text.Trim() <> "" AndAlso (mObj Is Nothing OrElse mObj.s_ID = "") Then
				Dim mO As New MLS_Objects
				mO.s_Name = txtObject.Text
				mO.s_Address = txtAddress.Text
				mO.s_Phone1 = txtPhone.Text
				mO.b_valid = True
				mO.b_Customer = True
				mO.s_UserCreate = m_UIDLogin
				mO.s_UserEdit = m_UIDLogin
				mO.s_Object_ID = bob.initObjCodeAuto
				If bob.CheckExistGroup("KL") Then mO.s_ObjectGroup_ID = "KL"
				If Not bob.UPDATEDB(mO, False) Then Return Nothing
				m.s_ObjectID = mO.s_ID
				mTemp.s_ObjectID = mO.s_ID
			End If
		End If
		' With no customer at all, the order falls back to object "KVL".
		If m.s_ObjectID = "" Then m.s_ObjectID = "KVL"
		If cboStore.Value IsNot Nothing Then m.Store_ID = CStr(cboStore.Value)

		' Non-numeric percent boxes are reset to 0 so the CDbl calls below can convert them.
		If Not IsNumeric(txtPercent.Text) Then txtPercent.Text = 0
		If Not IsNumeric(txtMPercent.Text) Then txtMPercent.Text = 0
		m.m_OrderTotalDiscount = CDbl(txtTotalDiscount.Text)
		m.f_VAT = CDbl(cboTax.Text)
		m.m_VAT = CDbl(txtTotalTax.Text)
		m.f_Per = CDbl(txtPercent.Text)
		m.m_Per = CDbl(txtMPercent.Text)
		m.m_Ordertotal = CDbl(txtEndTotal.Text)
		m.m_Exchange = CDec(getExchangeCurr(m_SysCur))
		m.s_Word = clsu.convertMoney(m.m_Ordertotal, m_SysCurChar)
		m.s_DeliverableAddresss = txtAddress.Text
		m.s_Note = txtNote.Text

		m.s_Creator = m_UIDLogin
		m.s_Editor = m.s_Creator


		' Payment fields are copied from mTemp; m_Exchange set above is replaced here by mTemp's
		' value.
		m.m_Cash = mTemp.m_Cash
		m.CurrPayment = mTemp.CurrPayment
		m.m_Exchange = mTemp.m_Exchange
		m.Transfer = mTemp.Transfer
		m.CurrTransfer = mTemp.CurrTransfer
		m.Bank_ID = mTemp.Bank_ID
		m.CardNumber = mTemp.CardNumber
		m.CardType = mTemp.CardType
		m.ScandCard = mTemp.ScandCard
		m.m_MoneyBack = mTemp.m_MoneyBack
		' With neither cash nor transfer the sale is recorded as debt; any payment marks it as
		' cash.
		If m.m_Cash = 0 AndAlso m.Transfer = 0.0 Then
			m.b_isDept = True
		Else
			m.b_isCash = True
		End If

		' Pending cell edits are committed before the grid lists are taken as the detail and
		' service lines.
		grid.UpdateData()
		GridService.UpdateData()
		m.arrDetail = CType(grid.DataSource, IList(Of MPR_OrderDetail))
		m.arrService = CType(GridService.DataSource, IList(Of MPR_OrderDetail))

		m.MaThe = txtCardNo.Text

		If m.MaThe <> "" Then
			' Points are the total divided by the conversion rate, as text with two decimals; for
			' example 250000 / 10000 gives "25.00". A rate of 0 leaves Diem unset.
			If mbc.Quidoidiem <> 0 Then m.Diem = Format(m.m_Ordertotal / mbc.Quidoidiem, "0.00")
		End If
		Return m
	End Function
	''' <summary>
	''' Merges grid rows with the same product and price, whatever their store, summing only the
	''' quantity; other fields come from the first row. Example: A@10 ×2, A@10 ×3 and A@12 ×1 give
	''' two lines, ×5 (ordinal 1) and ×1 (ordinal 2).
	''' </summary>
	Function setInfoDetail() As IList(Of MPR_OrderDetail)
		Dim arrDetail As IList(Of MPR_OrderDetail) = CType(grid.DataSource, IList(Of MPR_OrderDetail))
		Dim arr As IList(Of MPR_OrderDetail) = New List(Of MPR_OrderDetail)
		Dim existDetail As Boolean = False
		For Each m As MPR_OrderDetail In arrDetail
			existDetail = False
			For Each m2 As MPR_OrderDetail In arr
				If m.s_Product_ID = m2.s_Product_ID AndAlso m.m_Price = m2.m_Price Then
					m2.f_Quantity += m.f_Quantity
					existDetail = True
					Exit For
				End If
			Next
			If Not existDetail Then
				Dim mrd As New MPR_OrderDetail
				mrd.i_Ordinal = arr.Count + 1
				mrd.s_Product_ID = m.s_Product_ID
				mrd.Product_IDchar = m.Product_IDchar
				mrd.Product_Name = m.Product_Name
				mrd.s_Unit = m.s_Unit
				mrd.f_Convert = m.f_Convert
				mrd.m_Price = m.m_Price
				mrd.s_Unit_ID = m.s_Unit_ID
				mrd.f_Quantity = m.f_Quantity
				mrd.f_Discount = m.f_Discount
				mrd.m_Discount = m.m_Discount
				mrd.s_Store_ID = m.s_Store_ID
				mrd.StoreName = m.StoreName
				mrd.m_OriPrice = m.m_OriPrice
				mrd.m_Total = m.m_Total
				mrd.s_Note = m.s_Note
				arr.Add(mrd)
			End If
		Next
		Return arr
	End Function

	''' <summary>
	''' Writes one income voucher for the cash part and one for the transfer part, each linked to
	''' the order through m.s_ID.
	''' </summary>
	Private Sub Thubanle(ByVal m As MLS_Order)

		Dim b As New BIncome

        If m.m_Cash > 0 Then
            ' Thu bang tien mat
            Dim mlsInc As New MLS_Income
            Dim mntInc As New MPR_NumberIncome
            Dim mpayInc As New MPR_IncomePaymentType

            ' Them moi thu tien mat
            Dim NumberID() As String = clsp.getNumberID(BPublic.TypeNumber.PhieuThu, m.dt_OrderDate)
            ' The voucher number joins the two parts returned for a receipt (PhieuThu) on the
            ' order date with "-".
            mlsInc.s_NumberID = NumberID(0) & "-" & NumberID(1)

            mlsInc.s_Order_ID = m.s_ID
            mlsInc.dt_DayMonth = m.dt_OrderDate
            mlsInc.b_isCash = True
            mlsInc.s_PaymentReason = m_PaymentIncome
            mlsInc.i_PaymentDebt = 0
            mlsInc.s_Object_ID = m.s_ObjectID
            ' Cash received minus change given; for example 500000 − 30000 records 470000.
            mlsInc.m_Total = CDbl(m.m_Cash) - m.m_MoneyBack
            mlsInc.s_Word = clsu.convertMoney(mlsInc.m_Total, m_SysCurChar)
            mlsInc.s_Note = "Thu tiền mặt từ phiếu bán lẻ số " & m.s_Order_ID
            mlsInc.s_Creator = m_UIDLogin
            mlsInc.s_Editor = m_UIDLogin
            mlsInc.b_isCashFromOrder = True
            mlsInc.s_EmployeeID = m.s_EmployeeID
			' Chi tiết thu tiền

			mpayInc.m_Total = mlsInc.m_Total
			mpayInc.m_Exchange = getExchangeCurr(m_KeySysCur)
            mpayInc.i_Currency = m_KeySysCur
            mlsInc.arrIncomePaymentType.Add(mpayInc)

            ' Them moi chi tiet theo doi thu tien
            mntInc.s_NumberID = m.s_ID
            mntInc.m_Total = mlsInc.m_Total
            mlsInc.arrNumberIncome.Add(mntInc)
            ' A failed cash receipt only shows a message; the transfer receipt is still attempted.
            If Not b.UPDATEDB(mlsInc) Then
                ShowMsgMultiLang("Không thực hiện thu tiền mặt được !", 531)
            Else
                UpdateEvent(m_UIDLogin, "Thu tiền mặt từ phiếu xuất hàng số " & m.s_Order_ID, TypeEvents.NHẬP_PHIẾU, "", "")
            End If
        End If

		If m.Transfer > 0 Then
			' Thu chuyen khoan
			Dim mlsInc As New MLS_Income
			Dim mntInc As New MPR_NumberIncome
			Dim mpayInc As New MPR_IncomePaymentType
			Dim NumberID() As String = clsp.getNumberID(BPublic.TypeNumber.PhieuThu, m.dt_OrderDate)
			mlsInc.s_NumberID = NumberID(0) & "-" & NumberID(1)
			mlsInc.s_Order_ID = m.s_ID
			mlsInc.dt_DayMonth = m.dt_OrderDate
			mlsInc.b_isCash = False
			mlsInc.s_PaymentReason = m_PaymentIncome
			mlsInc.i_PaymentDebt = 0
			mlsInc.s_Object_ID = m.s_ObjectID
			mlsInc.m_Total = m.Transfer
			mlsInc.s_Word = clsu.convertMoney(m.Transfer, m_SysCurChar)
			mlsInc.s_Note = "Thu chuyển khoản từ phiếu xuất hàng số " & m.s_Order_ID
			mlsInc.s_Creator = m_UIDLogin
			mlsInc.s_Editor = m_UIDLogin
			mlsInc.b_isCashFromOrder = True
			mlsInc.s_EmployeeID = m.s_EmployeeID
			mlsInc.s_Bank_ID = m.Bank_ID
			mlsInc.s_CardType = m.CardType
			mlsInc.s_CardNumber = m.CardNumber
			mlsInc.f_PerCard = m.ScandCard

			mpayInc.m_Total = mlsInc.m_Total
			' The transfer uses its own currency and rate, while cash always uses the system
			' currency.
			mpayInc.i_Currency = m.CurrTransfer
			mpayInc.m_Exchange = getExchangeCurr(mpayInc.i_Currency)
			mlsInc.arrIncomePaymentType.Add(mpayInc)

			mntInc.s_IncomeID = ""
			mntInc.s_NumberID = m.s_ID
			mntInc.m_Total = mlsInc.m_Total
			mlsInc.arrNumberIncome.Add(mntInc)
			' On failure the event log entry is skipped.
			If Not b.UPDATEDB(mlsInc) Then ShowMsgMultiLang("Không thực hiện thu chuyển khoản được !", 1456) : Exit Sub
			UpdateEvent(m_UIDLogin, "Thu chuyển khoản từ phiếu xuất hàng số " & m.s_Order_ID, TypeEvents.NHẬP_PHIẾU, "", "")
		End If

	End Sub
	''' <summary>
	''' Returns True only when the checks pass, the order is built and the order write succeeds; a
	''' failed receipt does not change the result.
	''' </summary>
	Private Function SAVE() As Boolean
		If CheckOK() Then
			Dim m As MLS_Order = setInfo()
			If Not IsNothing(m) Then
				Dim State As String = "Thêm mới"
				' The add-or-edit label is taken from the ID before the write.
				If m.s_ID <> "" Then State = "Hiệu chỉnh"
				If b.UPDATEDB(m) Then
					sttPhieuXBH = CInt(m.i_IDSort)

					UpdateEvent(m_UIDLogin, State & " phiếu bán lẻ [" & m.s_Order_ID & "]", TypeEvents.NHẬP_PHIẾU, "", "")
					' Receipts are written only after the order, because they reference the
					' order's ID and number.
					Thubanle(m)

					If mTemp.isTemp Then b.removeOrderTempById(idPhieuTam)
					preOrderId = m.s_ID
					strSelect = m.s_ID
					' Keeping the saved ID in mTemp makes a later save edit this record.
					mTemp.s_ID = m.s_ID
					If mTemp.isPrint Then PrintOrder(mTemp.s_ID, mTemp.isViewBeforPrint)
					Return True
				End If
			End If
		End If
		Return False
	End Function
	''' <summary>
	''' Holds the sale without CheckOK, so stock and discount are not checked; only an empty grid is
	''' refused.
	''' </summary>
	Private Function SAVEtmp() As Boolean
		grid.UpdateData()
		If grid.Rows.Count = 0 Then
			ShowMsg("Chưa chọn hàng !", "Thông báo")
			Return False
		End If
		Dim m As MLS_Order = setInfo()
		If m Is Nothing Then Return False
		' The order number set by setInfo is replaced with a new retail (BanLe) number drawn for
		' mTemp's order date.
		Dim NumberID() As String = clsp.getNumberID(BPublic.TypeNumber.BanLe, mTemp.dt_OrderDate)
		m.s_Order_ID = NumberID(0) & "-" & NumberID(1)
		If b.UpdateTmp(m) Then
			' A held ticket reopened at the counter is replaced by the one just held, as SAVE does.
			If mTemp.isTemp Then b.removeOrderTempById(idPhieuTam)
			' The next held-ticket sequence is the stored sort value plus one.
			sttPhieuTam = m.i_IDSort + 1
			strSelect = m.s_ID
			Return True
		Else
			Return False
		End If
	End Function
End Class
