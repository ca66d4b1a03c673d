' Handles the payment voucher form's toolbar, grid and link events. It pays selected rows in full,
' opens a read-only view of the source import or commission voucher, checks combo entries, opens
' lookup forms that can add customers, employees or objects, and shows the remaining debt.
' Whichever of the two grids is showing decides which rows are paid and which detail form opens:
' grid holds import vouchers and GridCommission holds commission vouchers. After a payment, edits
' are committed before HoachToanChungTu runs.
Imports TorbeVia.Model
Imports TorbeVia.BLL
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win

Partial Public Class FrmNewOutcome
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Pays every selected row of the given grid. The active row is selected first, so clicking a
    ''' single row and pressing Payment still pays that row.
    ''' </summary>
    Private Sub thanhtoan(ByVal g As UltraGrid)
        Dim ur As UltraGridRow = g.ActiveRow()
        ' Exits with nothing changed when no row is active or the active row has index -1.
        If ur Is Nothing OrElse ur.Index() = -1 Then Exit Sub
        IsAuto = False
        ur.Selected = True
        For Each u As UltraGridRow In g.Selected.Rows
            ' Each selected row is paid in full by copying its TotalPay (what is still owed plus
            ' this voucher's own share, for receipts and commissions alike) into PayMoney.
            u.Cells("PayMoney").Value = u.Cells("TotalPay").Value
        Next
        ' Commits the edited PayMoney cells to the bound data before HoachToanChungTu runs, so
        ' that it works with the new amounts.
        g.UpdateData()
        HoachToanChungTu()
    End Sub

    Private Sub T_Payment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Payment.Click
        ' The import grid is used only when it is visible and the commission grid is hidden. Every
        ' other case, including both grids visible, goes to GridCommission.
        If grid.Visible AndAlso GridCommission.Visible = False Then
            'Thanh toán theo phiếu nhập
            thanhtoan(grid)
        Else
            'Thanh toán theo phiếu hoa hồng
            thanhtoan(GridCommission)
        End If
    End Sub

    ''' <summary>
    ''' Sums TotalPay over the selected import rows and counts null cells as 0. For example, rows of
    ''' 100, null and 250 show 350, formatted with m_strFormatCur. GridCommission has no such
    ''' handler here.
    ''' </summary>
    Private Sub grid_AfterSelectChange(ByVal sender As Object, ByVal e As AfterSelectChangeEventArgs) Handles grid.AfterSelectChange
        Dim d As Double = 0
        For Each u As UltraGridRow In grid.Selected.Rows
            d += IsNull(u.Cells("TotalPay").Value, 0)
        Next
        lbTmp.Text = Format(d, m_strFormatCur)
    End Sub

    Private Sub T_Info_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Info.Click
        ' Checks the logged-in user's right for function 36. Without its R flag, neither voucher's
        ' details can be opened.
        Dim r As MFuncRight = getPermitFunc(m_UIDLogin, 36)
        If Not r.R Then
            ShowMsgMultiLang("Người dùng không được cấp quyền xem chi tiết phiếu nhập hàng!", 132)
            Exit Sub
        End If
        If grid.Visible AndAlso GridCommission.Visible = False Then
            Dim ur As UltraGridRow = grid.ActiveRow()
            If ur Is Nothing OrElse ur.Index = -1 Then Exit Sub
            'Xem chi tiêt phiếu nhâp
            With New FrmNewImports
                .LoadInfo(ur.Cells("NumberID").Value, 0)

                ' Hides or disables the save and edit tools so the loaded voucher opens view-only.
                .tbManager.Tools("btnSaveClose").SharedProps.Visible = False
                .tbManager.Tools("btnSave").SharedProps.Enabled = False
                .tbManager.Tools("btnSave").SharedProps.Visible = False
                .tbManager.Tools("btnEdit").SharedProps.Visible = False
                .tbManager.Tools("btnsaveprint").SharedProps.Visible = False
                .tbManager.Tools("btnsaveprint").SharedProps.Enabled = False

                .ShowDialog(True)
            End With
        Else
            Dim ur As UltraGridRow = GridCommission.ActiveRow()
            If ur Is Nothing OrElse ur.Index = -1 Then Exit Sub
            'Xem chi tiết phiếu hoa hồng
            With New FrmNewOrder
                .LoadInfo(ur.Cells("NumberID").Value, 0, False, Nothing)

                ' The commission form's save-and-print tool key is btnSaveandPrint, not the import
                ' form's btnsaveprint, so each form needs its own key.
                .tbManager.Tools("btnSaveClose").SharedProps.Visible = False
                .tbManager.Tools("btnSave").SharedProps.Enabled = False
                .tbManager.Tools("btnSave").SharedProps.Visible = False
                .tbManager.Tools("btnEdit").SharedProps.Visible = False
                .tbManager.Tools("btnSaveandPrint").SharedProps.Visible = False
                .tbManager.Tools("btnSaveandPrint").SharedProps.Enabled = False

                .ShowDialog(True)
            End With
        End If
    End Sub

    Private Sub cboMethod_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMethod.Validated
        ' Blank text passes. Typed text that matches no list row is rejected, and focus returns to
        ' the combo. The customer and object combos below follow the same rule.
        If cboMethod.SelectedRow Is Nothing AndAlso cboMethod.Text.Trim() <> "" Then
            ShowMsgMultiLang("Giá trị không hợp lệ!", 112)
            cboMethod.Focus()
        Else

        End If
    End Sub

    Private Sub cboCustomer_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCustomer.Validated
        If cboCustomer.SelectedRow Is Nothing AndAlso cboCustomer.Text.Trim() <> "" Then
            ShowMsgMultiLang("Giá trị không hợp lệ!", 112)
            cboCustomer.Focus()
        Else

        End If
    End Sub

    Private Sub cboObject_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboObject.Validated
        If cboObject.SelectedRow Is Nothing AndAlso cboObject.Text.Trim() <> "" Then
            ShowMsgMultiLang("Giá trị không hợp lệ!", 112)
            cboObject.Focus()
        Else

        End If
    End Sub

    Private Sub LinkCustomer_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkCustomer.LinkClicked
        With New FrmObject
            .tbManager.Visible = False
            ' A non-empty returned code makes the combo reload its list first, so the new customer
            ' exists as a row before it is set as Value.
            Dim Ma As String = .ShowDialog(True, 1)
            If Ma <> "" Then
                cboCustomer.DataSource = b.getListCustomer()
                cboCustomer.Value = Ma
            End If
        End With
    End Sub

    Private Sub LinkEmployee_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkEmployee.LinkClicked
        With New FrmEmployee
            Dim Ma As String = .ShowDialog(True, False)
            If Ma <> "" Then
                FillEmployee(cboEmployee, Ma)
            End If
        End With
    End Sub

    Private Sub LinkObject_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkObject.LinkClicked
        With New FrmObject
            .tbManager.Visible = False
            Dim ObjectTypeID As Integer = 2
            ' The object type defaults to 2 and becomes 1 only when cboPaymentDebt is at index 3.
            ' The same type is used for both the lookup dialog and the list reload, which keeps
            ' the returned code in the reloaded list.
            If cboPaymentDebt.SelectedIndex = 3 Then ObjectTypeID = 1
            Dim CodeObject As String = .ShowDialog(True, ObjectTypeID)
            If CodeObject <> "" Then
                cboObject.DataSource = bIn.getListObject("", ObjectTypeID)
                cboObject.Value = CodeObject
            End If

        End With
    End Sub
    ''' <summary>
    ''' Remaining debt is _Phaitra minus the prepaid amount and the discount. Non-numeric text in
    ''' either box counts as 0. For example, 1000 - 300 - 50 shows 650, while paying 1200 gives
    ''' -200, which shows 0.
    ''' </summary>
    Private Sub TinhNoConLai()
        Dim TraTruoc As Double = 0.0
        If IsNumeric(txtMoney.Text) Then
            TraTruoc = CDbl(txtMoney.Text)
        End If
        Dim ChietKhau As Double = 0
        If IsNumeric(txtDiscount.Text) Then
            ChietKhau = CDbl(txtDiscount.Text)
        End If
        Dim NoConLai As Double = Convert.ToDouble(_Phaitra) - TraTruoc - ChietKhau
        If NoConLai > 0 Then
            ' Language 1 uses the fixed Vietnamese label. Other languages take text 1593 from
            ' clsLang.
            If m_Lang = 1 Then
                lbNoConLai.Text = "Nợ còn lại: " & Format(NoConLai, m_strFormatCur)
            Else
                lbNoConLai.Text = clsLang.getLang(m_Lang, 1593) & ": " & Format(NoConLai, m_strFormatCur)
            End If

        Else
            If m_Lang = 1 Then
                lbNoConLai.Text = "Nợ còn lại: 0"
            Else
                lbNoConLai.Text = clsLang.getLang(m_Lang, 1593) & ": 0"
            End If
        End If
    End Sub
End Class
