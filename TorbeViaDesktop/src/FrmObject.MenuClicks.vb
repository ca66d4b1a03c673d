' Handles the object list form's toolbar, context-menu, keyboard and mouse actions. These open the
' active grid row in FrmNewObject, fill the group filter, print a customer or supplier report, and
' launch document forms prefilled from the selected row. Most actions read Grid.ActiveRow and stop
' when it is Nothing or has Index -1, then pass the row's s_ID onward. The right-click handler
' enables and shows menu items from the security flags f_SecA, f_secR and f_SecD and from the
' row's b_Customer and b_supplier cells before opening ctMenu. When arrOContact is set, Enter adds
' the row to that list and closes the form instead of opening the row.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports System.Drawing
Imports Infragistics.Win.UltraWinExplorerBar
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports TorbeVia.Ulti
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports TorbeVia.TransHQ
Imports Infragistics.Win.UltraWinChart

Imports Infragistics.Win.UltraWinToolTip
Imports System.Windows.Forms
Partial Public Class FrmObject
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Opens the active row for editing, with Save-and-close and Edit hidden. When the dialog
    ''' returns a non-empty string, that string is passed to LoadList; an empty string means nothing
    ''' needs reloading.
    ''' </summary>
    Private Sub Edit()
        Dim nR As Infragistics.Win.UltraWinGrid.UltraGridRow
        nR = Grid.ActiveRow
        If nR Is Nothing Then

        Else
            ' Index -1 marks a row that is not a real data row, so there is nothing to open.
            If nR.Index = -1 Then Exit Sub
            Dim frm As New FrmNewObject()
            frm.LoadInfo(nR.Cells("s_ID").Value)
            frm.tbManager.Tools("btnSaveClose").SharedProps.Visible = False
            frm.tbManager.Tools("btnEdit").SharedProps.Visible = False
            ' This ShowDialog overload of FrmNewObject returns a String, not a DialogResult.
            Dim result As String = frm.ShowDialog(True)

            If result <> "" Then
                LoadList(result)
            End If
        End If


    End Sub

    ''' <summary>
    ''' Rebuilds the group combo from the groups returned for m_UIDLogin and always puts the "-1"
    ''' entry labelled m_SelectAll first. ViewReport relies on index 0 being this entry to mean no
    ''' group filter.
    ''' </summary>
    Private Sub LoadGroup()
        ' Stores the toolbar combo in the cboGroup field so later code such as ViewReport reads
        ' the same tool.
        cboGroup = Me.tbManager.Toolbars("tool1").Tools("cboGroup")
        cboGroup.ValueList.ValueListItems.Clear()
        Dim db As New BObjectGroups
        Dim dt As DataTable = db.getListByUser(m_UIDLogin)
        cboGroup.ValueList.ValueListItems.Add("-1", m_SelectAll)
        If dt IsNot Nothing Then
            For Each nR As DataRow In dt.Rows
                If nR IsNot Nothing Then
                    cboGroup.ValueList.ValueListItems.Add(nR("s_ID"), CStr(nR("s_Name")))
                End If
            Next
        End If
        ' Starts on the all-groups entry, so the initial filter is unrestricted.
        cboGroup.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Opens the active row read-only: Save is disabled and Edit is shown, so the user can switch
    ''' to editing inside the dialog. Any non-empty result reloads the whole list with an empty
    ''' argument. Errors are shown in a message box instead of being raised.
    ''' </summary>
    Private Sub View()
        Try
            Dim nR As Infragistics.Win.UltraWinGrid.UltraGridRow
            nR = Grid.ActiveRow
            If nR Is Nothing OrElse nR.Index = -1 Then Exit Sub
            Dim frm As New FrmNewObject
            frm.LoadInfo(nR.Cells("s_ID").Value)
            frm.tbManager.Tools("btnSaveClose").SharedProps.Visible = False
            frm.tbManager.Tools("btnSave").SharedProps.Enabled = False
            frm.tbManager.Tools("btnEdit").SharedProps.Visible = True
            Dim result As String = frm.ShowDialog(True)
            If result <> "" Then
                LoadList("")
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Builds the Crystal report from Reports\DanhMuc under the startup path. When IsCustomer is
    ''' true it uses rptKhachHang filtered on V_CustomerList; otherwise it uses rptNhaCungCap
    ''' filtered on V_SupplierList. It then opens the report in a non-modal FrmReport.
    ''' </summary>
    Private Sub ViewReport(ByVal IsCustomer As Boolean)

        ' This initial ReportDocument is replaced by the one returned from InitReport.
        Dim rpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument
        Dim clsR As New ClsReport
        Try

            If IsCustomer = True Then
                rpt = clsR.InitReport(Application.StartupPath & "\Reports\DanhMuc\rptKhachHang.rpt", True)
                ' The group filter is added only when an item other than the first is selected.
                ' For example, a group value G01 gives the formula
                ' {V_CustomerList.s_ObjectGroup_ID}="G01".
                If Me.cboGroup.SelectedIndex <> 0 Then
                    Dim sKH As String = ""
                    sKH = Me.cboGroup.Value
                    rpt.RecordSelectionFormula = "{V_CustomerList.s_ObjectGroup_ID}=""" & sKH & """"
                End If

            Else
                rpt = clsR.InitReport(Application.StartupPath & "\Reports\DanhMuc\rptNhaCungCap.rpt", True)
                If Me.cboGroup.SelectedIndex <> 0 Then
                    Dim sNCC As String = ""
                    sNCC = Me.cboGroup.Value
                    rpt.RecordSelectionFormula = "{V_SupplierList.s_ObjectGroup_ID}=""" & sNCC & """"
                End If


            End If
            ' Company name and address are set as report parameters after the selection formula
            ' and before the report is shown.
            clsR.SetParameter(rpt, m_CompanyName, m_CompanyAddress)
            Dim frm As New FrmReport
            frm.rpt.ReportSource = rpt
            ' Show rather than ShowDialog lets the report stay open alongside this form.
            frm.Show()

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try

    End Sub
    ''' <summary>
    ''' Builds a contact entry from the active row's s_Name, s_ID and s_Object_ID cells and appends
    ''' it to arrOContact. It then closes the form whether or not the entry was added. It assumes
    ''' arrOContact exists; Grid_KeyDown calls it only in that case.
    ''' </summary>
    Private Sub ADDContact()
        If Me.Grid.ActiveRow Is Nothing Then Exit Sub
        If Me.Grid.ActiveRow.Index = -1 Then Exit Sub
        Dim input As New MPR_Object_Contact
        input.s_Object_Name = Grid.ActiveRow.Cells("s_Name").Value
        input.s_Object_ID = Grid.ActiveRow.Cells("s_ID").Value
        input.s_O_ID = Grid.ActiveRow.Cells("s_Object_ID").Value
        Dim IsContaints As Boolean = False
        Dim I As Integer
        ' Linear duplicate check on s_Object_ID. If the list already holds an entry with the same
        ' s_Object_ID, nothing is added, but the form still closes below.
        For I = 0 To Me.arrOContact.Count - 1
            If Me.arrOContact(I).s_Object_ID = input.s_Object_ID Then

                IsContaints = True
                Exit For
            End If
        Next
        If IsContaints = False Then

            Me.arrOContact.Add(input)

        End If
        Me.Close()
    End Sub

    ''' <summary>
    ''' FrmFormatLangForm takes arrays of menus and toolbar managers, so the single ctMenu and
    ''' tbManager are each wrapped in a one-element array, and the unused slots get Nothing.
    ''' </summary>
    Private Sub FormatLang()
        Dim tbManager() As UltraToolbarsManager
        ' ReDim Preserve on an unallocated array simply creates one element at index 0.
        ReDim Preserve tbManager(0)
        tbManager(0) = Me.tbManager
        Dim ctMenu() As ContextMenuStrip
        ReDim Preserve ctMenu(0)
        ctMenu(0) = Me.ctMenu

        Dim frm As New FrmFormatLangForm(ctMenu, Nothing, tbManager, Nothing, Nothing, Nothing, Me, Nothing)
        frm.Show()
    End Sub


    ''' <summary>
    ''' Applies the chosen language to ctMenu and tbManager through clsLang.FormatLang. Unless
    ''' m_Lang is 1, it then relabels the four cboStatus items: index 0 with m_SelectAll and indexes
    ''' 1 to 3 with text numbers 556, 557 and 1664. The combo must therefore already hold at least
    ''' four items.
    ''' </summary>
    Private Sub LoadLang(ByVal lang As Integer)
        Dim ctMenu(0) As ContextMenuStrip
        Dim tbManager(0) As UltraToolbarsManager
        ctMenu(0) = Me.ctMenu
        tbManager(0) = Me.tbManager

        clsLang.FormatLang(lang, ctMenu, Nothing, tbManager, Nothing, Nothing, Nothing, Me, Nothing)
        ' The status relabelling tests the field m_Lang, not the lang argument.
        If m_Lang <> 1 Then
            cboStatus.ValueList.ValueListItems(0).DisplayText = m_SelectAll
            cboStatus.ValueList.ValueListItems(1).DisplayText = clsLang.getLang(m_Lang, 556)
            cboStatus.ValueList.ValueListItems(2).DisplayText = clsLang.getLang(m_Lang, 557)
            cboStatus.ValueList.ValueListItems(3).DisplayText = clsLang.getLang(m_Lang, 1664)
        End If
    End Sub

    ''' <summary>
    ''' Keyboard shortcuts on the grid: Delete goes through the delete menu item, Ctrl+E exports the
    ''' grid to Excel, and Enter either opens the row or, when arrOContact is set, adds it as a
    ''' contact.
    ''' </summary>
    Private Sub Grid_KeyDown(sender As Object, e As KeyEventArgs) Handles Grid.KeyDown
        If e.KeyCode = Keys.Delete Then
            T_DEL.PerformClick()
        End If
        If e.Control AndAlso e.KeyCode = Keys.E Then
            ExportExcel(sender, "")
        End If
        If e.KeyCode = Keys.Enter Then
            If arrOContact Is Nothing Then Me.T_ViewEdit.PerformClick() Else ADDContact()
        End If
    End Sub

    ''' <summary>
    ''' Runs only on a right click. It first enables items from the user's add, read and delete
    ''' rights and enables the list-wide items. It then hit-tests the click point to find the row
    ''' under the mouse, narrows the menu to that row, and finally shows ctMenu at the click point.
    ''' </summary>
    Private Sub Grid_MouseDown(sender As Object, e As MouseEventArgs) Handles Grid.MouseDown
        If e.Button <> Windows.Forms.MouseButtons.Right Then Exit Sub
        Me.T_Add.Enabled = f_SecA
        Me.T_ViewEdit.Enabled = f_secR
        Me.T_DEL.Enabled = f_SecD
        Me.T_Refresh.Enabled = True
        Me.T_SelectAll.Enabled = True
        Me.T_Layout.Enabled = True
        Me.T_Search.Enabled = True
        Me.T_Print.Enabled = True
        Me.T_Export.Enabled = True
        Me.T_Import.Enabled = f_SecA
        Me.T_Nghiepvu.Enabled = True
        Me.T_SentSMS.Enabled = True
        Me.T_SendEmail.Enabled = True
        Dim ui As Infragistics.Win.UIElement
        ui = Me.Grid.DisplayLayout.UIElement.ElementFromPoint(New Point(e.X, e.Y))
        Dim nRow As UltraGridRow = Nothing
        ' GetContext returns the grid row owning the clicked element, or Nothing when the click is
        ' on a header or empty space.
        nRow = ui.GetContext(GetType(UltraGridRow))
        ' Without a data row under the mouse, row actions are disabled. If the grid is also empty,
        ' the list actions are disabled too, but Add, Refresh, Layout and Import keep their
        ' earlier state.
        If nRow Is Nothing OrElse Not nRow.IsDataRow OrElse nRow.Index = -1 Then
            Me.T_ViewEdit.Enabled = False
            Me.T_DEL.Enabled = False
            Me.T_Nghiepvu.Enabled = False
            Me.T_SendEmail.Enabled = False
            If Grid.Rows.Count < 1 Then
                Me.T_SelectAll.Enabled = False
                Me.T_Export.Enabled = False
                Me.T_Search.Enabled = False
                Me.T_Print.Enabled = False
                Me.T_SentSMS.Enabled = False
            End If
        Else
            If e.Button <> Windows.Forms.MouseButtons.Right Then Exit Sub
            ' Activating and selecting the clicked row makes the menu handlers, which all read
            ' Grid.ActiveRow, act on the row that was right-clicked.
            nRow.Activated = True
            nRow.Selected = True
            ' Every document item is first made visible and then hidden by the two flags below, so
            ' no state is left over from a previous right click.
            Me.mnuPurchaseImport.Visible = True
            Me.mnuImport.Visible = True
            Me.mnuOrderreturn.Visible = True
            Me.mnuOutcome.Visible = True

            Me.mnuQuote.Visible = True
            Me.mnuPurchaseOrder.Visible = True
            Me.mnuOrder.Visible = True
            Me.mnuImportreturn.Visible = True
            Me.mnuIncome.Visible = True
            Me.ToolStripMenuItem4.Visible = True
            ' For example, with b_Customer True and b_supplier False, mnuQuote, mnuPurchaseOrder,
            ' mnuOrder, mnuImportreturn and mnuIncome stay visible. In that case
            ' mnuPurchaseImport, mnuImport, mnuOrderreturn, mnuOutcome and ToolStripMenuItem4 are
            ' hidden. ToolStripMenuItem4 stays visible only when both flags are true.
            If nRow.Cells("b_Customer").Value = False Then
                Me.mnuQuote.Visible = False
                Me.mnuPurchaseOrder.Visible = False
                Me.mnuOrder.Visible = False
                Me.mnuImportreturn.Visible = False
                Me.mnuIncome.Visible = False
                Me.ToolStripMenuItem4.Visible = False
            End If
            If nRow.Cells("b_supplier").Value = False Then
                Me.mnuPurchaseImport.Visible = False
                Me.mnuImport.Visible = False
                Me.mnuOrderreturn.Visible = False
                Me.mnuOutcome.Visible = False
                Me.ToolStripMenuItem4.Visible = False
            End If
        End If
        Me.ctMenu.Show(Me.Grid, New Point(e.X, e.Y))

    End Sub

    ''' <summary>
    ''' fGrid makes the layout formatting run once, even though InitializeLayout fires again
    ''' whenever the data source is rebound.
    ''' </summary>
    Private Sub Grid_InitializeLayout(sender As Object, e As InitializeLayoutEventArgs) Handles Grid.InitializeLayout
        If fGrid Then Exit Sub
        fGrid = True
        Me.Grid.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        ' Column layout is read from the database, keyed by this form's Name and the current
        ' language.
        clsuf.FormatGridFromDB(Me.Name, Me.Grid, m_Lang)
        ' In multi-select mode the IsSelect column is shown first, is editable with a single
        ' click, and gets a MistyRose background.
        If MultiObject Then
            e.Layout.Bands(0).Columns("IsSelect").Hidden = False
            e.Layout.Bands(0).Columns("IsSelect").Header.VisiblePosition = 0
            e.Layout.Bands(0).Columns("IsSelect").Header.Caption = TextMultiLang(m_Lang, "Chọn", 920)
            e.Layout.Bands(0).Columns("IsSelect").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.Edit
            e.Layout.Bands(0).Columns("IsSelect").CellAppearance.BackColor = Color.MistyRose
        End If
    End Sub

    Private Sub T_Add_Click(sender As Object, e As EventArgs) Handles T_Add.Click
        ADDNew()
    End Sub

    Private Sub T_ViewEdit_Click(sender As Object, e As EventArgs) Handles T_ViewEdit.Click
        View()
    End Sub

    Private Sub T_DEL_Click(sender As Object, e As EventArgs) Handles T_DEL.Click
        DEL()
    End Sub

    Private Sub T_Search_Click(sender As Object, e As EventArgs) Handles T_Search.Click
        ' FrmFind searches within this grid and is shown modally.
        Dim frm As New FrmFind(Grid, m_Lang)
        frm.ShowDialog()
    End Sub

    Private Sub T_Export_Click(sender As Object, e As EventArgs) Handles T_Export.Click
        ExportExcel(Grid, "")
    End Sub

    Private Sub T_Import_Click(sender As Object, e As EventArgs) Handles T_Import.Click
        Dim frm As New frmImportDatas
        ' This ShowDialog overload takes the import type "Object" and returns True when the list
        ' should be reloaded.
        Dim Result As Boolean = frm.ShowDialog("Object")
        If Result Then
            LoadList("")
        End If

    End Sub

    Private Sub T_Layout_Click(sender As Object, e As EventArgs) Handles T_Layout.Click
        ' The layout editor is keyed by this form's Name, the same key FormatGridFromDB uses to
        ' load the layout.
        Dim frm As New FrmFormatUltraGrid(Me.Name, Grid, m_Lang)
        frm.ShowDialog()
    End Sub

    Private Sub KháchHàngToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KháchHàngToolStripMenuItem.Click
        ViewReport(True)
    End Sub

    Private Sub NhàCungCấpToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NhàCungCấpToolStripMenuItem.Click
        ViewReport(False)
    End Sub


    ''' <summary>
    ''' Requires an active data row and the A flag of function 35 for m_UIDLogin, and blocks rows
    ''' whose b_valid is not true. It then opens FrmNewPurchaseImport for the row's s_ID, with
    ''' object, employee and payment term prefilled.
    ''' </summary>
    Private Sub mnuPurchaseImport_Click(sender As System.Object, e As System.EventArgs) Handles mnuPurchaseImport.Click
        Dim nRow As Infragistics.Win.UltraWinGrid.UltraGridRow
        nRow = Grid.ActiveRow
        If nRow Is Nothing OrElse nRow.Index = -1 Then Exit Sub


        Dim mRight As MFuncRight
        mRight = getPermitFunc(m_UIDLogin, 35)
        If Not mRight.A Then
            ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
            Exit Sub
        End If
        ' IsNull with a default of False means a null b_valid is rejected the same way as False.
        If IsNull(nRow.Cells("b_valid").Value, False) = False Then
            ShowMsg(TextMultiLang(m_Lang, "Nhà cung cấp này không còn hiệu lực thực hiện !", 936), m_MsgCaption)
            Exit Sub
        End If

        Dim frm As New FrmNewPurchaseImport(IsNull(nRow.Cells("s_ID").Value, ""))

        frm.cboObject.Value = IsNull(nRow.Cells("s_ID").Value, "")

        frm.cboEmployee.Value = IsNull(nRow.Cells("s_Employee_ID").Value, "")
        frm.cboPaymentTerm.Value = IsNull(nRow.Cells("s_PaymentTerm").Value, "")
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Same gate as mnuPurchaseImport_Click but checks function 36, then opens FrmNewImports
    ''' prefilled with object, employee and payment term.
    ''' </summary>
    Private Sub mnuImport_Click(sender As System.Object, e As System.EventArgs) Handles mnuImport.Click
        Dim nRow As Infragistics.Win.UltraWinGrid.UltraGridRow
        nRow = Grid.ActiveRow
        If nRow Is Nothing OrElse nRow.Index = -1 Then Exit Sub

        Dim mRight As MFuncRight
        mRight = getPermitFunc(m_UIDLogin, 36)
        If Not mRight.A Then
            ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
            Exit Sub
        End If
        If IsNull(nRow.Cells("b_valid").Value, False) = False Then
            ShowMsg(TextMultiLang(m_Lang, "Nhà cung cấp này không còn hiệu lực thực hiện !", 936), m_MsgCaption)
            Exit Sub
        End If
        Dim frm As New FrmNewImports(IsNull(nRow.Cells("s_ID").Value, ""))
        frm.cboObject.Value = IsNull(nRow.Cells("s_ID").Value, "")

        frm.cboEmployee.Value = IsNull(nRow.Cells("s_Employee_ID").Value, "")
        frm.cboPaymentTerm.Value = IsNull(nRow.Cells("s_PaymentTerm").Value, "")
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Checks function 37 and b_valid, then opens frmNewOrderReturns with only object and employee
    ''' prefilled, since no payment term is set here.
    ''' </summary>
    Private Sub mnuOrderreturn_Click(sender As System.Object, e As System.EventArgs) Handles mnuOrderreturn.Click
        Dim nRow As Infragistics.Win.UltraWinGrid.UltraGridRow
        nRow = Grid.ActiveRow
        If nRow Is Nothing OrElse nRow.Index = -1 Then Exit Sub

        Dim mRight As MFuncRight
        mRight = getPermitFunc(m_UIDLogin, 37)
        If Not mRight.A Then
            ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
            Exit Sub
        End If
        If IsNull(nRow.Cells("b_valid").Value, False) = False Then
            ShowMsg(TextMultiLang(m_Lang, "Nhà cung cấp này không còn hiệu lực thực hiện !", 936), m_MsgCaption)
            Exit Sub
        End If
        Dim frm As New frmNewOrderReturns(IsNull(nRow.Cells("s_ID").Value, ""))
        frm.cboObject.Value = IsNull(nRow.Cells("s_ID").Value, "")

        frm.cboEmployee.Value = IsNull(nRow.Cells("s_Employee_ID").Value, "")
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Checks function 38 and b_valid, then hands the row's s_ID to FrmNewOutcome.ShowForm with two
    ''' empty leading arguments. Unlike the other handlers, it reads s_ID before the permission
    ''' check.
    ''' </summary>
    Private Sub mnuOutcome_Click(sender As System.Object, e As System.EventArgs) Handles mnuOutcome.Click
        Dim nRow As Infragistics.Win.UltraWinGrid.UltraGridRow
        nRow = Grid.ActiveRow
        If nRow Is Nothing OrElse nRow.Index = -1 Then Exit Sub
        Dim s_ID As String = nRow.Cells("s_ID").Value.ToString()
        Dim mRight As MFuncRight
        mRight = getPermitFunc(m_UIDLogin, 38)
        If Not mRight.A Then
            ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
            Exit Sub
        End If
        If IsNull(nRow.Cells("b_valid").Value, False) = False Then
            ShowMsgMultiLang("Nhà cung cấp này không còn hiệu lực thực hiện !", 936)
            Exit Sub
        End If
        Dim frm As New FrmNewOutcome
        frm.ShowForm("", "", s_ID)

    End Sub

    ''' <summary>
    ''' Gated on function 28 and message 937 for an inactive row. It opens FrmNewQuote with
    ''' employee, payment term and object prefilled, in that order.
    ''' </summary>
    Private Sub mnuQuote_Click(sender As System.Object, e As System.EventArgs) Handles mnuQuote.Click
        Dim nRow As Infragistics.Win.UltraWinGrid.UltraGridRow
        nRow = Grid.ActiveRow
        If nRow Is Nothing OrElse nRow.Index = -1 Then Exit Sub


        Dim mRight As MFuncRight
        mRight = getPermitFunc(m_UIDLogin, 28)
        If Not mRight.A Then
            ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
            Exit Sub
        End If
        If IsNull(nRow.Cells("b_valid").Value, False) = False Then
            ShowMsgMultiLang("Khách hàng này không còn hiệu lực thực hiện !", 937)
            Exit Sub
        End If
        Dim frm As New FrmNewQuote(IsNull(nRow.Cells("s_ID").Value, ""))

        frm.cboEmployee.Value = IsNull(nRow.Cells("s_Employee_ID").Value, "")
        frm.cboPaymentTerm.Value = IsNull(nRow.Cells("s_PaymentTerm").Value, "")
        frm.cboObject.Value = IsNull(nRow.Cells("s_ID").Value, "")

        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Gated on function 29 and message 937, then opens FrmNewPurchaseOrder prefilled with object,
    ''' employee and payment term.
    ''' </summary>
    Private Sub mnuPurchaseOrder_Click(sender As System.Object, e As System.EventArgs) Handles mnuPurchaseOrder.Click
        Dim nRow As Infragistics.Win.UltraWinGrid.UltraGridRow
        nRow = Grid.ActiveRow
        If nRow Is Nothing OrElse nRow.Index = -1 Then Exit Sub


        Dim mRight As MFuncRight
        mRight = getPermitFunc(m_UIDLogin, 29)
        If Not mRight.A Then
            ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
            Exit Sub
        End If
        If IsNull(nRow.Cells("b_valid").Value, False) = False Then
            ShowMsgMultiLang("Khách hàng này không còn hiệu lực thực hiện !", 937)
            Exit Sub
        End If
        Dim frm As New FrmNewPurchaseOrder(IsNull(nRow.Cells("s_ID").Value, ""))

        frm.cboObject.Value = IsNull(nRow.Cells("s_ID").Value, "")

        frm.cboEmployee.Value = IsNull(nRow.Cells("s_Employee_ID").Value, "")
        frm.cboPaymentTerm.Value = IsNull(nRow.Cells("s_PaymentTerm").Value, "")
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Gated on function 30 and message 937, then opens FrmNewOrder prefilled with object, employee
    ''' and payment term.
    ''' </summary>
    Private Sub mnuOrder_Click(sender As System.Object, e As System.EventArgs) Handles mnuOrder.Click
        Dim nRow As Infragistics.Win.UltraWinGrid.UltraGridRow
        nRow = Grid.ActiveRow
        If nRow Is Nothing OrElse nRow.Index = -1 Then Exit Sub


        Dim mRight As MFuncRight
        mRight = getPermitFunc(m_UIDLogin, 30)
        If Not mRight.A Then
            ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
            Exit Sub
        End If
        If IsNull(nRow.Cells("b_valid").Value, False) = False Then
            ShowMsgMultiLang("Khách hàng này không còn hiệu lực thực hiện !", 937)
            Exit Sub
        End If
        Dim frm As New FrmNewOrder(IsNull(nRow.Cells("s_ID").Value, ""))

        frm.cboObject.Value = IsNull(nRow.Cells("s_ID").Value, "")

        frm.cboEmployee.Value = IsNull(nRow.Cells("s_Employee_ID").Value, "")
        frm.cboPaymentTerm.Value = IsNull(nRow.Cells("s_PaymentTerm").Value, "")
        ' Passes the row's f_DiscountProduct to the dialog, using 0 when the cell is null.
        frm.ShowDialog(False, IsNull(nRow.Cells("f_DiscountProduct").Value, 0))
    End Sub

End Class
