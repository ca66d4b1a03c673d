' Builds the filter panel for order reports: date range, branch, object group and object, product
' group and product, employee, and a list of report functions to run. On load it binds the branch,
' object-group, branch-office and employee combos, defaults the dates to the first of the month
' through today, applies the user's rights, and localizes the captions. The product and object
' combos are bound lazily the first time they get focus, and a product-group change reloads the
' products. The product-group and object-group selections go to user settings on closing and come
' back on the next load. fPageLoad, set at the end of LoadInfoReport, blocks cmbGroup_ValueChanged
' until the load is done.
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports System.Drawing
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports System.Threading
Imports TD.SandBar

Partial Public Class frmReportOfOrder
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Releases the form's held resources through ClearMemoryUses once the form has closed.
    ''' </summary>
    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ClearMemoryUses()
    End Sub

    Private Sub frmReportOfOrder_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated
    End Sub
    ''' <summary>
    ''' Saves both group selections so later sessions can restore them. A null value leaves the
    ''' earlier saved setting in place, but Save runs either way.
    ''' </summary>
    Private Sub frmReportOfOrder_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If cmbGroup.Value IsNot Nothing Then
            My.Settings.GroupReportOfOrder = cmbGroup.Value
        End If
        If cboObjectGroup.Value IsNot Nothing Then
            My.Settings.GroupObjReportOfOrder = cboObjectGroup.Value
        End If
        My.Settings.Save()
    End Sub
    ''' <summary>
    ''' Ctrl+F1 opens help topic 55, the same function number Security checks. Because that test
    ''' comes first, the other shortcuts are checked only when it fails: F5 clicks Refresh (with or
    ''' without Ctrl), Ctrl+P clicks Print, and Ctrl+L opens the caption-language editor.
    ''' </summary>
    Private Sub frmReportOfOrder_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.Control AndAlso e.KeyCode = Keys.F1 Then
            OpenHelp(55)
        Else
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
        End If
    End Sub
    ''' <summary>
    ''' The combos are bound before Security runs, so Security can still override the default date
    ''' range. LoadLang runs after Security, and the window title is copied from UltraLabel1 after
    ''' localization.
    ''' </summary>
    Private Sub frmReportOfOrder_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BackColor = m_sysColor
        lstFunc.BackColor = m_sysColor
        cboStat.SelectedIndex = 0
        cmbUnit.SelectedIndex = 0
        cmbComp.SelectedIndex = 0
        Me.dtTo.Value = Now
        ' AddDays(1 - Now.Day) moves back to day 1 of the current month. On the 17th it adds -16
        ' days, and on the 1st it adds 0.
        Me.dtFrom.Value = Me.dtTo.Value.AddDays(1 - Now.Day)
        LoadInfoReport()
        AddReportFunc()
        Security()
        If m_Lang <> 1 Then LoadLang()
        Me.Text = UltraLabel1.Text
        m_isLoad = True
        cboType.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' The rights for function 55 enable the picture and open-file labels (U) and the Print and
    ''' Refresh buttons (R). For any login other than "admin" (any letter case), the R right on
    ''' function 112 pins both dates to the server date and disables them. This replaces the
    ''' month-start range set in Load.
    ''' </summary>
    Private Sub Security()

        Dim clsPer As MFuncRight = getPermitFunc(m_UIDLogin, 55)
        f_SecE = clsPer.U
        f_SecA = clsPer.A
        f_SecD = clsPer.D
        f_SecR = clsPer.R
        Me.lblPicvidu.Enabled = f_SecE
        lblOpenfile.Enabled = f_SecE
        Me.bntPrint.Enabled = f_SecR
        Me.bntRefresh.Enabled = f_SecR
        If m_UIDLogin.ToLower() <> "admin" Then
            clsPer = getPermitFunc(m_UIDLogin, 112)
            f_XemTrongNgay = clsPer.R
            If f_XemTrongNgay Then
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
        Dim obj As New FrmFormatLangForm(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
        obj.Show()
    End Sub
    ''' <summary>
    ''' Reuses the single frm progress window if one exists, or creates it otherwise. It is centered
    ''' and owned by this form, and it is refreshed at once so the title paints before the work
    ''' starts.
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
    ''' <summary>
    ''' While the worker thread's state equals Running, this posts frm.Refresh through BeginInvoke
    ''' every 200 ms, which runs the refresh on frm's own UI thread. The state test is an exact
    ''' comparison, so a worker that is sleeping or blocked ends the polling. Any exception also
    ''' ends it without a message.
    ''' </summary>
    Private Sub ProgressRefresh()
        Try
            While thread IsNot Nothing AndAlso thread.ThreadState = (System.Threading.ThreadState.Running)
                If frm IsNot Nothing Then
                    frm.BeginInvoke(New MethodInvoker(AddressOf frm.Refresh))
                    System.Threading.Thread.Sleep(200)
                End If
            End While
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Binds the branch and object-group combos, then the branch-office and employee combos, and
    ''' sets fPageLoad last. Each list gets an extra first row whose s_ID is empty, which the
    ''' filters treat as no restriction.
    ''' </summary>
    Public Sub LoadInfoReport()
        Dim dtb As New BBranchProduct
        Dim dt As DataTable = dtb.getList()
        Dim dr As DataRow = dt.NewRow
        dr.Item("s_ID") = ""
        dr.Item("s_Name") = m_SelectAll
        ' The blank-ID row sits at index 0, so activating row 0 selects every branch. LoadProduct
        ' then passes the empty value as the branch ID.
        dt.Rows.InsertAt(dr, 0)
        cbobranch.DisplayMember = "s_Name"
        cbobranch.ValueMember = "s_ID"
        cbobranch.DataSource = dt
        If cbobranch.Rows.Count > 0 Then
            cbobranch.Rows(0).Activated = True
        End If

        Dim clsObjectGroup As New BObjectGroups
        cboObjectGroup.ValueMember = "s_ID"
        cboObjectGroup.DisplayMember = "s_Name"
        Dim DtGroup As DataTable = clsObjectGroup.getListByUser(m_UIDLogin)
        If Not IsNothing(DtGroup) Then
            dr = DtGroup.NewRow
            dr.Item("s_ID") = ""
            dr.Item("s_ObjectGroup_ID") = m_SelectAll
            dr.Item("s_Name") = m_SelectAll
            DtGroup.Rows.InsertAt(dr, 0)
        End If
        cboObjectGroup.DataSource = DtGroup
        ' A saved object group is restored only if the user's list still holds it, and quotes are
        ' doubled for the Select expression. Otherwise row 1, the first real group, is activated,
        ' falling back to the "all" row. Example: with the "all" row plus 3 groups and a stale
        ' saved ID, row 1 is chosen.
        If My.Settings.GroupObjReportOfOrder IsNot Nothing AndAlso My.Settings.GroupObjReportOfOrder <> "" Then
            Dim gr() As DataRow = DtGroup.Select("s_ID='" & My.Settings.GroupObjReportOfOrder.Replace("'", "''") & "'")
            If gr.Length > 0 Then
                cboObjectGroup.Value = My.Settings.GroupObjReportOfOrder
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
        ModMain.FillComboChinhanh_Report(Me.cboCN)
        loadEmp()
        fPageLoad = True
    End Sub
    ''' <summary>
    ''' Binds the unit combo to the units of one product, with s_Product_ID as the value, and
    ''' activates the first unit.
    ''' </summary>
    Private Sub LoadUnit(ByVal ProID As String)
        cmbUnitExt.ValueMember = "s_Product_ID"
        cmbUnitExt.DisplayMember = "s_Unit"
        cmbUnitExt.DataSource = clp.getListUnit(ProID)
        If cmbUnitExt.Rows.Count > 0 Then cmbUnitExt.Rows(0).Activated = True
    End Sub
    ''' <summary>
    ''' Returns without rebinding when no product group is selected. A null branch becomes an empty
    ''' branch ID.
    ''' </summary>
    Private Sub LoadProduct()
        Dim branchID As String = ""
        If Not cbobranch.Value Is Nothing Then branchID = cbobranch.Value
        If cmbGroup.Value Is Nothing Then Return
        Dim groupID As String = cmbGroup.Value
        cmbProduct.ValueMember = "s_ID"
        cmbProduct.DisplayMember = "s_Name"

        Dim dt As DataTable = DanhSachHangHoaReport(OptionAddOrNew.None, groupID, branchID)
        cmbProduct.ValueMember = "s_ID"
        cmbProduct.DisplayMember = "s_Name"
        cmbProduct.DataSource = dt
        If cmbProduct.Rows.Count > 0 Then cmbProduct.Rows(0).Activated = True
    End Sub

    ''' <summary>
    ''' The RowFilter keeps only employees whose dt_Holidays is null. The inserted "all" row never
    ''' sets that column, so it stays visible at the top.
    ''' </summary>
    Sub loadEmp()
        Dim clsOrder As New BOrder
        Dim dt As DataTable = clsOrder.getListEmploye2e
        If Not IsNothing(dt) Then
            Dim dr As DataRow = dt.NewRow
            dr("s_ID") = ""
            dr("s_Employee_ID") = "Tất cả"
            dr("s_Name") = "Tất cả"
            dt.Rows.InsertAt(dr, 0)
            dt.DefaultView.RowFilter = "dt_Holidays is null"
        End If
        cboEmp.DisplayMember = "s_Name"
        cboEmp.ValueMember = "s_ID"
        cboEmp.DataSource = dt
        If cboEmp.Rows.Count > 0 Then cboEmp.Rows(0).Activate()
    End Sub
    ''' <summary>
    ''' The display column follows LinkCustomer's caption, which picks either the name or the object
    ''' code. Any other caption leaves DisplayMember as it was. After binding, the group filter is
    ''' applied, and the combo selects the first visible row or clears its text when nothing is
    ''' left.
    ''' </summary>
    Private Sub LoadObject(ByVal GroupID As String)

        Dim clsObject As New BObject
        CmbObject.ValueMember = "s_ID"
        Select Case LinkCustomer.Text
            Case "Khách hàng"
                CmbObject.DisplayMember = "s_Name"
            Case "Mã khách"
                CmbObject.DisplayMember = "s_Object_ID"
        End Select

        Dim dtObject As DataTable = clsObject.getList4rReport(True, m_UIDLogin, GroupID, "", True)
        If Not IsNothing(dtObject) Then
            Dim rNew As DataRow = dtObject.NewRow
            rNew.Item("s_ID") = ""
            rNew.Item("s_Object_ID") = m_SelectAll
            rNew.Item("s_Name") = m_SelectAll
            dtObject.Rows.InsertAt(rNew, 0)
        End If
        CmbObject.DataSource = dtObject
        FilterObjectNew(CmbObject, getFilterGroupObject())
        If CmbObject.Rows.Count > 0 Then
            CmbObject.Rows(0).Selected = True
        Else
            CmbObject.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Shows only report functions whose FormName is 'Order', minus IDs 1033 and 3008. When
    ''' m_sVesion is "s" (any case), a second filter replaces the first and also removes 1035.
    ''' Captions are localized before filtering when m_Lang is not 1.
    ''' </summary>
    Private Sub AddReportFunc()
        lstFunc.DisplayMember = "Name"
        lstFunc.ValueMember = "ID"
        Dim dt As DataTable = cls.AddReportFunc()
        If dt IsNot Nothing Then
            If m_Lang <> 1 Then ClsLang.FormatReport(dt, 2)
            dt.DefaultView.RowFilter = "FormName='Order' And ID not in(1033,3008)"
            If m_sVesion.ToLower = "s" Then dt.DefaultView.RowFilter = "FormName='Order' And ID not in(1033,1035,3008)"
            lstFunc.DataSource = dt
        End If
    End Sub
    ''' <summary>
    ''' Shows errors raised by the cls report component in a message box with the standard caption.
    ''' </summary>
    Private Sub cls__errorRaise(ByVal messege As String) Handles cls._errorRaise
        ShowMsg(messege, m_MsgCaption)
    End Sub
 
    ''' <summary>
    ''' Builds a DataView filter for visible products of the selected group. A null or empty group
    ''' returns "" so that no filter applies. Example: the group A'B gives "b_Visible='true' and
    ''' s_ProductGroupID='A''B'".
    ''' </summary>
    Private Function getFilterGroupProduct() As String
        Dim fil As String = "b_Visible='true'"
        If Not cmbGroup.Value Is Nothing Then
            If cmbGroup.Value <> "" Then
                fil &= " and s_ProductGroupID='" & cmbGroup.Value.ToString.Replace("'", "''") & "'"
            Else
                fil = ""
            End If
        Else
            fil = ""
        End If
        Return fil
    End Function
    ''' <summary>
    ''' Reads the file into a byte array and closes it before building the image, so the file is not
    ''' held open while the picture shows. The MemoryStream is left open because Image.FromStream
    ''' needs its stream for the life of the image.
    ''' </summary>
    Private Sub toImage(ByVal pic As UltraWinEditors.UltraPictureBox, ByVal sPath As String)
        Dim fs As New System.IO.FileStream(sPath, IO.FileMode.Open)
        Dim bitImage(fs.Length) As Byte
        fs.Read(bitImage, 0, fs.Length)
        fs.Close()
        Dim a As New IO.MemoryStream(bitImage)
        pic.Appearance.ImageBackground = Drawing.Image.FromStream(a)
    End Sub
    ''' <summary>
    ''' When the dropdown closes, the product-group filter is applied again.
    ''' </summary>
    Private Sub cmbProduct_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbProduct.AfterCloseUp
        FilterOwnerCombo_CloseUp(cmbProduct, getFilterGroupProduct)
    End Sub
    ''' <summary>
    ''' Products are loaded only on first entry, while the combo has no data source.
    ''' </summary>
    Private Sub cmbProduct_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbProduct.Enter
        If cmbProduct.DataSource Is Nothing Then
            LoadProduct()
        End If
    End Sub
    ''' <summary>
    ''' Hides every column, then shows only code and name at 150 and 300 pixels. AutoFitStyle.None
    ''' keeps those widths from being stretched.
    ''' </summary>
    Private Sub cmbProduct_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbProduct.InitializeLayout
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns.Item(i).Hidden = True
        Next
        e.Layout.AutoFitStyle = AutoFitStyle.None
        e.Layout.Bands(0).Columns("s_Product_ID").Hidden = False
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_Product_ID").Width = 150
        e.Layout.Bands(0).Columns("s_Name").Width = 300
    End Sub
    ''' <summary>
    ''' Objects are loaded on first entry for the current object group, or with an empty group ID
    ''' when none is selected.
    ''' </summary>
    Private Sub CmbObject_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbObject.Enter
        If CmbObject.DataSource Is Nothing Then
            If cboObjectGroup.Value IsNot Nothing Then
                LoadObject(cboObjectGroup.Value)
            Else
                LoadObject("")
            End If

        End If
    End Sub
    Private Sub CmbObject_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbObject.AfterCloseUp
        FilterObjectNew(CmbObject, getFilterGroupObject())
    End Sub
    ''' <summary>
    ''' Handles CmbObject's layout: it shows only the object code and name, at fixed widths.
    ''' </summary>
    Private Sub cmbStore_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles CmbObject.InitializeLayout
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns.Item(i).Hidden = True
        Next
        e.Layout.AutoFitStyle = AutoFitStyle.None
        e.Layout.Bands(0).Columns("s_Object_ID").Hidden = False
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_Object_ID").Width = 150
        e.Layout.Bands(0).Columns("s_Name").Width = 300
    End Sub
    ''' <summary>
    ''' Calls the owner-combo close-up helper with an empty filter string.
    ''' </summary>
    Private Sub cmbGroup_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbGroup.AfterCloseUp
        FilterOwnerCombo_CloseUp(cmbGroup, "")
    End Sub
    Private Sub cmbGroup_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbGroup.InitializeLayout
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns.Item(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_ProductGroup_ID").Hidden = False
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_ProductGroup_ID").PerformAutoResize(4)
        e.Layout.Bands(0).Columns("s_Name").PerformAutoResize(4)
    End Sub
    ''' <summary>
    ''' Enter moves focus to the product combo. Any other key opens the dropdown if it is closed,
    ''' and then the arrow keys only move through the list. Escape clears the text before the list
    ''' is filtered again, and every other key re-filters as the user types.
    ''' </summary>
    Private Sub cmbGroup_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbGroup.KeyUp
        Dim u As UltraWinGrid.UltraCombo = DirectCast(sender, UltraWinGrid.UltraCombo)
        If e.KeyCode = Keys.Enter Then
            Me.cmbProduct.Focus()
        Else
            If Not cmbGroup.IsDroppedDown Then
                cmbGroup.ToggleDropdown()
            End If
            Select Case e.KeyCode
                Case Keys.Delete, Keys.Back
                    FilterOwnerCombo(u, "")
                Case Keys.Escape
                    cmbGroup.Text = ""
                    FilterOwnerCombo(u, "")
                Case Keys.Right, Keys.Left,
                    Keys.Down, Keys.Up
                Case Else
                    FilterOwnerCombo(u, "")
            End Select
        End If

    End Sub
    ''' <summary>
    ''' Typed text that matches no row brings a warning and returns focus. An empty box is accepted
    ''' as no group.
    ''' </summary>
    Private Sub cmbGroup_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbGroup.Validated
        If cmbGroup.SelectedRow Is Nothing AndAlso cmbGroup.Text.Trim <> "" Then
            MessageBox.Show("Nhóm hàng " & My.Resources.ResBMS.Info, "TorbeVia", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            cmbGroup.Focus()
        Else

        End If
    End Sub
    ''' <summary>
    ''' Does nothing until LoadInfoReport has set fPageLoad. After that, the setting is changed in
    ''' memory here and written to disk in FormClosing.
    ''' </summary>
    Private Sub cmbGroup_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbGroup.ValueChanged
        If Not fPageLoad Then Return
        My.Settings.GroupReportOfOrder = cmbGroup.Value
        LoadProduct()
    End Sub
    ''' <summary>
    ''' Shows column headers and only the unit, exchange and main-flag columns. Exchange is
    ''' right-aligned and isMain is centered.
    ''' </summary>
    Private Sub cmbUnitExt_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbUnitExt.InitializeLayout
        e.Layout.Bands(0).ColHeadersVisible = True
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns.Item(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns.Item("s_Unit").Hidden = False
        e.Layout.Bands(0).Columns.Item("s_Unit").Header.Caption = "ĐVT"
        e.Layout.Bands(0).Columns.Item("Exchange").Hidden = False
        e.Layout.Bands(0).Columns.Item("Exchange").Header.Caption = "Qui đổi"
        e.Layout.Bands(0).Columns.Item("Exchange").CellAppearance.TextHAlign = HAlign.Right

        e.Layout.Bands(0).Columns.Item("isMain").Hidden = False
        e.Layout.Bands(0).Columns.Item("isMain").Header.Caption = "Chính"
        e.Layout.Bands(0).Columns.Item("isMain").CellAppearance.TextHAlign = HAlign.Center
    End Sub
End Class
