' Sets up a store-report form: it fills the filter combos (branch, payment kinds, supplier, store,
' check period, product group, product, unit, customer) and the report-function list, applies
' permissions, and handles keys and selection changes. On load, the dates are set, Security
' applies rights, LoadInfoReport binds the main combos and sets fPageLoad, and then AddReportFunc
' fills the report list. After fPageLoad is set, a group change reloads products, and a product
' change always reloads its units. Customers and products load lazily on first focus. ShowProgress
' and ProgressRefresh share the frm progress window, which is refreshed while the worker thread
' runs.
Imports Microsoft.Office.Interop
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports Infragistics.Win.UltraWinGrid
Imports System.Threading
Partial Public Class frmReportOfStore
    Inherits System.Windows.Forms.Form

#Region "Functions"


    ''' <summary>
    ''' Reuses the existing frm instance when there is one, so repeated calls show one window.
    ''' Refresh paints it at once, so the title appears before the work that follows.
    ''' </summary>
    Private Sub ShowProgress(ByVal strTitle As String)
        If frm Is Nothing Then
            frm = New FrmProcess
        End If
        frm.Owner = Me
        frm.StartPosition = FormStartPosition.CenterScreen
        frm.Title = strTitle
        frm.Show()
        frm.Refresh()
    End Sub
    Private Sub ProgressRefresh()
        Try
            ' Runs on a background thread and polls while the worker thread is Running.
            ' BeginInvoke sends Refresh to the UI thread that owns frm, because a control cannot
            ' be touched directly from another thread. The 200 ms sleep limits this to about five
            ' refreshes a second. Any exception, such as BeginInvoke on a disposed form, ends the
            ' loop silently.
            While (Not thread Is Nothing AndAlso thread.ThreadState = System.Threading.ThreadState.Running)
                If Not frm Is Nothing Then
                    frm.BeginInvoke(New MethodInvoker(AddressOf frm.Refresh))
                    System.Threading.Thread.Sleep(200)
                End If
            End While
        Catch ex As Exception

        End Try
    End Sub
    Private Sub LoadGroup()
        ' With no branch chosen, the literal "-" is passed to getList2 instead of an empty string.
        Dim sBr As String = "-"
        If Not cbobranch.Value Is Nothing Then
            sBr = cbobranch.Value
        End If
        Dim sp As New BProductGroup
        cmbGroup.ValueMember = "s_ID"
        cmbGroup.DisplayMember = "s_Name"
        Dim dt As DataTable = sp.getList2(sBr)
        ' The "select all" row is inserted only when there are at least two groups. A single group
        ' stays the only row and becomes the active selection.
        If Not dt Is Nothing AndAlso dt.Rows.Count > 1 Then
            Dim rs As DataRow = dt.NewRow
            rs("s_ID") = ""
            rs("s_Name") = m_SelectAll
            dt.Rows.InsertAt(rs, 0)
        End If
        cmbGroup.DataSource = dt
        ' Activating row 0 selects the first entry. An empty or missing table leaves no rows, so
        ' Value is cleared instead.
        If cmbGroup.Rows.Count > 0 Then
            cmbGroup.Rows(0).Activated = True
        Else
            cmbGroup.Value = Nothing
        End If
    End Sub
    Sub LoadInfoReport()
        Dim dt As DataTable
        Dim rs As DataRow

        ' Each list gets a leading row with an empty ID and the m_SelectAll text. The empty value
        ' stands for "all", just as getFilterGroup treats an empty group as no filter.
        dt = New BBranchProduct().getList
        rs = dt.NewRow
        rs("s_ID") = ""
        rs("s_Name") = m_SelectAll
        dt.Rows.InsertAt(rs, 0)
        With cbobranch
            .DisplayMember = "s_Name"
            .ValueMember = "s_ID"
            .DataSource = dt
            If .Rows.Count > 0 Then
                .Rows(0).Activated = True
            End If
        End With
        Dim spO As New BPaymentOrder
        dt = spO.getList(False)
        rs = dt.NewRow
        rs("i_ID") = ""
        rs("s_Name") = m_SelectAll
        dt.Rows.InsertAt(rs, 0)
        With cmbPayMent
            .DisplayMember = "s_Name"
            .ValueMember = "i_ID"
            .DataSource = dt
        End With

        Dim spP As New BPaymentImport
        dt = spP.getList(False)
        rs = dt.NewRow
        rs("i_ID") = ""
        rs("s_Name") = m_SelectAll
        dt.Rows.InsertAt(rs, 0)
        With cmbPaymentImport
            .DisplayMember = "s_Name"
            .ValueMember = "i_ID"
            .DataSource = dt
        End With

        Dim sp As New BObject
        ' The supplier list may come back as Nothing. Then no row is inserted and the Rows check
        ' below skips activation.
        dt = sp.getList4rReport(False, m_UIDLogin, "", "", False)
        If Not dt Is Nothing Then
            rs = dt.NewRow
            rs("s_ID") = ""
            rs("s_Name") = m_SelectAll
            dt.Rows.InsertAt(rs, 0)
        End If
        cboSupplier.DisplayMember = "s_Name"
        cboSupplier.ValueMember = "s_ID"
        cboSupplier.DataSource = dt
        If cboSupplier.Rows.Count > 0 Then
            cboSupplier.Rows(0).Activated = True
        End If

        cmbStore.ValueMember = "s_ID"
        cmbStore.DisplayMember = "s_Name"
        ' No null check here, so getListStoreForUser must return a table. Row 0 always exists
        ' afterwards because the select-all row is inserted.
        dt = getListStoreForUser()
        rs = dt.NewRow
        rs("s_ID") = ""
        rs("s_Name") = m_SelectAll
        dt.Rows.InsertAt(rs, 0)
        cmbStore.DataSource = dt
        cmbStore.Rows(0).Activated = True

        Dim sdk As New BCheckStore
        cmbkykiem.ValueMember = "dt_DayMonth"
        cmbkykiem.DisplayMember = "dt_DayMonth"
        cmbkykiem.DataSource = sdk.getList
        ' Set last, so that the group value changes raised during binding do not call LoadProduct
        ' before the form is ready.
        Me.fPageLoad = True
    End Sub

    ''' <summary>
    ''' Called from cboKhachHang_Enter the first time the combo gets focus. s_Object_ID is filled
    ''' too, so the select-all row shows text in that column.
    ''' </summary>
    Private Sub LoadKhachHang()
        Dim objs As New BObject
        Dim dt As DataTable = objs.getList4rReport(True, m_UIDLogin, "", "", "-1")
        If Not IsNothing(dt) Then
            Dim dr As DataRow = dt.NewRow
            dr("s_ID") = ""
            dr("s_Object_ID") = m_SelectAll
            dr("s_Name") = m_SelectAll
            dt.Rows.InsertAt(dr, 0)
        End If
        cboKhachHang.ValueMember = "s_ID"
        cboKhachHang.DisplayMember = "s_Name"
        cboKhachHang.DataSource = dt
        ' Row 1 is activated, so the first real customer is selected rather than the select-all
        ' row. If only the select-all row exists, Value is cleared.
        If cboKhachHang.Rows.Count > 1 Then
            cboKhachHang.Rows(1).Activated = True
        Else
            cboKhachHang.Value = Nothing
        End If
    End Sub
    ''' <summary>
    ''' ValueMember is s_Product_ID, so every unit row of one product has the same value. The rows
    ''' differ only in s_Unit and the other shown columns.
    ''' </summary>
    Private Sub LoadUnit(ByVal ProID As String)
        cmbUnitExt.ValueMember = "s_Product_ID"
        cmbUnitExt.DisplayMember = "s_Unit"
        cmbUnitExt.DataSource = clp.getListUnit(ProID)
        If cmbUnitExt.Rows.Count > 0 Then
            cmbUnitExt.Rows(0).Activated = True
        End If
    End Sub
    ''' <summary>
    ''' Stops when the group is Nothing, but an empty group ID (the select-all row) still loads
    ''' products. fcmbProduct is reset so that InitializeLayout configures the columns again for the
    ''' new source. Value is cleared so no product stays selected from the previous group.
    ''' </summary>
    Private Sub LoadProduct()
        Dim sBranch As String = ""
        If Not cbobranch.Value Is Nothing Then
            sBranch = cbobranch.Value
        End If
        If cmbGroup.Value Is Nothing Then
            Exit Sub
        End If
        Dim GrID As String = cmbGroup.Value
        cmbProduct.ValueMember = "s_ID"
        cmbProduct.DisplayMember = "s_Name"
        Dim dtSource As DataTable = DanhSachHangHoaReport(OptionAddOrNew.None, GrID, sBranch)
        fcmbProduct = False
        cmbProduct.DataSource = dtSource
        cmbProduct.Value = Nothing
    End Sub
    ''' <summary>
    ''' Only rows whose FormName contains "Store" are shown. When m_sVesion is "s" in any case, IDs
    ''' 2013 and 2014 are also dropped. Translation runs on the table before the filter and binding.
    ''' </summary>
    Private Sub AddReportFunc()
        lstFunc.DisplayMember = "Name"
        lstFunc.ValueMember = "ID"
        Dim dt As DataTable = cls.AddReportFunc()
        If Not dt Is Nothing Then
            If m_Lang <> 1 Then
                clsLang.FormatReport(dt, m_Lang)
            End If
            dt.DefaultView.RowFilter = "FormName like '%Store%'"

            If m_sVesion.ToLower = "s" Then
                dt.DefaultView.RowFilter = "FormName like '%Store%' and ID not in (2013,2014)" 'Bỏ tồn đầu,Tổng
            End If
            lstFunc.DataSource = dt
        End If
    End Sub
#End Region
   
    Private Sub cboKhachHang_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboKhachHang.Enter
        If Me.cboKhachHang.DataSource Is Nothing Then
            LoadKhachHang()
        End If
    End Sub

    ''' <summary>
    ''' After the dropdown closes, the product list is filtered again by the current group and the
    ''' service rule from getFilterGroup.
    ''' </summary>
    Private Sub cmbProduct_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbProduct.AfterCloseUp
        FilterOwnerCombo_CloseUp(cmbProduct, getFilterGroup())
    End Sub

    Private Sub cmbProduct_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbProduct.Enter
        If cmbProduct.DataSource Is Nothing Then
            LoadProduct()
        End If
    End Sub
    ''' <summary>
    ''' The flag makes the layout run once per data source, and LoadProduct clears it. All columns
    ''' are hidden, then only code and name are shown at fixed widths.
    ''' </summary>
    Private Sub cmbProduct_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbProduct.InitializeLayout
        If fcmbProduct Then Exit Sub
        fcmbProduct = True
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.None
        e.Layout.Bands(0).Columns("s_Product_ID").Hidden = False
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_Product_ID").Width = 150
        e.Layout.Bands(0).Columns("s_Name").Width = 300
    End Sub

    ''' <summary>
    ''' Shows only the store code and name. Unlike the product combo, this runs on every layout
    ''' initialisation.
    ''' </summary>
    Private Sub cmbStore_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbStore.InitializeLayout
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Store_ID").Hidden = False
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_Store_ID").Width = 120
        e.Layout.Bands(0).Columns("s_Name").Width = 250
    End Sub

    Private Sub cmbGroup_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbGroup.AfterCloseUp
        FilterOwnerCombo_CloseUp(cmbGroup, "")
    End Sub

    Private Sub cmbGroup_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbGroup.InitializeLayout
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_ProductGroup_ID").Hidden = False
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_ProductGroup_ID").Width = 120
        e.Layout.Bands(0).Columns("s_Name").Width = 250
    End Sub

    ''' <summary>
    ''' Enter moves focus to the product combo. Any other key opens the list and filters it again
    ''' with no extra condition. Arrow keys only move through the list without filtering.
    ''' </summary>
    Private Sub cmbGroup_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbGroup.KeyUp
        If e.KeyCode = Keys.Enter Then
            Me.cmbProduct.Focus()
            Exit Sub
        End If
        If Not Me.cmbGroup.IsDroppedDown Then
            Me.cmbGroup.ToggleDropdown()
        End If
        Select Case e.KeyCode
            Case Keys.Back, Keys.Delete
                FilterOwnerCombo(cmbGroup, "")
            Case Keys.Escape
                Me.cmbGroup.Text = ""
                FilterOwnerCombo(cmbGroup, "")
            Case Keys.Left, Keys.Up, Keys.Right, Keys.Down
            Case Else
                FilterOwnerCombo(cmbGroup, "")
        End Select
    End Sub

    ''' <summary>
    ''' Text that matches no row triggers a warning and puts focus back, so the user cannot leave
    ''' with an unknown group.
    ''' </summary>
    Private Sub cmbGroup_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbGroup.Validated
        If cmbGroup.SelectedRow Is Nothing AndAlso cmbGroup.Text.Trim <> "" Then
            MessageBox.Show("Nhóm hàng " & My.Resources.ResBMS.Info, "TorbeVia", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            cmbGroup.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Builds a DataView-style filter for the product list, with single quotes doubled. Example:
    ''' group G'1 gives s_ProductGroupID='G''1'.
    ''' </summary>
    Private Function getFilterGroup() As String
        Dim s As String = ""
        If Not cmbGroup.Value Is Nothing Then
            If cmbGroup.Value <> "" Then
                s = "s_ProductGroupID='" & cmbGroup.Value.ToString.Replace("'", "''") & "'"
            Else
                s = ""
            End If
        Else
            s = ""
        End If

        ' For report 1001, service items are excluded, and isnull counts a null b_IsService as 0.
        ' Example: group G1 gives "s_ProductGroupID='G1' and isnull(b_IsService,0)=0", while no
        ' group gives just "isnull(b_IsService,0)=0".
        If Me.lstFunc.SelectedValue = 1001 Then
            s += IIf(s = "", "isnull(b_IsService,0)=0", " and isnull(b_IsService,0)=0")
        End If
        Return s
    End Function

    ''' <summary>
    ''' The group is stored in settings on every non-null change, but it is written to disk only in
    ''' FormClosing.
    ''' </summary>
    Private Sub cmbGroup_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbGroup.ValueChanged
        If Not cmbGroup.Value Is Nothing Then
            My.Settings.GroupReportOfStore = cmbGroup.Value
        End If
        If Me.fPageLoad Then
            LoadProduct()
        End If
    End Sub

    ''' <summary>
    ''' Guarded by fcmbUnitExt, which nothing here resets, so this layout runs once per form. The
    ''' header captions come from clsLang for the current m_Lang.
    ''' </summary>
    Private Sub cmbUnitExt_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbUnitExt.InitializeLayout
        If Me.fcmbUnitExt Then Exit Sub
        Me.fcmbUnitExt = True
        e.Layout.Bands(0).ColHeadersVisible = True
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Unit").Hidden = False
        e.Layout.Bands(0).Columns("s_Unit").Header.Caption = clsLang.getLang(m_Lang, 678)
        e.Layout.Bands(0).Columns("Exchange").Hidden = False
        e.Layout.Bands(0).Columns("Exchange").Header.Caption = clsLang.getLang(m_Lang, 679)
        e.Layout.Bands(0).Columns.Item("Exchange").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

        e.Layout.Bands(0).Columns("isMain").Hidden = False
        e.Layout.Bands(0).Columns("isMain").Header.Caption = clsLang.getLang(m_Lang, 784)
        e.Layout.Bands(0).Columns.Item("isMain").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
    End Sub

    ''' <summary>
    ''' Works like the group key handler, except that Enter moves to the print button and the filter
    ''' includes the group and service conditions.
    ''' </summary>
    Private Sub cmbProduct_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbProduct.KeyUp
        If e.KeyCode = Keys.Enter Then
            Me.bntPrint.Focus()
            Exit Sub
        End If
        If Not Me.cmbProduct.IsDroppedDown Then
            Me.cmbProduct.ToggleDropdown()
        End If
        Select Case e.KeyCode
            Case Keys.Back, Keys.Delete
                FilterOwnerCombo(cmbProduct, getFilterGroup)
            Case Keys.Escape
                Me.cmbProduct.Text = ""
                FilterOwnerCombo(cmbProduct, getFilterGroup)
            Case Keys.Left, Keys.Up, Keys.Right, Keys.Down
            Case Else
                FilterOwnerCombo(cmbProduct, getFilterGroup)
        End Select
    End Sub

    Private Sub cmbProduct_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbProduct.Validated
        If cmbProduct.SelectedRow Is Nothing AndAlso cmbProduct.Text.Trim <> "" Then
            MessageBox.Show("Hàng hóa " & My.Resources.ResBMS.Info, "TorbeVia", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            cmbProduct.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Each non-null product value reloads that product's units.
    ''' </summary>
    Private Sub cmbProduct_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbProduct.ValueChanged
        If cmbProduct.Value Is Nothing Then Exit Sub
        LoadUnit(cmbProduct.Value)
    End Sub
    ''' <summary>
    ''' The Refresh button and Enter in the report list pass True to ViewData, while a double-click
    ''' in the list passes False.
    ''' </summary>
    Private Sub bntRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntRefresh.Click
        ViewData(True)
    End Sub

    Private Sub lstFunc_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstFunc.DoubleClick
        ViewData(False)
    End Sub

    Private Sub lstFunc_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lstFunc.KeyUp
        If e.KeyCode = Keys.Enter Then ViewData(True)
    End Sub

    ''' <summary>
    ''' Writes the last group to disk so it persists after the form closes.
    ''' </summary>
    Private Sub frmReportOfStore_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Not Me.cmbGroup.Value Is Nothing Then
            My.Settings.GroupReportOfStore = Me.cmbGroup.Value
            My.Settings.Save()
        End If
    End Sub

    ''' <summary>
    ''' Wired to KeyDown despite its name. PerformClick does nothing on a disabled button, so the
    ''' permission flags set in Security also govern F5 and Ctrl+P. Ctrl+L opens the translation
    ''' editor.
    ''' </summary>
    Private Sub frmReportOfStore_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then
            Me.bntRefresh.PerformClick()
        End If
        If e.Control Then
            If e.KeyCode = Keys.P Then
                Me.bntPrint.PerformClick()
            End If
            If e.KeyCode = Keys.L Then
                Me.FormatLang()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The dates start at the server date cut to the day, and Security may overwrite them. Security
    ''' runs before LoadInfoReport and AddReportFunc. m_isLoad is set only after all loading and
    ''' translation have finished.
    ''' </summary>
    Private Sub frmReportOfStore_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BackColor = m_sysColor
        Me.lstFunc.BackColor = m_sysColor
        Me.Icon = My.Resources.TorbeVia_logo
        Me.Text = UltraLabel1.Text
        dtFrom.Value = CDate(Format(ngayserver(), "yyyy-MM-dd"))
        dtTo.Value = dtFrom.Value
        cboForm.SelectedIndex = 0
        Security()
        cmbUnit.SelectedIndex = 2
        LoadInfoReport()
        AddReportFunc()

        AddHandler cboSupplier.KeyUp, AddressOf Ultracombo_KeyUp
        AddHandler cboSupplier.AfterCloseUp, AddressOf Ultracombo_AfterCloseUp
        If m_Lang <> 1 Then
            LoadLang()
        End If

        SetInfoTitle(Me, Me.UltraLabel1.Text)
        Me.m_isLoad = True
    End Sub
    ''' <summary>
    ''' Rights for function 54 control the features: U enables the picture and open-file labels, and
    ''' R enables print and refresh. For any user except admin (compared case-insensitively), read
    ''' right on function 112 pins both dates to the server date and disables them.
    ''' </summary>
    Private Sub Security()
        Dim objRight As MFuncRight = getPermitFunc(m_UIDLogin, 54)
        f_SecE = objRight.U
        f_SecA = objRight.A
        f_SecD = objRight.D
        f_SecR = objRight.R

        lblPicvidu.Enabled = f_SecE
        lblOpenfile.Enabled = f_SecE
        Me.bntPrint.Enabled = f_SecR
        Me.bntRefresh.Enabled = f_SecR
        If m_UIDLogin.ToLower <> "admin" Then 'Xem báo cáo trong ngày mới coi là bán hàng
            objRight = getPermitFunc(m_UIDLogin, 112)
            f_XemTrongNgay = objRight.R
            If f_XemTrongNgay Then
                dtFrom.Value = ngayserver()
                dtTo.Value = dtFrom.Value
                dtFrom.Enabled = False
                dtTo.Enabled = False
            End If
        End If
    End Sub
    ''' <summary>
    ''' Translates this form's controls into m_Lang. The Load handler calls it only when m_Lang is
    ''' not 1.
    ''' </summary>
    Private Sub LoadLang()
        clsLang.FormatLang(m_Lang, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
    End Sub
    ''' <summary>
    ''' Opens the translation editor for this form without blocking it. It is reached through
    ''' Ctrl+L.
    ''' </summary>
    Private Sub FormatLang()
        Dim frm As New FrmFormatLangForm(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
        frm.Show()
    End Sub
End Class
