' Sets up a totals report form. On load it colors the form, fills the branch, employee,
' object-group, product-line and store pickers, lists the report functions whose FormName contains
' "Total", and defaults the date range to the current month. It then applies permissions and, when
' m_Lang is not 1, translated captions. The pickers depend on each other: the group picker's value
' drives LoadProduct, which also reads the branch picker, and LoadObject reads the object-group
' picker. fPageLoad, set at the end of LoadInfoReport, stops cmbGroup_ValueChanged from reloading
' products while the pickers are still being bound. Progress is shown in a shared frmP window,
' which ProgressRefresh repaints from another thread while `thread` runs.
Imports TorbeVia.BLL
Imports TorbeVia.Model
Partial Public Class frmReportOfTotal
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows any message raised by the cls object's _errorRaise event as a critical, OK-only
    ''' message box.
    ''' </summary>
    Private Sub cls__errorRaise(ByVal messege As String) Handles cls._errorRaise
        MsgBox(messege, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
    End Sub

#Region "Events"
    Private Sub frmReportOfTotal_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
    End Sub
    ''' <summary>
    ''' Releases the form's memory use through ClearMemoryUses once the form has closed.
    ''' </summary>
    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ClearMemoryUses()
    End Sub

    ''' <summary>
    ''' Wired to KeyDown even though its name says KeyUp. F5 and Ctrl+P call PerformClick so that
    ''' the buttons' own Click handlers run and their logic is not duplicated here. Ctrl+L opens the
    ''' caption translation editor.
    ''' </summary>
    Private Sub frmReportOfTotal_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then
            bntRefresh.PerformClick()
        End If
        If e.Control Then
            If e.KeyCode = Keys.P Then
                bntPrint.PerformClick()
            End If
            If e.KeyCode = Keys.L Then
                FormatLang()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Order matters here: the pickers must be bound before the dates are set, and Security runs
    ''' after the month default so that its same-day restriction can overwrite those dates. m_isLoad
    ''' is set last.
    ''' </summary>
    Private Sub frmReportOfTotal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BackColor = m_sysColor
        lstFunc.BackColor = m_sysColor
        cmbUnit.SelectedIndex = 0
        LoadInfoReport()
        AddReportFunc()
        ' Gives the first day of the current month, keeping the time of day. For example, on the
        ' 17th, AddDays(1 - 17) = AddDays(-16) lands on the 1st.
        dtFrom.Value = Now.AddDays(1 - Now.Day)
        dtTo.Value = Now

        Security()
        If m_Lang <> 1 Then
            'format english
            LoadLang()
        End If
        ' Takes the window caption from UltraLabel1 after LoadLang, so the title matches the
        ' translated label.
        Me.Text = UltraLabel1.Text
        m_isLoad = True

    End Sub

    ''' <summary>
    ''' Rebuilds the layout choices for the report selected in lstFunc. Only IDs 2029 and 2032 add
    ''' options: two for 2029 and three for 2032. Any other ID leaves the list empty.
    ''' </summary>
    Private Sub CreateCboTypeReport()
        CboTypeReport.Items.Clear()
        Select Case lstFunc.SelectedValue
            Case 2029 'Tồn kho hàng hóa
                CboTypeReport.Items.Add("Chi tiết")
                CboTypeReport.Items.Add("Tổng hợp")
            Case 2032 'Chi tiết tồn kho hàng hóa
                CboTypeReport.Items.Add("Mẫu 1")
                CboTypeReport.Items.Add("Mẫu 2")
                CboTypeReport.Items.Add("Mẫu 3")
        End Select
        CboTypeReport.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Loads the rights for function 59 into the f_Sec flags. U enables the picture and open-file
    ''' labels, and R enables print and refresh.
    ''' </summary>
    Private Sub Security()
        Dim rowF As MFuncRight = getPermitFunc(m_UIDLogin, 59)

        f_SecE = rowF.U
        f_SecA = rowF.A
        f_SecD = rowF.D
        f_SecR = rowF.R

        'Set permission
        lblPicvidu.Enabled = f_SecE
        lblOpenfile.Enabled = f_SecE


        bntPrint.Enabled = f_SecR
        bntRefresh.Enabled = f_SecR

        ' The admin check lowercases the login first, so "Admin" and "ADMIN" also skip the
        ' function 112 date lock.
        If m_UIDLogin.ToLower <> "admin" Then
            rowF = getPermitFunc(m_UIDLogin, 112)
            f_XemTrongNgay = rowF.R
            If f_XemTrongNgay Then
                ' When function 112 grants R, both dates are fixed to the server's date rather
                ' than the local clock, and the pickers are disabled so the range cannot be
                ' widened.
                dtFrom.Value = ngayserver()
                dtTo.Value = dtFrom.Value
                dtFrom.Enabled = False
                dtTo.Enabled = False
            End If
        End If
    End Sub

    Private Sub LoadLang()
        clsLang.FormatLang(m_Lang, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
    End Sub
    Private Sub FormatLang()
        Dim f As New FrmFormatLangForm(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
        f.Show()
    End Sub
    ''' <summary>
    ''' Reuses one FrmProcess instance, creating it on first use. The explicit Refresh paints the
    ''' window immediately, before the calling code keeps the UI thread busy.
    ''' </summary>
    Private Sub ShowProgress(ByVal strTitle As String)
        If frmP Is Nothing Then frmP = New FrmProcess
        frmP.Owner = Me
        frmP.StartPosition = FormStartPosition.CenterScreen
        frmP.Title = strTitle
        frmP.Show()
        frmP.Refresh()
    End Sub
    ''' <summary>
    ''' Meant to run off the UI thread. While `thread` is in the Running state, it posts a repaint
    ''' of frmP every 200 ms. The loop ends as soon as the state is anything else, such as Stopped
    ''' or WaitSleepJoin. Any exception ends the loop without a message.
    ''' </summary>
    Private Sub ProgressRefresh()
        Try
            While (Not thread Is Nothing AndAlso thread.ThreadState = Threading.ThreadState.Running)
                If Not frmP Is Nothing Then
                    ' Uses BeginInvoke because frmP's controls must be repainted on the thread
                    ' that created them, and this loop runs on a different thread.
                    frmP.BeginInvoke(New MethodInvoker(AddressOf frmP.Refresh))
                    Threading.Thread.Sleep(200)
                End If
            End While
        Catch ex As Exception
        End Try
    End Sub
#End Region


#Region "Functions"
    ''' <summary>
    ''' For the branch, object-group, product-line and store lists, this inserts an extra row at
    ''' index 0 whose s_ID is empty and whose name is m_SelectAll, then binds the table. The
    ''' employee list is bound as DanhsachNhanvien returns it.
    ''' </summary>
    Sub LoadInfoReport()
        Dim dt As DataTable = New BBranchProduct().getList()
        Dim row As DataRow = dt.NewRow()
        row("s_ID") = ""
        row("s_Name") = m_SelectAll
        dt.Rows.InsertAt(row, 0)
        cbobranch.DisplayMember = "s_Name"
        cbobranch.ValueMember = "s_ID"
        cbobranch.DataSource = dt
        ' Activates row 0, which is the inserted m_SelectAll row.
        If cbobranch.Rows.Count > 0 Then cbobranch.Rows(0).Activated = True

        'Nhân viên
        Dim clse As New BEmployees
        cboEmployee.ValueMember = "s_ID"
        cboEmployee.DisplayMember = "s_Name"
        dt = DanhsachNhanvien(True, AddTypeEmp.SelectAll, "")
        cboEmployee.DataSource = dt

        'Nhóm đối tượng
        Dim cls As New BObjectGroups
        cboObjectGroup.ValueMember = "s_ID"
        cboObjectGroup.DisplayMember = "s_Name"
        dt = cls.getListByUser(m_UIDLogin)
        row = dt.NewRow
        row("s_ID") = ""
        row("s_Name") = m_SelectAll
        dt.Rows.InsertAt(row, 0)
        cboObjectGroup.DataSource = dt

        'Setting load default nhom kh
        If Not My.Settings.GroupObjReportOfTotal Is Nothing AndAlso My.Settings.GroupObjReportOfTotal <> "" Then
            Dim rows As DataRow()
            ' Doubles any apostrophe in the saved ID so that it cannot break the quoted
            ' DataTable.Select expression.
            rows = dt.Select("s_ID='" & My.Settings.GroupObjReportOfTotal.Replace("'", "''") & "'")
            If rows.Length > 0 Then
                ' Restores the saved group only if it still exists. Otherwise it activates row 1,
                ' the first real group after the inserted row, or falls back to row 0 when the
                ' inserted row is the only one.
                cboObjectGroup.Value = My.Settings.GroupObjReportOfTotal
            Else
                If cboObjectGroup.Rows.Count > 1 Then
                    cboObjectGroup.Rows(1).Activated = True
                Else
                    cboObjectGroup.Rows(0).Activated = True
                End If
            End If
        Else
            If cboObjectGroup.Rows.Count > 1 Then
                cboObjectGroup.Rows(1).Activated = True
            Else
                cboObjectGroup.Rows(0).Activated = True
            End If
        End If


        'Ngành hàng
        dt = New BBranchProduct().getList()
        ' The product-line and store tables are checked for Nothing before the extra row is added;
        ' when a table is Nothing, its picker is left unbound.
        If Not dt Is Nothing Then
            row = dt.NewRow()
            row("s_ID") = ""
            row("s_Name") = m_SelectAll
            dt.Rows.InsertAt(row, 0)
            cboNganh.DisplayMember = "s_Name"
            cboNganh.ValueMember = "s_ID"
            cboNganh.DataSource = dt
            If cboNganh.Rows.Count > 0 Then cboNganh.Rows(0).Activated = True
        End If

        'Kho hang
        dt = New BLs_Store().getList()
        If Not dt Is Nothing Then
            row = dt.NewRow()
            row("s_ID") = ""
            row("s_Name") = m_SelectAll
            dt.Rows.InsertAt(row, 0)
            cboStore.ValueMember = "s_ID"
            cboStore.DisplayMember = "s_Name"
            cboStore.DataSource = dt
            If cboStore.Rows.Count > 0 Then cboStore.Rows(0).Activated = True
        End If
        ' fPageLoad is set only after every picker is bound, so that cmbGroup_ValueChanged ignores
        ' values that change during binding.
        FillComboChinhanh_Report(cboCN)
        fPageLoad = True
    End Sub
    ''' <summary>
    ''' Binds the report list to cls.AddReportFunc, translating names first when m_Lang is not 1.
    ''' Only rows whose FormName contains "Total" are shown. IDs 1157 and 1158 are hidden unless a
    ''' file named viewrptsupplier.txt exists in the current working directory, since the relative
    ''' path is resolved there.
    ''' </summary>
    Private Sub AddReportFunc()
        Me.lstFunc.DisplayMember = "Name"
        Me.lstFunc.ValueMember = "ID"
        Dim dt As DataTable = cls.AddReportFunc
        If Not dt Is Nothing Then
            If m_Lang <> 1 Then
                'FORMAT english
                clsLang.FormatReport(dt, 2)
            End If
            If System.IO.File.Exists("viewrptsupplier.txt") Then
                dt.DefaultView.RowFilter = "FormName like '%Total%'"
            Else
                dt.DefaultView.RowFilter = "FormName like '%Total%' AND ID not in(1157,1158)"
            End If


            ' The list shows the table's DefaultView, so the RowFilter set above applies to what
            ' is displayed.
            lstFunc.DataSource = dt
        End If

    End Sub
    Private Function getFilterGroupProduct() As String
        Return ""
    End Function

    ''' <summary>
    ''' Re-filters the product picker's rows after its dropdown closes, passing
    ''' getFilterGroupProduct as the filter.
    ''' </summary>
    Private Sub cmbProduct_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbProduct.AfterCloseUp
        FilterOwnerCombo_CloseUp(cmbProduct, getFilterGroupProduct)
    End Sub

    ''' <summary>
    ''' Shows only the product code and name columns. Setting AutoFitStyle to None keeps the fixed
    ''' widths of 150 and 300 from being stretched. The layout is skipped while nothing is bound.
    ''' </summary>
    Private Sub cmbProduct_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbProduct.InitializeLayout
        If cmbProduct.DataSource Is Nothing Then
            Exit Sub
        End If
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.None
        e.Layout.Bands(0).Columns("s_Product_ID").Hidden = False
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_Product_ID").Width = 150
        e.Layout.Bands(0).Columns("s_Name").Width = 300
    End Sub


    Private Sub CmbObject_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbObject.AfterCloseUp
        FilterOwnerCombo_CloseUp(CmbObject, "")
    End Sub

    Private Sub CmbObject_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles CmbObject.InitializeLayout

        ' fCmbObject makes this layout run once, so rebinding through LoadObject does not redo it.
        If fCmbObject Then
            Exit Sub
        End If
        fCmbObject = True
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.None
        e.Layout.Bands(0).Columns("s_Object_ID").Hidden = False
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_Object_ID").Width = 150
        e.Layout.Bands(0).Columns("s_Name").Width = 300
    End Sub

    Private Sub cmbGroup_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbGroup.AfterCloseUp
        FilterOwnerCombo_CloseUp(cmbGroup, "")
    End Sub

    ''' <summary>
    ''' Hides every column except group code and name, which are auto-sized.
    ''' </summary>
    Private Sub cmbGroup_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbGroup.InitializeLayout
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_ProductGroup_ID").Hidden = False
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_ProductGroup_ID").PerformAutoResize(4)
        e.Layout.Bands(0).Columns("s_Name").PerformAutoResize(4)
    End Sub

    ''' <summary>
    ''' Enter moves focus to the product picker. Any other key opens the dropdown if it is closed
    ''' and re-filters the list. Escape also clears the typed text first. Arrow keys leave the
    ''' filter alone so the user can move through the rows.
    ''' </summary>
    Private Sub cmbGroup_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbGroup.KeyUp
        If e.KeyCode = Keys.Enter Then
            cmbProduct.Focus()
        Else
            If Not cmbGroup.IsDroppedDown Then
                cmbGroup.ToggleDropdown()
            End If
            Select Case e.KeyCode
                Case Keys.Back, Keys.Delete
                    FilterOwnerCombo(cmbGroup, "")
                Case Keys.Escape
                    cmbGroup.Text = ""
                    FilterOwnerCombo(cmbGroup, "")
                Case Keys.Left, Keys.Up, Keys.Right, Keys.Down
                    'Do nothing
                Case Else
                    FilterOwnerCombo(cmbGroup, "")
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Typed text that matches no row raises a warning and returns focus, so the user cannot leave
    ''' the picker with unmatched text. Empty text is accepted.
    ''' </summary>
    Private Sub cmbGroup_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbGroup.Validated
        If cmbGroup.SelectedRow Is Nothing AndAlso Not cmbGroup.Text.Trim = "" Then
            MessageBox.Show("Nhóm hàng " & My.Resources.ResBMS.Info, "TorbeVia", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            cmbGroup.Focus()
        Else
        End If
    End Sub
    ''' <summary>
    ''' Binds the unit list for ProID. It activates the first unit, or clears the text when the
    ''' product has no units.
    ''' </summary>
    Private Sub LoadUnit(ByVal ProID As String)
        cmbUnitExt.ValueMember = "s_Product_ID"
        cmbUnitExt.DisplayMember = "s_Unit"
        cmbUnitExt.DataSource = clp.getListUnit(ProID)
        If cmbUnitExt.Rows.Count > 0 Then
            cmbUnitExt.Rows(0).Activated = True
        Else
            cmbUnitExt.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Needs a group value and exits silently without one. The branch is optional and is passed as
    ''' an empty string when none is chosen.
    ''' </summary>
    Private Sub LoadProduct()
        Dim strBr As String = ""
        If Not Me.cbobranch.Value Is Nothing Then strBr = CType(cbobranch.Value, String)
        If Me.cmbGroup.Value Is Nothing Then
            Exit Sub
        Else
            Dim grID As String = CType(cmbGroup.Value, String)
            Me.cmbProduct.ValueMember = "s_ID"
            Me.cmbProduct.DisplayMember = "s_Name"
            Dim dt As DataTable = ModMain.DanhSachHangHoaReport(OptionAddOrNew.None, grID, strBr)
            Me.cmbProduct.ValueMember = "s_ID"
            Me.cmbProduct.DisplayMember = "s_Name"
            Me.cmbProduct.DataSource = dt
            ' Activates the first product, or clears the value when the group and branch return no
            ' products.
            If cmbProduct.Rows.Count > 0 Then
                cmbProduct.Rows(0).Activated = True
            Else
                cmbProduct.Value = Nothing
            End If
        End If
    End Sub
    ''' <summary>
    ''' Binds customers when iType is 1 and suppliers when it is 2, limited to the chosen object
    ''' group. Any other iType binds Nothing. The extra m_SelectAll row is added only when there are
    ''' two or more rows, so a single match shows on its own. FilterObject runs on the new list.
    ''' </summary>
    Private Sub LoadObject(ByVal iType As Integer)
        Dim strObjGroup As String = ""
        If Not cboObjectGroup.Value Is Nothing Then strObjGroup = CType(cboObjectGroup.Value, String)
        Dim clsb As New BLL.BObject
        Dim dtb As DataTable = Nothing
        Select Case iType
            Case 1
                '1.Khách hàng
                dtb = clsb.getList4rReport(True, m_UIDLogin, strObjGroup, "", True)
            Case 2
                '2.Nhà cung cấp
                dtb = clsb.getList4rReport(False, m_UIDLogin, strObjGroup, "", True)
        End Select
        If Not dtb Is Nothing AndAlso dtb.Rows.Count > 1 Then
            Dim itemAll As DataRow = dtb.NewRow
            itemAll("s_ID") = ""
            itemAll("s_Name") = m_SelectAll
            dtb.Rows.InsertAt(itemAll, 0)
        End If
        Me.CmbObject.ValueMember = "s_ID"
        Me.CmbObject.DisplayMember = "s_Name"
        Me.CmbObject.DataSource = dtb
        FilterObject()
    End Sub
#End Region

    ''' <summary>
    ''' Loads products lazily the first time the picker gets focus while still unbound.
    ''' </summary>
    Private Sub cmbProduct_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbProduct.Enter
        If cmbProduct.DataSource Is Nothing Then
            LoadProduct()
        End If
    End Sub

    ''' <summary>
    ''' Saves the chosen group to My.Settings.GroupReportOfTotal and reloads the products. It does
    ''' nothing before fPageLoad is set or when the value is Nothing.
    ''' </summary>
    Private Sub cmbGroup_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbGroup.ValueChanged
        If Not fPageLoad Then Exit Sub
        If cmbGroup.Value Is Nothing Then Exit Sub
        My.Settings.GroupReportOfTotal = cmbGroup.Value
        LoadProduct()
    End Sub

    ''' <summary>
    ''' A one-time layout, guarded by fcmbUnitExt. It shows only the unit, exchange and main-unit
    ''' columns with their own captions, right-aligns the exchange value and centers the main-unit
    ''' flag.
    ''' </summary>
    Private Sub cmbUnitExt_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbUnitExt.InitializeLayout
        If fcmbUnitExt Then Exit Sub
        fcmbUnitExt = True
        e.Layout.Bands(0).ColHeadersVisible = True
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Unit").Hidden = False
        e.Layout.Bands(0).Columns("s_Unit").Header.Caption = "ĐVT"

        e.Layout.Bands(0).Columns("Exchange").Hidden = False
        e.Layout.Bands(0).Columns("Exchange").Header.Caption = "Qui đổi"
        e.Layout.Bands(0).Columns("Exchange").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

        e.Layout.Bands(0).Columns("isMain").Hidden = False
        e.Layout.Bands(0).Columns("isMain").Header.Caption = "Chính"
        e.Layout.Bands(0).Columns("isMain").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
    End Sub

End Class
