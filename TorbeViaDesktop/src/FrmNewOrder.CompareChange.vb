' Produces a Vietnamese change log for an edited sales order and decides whether an order model
' differs from another one or from blank defaults; it also holds several button and combo handlers
' for the order form. CompareChange reloads the stored order through b, compares header fields and
' then detail lines, and turns every difference into a phrase of the form "old to new".
' compareObjectEdit stops at the first differing field, line count or detail line and reports
' True. The remaining handlers fill the address boxes from a picker once a customer is chosen,
' guard product entry, recompute discounts and keep the two customer combos in step.
Imports TorbeVia.Ulti
Partial Public Class FrmNewOrder
    Inherits System.Windows.Forms.Form

#Region "properties"
#End Region


    ''' <summary>
    ''' Returns an empty string when nothing reportable changed; otherwise the header with the order
    ''' number followed by the change phrases. Header phrases each end in "; " and item phrases in
    ''' ", ", so the final step can always cut the last two characters.
    ''' </summary>
    Private Function CompareChange(ByVal m As TorbeVia.Model.MLS_Order) As String
        Dim s_Content As String = "Hiệu chỉnh đơn đặt hàng số " & m.s_Order_ID & ":"

        Dim s_info As String = ""
        ' Reads the saved version of the same order by its s_ID, so m must be an order that
        ' already exists in storage.
        Dim m_OrderOld As TorbeVia.Model.MLS_Order = b.getInfo(m.s_ID, True, False)
        If m_OrderOld.s_Order_ID <> m.s_Order_ID Then
            s_info = s_info & " thay đổi số phiếu" & " từ " & m_OrderOld.s_Order_ID & " thành " & m.s_Order_ID & "; "
        End If
        If m_OrderOld.dt_OrderDate <> m.dt_OrderDate Then
            s_info = s_info & " thay đổi ngày tạo" & " từ " & Format(m_OrderOld.dt_OrderDate, "dd/MM/yyyy") & " thành " & Format(m.dt_OrderDate, "dd/MM/yyyy") & "; "
        End If
        ' Both sides are trimmed and lower-cased before comparing, so an edit that only changes
        ' case or surrounding spaces is not logged. Doubling quotes on both sides cannot make
        ' unequal texts equal, so it does not affect the result.
        If m_OrderOld.s_Char.Trim.Replace("'", "''").ToLower <> m.s_Char.Trim.Replace("'", "''").ToLower Then
            s_info = s_info & " thay đổi chứng từ" & " từ " & m_OrderOld.s_Char & " thành " & m.s_Char & "; "
        End If
        ' Three cases are worded differently: a quote added to an order that had none, a quote
        ' removed, and one quote replaced by another.
        If m_OrderOld.s_Quote_ID <> m.s_Quote_ID Then
            If m_OrderOld.s_Quote_ID = "" Then
                s_info = s_info & " sử dụng báo giá số " & m.s_Quote_ID & "; "
            Else
                If m.s_Quote_ID = "" Then
                    s_info = s_info & " thay đổi báo giá" & " từ " & m_OrderOld.s_Quote_ID & " thành không sử dụng báo giá; "
                Else
                    s_info = s_info & " thay đổi báo giá" & " từ " & m_OrderOld.s_Quote_ID & " thành " & m.s_Quote_ID & "; "
                End If
            End If
        End If

        '--------------
        If m_OrderOld.s_ObjectID <> m.s_ObjectID Then
            ' The old customer name is looked up through clsOb, but the new name is taken from
            ' what cboObject currently shows rather than from m.
            s_info = s_info & " thay đổi tên khách hàng " & clsOb.getInfo(m_OrderOld.s_ObjectID, False).s_Name & " thành khách hàng " & cboObject.Text & "; "
        End If
        If m_OrderOld.s_ContactID <> m.s_ContactID Then
            If m_OrderOld.s_ContactID = "" Then
                s_info = s_info & " bổ sung người liên hệ " & cboContact.Text & "; "
            Else
                If m.s_ContactID = "" Then
                    Dim cnt As New BLL.BContacts
                    Dim dtContacts As DataTable = Nothing
                    ' Contacts are listed for the customer the saved order had, so the old contact
                    ' is found even when the customer also changed.
                    dtContacts = cnt.getList(False, m_OrderOld.s_ObjectID)
                    Dim rowctTempRO() As DataRow = Nothing
                    ' When the old contact is not found among that customer's contacts, no phrase
                    ' is added, so the contact change goes unreported.
                    rowctTempRO = dtContacts.Select("s_ID='" & m_OrderOld.s_ContactID & "'")
                    If rowctTempRO.Length > 0 Then s_info = s_info & " thay đổi người liên hệ" & " từ " & rowctTempRO(0)("s_Name") & " thành không có người liên hệ" & "; "
                Else
                    Dim cnt As New BLL.BContacts
                    Dim dtContacts As DataTable = Nothing
                    dtContacts = cnt.getList(False, m_OrderOld.s_ObjectID)
                    Dim rowctTempRO() As DataRow = Nothing
                    rowctTempRO = dtContacts.Select("s_ID='" & m_OrderOld.s_ContactID & "'")
                    If rowctTempRO.Length > 0 Then s_info = s_info & " thay đổi người liên hệ" & " từ " & rowctTempRO(0)("s_Name") & " thành " & cboContact.Text & "; "
                End If
            End If
        End If

        If m_OrderOld.s_EmployeeID <> m.s_EmployeeID Then
            ' The old employee's name is resolved from the table bound to cboEmployee; if that
            ' table no longer holds the old ID, the change is silently skipped.
            Dim dtEmployee As DataTable = CType(Me.cboEmployee.DataSource, DataTable)
            Dim rowemp() As DataRow = Nothing
            rowemp = dtEmployee.Select("s_ID='" & m_OrderOld.s_EmployeeID & "'")
            If rowemp.Length > 0 Then s_info = s_info & " thay đổi nhân viên phụ trách" & " từ " & rowemp(0)("s_Name") & " thành " & cboEmployee.Text & "; "
        End If

        ' A rate of -1 is worded as "no tax" and kept apart from a real rate of 0. Example: old -1
        ' and new 10 gives "from no tax to 10%", while old 10 and new -1 gives "from 10% to no
        ' tax".
        If m_OrderOld.f_VAT <> m.f_VAT Then
            If m_OrderOld.f_VAT = -1 Then
                If m.f_VAT = 0 Then
                    s_info = s_info & " thay đổi mức thuế từ không thuế thành thuế=0" & "; "
                Else
                    s_info = s_info & " thay đổi mức thuế từ không thuế thành " & m.f_VAT & "%; "
                End If
            Else
                If m.f_VAT = -1 Then
                    s_info = s_info & " thay đổi mức thuế từ " & m_OrderOld.f_VAT & "% thành không thuế; "
                Else
                    s_info = s_info & " thay đổi mức thuế từ " & m_OrderOld.f_VAT & "% thành " & m.f_VAT & "%; "
                End If
            End If
        End If
        ' The delivery address, payment address and note below all follow the same normalised
        ' comparison and the same three wordings: added, cleared, or changed.
        If m_OrderOld.s_DeliverableAddresss.Trim.Replace("'", "''").ToLower <> m.s_DeliverableAddresss.Trim.Replace("'", "''").ToLower Then
            If m_OrderOld.s_DeliverableAddresss = "" Then
                s_info = s_info & " bổ sung địa chỉ giao hàng là " & m.s_DeliverableAddresss & "; "
            Else
                If m.s_DeliverableAddresss = "" Then
                    s_info = s_info & " thay đổi địa chỉ giao hàng từ " & m_OrderOld.s_DeliverableAddresss & " thành không có địa chỉ giao hàng; "
                Else
                    s_info = s_info & " thay đổi địa chỉ giao hàng từ " & m_OrderOld.s_DeliverableAddresss & " thành " & m.s_DeliverableAddresss & "; "
                End If
            End If
        End If
        If m_OrderOld.s_PayabbleAddress.Trim.Replace("'", "''").ToLower <> m.s_PayabbleAddress.Trim.Replace("'", "''").ToLower Then
            If m_OrderOld.s_PayabbleAddress = "" Then
                s_info = s_info & " bổ sung địa chỉ thanh toán là " & m.s_PayabbleAddress & "; "
            Else
                If m.s_PayabbleAddress = "" Then
                    s_info = s_info & " thay đổi địa chỉ thanh toán từ " & m_OrderOld.s_PayabbleAddress & " thành không có địa chỉ thanh toán; "
                Else
                    s_info = s_info & " thay đổi địa chỉ thanh toán từ " & m_OrderOld.s_PayabbleAddress & " thành " & m.s_PayabbleAddress & "; "
                End If
            End If
        End If
        If m_OrderOld.s_Note.Trim.Replace("'", "''").ToLower <> m.s_Note.Trim.Replace("'", "''").ToLower Then
            If m_OrderOld.s_Note = "" Then
                s_info = s_info & " bổ sung ghi chú là " & m.s_Note & "; "
            Else
                If m.s_Note = "" Then
                    s_info = s_info & " thay đổi ghi chú từ " & m_OrderOld.s_Note & " thành không có ghi chú; "
                Else
                    s_info = s_info & " thay đổi ghi chú từ " & m_OrderOld.s_Note & " thành " & m.s_Note & "; "
                End If
            End If
        End If
        ' The prefix lengths matter later. " bổ sung thêm hàng " is 19 characters and " hiệu chỉnh
        ' hàng " is 17, so anything longer than these means at least one item was appended.
        Dim s_addDetail As String = " bổ sung thêm hàng "
        Dim s_delDetail As String = " xóa hàng "
        Dim s_modDetail As String = " hiệu chỉnh hàng "

        Dim s_itemDetail As String = ""
        Dim dtOrdOld As DataTable = Nothing
        ' The stored detail rows are read once, before the loop, and each edited line is matched
        ' against them.
        dtOrdOld = b.getListOrderDetail(m.s_ID)
        For i As Integer = 0 To m.arrDetail.Count - 1
            Dim m_OrderDetail As TorbeVia.Model.MPR_OrderDetail = m.arrDetail(i)
            ' A line with an empty s_ID has never been saved, so it is logged in full: unit,
            ' quantity, price, discount percent and discount amount.
            If m_OrderDetail.s_ID = "" Then  'thêm
                s_itemDetail = ""
                s_itemDetail = m_OrderDetail.Product_Name & "(dvt " & m_OrderDetail.s_Unit & ", sl " & m_OrderDetail.f_Quantity & ", dg "
                s_itemDetail = s_itemDetail & Format(m_OrderDetail.m_Price, m_strFormatCur) & ", %ck " & m_OrderDetail.f_Discount & "%, tiền ck " & Format(m_OrderDetail.m_Discount, m_strFormatCur) & "), "
                s_addDetail = s_addDetail & s_itemDetail
            Else
                Dim objArr() As DataRow = Nothing
                ' A row matches only if both the line ID and the product ID agree. A saved line
                ' whose product was switched finds no row and adds nothing here.
                objArr = dtOrdOld.Select("s_ID='" & m_OrderDetail.s_ID & "' and s_Product_ID='" & m_OrderDetail.s_Product_ID & "'")
                If objArr.Length > 0 Then
                    s_itemDetail = ""
                    ' Each differing attribute is appended as "label old->new, ". The unit is
                    ' compared with the same trim and lower-case rule as the header text fields.
                    If objArr(0)("s_Unit").ToString.Trim.Replace("'", "''").ToLower <> m_OrderDetail.s_Unit.Trim.Replace("'", "''").ToLower Then
                        s_itemDetail = s_itemDetail & "dvt " & objArr(0)("s_Unit") & "->" & m_OrderDetail.s_Unit & ", "
                    End If
                    If CDbl(objArr(0)("f_Quantity")) <> m_OrderDetail.f_Quantity Then
                        s_itemDetail = s_itemDetail & "sl " & CDbl(objArr(0)("f_Quantity")) & "->" & m_OrderDetail.f_Quantity & ", "
                    End If
                    If CDbl(objArr(0)("m_Price")) <> m_OrderDetail.m_Price Then
                        s_itemDetail = s_itemDetail & "dg " & Format(CDbl(objArr(0)("m_Price")), m_strFormatCur) & "->" & Format(m_OrderDetail.m_Price, m_strFormatCur) & ", "
                    End If

                    ' The discount columns are compared straight from the DataRow value against
                    ' the model field, while quantity and price are first converted with CDbl.
                    If Not objArr(0)("f_Discount") = m_OrderDetail.f_Discount Then
                        s_itemDetail = s_itemDetail & "%ck " & CDbl(objArr(0)("f_Discount")) & "->" & m_OrderDetail.f_Discount & ", "
                    End If

                    If Not objArr(0)("m_Discount") = m_OrderDetail.m_Discount Then
                        s_itemDetail = s_itemDetail & "tiền ck " & Format(CDbl(objArr(0)("m_Discount")), m_strFormatCur) & "->" & Format(m_OrderDetail.m_Discount, m_strFormatCur) & ", "
                    End If
                    If objArr(0)("s_Note") <> m_OrderDetail.s_Note Then
                        s_itemDetail = s_itemDetail & "ghi chú " & objArr(0)("s_Note") & "->" & m_OrderDetail.s_Note & ", "
                    End If
                    If s_itemDetail <> "" Then
                        ' Drops the trailing ", " and closes the bracket opened before the product
                        ' name. Example: "sl 2->3, " becomes "sl 2->3), ", then "ProductA(sl
                        ' 2->3), " is appended to s_modDetail.
                        s_itemDetail = s_itemDetail.Substring(0, s_itemDetail.Length - 2)
                        s_itemDetail &= "), "
                        s_modDetail = s_modDetail & m_OrderDetail.Product_Name & "(" & s_itemDetail

                    End If
                End If
            End If
        Next
        ' Tests whether anything at all was collected, using the prefix lengths noted above rather
        ' than a separate flag.
        If s_info <> "" Or s_addDetail.Length > 19 Or s_modDetail.Length > 17 Then
            ' Removes the last "; " from the header phrases. A group with only its prefix is reset
            ' to "" so it is left out of the joins below.
            If s_info <> "" Then s_info = s_info.Substring(0, s_info.Length - 2)
            If s_addDetail.Length > 19 Then s_addDetail = s_addDetail.Substring(0, s_addDetail.Length - 2) Else s_addDetail = ""
            If s_modDetail.Length > 17 Then s_modDetail = s_modDetail.Substring(0, s_modDetail.Length - 2) Else s_modDetail = ""
            ' Joins the non-empty groups after the header in a fixed order: header changes, added
            ' items, modified items, separated by ", ". Example: header changes plus modified
            ' items only gives header & s_info & ", " & s_modDetail.
            If s_info = "" Then
                If s_addDetail <> "" Then
                    If s_modDetail <> "" Then
                        Return s_Content & s_addDetail & ", " & s_modDetail
                    Else
                        Return s_Content & s_addDetail
                    End If
                Else
                    If s_modDetail <> "" Then
                        Return s_Content & s_modDetail
                    Else
                        Return ""
                    End If
                End If
            Else
                If s_addDetail <> "" Then
                    If s_modDetail <> "" Then
                        Return s_Content & s_info & ", " & s_addDetail & ", " & s_modDetail
                    Else
                        Return s_Content & s_info & ", " & s_addDetail
                    End If
                Else
                    If s_modDetail <> "" Then
                        Return s_Content & s_info & ", " & s_modDetail
                    Else
                        Return s_Content & s_info
                    End If
                End If
            End If


        Else
            Return ""
        End If
    End Function


    ''' <summary>
    ''' Returns True as soon as one field, a line count or a detail line differs. With m2 Nothing,
    ''' m1 is instead checked against blank defaults: empty texts, f_VAT of -1, zero amounts,
    ''' b_isDept True, every other flag False, and no lines. That branch ignores customer, employee,
    ''' contact, date, term and commission, and it checks i_ItemID, which the other branch never
    ''' looks at.
    ''' </summary>
    Private Function compareObjectEdit(ByVal m1 As TorbeVia.Model.MLS_Order, ByVal m2 As TorbeVia.Model.MLS_Order) As Boolean
        If m2 IsNot Nothing Then

            If m1.s_Char <> m2.s_Char Then Return True
            If m1.dt_OrderDate <> m2.dt_OrderDate Then Return True
            If m1.s_Invoice <> m2.s_Invoice Then Return True

            If m1.s_SymbolInvoice <> m2.s_SymbolInvoice Then Return True

            If m1.s_ObjectID <> m2.s_ObjectID Then Return True
            If m1.s_Quote_ID <> m2.s_Quote_ID Then Return True
            If m1.s_PurchaseID <> m2.s_PurchaseID Then Return True

            If m1.s_EmployeeID <> m2.s_EmployeeID Then Return True

            If m1.s_ContactID <> m2.s_ContactID Then Return True


            If m1.i_TermID <> m2.i_TermID Then Return True


            If m1.f_VAT <> m2.f_VAT Then Return True

            If m1.f_Per <> m2.f_Per Then Return True
            If m1.m_Per <> m2.m_Per Then Return True

            If m1.s_DeliverableAddresss <> m2.s_DeliverableAddresss Then Return True
            If m1.s_PayabbleAddress <> m2.s_PayabbleAddress Then Return True
            If m1.s_Note <> m2.s_Note Then Return True

            If m1.b_isDept <> m2.b_isDept Then Return True
            If m1.b_isCash <> m2.b_isCash Then Return True
            If m1.b_isCashAll <> m2.b_isCashAll Then Return True
            If m1.b_isCashPart <> m2.b_isCashPart Then Return True
            If m1.b_isCashPrepay <> m2.b_isCashPrepay Then Return True

            If m1.m_Cash <> m2.m_Cash Then Return True

            If m1.f_Commission <> m2.f_Commission Then Return True

            If m1.b_isDiscount <> m2.b_isDiscount Then Return True

            ' Counts are compared first, so each line of m1 only needs to be found in m2. A False
            ' result from CheckChangeDetail is treated as a difference.
            If m1.arrDetail.Count <> m2.arrDetail.Count Then Return True

            For Each m_detail As TorbeVia.Model.MPR_OrderDetail In m1.arrDetail
                If Not CheckChangeDetail(m_detail, m2.arrDetail) Then Return True
            Next


            ' Service lines get the same count check and line-by-line lookup as the product lines.
            If m1.arrService.Count <> m2.arrService.Count Then Return True

            For Each m_detail As TorbeVia.Model.MPR_OrderDetail In m1.arrService
                If Not CheckChangeDetail(m_detail, m2.arrService) Then Return True
            Next


        Else
            If m1.s_Char <> "" Then Return True
            If m1.s_Invoice <> "" Then Return True
            If m1.s_SymbolInvoice <> "" Then Return True
            If m1.i_ItemID <> "" Then Return True
            If m1.s_Quote_ID <> "" Then Return True
            If m1.s_PurchaseID <> "" Then Return True
            If m1.f_VAT <> -1 Then Return True
            If m1.f_Per <> 0 Then Return True
            If m1.m_Per <> 0 Then Return True
            If m1.s_DeliverableAddresss <> "" Then Return True
            If m1.s_PayabbleAddress <> "" Then Return True
            If m1.s_Note <> "" Then Return True

            If Not m1.b_isDept Then Return True

            If m1.b_isCash Then Return True
            If m1.b_isCashAll Then Return True
            If m1.b_isCashPart Then Return True
            If m1.b_isCashPrepay Then Return True
            If m1.m_Cash <> 0 Then Return True

            If m1.b_isDiscount Then Return True

            If m1.arrDetail.Count > 0 Then Return True
            If m1.arrService.Count > 0 Then Return True


        End If
        Return False
    End Function
    ''' <summary>
    ''' f_KeyDiscount is set to True before AddAllDiscount_Service runs, so that call sees the flag
    ''' raised.
    ''' </summary>
    Private Sub btnCalDiscount_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCalDiscount.Click
        f_KeyDiscount = True
        AddAllDiscount_Service()
    End Sub



    Private Sub btnCopy2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCopy2.Click
        ' A customer is required before the address picker opens. Nothing, an empty value and "-1"
        ' all count as no customer. In that case the form switches to tab "001" and focuses the
        ' customer combo.
        If cboObject.Value Is Nothing OrElse cboObject.Value = "" OrElse cboObject.Value = "-1" Then
            ShowMsg("Chưa chọn khách hàng", "Thông báo")
            UltraTabControl2.Tabs("001").Selected = True
            cboObject.Focus()
        Else
            Dim frm As New frmSelectAddress
            Dim s As String
            ' The picker is given the selected customer's value. An empty result leaves the
            ' payment address box unchanged.
            s = frm.ShowForm(cboObject.Value)
            If s <> "" Then
                txtPayableAddress.Text = s
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same flow as the payment-address button, but the chosen address fills the delivery address
    ''' box.
    ''' </summary>
    Private Sub btnCopy1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCopy1.Click
        If cboObject.Value Is Nothing OrElse cboObject.Value = "" OrElse cboObject.Value = "-1" Then
            ShowMsg("Chưa chọn khách hàng", "Thông báo")
            UltraTabControl2.Tabs("001").Selected = True
            cboObject.Focus()
        Else
            Dim frm As New frmSelectAddress
            Dim s As String
            s = frm.ShowForm(cboObject.Value)
            If s <> "" Then
                txtDeliverableAddress.Text = s
            End If
        End If
    End Sub


    Private Sub btnAdd_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAdd.Click
        ' An order with a non-empty _FromHQ_ID refuses new products and shows message 1117.
        ' Otherwise AddMultiProduct is called with False.
        If _FromHQ_ID <> "" Then
            ShowMsgInfoMultiLang("Phiếu xuất được download từ HQ về, không được thay đổi thông tin hàng hóa.", 1117)
            Exit Sub
        Else
            AddMultiProduct(False)
        End If
    End Sub

    Private Sub bntClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bntClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' fcboObjectID works as a one-shot guard, so the column layout is applied only on the first
    ''' InitializeLayout while it is True. After it runs, every column is hidden except s_Object_ID,
    ''' which is shown and auto-sized.
    ''' </summary>
    Private Sub cboObjectID_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboObjectID.InitializeLayout
        If fcboObjectID = False Then Exit Sub
        fcboObjectID = False

        For j As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(j).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Object_ID").Hidden = False
        e.Layout.Bands(0).Columns("s_Object_ID").PerformAutoResize(4)

    End Sub

    Private Sub cboObjectID_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboObjectID.ValueChanged
        ' The value is copied only while cboObjectID has focus, so changes made in code to
        ' cboObjectID are not pushed back into cboObject.
        If cboObjectID.Focused Then
            cboObject.Value = cboObjectID.Value
        End If
    End Sub

End Class
