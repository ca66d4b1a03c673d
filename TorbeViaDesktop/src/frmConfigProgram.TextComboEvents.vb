' Event handlers for one configuration form: they filter and format numeric text boxes, move focus
' along a chain of text boxes when Enter is pressed, and drive the Infragistics drop-down lists
' that pick payment and income/outcome methods. Each method combo follows the same cycle.
' InitializeLayout hides every column except a key column and a name column. AfterCloseUp watches
' for the "-1" row and opens a creation dialog, then reloads the list and selects the new entry.
' Validated rejects free text that matches no row. The section-code combos switch their prefix,
' length and position inputs on and off. The picture-box buttons load or clear images by sender
' identity.
Imports TorbeVia.BLL
Imports TorbeVia.Ulti
Imports System.Resources
Imports TorbeVia.Model
Imports Infragistics.Win.UltraWinGrid
Imports System.Drawing
Partial Public Class frmConfigProgram
    Inherits System.Windows.Forms.Form
#Region "Thong tin chung"

#Region "auto sinh dien tich"

    ''' <summary>
    ''' Numeric entry filter for txtQtyNum. The key code is converted to Short and handed to
    ''' clsu.UltraTextBox_KeyPress. The key is swallowed only when KeyAscii is 0 after that call
    ''' returns.
    ''' </summary>
    Private Sub txtQtyNum_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtQtyNum.KeyPress
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        ' Enter (13) skips the filter entirely, so it is neither rejected nor marked handled and
        ' keeps its default behaviour.
        If KeyAscii <> 13 Then
            clsu.UltraTextBox_KeyPress(KeyAscii, sender)
            If KeyAscii = 0 Then
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' On leaving, the helper reformats the box with the form-level pattern m_strFormatNum.
    ''' txtLocationNum below uses the same pattern, so changing that field changes both boxes.
    ''' </summary>
    Private Sub txtQtyNum_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtQtyNum.Leave
        clsu.UltraTextBox_LostFocus(m_strFormatNum, Me.txtQtyNum)
    End Sub
    Private Sub txtLocationNum_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLocationNum.Leave
        clsu.UltraTextBox_LostFocus(m_strFormatNum, Me.txtLocationNum)
    End Sub

    ''' <summary>
    ''' One handler serves four plain TextBoxes through the TextBox helper rather than the Ultra
    ''' one. Unlike txtQtyNum, Enter is not exempted here, so it also goes through the filter, and
    ''' any key that comes back as 0 is suppressed.
    ''' </summary>
    Private Sub txtnChar_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtnChar.KeyPress, txtQtyPrint.KeyPress, txtVATDefault.KeyPress, txtRow.KeyPress
        Dim KeyAscii As Integer = Asc(e.KeyChar)
        clsu.TextBox_KeyPress(KeyAscii, sender)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Shared Leave handler for the same four boxes. The cast to TextBox assumes every handled
    ''' control is a plain TextBox. "#,##0.##" is a .NET custom pattern with group separators and at
    ''' most two decimals, so 1234.5 would read "1,234.5".
    ''' </summary>
    Private Sub txtQtyPrint_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtnChar.Leave, txtQtyPrint.Leave, txtVATDefault.Leave, txtRow.Leave
        clsu.TextBox_LostFocus("#,##0.##", CType(sender, TextBox))
    End Sub
#End Region
#Region "quy doi"
    ''' <summary>
    ''' Same filter as txtQtyNum: Enter passes through untouched, and any other key is dropped when
    ''' the helper returns 0.
    ''' </summary>
    Private Sub txtSoCot_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSoCot.KeyPress
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))

        If KeyAscii <> 13 Then
            clsu.UltraTextBox_KeyPress(KeyAscii, sender)
            If KeyAscii = 0 Then
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enforces a column count of 2 to 5 for the conversion formula when the box loses focus. A
    ''' blank entry is replaced with the minimum instead of being reported.
    ''' </summary>
    Private Sub txtSoCot_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSoCot.Leave
        ' The Integer 2 is implicitly converted to the text "2", which then passes the range check
        ' below.
        If txtSoCot.Text.Trim = "" Then txtSoCot.Text = 2
        If txtSoCot.Text.Trim <> "" Then
            ' OrElse binds looser than Or, so this reads Not IsNumeric OrElse (value < 2 Or value
            ' > 5). Non-numeric text short-circuits before CDbl can throw. Examples: "abc" and "6"
            ' both raise the message, while "2.5" and "5" pass.
            If Not IsNumeric(txtSoCot.Text) OrElse CDbl(txtSoCot.Text) < 2 Or CDbl(txtSoCot.Text) > 5 Then
                ShowMsgMultiLang("Số cột tối thiểu cho công thức qui đổi là 2 và tối đa là 5 !", 1026)
                ' Focus is returned to the box so the user must correct the value, but the wrong
                ' text is left in place.
                txtSoCot.Focus()
            End If
        End If

    End Sub

    ''' <summary>
    ''' A blank formula defaults to "*", so the field is never left empty after editing.
    ''' </summary>
    Private Sub txtCongthuc_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCongthuc.Leave
        If txtCongthuc.Text.Trim = "" Then txtCongthuc.Text = "*"
    End Sub

#End Region
#Region "Bindding textbox to combobox"
    ''' <summary>
    ''' Enter-key chain for the company details: txtCompany (and txtBackupName) goes to txtInitial,
    ''' and txtInitial goes to txtAddress. The txtAddress handler below does nothing, so Enter there
    ''' keeps its default behaviour.
    ''' </summary>
    Private Sub txtCompany_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCompany.KeyDown, txtBackupName.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtInitial.Focus()
        End If
    End Sub
    Private Sub txtInitial_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtInitial.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtAddress.Focus()
        End If
    End Sub
    Private Sub txtAddress_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAddress.KeyDown

    End Sub

    ''' <summary>
    ''' Second chain: txtTaxNo → txtAccount → txtPhone1 → txtPhone2 → txtFax → txtEmail → txtWebsite
    ''' → txtFormatCur. Each handler only moves focus on Enter and lets other keys through.
    ''' </summary>
    Private Sub txtTaxNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTaxNo.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtAccount.Focus()
        End If
    End Sub

    Private Sub txtAccount_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAccount.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtPhone1.Focus()
        End If
    End Sub

    Private Sub txtPhone1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPhone1.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtPhone2.Focus()
        End If
    End Sub

    Private Sub txtPhone2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPhone2.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtFax.Focus()
        End If
    End Sub

    Private Sub txtFax_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFax.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtEmail.Focus()
        End If
    End Sub

    Private Sub txtEmail_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtEmail.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtWebsite.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Last link of the chain: Enter leaves the contact fields for the currency format box.
    ''' </summary>
    Private Sub txtWebsite_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtWebsite.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtFormatCur.Focus()
        End If
    End Sub
#End Region

#End Region
#Region "auto add new phuong thuc"
    ''' <summary>
    ''' Add-new pattern shared by every method combo. A value of "-1" marks the row that asks for a
    ''' new entry. A dialog creates the entry and returns its key. An empty return means nothing was
    ''' created.
    ''' </summary>
    Private Sub cboPayTermCL_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPayTermCL.AfterCloseUp
        If cboPayTermCL.Value Is Nothing Then
            Exit Sub
        End If

        ' The comparison is made against the text "-1", so the "-1" row must carry that value in
        ' the bound list.
        If cboPayTermCL.Value = "-1" Then
            Dim f As New FrmNewOtherOutcome
            ' This ShowDialog overload takes True and returns the new entry's key as a String
            ' rather than a DialogResult.
            Dim str As String = f.ShowDialog(True)
            If str <> "" Then
                ' The list is rebound first so the returned key exists among the rows when it is
                ' assigned to Value. Reversing these two lines would set a value not yet in the
                ' list.
                cboPayTermCL.DataSource = bCfg.getListOtherOutcome
                cboPayTermCL.Value = str
            Else
                ' On cancel the "-1" selection is cleared, so the add-new row never remains as the
                ' chosen method.
                cboPayTermCL.Value = Nothing
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shapes the drop-down. Every column in band 0 is hidden, then only s_IDKH and s_Name are
    ''' shown and sized to their contents.
    ''' </summary>
    Private Sub cboPayTermCL_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboPayTermCL.InitializeLayout
        ' Layout is skipped while nothing is bound, so the named-column lookups below run only
        ' against a real list.
        If cboPayTermCL.DataSource Is Nothing Then
            Exit Sub
        Else
            ' Hiding every column first means new columns added to the source list stay invisible
            ' unless they are unhidden explicitly.
            For j As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
                e.Layout.Bands(0).Columns(j).Hidden = True
            Next
        End If

        ' These keys must match the column names in the list from bCfg.getListOtherOutcome,
        ' because lookups are by name.
        e.Layout.Bands(0).Columns("s_IDKH").Hidden = False
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        If cboPayTermCL.Rows.Count > 0 Then
            ' Only the first row gets the LightCyan background. An empty list leaves the rows
            ' unstyled.
            cboPayTermCL.Rows(0).Appearance.BackColor = Color.LightCyan
        End If
        ' AllRowsInBand sizes each column to its widest value across every row, not just the
        ' visible ones.
        cboPayTermCL.DisplayLayout.Bands(0).Columns("s_IDKH").PerformAutoResize(PerformAutoSizeType.AllRowsInBand)
        cboPayTermCL.DisplayLayout.Bands(0).Columns("s_Name").PerformAutoResize(PerformAutoSizeType.AllRowsInBand)
    End Sub

    ''' <summary>
    ''' Same add-new cycle as cboPayTermCL, also backed by FrmNewOtherOutcome and the outcome list.
    ''' </summary>
    Private Sub cboPayTermHH_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPayTermHH.AfterCloseUp
        If cboPayTermHH.Value Is Nothing Then
            Exit Sub
        End If

        If cboPayTermHH.Value = "-1" Then
            Dim f As New FrmNewOtherOutcome
            Dim str As String = f.ShowDialog(True)
            If str <> "" Then
                cboPayTermHH.DataSource = bCfg.getListOtherOutcome
                cboPayTermHH.Value = str
            Else
                cboPayTermHH.Value = Nothing
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same layout as cboPayTermCL, including the guard on a missing DataSource.
    ''' </summary>
    Private Sub cboPayTermHH_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboPayTermHH.InitializeLayout
        If cboPayTermHH.DataSource Is Nothing Then
            Exit Sub
        Else
            For j As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
                e.Layout.Bands(0).Columns(j).Hidden = True
            Next
        End If
        e.Layout.Bands(0).Columns("s_IDKH").Hidden = False
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        If cboPayTermHH.Rows.Count > 0 Then
            cboPayTermHH.Rows(0).Appearance.BackColor = Color.LightCyan
        End If
        cboPayTermHH.DisplayLayout.Bands(0).Columns("s_IDKH").PerformAutoResize(PerformAutoSizeType.AllRowsInBand)
        cboPayTermHH.DisplayLayout.Bands(0).Columns("s_Name").PerformAutoResize(PerformAutoSizeType.AllRowsInBand)
    End Sub

    ''' <summary>
    ''' Third outcome-based combo with the identical create, reload and select sequence.
    ''' </summary>
    Private Sub cboPayTermTU_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPayTermTU.AfterCloseUp
        If cboPayTermTU.Value Is Nothing Then
            Exit Sub
        End If

        If cboPayTermTU.Value = "-1" Then
            Dim f As New FrmNewOtherOutcome
            Dim str As String = f.ShowDialog(True)
            If str <> "" Then
                cboPayTermTU.DataSource = bCfg.getListOtherOutcome
                cboPayTermTU.Value = str
            Else
                cboPayTermTU.Value = Nothing
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same layout and column keys as the other two payment-term combos.
    ''' </summary>
    Private Sub cboPayTermTU_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboPayTermTU.InitializeLayout
        If cboPayTermTU.DataSource Is Nothing Then
            Exit Sub
        Else
            For j As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
                e.Layout.Bands(0).Columns(j).Hidden = True
            Next
        End If
        e.Layout.Bands(0).Columns("s_IDKH").Hidden = False
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        If cboPayTermTU.Rows.Count > 0 Then
            cboPayTermTU.Rows(0).Appearance.BackColor = Color.LightCyan
        End If
        cboPayTermTU.DisplayLayout.Bands(0).Columns("s_IDKH").PerformAutoResize(PerformAutoSizeType.AllRowsInBand)
        cboPayTermTU.DisplayLayout.Bands(0).Columns("s_Name").PerformAutoResize(PerformAutoSizeType.AllRowsInBand)
    End Sub

    ''' <summary>
    ''' Same add-new cycle, but the entry comes from FrmNewPaymentImport and the list is rebuilt
    ''' with pi.getList(True).
    ''' </summary>
    Private Sub cboOtherImport_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboOtherImport.AfterCloseUp
        If cboOtherImport.Value Is Nothing Then
            Exit Sub
        End If

        If cboOtherImport.Value = "-1" Then
            Dim f As New FrmNewPaymentImport
            Dim str As String = f.ShowDialog(True)
            If str <> "" Then
                cboOtherImport.DataSource = pi.getList(True)
                cboOtherImport.Value = str
            Else
                cboOtherImport.Value = Nothing
            End If
        End If
    End Sub


    ''' <summary>
    ''' This layout has no DataSource guard and shows IDKH_s (fixed at 70 pixels) plus s_Name
    ''' instead of auto-sizing. Both keys must exist in the list from pi.getList.
    ''' </summary>
    Private Sub cboOtherImport_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboOtherImport.InitializeLayout
        For j As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(j).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False

        e.Layout.Bands(0).Columns("IDKH_s").Hidden = False
        e.Layout.Bands(0).Columns("IDKH_s").Width = 70
        If cboOtherImport.Rows.Count > 0 Then
            cboOtherImport.Rows(0).Appearance.BackColor = Color.LightCyan
        End If
    End Sub

    ''' <summary>
    ''' Counterpart of cboOtherImport using FrmNewPaymentOrder, with the list reloaded through
    ''' po.getList(True).
    ''' </summary>
    Private Sub cboOtherOrder_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboOtherOrder.AfterCloseUp
        If cboOtherOrder.Value Is Nothing Then
            Exit Sub
        End If

        If cboOtherOrder.Value = "-1" Then
            Dim f As New FrmNewPaymentOrder
            Dim str As String = f.ShowDialog(True)
            If str <> "" Then
                cboOtherOrder.DataSource = po.getList(True)
                cboOtherOrder.Value = str
            Else
                cboOtherOrder.Value = Nothing
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same shape as the cboOtherImport layout: IDKH_s at a fixed 70 width plus s_Name, with the
    ''' first row tinted.
    ''' </summary>
    Private Sub cboOtherOrder_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboOtherOrder.InitializeLayout
        For j As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(j).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False

        e.Layout.Bands(0).Columns("IDKH_s").Hidden = False
        e.Layout.Bands(0).Columns("IDKH_s").Width = 70
        If cboOtherOrder.Rows.Count > 0 Then
            cboOtherOrder.Rows(0).Appearance.BackColor = Color.LightCyan
        End If
    End Sub


    ''' <summary>
    ''' Outgoing-transfer method combo. It reuses the outcome dialog and bCfg.getListOtherOutcome,
    ''' so a new entry here also appears in the payment-term lists once they are rebound.
    ''' </summary>
    Private Sub cboTransCurrOut_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTransCurrOut.AfterCloseUp
        If cboTransCurrOut.Value Is Nothing Then
            Exit Sub
        End If

        If cboTransCurrOut.Value = "-1" Then
            Dim f As New FrmNewOtherOutcome
            Dim str As String = f.ShowDialog(True)
            If str <> "" Then
                cboTransCurrOut.DataSource = bCfg.getListOtherOutcome
                cboTransCurrOut.Value = str
            Else
                cboTransCurrOut.Value = Nothing
            End If
        End If
    End Sub

    ''' <summary>
    ''' Unlike the payment-term layouts there is no DataSource check here, so the s_IDKH and s_Name
    ''' lookups run whenever layout is initialized.
    ''' </summary>
    Private Sub cboTransCurrOut_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboTransCurrOut.InitializeLayout
        For j As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(j).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_IDKH").Hidden = False
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        If cboTransCurrOut.Rows.Count > 0 Then
            cboTransCurrOut.Rows(0).Appearance.BackColor = Color.LightCyan
        End If
        cboTransCurrOut.DisplayLayout.Bands(0).Columns("s_IDKH").PerformAutoResize(PerformAutoSizeType.AllRowsInBand)
        cboTransCurrOut.DisplayLayout.Bands(0).Columns("s_Name").PerformAutoResize(PerformAutoSizeType.AllRowsInBand)
    End Sub

    ''' <summary>
    ''' Incoming-transfer combo. It is fed by FrmNewOtherIncome and bCfg.getListOtherIncome rather
    ''' than the outcome list.
    ''' </summary>
    Private Sub cboTransCurrInc_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTransCurrInc.AfterCloseUp
        If cboTransCurrInc.Value Is Nothing Then
            Exit Sub
        End If

        If cboTransCurrInc.Value = "-1" Then
            Dim f As New FrmNewOtherIncome
            Dim str As String = f.ShowDialog(True)
            If str <> "" Then
                cboTransCurrInc.DataSource = bCfg.getListOtherIncome
                cboTransCurrInc.Value = str
            Else
                cboTransCurrInc.Value = Nothing
            End If
        End If
    End Sub

    ''' <summary>
    ''' The income list exposes its key as IDKH, not s_IDKH, so the visible key column is named
    ''' differently from the outcome combos.
    ''' </summary>
    Private Sub cboTransCurrInc_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboTransCurrInc.InitializeLayout
        For j As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(j).Hidden = True
        Next
        e.Layout.Bands(0).Columns("IDKH").Hidden = False
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        If cboTransCurrInc.Rows.Count > 0 Then
            cboTransCurrInc.Rows(0).Appearance.BackColor = Color.LightCyan
        End If
        cboTransCurrInc.DisplayLayout.Bands(0).Columns("IDKH").PerformAutoResize(PerformAutoSizeType.AllRowsInBand)
        cboTransCurrInc.DisplayLayout.Bands(0).Columns("s_Name").PerformAutoResize(PerformAutoSizeType.AllRowsInBand)
    End Sub

    ''' <summary>
    ''' Shares the income dialog and list with cboTransCurrInc.
    ''' </summary>
    Private Sub cboThuTamUng_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboThuTamUng.AfterCloseUp
        If cboThuTamUng.Value Is Nothing Then
            Exit Sub
        End If

        If cboThuTamUng.Value = "-1" Then
            Dim f As New FrmNewOtherIncome
            Dim str As String = f.ShowDialog(True)
            If str <> "" Then
                cboThuTamUng.DataSource = bCfg.getListOtherIncome
                cboThuTamUng.Value = str
            Else
                cboThuTamUng.Value = Nothing
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same IDKH and s_Name layout as cboTransCurrInc.
    ''' </summary>
    Private Sub cboThuTamUng_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboThuTamUng.InitializeLayout
        For j As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(j).Hidden = True
        Next
        e.Layout.Bands(0).Columns("IDKH").Hidden = False
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        If cboThuTamUng.Rows.Count > 0 Then
            cboThuTamUng.Rows(0).Appearance.BackColor = Color.LightCyan
        End If
        cboThuTamUng.DisplayLayout.Bands(0).Columns("IDKH").PerformAutoResize(PerformAutoSizeType.AllRowsInBand)
        cboThuTamUng.DisplayLayout.Bands(0).Columns("s_Name").PerformAutoResize(PerformAutoSizeType.AllRowsInBand)
    End Sub
#End Region

#Region "dinh dang xuat hd theo phuong thuc"
    ''' <summary>
    ''' Enter in the currency combo moves on to the number-format box.
    ''' </summary>
    Private Sub cboCur_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboCur.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtFormatNum.Focus()
        End If
    End Sub
#End Region
#Region "Ma khach hang nha cung cap"
    ''' <summary>
    ''' Switches the code-generation inputs by the selected code type. Index 0 disables prefix and
    ''' position, index 1 enables length and position only, and index 2 enables all three. Any other
    ''' index (such as -1) leaves the controls as they were.
    ''' </summary>
    Private Sub CmbtypeOb_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbtypeOb.SelectedIndexChanged

        Select Case CmbtypeOb.SelectedIndex
            ' TxtLenOb is not touched here, so it keeps whatever state the previous selection
            ' left.
            Case 0
                Me.txtPrefixOb.Enabled = False
                Me.cmbPosOb.Enabled = False

            Case 1
                Me.TxtLenOb.Enabled = True
                Me.txtPrefixOb.Enabled = False
                Me.cmbPosOb.Enabled = True
            Case 2
                Me.TxtLenOb.Enabled = True
                Me.txtPrefixOb.Enabled = True
                Me.cmbPosOb.Enabled = True
        End Select

    End Sub

    ''' <summary>
    ''' Employee-code variant with two modes. Index 0 disables prefix and position, and index 1
    ''' enables length, prefix and position together.
    ''' </summary>
    Private Sub CmbTypeEm_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbTypeEm.SelectedIndexChanged
        Select Case CmbTypeEm.SelectedIndex
            Case 0
                Me.txtPrefixEm.Enabled = False
                Me.cmbPosEm.Enabled = False
            Case 1
                Me.TxtLenEm.Enabled = True
                Me.txtPrefixEm.Enabled = True
                Me.cmbPosEm.Enabled = True
        End Select
    End Sub
#End Region
#Region "change textBox to ComboBox"

    ''' <summary>
    ''' Rejects text that matches no list row when the combo has been validated. A blank value is
    ''' accepted as "no method".
    ''' </summary>
    Private Sub cboOtherImport_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboOtherImport.Validated
        Dim h As Integer
        ' h is 0 when a row is selected or the text is blank, and 1 otherwise. Example: typing
        ' "xyz" with no matching row leaves SelectedRow Nothing and the text non-blank, so h = 1.
        If cboOtherImport.SelectedRow IsNot Nothing OrElse cboOtherImport.Text.Trim = "" Then h = 0 Else h = 1
        ' The Integer is implicitly converted to Boolean, so any non-zero h counts as True.
        If h Then
            ShowMsgMultiLang("Phương thức không hợp lệ!", 458)
            ' Validated fires after validation has already succeeded, so nothing is cancelled
            ' here. Focus is pulled back instead, and the invalid text stays in the combo.
            cboOtherImport.Focus()
        Else

        End If
    End Sub

    ''' <summary>
    ''' Same free-text rejection for cboOtherOrder.
    ''' </summary>
    Private Sub cboOtherOrder_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboOtherOrder.Validated
        Dim h As Integer
        If cboOtherOrder.SelectedRow IsNot Nothing OrElse cboOtherOrder.Text.Trim = "" Then h = 0 Else h = 1
        If h Then
            ShowMsgMultiLang("Phương thức không hợp lệ!", 458)
            cboOtherOrder.Focus()
        Else

        End If
    End Sub

    ''' <summary>
    ''' Same rule for the payment-term combos: a selected row or a blank value passes, and anything
    ''' else shows the message and refocuses.
    ''' </summary>
    Private Sub cboPayTermCL_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPayTermCL.Validated
        Dim h As Integer
        If cboPayTermCL.SelectedRow IsNot Nothing OrElse cboPayTermCL.Text.Trim = "" Then h = 0 Else h = 1
        If h Then
            ShowMsgMultiLang("Phương thức không hợp lệ!", 458)
            cboPayTermCL.Focus()
        Else

        End If
    End Sub

    Private Sub cboPayTermHH_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPayTermHH.Validated
        Dim h As Integer
        If cboPayTermHH.SelectedRow IsNot Nothing OrElse cboPayTermHH.Text.Trim = "" Then h = 0 Else h = 1
        If h Then
            ShowMsgMultiLang("Phương thức không hợp lệ!", 458)
            cboPayTermHH.Focus()
        Else

        End If
    End Sub

    Private Sub cboPayTermTU_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPayTermTU.Validated
        Dim h As Integer
        If cboPayTermTU.SelectedRow IsNot Nothing OrElse cboPayTermTU.Text.Trim = "" Then h = 0 Else h = 1
        If h Then
            ShowMsgMultiLang("Phương thức không hợp lệ!", 458)
            cboPayTermTU.Focus()
        Else

        End If
    End Sub

    ''' <summary>
    ''' Same check for the outgoing-transfer combo.
    ''' </summary>
    Private Sub cboTransCurrOut_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTransCurrOut.Validated
        Dim h As Integer
        If cboTransCurrOut.SelectedRow IsNot Nothing OrElse cboTransCurrOut.Text.Trim = "" Then h = 0 Else h = 1
        If h Then
            ShowMsgMultiLang("Phương thức không hợp lệ!", 458)
            cboTransCurrOut.Focus()
        Else

        End If
    End Sub

    ''' <summary>
    ''' Same check for the incoming-transfer combo. cboThuTamUng has no Validated handler here, so
    ''' unmatched text in it is not rejected by this code.
    ''' </summary>
    Private Sub cboTransCurrInc_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTransCurrInc.Validated
        Dim h As Integer
        If cboTransCurrInc.SelectedRow IsNot Nothing OrElse cboTransCurrInc.Text.Trim = "" Then h = 0 Else h = 1
        If h Then
            ShowMsgMultiLang("Phương thức không hợp lệ!", 458)
            cboTransCurrInc.Focus()
        Else

        End If
    End Sub

#End Region
#Region "Chon hinh anh"
    ''' <summary>
    ''' One handler serves nine select buttons and picks the target by reference comparison with
    ''' sender. The mapping is T_SelectImage→pic, then 1→picDM, 2→picKH, 3→picMH, 4→picBH, 5→picNV,
    ''' 6→picTT, 7→picBC and 8→picHT. A new button needs both a Handles entry and a branch,
    ''' otherwise the click does nothing.
    ''' </summary>
    Private Sub T_Select_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_SelectImage.Click, T_Select1.Click, T_Select4.Click, T_Select2.Click, T_Select6.Click, T_Select8.Click, T_Select5.Click, T_Select7.Click, T_Select3.Click
        If sender Is T_SelectImage Then
            OpenImage(Me.pic)
        ElseIf sender Is T_Select1 Then
            OpenImage(picDM)
        ElseIf sender Is T_Select2 Then
            OpenImage(picKH)
        ElseIf sender Is T_Select3 Then
            OpenImage(picMH)
        ElseIf sender Is T_Select4 Then
            OpenImage(Me.picBH)
        ElseIf sender Is T_Select5 Then
            OpenImage(Me.picNV)
        ElseIf sender Is T_Select6 Then
            OpenImage(Me.picTT)
        ElseIf sender Is T_Select7 Then
            OpenImage(Me.picBC)
        ElseIf sender Is T_Select8 Then
            OpenImage(Me.picHT)
        End If
    End Sub

    ''' <summary>
    ''' Mirror of T_Select_Click with the same button-to-picture mapping. It only sets Image to
    ''' Nothing and does not dispose the previous image.
    ''' </summary>
    Private Sub T_Del_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_DelImage.Click, T_Del1.Click, T_Del4.Click, T_Del2.Click, T_Del6.Click, T_Del8.Click, T_Del5.Click, T_Del7.Click, T_Del3.Click
        If sender Is T_DelImage Then
            Me.pic.Image = Nothing
        ElseIf sender Is T_Del1 Then
            Me.picDM.Image = Nothing
        ElseIf sender Is T_Del2 Then
            Me.picKH.Image = Nothing
        ElseIf sender Is T_Del3 Then
            Me.picMH.Image = Nothing
        ElseIf sender Is T_Del4 Then
            Me.picBH.Image = Nothing
        ElseIf sender Is T_Del5 Then
            Me.picNV.Image = Nothing
        ElseIf sender Is T_Del6 Then
            Me.picTT.Image = Nothing
        ElseIf sender Is T_Del7 Then
            Me.picBC.Image = Nothing
        ElseIf sender Is T_Del8 Then
            Me.picHT.Image = Nothing
        End If
    End Sub

#End Region

End Class
