' Builds a Vietnamese description of the edits made to a purchase order and checks whether the
' form holds changes worth saving. It also handles the save, address-pick and add-product buttons.
' CompareChange takes the edited order and fetches the record that b.getInfo returns for the same
' s_ID. It adds one phrase for each header field that differs, then walks the detail lines and
' sorts them into added and edited groups. compareObjectEdit gives only a yes/no answer for two
' order objects, passes line matching to CheckChangeDetail, and treats a missing second object as
' a blank order with default values. The button handlers check the selected customer or
' txtSIDFromHQ before they open frmSelectAddress or call AddMultiProduct.
Imports Infragistics.Win.UltraWinGrid
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports System.Windows.Forms

Partial Public Class FrmNewPurchaseOrder
    Inherits System.Windows.Forms.Form


    'kiem tra su thay doi cua chi tiet don dat hang
    Private Function CompareChange(ByVal m As MLS_PurchaseOrder) As String
        ' Returns "" when nothing differs. Otherwise it returns this prefix followed by the header
        ' changes, then the added lines, then the edited lines. Old values come from b.getInfo for
        ' m.s_ID, but several new display names are read from the form's combo boxes rather than
        ' from m. Those controls must therefore already show the edited choices when this runs.
        Dim str As String = "Hiệu chỉnh đơn đặt hàng số " & m.s_Order_ID & ":"
        ' Every header phrase added below ends in "; ". The last two characters are cut off before
        ' the result is returned.
        Dim strChangeInfo As String = ""
        Dim minfo As MLS_PurchaseOrder = b.getInfo(m.s_ID)

        'Compare Order_ID
        If (minfo.s_Order_ID <> m.s_Order_ID) Then
            strChangeInfo &= " thay đổi số phiếu từ " & minfo.s_Order_ID & " thành " & m.s_Order_ID & "; "
        End If

        'CreateDate
        If DateTime.Compare(minfo.dt_OrderDate, m.dt_OrderDate) <> 0 Then
            ' Both dates are printed as two-digit day, two-digit month and four-digit year,
            ' separated by slashes.
            strChangeInfo &= " thay đổi ngày tạo từ " & Format(minfo.dt_OrderDate, "dd/MM/yyyy") & " thành " & Format(m.dt_OrderDate, "dd/MM/yyyy") & "; "
        End If

        'Char
        If (minfo.s_Char.Trim().Replace("'", "''").ToLower <> m.s_Char.Trim().Replace("'", "''").ToLower) Then
            ' Text fields are compared after both sides are trimmed and lowercased. An edit that
            ' only changes letter case or surrounding spaces produces no entry, and the message
            ' shows the raw old and new text.
            strChangeInfo &= " thay đổi chứng từ " & minfo.s_Char & " thành " & m.s_Char & "; "
        End If

        'End date 
        If DateTime.Compare(minfo.d_EndDate, m.d_EndDate) <> 0 Then
            strChangeInfo &= " thay đổi ngày dự kiến hoàn thành từ " & Format(minfo.d_EndDate, "dd/MM/yyyy") & " thành " & Format(m.d_EndDate, "dd/MM/yyyy") & "; "
        End If

        'Trạng thái hoàn thành
        If minfo.b_isFinish <> m.b_isFinish Then
            ' The direction of the change is read from the old value alone: an unfinished stored
            ' order means the new one is finished, and the reverse.
            If (Not minfo.b_isFinish) Then
                strChangeInfo &= " thay đổi tình trạng từ chưa hoàn thành -> hoàn thành; "
            Else
                strChangeInfo &= " thay đổi tình trạng từ hoàn thành -> chưa hoàn thành; "
            End If
        End If

        'Quote_ID
        If minfo.s_Quote_ID <> m.s_Quote_ID Then
            ' An empty string means no quote. An empty old value is reported as starting to use a
            ' quote, and an empty new value as dropping it.
            If (minfo.s_Quote_ID = "") Then
                strChangeInfo &= " sử dụng báo giá số " & m.s_Quote_ID & "; "
            Else
                If (m.s_Quote_ID = "") Then
                    strChangeInfo &= " thay đổi báo giá từ " & minfo.s_Quote_ID & " thành không sử dụng báo giá; "
                Else
                    strChangeInfo &= " thay đổi báo giá từ " & minfo.s_Quote_ID & " thành " & m.s_Quote_ID & "; "
                End If
            End If
        End If

        'Object_ID
        If minfo.s_Object_ID <> m.s_Object_ID Then
            ' The old customer's name is looked up by ID in the table from b.getListObject, and
            ' the new name comes from cboObject.Text. If the old ID is not in that table, no
            ' customer entry is written.
            Dim dtbObject As DataTable = b.getListObject()
            Dim myrow() As DataRow = dtbObject.Select("s_ID='" & minfo.s_Object_ID & "'")
            If myrow.Length > 0 Then
                strChangeInfo += " thay đổi tên khách hàng từ khách hàng " & myrow(0)("s_Name") & " thành khách hàng " & cboObject.Text & "; "
            End If
        End If

        'ContactID
        If minfo.s_ContactID <> m.s_ContactID Then
            ' An empty old contact is reported as adding the contact shown in cboContact.
            If minfo.s_ContactID = "" Then
                strChangeInfo &= " bổ sung người liên hệ " & cboContact.Text & "; "
            Else
                If m.s_ContactID = "" Then
                    Dim bcontact As New BLL.BContacts
                    Dim dtbContacts As DataTable = Nothing
                    ' The old contact's name is searched for in the contacts list of the currently
                    ' selected customer (cboObject.Value). If the customer changed too, the old
                    ' contact may be missing from that list, and then no contact entry is written.
                    dtbContacts = bcontact.getList(False, CStr(cboObject.Value))
                    Dim row As DataRow() = Nothing
                    row = dtbContacts.Select("s_ID='" & minfo.s_ContactID & "'")
                    If row.Length > 0 Then
                        strChangeInfo += " thay đổi người liên hệ từ " & row(0)("s_Name") & " thành không có người liên hệ" & "; "
                    End If
                Else
                    Dim bcontact As New BLL.BContacts
                    Dim dtbContacts As DataTable = Nothing
                    dtbContacts = bcontact.getList(False, CStr(cboObject.Value))
                    Dim row As DataRow() = Nothing
                    row = dtbContacts.Select("s_ID='" & minfo.s_ContactID & "'")
                    If row.Length > 0 Then
                        strChangeInfo += " thay đổi người liên hệ từ " & row(0)("s_Name") & " thành " & cboContact.Text & "; "
                    End If
                End If
            End If
        End If

        'EmployeeID
        If minfo.s_EmployeeID <> m.s_EmployeeID Then
            Dim dtbEmployees As DataTable = Nothing
            ' Names come from the DataTable bound to cboEmployee, so the change is reported only
            ' if the old employee is still in that list. The new name is cboEmployee.Text.
            dtbEmployees = CType(cboEmployee.DataSource, DataTable)
            Dim myrow() As DataRow = Nothing
            myrow = dtbEmployees.Select("s_ID='" & minfo.s_EmployeeID & "'")
            If (myrow.Length > 0) Then
                strChangeInfo += " thay đổi nhân viên phụ trách từ " & myrow(0)("s_Name") & " thành " & cboEmployee.Text & "; "

            End If
        End If

        'VAT
        If (minfo.f_VAT <> m.f_VAT) Then
            ' A VAT of -1 means no tax, which is kept apart from a 0 rate. For example, 10 to -1
            ' gives "từ 10% thành không thuế", and -1 to 0 gives "từ không thuế thành thuế=0".
            If minfo.f_VAT = -1 Then
                If m.f_VAT = 0 Then
                    strChangeInfo += " thay đổi mức thuế từ không thuế thành thuế=0; "
                Else
                    strChangeInfo += " thay đổi mức thuế từ không thuế thành " & m.f_VAT & "%; "
                End If
            Else
                If m.f_VAT = -1 Then
                    strChangeInfo += " thay đổi mức thuế từ " & minfo.f_VAT & "% thành không thuế; "
                Else
                    strChangeInfo += " thay đổi mức thuế từ " & minfo.f_VAT & "% thành " & m.f_VAT & "%; "
                End If
            End If
        End If

        'DeliverableAddress
        If minfo.s_DeliverableAddress.Trim().Replace("'", "''").ToLower <> m.s_DeliverableAddress.Trim().Replace("'", "''").ToLower Then
            ' Same empty-string rule as the quote: an empty old address reads as an addition, an
            ' empty new one as a removal.
            If minfo.s_DeliverableAddress = "" Then
                strChangeInfo &= " bổ sung địa chỉ giao hàng là " & m.s_DeliverableAddress & "; "
            Else
                If m.s_DeliverableAddress = "" Then
                    strChangeInfo &= " thay đổi địa chỉ giao hàng từ " & minfo.s_DeliverableAddress & " thành không có địa chỉ giao hàng; "
                Else
                    strChangeInfo &= " thay đổi địa chỉ giao hàng từ " & minfo.s_DeliverableAddress & " thành " & m.s_DeliverableAddress & "; "
                End If
            End If
        End If

        'PayableAddress
        If minfo.s_PayableAddress.Trim().Replace("'", "''").ToLower <> m.s_PayableAddress.Trim().Replace("'", "''").ToLower Then
            If minfo.s_PayableAddress = "" Then
                strChangeInfo &= " bổ sung địa chỉ thanh toán là " & m.s_PayableAddress & "; "
            Else
                If m.s_PayableAddress = "" Then
                    strChangeInfo &= " thay đổi địa chỉ thanh toán từ " & minfo.s_PayableAddress & " thành không có địa chỉ thanh toán; "
                Else
                    strChangeInfo &= " thay đổi địa chỉ thanh toán từ " & minfo.s_PayableAddress & " thành " & m.s_PayableAddress & "; "
                End If
            End If
        End If

        'Note
        If minfo.s_Note.Trim().Replace("'", "''").ToLower <> m.s_Note.Trim().Replace("'", "''").ToLower Then
            If minfo.s_Note = "" Then
                strChangeInfo &= " bổ sung ghi chú là " & m.s_Note & "; "
            Else
                If m.s_Note = "" Then
                    strChangeInfo &= " thay đổi ghi chú từ " & minfo.s_Note & " thành không có ghi chú; "
                Else
                    strChangeInfo &= " thay đổi ghi chú từ " & minfo.s_Note & " thành " & m.s_Note & "; "
                End If
            End If
        End If

        '-------------------Thay doi chi tiet-----------------
        Dim strAddInfo As String = " bổ sung thêm hàng "
        Dim strDeleteInfo As String = " xóa hàng "
        Dim strEditInfo As String = " hiệu chỉnh hàng "
        ' Reset for each line. It holds the text for that line before it is added to the added or
        ' edited group.
        Dim strDetailInfo As String = ""

        Dim dtbPurchaseOrderDetail As DataTable = Nothing
        ' Fetched once before the loop. Each saved line of m.arrDetail is matched against it by
        ' both s_ID and s_Product_ID, so a line whose product was swapped finds no row and is not
        ' reported as edited.
        dtbPurchaseOrderDetail = b.getListPurchaseOrderDetail(m.s_ID)
        For j As Integer = 0 To m.arrDetail.Count - 1
            Dim mpOder As MPR_PurchaseOrderDetail = m.arrDetail(j)
            ' An empty s_ID marks a line that has not been saved yet. It is reported in full in
            ' the added group with unit, quantity, price, discount percent and discount amount.
            If (mpOder.s_ID = "") Then
                strDetailInfo = ""
                strDetailInfo &= mpOder.Product_Name & "(dvt " & mpOder.s_Unit & ", sl " & mpOder.f_Quantity & ", dg "
                ' Money values use the form's m_strFormatCur format string, both here and in the
                ' edited-line pairs below.
                strDetailInfo &= Format(mpOder.m_Price, m_strFormatCur) & ", %ck " & mpOder.f_Discount
                strDetailInfo &= "%, tiền ck " & Format(mpOder.m_Discount, m_strFormatCur) & "), "
                strAddInfo &= strDetailInfo
            Else
                Dim row() As DataRow = Nothing
                row = dtbPurchaseOrderDetail.Select("s_ID='" & mpOder.s_ID & "' and s_Product_ID='" & mpOder.s_Product_ID & "'")
                If (row.Length > 0) Then
                    strDetailInfo = ""
                    ' Only fields that differ are added, as "old->new, " pairs. A line with no
                    ' differences adds nothing and stays out of the edited group.
                    If (row(0)("s_Unit").ToString().Trim().Replace("'", "''").ToLower <> mpOder.s_Unit.Trim().Replace("'", "''").ToLower) Then
                        strDetailInfo += (mpOder.Product_Name & "(dvt " & row(0)("s_Unit") & "->" & mpOder.s_Unit & ", ")
                    End If

                    ' Quantity and price are compared as Double values taken from the stored row.
                    If (CDbl(row(0)("f_Quantity")) <> mpOder.f_Quantity) Then
                        strDetailInfo &= "sl " & CDbl(row(0)("f_Quantity")) & "->" & mpOder.f_Quantity & ", "
                    End If

                    If (CDbl(row(0)("m_Price")) <> Convert.ToDouble(mpOder.m_Price)) Then
                        strDetailInfo &= "dg " & Format(CDbl(row(0)("m_Price")), m_strFormatCur) & "->" & Format(mpOder.m_Price, m_strFormatCur) & ", "
                    End If

                    If Not (row(0)("f_Discount") = mpOder.f_Discount) Then
                        strDetailInfo &= "%ck " & CDbl(row(0)("f_Discount")) & "->" & mpOder.f_Discount & ", "
                    End If

                    If Not (row(0)("m_Discount") = mpOder.m_Discount) Then
                        strDetailInfo &= "tiền ck " & Format(CDbl(row(0)("m_Discount")), m_strFormatCur) & "->" & Format(mpOder.m_Discount, m_strFormatCur) & ", "
                    End If

                    If (row(0)("s_Note") <> mpOder.s_Note) Then
                        strDetailInfo += ("ghi chú " & row(0)("s_Note") & "->" & mpOder.s_Note & ", ")
                    End If
                    If strDetailInfo <> "" Then
                        ' Drops the trailing ", " of the last pair and closes with "), ". For
                        ' example, "sl 2->3, " becomes "sl 2->3), ".
                        strDetailInfo = strDetailInfo.Substring(0, strDetailInfo.Length - 2)
                        strDetailInfo += "), "
                        strEditInfo &= mpOder.Product_Name & "(" & strDetailInfo
                    End If
                End If
            End If
        Next

        'end detail purchase order 
        If strChangeInfo <> "" Or strAddInfo.Length > 19 Or strEditInfo.Length > 17 Then
            ' The lengths 19 and 17 in the test above are the lengths of the starting texts " bổ
            ' sung thêm hàng " and " hiệu chỉnh hàng ". A longer string therefore means at least
            ' one line was added to that group.
            If strChangeInfo <> "" Then
                ' Removes the final "; " from the header part.
                strChangeInfo = strChangeInfo.Substring(0, strChangeInfo.Length - 2)
            End If
            If strAddInfo.Length > 19 Then
                ' Removes the trailing ", " after the last line entry. A group with nothing added
                ' becomes "" so it is left out of the result.
                strAddInfo = strAddInfo.Substring(0, strAddInfo.Length - 2)
            Else
                strAddInfo = ""
            End If
            If strEditInfo.Length > 17 Then
                strEditInfo = strEditInfo.Substring(0, strEditInfo.Length - 2)
            Else
                strEditInfo = ""
            End If
            ' Joins the non-empty parts after the prefix in a fixed order, header then added then
            ' edited, separated by ", ".
            If strChangeInfo = "" Then
                If strAddInfo <> "" Then
                    If strEditInfo <> "" Then
                        Return str & strAddInfo & ", " & strEditInfo
                    Else
                        Return str & strAddInfo
                    End If
                Else
                    If strEditInfo <> "" Then
                        Return str & strEditInfo
                    End If
                End If
                Return ""
            Else
                If strAddInfo <> "" Then
                    If strEditInfo <> "" Then
                        Return str & strChangeInfo & ", " & strAddInfo & ", " & strEditInfo
                    Else
                        Return str & strChangeInfo & ", " & strAddInfo
                    End If
                Else
                    If strEditInfo <> "" Then
                        Return str & strChangeInfo & ", " & strEditInfo
                    Else
                        Return str & strChangeInfo
                    End If
                End If
            End If
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' Returns True when some entry in arr equals m on product, quantity, discount percent,
    ''' discount amount, price, unit and note. The entry's s_Unit_ID is compared with m's s_Unit.
    ''' Matching only checks presence, so two identical lines in one order can both match a single
    ''' line in arr.
    ''' </summary>
    Private Function CheckChangeDetail(ByVal m As MPR_PurchaseOrderDetail, ByVal arr As IList(Of MPR_PurchaseOrderDetail)) As Boolean
        For Each detail As MPR_PurchaseOrderDetail In arr
            If detail.s_Product_ID = m.s_Product_ID And detail.f_Quantity = m.f_Quantity And detail.f_Discount = m.f_Discount _
            And detail.m_Discount = m.m_Discount And detail.m_Price = m.m_Price And detail.s_Unit_ID = m.s_Unit _
            And detail.s_Note = m.s_Note Then
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Returns True when m1 differs from m2 in any listed header field or in its detail lines.
    ''' Unlike CompareChange, strings are compared exactly here, with no trimming or lowercasing,
    ''' and i_TermID, f_Per and m_Per are also checked.
    ''' </summary>
    Private Function compareObjectEdit(ByVal m1 As MLS_PurchaseOrder, ByVal m2 As MLS_PurchaseOrder) As Boolean
        If Not m2 Is Nothing Then
            'compare MLS_PurchaseOrder
            If m1.s_Char <> m2.s_Char Then Return True
            If DateTime.Compare(m1.dt_OrderDate, m2.dt_OrderDate) <> 0 Then Return True
            If DateTime.Compare(m1.d_EndDate, m2.d_EndDate) <> 0 Then Return True
            If m1.b_isFinish <> m2.b_isFinish Then Return True
            If m1.s_Object_ID <> m2.s_Object_ID Then Return True
            If m1.s_Quote_ID <> m2.s_Quote_ID Then Return True
            If m1.s_EmployeeID <> m2.s_EmployeeID Then Return True
            If m1.s_ContactID <> m2.s_ContactID Then Return True
            If m1.i_TermID <> m2.i_TermID Then Return True
            If m1.f_VAT <> m2.f_VAT Then Return True
            If m1.f_Per <> m2.f_Per Then Return True
            If m1.m_Per <> m2.m_Per Then Return True
            If m1.s_DeliverableAddress <> m2.s_DeliverableAddress Then Return True
            If m1.s_PayableAddress <> m2.s_PayableAddress Then Return True
            If m1.s_Note <> m2.s_Note Then Return True

            'Check detail
            If m1.arrDetail.Count <> m2.arrDetail.Count Then Return True

            ' With equal counts, the details count as unchanged when every line of m1 is found in
            ' m2 by CheckChangeDetail. The first line with no match returns True at once.
            For Each item1 As MPR_PurchaseOrderDetail In m1.arrDetail
                'check detail
                If CheckChangeDetail(item1, m2.arrDetail) = False Then
                    Return True
                End If
            Next
        Else
            ' With no m2, m1 is compared with a blank order: empty strings, unfinished, VAT -1,
            ' zero f_Per and m_Per, and no lines. Customer, employee, contact, dates and term are
            ' not checked in this branch.
            If m1.s_Char <> "" Then Return True
            If m1.b_isFinish Then Return True
            If m1.s_Quote_ID <> "" Then Return True
            If m1.f_VAT <> -1 Then Return True '-1 la khong co thue
            If m1.f_Per <> 0 Then Return True
            If m1.m_Per <> 0 Then Return True
            If m1.s_DeliverableAddress <> "" Then Return True
            If m1.s_PayableAddress <> "" Then Return True
            If m1.s_Note <> "" Then Return True

            'Check detail
            If m1.arrDetail.Count > 0 Then Return True
        End If
        Return False
    End Function

    Private Sub btnSaveClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The form closes only when SAVE returns True. Otherwise it stays open and keeps what was
        ' entered.
        If SAVE() Then
            'luu thanh cong
            ClearInfo(1)
            Me.Close()
        End If
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If SAVE() Then
            ' When txtIDSort is "0", the form is cleared and stays open for the next entry.
            ' Otherwise it is cleared, confirms the save and closes.
            If txtIDSort.Text = "0" Then
                ClearInfo(0)
            Else
                ClearInfo(0)
                ShowMsgInfoMultiLang("Đã lưu dữ liệu!", 10)
                Me.Close()
            End If
        End If
    End Sub

    Private Sub btnCopy2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCopy2.Click
        ' A customer must be chosen first because the address list is requested for that customer.
        ' No value, "" or "-1" all count as none, and the user is sent to tab "001" and the
        ' customer box.
        If cboObject.Value Is Nothing OrElse (cboObject.Value = "") OrElse (cboObject.Value = "-1") Then
            ShowMsg("Chưa chọn khách hàng", "Thông báo")
            UltraTabControl2.Tabs("001").Selected = True
            cboObject.Focus()
            Exit Sub
        End If
        Dim f As New frmSelectAddress
        ' The picker returns the chosen address. An empty string leaves the current payable
        ' address unchanged.
        Dim strAdd As String = f.ShowForm(CStr(cboObject.Value))
        If strAdd <> "" Then
            Me.txtPayableAddress.Text = strAdd
        End If
    End Sub

    Private Sub btnCopy1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCopy1.Click
        If cboObject.Value Is Nothing OrElse (cboObject.Value = "") OrElse (cboObject.Value = "-1") Then
            ShowMsg("Chưa chọn khách hàng", "Thông báo")
            UltraTabControl2.Tabs("001").Selected = True
            cboObject.Focus()
            Exit Sub
        End If
        Dim f As New frmSelectAddress
        ' Same flow as btnCopy2_Click, except that the result fills the delivery address.
        Dim strAdd As String = f.ShowForm(CStr(cboObject.Value))
        If strAdd <> "" Then
            Me.txtDeliverableAddress.Text = strAdd
        End If
    End Sub

    Private Sub btnAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        ' A non-empty txtSIDFromHQ blocks adding products. The message tells the user that orders
        ' downloaded from HQ cannot have their goods changed.
        If txtSIDFromHQ.Text <> "" Then
            ShowMsgInfoMultiLang("Phiếu đặt hàng xuất được download từ HQ về, không được thay đổi thông tin hàng hóa.", 1189)
            Exit Sub
        End If
        AddMultiProduct(False)
    End Sub

End Class
