' Builds an audit text that describes how an edited order differs from its stored copy, decides
' whether the form holds unsaved edits, and handles several grid and combo events of the retail
' order form. CompareChange reloads the saved order and its detail rows through b and returns a
' Vietnamese summary, or an empty string when no tracked field changed. compareObjectEdit compares
' two in-memory orders field by field and hands line matching to CheckChangeDetail; when there is
' no second order it compares against default values instead. The grid handlers keep the two
' discount columns exclusive, recompute totals after edits or deletions, and log every deleted
' line through UpdateEvent.
Imports TorbeVia.Model
Imports TorbeVia.BLL
Partial Public Class frmNewOrderPOS
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Compares m with the order as stored, so it must run before m is saved. Header changes go
    ''' into strHome, new lines into s_Add and edited lines into s_Edit. Every phrase ends with a
    ''' two-character separator, and only the last one is trimmed at the end.
    ''' </summary>
    Private Function CompareChange(ByVal m As MLS_Order) As String
        Dim s As String = "Hiệu chỉnh đơn đặt hàng số " + m.s_Order_ID + ":"
        Dim strHome As String = ""

        ' Reloads the stored order by m.s_ID to serve as the before state d.
        Dim d As MLS_Order = b.getInfo(m.s_ID, True, False)

        If d.s_Order_ID <> m.s_Order_ID Then strHome += " thay đổi số phiếu từ " + d.s_Order_ID + " thành " + m.s_Order_ID + "; "

        If d.dt_OrderDate <> m.dt_OrderDate Then strHome += " thay đổi ngày tạo từ " + Format(d.dt_OrderDate, "dd/MM/yyyy") + " thành " + Format(m.dt_OrderDate, "dd/MM/yyyy") + "; "

        ' Both sides get the same trim, quote doubling and lowercasing, so a difference only in
        ' case or surrounding spaces is not reported; the message itself shows the raw values.
        If d.s_Char.Trim.Replace("'", "''").ToLower <> m.s_Char.Trim.Replace("'", "''").ToLower Then strHome += " thay đổi chứng từ " + d.s_Char + " thành " + m.s_Char + "; "

        ' Quote changes get three wordings: an addition when the old id is empty, a removal when
        ' the new one is empty, otherwise a change from old to new.
        If d.s_Quote_ID <> m.s_Quote_ID Then
            If d.s_Quote_ID = "" Then
                strHome += " sử dụng báo giá số " + m.s_Quote_ID + "; "
            ElseIf m.s_Quote_ID = "" Then
                strHome += " thay đổi báo giá từ " + d.s_Quote_ID + " thành không sử dụng báo giá; "
            Else
                strHome += " thay đổi báo giá từ " + d.s_Quote_ID + " thành " + m.s_Quote_ID + "; "
            End If
        End If

        ' An f_VAT of -1 is treated as the no-tax state, kept apart from a rate of 0. For example,
        ' -1 to 10 yields the no-tax to 10% phrase, and 5 to -1 yields the 5% to no-tax phrase.
        If d.f_VAT <> m.f_VAT Then
            If d.f_VAT = -1 Then
                If m.f_VAT = 0 Then
                    strHome += " thay đổi mức thuế từ không thuế thành thuế=0; "
                Else
                    strHome += " thay đổi mức thuế từ không thuế thành " & m.f_VAT & "%; "
                End If
            Else
                If m.f_VAT = -1 Then
                    strHome += " thay đổi mức thuế từ " & d.f_VAT & "% thành không thuế; "
                Else
                    strHome += " thay đổi mức thuế từ " & d.f_VAT & "% thành " & m.f_VAT & "%; "
                End If
            End If
        End If

        If d.s_DeliverableAddresss.Trim.Replace("'", "''").ToLower <> m.s_DeliverableAddresss.Trim.Replace("'", "''").ToLower Then
            If d.s_DeliverableAddresss = "" Then
                strHome += " bổ sung địa chỉ giao hàng là " + m.s_DeliverableAddresss + "; "
            ElseIf m.s_DeliverableAddresss = "" Then
                strHome += " thay đổi địa chỉ giao hàng từ " + d.s_DeliverableAddresss + " thành không có địa chỉ giao hàng; "
            Else
                strHome += " thay đổi địa chỉ giao hàng từ " + d.s_DeliverableAddresss + " thành " + m.s_DeliverableAddresss + "; "
            End If
        End If

        If d.s_PayabbleAddress.Trim.Replace("'", "''").ToLower <> m.s_PayabbleAddress.Trim.Replace("'", "''").ToLower Then
            If d.s_PayabbleAddress = "" Then
                strHome += " bổ sung địa chỉ thanh toán là " + m.s_PayabbleAddress + "; "
            ElseIf m.s_PayabbleAddress = "" Then
                strHome += " thay đổi địa chỉ thanh toán từ " + d.s_PayabbleAddress + " thành không có địa chỉ thanh toán; "
            Else
                strHome += " thay đổi địa chỉ thanh toán từ " + d.s_PayabbleAddress + " thành " + m.s_PayabbleAddress + "; "
            End If
        End If

        If d.s_Note.Trim.Replace("'", "''").ToLower <> m.s_Note.Trim.Replace("'", "''").ToLower Then
            If d.s_Note = "" Then
                strHome += " bổ sung ghi chú là " + m.s_Note + "; "
            ElseIf m.s_Note = "" Then
                strHome += " thay đổi ghi chú từ " + d.s_Note + " thành không có ghi chú; "
            Else
                strHome += " thay đổi ghi chú từ " + d.s_Note + " thành " + m.s_Note + "; "
            End If
        End If

        ' Items are appended to these prefixes with a trailing ", ". The lengths of the two
        ' prefixes, 19 and 17, are the thresholds used below to tell whether anything was
        ' appended.
        Dim s_Add As String = " bổ sung thêm hàng "
        Dim s_Del As String = " xóa hàng "
        Dim s_Edit As String = " hiệu chỉnh hàng "

        Dim str As String = ""
        Dim dt As DataTable = Nothing
        ' Stored detail rows for this order, used as the before values of existing lines.
        dt = b.getListOrderDetailTmp(m.s_ID)

        For i As Integer = 0 To m.arrDetail.Count - 1
            Dim n As MPR_OrderDetail = m.arrDetail(i)
            ' A line with an empty s_ID has not been saved yet, so it is reported in full as an
            ' addition, with unit, quantity, price and both discounts.
            If n.s_ID = "" Then
                str = ""
                str = n.Product_Name + "(dvt " + n.s_Unit + ", sl " & n.f_Quantity & ", dg "
                str += Format(n.m_Price, ModMain.m_strFormatCur) + ", %ck " & n.f_Discount
                str += "%, tiền ck " + Format(n.m_Discount, ModMain.m_strFormatCur) + "), "
                s_Add += str
            Else
                Dim dr() As DataRow = Nothing
                ' Existing lines are matched on both line id and product id; a line with no
                ' matching stored row produces no message.
                dr = dt.Select("s_ID='" + n.s_ID + "' and s_Product_ID='" + n.s_Product_ID + "'")
                If dr.Length > 0 Then
                    str = ""
                    ' Each differing field adds "field old->new, ". For example, quantity 2 to 3
                    ' with nothing else changed gives "sl 2->3, ", which becomes "Name(sl 2->3), "
                    ' once the trailing separator is replaced by the closing parenthesis.
                    If dr(0).Item("s_Unit").ToString.Trim.Replace("'", "''").ToLower <> n.s_Unit.Trim.Replace("'", "''").ToLower Then str += "dvt " & dr(0).Item("s_Unit") & "->" & n.s_Unit & ", "
                    If CDbl(dr(0).Item("f_Quantity")) <> n.f_Quantity Then str += "sl " & CDbl(dr(0).Item("f_Quantity")) & "->" & n.f_Quantity & ", "
                    If CDbl(dr(0).Item("m_Price")) <> Convert.ToDouble(n.m_Price) Then str += "dg " + Format(CDbl(dr(0).Item("m_Price")), ModMain.m_strFormatCur) + "->" + Format(n.m_Price, ModMain.m_strFormatCur) + ", "
                    If Not dr(0).Item("f_Discount") = n.f_Discount Then str += "%ck " & CDbl(dr(0).Item("f_Discount")) & "->" & n.f_Discount & ", "
                    If Not dr(0).Item("m_Discount") = n.m_Discount Then str += "tiền ck " + Format(CDbl(dr(0).Item("m_Discount")), ModMain.m_strFormatCur) + "->" + Format(n.m_Discount, ModMain.m_strFormatCur) + ", "
                    If dr(0).Item("s_Note") <> n.s_Note Then str += "ghi chú " & dr(0).Item("s_Note") & "->" & n.s_Note & ", "
                    If str <> "" Then
                        str = str.Substring(0, str.Length - 2)
                        str += "), "

                        s_Edit += n.Product_Name + "(" + str
                    End If
                End If
            End If
        Next

        ' Continues only if there is a header change or an appended item. Each non-empty part then
        ' loses its last two characters, the "; " or ", " separator, and a list still holding only
        ' its prefix is dropped entirely.
        If strHome <> "" Or s_Add.Length > 19 Or s_Edit.Length > 17 Then
            If strHome <> "" Then strHome = strHome.Substring(0, strHome.Length - 2)
            If s_Add.Length > 19 Then
                s_Add = s_Add.Substring(0, s_Add.Length - 2)
            Else
                s_Add = ""
            End If
            If s_Edit.Length > 17 Then
                s_Edit = s_Edit.Substring(0, s_Edit.Length - 2)
            Else
                s_Edit = ""
            End If

            ' Joins the header text, additions and edits in that order, with ", " between the
            ' parts that are present, after the order-number heading in s.
            If strHome = "" Then
                If s_Add <> "" Then
                    If s_Edit <> "" Then
                        Return s + s_Add + ", " + s_Edit
                    Else
                        Return s + s_Add
                    End If
                Else
                    If s_Edit <> "" Then
                        Return s + s_Edit
                    Else
                        Return ""
                    End If
                End If
            Else
                If s_Add <> "" Then
                    If s_Edit <> "" Then
                        Return s + strHome + ", " + s_Add + ", " + s_Edit
                    Else
                        Return s + strHome + ", " + s_Add
                    End If
                Else
                    If s_Edit <> "" Then
                        Return s + strHome + ", " + s_Edit
                    Else
                        Return s + strHome
                    End If
                End If
            End If
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' Returns True when a line in arr matches m on product, quantity, both discounts, price, unit
    ''' id and note. If no line matches, the loop ends and the function returns the default False,
    ''' which is also the result for an empty arr.
    ''' </summary>
    Private Function CheckChangeDetail(ByVal m As MPR_OrderDetail, ByVal arr As IList(Of MPR_OrderDetail)) As Boolean
        For Each n As MPR_OrderDetail In arr
            If n.s_Product_ID = m.s_Product_ID And _
               n.f_Quantity = m.f_Quantity And _
               n.f_Discount = m.f_Discount And _
               n.m_Discount = m.m_Discount And _
               n.m_Price = m.m_Price And _
               n.s_Unit_ID = m.s_Unit_ID And _
               n.s_Note = m.s_Note Then
                Return True
            End If
        Next
    End Function

    ''' <summary>
    ''' Returns True at the first difference between m1 and m2, covering header fields, payment
    ''' flags and both line lists.
    ''' </summary>
    Private Function compareObjectEdit(ByVal m1 As MLS_Order, ByVal m2 As MLS_Order) As Boolean
        If Not m2 Is Nothing Then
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
            ' Counts are checked first. Then every line of m1 must have a fully matching line
            ' somewhere in m2, so reordering the lines alone is not treated as a change.
            If m1.arrDetail.Count <> m2.arrDetail.Count Then Return True
            For Each n As MPR_OrderDetail In m1.arrDetail
                If CheckChangeDetail(n, m2.arrDetail) = False Then Return True
            Next
            If m1.arrService.Count <> m2.arrService.Count Then Return True
            For Each n As MPR_OrderDetail In m1.arrService
                If CheckChangeDetail(n, m2.arrService) = False Then Return True
            Next
        Else
            ' With no m2, m1 is compared against the values of an empty order: blank strings, zero
            ' amounts, an f_VAT of -1, b_isDept True, the other payment flags False and no lines.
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
            If m1.b_isDept <> True Then Return True
            If m1.b_isCash <> False Then Return True
            If m1.b_isCashAll <> False Then Return True
            If m1.b_isCashPart <> False Then Return True
            If m1.b_isCashPrepay <> False Then Return True
            If m1.m_Cash <> 0 Then Return True
            If m1.b_isDiscount <> False Then Return True
            If m1.arrDetail.Count > 0 Then Return True
            If m1.arrService.Count > 0 Then Return True
        End If

        Return False
    End Function

    ''' <summary>
    ''' Recomputes totals whenever the tax rate changes.
    ''' </summary>
    Private Sub cboTax_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTax.ValueChanged
        SubTotalVAT_Dis(True)
    End Sub

    Private Sub cboTax_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboTax.KeyDown
        ' Enter moves focus on to txtPercent for keyboard entry.
        If e.KeyCode = Keys.Enter Then txtPercent.Focus()
    End Sub

    Private Sub cmbSerial_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs)
        ' Hides every column, then shows only NumberID, dayMonth and SerialNO in the dropdown.
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("NumberID").Hidden = False
        e.Layout.Bands(0).Columns("dayMonth").Hidden = False
        e.Layout.Bands(0).Columns("SerialNO").Hidden = False
    End Sub

    Private Sub cboCurr_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs)
        ' Same pattern as the serial dropdown: everything hidden except IDKH_s and s_Name.
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("IDKH_s").Hidden = False
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
    End Sub

    Private Sub cboStore_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If (e.KeyCode = Keys.Enter) Then
            txtQuantity.Focus()
        End If
    End Sub

    Private Sub grid_AfterCellUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles grid.AfterCellUpdate
        ' When f_CellUpdate is False the handler does nothing, not even the total recalculation.
        If f_CellUpdate = False Then Exit Sub
        Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow = grid.ActiveRow
        If row Is Nothing OrElse row.Index = -1 Then Exit Sub
        Dim s_Product_ID As String = row.Cells("s_Product_ID").Value.ToString
        Select Case e.Cell.Column.Key
            Case "s_Unit"
            ' Unit and quantity edits need no extra work here and go straight on to the total
            ' recalculation.
            Case "f_Quantity"
            Case "f_Discount"
                ' Percentage and amount discounts are kept exclusive: a non-zero percent clears a
                ' non-zero amount, and the m_Discount case does the reverse.
                If CDbl(IsNull(e.Cell.Row.Cells("f_Discount").Value, 0)) <> 0 Then
                    If CDec(IsNull(e.Cell.Row.Cells("m_Discount").Value, 0)) <> 0 Then
                        e.Cell.Row.Cells("m_Discount").Value = 0
                    End If
                End If
            Case "m_Discount"
                If CDbl(IsNull(e.Cell.Row.Cells("m_Discount").Value, 0)) <> 0 Then
                    If CDec(IsNull(e.Cell.Row.Cells("f_Discount").Value, 0)) <> 0 Then
                        e.Cell.Row.Cells("f_Discount").Value = 0
                    End If
                End If
        End Select

        ' Every edit that passes the guards above ends with a full recalculation of the totals.
        SubTotal(True)
    End Sub

    Private Sub grid_AfterRowsDeleted(ByVal sender As Object, ByVal e As System.EventArgs) Handles grid.AfterRowsDeleted
        ' Totals are recomputed after rows are removed.
        SubTotal(True)
    End Sub

    Private Sub grid_BeforeRowsDeleted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles grid.BeforeRowsDeleted
        Dim strUID As String = m_UIDLogin
        Dim IsConfirm As Boolean = False
        ' Users whose permission 131 lacks the R flag must pass frmConfirm. If it returns False,
        ' the whole deletion is cancelled and nothing is logged.
        If getPermitFunc(m_UIDLogin, 131).R = False Then
            Dim frm As New frmConfirm
            If frm.ShowForm(strUID) = False Then
                e.Cancel = True
                Exit Sub
            Else
                IsConfirm = True
            End If
        End If
        ' One event is logged per deleted row, and the wording shows whether the delete was
        ' confirmed through frmConfirm.
        For Each row As Infragistics.Win.UltraWinGrid.UltraGridRow In e.Rows
            Dim str As String = ""
            If IsConfirm Then
                str = "(Bán lẻ) -> [" + strUID + "] xác nhận xóa mặt hàng [" + row.Cells("Product_Name").Value.ToString + "]"
            Else
                str = "(Bán lẻ) -> [" + strUID + "] xóa mặt hàng [" + row.Cells("Product_Name").Value.ToString + "]"
            End If
            UpdateEvent(strUID, str, TypeEvents.Delete, "", "")
        Next
        ' The grid's own delete prompt is suppressed because permission and confirmation are
        ' handled above.
        e.DisplayPromptMsg = False
    End Sub

End Class
