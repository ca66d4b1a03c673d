' Drives an import report screen: on load it fills the branch, object group, store and
' report-function pickers from business-layer lists, applies the user's rights, and translates the
' form when a non-default language is set. Object and product pickers are rebound from the chosen
' group, and object rows are narrowed through DataView row filters. Closing saves the group
' choices to user settings, and LoadInfoReport restores the saved object group. ViewData shows a
' progress window, runs ViewReport on the calling thread, and lets a helper thread repaint the
' window until the report finishes.
Imports Infragistics.Win.UltraWinGrid
Imports TorbeVia.Model
Imports TorbeVia.BLL
Partial Public Class frmReportOfImport
    Inherits System.Windows.Forms.Form

    Private Sub frmReportOfImport_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

    End Sub
    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' FormClosing has already saved the settings by the time this runs, because WinForms
        ' raises FormClosing before FormClosed.
        Call ClearMemoryUses()
    End Sub
    ''' <summary>
    ''' A Nothing selection leaves the previously saved value untouched, so the last real choice
    ''' carries over to the next session.
    ''' </summary>
    Private Sub frmReportOfImport_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'save setting of program
        If Not cmbGroup.Value Is Nothing Then
            My.Settings.GroupReportOfImport = cmbGroup.Value
        End If

        If Not cboObjectGroup.Value Is Nothing Then
            My.Settings.GroupObjReportOfImport = cboObjectGroup.Value
        End If

        My.Settings.Save()
    End Sub
    ''' <summary>
    ''' Wired to KeyDown: F5 clicks refresh, Ctrl+P clicks print, and Ctrl+L opens the language
    ''' formatting window for this form.
    ''' </summary>
    Private Sub frmReportOfImport_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then
            bntRefresh.PerformClick()
        End If
        If e.Control Then
            If e.KeyCode = Keys.P Then
                bntPrint.PerformClick()
            End If
            If e.KeyCode = Keys.L Then
                Call FormatLang()
            End If
        End If
    End Sub
    ''' <summary>
    ''' LoadInfoReport and AddReportFunc bind the pickers before Security runs, and LoadLang runs
    ''' after them so translated text covers the bound controls.
    ''' </summary>
    Private Sub frmReportOfImport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BackColor = m_sysColor
        lstFunc.BackColor = m_sysColor
        cboStat.SelectedIndex = 0
        cmbUnit.SelectedIndex = 1
        cmbComp.SelectedIndex = 0
        Call LoadInfoReport()
        Call AddReportFunc()
        Call Security()
        If m_Lang <> 1 Then
            Call LoadLang()
        End If
        ' The title is read after LoadLang, so it shows the translated label text.
        Me.Text = UltraLabel1.Text
        m_isLoad = True
        ' Security has already pinned both pickers to the server date for same-day viewers.
        If Not f_XemTrongNgay Then
            dtTo.Value = Now
            ' Starts the range on the first of the current month: on the 17th, AddDays(1 - 17)
            ' moves back 16 days to the 1st.
            dtFrom.Value = dtTo.Value.AddDays(1 - Now.Day)
        End If
    End Sub
    ''' <summary>
    ''' Right 56's U flag enables the two file labels and its R flag enables print and refresh; for
    ''' any user other than admin (compared case-insensitively), the R flag of right 112 sets
    ''' f_XemTrongNgay.
    ''' </summary>
    Private Sub Security()
        Dim sFunc As MFuncRight = getPermitFunc(m_UIDLogin, 56)
        f_SecE = sFunc.U
        f_SecA = sFunc.A
        f_SecD = sFunc.D
        f_SecR = sFunc.R

        Me.lblPicvidu.Enabled = f_SecE
        Me.lblOpenfile.Enabled = f_SecE
        Me.bntPrint.Enabled = f_SecR
        Me.bntRefresh.Enabled = f_SecR
        If m_UIDLogin.ToLower <> "admin" Then
            sFunc = getPermitFunc(m_UIDLogin, 112)
            f_XemTrongNgay = sFunc.R
            If f_XemTrongNgay Then
                dtFrom.Value = ngayserver()
                dtTo.Value = dtFrom.Value
                dtFrom.Enabled = False
                dtTo.Enabled = False
            End If
        End If
    End Sub
    Private Sub LoadLang()
        'Thay ngon ngu giao dien
        Call clsLang.FormatLang(ModMain.m_Lang, , , , , , , Me)
    End Sub
    Private Sub FormatLang()
        Dim fr As FrmFormatLangForm
        fr = New FrmFormatLangForm(, , , , , , Me)
        fr.Show()
    End Sub
#Region "Thread"
    ''' <summary>
    ''' Reuses an existing frm instance, and the immediate Refresh paints the window before the UI
    ''' thread becomes busy with the report.
    ''' </summary>
    Private Sub ShowProgress(ByVal strTitle As String)
        If frm Is Nothing Then frm = New FrmProcess
        frm.Owner = Me
        frm.StartPosition = FormStartPosition.CenterScreen
        frm.Title = strTitle
        frm.Show()
        frm.Refresh()
    End Sub
    ''' <summary>
    ''' Runs on its own thread and asks the UI thread to repaint the progress window every 200 ms
    ''' while that thread is Running. Any exception ends the loop silently.
    ''' </summary>
    Private Sub ProgressRefresh()
        Try
            While thread IsNot Nothing AndAlso thread.ThreadState = Threading.ThreadState.Running
                If Not frm Is Nothing Then
                    ' BeginInvoke posts Refresh to the thread that owns frm, because this worker
                    ' thread must not touch the window directly.
                    frm.BeginInvoke(New MethodInvoker(AddressOf frm.Refresh))
                    System.Threading.Thread.Sleep(200)
                End If
            End While
        Catch ex As Exception
        End Try
    End Sub
#End Region
    ''' <summary>
    ''' After the owner-combo filter is applied, the first remaining row is selected, or the value
    ''' and text are cleared when no row is left.
    ''' </summary>
    Private Sub FilterObjectNew(ByVal cbo As UltraCombo, Optional ByVal sParentFilter As String = "")
        FilterOwnerCombo_CloseUp(cbo, sParentFilter)
        If CmbObject.Rows.Count > 0 Then
            Me.CmbObject.Rows(0).Selected = True
            Me.CmbObject.Rows(0).Activated = True
        Else
            Me.CmbObject.Value = Nothing
            Me.CmbObject.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Filters CmbObject's bound table in place through DefaultView, limited to valid suppliers of
    ''' the chosen object group, with single quotes doubled so a group ID cannot break the filter
    ''' expression.
    ''' </summary>
    Private Sub FilterObject()
        Dim sParentStr As String = ""
        If Not cboObjectGroup.Value Is Nothing Then
            sParentStr = CStr(cboObjectGroup.Value)
        End If
        Dim dt As DataTable = CmbObject.DataSource
        If dt Is Nothing Then Exit Sub

        Dim flag As Boolean = False

        If Not lstFunc.SelectedValue Is Nothing Then
            ' For function 1051 with a group chosen, only that group's rows remain and the
            ' empty-ID all row is dropped.
            If lstFunc.SelectedValue = 1051 Then
                If sParentStr <> "" Then
                    dt.DefaultView.RowFilter = "s_ObjectGroup_ID='" & sParentStr.Replace("'", "''") & "' and b_Supplier=true and b_Valid=true"
                Else
                    dt.DefaultView.RowFilter = "s_ID<>'' and b_Supplier=1 and b_Valid=1"
                End If

                flag = True
            End If
        End If

        If Not flag Then
            If sParentStr <> "" Then
                ' DataView filters bind AND before Or, so this keeps the empty-ID all row plus the
                ' group's valid suppliers, whatever the all row's flags are.
                dt.DefaultView.RowFilter = "s_ID='' Or s_ObjectGroup_ID='" & sParentStr.Replace("'", "''") & "' and b_Supplier=true and b_Valid=true"
            Else
                ' Without a group, s_ID<>'' drops the all row and leaves every valid supplier.
                dt.DefaultView.RowFilter = "s_ID<>'' and b_Supplier=1 and b_Valid=1"
            End If
        End If


        If Me.CmbObject.Rows.Count > 0 Then
            Me.CmbObject.Rows(0).Selected = True
            Me.CmbObject.Rows(0).Activated = True
        Else
            Me.CmbObject.Value = Nothing
            Me.CmbObject.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' The list binds ID to Name; rows are translated first when m_Lang is not 1, and the view
    ''' keeps only FormName values containing "Import".
    ''' </summary>
    Private Sub AddReportFunc()
        lstFunc.DisplayMember = "Name"
        lstFunc.ValueMember = "ID"
        Dim dt As DataTable = cls.AddReportFunc()

        If dt IsNot Nothing Then
            If m_Lang <> 1 Then
                Call clsLang.FormatReport(dt, m_Lang)
            End If

            dt.DefaultView.RowFilter = "FormName like '%Import%'"

            If m_sVesion.ToLower = "s" Then
                ' When m_sVesion is "s" (any case), ID 2022 is also hidden.
                dt.DefaultView.RowFilter = "FormName like '%Import%' and ID <> 2022"
            End If

            lstFunc.DataSource = dt
        End If
    End Sub
    ''' <summary>
    ''' Each list gets an all row with an empty s_ID and the m_SelectAll name, inserted at index 0
    ''' so it shows first.
    ''' </summary>
    Sub LoadInfoReport()
        Dim brastloc As New BBranchProduct
        Dim dtrastloc As DataTable = brastloc.getList
        Dim drastloc As DataRow = dtrastloc.NewRow
        drastloc("s_ID") = ""
        drastloc("s_Name") = m_SelectAll
        dtrastloc.Rows.InsertAt(drastloc, 0)
        cbobranch.DisplayMember = "s_Name"
        cbobranch.ValueMember = "s_ID"
        cbobranch.DataSource = dtrastloc
        If (cbobranch.Rows.Count > 0) Then
            cbobranch.Rows(0).Activated = True
        End If
        Dim bgroup As New BObjectGroups
        cboObjectGroup.ValueMember = "s_ID"
        cboObjectGroup.DisplayMember = "s_Name"
        Dim dtbranch As DataTable = bgroup.getListByUser(m_UIDLogin)
        Dim drbranch As DataRow = dtbranch.NewRow
        drbranch("s_ID") = ""
        drbranch("s_ObjectGroup_ID") = m_SelectAll
        drbranch("s_Name") = m_SelectAll
        dtbranch.Rows.InsertAt(drbranch, 0)
        cboObjectGroup.DataSource = dtbranch

        If Not My.Settings.GroupObjReportOfImport Is Nothing AndAlso My.Settings.GroupObjReportOfImport <> "" Then
            ' The saved ID is restored only if it still exists among the groups the user can see.
            Dim dr As DataRow() = dtbranch.Select("s_ID='" & My.Settings.GroupObjReportOfImport.Replace("'", "''") & "'")
            If dr.Length > 0 Then
                cboObjectGroup.Value = My.Settings.GroupObjReportOfImport
            Else
                ' Row 1 is the first real group: with three groups the table has four rows. With
                ' no groups, only the all row at index 0 remains.
                If cboObjectGroup.Rows.Count > 1 Then
                    Me.cboObjectGroup.Rows(1).Activated = True
                Else
                    Me.cboObjectGroup.Rows(0).Activated = True
                End If
            End If
        Else
            If cboObjectGroup.Rows.Count > 1 Then
                Me.cboObjectGroup.Rows(1).Activated = True
            Else
                Me.cboObjectGroup.Rows(0).Activated = True
            End If
        End If

        ''Chi nhanh - cua hang
        Call FillComboChinhanh_Report(cboCN)

        ' fPageLoad is set only after every picker is bound.
        fPageLoad = True
    End Sub
    ''' <summary>
    ''' Binds the units of ProID, using s_Product_ID as the value and s_Unit as the display text,
    ''' then activates the first unit.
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
    ''' With no group chosen the product list keeps its old binding; with no branch chosen an empty
    ''' station ID is passed.
    ''' </summary>
    Private Sub LoadProduct()
        Dim StationID As String = ""
        If Not cbobranch.Value Is Nothing Then
            StationID = cbobranch.Value

        End If
        Dim StrObj As String

        If cmbGroup.Value Is Nothing Then Exit Sub

        'lay ma nhom hang
        StrObj = CStr(cmbGroup.Value)

        cmbProduct.ValueMember = "s_ID"
        cmbProduct.DisplayMember = "s_Name"

        Dim dt As DataTable = DanhSachHangHoaReport(OptionAddOrNew.None, StrObj, StationID)

        cmbProduct.ValueMember = "s_ID"
        cmbProduct.DisplayMember = "s_Name"
        cmbProduct.DataSource = dt

        If cmbProduct.Rows.Count > 0 Then
            cmbProduct.Rows(0).Activated = True
        End If
    End Sub
    ''' <summary>
    ''' When isAll is set, the all row is flagged as both customer and supplier so that b_Supplier
    ''' filters keep it; the group filter from getFilterGroupObject is then applied through
    ''' FilterObjectNew.
    ''' </summary>
    Private Sub LoadObject(ByVal GroupID As String, ByVal isAll As Boolean)
        Dim b As New BObject
        Dim dt As DataTable
        Dim dr As DataRow
        CmbObject.ValueMember = "s_ID"
        CmbObject.DisplayMember = "s_Name"
        dt = b.getList4rReport(False, m_UIDLogin, GroupID, "", True)
        If isAll Then
            dr = dt.NewRow
            dr("s_ID") = ""
            dr("s_Object_ID") = m_SelectAll
            dr("s_Name") = m_SelectAll
            dr("b_Customer") = True
            dr("b_Supplier") = True
            dt.Rows.InsertAt(dr, 0)
        End If

        CmbObject.DataSource = dt

        FilterObjectNew(CmbObject, getFilterGroupObject)
    End Sub
    ''' <summary>
    ''' The progress window is shown before the helper thread starts, and ViewReport blocks the
    ''' calling thread until it returns.
    ''' </summary>
    Private Sub ViewData(ByVal isView As Boolean)
        ShowProgress(TextMultiLang(m_Lang, "Đang đọc dữ liệu...", 174))
        thread = New Threading.Thread(AddressOf ProgressRefresh)
        thread.Start()

        ViewReport(isView)

        If frm IsNot Nothing Then frm.Close()
        ' Clearing frm makes the next ShowProgress build a new window instead of reusing the
        ' closed one.
        frm = Nothing
        If thread IsNot Nothing Then
            thread.Abort()
            thread = Nothing
        End If
    End Sub
End Class
