' Builds a purchase order from the form's controls and grid and saves it, then runs the follow-up
' steps. SAVE commits grid edits and recalculates totals before it validates, because setInfo
' reads the total text boxes. setInfo returns an order carrying its detail lines. SAVE then checks
' add or edit rights and logs an event. After a successful update it notifies clients, uploads to
' HQ through SendHQ, records the saved IDs on the form and may create a deposit receipt.
Imports TorbeVia.Ulti
Imports TorbeVia.Model
Imports TorbeVia.BLL
Partial Public Class FrmNewPurchaseOrder
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads every value from the form; the totals are parsed with CDbl, so the total text boxes
    ''' must hold numbers by the time this runs.
    ''' </summary>
    Private Function setInfo() As MLS_PurchaseOrder
        Dim o As MLS_PurchaseOrder
        o = New MLS_PurchaseOrder()
        ' A non-numeric deposit leaves Datcoc at its default.
        If IsNumeric(txtdatcoc.Text) Then
            o.Datcoc = CDbl(txtdatcoc.Text)
        End If
        o.s_IDFromHQ = txtSIDFromHQ.Text
        o.s_ID = txtSID.Text
        ' Joins the two parts with a dash, e.g. "15" and "AB" give "15-AB".
        o.s_Order_ID = txtNumID.Text & "-" & txtDateID.Text
        o.s_Char = txtChar.Text
        o.dt_OrderDate = dtOrderDate.Value
        o.d_EndDate = dtEndDate.Value
        o.b_isFinish = chFinish.Checked
        ' The state comes from m_oldStateID, not from a control; a value other than 0, 1 or 2
        ' leaves s_State unset.
        o.s_StateID = m_oldStateID
        Select Case o.s_StateID
            Case 0
                o.s_State = TextMultiLang(m_Lang, "Đang đặt hàng", 553)
            Case 1
                o.s_State = TextMultiLang(m_Lang, "Đang xuất", 594)
            Case 2
                o.s_State = TextMultiLang(m_Lang, "Đã hủy", 595)
        End Select
        o.b_inspect = chkinspect.Checked
        ' Only ever sets the flag to True here, never forces it to False.
        If m_isTrackPurchaseOrder Then
            o.b_isTrackOrder = True
        End If
        ' A sort ID of "0" clears the earlier quote link; otherwise the quote held in _s_Quote_ID
        ' is kept as the old quote.
        If txtIDSort.Text = "0" Then
            o.s_Quote_IDold = ""
        Else
            o.s_Quote_IDold = _s_Quote_ID
        End If
        o.s_Quote_ID = txtQuoteID.Text
        If Not cboObject.Value Is Nothing Then
            o.s_Object_ID = CStr(cboObject.Value)
        End If
        ' The contact is empty when the combo has no data source or no selected value.
        If cboContact.DataSource Is Nothing Then
            o.s_ContactID = ""
        Else
            If cboContact.Value Is Nothing Or cboContact.Value = "" Then
                o.s_ContactID = ""
            Else
                o.s_ContactID = CStr(cboContact.Value)
            End If
        End If


        If Not cboEmployee.Value Is Nothing Then
            o.s_EmployeeID = CStr(cboEmployee.Value)
        End If
        ' A tax of "-" or blank is stored as -1; otherwise the text is converted, e.g. "10"
        ' becomes 10.
        o.f_VAT = CDbl(IIf(cboTax.Text = "-" Or cboTax.Text.Trim = "", -1, cboTax.Text))
        ' Blank percent boxes are written back as 0 on screen, so the CDbl calls below do not fail
        ' on an empty string.
        If txtPercent.Text = "" Then txtPercent.Text = 0
        If txtMPercent.Text = "" Then txtMPercent.Text = 0
        o.m_OrderTotal_Discount = CDbl(txtTotalDiscount.Text)
        o.m_VAT = CDbl(txtTotalTax.Text)
        o.f_Per = CDbl(txtPercent.Text)
        o.m_Per = CDbl(txtMPercent.Text)
        o.m_Ordertotal = CDbl(txtEndTotal.Text)
        o.s_Word = clsu.convertMoney(o.m_Ordertotal, m_SysCurChar)
        o.s_DeliverableAddress = txtDeliverableAddress.Text
        o.s_PayableAddress = txtPayableAddress.Text
        o.s_Note = txtNote.Text
        o.i_TermID = CStr(cboPaymentTerm.Value)
        o.s_Creator = m_UIDLogin
        o.s_Editor = m_UIDLogin
        ' The grid's data source must be this list type; rows are changed in place, and the same
        ' list becomes arrDetail.
        Dim ar As IList(Of MPR_PurchaseOrderDetail) = CType(grid.DataSource, IList(Of MPR_PurchaseOrderDetail))
        Dim ar2 As IList(Of MPR_PurchaseOrderDetail) = Nothing
        For i As Integer = 0 To ar.Count - 1
            With ar.Item(i)
                ' QuidoiDVT uses the f_Convert already on the line, before the lookup below may
                ' replace it.
                .QuidoiDVT = QuidoiDVT(.s_Product_ID, .f_Quantity, .f_Convert, .s_Unit, Nothing)
                Dim dt As DataTable = bPro.getListUnitSale("", "", .s_Product_ID)
                Dim dr() As DataRow
                ' Single quotes are doubled so the product ID and unit stay literal inside the
                ' DataTable.Select filter.
                dr = dt.Select("s_Product_ID='" & .s_Product_ID.ToString.Trim.Replace("'", "''") & "' and s_Unit='" & .s_Unit.Replace("'", "''") & "'")
                If dr.Length > 0 Then
                    ' On a match, the unit ID and conversion factor come from the first matching
                    ' row; with no match, the unit name doubles as its ID and f_Convert is kept.
                    .s_Unit_ID = dr(0)("s_ID")
                    .f_Convert = CDbl(dr(0)("f_ConvertedQuantity"))
                Else
                    .s_Unit_ID = .s_Unit
                End If

                o.s_GroupProduct &= .Product_Name & ","
            End With
        Next
        ' A list longer than 1024 characters becomes its first 1020 plus "...", keeping any comma
        ' at the cut. A shorter list just loses its trailing comma, e.g. "A,B," becomes "A,B".
        If o.s_GroupProduct.Length > 1024 Then
            o.s_GroupProduct = o.s_GroupProduct.Substring(0, 1020) & "..."
        Else
            If o.s_GroupProduct.Length > 0 Then
                o.s_GroupProduct = o.s_GroupProduct.Remove(o.s_GroupProduct.Length - 1, 1)
            End If
        End If
        o.arrDetail = ar
        o.arrService = ar2
        Return o
    End Function
    ''' <summary>With SendNotify on, a new order is announced to the Report Now clients; a failed push is ignored.</summary>
    Private Sub PublicNotifyDonhang(ByVal s_ID As String)
        If Not mbc.SendNotify Then Exit Sub
        Try
            Dim ws As New wwwnotify.Service1
            ws.PushNotity2AllAsync("Đơn đặt hàng mới: " & s_ID, "DonHang", "YOUR_SERVICE_PASSWORD")
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Returns True when HQ sending is off. The upload object is created on first use and reused,
    ''' and a successful upload is followed by insertTblDownload.
    ''' </summary>
    Private Function SendHQ(ByVal ID As String) As Boolean
        SendHQ = True
        If m_isSendHQ Then
            If clsUploadHQ Is Nothing Then clsUploadHQ = New TransHQ.ClsUpload(m_Srv, m_UID, m_PWD, m_DB)
            SendHQ = clsUploadHQ.UploadPurchaseOrder(TransHQ.ClsUpload.CaseSend.OneNumber, ID)
            If SendHQ Then insertTblDownload()
        End If
    End Function
    ''' <summary>
    ''' Returns True only after the update succeeds; every early exit, including a cancelled reason
    ''' prompt, returns False.
    ''' </summary>
    Private Function SAVE() As Boolean
        ' Pending cell edits are committed and totals recalculated before validation and setInfo
        ' read them.
        grid.UpdateData()
        SubTotal()
        If Not CheckOK() Then Return False
        Dim ord As MLS_PurchaseOrder
        ord = setInfo()
        Dim sEvent As String = ""
        Dim b_Event As Boolean = False
        ' An empty txtSID means a new order, which needs f_SecA; an existing order needs f_SecE.
        If txtSID.Text = "" Then
            If Not f_SecA Then
                ShowMsgMultiLang("Người dùng không được cấp quyền thêm mới !", clsSysError.TypeError.InValidate)
                Return False
            End If
            If ord.s_Quote_ID = "" Then
                sEvent = "Thêm mới đơn đặt hàng số " & ord.s_Order_ID & "."
                ' Language 1 keeps the Vietnamese text. Other languages use event text 81 with the
                ' order number, which drops the quote reference and the trailing period.
                If m_Lang <> 1 Then
                    sEvent = clsLang.getLangEvent(m_Lang, 81) & "(" & ord.s_Order_ID & ")"
                End If
            Else
                sEvent = "Thêm mới đơn đặt hàng số " & ord.s_Order_ID & " từ bảng báo giá" & ord.s_Quote_ID
                If m_Lang <> 1 Then
                    sEvent = clsLang.getLangEvent(m_Lang, 81) & "(" & ord.s_Order_ID & ")"
                End If
            End If
            If ord.b_inspect Then
                sEvent &= "(Duyệt)"
            End If
        Else
            If Not f_SecE Then
                ShowMsgMultiLang("Người dùng không được cấp quyền hiệu chỉnh !", clsSysError.TypeError.InValidate)
                Return False
            End If
            sEvent = "Hiệu chỉnh đơn đặt hàng số " & ord.s_Order_ID & "."
            If m_Lang <> 1 Then
                sEvent = clsLang.getLangEvent(m_Lang, 90) & "(" & ord.s_Order_ID & ")"
            End If
            ' An edit needs a reason; an empty one stops the save. The event and history are
            ' written before the update, so they remain even if it fails.
            Dim frm As New frmLydoHuy
            Dim Lydo As String = frm.showform
            If Lydo = "" Then Exit Function
            Dim s_EventID As String = ""
            UpdateEvent(m_UIDLogin, sEvent & "(" & Lydo & ")", TypeEvents.Order, s_EventID, "DHX")
            bEvent.WriteHisPurchaseOrder(txtSID.Text, s_EventID)
            b_Event = True
        End If

        If txtSID.Text <> "" Then
            ' Only edits compare against TienDatcoc; a changed deposit sets ChangeTiencoc.
            If ord.Datcoc <> TienDatcoc Then
                ord.ChangeTiencoc = True
            End If
        End If
        If b.UPDATEDB(ord) Then
            ' New orders are logged and announced only after a successful update.
            If b_Event = False Then
                UpdateEvent(m_UIDLogin, sEvent, TypeEvents.Order, "", "")
                PublicNotifyDonhang(ord.s_ID)
            End If
            ' The pending download number is cleared after it is marked, so a later save skips
            ' this call.
            If s_NumberDownload <> "" Then
                clsUploadHQ.UpdateDownloadPurchaseOrder(s_NumberDownload, True)
                s_NumberDownload = ""
            End If
            ' An HQ failure only warns; the save still returns True.
            If Not SendHQ(ord.s_ID) Then
                ShowMsgMultiLang("Không gởi được phiếu đặt hàng này lên HQ, vui lòng gởi lại phiếu này sau !", 1187)
            End If
            sNumberIDOld = ord.s_Order_ID
            sIDOld = ord.s_ID
            sSelect = ord.s_ID
            fr_Main.CountPurchaseOrder()

            ' A receipt is made for a nonzero deposit on a new order, or on an edited one whose
            ' deposit changed. A new order with 500 gets a receipt for 500. An edit from 500 to
            ' 700 gets one for the full 700. A failed receipt only shows a message.
            If ord.Datcoc = 0 OrElse (txtSID.Text <> "" AndAlso ord.Datcoc = TienDatcoc) Then

            Else
                Dim order As New MLS_Order
                order.s_ID = ord.s_ID
                order.dt_OrderDate = ord.dt_OrderDate
                order.s_ObjectID = ord.s_Object_ID
                order.s_Order_ID = ord.s_Order_ID
                order.s_EmployeeID = ord.s_EmployeeID
                order.s_Note = ord.s_Note
                order.m_Ordertotal = CDec(ord.Datcoc)
                If Not ThucHienThuTien(order, CStr(cboEmployee.Value), ord.dt_OrderDate, CDec(ord.Datcoc), True, 2, "", "", 0, "Thu vào tiền đặt cọc tại phiếu đặt hàng: " & ord.s_Order_ID) Then
                    ShowMsg("không thực hiện được phiếu thu tiền đặt cọc", m_MsgCaption)
                End If
            End If
            SAVE = True
        Else 'not update db
            ShowMsgInfo(m_SaveDataError, m_MsgCaption)
        End If
    End Function
End Class
