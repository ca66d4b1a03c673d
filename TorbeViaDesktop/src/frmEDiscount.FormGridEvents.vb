' Event handlers for the e-discount form, which sets up per-employee discount tiers. Loading
' checks the function-70 permission, applies the language and calls LoadList, which fills the
' cycle and group combos, the product-group grids, the employee grid and the discount table tbED.
' Activating an employee re-filters tbED to that employee and pre-fills the entry fields with the
' next threshold. Clicking a discount row copies its values back into those fields. State shared
' across handlers includes tbED, sFormat, fShow and one "already formatted" flag per grid.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Partial Public Class frmEDiscount
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' LoadList runs only when fShow is already True. Setting it afterwards makes every later
    ''' activation reload the lists, so returning to the form refreshes them.
    ''' </summary>
    Private Sub frmEDiscount_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated
        If fShow = True Then
            LoadList()
        End If
        fShow = True
    End Sub

    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Call ClearMemoryUses()
    End Sub

    ''' <summary>
    ''' Ctrl+F1 opens help topic 70, the same ID used for the permission check, and exits early.
    ''' Ctrl+L opens the language editor and F5 reloads all lists.
    ''' </summary>
    Private Sub frmEDiscount_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.Control = True AndAlso e.KeyCode = Keys.F1 Then
            OpenHelp(70)
            Exit Sub
        End If

        If e.Control = True AndAlso e.KeyCode = Keys.L Then
            FormatLang()
        End If

        If e.KeyCode = Keys.F5 Then
            LoadList()
        End If
    End Sub

    ''' <summary>
    ''' The language is applied before SetInfoTitle, so the title is read after translation.
    ''' </summary>
    Private Sub frmEDiscount_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If m_Lang <> 1 Then
            LoadLang(m_Lang)
        End If
        SetInfoTitle(Me, lblTitle.Text)
        Call Security()
        LoadList()
    End Sub
    ''' <summary>
    ''' The four context menus are passed to the language routine so their item texts are translated
    ''' along with the form.
    ''' </summary>
    Private Sub LoadLang(ByVal lang As Integer)
        Dim a(3) As ContextMenuStrip
        a(0) = ctMenu
        a(1) = ctMenu2
        a(2) = ctMenu3
        a(3) = ctMenu4
        clsLang.FormatLang(lang, a, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
    End Sub
    ''' <summary>
    ''' R gates opening the form. A and U are stored in f_SecA and f_SecE, and without U the
    ''' btnAddDM button is disabled. sFormat is chosen here and later used by GridEDiscount_Click to
    ''' format the min and max values.
    ''' </summary>
    Private Sub Security()
        Dim per As TorbeVia.Model.MFuncRight = getPermitFunc(m_UIDLogin, 70)
        If per.R = False Then
            ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
            Me.Close()
        Else
            f_SecA = per.A
            f_SecE = per.U
            If f_SecE = False Then
                btnAddDM.Enabled = False
            End If
            If mbc.b_isEDiscount = True Then
                sFormat = m_strFormatNum
            Else
                sFormat = m_strFormatCur
            End If
        End If
    End Sub

    ''' <summary>
    ''' Cycle items are added in order 0 to 2 so that each SelectedIndex equals an i_cycleID value.
    ''' FillNexDM and the grid handlers depend on that equality.
    ''' </summary>
    Private Sub LoadList()
        cboCycle.Items.Clear()
        cboCycle.Items.Add(0, TextMultiLang(m_Lang, "Tháng", 671))
        cboCycle.Items.Add(1, TextMultiLang(m_Lang, "Quý", 872))
        cboCycle.Items.Add(2, TextMultiLang(m_Lang, "Năm", 712))
        cboCycle.SelectedIndex = 0
        GridGroupPro.DataSource = b.getListGroup
        cboGroupDis.DisplayMember = "i_DisGroupID"
        cboGroupDis.ValueMember = "s_ID"
        cboGroupDis.DataSource = b.getListGroupDis
        ' Activating the first row selects a default group, so the detail grid shows its members
        ' instead of staying empty.
        If cboGroupDis.Rows.Count > 0 Then
            cboGroupDis.Rows(0).Activate()
        End If

        ' With no group selected, the detail is requested with an empty ID.
        If cboGroupDis.Value Is Nothing Then
            GridGroupDis.DataSource = b.getListGroupDis_Detail("")
        Else
            GridGroupDis.DataSource = b.getListGroupDis_Detail(cboGroupDis.Value)
        End If

        ' cboGroupDis2 is bound to the same group list but holds the group of the discount tier
        ' being entered, separate from the browsing combo above.
        cboGroupDis2.DisplayMember = "i_DisGroupID"
        cboGroupDis2.ValueMember = "s_ID"
        cboGroupDis2.DataSource = b.getListGroupDis
        If cboGroupDis2.Rows.Count > 0 Then
            cboGroupDis2.Rows(0).Activate()
        End If
        '-------- load employees --------------
        Dim e As New TorbeVia.BLL.BEmployees()
        GridEmp.DataSource = e.getList(False)

        '-------- load e discount --------------
        tbED = b.getListEDiscount
        If GridEmp.Rows.Count > 0 Then
            tbED.DefaultView.RowFilter = Nothing
            ' Single quotes are doubled to escape them inside the filter expression; for example,
            ' an ID A'B becomes 'A''B'.
            tbED.DefaultView.RowFilter = "s_EmployeeID='" & GridEmp.Rows(0).Cells("s_ID").Value.ToString.Replace("'", "''") & "'"
            GridEDiscount.DataSource = tbED
        End If
    End Sub

    ''' <summary>
    ''' Runs only when txtSID_Edit is empty, and each guard quietly aborts if a cycle, group or
    ''' discount row is missing.
    ''' </summary>
    Private Sub FillNexDM()
        If txtSID_Edit.Text = "" Then
            If cboCycle.SelectedIndex = -1 Then Exit Sub
            If cboGroupDis2.DataSource Is Nothing Then Exit Sub
            If cboGroupDis2.Value Is Nothing Then Exit Sub
            If GridEDiscount.DataSource Is Nothing Then Exit Sub
            If GridEDiscount.Rows.Count = 0 Then Exit Sub

            Dim tb As DataTable = GridEDiscount.DataSource
            Dim employeeID As String = GridEmp.ActiveRow.Cells("s_ID").Value
            ' The match on employee, cycle and group finds the existing tiers for that
            ' combination.
            Dim sFil() As DataRow = tb.Select("s_EmployeeID='" & employeeID.Replace("'", "''") & "' and i_cycleID=" & cboCycle.SelectedIndex & " and s_DiscountGroup_ID='" & cboGroupDis2.Value.ToString.Replace("'", "''") & "'")
            If sFil.Length > 0 Then
                ' The largest f_MaxDis among the matches is taken, with null treated as 0. The
                ' next minimum is that value plus 1, so rows with 100 and 250 give a minimum of
                ' 251. With no match the minimum is 1.
                Dim tQ As Double = IsNull(sFil(0)("f_maxDis"), 0)
                If sFil.Length > 1 Then
                    For Each rS As DataRow In sFil
                        If tQ < IsNull(rS("f_MaxDis"), 0) Then
                            tQ = IsNull(rS("f_MaxDis"), 0)
                        End If
                    Next
                End If

                ' The text is written only when it differs from the computed value.
                If txtDSMin.Text <> tQ + 1 Then
                    txtDSMin.Text = tQ + 1
                End If
            Else
                txtDSMin.Text = 1
            End If

            ' Max and commission are reset to 0, and focus moves to the commission box for the
            ' next entry.
            txtDSMax.Text = 0

            txtCommis.Text = 0
            txtCommis.Focus()
            txtCommis.SelectAll()
        End If

    End Sub
    ''' <summary>
    ''' Opens the language editor non-modally with the same four menus used by LoadLang.
    ''' </summary>
    Private Sub FormatLang()
        Dim a(3) As ContextMenuStrip
            a(0) = ctMenu
            a(1) = ctMenu2
            a(2) = ctMenu3
            a(3) = ctMenu4
            Dim f As New FrmFormatLangForm(a, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
            f.Show()
    End Sub

    ''' <summary>
    ''' Re-filters tbED to the activated employee, then prepares the entry fields for that
    ''' employee's next tier.
    ''' </summary>
    Private Sub GridEmp_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridEmp.AfterRowActivate
        If GridEmp.ActiveRow Is Nothing Then Exit Sub
        Dim mRow As UltraGridRow = GridEmp.ActiveRow
        If mRow Is Nothing OrElse mRow.Index = -1 Then Exit Sub

        tbED.DefaultView.RowFilter = Nothing
        tbED.DefaultView.RowFilter = "s_EmployeeID='" & mRow.Cells("s_ID").Value.ToString.Replace("'", "''") & "'"
        GridEDiscount.DataSource = tbED

        ' With no tiers, the fields reset to 1/0/0 only if the minimum is numeric and not already
        ' 1. Focus still moves to the commission box whenever the minimum is numeric.
        If GridEDiscount.Rows.Count = 0 Then
            If IsNumeric(txtDSMin.Text) Then
                If txtDSMin.Text <> 1 Then
                    txtDSMin.Text = 1

                    txtDSMax.Text = 0

                    txtCommis.Text = 0
                End If
                txtCommis.Focus()
                txtCommis.SelectAll()
            End If

        Else
            ' The last visible row is used as the reference tier. Its cycle ID is written straight
            ' into SelectedIndex, relying on the index-equals-ID order from LoadList.
            Dim iR As Integer = GridEDiscount.Rows.Count - 1
            Dim Cy As Integer = GridEDiscount.Rows(iR).Cells("i_cycleID").Value
            cboCycle.SelectedIndex = Cy
            Dim s_group As String = GridEDiscount.Rows(iR).Cells("s_DiscountGroup_ID").Value
            cboGroupDis2.Value = GridEDiscount.Rows(iR).Cells("s_DiscountGroup_ID").Value
            txtCommis.Text = 0
            Dim MaxDis As Double = IsNull(GridEDiscount.Rows(iR).Cells("f_MaxDis").Value, 0)
            ' A nonzero maximum proposes the next tier, so a last max of 500 gives a minimum of
            ' 501 and a max of 0. A max of 0 leaves the min and max fields untouched.
            If MaxDis <> 0 Then
                txtDSMin.Text = MaxDis + 1
                txtDSMax.Text = 0
                txtCommis.Focus()
                txtCommis.SelectAll()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only checks for an active data row; no action follows.
    ''' </summary>
    Private Sub GridEmp_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridEmp.DoubleClick
        If GridEmp.ActiveRow Is Nothing Then Exit Sub
        Dim mRow As UltraGridRow = GridEmp.ActiveRow
        If mRow Is Nothing OrElse mRow.Index = -1 Then Exit Sub

    End Sub

    ''' <summary>
    ''' InitializeLayout fires on each DataSource assignment. fGridEmp limits the alternate row
    ''' colour and the stored column formatting to the first time data is bound.
    ''' </summary>
    Private Sub GridEmp_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridEmp.InitializeLayout
        If GridEmp.DataSource Is Nothing Then Exit Sub
        If fGridEmp = True Then Exit Sub
        fGridEmp = True
        GridEmp.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        clsuf.FormatGridFromDB(Me.Name, GridEmp, m_Lang)
    End Sub

    ''' <summary>
    ''' Double-clicking a product group performs the same action as clicking btnAdd.
    ''' </summary>
    Private Sub GridGroupPro_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridGroupPro.DoubleClick
        If GridGroupPro.ActiveRow Is Nothing Then Exit Sub
        btnAdd.PerformClick()
    End Sub

    Private Sub GridGroupPro_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridGroupPro.InitializeLayout
        If GridGroupPro.DataSource Is Nothing Then Exit Sub
        If fGridGroup = True Then Exit Sub
        fGridGroup = True
        GridGroupPro.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        clsuf.FormatGridFromDB(Me.Name, GridGroupPro, m_Lang)
    End Sub

    ''' <summary>
    ''' Double-clicking a group member performs the same action as clicking btnRemove.
    ''' </summary>
    Private Sub GridGroupDis_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridGroupDis.DoubleClick
        If GridGroupDis.ActiveRow Is Nothing Then Exit Sub
        btnRemove.PerformClick()
    End Sub

    Private Sub GridGroupDis_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridGroupDis.InitializeLayout
        If GridGroupDis.DataSource Is Nothing Then Exit Sub
        If fGridDis = True Then Exit Sub
        fGridDis = True
        GridGroupDis.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        clsuf.FormatGridFromDB(Me.Name, GridGroupDis, m_Lang)
    End Sub

    ''' <summary>
    ''' Turns off the grid's built-in confirmation for row deletion.
    ''' </summary>
    Private Sub GridEDiscount_BeforeRowsDeleted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles GridEDiscount.BeforeRowsDeleted
        e.DisplayPromptMsg = False
    End Sub

    ''' <summary>
    ''' Copies the clicked tier into the edit fields. The cycle index and group are set directly,
    ''' the percentage is shown unformatted, and min and max use sFormat, with a null max shown as
    ''' 0.
    ''' </summary>
    Private Sub GridEDiscount_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridEDiscount.Click
        If GridEDiscount.ActiveRow Is Nothing Then Exit Sub
        Dim mRow As UltraGridRow = GridEDiscount.ActiveRow
        If mRow Is Nothing OrElse mRow.Index = "-1" Then Exit Sub
        cboCycle.SelectedIndex = mRow.Cells("i_CycleID").Value
        cboGroupDis2.Value = mRow.Cells("s_DiscountGroup_ID").Value
        txtCommis.Text = CDbl(mRow.Cells("f_PerDis").Value)
        txtDSMin.Text = Format(CDbl(mRow.Cells("f_MinDis").Value), sFormat)
        txtDSMax.Text = Format(CDbl(IsNull(mRow.Cells("f_MaxDis").Value, 0)), sFormat)
    End Sub

    Private Sub GridEDiscount_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridEDiscount.InitializeLayout
        If GridEDiscount.DataSource Is Nothing Then Exit Sub
        If fGridE = True Then Exit Sub
        fGridE = True
        GridEDiscount.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        clsuf.FormatGridFromDB(Me.Name, GridEDiscount, m_Lang)
    End Sub

    ''' <summary>
    ''' Delete is routed through the T_Del2 menu item so it follows the same path as the context
    ''' menu. Ctrl+Z opens the column-format dialog modally.
    ''' </summary>
    Private Sub GridEDiscount_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridEDiscount.KeyDown
        If e.KeyCode = Keys.Delete Then
            T_Del2.PerformClick()
        End If
        If e.Control = True Then
            If e.KeyCode = Keys.Z Then
                Dim f As New Ulti.FrmFormatUltraGrid(Me.Name, GridEDiscount, m_Lang)
                f.ShowDialog()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reacts only to the right button. Delete and Edit start enabled and are disabled when the hit
    ''' point is not a data row, but the menu is still shown.
    ''' </summary>
    Private Sub GridEDiscount_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridEDiscount.MouseDown
        If e.Button <> Windows.Forms.MouseButtons.Right Then
            Exit Sub
        End If
        T_Del2.Enabled = True
        T_Edit.Enabled = True
        Dim oUiElement As UIElement = GridEDiscount.DisplayLayout.UIElement.ElementFromPoint(e.Location)
        ' When nothing is under the cursor, the handler returns without showing the menu and
        ' leaves both items enabled.
        If oUiElement Is Nothing Then
            Exit Sub
        End If

        Dim oRow As UltraGridRow = oUiElement.GetContext(GetType(UltraGridRow))
        If oRow Is Nothing OrElse oRow.IsDataRow = False OrElse oRow.Index = -1 Then
            T_Del2.Enabled = False
            T_Edit.Enabled = False
            If GridEDiscount.Rows.Count < 1 Then
                T_Del2.Enabled = False
                T_Edit.Enabled = False
            End If
        End If
        ctMenu2.Show(GridEDiscount, New Point(e.X, e.Y))
    End Sub

    ''' <summary>
    ''' Hides every dropdown column except i_DisGroupID, the display member.
    ''' </summary>
    Private Sub cboGroupDis_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboGroupDis.InitializeLayout
        If cboGroupDis.DataSource Is Nothing Then Exit Sub
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next i
        e.Layout.Bands(0).Columns("i_DisGroupID").Hidden = False
    End Sub

    ''' <summary>
    ''' Reloads the member grid whenever the selected group changes, passing "-1" when nothing is
    ''' selected.
    ''' </summary>
    Private Sub cboGroupDis_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboGroupDis.ValueChanged
        If cboGroupDis.Value Is Nothing Then
            GridGroupDis.DataSource = b.getListGroupDis_Detail("-1")
        Else
            GridGroupDis.DataSource = b.getListGroupDis_Detail(cboGroupDis.Value)
        End If
    End Sub

End Class
