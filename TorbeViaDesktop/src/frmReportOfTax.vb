' Lets a user pick one of this form's tax reports and narrow it by date range, customer group,
' customer, product group or product. The rows are then shown either in a data grid or through a
' Crystal report. On load, the filter combos and the report list are filled, the language is
' applied, and permissions decide which buttons work and whether the dates are locked to the
' server day. Choosing a report in the list enables only the filters that report uses and shows
' its stored preview image. The view and print buttons both run through ViewData, which shows a
' progress window, repaints it from a background thread and removes both when ViewReport returns.
' The frm and thread fields are shared by those three methods and hold only the current run.
Imports TorbeVia.BLL
Imports TorbeVia.Model
Public Class frmReportOfTax
    ''' <summary>
    ''' cls supplies the report list and stores and loads each report's preview image.
    ''' </summary>
    Private WithEvents cls As New B_Report
    ''' <summary>
    ''' clsTax returns the data table behind each tax report ID handled in ViewReport.
    ''' </summary>
    Private WithEvents clsTax As New B_ReportOfTax
    ''' <summary>
    ''' bCfg provides the number and currency format settings passed to printed reports.
    ''' </summary>
    Private WithEvents bCfg As New BLL.B_ConfigProgram

    ''' <summary>
    ''' boj feeds the customer group and customer combos, and clgr feeds the product group combo.
    ''' </summary>
    Dim boj As New BLL.BObject
    Dim clgr As New BLL.BProductGroup
    Dim clp As New BLL.BProduct

    Dim m_IsLoad As Boolean = False

    ''' <summary>
    ''' Permission flags filled by Security from function 105. f_SecE gates the preview image and
    ''' template links, and f_SecR gates viewing and printing.
    ''' </summary>
    Dim f_SecE As Boolean = False
    Dim f_SecA As Boolean = False
    Dim f_SecD As Boolean = False
    Dim f_SecR As Boolean = False

    ''' <summary>
    ''' Set only for non-admin users who hold read permission on function 112. When true, both date
    ''' pickers are pinned to the server date and disabled.
    ''' </summary>
    Dim f_XemTrongNgay As Boolean = False

    ''' <summary>
    ''' frm and thread belong to one ViewData run. ShowProgress creates the form if the previous run
    ''' released it, ProgressRefresh repaints it from the thread, and ViewData closes and clears
    ''' both in its Finally block.
    ''' </summary>
    Dim frm As New FrmProcess
    Dim thread As System.Threading.Thread
    Private Sub frmReportOfTax_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

    End Sub

    ''' <summary>
    ''' Form-level shortcuts. Ctrl+F1 opens help for function 105 and stops there. F5 clicks refresh
    ''' (grid view) whatever modifiers are held. Ctrl+P clicks print (report view), and Ctrl+L opens
    ''' the language editor for this form.
    ''' </summary>
    Private Sub frmReportOfTax_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.Control And e.KeyCode = Keys.F1 Then
            OpenHelp(105)
            Exit Sub
        End If

        If e.KeyCode = Windows.Forms.Keys.F5 Then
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

    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Call ClearMemoryUses()
    End Sub
    ''' <summary>
    ''' The filter lists and the report list are bound before LoadLang translates the form. The
    ''' title is copied from UltraLabel1 after translation so it follows the chosen language.
    ''' Security runs after everything is bound, and m_IsLoad becomes True only once all of it has
    ''' finished.
    ''' </summary>
    Private Sub frmReportOfTax_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BackColor = m_sysColor
        lstFunc.BackColor = m_sysColor
        Me.Icon = My.Resources.TorbeVia_logo

        'Load dsách báo cáo
        LoadInfoReport()
        AddReportFunc()

        If m_Lang <> 1 Then
            Call LoadLang()
        End If
        Me.Text = UltraLabel1.Text

        Call Security()

        m_IsLoad = True
    End Sub

    Private Sub Security()
        ' The U, A, D and R rights for function 105 are copied into the f_Sec flags. U enables the
        ' preview image and template links, and R enables print and refresh.
        Dim per As MFuncRight = getPermitFunc(m_UIDLogin, 105)
        f_SecE = per.U
        f_SecA = per.A
        f_SecD = per.D
        f_SecR = per.R

        lblPicvidu.Enabled = f_SecE
        lblOpenfile.Enabled = f_SecE

        bntPrint.Enabled = f_SecR
        bntRefresh.Enabled = f_SecR

        ' The admin login, compared in lower case, never gets the date lock. For other users, read
        ' right on function 112 fixes both pickers to the server date, so every report covers a
        ' single day. CheckValidToDate then skips its check because dtFrom is disabled.
        If m_UIDLogin.ToLower <> "admin" Then
            per = getPermitFunc(m_UIDLogin, 112)
            f_XemTrongNgay = per.R

            If f_XemTrongNgay Then
                dtFrom.Value = ngayserver()
                dtTo.Value = dtFrom.Value

                dtFrom.Enabled = False
                dtTo.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reuses frm, or creates a new one when the previous run set it to Nothing. Show is non-modal
    ''' so the caller keeps running. Refresh paints the title at once, because the UI thread will
    ''' then be busy inside ViewReport.
    ''' </summary>
    Private Sub ShowProgress(ByVal strTitle As String)
        If frm Is Nothing Then
            frm = New FrmProcess
        End If
        frm.Owner = Me
        frm.StartPosition = Windows.Forms.FormStartPosition.CenterScreen
        frm.Title = strTitle
        frm.Show()
        frm.Refresh()
    End Sub
    ''' <summary>
    ''' Runs on the background thread started by ViewData. While that thread is running, it queues
    ''' frm.Refresh onto the UI thread through BeginInvoke every 200 ms. This lets the progress
    ''' window repaint while the UI thread loads data. Any exception ends the loop without a
    ''' message.
    ''' </summary>
    Private Sub ProgressRefresh()
        Try
            While Not thread Is Nothing AndAlso thread.ThreadState = Threading.ThreadState.Running
                If Not frm Is Nothing Then
                    frm.BeginInvoke(New MethodInvoker(AddressOf frm.Refresh))
                    System.Threading.Thread.Sleep(200)
                End If
            End While
        Catch ex As Exception
        End Try
    End Sub

#Region "View Report"

    ''' <summary>
    ''' Binds the report list to the reports returned by cls, filtering its DefaultView to rows
    ''' whose FormName is ReportOfTax. A bound DataTable displays through its DefaultView, so only
    ''' those rows appear, while dt.Select lookups elsewhere still search the whole table. Names are
    ''' translated in place when the language is not 1.
    ''' </summary>
    Private Sub AddReportFunc()
        lstFunc.DisplayMember = "Name"
        lstFunc.ValueMember = "ID"

        Dim dt As DataTable = cls.AddReportFunc
        dt.DefaultView.RowFilter = "FormName ='ReportOfTax'"

        If m_Lang <> 1 Then
            clsLang.FormatReport(dt, m_Lang)
        End If

        lstFunc.DataSource = dt
    End Sub
    
    Private Sub LoadLang()
        clsLang.FormatLang(m_Lang, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
    End Sub
    Private Sub FormatLang()
        Dim frm As New FrmFormatLangForm(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
        frm.Show()
    End Sub
#End Region

#Region "Xem báo cáo"

    ''' <summary>
    ''' Fills the two group combos. The customer group list is bound as returned and its first row
    ''' selected. The product group list gets an extra first row with empty IDs and the select-all
    ''' caption, so choosing it passes an empty product group to the report queries.
    ''' </summary>
    Private Sub LoadInfoReport()
        Dim dt As New DataTable
        '---------------------Đối tượng------------------------
        With cboObjectGroup
            .DisplayMember = "s_Name"
            .ValueMember = "s_ID"

            .DataSource = boj.getListGroupAll
            If Not cboObjectGroup.DataSource Is Nothing AndAlso cboObjectGroup.Rows.Count > 0 Then
                cboObjectGroup.Rows(0).Selected = True
            End If
        End With
        '---------------------Nhóm hàng------------------------
        With cboProductGroup
            .ValueMember = "s_ID"
            .DisplayMember = "s_Name"
            dt = clgr.getList

            Dim row As DataRow = dt.NewRow
            row("s_ID") = ""
            row("s_ProductGroup_ID") = ""
            row("s_Name") = m_SelectAll
            dt.Rows.InsertAt(row, 0)

            .DataSource = dt
            If Not .DataSource Is Nothing AndAlso .Rows.Count > 0 Then

                .Rows(0).Selected = True
            End If
        End With
    End Sub

    ''' <summary>
    ''' Shared path for the view and print buttons: isView True shows the data grid, and False
    ''' builds the Crystal report. The Finally block closes and releases the progress form and stops
    ''' the repaint thread, even when ViewReport exits early or throws. Setting frm to Nothing makes
    ''' the next ShowProgress create a fresh window.
    ''' </summary>
    Private Sub ViewData(ByVal isView As Boolean)
        ShowProgress(TextMultiLang(m_Lang, "Đang đọc dữ liệu...", 174))
        thread = New Threading.Thread(AddressOf ProgressRefresh)
        thread.Start()

        Try
            ViewReport(isView)
        Finally
            If Not frm Is Nothing Then
                frm.Close()
            End If

            frm = Nothing
            If Not thread Is Nothing Then
                thread.Abort()
                thread = Nothing
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Returns True without checking when the from picker is disabled. Otherwise the day difference
    ''' must not be negative. A To date one day before From gives -1, which is rejected with focus
    ''' moved to the To picker; the same day gives 0 and passes.
    ''' </summary>
    Private Function CheckValidToDate(ByVal froDate As DateTimePicker, ByVal toDate As DateTimePicker) As Boolean
        If Not froDate.Enabled Then Return True

        Dim numDay As Integer = DateDiff(DateInterval.Day, froDate.Value, toDate.Value)
        If numDay < 0 Then
            ShowMsgMultiLang("Chọn đến ngày không hợp lệ!", 235)
            toDate.Focus()
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Collects the filter values and validates them per report ID. It then fetches the data and
    ''' either opens it in frmDataView or prepares a Crystal report for FrmReport. Users without the
    ''' R right get the not-permitted message before anything is read.
    ''' </summary>
    Private Sub ViewReport(ByVal isView As Boolean)
        If Not f_SecR Then
            ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
            Exit Sub
        End If
        If lstFunc.SelectedValue Is Nothing Then Exit Sub

        Dim intForm As String = ""

        If lstFunc.SelectedValue Is Nothing Then Exit Sub

        Dim crpt As CrystalDecisions.CrystalReports.Engine.ReportDocument = Nothing
        Dim clsRpt As New ClsReport
        ' Config is read on each run, so printed reports use the current number and currency
        ' format settings.
        Dim objInfo As MConfigProgram = bCfg.getInfo

        Dim sPath As String = ""

        Dim dt As DataTable = CType(lstFunc.DataSource, DataTable)
        ' The selected ID is concatenated into a numeric filter expression. When no row matches,
        ' sPath stays empty and the template path becomes the startup folder alone.
        Dim rows() As DataRow = dt.Select("ID=" & lstFunc.SelectedValue)

        If rows.Length > 0 Then
            sPath = CType(IsNull(rows(0).Item("PathFile"), ""), String)
        End If

        ' Each filter stays empty when its combo has no value. Picking the select-all customer row
        ' gives -1, which is non-empty, so it passes the customer checks below and is sent to the
        ' query unchanged.
        Dim strObjects As String = ""
        If Not CboObject.Value Is Nothing Then strObjects = CboObject.Value

        Dim strObjectGroup As String = ""
        If Not cboObjectGroup.Value Is Nothing Then strObjectGroup = cboObjectGroup.Value

        Dim strProductGroup As String = ""
        If Not cboProductGroup.Value Is Nothing Then strProductGroup = cboProductGroup.Value

        Dim strProduct As String = ""
        ' For products, the trimmed text shown in the combo is sent once a value is set.
        If Not cboProduct.Value Is Nothing Then strProduct = cboProduct.Text.Trim

        ' Dates are validated before any report-specific check, so an invalid range is reported
        ' first.
        If Not CheckValidToDate(dtFrom, dtTo) Then Exit Sub
        ' 3001, 3003 and 3004 require a customer and use the customer filters. 3002 requires a
        ' product and uses the product filters. 3005 and 3006 use only the date range, and any
        ' other ID leaves without opening anything.
        Select Case lstFunc.SelectedValue
            Case 3001
                If strObjects = "" Then
                    ShowMsgMultiLang("Chọn khách hàng", 460)
                    CboObject.Focus()
                    Exit Sub
                End If

                dt = clsTax.rptThongKeHD_KH(m_CPUID, strObjectGroup, strObjects, dtFrom.Value, dtTo.Value)
                If isView Then
                    ' The second argument names the data set for the grid form, and the grid title
                    ' gets the selected report name appended after a colon.
                    Dim frmV As New frmDataView(dt, "rptThongKeHD_KH", intForm)
                    With frmV.UltraLabel1
                        .Text &= " : " & lstFunc.Text
                    End With
                    frmV.Show()
                Else
                    ' InitReport loads the template from the startup folder joined directly to
                    ' PathFile, with no separator added. SetParameter receives the upper-cased
                    ' company name, address, To date, m_CPUID, the two format settings and the
                    ' From date, with both dates as yyyy-MM-dd text.
                    crpt = clsRpt.InitReport(Application.StartupPath & sPath, True)
                    clsRpt.SetParameter(crpt, m_CompanyName.ToUpper, m_CompanyAddress, Format(dtTo.Value, "yyyy-MM-dd"), m_CPUID, objInfo.i_FormatNum, objInfo.i_FormatCur, Format(dtFrom.Value, "yyyy-MM-dd"))
                End If
            Case 3002
                If strProduct = "" Then
                    ShowMsgMultiLang("Chọn hàng hóa", 961)
                    cboProduct.Focus()
                    Exit Sub
                End If

                dt = clsTax.rptThongKeHD_HH(m_CPUID, strProductGroup, strProduct, dtFrom.Value, dtTo.Value)
                If isView Then
                    Dim frmV As New frmDataView(dt, "rptThongKeHD_HH", intForm)
                    With frmV.UltraLabel1
                        .Text &= " : " & lstFunc.Text
                    End With
                    frmV.Show()
                Else
                    crpt = clsRpt.InitReport(Application.StartupPath & sPath, True)
                    clsRpt.SetParameter(crpt, m_CompanyName.ToUpper, m_CompanyAddress, Format(dtTo.Value, "yyyy-MM-dd"), m_CPUID, objInfo.i_FormatNum, objInfo.i_FormatCur, Format(dtFrom.Value, "yyyy-MM-dd"))
                End If
            Case 3003
                If strObjects = "" Then
                    ShowMsgMultiLang("Chọn khách hàng", 460)
                    CboObject.Focus()
                    Exit Sub
                End If
                dt = clsTax.rptThongKeHD_PX_TH(m_CPUID, strObjectGroup, strObjects, dtFrom.Value, dtTo.Value)
                If isView Then
                    Dim frmV As New frmDataView(dt, "rptThongKeHD_PX_TH", intForm)
                    With frmV.UltraLabel1
                        .Text &= " : " & lstFunc.Text
                    End With
                    frmV.Show()
                Else
                    crpt = clsRpt.InitReport(Application.StartupPath & sPath, True)
                    clsRpt.SetParameter(crpt, m_CompanyName.ToUpper, m_CompanyAddress, Format(dtTo.Value, "yyyy-MM-dd"), m_CPUID, objInfo.i_FormatNum, objInfo.i_FormatCur, Format(dtFrom.Value, "yyyy-MM-dd"))
                End If
            Case 3004
                If strObjects = "" Then
                    ShowMsgMultiLang("Chọn khách hàng", 460)
                    CboObject.Focus()
                    Exit Sub
                End If
                ' Only this report also receives the company tax number.
                dt = clsTax.rptThongKeHD_PX_CT(mbc.s_TaxNo, m_CPUID, strObjectGroup, strObjects, dtFrom.Value, dtTo.Value)
                If isView Then
                    Dim frmV As New frmDataView(dt, "rptThongKeHD_PX_CT", intForm)
                    With frmV.UltraLabel1
                        .Text &= " : " & lstFunc.Text
                    End With
                    frmV.Show()
                Else
                    crpt = clsRpt.InitReport(Application.StartupPath & sPath, True)
                    clsRpt.SetParameter(crpt, m_CompanyName.ToUpper, m_CompanyAddress, Format(dtTo.Value, "yyyy-MM-dd"), m_CPUID, objInfo.i_FormatNum, objInfo.i_FormatCur, Format(dtFrom.Value, "yyyy-MM-dd"))
                End If
            ' For this report and 3006, the table is fetched only for the grid; the print path
            ' passes just the template and parameters.
            Case 3005
                If isView Then
                    dt = clsTax.HoadonHuy(dtFrom.Value, dtTo.Value)
                    Dim frmV As New frmDataView(dt, "HoadonHuy", intForm)
                    With frmV.UltraLabel1
                        .Text &= " : " & lstFunc.Text
                    End With
                    frmV.Show()
                Else
                    crpt = clsRpt.InitReport(Application.StartupPath & sPath, True)
                    clsRpt.SetParameter(crpt, m_CompanyName.ToUpper, m_CompanyAddress, Format(dtTo.Value, "yyyy-MM-dd"), m_CPUID, objInfo.i_FormatNum, objInfo.i_FormatCur, Format(dtFrom.Value, "yyyy-MM-dd"))
                End If
            Case 3006
                If isView Then
                    dt = clsTax.HoadonInNhieuLan(dtFrom.Value, dtTo.Value)
                    Dim frmV As New frmDataView(dt, "HoadonInNhieuLan", intForm)
                    With frmV.UltraLabel1
                        .Text &= " : " & lstFunc.Text
                    End With
                    frmV.Show()
                Else
                    crpt = clsRpt.InitReport(Application.StartupPath & sPath, True)
                    clsRpt.SetParameter(crpt, m_CompanyName.ToUpper, m_CompanyAddress, Format(dtTo.Value, "yyyy-MM-dd"), m_CPUID, objInfo.i_FormatNum, objInfo.i_FormatCur, Format(dtFrom.Value, "yyyy-MM-dd"))
                End If
            Case Else
                Exit Sub
        End Select

        ' Only the print path opens a window here: crpt is handed to the viewer, and
        ' ReportViewer_FormClosed is attached to its close event. Errors while showing it are
        ' reported as a message instead of reaching ViewData.
        Try
            If Not isView Then
                Dim frm As New FrmReport
                frm.rpt.ReportSource = crpt
                AddHandler frm.FormClosed, AddressOf ReportViewer_FormClosed
                frm.Show()
            End If
        Catch ex As Exception
            ShowMsg(ex.Message, m_MsgCaption)
        End Try
    End Sub

#End Region

#Region "Load - control ko"
    ''' <summary>
    ''' Rebinds the customer combo to the customers of GroupID listed for the logged-in user. The
    ''' list is prefixed by a select-all row with ID -1 and b_Customer True, and that first row is
    ''' selected. Returns the bound table, or Nothing without touching the combo when the query
    ''' returns Nothing.
    ''' </summary>
    Private Function LoadObject(ByVal GroupID As String) As DataTable
        Dim dt As New DataTable
        With CboObject
            .DisplayMember = "s_Name"
            .ValueMember = "s_ID"

            dt = boj.getListByUser(True, m_UIDLogin, GroupID, "", False)
            If dt Is Nothing Then Return Nothing

            Dim row As DataRow = dt.NewRow
            row("s_ID") = "-1"
            row("s_Name") = m_SelectAll
            row("b_Customer") = True
            dt.Rows.InsertAt(row, 0)

            .DataSource = dt
            If .Rows.Count > 0 Then

                .Rows(0).Selected = True
            End If
        End With
        Return dt
    End Function

    ''' <summary>
    ''' Rebinds the product combo for the current product group, with a select-all row of ID -1
    ''' placed first. Exits without change while no group is chosen.
    ''' </summary>
    Private Sub LoadProduct()
        If cboProductGroup.Value Is Nothing Then Exit Sub
        Dim strGroup As String = cboProductGroup.Value
        With cboProduct
            .ValueMember = "s_ID"
            .DisplayMember = "s_Name"
            Dim dt As DataTable = DanhSachHangHoa(strGroup, OptionAddOrNew.None, "", False, False, "", False, False, False)
            Dim row As DataRow = dt.NewRow
            row("s_ID") = "-1"
            row("s_Name") = m_SelectAll
            row("s_Product_ID") = ""
            dt.Rows.InsertAt(row, 0)
            .DataSource = dt

            If .Rows.Count > 0 Then
                .Rows(0).Selected = True
            Else
                cboProduct.Value = Nothing
            End If
        End With
    End Sub

    Private Sub cboObjectGroup_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboObjectGroup.AfterCloseUp
        FilterOwnerCombo_CloseUp(cboObjectGroup, "")
    End Sub
    ''' <summary>
    ''' Hides every column, then shows only the group code and name and sizes those two to their
    ''' content. Skipped until a list is bound.
    ''' </summary>
    Private Sub cboObjectGroup_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboObjectGroup.InitializeLayout
        If cboObjectGroup.DataSource Is Nothing Then Exit Sub
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_ObjectGroup_ID").Hidden = False
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_ObjectGroup_ID").PerformAutoResize(4)
        e.Layout.Bands(0).Columns("s_Name").PerformAutoResize(4)
    End Sub
    ''' <summary>
    ''' Enter moves on to the customer combo. Any other key opens the dropdown if it is closed and
    ''' reapplies FilterOwnerCombo. Escape clears the text first, and arrow keys do not refilter.
    ''' </summary>
    Private Sub cboObjectGroup_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboObjectGroup.KeyUp
        Dim cbo As Infragistics.Win.UltraWinGrid.UltraCombo = CType(sender, Infragistics.Win.UltraWinGrid.UltraCombo)
        If e.KeyCode = Keys.Enter Then
            CboObject.Focus()
        Else
            If Not cboObjectGroup.IsDroppedDown Then
                Me.cboObjectGroup.ToggleDropdown()
            End If
            Select Case e.KeyCode
                Case Keys.Back, Keys.Delete
                    FilterOwnerCombo(cbo, "")
                Case Keys.Escape
                    cboObjectGroup.Text = ""
                    FilterOwnerCombo(cbo, "")
                Case Keys.Left, Keys.Right, Keys.Up, Keys.Down
                Case Else
                    FilterOwnerCombo(cbo, "")
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Each new customer group reloads the customer list, which puts the customer combo back on its
    ''' select-all row.
    ''' </summary>
    Private Sub cboObjectGroup_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboObjectGroup.ValueChanged
        If cboObjectGroup.Value Is Nothing Then Exit Sub

        Dim strGroupID As String = CType(cboObjectGroup.Value, String)
        LoadObject(strGroupID)
    End Sub

    Private Sub CboObject_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboObject.AfterCloseUp

    End Sub
    ''' <summary>
    ''' Same layout rule as the group combo: only the customer code and name columns stay visible.
    ''' </summary>
    Private Sub CboObject_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles CboObject.InitializeLayout
        If CboObject.DataSource Is Nothing Then Exit Sub
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Object_ID").Hidden = False
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_Object_ID").PerformAutoResize(4)
        e.Layout.Bands(0).Columns("s_Name").PerformAutoResize(4)
    End Sub

    ''' <summary>
    ''' Enter jumps to the product group combo when it is enabled, otherwise to print, because the
    ''' customer-based reports disable the product filters.
    ''' </summary>
    Private Sub CboObjec_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CboObject.KeyUp
        Dim cbo As Infragistics.Win.UltraWinGrid.UltraCombo = CType(sender, Infragistics.Win.UltraWinGrid.UltraCombo)

        If e.KeyCode = Keys.Enter Then
            If cboProductGroup.Enabled Then
                cboProductGroup.Focus()
            Else
                bntPrint.Focus()
            End If
        Else
            If Not CboObject.IsDroppedDown Then
                Me.CboObject.ToggleDropdown()
            End If
            Select Case e.KeyCode
                Case Keys.Back, Keys.Delete
                    FilterOwnerCombo(cbo, "")
                Case Keys.Escape
                    CboObject.Text = ""
                    FilterOwnerCombo(cbo, "")
                Case Keys.Left, Keys.Right, Keys.Up, Keys.Down
                Case Else
                    FilterOwnerCombo(cbo, "")
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Text that matches no list row triggers a warning and puts focus back on the combo.
    ''' </summary>
    Private Sub CboObjec_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboObject.Validated
        If CboObject.SelectedRow Is Nothing And CboObject.Text.Trim <> "" Then
            MessageBox.Show("Khách hàng " & My.Resources.ResBMS.Info, "TorbeVia", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            CboObject.Focus()
        End If
    End Sub

    Private Sub cboProductGroup_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboProductGroup.AfterCloseUp
        FilterOwnerCombo_CloseUp(cboProductGroup, "")
    End Sub
    Private Sub cboProductGroup_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboProductGroup.InitializeLayout
        If cboProductGroup.DataSource Is Nothing Then Exit Sub
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_ProductGroup_ID").Hidden = False
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_ProductGroup_ID").PerformAutoResize(4)
        e.Layout.Bands(0).Columns("s_Name").PerformAutoResize(4)
    End Sub
    ''' <summary>
    ''' Enter moves to the product combo; other keys follow the same dropdown and filter rule as the
    ''' customer combos.
    ''' </summary>
    Private Sub cboProductGroup_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboProductGroup.KeyUp
        Dim cbo As Infragistics.Win.UltraWinGrid.UltraCombo = CType(sender, Infragistics.Win.UltraWinGrid.UltraCombo)
        If e.KeyCode = Keys.Enter Then
            cboProduct.Focus()
        Else
            If Not cboProductGroup.IsDroppedDown Then
                Me.cboProductGroup.ToggleDropdown()
            End If
            Select Case e.KeyCode
                Case Keys.Back, Keys.Delete
                    FilterOwnerCombo(cbo, "")
                Case Keys.Escape
                    cboProductGroup.Text = ""
                    FilterOwnerCombo(cbo, "")
                Case Keys.Left, Keys.Right, Keys.Up, Keys.Down
                Case Else
                    FilterOwnerCombo(cbo, "")
            End Select
        End If
    End Sub

    Private Sub cboProductGroup_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboProductGroup.Validated
        If cboProductGroup.SelectedRow Is Nothing And cboProductGroup.Text.Trim <> "" Then
            MessageBox.Show("Nhóm hàng " & My.Resources.ResBMS.Info, "TorbeVia", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            cboProductGroup.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Skipped while no list is bound. Each change saves the group value to the GroupReportOfOrder
    ''' setting and reloads products for it; the select-all row's empty ID is saved as an empty
    ''' string.
    ''' </summary>
    Private Sub cmbGroup_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboProductGroup.ValueChanged
        If cboProductGroup.DataSource Is Nothing Then Exit Sub
        My.Settings.GroupReportOfOrder = CStr(cboProductGroup.Value)
        LoadProduct()
    End Sub

    Private Sub cboProduct_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboProduct.AfterCloseUp
        FilterOwnerCombo_CloseUp(cboProduct, "")
    End Sub
    Private Sub cboProduct_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboProduct.InitializeLayout
        If cboProduct.DataSource Is Nothing Then Exit Sub
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Product_ID").Hidden = False
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_Product_ID").PerformAutoResize(4)
        e.Layout.Bands(0).Columns("s_Name").PerformAutoResize(4)
    End Sub
    ''' <summary>
    ''' Enter moves to print; other keys open the dropdown and refilter as in the other combos.
    ''' </summary>
    Private Sub cboProduct_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboProduct.KeyUp
        Dim cbo As Infragistics.Win.UltraWinGrid.UltraCombo = CType(sender, Infragistics.Win.UltraWinGrid.UltraCombo)
        If e.KeyCode = Keys.Enter Then
            bntPrint.Focus()
        Else
            If Not cboProduct.IsDroppedDown Then
                Me.cboProduct.ToggleDropdown()
            End If
            Select Case e.KeyCode
                Case Keys.Back, Keys.Delete
                    FilterOwnerCombo(cbo, "")
                Case Keys.Escape
                    cboProduct.Text = ""
                    FilterOwnerCombo(cbo, "")
                Case Keys.Left, Keys.Right, Keys.Up, Keys.Down
                Case Else
                    FilterOwnerCombo(cbo, "")
            End Select
        End If
    End Sub
    Private Sub cboProduct_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboProduct.Validated
        If cboProduct.SelectedRow Is Nothing And cboProduct.Text.Trim <> "" Then
            MessageBox.Show("Hàng hóa " & My.Resources.ResBMS.Info, "TorbeVia", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            cboProduct.Focus()
        End If
    End Sub

    Private Sub cboProduct_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboProduct.ValueChanged
        If cboProduct.Value Is Nothing Then Exit Sub

    End Sub
    ''' <summary>
    ''' Enter walks from the From picker to the To picker, and from there to the customer group
    ''' combo.
    ''' </summary>
    Private Sub dtFrom_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtFrom.KeyUp
        If e.KeyCode = Keys.Enter Then dtTo.Focus()
    End Sub
    Private Sub dtTo_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtTo.KeyUp
        If e.KeyCode = Keys.Enter Then cboObjectGroup.Focus()
    End Sub
    ''' <summary>
    ''' Opens the customer group manager as a picker with its toolbar hidden. A returned ID missing
    ''' from the bound list forces a reload before it is selected, and an empty result just reloads
    ''' the list. IDs are quoted in the Select filter with apostrophes doubled, so A'B becomes
    ''' 'A''B'.
    ''' </summary>
    Private Sub LinkObjectGroup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkObjectGroup.Click
        Dim frm As New FrmObjectGroup

        frm.tbManager.Visible = False
        Dim Selected As String = frm.ShowDialog(True)

        If Selected <> "" Then
            Dim dt As DataTable = CType(cboObjectGroup.DataSource, DataTable)
            Dim rows() As DataRow = dt.Select("s_ID='" & Selected.Replace("'", "''") & "'")
            If rows.Length = 0 Then cboObjectGroup.DataSource = boj.getListGroupAll
            cboObjectGroup.Value = Selected
        Else
            cboObjectGroup.DataSource = boj.getListGroupAll
        End If
    End Sub

    ''' <summary>
    ''' Moves the combos to an object that may belong to another group. The group is set first
    ''' because its ValueChanged reloads the customer list and selects the select-all row, so
    ''' setting the customer afterwards keeps the choice. Nothing changes when the group is not
    ''' listed, and an ID with no match clears the customer.
    ''' </summary>
    Private Sub SelectObject(ByVal sSelect As String)
        Dim objItem As MLS_Objects = boj.getInfo(sSelect, False)
        If objItem.s_ID <> "" Then
            Dim dt As DataTable
            If Not cboObjectGroup.DataSource Is Nothing Then

                dt = CType(cboObjectGroup.DataSource, DataTable)
                Dim rows() As DataRow = dt.Select("s_ID='" & objItem.s_ObjectGroup_ID.Replace("'", "''") & "'")
                If rows.Length > 0 Then
                    cboObjectGroup.Value = objItem.s_ObjectGroup_ID
                    CboObject.Value = sSelect
                End If
            End If

        Else
            CboObject.Value = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Opens the customer picker limited to the current group. The customer list is then reloaded
    ''' for that group. A pick found in the list held before the reload is selected directly;
    ''' otherwise SelectObject switches to the customer's group.
    ''' </summary>
    Private Sub LinkObject_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkObject.Click
        Dim sGroup As String = ""
        If Not cboObjectGroup.Value Is Nothing AndAlso cboObjectGroup.ValueMember <> "-1" Then
            sGroup = cboObjectGroup.Value
        End If

        Dim frm As New FrmObject
        Dim Selected As String = frm.ShowDialog(True, 1, sGroup, False)
        Dim dt As DataTable

        If Selected <> "" Then
            dt = CType(CboObject.DataSource, DataTable)
            CboObject.DataSource = LoadObject(sGroup)
            Dim rows() As DataRow = dt.Select("s_ID='" & Selected.Trim.Replace("'", "''") & "'")
            If rows.Length > 0 Then
                CboObject.Value = Selected
            Else
                SelectObject(Selected)
            End If
        Else
            CboObject.DataSource = LoadObject(sGroup)
        End If
    End Sub

    ''' <summary>
    ''' Needs a bound group list. Opens the product group picker with its delete item and toolbar
    ''' hidden. On a pick, the list is rebuilt with its select-all row and the ID selected, which in
    ''' turn reloads products through cmbGroup_ValueChanged.
    ''' </summary>
    Private Sub LinkProductGroup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkProductGroup.Click
        If cboProductGroup.Rows.Count = 0 Then Exit Sub
        Dim frm As New FrmProductGroup
        frm.ctMenu.Items.Item("T_DEL").Visible = False
        frm.tbManager.Visible = False
        Dim id As String = frm.ShowDialog(True)

        If id <> "" Then
            Dim dt As DataTable = clgr.getList
            Dim row As DataRow = dt.NewRow
            row("s_ID") = ""
            row("s_ProductGroup_ID") = ""
            row("s_Name") = m_SelectAll
            dt.Rows.InsertAt(row, 0)
            cboProductGroup.DataSource = dt
            cboProductGroup.Value = id
        End If
    End Sub

    ''' <summary>
    ''' Opens the product picker limited to the current group, or to no group when the value is -1.
    ''' A pick found in the current product list sets its group first, which reloads products, and
    ''' then sets the product. Otherwise products are reloaded for the current group.
    ''' </summary>
    Private Sub LinkProduct_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkProduct.Click
        Dim dt As DataTable = CboProduct.DataSource
        Dim frm As New frmProduct
        frm.tbManager.Visible = False
        Dim sGroupID As String = ""
        If Not cboProductGroup.Value Is Nothing AndAlso cboProductGroup.Value <> "-1" Then sGroupID = cboProductGroup.Value
        Dim pID As String = frm.ShowForm(True, sGroupID)

        If pID <> "" Then
            Dim rows() As DataRow = dt.Select("s_ID='" & pID.Replace("'", "''") & "'")
            If rows.Length > 0 Then
                cboProductGroup.Value = rows(0)("s_ProductGroupID").ToString
                cboProduct.Value = pID
            Else
                LoadProduct()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Print builds the Crystal report and Refresh shows the grid; both go through ViewData to get
    ''' the progress window.
    ''' </summary>
    Private Sub bntPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntPrint.Click
        ViewData(False)
    End Sub

    Private Sub bntRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntRefresh.Click
        ViewData(True)
    End Sub

    Private Sub lblOpenfile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblOpenfile.Click

    End Sub

    ''' <summary>
    ''' Opens the selected report's template file, the startup folder joined to PathFile, with the
    ''' program the shell associates with it. An empty list and ID 0 are ignored, and a failure to
    ''' start shows a message.
    ''' </summary>
    Private Sub lblOpenfile_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblOpenfile.LinkClicked
        Try
            If lstFunc.DataSource Is Nothing Then Exit Sub
            If lstFunc.SelectedValue = 0 Then Exit Sub

            Dim sPath As String = ""

            Dim dt As DataTable = CType(lstFunc.DataSource, DataTable)
            Dim rows() As DataRow = dt.Select("ID=" & lstFunc.SelectedValue)

            If rows.Length > 0 Then
                sPath = CType(IsNull(rows(0).Item("PathFile"), ""), String)
            End If

            Process.Start(Application.StartupPath & sPath)
        Catch ex As Exception
            ShowMsgMultiLang("Lỗi khi mở file report !", 192)
        End Try
    End Sub

    ''' <summary>
    ''' Lets the user pick an image, stores it as the selected report's preview, then shows it. The
    ''' file is opened read-only while other processes may keep it open for writing. The buffer is
    ''' sized from the file length, so a 1024-byte file fills indices 0 to 1023.
    ''' </summary>
    Private Sub lblPicvidu_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblPicvidu.LinkClicked
        Try
            If lstFunc.SelectedValue Is Nothing Then Exit Sub
            If lstFunc.SelectedValue = 0 Then Exit Sub


            Dim dlg As New OpenFileDialog
            dlg.Title = "Chọn file nội dung"
            dlg.Filter = "Image Files(*.BMP;*.JPG;*.JPEG;*.JPE;*.JFIF;*.PNG)|*.BMP;*.JPG;*.JPEG;*.JPE;*.JFIF;*.PNG"
            dlg.FilterIndex = 1
            dlg.FileName = ""
            Dim intResult As DialogResult
            intResult = dlg.ShowDialog
            If intResult = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If

            Dim filename As String = dlg.FileName
            If filename = "" Then Exit Sub


            If System.IO.File.Exists(filename) = False Then Exit Sub

            Dim fs As New System.IO.FileStream(filename, System.IO.FileMode.Open, System.IO.FileAccess.Read, System.IO.FileShare.ReadWrite)
            Dim byData(fs.Length - 1) As Byte
            fs.Read(byData, 0, fs.Length)
            fs.Close()

            ' The image is displayed only after cls accepts it, so a failed store leaves the old
            ' preview on screen.
            If Not cls.UpdateImageReport(CStr(lstFunc.SelectedValue), byData) Then
                ShowMsgMultiLang("Cập nhật hình bị lỗi !", 189)
                Exit Sub
            End If
            Dim tmpStream As New System.IO.MemoryStream(byData)
            pic1.Appearance.ImageBackground = Image.FromStream(tmpStream)
            tmpStream = Nothing

        Catch ex As Exception
            ShowMsg(ex.Message, m_MsgCaption)
        End Try
    End Sub

    ''' <summary>
    ''' Double-click prints directly through ViewReport, without the progress window.
    ''' </summary>
    Private Sub lstFunc_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstFunc.DoubleClick
        ViewReport(False) 'View report
    End Sub

    ''' <summary>
    ''' Resets every filter combo and link to enabled and clears the preview before applying the
    ''' selected report's rules, so no setting from the previous report carries over.
    ''' </summary>
    Private Sub lstFunc_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstFunc.SelectedIndexChanged
        If lstFunc.SelectedValue Is Nothing Then Exit Sub

        Me.cboObjectGroup.Enabled = True
        Me.CboObject.Enabled = True
        Me.cboProductGroup.Enabled = True
        Me.cboProduct.Enabled = True
        Me.LinkObjectGroup.Enabled = True
        Me.LinkObject.Enabled = True
        Me.LinkProductGroup.Enabled = True
        Me.LinkProduct.Enabled = True

        pic1.Image = Nothing
        pic1.Appearance.ImageBackground = Nothing

        ' For a non-zero ID, the stored image becomes the centred background with the Vidu
        ' resource drawn over it. An image that cannot be decoded is ignored and the preview stays
        ' empty.
        If lstFunc.SelectedValue <> 0 Then
            Dim byImage() As Byte = cls.LoadImageReport(CStr(lstFunc.SelectedValue))
            If Not byImage Is Nothing Then
                Try
                    Dim tempStream As New System.IO.MemoryStream(byImage)
                    Dim img As Image = Image.FromStream(tempStream)
                    tempStream = Nothing
                    pic1.Appearance.ImageBackground = img
                    pic1.Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
                    pic1.Appearance.ImageVAlign = Infragistics.Win.VAlign.Middle
                    pic1.Image = My.Resources.Vidu
                    pic1.AutoSize = True
                Catch ex As Exception
                End Try
            End If
        End If
        ' Disables the filters the report does not use, matching the checks in ViewReport. Product
        ' filters go off for 3001, 3003 and 3004, customer filters for 3002, and both for 3005 and
        ' 3006.
        Select Case lstFunc.SelectedValue
            Case 3001 'Hóa đơn bán theo khách hàng
                Me.cboProductGroup.Enabled = False
                Me.cboProduct.Enabled = False
                Me.LinkProductGroup.Enabled = False
                Me.LinkProduct.Enabled = False
            Case 3002
                Me.cboObjectGroup.Enabled = False
                Me.CboObject.Enabled = False
                Me.LinkObjectGroup.Enabled = False
                Me.LinkObject.Enabled = False
            Case 3003
                Me.cboProductGroup.Enabled = False
                Me.cboProduct.Enabled = False
                Me.LinkProductGroup.Enabled = False
                Me.LinkProduct.Enabled = False
            Case 3004
                Me.cboProductGroup.Enabled = False
                Me.cboProduct.Enabled = False
                Me.LinkProductGroup.Enabled = False
                Me.LinkProduct.Enabled = False
            Case 3005, 3006
                Me.cboProductGroup.Enabled = False
                Me.cboProduct.Enabled = False
                Me.LinkProductGroup.Enabled = False
                Me.LinkProduct.Enabled = False

                Me.cboObjectGroup.Enabled = False
                Me.CboObject.Enabled = False
                Me.LinkObjectGroup.Enabled = False
                Me.LinkObject.Enabled = False
        End Select
    End Sub

#End Region

End Class
