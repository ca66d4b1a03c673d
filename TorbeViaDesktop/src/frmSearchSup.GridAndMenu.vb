' Wires the grid, toolbar and input-control events of the search form to form-level routines such
' as Search, DetailInfo, RemoveCondition, ExportExcel and SelectAll. Grid layout setup is guarded
' by the shared fGrid flag so it runs once. The money textbox hands formatting and key filtering
' to clsu, using the form's currency format string. A label click toggles Panel2 and relabels
' itself.
#Region " Imports "

Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.Misc

Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports TorbeVia.Ulti
#End Region

Partial Public Class frmSearchSup
    Inherits System.Windows.Forms.Form

#Region " Variables Declaration "

    '-Variables Declaration

#End Region

#Region " Events "

    '-Grid InitializeLayout
    Private Sub Grid_InitializeLayout(ByVal sender As Object, _
    ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grid.InitializeLayout
        ' The flag stops later InitializeLayout events, such as those on rebinding, from
        ' reapplying formatting over the layout set the first time.
        If fGrid = True Then Exit Sub
        fGrid = True
        Me.Grid.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        ' Filter rows default to Contains, so a typed fragment matches anywhere in a cell value.
        Grid.DisplayLayout.Override.FilterOperatorDefaultValue = FilterOperatorDefaultValue.Contains
        ' Runs after the local defaults above and is keyed by this form's name and the current
        ' language.
        clsuf.FormatGridFromDB(Me.Name, Grid, m_Lang)
    End Sub

    '-Button Refresh Click
    Private Sub T_Refresh_Click(ByVal sender As Object, _
    ByVal e As System.EventArgs) Handles T_Refresh.Click
        Search()
    End Sub

    '-Button Layout Click
    Private Sub T_Layout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Layout.Click
        ' The dialog gets the same form name, grid and language as FormatGridFromDB, and Using
        ' disposes it once the modal window closes.
        Using f As New FrmFormatUltraGrid(Me.Name, Me.Grid, m_Lang)
            f.ShowDialog()
        End Using
    End Sub

    '-Button Export Click
    Private Sub T_Export_Click(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles T_Export.Click
        Call ExportExcel(Grid, "")
    End Sub

    Private Sub T_SelectAll_Click(ByVal sender As Object, _
    ByVal e As System.EventArgs) Handles T_SelectAll.Click
        Call SelectAll(Grid)
    End Sub

    Private Sub T_DetailInfo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_DetailInfo.Click
        DetailInfo()
    End Sub

    '-kiem tra cboCus Validated
    Private Sub cboCus_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCus.Validated
        ' Empty text is accepted. Non-empty text must have selected a row from the combo list, or
        ' message 459 is shown and focus returns to the combo.
        If Not cboCus.SelectedRow Is Nothing OrElse cboCus.Text.Trim = "" Then
        Else
            ShowMsgMultiLang("Khách hàng không tồn tại.", 459)
            cboCus.Focus()
        End If
    End Sub

    '-texbox Money lost focus
    Private Sub txtMoney_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    txtMoney.Leave
        clsu.UltraTextBox_LostFocus(m_strFormatCur, Me.txtMoney)
    End Sub

    '-texbox Money changed
    Private Sub txtMoney_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    txtMoney.ValueChanged
        clsu.UltraTextBox_Change(m_strFormatCur, Me.txtMoney)
    End Sub

    '-Textbox Money keypress
    Private Sub txtMoney_KeyPress(ByVal sender As Object, _
    ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMoney.KeyPress
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        clsu.UltraTextBox_KeyPress(KeyAscii, Me.txtMoney)
        ' If KeyAscii is zero after the helper call, setting Handled keeps the character out of
        ' the textbox.
        If KeyAscii = 0 Then e.Handled = True
    End Sub

    '-Listview Query (key up)
    Private Sub lstQuery_KeyUp(ByVal sender As Object, _
   ByVal e As System.Windows.Forms.KeyEventArgs) Handles lstQuery.KeyUp
        If e.KeyCode = Keys.Delete Then RemoveCondition()
    End Sub

    '-Label appear address
    Private Sub lblAppearAddr_Click(ByVal sender As Object, _
    ByVal e As System.EventArgs) Handles lblAppearAddr.Click
        ' The label's own text doubles as the Panel2 visibility state. The lower-case comparison
        ' ignores differences in letter case.
        If lblAppearAddr.Text.ToLower = _
        "Ẩn menu".ToLower Then
            Me.Panel2.Visible = False
            lblAppearAddr.Text = "Hiện menu"
        Else
            Me.Panel2.Visible = True
            lblAppearAddr.Text = "Ẩn menu"
        End If
    End Sub

#End Region

End Class
