' Handlers for the product entry form: price field recalculation, toolbar navigation and save,
' combo validation and filtering, numeric input, the picture link labels and level selection. The
' three price boxes (purchase price, sale price and markup percent) share the iLock field. Each
' ValueChanged handler recalculates its neighbours only when iLock equals its own number: 1, 2 or
' 3. Writing a neighbour's Text raises that box's ValueChanged, but the iLock check keeps that
' handler from recomputing in turn, so the boxes do not feed back into each other.
Imports TorbeVia.BLL
Imports TorbeVia.Model
Partial Public Class FrmNewProduct
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' With iLock 1, typing a purchase price recomputes the markup percent as (sale − purchase) /
    ''' purchase × 100. For example, purchase 100 and sale 120 give 20. A purchase of zero writes a
    ''' formatted 0 into the percent so the division is never reached. Blank boxes are set to 0
    ''' first because CDec on an empty string throws.
    ''' </summary>
    Private Sub txtUnitPurchase_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUnitPurchase.ValueChanged
        clsu.UltraTextBox_Change(m_strFormatCur, txtUnitPurchase)
        If iLock = 1 AndAlso txtUnitPrice.Text <> "0" Then
            If txt_fUnitPrice.Text = "" Then
                txt_fUnitPrice.Text = 0
            End If
            If txtUnitPrice.Text = "" Then
                txtUnitPrice.Text = 0
            End If
            If txtUnitPurchase.Text <> "" Then
                If CDbl(txtUnitPurchase.Text) = 0 Then
                    txt_fUnitPrice.Text = Format(CDec(txtUnitPurchase.Text), m_strFormatCur)
                Else
                    txt_fUnitPrice.Text = Format((CDec(txtUnitPrice.Text) - CDec(txtUnitPurchase.Text)) / CDec(txtUnitPurchase.Text) * 100, m_strFormatCur)
                End If

            End If
        End If

    End Sub

    ''' <summary>
    ''' With iLock 2, typing a percent recomputes the sale price as purchase + purchase × percent /
    ''' 100. For example, purchase 100 and 20 percent give 120.
    ''' </summary>
    Private Sub txt_fUnitPrice_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_fUnitPrice.ValueChanged
        clsu.UltraTextBox_Change("", txt_fUnitPrice)
        ' A blank or zero purchase price skips all recalculation, because there is no base to
        ' apply a percent to.
        If CDbl(IIf(txtUnitPurchase.Text = "", 0, txtUnitPurchase.Text)) = 0 Then

        Else
            ' The sale price is forced to 0 before it is recomputed, so a zero percent leaves it
            ' showing a formatted 0. The comparison with 0 relies on implicit string-to-number
            ' conversion, and non-numeric text throws.
            If iLock = 2 Then
                If txtUnitPrice.Text = "" Then
                    txtUnitPrice.Text = 0
                ElseIf txtUnitPrice.Text > 0 Then
                    txtUnitPrice.Text = 0
                End If
                If txt_fUnitPrice.Text <> "" Then
                    If CDbl(txt_fUnitPrice.Text) = 0 Then
                        txtUnitPrice.Text = Format(CDec(txtUnitPrice.Text), m_strFormatCur)
                    Else
                        txtUnitPrice.Text = Format(CDec(txtUnitPurchase.Text) + (CDec(txtUnitPurchase.Text) * CDec(txt_fUnitPrice.Text) / 100), m_strFormatCur)
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' With iLock 3, typing a sale price recomputes the percent from purchase and sale, using the
    ''' same formula as the purchase handler.
    ''' </summary>
    Private Sub txtUnitPrice_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUnitPrice.ValueChanged
        clsu.UltraTextBox_Change(m_strFormatCur, txtUnitPrice)
        ' Skipping on a blank or zero purchase price also keeps the divisions below from dividing
        ' by zero.
        If CDbl(IIf(txtUnitPurchase.Text = "", 0, txtUnitPurchase.Text)) = 0 Then

        Else
            If iLock = 3 Then
                ' The percent is reset to 0 first, so a zero sale price leaves it at a formatted
                ' 0.
                If txt_fUnitPrice.Text = "" Then
                    txt_fUnitPrice.Text = 0
                ElseIf txt_fUnitPrice.Text > 0 Then
                    txt_fUnitPrice.Text = 0
                End If
                If txtUnitPurchase.Text = "" Then
                    txtUnitPurchase.Text = 0
                End If
                If txtUnitPrice.Text <> "" Then
                    If CDbl(txtUnitPrice.Text) = 0 Then
                        txt_fUnitPrice.Text = Format(CDec(txt_fUnitPrice.Text), m_strFormatCur)
                    Else
                        ' A markup below −90 percent is shown as 0 instead of its value. For
                        ' example, purchase 100 and sale 5 give −95, which shows as 0, while sale
                        ' 50 shows −50.
                        If CDbl((CDec(txtUnitPrice.Text) - CDec(txtUnitPurchase.Text)) / CDec(txtUnitPurchase.Text) * 100) < -90 Then
                            txt_fUnitPrice.Text = 0
                        Else
                            txt_fUnitPrice.Text = Format((CDec(txtUnitPrice.Text) - CDec(txtUnitPurchase.Text)) / CDec(txtUnitPurchase.Text) * 100, m_strFormatCur)
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Dispatches the toolbar buttons by tool key.
    ''' </summary>
    Private Sub tbManager_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles tbManager.ToolClick
        Select Case e.Tool.Key
            ' The four navigation buttons differ only in the code passed with the current
            ' txtIDSort value: 0 for first, 1 for previous, 2 for next, 3 for last. txtIDSort is
            ' converted implicitly to Double, so non-numeric text throws.
            Case "btnFirst"
                Dim id As Double = txtIDSort.Text
                Dim idItem As String = cls.getIDItem(id, 0)
                ' An empty id leaves the current record on screen. Otherwise the form is cleared
                ' before the new record loads.
                If idItem <> "" Then
                    ClearInfo()
                    LoadInfo(idItem)
                End If
                ' If Save was enabled, the form was in edit mode. Moving to another record returns
                ' it to browse mode: Edit is shown and enabled, and Save is disabled.
                If Me.tbManager.Tools("btnSave").SharedProps.Enabled = True Then
                    If Me.tbManager.Tools("btnEdit").SharedProps.Visible = False Then
                        Me.tbManager.Tools("btnEdit").SharedProps.Visible = True
                    End If
                    Me.tbManager.Tools("btnEdit").SharedProps.Enabled = True
                    Me.tbManager.Tools("btnSave").SharedProps.Enabled = False
                End If
            Case "btnPre"
                Dim id As Double = txtIDSort.Text
                Dim idItem As String = cls.getIDItem(id, 1)
                If idItem <> "" Then
                    ClearInfo()
                    LoadInfo(idItem)
                End If
                If Me.tbManager.Tools("btnSave").SharedProps.Enabled = True Then
                    If Me.tbManager.Tools("btnEdit").SharedProps.Visible = False Then
                        Me.tbManager.Tools("btnEdit").SharedProps.Visible = True
                    End If
                    Me.tbManager.Tools("btnEdit").SharedProps.Enabled = True
                    Me.tbManager.Tools("btnSave").SharedProps.Enabled = False
                End If
            Case "btnNext"
                Dim id As Double = txtIDSort.Text
                Dim idItem As String = cls.getIDItem(id, 2)
                If idItem <> "" Then
                    ClearInfo()
                    LoadInfo(idItem)
                End If
                If Me.tbManager.Tools("btnSave").SharedProps.Enabled = True Then
                    If Me.tbManager.Tools("btnEdit").SharedProps.Visible = False Then
                        Me.tbManager.Tools("btnEdit").SharedProps.Visible = True
                    End If
                    Me.tbManager.Tools("btnEdit").SharedProps.Enabled = True
                    Me.tbManager.Tools("btnSave").SharedProps.Enabled = False
                End If
            Case "btnLast"
                Dim id As Double = txtIDSort.Text
                Dim idItem As String = cls.getIDItem(id, 3)
                If idItem <> "" Then
                    ClearInfo()
                    LoadInfo(idItem)
                End If
                If Me.tbManager.Tools("btnSave").SharedProps.Enabled = True Then
                    If Me.tbManager.Tools("btnEdit").SharedProps.Visible = False Then
                        Me.tbManager.Tools("btnEdit").SharedProps.Visible = True
                    End If
                    Me.tbManager.Tools("btnEdit").SharedProps.Enabled = True
                    Me.tbManager.Tools("btnSave").SharedProps.Enabled = False
                End If
            ' The form closes only when SAVE reports success. On failure it stays open with its
            ' data intact.
            Case "btnSaveClose"
                If SAVE() Then
                    ClearInfo()
                    txtProduct_ID.Text = ""
                    Me.Close()
                    ShowMsgInfoMultiLang("Đã lưu dữ liệu!", 10)
                End If
            Case "btnSave"
                If SAVE() Then
                    ' A txtIDSort of "0" clears the form and closes it only when showDAL is set,
                    ' so the form can stay open for another entry. Any other value clears, blanks
                    ' the product id and closes. The saved message shows in both cases.
                    If txtIDSort.Text = "0" Then
                        ClearInfo()
                        If showDAL Then Me.Close()
                    Else
                        ClearInfo()
                        txtProduct_ID.Text = ""
                        Me.Close()
                    End If
                    ShowMsgInfoMultiLang("Đã lưu dữ liệu!", 10)
                End If
            Case "btnExit"
                Me.Close()
            ' Edit and Save are toggled as a pair, so only one of them is enabled at a time.
            Case "btnEdit"
                Me.tbManager.Tools("btnSave").SharedProps.Enabled = True
                Me.tbManager.Tools("btnEdit").SharedProps.Enabled = False
        End Select
    End Sub
    ''' <summary>
    ''' Text typed into the group combo that matches no row raises a warning and returns focus. An
    ''' empty combo passes. The other Validated handlers below follow the same rule.
    ''' </summary>
    Private Sub cboGroup_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboGroup.Validated
        If cboGroup.SelectedRow Is Nothing AndAlso cboGroup.Text.Trim <> "" Then
            MessageBox.Show("Nhóm " & My.Resources.ResBMS.Info, "TorbeVia", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            cboGroup.Focus()
        End If
    End Sub

    Private Sub cboImport_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboImport.Validated
        If cboImport.SelectedRow Is Nothing AndAlso cboImport.Text.Trim <> "" Then
            MessageBox.Show("Đơn vị " & My.Resources.ResBMS.Info, "TorbeVia", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            cboImport.Focus()
        End If
    End Sub

    Private Sub cboInstock_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboInstock.Validated
        If cboInstock.SelectedRow Is Nothing AndAlso cboInstock.Text.Trim <> "" Then
            MessageBox.Show("Đơn vị " & My.Resources.ResBMS.Info, "TorbeVia", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            cboInstock.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Enter moves on to the group combo without filtering. Any other key opens the dropdown first
    ''' so the filtered rows are visible.
    ''' </summary>
    Private Sub cboObject_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboObject.KeyUp
        If e.KeyCode = Keys.Enter Then
            cboGroup.Focus()
            Exit Sub
        End If

        If Not cboObject.IsDroppedDown Then
            cboObject.ToggleDropdown()
        End If

        Select Case e.KeyCode

            ' Arrow keys do nothing here, so moving through the list or the text does not refilter
            ' it.
            Case Keys.Up, Keys.Down

            Case Keys.Delete, Keys.Back
                FilterOwnerCombo(cboObject, "")
            Case Keys.Escape
                cboObject.Text = ""
                FilterOwnerCombo(cboObject, "")
            Case Keys.Right, Keys.Left

            Case Else
                FilterOwnerCombo(cboObject, "")
        End Select
    End Sub
    ''' <summary>
    ''' Filters the combo's DataTable view on its display column, using only the text to the left of
    ''' the caret. For example, typing "abc" with the caret after "b" gives "[col] like '%ab%'".
    ''' Single quotes are doubled so that text containing them does not break the filter expression.
    ''' </summary>
    Private Sub cboObject_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboObject.TextChanged
        Dim txt As TextBox = cboObject.Textbox
        Dim dt As DataTable = cboObject.DataSource
        ' A combo with no DataTable bound is left unfiltered.
        If dt Is Nothing Then Exit Sub
        Dim strValue As String = cboObject.Text
        If Not strValue Is Nothing Then strValue = Mid(strValue, 1, txt.SelectionStart)
        strValue = ReplaceSpecialCharacter(strValue)
        Dim strDisplayMember As String = cboObject.DisplayMember
        dt.DefaultView.RowFilter = "[" & strDisplayMember & "] like '%" & strValue.Replace("'", "''") & "%'"
    End Sub

    Private Sub cboObject_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboObject.Validated
        If cboObject.SelectedRow Is Nothing AndAlso cboObject.Text.Trim <> "" Then
            MessageBox.Show("Nhà cung cấp " & My.Resources.ResBMS.Info, "TorbeVia", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            cboObject.Focus()
        End If
    End Sub

    Private Sub cboOrder_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboOrder.Validated
        If cboOrder.SelectedRow Is Nothing AndAlso cboOrder.Text.Trim <> "" Then
            MessageBox.Show("Đơn vị " & My.Resources.ResBMS.Info, "TorbeVia", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            cboOrder.Focus()
        End If
    End Sub
    ''' <summary>
    ''' The shared key-press routine is handed the character code. A code of 0 afterwards marks the
    ''' key as handled, which discards it. The other KeyPress handlers repeat this pattern.
    ''' </summary>
    Private Sub txtDiscount_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDiscount.KeyPress
        Dim iChar As Short = AscW(e.KeyChar)
        clsu.UltraTextBox_KeyPress(iChar, sender)
        If iChar = 0 Then
            e.Handled = True
        End If
    End Sub
    Private Sub txtDiscount_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDiscount.Leave
        clsu.UltraTextBox_LostFocus("#,##0.####", sender)
    End Sub
    Private Sub txtDiscount_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDiscount.ValueChanged
        clsu.UltraTextBox_Change("#,##0.####", sender)
    End Sub
    ''' <summary>
    ''' A blank price is set to 0 before formatting, so the price boxes are never left empty. The
    ''' recalculation handlers depend on that.
    ''' </summary>
    Private Sub txtUnitPurchase_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUnitPurchase.Leave
        If txtUnitPurchase.Text = "" Then txtUnitPurchase.Text = 0
        clsu.UltraTextBox_LostFocus(m_strFormatCur, txtUnitPurchase)
    End Sub
    Private Sub txtUnitPrice_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUnitPrice.Leave
        If txtUnitPrice.Text = "" Then txtUnitPrice.Text = 0
        clsu.UltraTextBox_LostFocus(m_strFormatCur, txtUnitPrice)
    End Sub
    Private Sub txt_fUnitPrice_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_fUnitPrice.Leave
        If txt_fUnitPrice.Text = "" Then txt_fUnitPrice.Text = 0
        clsu.UltraTextBox_LostFocus("", txt_fUnitPrice)
    End Sub
    Private Sub txtPriceBuyCL_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPriceBuyCL.KeyPress
        Dim iChar As Short = AscW(e.KeyChar)
        clsu.UltraTextBox_KeyPress(iChar, txtPriceBuyCL)
        If iChar = 0 Then
            e.Handled = True
        End If
    End Sub
    Private Sub txtPriceBuyCL_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPriceBuyCL.Leave
        If txtPriceBuyCL.Text = "" Then txtPriceBuyCL.Text = 0
        clsu.UltraTextBox_LostFocus("", txtPriceBuyCL)
    End Sub
    Private Sub txtPriceBuyCL_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPriceBuyCL.ValueChanged
        clsu.UltraTextBox_Change("", txtPriceBuyCL)
    End Sub
    Private Sub txtPriceSaleCL_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPriceSaleCL.KeyPress
        Dim iChar As Short = AscW(e.KeyChar)
        clsu.UltraTextBox_KeyPress(iChar, txtPriceSaleCL)
        If iChar = 0 Then
            e.Handled = True
        End If
    End Sub
    Private Sub txtPriceSaleCL_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPriceSaleCL.Leave
        If txtPriceSaleCL.Text = "" Then txtPriceSaleCL.Text = 0
        clsu.UltraTextBox_LostFocus("", txtPriceSaleCL)
    End Sub
    Private Sub txtPriceSaleCL_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPriceSaleCL.ValueChanged
        clsu.UltraTextBox_Change("", txtPriceSaleCL)
    End Sub
    ''' <summary>
    ''' Both link labels act on the same picture box: this one passes it to OpenImage2, and the next
    ''' one clears its image.
    ''' </summary>
    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        OpenImage2(pic1)
    End Sub

    Private Sub LinkLabel3_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        pic1.Image = Nothing
    End Sub
    Private Sub txtQtyImport_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtQtyImport.KeyPress
        Dim iChar As Short = AscW(e.KeyChar)
        clsu.UltraTextBox_KeyPress(iChar, txtQtyImport)
        If iChar = 0 Then
            e.Handled = True
        End If
    End Sub
    Private Sub txtQtyImport_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtQtyImport.Leave
        clsu.UltraTextBox_LostFocus("", txtQtyImport)
    End Sub
    Private Sub txtQtyImport_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtQtyImport.ValueChanged
        clsu.UltraTextBox_Change("", txtQtyImport)
    End Sub
    ''' <summary>
    ''' An empty string from the level dialog leaves m_Level unchanged. Any other result is stored
    ''' and passed to phancap. The dialog is given the currently selected group value.
    ''' </summary>
    Private Sub txtLevel_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLevel.DoubleClick
        Dim f As frmLevelProduct = New frmLevelProduct()
        Dim leveltext As String = f.ShowDialog(True, cboGroup.Value)
        Select Case leveltext
            Case ""
            Case Else
                m_Level = leveltext
                phancap(leveltext)
        End Select
    End Sub

    ''' <summary>
    ''' Does the same as the double-click on txtLevel, so the level can be chosen from either
    ''' control.
    ''' </summary>
    Private Sub linkLevel_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkLevel.LinkClicked
        Dim f As frmLevelProduct = New frmLevelProduct()
        Dim leveltext As String = f.ShowDialog(True, cboGroup.Value)
        Select Case leveltext
            Case ""
            Case Else
                m_Level = leveltext
                phancap(leveltext)
        End Select
    End Sub
#Region "BIẾN"

#End Region
End Class
