' Event handlers for a sales-by-employee report form that fill its filter pickers: customer,
' customer group, product group, employee, branch and product. Find buttons open lookup dialogs,
' take back an ID string, and write it into the matching combo after making sure that combo's
' DataTable holds it. Link labels switch a combo between showing codes and names. A branch change
' reloads product groups through LoadGroup, a group change reloads products through LoadProduct,
' and the product list is first loaded when the product combo gains focus.
Imports TorbeVia.BLL
Partial Public Class FrmReportOfEmployeeSale
    Inherits System.Windows.Forms.Form

    Private Sub btnFinCustomer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFinCustomer.Click

        Dim filter As String = ""
        Dim s_Return As String
        ' The selected customer group, if any, is passed to the lookup dialog as its filter.
        If Not cboObjectGroup.Value Is Nothing Then filter = CStr(cboObjectGroup.Value)
        Dim frm As New FrmObject
        frm.tbManager.Visible = False
        ' An empty return string is treated as no selection, and the combo is then left alone.
        s_Return = frm.ShowDialog(True, 1, filter, False)
        If s_Return <> "" Then
            ' If the customer combo was never bound, bind it first, filtered by the current group,
            ' so that the ID can be looked up below.
            If CmbObject.DataSource Is Nothing Then
                If cboObjectGroup.Value Is Nothing Then
                    LoadObject("")
                Else
                    LoadObject(CStr(cboObjectGroup.Value))
                End If
            End If
            Dim dtCustomer As DataTable = CmbObject.DataSource
            If Not dtCustomer Is Nothing Then
                ' Single quotes are doubled so the ID stays valid in the Select expression, for
                ' example O'Brien becomes O''Brien.
                Dim rows() As DataRow = dtCustomer.Select("s_ID='" & s_Return.Replace("'", "''") & "'")
                ' If the chosen customer is not in the group-filtered list, the list is reloaded
                ' with an empty group argument before the value is set.
                If rows.Length = 0 Then
                    LoadObject("")
                End If
                CmbObject.Value = s_Return
            End If
        End If
    End Sub
    Private Sub LinkNhomKH_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkNhomKH.LinkClicked
        ' Clicks are ignored while the group combo is disabled.
        If Not cboObjectGroup.Enabled Then Exit Sub

        ' Each click flips the label text and switches the combo between the code column and the
        ' name column; any other label text leaves both unchanged.
        Select Case LinkNhomKH.Text
            Case "Nhóm KH"
                LinkNhomKH.Text = "Mã nhóm"
                cboObjectGroup.DisplayMember = "s_ObjectGroup_ID"
            Case "Mã nhóm"
                LinkNhomKH.Text = "Nhóm KH"
                cboObjectGroup.DisplayMember = "s_Name"

        End Select
    End Sub

    Private Sub btnFinNhomKH_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFinNhomKH.Click
        Dim bGroup As New BObjectGroups
        Dim dt As DataTable

        ' The group list is fetched again before the dialog opens, and the dialog is not shown at
        ' all when no groups exist.
        dt = bGroup.getList()

        cboObjectGroup.DataSource = dt
        If cboObjectGroup.Rows.Count = 0 Then Exit Sub
        Dim frmGroup As New FrmObjectGroup
        frmGroup.tbManager.Visible = False
        Dim sID As String = frmGroup.ShowDialog(True)
        ' Text typed into the combo that matches no row is cleared.
        If Not cboObjectGroup.IsItemInList() Then
            cboObjectGroup.Value = ""
        End If
        If sID <> "" Then
            Dim rows() As DataRow = CType(cboObjectGroup.DataSource, DataTable).Select("s_ID='" & sID.Replace("'", "''") & "'")
            If rows.Length = 0 Then
                cboObjectGroup.DataSource = dt
            End If
            cboObjectGroup.Value = sID
        Else
            ' With no selection, the combo is rebound to a fresh fetch of the group list.
            cboObjectGroup.DataSource = bGroup.getList()
        End If
        cboObjectGroup.Focus()
    End Sub
    Private Sub btnFinNhomHang_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFinNhomHang.Click
        ' Lookup is skipped while the all-groups box ChAllG is checked.
        If ChAllG.Checked Then Exit Sub
        Dim bGroup As New BProductGroup
        Dim dt As DataTable

        dt = bGroup.getList()
        cmbGroup.DataSource = dt
        If cmbGroup.Rows.Count = 0 Then Exit Sub
        Dim frmGroup As New FrmProductGroup
        frmGroup.tbManager.Visible = False
        Dim sID As String = frmGroup.ShowDialog(True)
        If Not cmbGroup.IsItemInList() Then
            cmbGroup.Value = ""
        End If
        If sID <> "" Then
            Dim rows() As DataRow = CType(cmbGroup.DataSource, DataTable).Select("s_ID='" & sID.Replace("'", "''") & "'")
            If rows.Length = 0 Then
                cmbGroup.DataSource = dt
            End If
            cmbGroup.Value = sID
        Else
            cmbGroup.DataSource = bGroup.getList()
        End If
        cmbGroup.Focus()
    End Sub

    Private Sub LinkNhanVien_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkNhanVien.LinkClicked
        If Not CmbEmployee.Enabled Then Exit Sub
        Select Case LinkNhanVien.Text
            Case "Nhân viên"
                LinkNhanVien.Text = "Mã NV"
                CmbEmployee.DisplayMember = "s_Employee_ID"
            Case "Mã NV"
                LinkNhanVien.Text = "Nhân viên"
                CmbEmployee.DisplayMember = "s_Name"

        End Select
    End Sub

    Private Sub btnFinNhanVien_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFinNhanVien.Click
        ' Lookup is skipped while the all-employees box is checked.
        If chAll.Checked Then Exit Sub
        Dim frm As New FrmEmployee
        frm.tbManager.Visible = False
        Dim s_Return As String = frm.ShowDialog(True, True)
        ' Typed text that matches no employee is cleared even when the dialog is cancelled.
        If Not CmbEmployee.IsItemInList() Then
            CmbEmployee.Value = ""
        End If
        If s_Return <> "" Then
            CmbEmployee.Value = s_Return
            CmbEmployee.Focus()
        End If

    End Sub

    '=======================================================================
    '08-05-2007
    'Viết thủ tục thay đổi ngày lập báo cáo
    '=======================================================================
    Private Sub Changed_Date()
        ' Period layout is not changed while f_XemTrongNgay is set.
        If f_XemTrongNgay = True Then
            Exit Sub
        End If
        If (Me.lstFunc.SelectedValue Is Nothing) Then Return

        ' Only report function 1196 gets a single period picker: the end date is hidden, the start
        ' date is reset to now, and the label and format follow the cycle index.
        If lstFunc.SelectedValue = 1196 Then
            tbDenNgay.Visible = False
            dtTo.Visible = False
            dtFrom.Value = Now
            Select Case cboCycle.SelectedIndex
                Case 0
                    lbTuNgay.Text = "Tháng"
                    dtFrom.CustomFormat = "MM/yyyy"
                Case 1
                    lbTuNgay.Text = "Quý"
                    ' Index 1 reuses the month/year format of index 0, so the user picks one month
                    ' and a notice is shown about what it stands for.
                    dtFrom.CustomFormat = "MM/yyyy"
                    ShowMsg("Hãy chọn 1tháng đại diện cho Quý bạn muốn chọn", "Thông báo")
                Case 2
                    lbTuNgay.Text = "Năm"
                    dtFrom.CustomFormat = "yyyy"
            End Select
        End If
    End Sub

    Private Sub cboCycle_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCycle.ValueChanged
        Changed_Date()
    End Sub

    Private Sub cbobranch_InitializeLayout_1(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cbobranch.InitializeLayout
        Dim i As Integer
        ' Every column is hidden first, so only s_Name shows in the branch dropdown.
        For i = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns.Item(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
    End Sub
    Private Sub cbobranch_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbobranch.ValueChanged
        LoadGroup()
    End Sub

    Private Sub LoadGroup()
        ' With no branch selected, "-" is passed to getList2 as the branch ID.
        Dim pBranchID As String = "-"
        If Not cbobranch.Value Is Nothing Then pBranchID = CStr(cbobranch.Value)
        Dim bGroup As New BProductGroup
        Dim dt As DataTable
        Dim r As DataRow
        Dim j As Integer
        cmbGroup.ValueMember = "s_ID"
        cmbGroup.DisplayMember = "s_Name"
        dt = bGroup.getList2(pBranchID)
        '---Them dong tat ca vao dau
        j = (If((dt Is Nothing) OrElse (dt.Rows.Count <= 1), 0, 1))
        If j <> 0 Then
            r = dt.NewRow
            r("s_ID") = ""
            r("s_Name") = m_SelectAll
            dt.Rows.InsertAt(r, 0)
        End If
        '---------------------------------
        cmbGroup.DataSource = dt
        ' The first row, which is the select-all row when one was added, is made active; an empty
        ' list clears the value.
        If cmbGroup.Rows.Count > 0 Then
            cmbGroup.Rows(0).Activated = True
        Else
            cmbGroup.Value = Nothing
        End If
    End Sub

    Private Sub LoadProduct()
        ' Unlike LoadGroup, a missing branch is passed as an empty string here.
        Dim pBranchID As String = ""
        If Not cbobranch.Value Is Nothing Then pBranchID = CStr(cbobranch.Value)
        Dim groupid As String = ""
        If Not cmbGroup.Value Is Nothing Then groupid = CStr(cmbGroup.Value)
        Dim dt As DataTable
        cmbProduct.ValueMember = "s_ID"
        cmbProduct.DisplayMember = "s_Name"
        dt = DanhSachHangHoaReport(OptionAddOrNew.SelectAll, groupid, pBranchID)
        cmbProduct.ValueMember = "s_ID"
        cmbProduct.DisplayMember = "s_Name"
        cmbProduct.DataSource = dt
        If cmbProduct.Rows.Count > 0 Then
            cmbProduct.Rows(0).Activated = True
        End If
    End Sub

    Private Sub bntMultiEmp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntMultiEmp.Click
        If bntMultiEmp.Text = "..." Then
            Dim frmOption As New frmOptionSelectEmployee
            ' The combo is locked only when ShowForm returns True; otherwise the button and flags
            ' stay as they were.
            Dim flag As Boolean = frmOption.ShowForm()
            If flag Then
                IsOptionEmp = flag
                ' The button text doubles as the mode marker: "..." means single-employee mode and
                ' "XXX" means the option list is active, and the next click restores single mode.
                bntMultiEmp.Text = "XXX"
                cls.IsEmpSelectOption = True
                CmbEmployee.Enabled = False
                chAll.Enabled = False
            End If
        Else
            cls.IsEmpSelectOption = False
            bntMultiEmp.Text = "..."
            IsOptionEmp = False
            CmbEmployee.Enabled = True
            chAll.Enabled = True
        End If
    End Sub

    Private Sub cmbProduct_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbProduct.Enter
        ' The product list is loaded lazily on first focus and is not refetched on later entries.
        If Me.cmbProduct.DataSource Is Nothing Then
            LoadProduct()
        End If
    End Sub

    Private Sub cmbProduct_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbProduct.InitializeLayout
        Dim i As Integer
        For i = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns.Item(i).Hidden = True
        Next
        ' AutoFit is turned off so that the fixed widths of 150 and 300 for code and name hold.
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.None
        e.Layout.Bands(0).Columns("s_Product_ID").Hidden = False
        e.Layout.Bands(0).Columns("s_Name").Hidden = False

        e.Layout.Bands(0).Columns("s_Product_ID").Width = 150
        e.Layout.Bands(0).Columns("s_Name").Width = 300

    End Sub

    Private Sub cmbGroup_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbGroup.ValueChanged
        ' Products are not reloaded until fPageLoad is set, so group changes made during form
        ' setup do not trigger a fetch.
        If Not fPageLoad Then Exit Sub
        LoadProduct()
    End Sub

End Class
