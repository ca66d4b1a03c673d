' Event handlers for the discount-setup form. They maintain discount groups and the product groups
' inside them, and build each employee's discount tiers: commission percent, min and max sales
' bounds per cycle and discount group. Enter moves focus in a fixed chain (cboCycle, cboGroupDis2,
' txtCommis, txtDSMin, txtDSMax, btnAddDM) so a tier can be typed without the mouse. After saving
' a tier, the handlers pre-fill the next tier's minimum. Each add or delete rebinds the affected
' combos and grids from fresh lists rather than editing bound rows, except where a row is deleted
' in place.
Imports TorbeVia.Model
Imports TorbeVia.BLL
Imports Infragistics.Win.UltraWinGrid
Partial Public Class frmEDiscount
    Inherits System.Windows.Forms.Form

#Region "Method"

    ''' <summary>
    ''' Leaves only i_DisGroupID visible in the dropdown. The handler returns early while no
    ''' DataSource is bound, because the band and its named column may not exist yet.
    ''' </summary>
    Private Sub cboGroupDis2_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboGroupDis2.InitializeLayout
        If cboGroupDis2.DataSource Is Nothing Then Exit Sub
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count() - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("i_DisGroupID").Hidden = False
    End Sub

    Private Sub cboGroupDis2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboGroupDis2.KeyUp
        If e.KeyCode = Keys.Enter Then txtCommis.Focus()
    End Sub

    ''' <summary>
    ''' Changes to either cboGroupDis2 or cboCycle call FillNexDM, so switching either the group or
    ''' the cycle reruns it with the new pair.
    ''' </summary>
    Private Sub cboGroupDis2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboGroupDis2.ValueChanged
        FillNexDM()
    End Sub

    Private Sub cboCycle_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboCycle.KeyUp
        If e.KeyCode = Keys.Enter Then cboGroupDis2.Focus()
    End Sub

    Private Sub cboCycle_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCycle.ValueChanged
        FillNexDM()
    End Sub

    ''' <summary>
    ''' Clears the group combo so the user can type a new group number, then reloads the
    ''' product-group grid. The new group is saved later by btnAdd_Click.
    ''' </summary>
    Private Sub btnAddDisGroup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddDisGroup.Click
        cboGroupDis.Value = Nothing
        cboGroupDis.Focus()
        GridGroupPro.DataSource = b.getListGroup()
    End Sub

    ''' <summary>
    ''' A group that CheckDel_Ls_DiscountGroup reports as still referenced is refused. After a
    ''' successful delete, both group combos are rebound and their first row is activated, so
    ''' neither keeps showing the removed group.
    ''' </summary>
    Private Sub btnDelDisGroup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelDisGroup.Click
        If cboGroupDis.Value Is Nothing Then Exit Sub
        If b.CheckDel_Ls_DiscountGroup(cboGroupDis.Value) = True Then
            ShowMsgMultiLang("Có dữ liệu liên quan đến nhóm chiết khấu này.Bạn không thể xóa!", 873)
            cboGroupDis.Focus()
        Else
            If b.Del_Ls_DiscountGroup(cboGroupDis.Value) = True Then
                cboGroupDis.Value = Nothing
                cboGroupDis.DataSource = b.getListGroupDis()
                If cboGroupDis.Rows.Count() > 0 Then cboGroupDis.Rows(0).Activate()

                cboGroupDis2.DataSource = b.getListGroupDis()
                If cboGroupDis2.Rows.Count() > 0 Then cboGroupDis2.Rows(0).Activate()
                GridGroupPro.DataSource = b.getListGroup()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Needs a product group selected in GridGroupPro and a numeric group number in cboGroupDis. If
    ''' that number is not already a group, it is saved first as a new MLS_EDiscountGroup, and only
    ''' then is the product group linked to it.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        If GridGroupPro.ActiveRow Is Nothing Then Exit Sub
        If cboGroupDis.Text <> "" Then
            If Not IsNumeric(cboGroupDis.Text) Then
                ShowMsgMultiLang("Nhóm chiết khấu qui định là số !", 874)
                cboGroupDis.Select()
                Exit Sub
            End If
        Else
            ShowMsgMultiLang("Chưa chọn Nhóm chiết khấu !", 875)
            cboGroupDis.Focus()
            Exit Sub
        End If
        ' The two combos are rebound only when a new group was actually saved; an existing group
        ' number skips straight to linking.
        If b.CheckDuplicate_DiscountGroup(cboGroupDis.Text) = False Then
            Dim r As New MLS_EDiscountGroup
            r.i_DisGroupID = cboGroupDis.Text
            If b.SaveDiscountGroup(r) = True Then
                cboGroupDis.DataSource = b.getListGroupDis()
                If cboGroupDis.Rows.Count() > 0 Then cboGroupDis.Rows(0).Activate()
                cboGroupDis2.DataSource = b.getListGroupDis()
                If cboGroupDis2.Rows.Count() > 0 Then cboGroupDis2.Rows(0).Activate()
            End If
        End If

        Dim obj As New MPR_EDiscountGroup_Detail
        Dim Pro_group_name As String = GridGroupPro.ActiveRow.Cells("s_ID").Value

        ' Scans the rows already shown in GridGroupDis, comparing product-group and discount-group
        ' IDs case-insensitively. For example, "ABC" in group 5 blocks adding "abc" to group 5.
        For Each row As UltraGridRow In GridGroupDis.Rows
            If Pro_group_name.ToLower = row.Cells("s_ProGroupID").Value.ToString.ToLower _
                AndAlso cboGroupDis.Value.ToString.ToLower = row.Cells("s_DisGroupID").Value.ToString.ToLower Then
                ShowMsgMultiLang("Đã tồn tại nhóm hàng trong nhóm chiết khấu !", 876)
                GridGroupPro.PerformAction(UltraGridAction.EnterEditMode)
                Exit Sub
            End If
        Next
        ' The detail row stores the product group's s_ID from GridGroupPro together with the
        ' selected discount group's value.
        obj.s_ProGroupID = Pro_group_name
        obj.s_DisGroupID = cboGroupDis.Value
        If b.Save_Pr_DisGroupDetail(obj) Then
            GridGroupDis.DataSource = b.getListGroupDis_Detail(cboGroupDis.Value)
            GridGroupPro.DataSource = b.getListGroup()
        End If
    End Sub

    ''' <summary>
    ''' Deletes the selected link by its s_ID. With a group selected, the detail grid is reloaded
    ''' for that group; with no group selected, the row is removed from the grid locally instead.
    ''' </summary>
    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        If GridGroupDis.ActiveRow Is Nothing Then Exit Sub
        Dim r As UltraGridRow = GridGroupDis.ActiveRow
        If r IsNot Nothing AndAlso r.Index <> CType(-1, Double) Then Else Exit Sub
        If b.Del_Pr_DiscountGroup_Detail(r.Cells("s_ID").Value) Then
            If cboGroupDis.Value IsNot Nothing Then
                GridGroupDis.DataSource = b.getListGroupDis_Detail(cboGroupDis.Value)
            Else
                r.Delete()
            End If
            GridGroupPro.DataSource = b.getListGroup()
        End If
    End Sub

    ''' <summary>
    ''' Checks run in order: employee, group, cycle, group conflicts, commission, the min bound,
    ''' then max against min. The first failure shows a message, focuses the offending control and
    ''' exits, so nothing is saved until every check passes.
    ''' </summary>
    Private Sub btnAddDM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddDM.Click
        Dim row As DataRow
        If GridEmp.ActiveRow Is Nothing Then
            ShowMsgMultiLang("Chưa chọn nhân viên !", 877)
            GridEmp.Focus()
            Exit Sub
        End If
        If cboGroupDis2.Value Is Nothing Then
            ShowMsgMultiLang("Chưa chọn nhóm chiết khấu !", 875)
            cboGroupDis2.Focus()
            Exit Sub
        End If

        If cboCycle.Text = "" Then
            ShowMsgMultiLang("Chưa chọn chu kỳ chiết khấu !", 878)
            cboCycle.Focus()
            Exit Sub
        End If

        ' Conflict checks run only when the employee already has groups and the chosen group is
        ' not yet among them. Adding a further tier to an existing group skips the per-group
        ' comparison.
        Dim strEmpID As String = GridEmp.ActiveRow.Cells("s_ID").Value
        Dim tb1 As DataTable = b.getListDiscGroupEmp(strEmpID)
        If tb1 IsNot Nothing Then
            If tb1.Rows.Count() > 0 Then
                ' Single quotes are doubled so an ID containing an apostrophe does not break the
                ' DataTable.Select filter expression.
                Dim rowdeclares() As DataRow = tb1.Select("s_DiscountGroup_ID='" & cboGroupDis2.Value.ToString.Replace("'", "''") & "'")
                If rowdeclares.Length() = 0 Then
                    For Each row In tb1.Rows
                        ' A False result from checkDuplicateGroup for any of the employee's
                        ' existing groups is treated as a shared product group, and the add is
                        ' rejected.
                        If b.checkDuplicateGroup(row("s_DiscountGroup_ID"), cboGroupDis2.Value) = False Then
                            If m_Lang = 1 Then
                                ShowMsg("Nhóm chiết khấu số " & cboGroupDis2.Text & " có nhóm hàng trùng với nhóm chiết khấu đã tạo của nhân viên !", m_MsgCaption)
                            Else
                                ShowMsg(clsLang.getLang(m_Lang, 876), m_MsgCaption)
                            End If
                            Exit Sub
                        End If
                    Next
                End If
            End If
        End If

        ' The commission must be numeric and non-zero. The string is compared with 0 through VB's
        ' implicit numeric conversion.
        If Not IsNumeric(txtCommis.Text) Then
            ShowMsgMultiLang("Chưa chọn % hoa hồng !", 881)
            txtCommis.Focus()
            Exit Sub
        ElseIf txtCommis.Text = 0 Then
            ShowMsgMultiLang("Chưa chọn % hoa hồng !", 881)
            txtCommis.Focus()
            Exit Sub
        End If

        ' The employee's first tier (empty grid) only needs a non-zero minimum. Later tiers must
        ' continue from the highest max that getValMax returns for this employee, cycle and group.
        If GridEDiscount.Rows.Count() = 0 Then
            If txtDSMin.Text = 0 Then
                ShowMsgMultiLang("Định mức min phải lớn hơn(>)0 !", 882)
                txtDSMin.Focus()
                Exit Sub
            End If
        Else
            ' -1 skips the continuity checks, and 0 means an unlimited tier already exists, so no
            ' further tier can be added.
            Dim valMax As Double = b.getValMax(GridEmp.ActiveRow.Cells("s_ID").Value, cboCycle.SelectedIndex, cboGroupDis2.Value, txtSID_Edit.Text)
            If valMax <> -1 Then
                If valMax = 0 Then
                    ShowMsgMultiLang("Đã tồn tại định mức không giới hạn !", 883)
                    Exit Sub
                End If
                ' The min must be valMax or valMax+1. For example, with valMax 1000, a min of 1000
                ' or 1001 passes, while 999 or 1002 is rejected and the box is reset to 1001.
                If txtDSMin.Text < valMax OrElse txtDSMin.Text > valMax + 1 Then ' Kiem tra DM Min phai bang so Max cuoi cung +1
                    If m_Lang = 1 Then
                        ShowMsg("Định mức Min phải bắt đầu từ: " & valMax + 1 & "", m_MsgCaption)
                    Else
                        ShowMsg(clsLang.getLang(m_Lang, 884) & " " & valMax + 1 & "", m_MsgCaption)
                    End If
                    txtDSMin.Text = Format(valMax + 1, m_strFormatNum)
                    Exit Sub
                End If
            End If
        End If

        ' The max must be non-zero and not below the min. For example, min 1001 with max 500 is
        ' rejected, and so is max 0.
        If CDbl(txtDSMax.Text) < CDbl(txtDSMin.Text) OrElse txtDSMax.Text = 0 Then ' ko cho dinh muc MAX =0 va tranh truong hop Max =+1
            If m_Lang = 1 Then
                ShowMsg("Định mức Max không được nhỏ hơn định mức Min !", m_MsgCaption)
            Else
                ShowMsg(clsLang.getLang(m_Lang, 885), m_MsgCaption)
            End If
            txtDSMax.Select()
            Exit Sub
        End If

        ' A blank txtSID_Edit saves a new tier with an empty s_ID; otherwise its text is used as
        ' the ID of an existing tier. The same test picks the "new" or "edit" wording of the event
        ' log text.
        Dim objM As New MPR_EDiscount
        objM.s_ID = ""
        If txtSID_Edit.Text.Trim <> "" Then objM.s_ID = txtSID_Edit.Text
        objM.s_EmployeeID = GridEmp.ActiveRow.Cells("s_ID").Value
        objM.i_cycleID = cboCycle.SelectedIndex
        objM.s_DiscountGroup_ID = cboGroupDis2.Value
        objM.f_MinDis = txtDSMin.Text
        objM.f_MaxDis = txtDSMax.Text
        objM.f_PerDis = txtCommis.Text
        Dim strEvent As String = ""
        If objM.s_ID = "" Then
            If m_Lang = 1 Then
                strEvent = "Thêm mới định mức chiết khấu có mã '" & objM.s_DiscountGroup_ID & "'"
            Else
                strEvent = clsLang.getLangEvent(m_Lang, 17) & "(" & objM.s_DiscountGroup_ID & ")"
            End If
        Else
            If m_Lang = 1 Then
                strEvent = "Hiệu chỉnh định mức chiết khấu có mã '" & objM.s_DiscountGroup_ID & "'"
            Else
                strEvent = clsLang.getLangEvent(m_Lang, 18) & "(" & objM.s_DiscountGroup_ID & ")"
            End If
        End If

        ' The event is logged only after SavePR_EDiscount succeeds, so a failed save leaves no log
        ' entry.
        If Not b.SavePR_EDiscount(objM) Then
            ShowMsg(m_SaveDataError, m_MsgCaption)
            Exit Sub
        End If
        UpdateEvent(m_UIDLogin, strEvent, TypeEvents.Insert, "", "")
        txtSID_Edit.Text = ""
        ' Reloads every tier, then filters the view to the selected employee. The filter is
        ' cleared first so no earlier filter stays in effect.
        tbED = b.getListEDiscount()
        tbED.DefaultView.RowFilter = Nothing
        tbED.DefaultView.RowFilter = "s_EmployeeID='" & GridEmp.ActiveRow.Cells("s_ID").Value.ToString.Replace("'", "''") & "'"
        GridEDiscount.DataSource = tbED
        ' Prepares the next tier: a saved max of 5000 makes the next min 5001, resets the max to 0
        ' and puts the cursor in the commission box.
        If txtDSMax.Text <> 0 Then
            txtDSMin.Text = txtDSMax.Text + 1
            txtDSMax.Text = 0
            txtCommis.Focus()
            txtCommis.SelectAll()
        End If
    End Sub

    ''' <summary>
    ''' Repeats the post-save reload. It needs GridEmp.ActiveRow to be set, because its s_ID builds
    ''' the row filter.
    ''' </summary>
    Private Sub RefreshGrid()
        txtSID_Edit.Text = ""
        tbED = b.getListEDiscount()
        tbED.DefaultView.RowFilter = Nothing
        tbED.DefaultView.RowFilter = "s_EmployeeID='" & GridEmp.ActiveRow.Cells("s_ID").Value.ToString.Replace("'", "''") & "'"
        GridEDiscount.DataSource = tbED
    End Sub

    ''' <summary>
    ''' Enter (13) is passed through untouched so KeyUp can move focus. Other keys go to
    ''' clsu.UltraTextBox_KeyPress, and the keystroke is swallowed if KeyAscii comes back as 0.
    ''' </summary>
    Private Sub txtCommis_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCommis.KeyPress
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        If KeyAscii <> 13 Then
            clsu.UltraTextBox_KeyPress(KeyAscii, txtCommis)
            If KeyAscii = 0 Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub txtCommis_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCommis.KeyUp
        If e.KeyCode = Keys.Enter Then txtDSMin.Focus()
    End Sub

    ''' <summary>
    ''' An empty commission box becomes 0 on leave, so the later IsNumeric check fails with the
    ''' "choose commission" message instead of a conversion error.
    ''' </summary>
    Private Sub txtCommis_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCommis.Leave
        If txtCommis.Text = "" Then txtCommis.Text = 0
    End Sub

    Private Sub txtCommis_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCommis.ValueChanged
    End Sub

    Private Sub txtDSMax_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDSMax.KeyPress
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        If KeyAscii <> 13 Then
            clsu.UltraTextBox_KeyPress(KeyAscii, txtDSMax)
            If KeyAscii = 0 Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub txtDSMax_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDSMax.KeyUp
        If e.KeyCode = Keys.Enter Then btnAddDM.Focus()
    End Sub


    ''' <summary>
    ''' An empty max becomes 0 before formatting, which the add check then rejects as a zero max.
    ''' </summary>
    Private Sub txtDSMax_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDSMax.Leave
        If txtDSMax.Text = "" Then txtDSMax.Text = 0
        clsu.UltraTextBox_LostFocus(sFormat, txtDSMax)
    End Sub

    Private Sub txtDSMax_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDSMax.ValueChanged
        clsu.UltraTextBox_Change(sFormat, txtDSMax)
    End Sub

    Private Sub txtDSMin_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDSMin.KeyPress

        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        If KeyAscii <> 13 Then
            clsu.UltraTextBox_KeyPress(KeyAscii, txtDSMin)
            If KeyAscii = 0 Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub txtDSMin_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDSMin.KeyUp
        If e.KeyCode = Keys.Enter Then txtDSMax.Focus()
    End Sub


    ''' <summary>
    ''' An empty min defaults to 1 rather than 0, so a first tier passes the non-zero minimum check.
    ''' </summary>
    Private Sub txtDSMin_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDSMin.Leave
        If txtDSMin.Text = "" Then txtDSMin.Text = 1
        clsu.UltraTextBox_LostFocus(sFormat, txtDSMin)
    End Sub

    Private Sub txtDSMin_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDSMin.ValueChanged
        clsu.UltraTextBox_Change(sFormat, txtDSMin)
    End Sub

    ''' <summary>
    ''' The toolbar delete reuses btnDelDisGroup's handler, so both share the same referenced-group
    ''' guard.
    ''' </summary>
    Private Sub T_Del_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Del.Click
        btnDelDisGroup.PerformClick()
    End Sub

    ''' <summary>
    ''' Deletes one tier of the selected employee, cycle and group after a yes/no confirmation. The
    ''' event is logged and the grid row removed only after Del_Pr_EDiscount succeeds.
    ''' </summary>
    Private Sub T_Del2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Del2.Click
        If GridEDiscount.ActiveRow Is Nothing Then Exit Sub
        Dim r As UltraGridRow = GridEDiscount.ActiveRow
        If r IsNot Nothing AndAlso r.Index <> CType(-1, Double) Then Else Exit Sub

        Dim tb As DataTable = b.getList(CType(r.Cells("s_EmployeeID").Value, String), CType(r.Cells("i_CycleID").Value, Integer), CType(r.Cells("s_DiscountGroup_ID").Value, String))
        If tb IsNot Nothing Then
            ' Blocks deleting a middle tier: one whose f_MaxDis lies strictly between the values
            ' in the last and first rows returned by getList. For example, with first 10000 and
            ' last 1000, deleting 5000 is refused, while 1000 or 10000 may be deleted.
            If CDbl(IsNull(r.Cells("f_MaxDis").Value, 0)) > CDbl(IsNull(tb.Rows(tb.Rows.Count() - 1)("f_MaxDis"), 0)) AndAlso CDbl(IsNull(r.Cells("f_MaxDis").Value, 0)) < CDbl(IsNull(tb.Rows(0)("f_MaxDis"), 0)) Then
                If m_Lang = 1 Then
                    ShowMsg("Đây là Định mức nằm ở khoảng giữa, bạn không được phép xóa." & vbCrLf & "Nếu muốn thay đổi chỉ có thể xóa Định mức Đầu hoặc Định mức Cuối", m_MsgCaption)
                Else
                    ShowMsg(clsLang.getLang(m_Lang, 888) & vbCrLf & clsLang.getLang(m_Lang, 889), m_MsgCaption)
                End If
                Exit Sub
            End If

        End If

        Dim strmess As String = ""
        If m_Lang = 1 Then
            strmess = "Có chắc muốn xóa định mức: (" & r.Cells("f_MinDis").Value & " - " & r.Cells("f_MaxDis").Value & ")"
        Else
            strmess = clsLang.getLang(m_Lang, 890) & " (" & r.Cells("f_MinDis").Value & " - " & r.Cells("f_MaxDis").Value & ")"
        End If
        If ShowMsgYesNo(strmess, m_MsgCaption) = Windows.Forms.DialogResult.No Then Exit Sub
        If Not b.Del_Pr_EDiscount(r.Cells("s_ID").Value) Then
            ShowMsg(m_DelErrorOneItems, m_MsgCaption)
            Exit Sub
        End If
        Dim strEvent As String = ""
        If m_Lang = 1 Then
            strEvent = "Xóa định mức chiết khấu có mã '" & r.Cells("s_DiscountGroup_ID").Value & "'"
        Else
            strEvent = clsLang.getLangEvent(m_Lang, 19) & "(" & r.Cells("s_DiscountGroup_ID").Value & ")"
        End If
        UpdateEvent(m_UIDLogin, strEvent, TypeEvents.Delete, "", "")
        ' The row is removed from the grid directly instead of reloading the list.
        r.Delete()
    End Sub
#End Region

End Class
