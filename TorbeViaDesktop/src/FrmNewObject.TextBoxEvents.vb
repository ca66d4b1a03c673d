' Handles this object form's toolbar clicks and keyboard and value events: opening a linked
' transaction in its own editor, adding or clearing two pictures, moving focus from field to
' field, and filtering and formatting the amount boxes. Viewing a transaction first checks a right
' through getPermitFunc with a function number, then shows the detail form. When that form returns
' a non-empty value, the grid is reloaded from b.getTransRecords using txtSID's text. Each amount
' box runs the same cycle: clsu filters keystrokes, Leave puts 0 into an empty box and applies
' m_strFormatNum, and ValueChanged applies m_strFormatCur.
Imports TorbeVia.Model
Imports TorbeVia.Ulti
Imports TorbeVia.BLL
Imports Infragistics.Win.UltraWinGrid

Partial Public Class FrmNewObject
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Picks the editor from the active row's iType column and the function number it checks: 0
    ''' FrmNewImports (36), 1 FrmNewOrder (30), 2 FrmNewIncome (32), 3 FrmNewOutcome (38), 4
    ''' frmNewOrderReturns (37), 5 frmNewImportReturns (31). For example, a row with iType 3 needs
    ''' right 38 and then opens FrmNewOutcome with its s_ID.
    ''' </summary>
    Private Sub T_ViewTrans_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_ViewTrans.Click
        If GridTrans.ActiveRow Is Nothing Then Exit Sub
        Dim k As UltraGridRow = GridTrans.ActiveRow
        ' Stops when the active row reports Index -1, so only rows with a real position are
        ' opened.
        If k.Index = -1 Then Exit Sub

        ' Stays empty unless a detail form returns text, and an empty value skips the reload at
        ' the end. An iType outside 0 to 5 matches no branch and also leaves it empty.
        Dim m_Value As String = ""

        ' Each branch replaces this with the getPermitFunc result, and only its R flag is read.
        Dim Right = New MFuncRight()

        If k.Cells("iType").Value = 0 Then
            Right = getPermitFunc(m_UIDLogin, 36)
            ' Without the right, message 43 is shown and the handler leaves before any form is
            ' created, so the grid is not reloaded.
            If Not Right.R Then ShowMsgMultiLang("Người dùng không được cấp quyền chạy chức năng này !", 43) : Exit Sub
            Dim f = New FrmNewImports()
            f.LoadInfo(CStr(k.Cells("s_ID").Value), 0)
            ' The editor opens with btnSaveClose hidden, btnSave disabled and btnEdit shown.
            f.tbManager.Tools("btnSaveClose").SharedProps.Visible = False : f.tbManager.Tools("btnSave").SharedProps.Enabled = False : f.tbManager.Tools("btnEdit").SharedProps.Visible = True
            ' The dialog's return value is stored as a string and decides whether the transaction
            ' grid is refreshed.
            m_Value = f.ShowDialog(False)
        ElseIf k.Cells("iType").Value = 1 Then
            Right = getPermitFunc(m_UIDLogin, 30)
            If Not Right.R Then ShowMsgMultiLang("Người dùng không được cấp quyền chạy chức năng này !", 43) : Exit Sub
            Dim f = New FrmNewOrder()
            f.LoadInfo(CStr(k.Cells("s_ID").Value), 0, False, Nothing)
            ' Unlike the other branches, btnSaveClose is left as the order form sets it, and
            ' LoadInfo also receives False and Nothing.
            f.tbManager.Tools("btnSave").SharedProps.Enabled = False : f.tbManager.Tools("btnEdit").SharedProps.Visible = True
            m_Value = f.ShowDialog(False)
        ElseIf k.Cells("iType").Value = 2 Then
            Right = getPermitFunc(m_UIDLogin, 32)
            If Not Right.R Then ShowMsgMultiLang("Người dùng không được cấp quyền chạy chức năng này !", 43) : Exit Sub
            Dim f = New FrmNewIncome()
            ' Income and outcome forms get no LoadInfo call. The toolbar is set first, and the
            ' record ID goes to ShowForm along with two empty strings.
            f.tbManager.Tools("btnSaveClose").SharedProps.Visible = False : f.tbManager.Tools("btnSave").SharedProps.Enabled = False : f.tbManager.Tools("btnEdit").SharedProps.Visible = True
            m_Value = f.ShowForm(CStr(k.Cells("s_ID").Value), "", "")
        ElseIf k.Cells("iType").Value = 3 Then
            Right = getPermitFunc(m_UIDLogin, 38)
            If Not Right.R Then ShowMsgMultiLang("Người dùng không được cấp quyền chạy chức năng này !", 43) : Exit Sub
            Dim f = New FrmNewOutcome()
            f.tbManager.Tools("btnSaveClose").SharedProps.Visible = False : f.tbManager.Tools("btnSave").SharedProps.Enabled = False : f.tbManager.Tools("btnEdit").SharedProps.Visible = True
            ' Same flow as the income branch, but with right 38 and the outcome form.
            m_Value = f.ShowForm(CStr(k.Cells("s_ID").Value), "", "")
        ElseIf k.Cells("iType").Value = 4 Then
            Right = getPermitFunc(m_UIDLogin, 37)
            If Not Right.R Then ShowMsgMultiLang("Người dùng không được cấp quyền chạy chức năng này !", 43) : Exit Sub
            Dim f = New frmNewOrderReturns
            ' Return forms take only the record ID in LoadInfo.
            f.LoadInfo(CStr(k.Cells("s_ID").Value))
            f.tbManager.Tools("btnSaveClose").SharedProps.Visible = False : f.tbManager.Tools("btnEdit").SharedProps.Visible = True : f.tbManager.Tools("btnSave").SharedProps.Enabled = False
            m_Value = f.ShowDialog(False)
        ElseIf k.Cells("iType").Value = 5 Then
            Right = getPermitFunc(m_UIDLogin, 31)
            If Not Right.R Then ShowMsgMultiLang("Người dùng không được cấp quyền chạy chức năng này !", 43) : Exit Sub
            Dim f = New frmNewImportReturns
            f.LoadInfo(CStr(k.Cells("s_ID").Value))
            f.tbManager.Tools("btnSaveClose").SharedProps.Visible = False : f.tbManager.Tools("btnSave").SharedProps.Enabled = False : f.tbManager.Tools("btnEdit").SharedProps.Visible = True
            m_Value = f.ShowDialog(False)
        End If

        ' Reloads the grid for the object in txtSID, so any changes made in the detail form appear
        ' here.
        If m_Value <> "" Then GridTrans.DataSource = b.getTransRecords(txtSID.Text)
    End Sub

    Private Sub T_AddPic1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_AddPic1.Click
        ' OpenImage2 fills the first picture box; the matching delete handler only clears the
        ' image.
        OpenImage2(pic1)
    End Sub

    Private Sub T_DeletePic1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_DeletePic1.Click
        pic1.Image = Nothing
    End Sub

    Private Sub T_AddPic2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_AddPic2.Click
        ' Same as the first picture, but targets picMap.
        OpenImage2(picMap)
    End Sub

    Private Sub T_DeletePic2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_DeletePic2.Click
        picMap.Image = Nothing
    End Sub

#Region "event Control"

    ''' <summary>
    ''' Enter moves focus through a fixed chain: txtObjectID, chValid, txtName, cboGroup,
    ''' cboEmployee, chCustomer.
    ''' </summary>
    Private Sub txtObjectID_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtObjectID.KeyDown
        If e.KeyCode = Keys.Enter Then chValid.Focus()
    End Sub

    Private Sub chValid_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chValid.CheckedChanged

    End Sub

    Private Sub chValid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles chValid.KeyDown
        If e.KeyCode = Keys.Space Then

            ' Space flips the box by hand and moves on to txtName; Enter only moves focus.
            If chValid.Checked = False Then chValid.Checked = True Else chValid.Checked = False
            txtName.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            txtName.Focus()
        End If
    End Sub

    Private Sub txtName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtName.KeyDown
        If e.KeyCode = Keys.Enter Then cboGroup.Focus()
    End Sub

    Private Sub cboGroup_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboGroup.KeyDown
        If e.KeyCode = Keys.Enter Then cboEmployee.Focus()
        ' Runs for every key, Enter included, after any focus move, so cboGroup's list is opened
        ' whenever it was closed.
        If cboGroup.IsDroppedDown = False Then cboGroup.ToggleDropdown()
    End Sub

    Private Sub cboEmployee_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboEmployee.KeyDown
        If e.KeyCode = Keys.Enter Then chCustomer.Focus()
        ' Same pattern as cboGroup: Enter moves on to chCustomer, and any key opens the list if it
        ' is closed.
        If cboEmployee.IsDroppedDown = False Then cboEmployee.ToggleDropdown()
    End Sub

    Private Sub chCustomer_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles chCustomer.KeyDown
        If e.KeyCode = Keys.Space Then
            ' Only Space is handled here: it flips chCustomer and jumps to txtCurIncome. Enter
            ' does not move focus from this box.
            If chCustomer.Checked = False Then chCustomer.Checked = True Else chCustomer.Checked = False
            txtCurIncome.Focus()
        End If
    End Sub

    Private Sub chSupplier_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chSupplier.CheckedChanged
        ' txtCurOutcome is enabled exactly when chSupplier is checked, and EnableTaskCustomer runs
        ' after every change.
        If chSupplier.Checked = True Then
            txtCurOutcome.Enabled = True
        Else
            txtCurOutcome.Enabled = False
        End If
        EnableTaskCustomer()
    End Sub

    Private Sub chSupplier_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles chSupplier.KeyDown
        If e.KeyCode = Keys.Space Then
            ' Setting Checked here also raises CheckedChanged, so the outcome box is enabled
            ' before it takes focus.
            If chSupplier.Checked = False Then chSupplier.Checked = True Else chSupplier.Checked = False
            txtCurOutcome.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Second Enter chain: cboDistrict, txtTaxNo, txtFax, txtEmail, txtWebsite, txtPhone1,
    ''' txtPhone2, and then the contact grid.
    ''' </summary>
    Private Sub cboDistrict_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboDistrict.KeyDown
        If e.KeyCode = Keys.Enter Then txtTaxNo.Focus()
    End Sub

    Private Sub txtTaxNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTaxNo.KeyDown
        If e.KeyCode = Keys.Enter Then txtFax.Focus()
    End Sub

    Private Sub txtFax_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFax.KeyDown
        If e.KeyCode = Keys.Enter Then txtEmail.Focus()
    End Sub

    Private Sub txtEmail_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtEmail.KeyDown
        If e.KeyCode = Keys.Enter Then txtWebsite.Focus()
    End Sub

    Private Sub txtWebsite_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtWebsite.KeyDown
        If e.KeyCode = Keys.Enter Then txtPhone1.Focus()
    End Sub

    Private Sub txtPhone1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPhone1.KeyDown
        If e.KeyCode = Keys.Enter Then txtPhone2.Focus()
    End Sub

    Private Sub txtPhone2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPhone2.KeyDown
        If e.KeyCode = Keys.Enter Then GridContact.Focus()
    End Sub

    Private Sub GridContact_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridContact.KeyDown
        ' The right Menu key opens ctMenuContact, and Ctrl+Z opens FrmFormatUltraGrid for this
        ' grid with the form name and m_Lang.
        If e.KeyCode = Keys.RMenu Then ctMenuContact.Show()
        If e.Control Then
            If e.KeyCode = Keys.Z Then
                Dim fx As New FrmFormatUltraGrid(Me.Name, GridContact, m_Lang)
                fx.ShowDialog()
            End If
        End If
    End Sub

    Private Sub txtDebtLimit_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDebtLimit.KeyPress
        Dim iKeyPress As Short
        ' The character code goes to clsu.UltraTextBox_KeyPress. If iKeyPress is 0 afterwards, the
        ' key is marked handled and the box does not receive it.
        iKeyPress = Asc(e.KeyChar)
        clsu.UltraTextBox_KeyPress(iKeyPress, txtDebtLimit)
        If iKeyPress = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub txtDebtLimit_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDebtLimit.Leave
        ' Assigning the number 0 turns into the text "0", so an emptied box is formatted as zero
        ' instead of being left blank.
        If txtDebtLimit.Text = "" Then txtDebtLimit.Text = 0
        ' Leave formats with m_strFormatNum, while ValueChanged formats with m_strFormatCur on
        ' every edit.
        clsu.UltraTextBox_LostFocus(m_strFormatNum, txtDebtLimit)
    End Sub

    Private Sub txtDebtLimit_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDebtLimit.ValueChanged
        clsu.UltraTextBox_Change(m_strFormatCur, txtDebtLimit)
    End Sub

    Private Sub txtCurIncome_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCurIncome.KeyDown
        ' Enter moves on to chSupplier, which continues the chain past chCustomer.
        If e.KeyCode = Keys.Enter Then chSupplier.Focus()
    End Sub

    Private Sub txtCurIncome_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCurIncome.KeyPress
        Dim iKeyPress As Short
        ' Same key filter as txtDebtLimit: a code of 0 after the clsu call drops the character.
        iKeyPress = Asc(e.KeyChar)
        clsu.UltraTextBox_KeyPress(iKeyPress, txtCurIncome)
        If iKeyPress = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub txtCurIncome_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCurIncome.Leave
        ' An empty box becomes 0 before it is formatted with m_strFormatNum.
        If txtCurIncome.Text = "" Then txtCurIncome.Text = 0
        clsu.UltraTextBox_LostFocus(m_strFormatNum, txtCurIncome)
    End Sub

    Private Sub txtCurIncome_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCurIncome.ValueChanged
        clsu.UltraTextBox_Change(m_strFormatCur, txtCurIncome)
    End Sub

    Private Sub txtCurOutcome_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCurOutcome.KeyDown
        ' Enter moves on to LinkSelectImage, the last stop of this chain.
        If e.KeyCode = Keys.Enter Then LinkSelectImage.Focus()
    End Sub

    Private Sub txtCurOutcome_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCurOutcome.KeyPress
        Dim iKeyPress As Short
        ' Same key filter as the other amount boxes.
        iKeyPress = Asc(e.KeyChar)
        clsu.UltraTextBox_KeyPress(iKeyPress, txtCurOutcome)
        If iKeyPress = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub txtCurOutcome_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCurOutcome.Leave
        ' An empty box becomes 0, then the same formatting on leave as txtCurIncome.
        If txtCurOutcome.Text = "" Then txtCurOutcome.Text = 0
        clsu.UltraTextBox_LostFocus(m_strFormatNum, txtCurOutcome)
    End Sub

    Private Sub txtCurOutcome_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCurOutcome.ValueChanged
        ' Applies the currency format on each change, as the other two amount boxes do.
        clsu.UltraTextBox_Change(m_strFormatCur, txtCurOutcome)
    End Sub

#End Region

End Class
