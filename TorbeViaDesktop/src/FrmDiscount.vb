' Manages discount campaigns. A combo lists campaigns from b.getList, and choosing one fills the
' date pickers, the level grid (GridLevel) and, for the active level, the enclosed-product grid
' (GridEnclose). Changes to levels and enclosed products follow one pattern: load the whole
' campaign with b.getInfo, change its arrDiscount list in memory, save it with b.UPDATEDB, then
' call Reload to rebuild every view. Load runs in a fixed order: language, tooltips, Reload,
' select the first campaign, Security, and only then set fPageload.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports TorbeVia.BLL
Imports TorbeVia.Model

Public Class FrmDiscount

#Region "Variables"
    ''' <summary>
    ''' Set to True at the end of each Reload, after dW and dH have stored the form's current width
    ''' and height.
    ''' </summary>
    Private fRe As Boolean = False
    Private dW As Long
    Private dH As Long
    ''' <summary>
    ''' Declared WithEvents so that its _errorRaise event reaches b__errorRaise. Every list, lookup,
    ''' save and delete on this form goes through this object.
    ''' </summary>
    Private WithEvents b As New BDiscount
    ''' <summary>
    ''' Stays False until Form Load has finished. FrmDiscount_TextChanged checks it so that it does
    ''' not reload while the form is still being built.
    ''' </summary>
    Private fPageload As Boolean = False
    ''' <summary>
    ''' Edit (U), add (A) and delete (D) rights. Security copies them from getPermitFunc, and the
    ''' action methods check them again before they do anything.
    ''' </summary>
    Private f_SecE As Boolean = False
    Private f_SecA As Boolean = False
    Private f_SecD As Boolean = False
#End Region

#Region "Form Resize"

    ''' <summary>
    ''' Shows any error message raised by b as a critical message box.
    ''' </summary>
    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise
        MsgBox(messege, MsgBoxStyle.Critical)
    End Sub

    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Call ClearMemoryUses()
    End Sub

    ''' <summary>
    ''' Ctrl+L opens the language-formatting dialog. FrmDiscount_KeyUp below also handles KeyDown,
    ''' so both handlers run on each key press.
    ''' </summary>
    Private Sub FrmDiscount_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.Control And e.KeyCode = Keys.L Then
            Me.FormatLang()
        End If
    End Sub

#End Region

#Region "Form Load"

    ''' <summary>
    ''' When m_Lang is 1, the texts built into the code are kept. Security runs after Reload and may
    ''' close the form, but the method still goes on to set fPageload.
    ''' </summary>
    Private Sub FrmObjectDiscount_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If m_Lang <> 1 Then LoadLang()
        SetInfoTitle(Me, UltraLabel1.Text)
        SetLabelStatus()
        Reload()

        ' Selects the first campaign row so that the combo starts with a visible selection.
        If Me.cmbList.Rows.Count > 0 Then Me.cmbList.Rows(0).Selected = True
        Security()
        fPageload = True
    End Sub

    Private fcmbList As Boolean = False
    Private Sub cmbList_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbList.InitializeLayout
        If fcmbList Then Exit Sub 'Prevent from running twice
        fcmbList = True
        ' Hides every column and then shows only s_Name and s_Note. Any other column in the
        ' campaign list, such as s_ID or the dates, stays hidden.
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_Note").Hidden = False
    End Sub

    Private fGridEnclose As Boolean = False
    Private Sub GridEnclose_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridEnclose.InitializeLayout
        If fGridEnclose Then Exit Sub 'Prevent from running twice
        fGridEnclose = True

        ' Applies the layout stored for this form and language first. The lines below then force
        ' four columns visible, whatever that stored layout says.
        clsuf.FormatGridFromDB(Me.Name, Me.GridEnclose, m_Lang)

        Dim icount As Integer = 0

        e.Layout.Bands(0).Columns("Product_IDchar").Hidden = False
        e.Layout.Bands(0).Columns("Product_Name").Hidden = False
        e.Layout.Bands(0).Columns("f_Quantity").Hidden = False : icount = icount + 1
        e.Layout.Bands(0).Columns("s_Note").Hidden = False : icount = icount + 1

        ' Gives alternate rows the system colour and makes Equals the default filter operator for
        ' this grid.
        GridEnclose.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        GridEnclose.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Equals

    End Sub

    Private fGridLevel As Boolean = False
    Private Sub GridLevel_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridLevel.InitializeLayout
        If fGridLevel Then Exit Sub 'Prevent from running twice
        fGridLevel = True
        ' Same stored layout as GridEnclose, then forces the minimum-revenue, percentage, discount
        ' and note columns visible.
        clsuf.FormatGridFromDB(Me.Name, Me.GridLevel, m_Lang)
        Dim icount As Integer = 0
        e.Layout.Bands(0).Columns("m_MinRevenue").Hidden = False : icount = icount + 1
        e.Layout.Bands(0).Columns("f_Percentage").Hidden = False : icount = icount + 1
        e.Layout.Bands(0).Columns("m_Discount").Hidden = False : icount = icount + 1
        e.Layout.Bands(0).Columns("s_Note").Hidden = False : icount = icount + 1

        GridLevel.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        GridLevel.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Equals
    End Sub

#End Region

#Region "Security"

    ''' <summary>
    ''' Looks up the login's rights for function 33. Without read rights the user sees a message and
    ''' the form closes. Otherwise the toolbar buttons and the level context-menu items are enabled
    ''' from the add, edit and delete flags.
    ''' </summary>
    Private Sub Security()
        Dim pF As MFuncRight = getPermitFunc(m_UIDLogin, 33)
        If pF.R = False Then
            ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption) : Me.Close() : Exit Sub
        End If
        f_SecE = pF.U
        f_SecA = pF.A
        f_SecD = pF.D

        tbManager.Tools("btnAdd").SharedProps.Enabled = f_SecA
        tbManager.Tools("btnEdit").SharedProps.Enabled = f_SecE
        tbManager.Tools("btnDel").SharedProps.Enabled = f_SecD

        Me.T_Add.Enabled = f_SecA
        Me.T_DEL.Enabled = f_SecD
        Me.T_Edit.Enabled = f_SecE
    End Sub

#End Region

#Region "Load and Format langue"

    ''' <summary>
    ''' When m_Lang is 1, the tooltips use the built-in text. Other languages take text ids 1595 and
    ''' 1594 from clsLang.
    ''' </summary>
    Private Sub SetLabelStatus()
        If m_Lang = 1 Then
            Me.ToolTip1.SetToolTip(Me.GridEnclose, "Danh sách hàng khuyến mãi kèm theo")
            Me.ToolTip1.SetToolTip(Me.GridLevel, "Danh sách hàng được định mức doanh số")
        Else
            Me.ToolTip1.SetToolTip(Me.GridEnclose, clsLang.getLang(m_Lang, 1595))
            Me.ToolTip1.SetToolTip(Me.GridLevel, clsLang.getLang(m_Lang, 1594))
        End If
    End Sub
    ''' <summary>
    ''' Passes the context menu, the toolbar manager and the form itself to clsLang.FormatLang so
    ''' that their captions are translated.
    ''' </summary>
    Private Sub LoadLang()
        clsLang.FormatLang(m_Lang, New ContextMenuStrip() {Me.ctMenu}, Nothing, New UltraToolbarsManager() {Me.tbManager}, Nothing, Nothing, Nothing, Me, Nothing)
    End Sub

    ''' <summary>
    ''' Opens the language editor without blocking, over the same set of controls that LoadLang
    ''' translates.
    ''' </summary>
    Private Sub FormatLang()
        Dim f As New FrmFormatLangForm(New ContextMenuStrip() {Me.ctMenu}, Nothing, New UltraToolbarsManager() {Me.tbManager}, Nothing, Nothing, Nothing, Me, Nothing)
        f.Show()
    End Sub

#End Region

#Region "Reload - LoadInfo"
    ''' <summary>
    ''' Keeps the selected campaign id, rebinds the combo to a fresh list and then restores that id.
    ''' For example, with campaign "D01" selected, a refresh shows "D01" again. When the combo has
    ''' no value, LoadInfo gets "-1" and the grids are bound to the "-1" results.
    ''' </summary>
    Private Sub Reload()
        Dim sID As String = ""
        If Me.cmbList.Value IsNot Nothing Then sID = Me.cmbList.Value
        Dim dt As DataTable = b.getList
        Me.cmbList.ValueMember = "s_ID"
        Me.cmbList.DisplayMember = "s_Name"
        Me.cmbList.DataSource = dt
        If sID <> "" Then Me.cmbList.Value = sID
        If Me.cmbList.Value = "" Then LoadInfo("-1") Else LoadInfo(Me.cmbList.Value)
        dW = Me.Width
        dH = Me.Height
        fRe = True
    End Sub

    ''' <summary>
    ''' Reads the campaign list again and finds the row by s_ID. Single quotes are doubled for the
    ''' DataTable.Select filter, so an id O'1 becomes s_ID='O''1'.
    ''' </summary>
    Private Sub LoadInfo(ByVal s_ID As String)
        Dim dt As DataTable = b.getList
        Dim dr() As DataRow = dt.Select("s_ID='" & s_ID.Trim.Replace("'", "''") & "'")
        If dr.Length > 0 Then
            ' The date pickers take d_FromDate and d_ToDate, with Now passed to IsNull as the
            ' fallback.
            Me.dtFrom.Value = IsNull(dr(0)("d_FromDate"), Now)
            Me.dtTo.Value = IsNull(dr(0)("d_ToDate"), Now)
            ' Levels are fetched by the combo's current value, not by the s_ID argument. The
            ' enclosed products shown are those of the first level row, or "-1" when there are no
            ' levels.
            Me.GridLevel.DataSource = b.GetLevel(Me.cmbList.Value)
            If Me.GridLevel.DataSource IsNot Nothing Then
                If Me.GridLevel.Rows.Count > 0 Then
                    Me.GridEnclose.DataSource = b.GetProductEnclose(Me.GridLevel.Rows(0).Cells("s_ID").Value)
                Else
                    Me.GridEnclose.DataSource = b.GetProductEnclose("-1")
                End If
            End If
        Else
            ' No campaign matches, so both grids are bound using the "-1" key.
            Me.GridLevel.DataSource = b.GetLevel("-1")
            Me.GridEnclose.DataSource = b.GetProductEnclose("-1")
        End If
    End Sub
#End Region

#Region "Add-Edit-Del"

    ''' <summary>
    ''' Needs add rights. The dialog's ShowDialog(False) result is taken as the id of the new
    ''' campaign. A non-empty id is selected and loaded. An empty result rebinds the combo and
    ''' selects its first row.
    ''' </summary>
    Private Sub ADDITEM()
        If f_SecA = False Then Exit Sub
        Dim vID As String = ""
        Dim f As New FrmNewDiscount("")
        vID = f.ShowDialog(False)
        If vID <> "" Then
            Me.cmbList.ValueMember = "s_ID" : Me.cmbList.DisplayMember = "s_Name" : Me.cmbList.DataSource = b.getList : Me.cmbList.Value = vID
            LoadInfo(vID)
        Else
            Me.cmbList.ValueMember = "s_ID" : Me.cmbList.DisplayMember = "s_Name" : Me.cmbList.DataSource = b.getList
            If Me.cmbList.Rows.Count > 0 Then Me.cmbList.Rows(0).Selected = True
        End If
    End Sub
    ''' <summary>
    ''' Needs edit rights and a selected campaign. The dialog is filled with LoadInfo before it is
    ''' shown. A non-empty result rebinds the list and selects that id again. An empty result leaves
    ''' the form unchanged.
    ''' </summary>
    Private Sub EDITITEM()
        If f_SecE = False Then Exit Sub
        If Me.cmbList.Value Is Nothing Then Exit Sub
        If Me.cmbList.Value = "" Then Exit Sub
        Dim sID As String = ""
        Dim f As New FrmNewDiscount(Me.cmbList.Value)
        f.LoadInfo(Me.cmbList.Value)
        sID = f.ShowDialog(True)
        If sID <> "" Then
            Dim dt As DataTable = b.getList
            Me.cmbList.ValueMember = "s_ID" : Me.cmbList.DisplayMember = "s_Name" : Me.cmbList.DataSource = dt : Me.cmbList.Value = sID
            LoadInfo(sID)
        End If
    End Sub
    ''' <summary>
    ''' Needs delete rights and a selected campaign. The confirmation text includes the combo text,
    ''' and languages other than 1 use text 1264. The event is logged only when DELETEDB returns
    ''' True. After that the first remaining campaign is selected, or, when none are left, the combo
    ''' is cleared and LoadInfo("-1") runs.
    ''' </summary>
    Private Sub DEL()
        If f_SecD = False Then Exit Sub
        If Me.cmbList.Value = "" Then Exit Sub
        Dim s As String = "Có thật sự xóa đợt chiết khấu: " & Me.cmbList.Text & " ?"
        If m_Lang <> 1 Then s = clsLang.getLang(m_Lang, 1264) & ": " & Me.cmbList.Text & " ?"
        If ShowMsgYesNo(s, m_MsgCaption) <> Windows.Forms.DialogResult.Yes Then Exit Sub
        If b.DELETEDB(Me.cmbList.Value) Then
            UpdateEvent(m_UIDLogin, "Xóa đợt chiết khấu '" & Me.cmbList.Text & "'", TypeEvents.DelData, "", "")
            Dim dt As DataTable = b.getList
            Me.cmbList.ValueMember = "s_ID" : Me.cmbList.DisplayMember = "s_Name" : Me.cmbList.DataSource = dt
            If Me.cmbList.Rows.Count > 0 Then
                Me.cmbList.Value = Me.cmbList.Rows(0).Cells("s_ID").Value
            Else
                Me.cmbList.Value = "" : LoadInfo("-1")
            End If
        End If
    End Sub
#End Region

#Region "Control Event"

    ''' <summary>
    ''' Each change of campaign reloads the dates and both grids, using "-1" when the value is
    ''' empty.
    ''' </summary>
    Private Sub cmbList_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbList.ValueChanged
        If Me.cmbList.Value = "" Then LoadInfo("-1") Else LoadInfo(Me.cmbList.Value)
    End Sub

    ''' <summary>
    ''' Hit-tests the click point to find the row under the cursor. Outside any row, or on an index
    ''' -1 row, fExit is set and the delete item is disabled. A click on a non-data row returns
    ''' before the menu. A data row has the selection cleared and becomes active, and a right click
    ''' opens CtKMKT.
    ''' </summary>
    Private Sub GridEnclose_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs, Optional ByRef fExit As Boolean = False) Handles GridEnclose.MouseDown
        Me.chonhanghoakemtheoToolStripMenuItem.Enabled = True
        Me.xoaToolStripMenuItem.Enabled = True
        Dim cRow As UltraGridRow = Me.GridEnclose.ActiveRow
        Dim oUIElement As Infragistics.Win.UIElement = Me.GridEnclose.DisplayLayout.UIElement.ElementFromPoint(e.Location)
        Dim myORow As UltraGridRow = DirectCast(oUIElement.GetContext(GetType(UltraGridRow)), UltraGridRow)

        If myORow Is Nothing OrElse myORow.Index = -1 Then
            fExit = True : Me.xoaToolStripMenuItem.Enabled = False
        Else
            If myORow.IsDataRow = False Then Exit Sub
            If Not Me.GridEnclose.Selected Is Nothing Then Me.GridEnclose.Selected.Rows.Clear()
            myORow.Activated = True
        End If

        If e.Button = Windows.Forms.MouseButtons.Right Then
            Me.CtKMKT.Show(Me.GridEnclose, New Point(e.X, e.Y))
        End If
    End Sub

    ''' <summary>
    ''' Reuses Grid_MouseDown to hit-test the cursor and stops when it reports no data row. The
    ''' level is then found in the freshly loaded campaign by i_Ordinal. The campaign is saved and
    ''' reloaded only when the level dialog returns an object.
    ''' </summary>
    Private Sub GridLevel_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridLevel.DoubleClick
        If Me.GridLevel.ActiveRow Is Nothing Then Exit Sub
        If Me.GridLevel.ActiveRow.Index = -1 Then Exit Sub
        Dim fExit As Boolean = False
        Grid_MouseDown(sender, e, fExit)
        If fExit Then Exit Sub

        Dim oDis As MLS_Discount = b.getInfo(Me.cmbList.Value)
        Dim listDisLevel As System.Collections.Generic.IList(Of MPR_DiscountDetail) = oDis.arrDiscount

        Dim i As Integer = getindexArrDisLevel(listDisLevel, Me.GridLevel.ActiveRow.Cells("i_Ordinal").Value)
        If i = -1 Then Exit Sub
        Dim oDisLevel As MPR_DiscountDetail = listDisLevel(i)
        Dim f As New FrmDiscount_Level(listDisLevel)
        oDisLevel = f.ShowDialog(oDisLevel)
        GridLevel.Rows.Refresh(RefreshRow.RefreshDisplay)
        If Not oDisLevel Is Nothing Then b.UPDATEDB(oDis) : Reload()
    End Sub

    ''' <summary>
    ''' Keeps the enclosed-product grid in step with the active level. "-1" is passed when there is
    ''' no active row or it has index -1.
    ''' </summary>
    Private Sub GridLevel_AfterSelectChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterSelectChangeEventArgs) Handles GridLevel.AfterSelectChange
        Dim cRow As UltraGridRow = Me.GridLevel.ActiveRow
        If cRow Is Nothing Then
            Me.GridEnclose.DataSource = b.GetProductEnclose("-1")
        ElseIf cRow.Index = -1 Then
            Me.GridEnclose.DataSource = b.GetProductEnclose("-1")
        Else
            Me.GridEnclose.DataSource = b.GetProductEnclose(cRow.Cells("s_ID").Value)
        End If
    End Sub

    ''' <summary>
    ''' Re-enables the toolbar and menu items on every mouse down, whatever Security set. ADDITEM,
    ''' EDITITEM, DEL and the level handlers still check the flags themselves. A click on empty
    ''' space disables edit and delete level, and also add level when there are no campaigns. A
    ''' right click opens ctMenu.
    ''' </summary>
    Private Sub Grid_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs, Optional ByRef fExit As Boolean = False) Handles GridLevel.MouseDown
        Me.T_Add.Enabled = True
        Me.T_Edit.Enabled = True
        Me.T_DEL.Enabled = True
        Me.T_Refresh.Enabled = True
        Me.ThêmMớiĐịnhMứcToolStripMenuItem.Enabled = True
        Me.XóaĐịnhMứcToolStripMenuItem.Enabled = True
        Me.HiệuChỉnhĐịnhMứcToolStripMenuItem.Enabled = True
        Dim cRow As UltraGridRow = Me.GridLevel.ActiveRow
        Dim oUIElement As Infragistics.Win.UIElement = Me.GridLevel.DisplayLayout.UIElement.ElementFromPoint(e.Location)
        Dim myORow As UltraGridRow = DirectCast(oUIElement.GetContext(GetType(UltraGridRow)), UltraGridRow)

        If myORow Is Nothing OrElse myORow.Index = -1 Then
            fExit = True : Me.XóaĐịnhMứcToolStripMenuItem.Enabled = False : Me.HiệuChỉnhĐịnhMứcToolStripMenuItem.Enabled = False
            If Me.cmbList.Rows.Count = 0 Then Me.ThêmMớiĐịnhMứcToolStripMenuItem.Enabled = False
        Else
            If myORow.IsDataRow = False Then Exit Sub
            If Not Me.GridLevel.Selected Is Nothing Then Me.GridLevel.Selected.Rows.Clear()
            myORow.Activated = True
        End If

        If e.Button = Windows.Forms.MouseButtons.Right Then
            Me.ctMenu.Show(Me.GridLevel, New Point(e.X, e.Y))
        End If
    End Sub

#End Region

#Region "Control Event Click "

    ''' <summary>
    ''' Maps toolbar keys to the same methods the context menu uses. Refresh is routed through
    ''' T_Refresh so that both paths run the same handler.
    ''' </summary>
    Private Sub tbManager_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles tbManager.ToolClick
        Select Case e.Tool.Key
            Case "btnAdd"
                ADDITEM()
            Case "btnEdit"
                EDITITEM()
            Case "btnDel"
                DEL()
            Case "btnRefresh"
                Me.T_Refresh.PerformClick()
        End Select
    End Sub
    Private Sub T_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Add.Click
        ADDITEM()
    End Sub
    Private Sub T_Edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Edit.Click
        EDITITEM()
    End Sub
    Private Sub T_DEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_DEL.Click
        DEL()
    End Sub

    ''' <summary>
    ''' Needs an active level and add or edit rights. Levels are matched by m_MinRevenue rather than
    ''' i_Ordinal, so two levels at 1,000,000 would each open the dialog. The campaign is saved and
    ''' reloaded whatever the dialog returns.
    ''' </summary>
    Private Sub chonhanghoakemtheoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chonhanghoakemtheoToolStripMenuItem.Click
        If Me.GridLevel.ActiveRow Is Nothing Then Exit Sub
        If Me.GridLevel.ActiveRow.Index = -1 Then Exit Sub
        If f_SecE = False And f_SecA = False Then ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption) : Exit Sub

        Dim oDis As MLS_Discount = b.getInfo(Me.cmbList.Value)
        Dim listDisLevel As System.Collections.Generic.IList(Of MPR_DiscountDetail) = oDis.arrDiscount

        For Each oDisLevel As MPR_DiscountDetail In listDisLevel
            If oDisLevel.m_MinRevenue = Me.GridLevel.ActiveRow.Cells("m_MinRevenue").Value Then
                Dim f As New FrmDiscount_Enclose(oDisLevel.arrEnclose, oDisLevel.m_MinRevenue)
                f.ShowDialog()
            End If
        Next
        b.UPDATEDB(oDis)
        Reload()
    End Sub

    ''' <summary>
    ''' Finds the active level by i_Ordinal and then the enclosed product by the i_Ordinal of the
    ''' active GridEnclose row. The campaign is saved even when no product matched.
    ''' </summary>
    Private Sub xoaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles xoaToolStripMenuItem.Click
        If Me.GridLevel.ActiveRow Is Nothing Then Exit Sub
        If Me.GridLevel.ActiveRow.Index = -1 Then Exit Sub
        If f_SecE = False And f_SecA = False Then ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption) : Exit Sub

        Dim oDis As MLS_Discount = b.getInfo(Me.cmbList.Value)
        Dim listDisLevel As System.Collections.Generic.IList(Of MPR_DiscountDetail) = oDis.arrDiscount
        Dim iOrdinalEn As Integer

        Dim arrEn As System.Collections.Generic.IList(Of MPR_DiscountDetail_Enclose)
        For Each oDisLevel As MPR_DiscountDetail In listDisLevel
            If oDisLevel.i_Ordinal <> Me.GridLevel.ActiveRow.Cells("i_Ordinal").Value Then Continue For
            arrEn = oDisLevel.arrEnclose
            If arrEn Is Nothing Then Exit Sub
            ' Only the level of the active level row is searched. If its arrEnclose is Nothing
            ' the action ends before anything is saved.
            iOrdinalEn = getindexArrDisEnclose(arrEn, Me.GridEnclose.ActiveRow.Cells("i_Ordinal").Value)
            If iOrdinalEn <> -1 Then arrEn.RemoveAt(iOrdinalEn)
        Next

        b.UPDATEDB(oDis)
        Reload()
    End Sub

    ''' <summary>
    ''' Linear search that returns the position of the first item with the given ordinal, or -1. For
    ''' ordinals 3, 5, 7 and a search for 5, it returns 1.
    ''' </summary>
    Private Function getindexArrDisEnclose(ByVal ArrDisLevel As System.Collections.Generic.IList(Of MPR_DiscountDetail_Enclose), ByVal Ordinal As Integer) As Integer
        Dim i As Integer = 0
        For Each oEncDis As MPR_DiscountDetail_Enclose In ArrDisLevel
            If oEncDis.i_Ordinal = Ordinal Then Return i
            i = i + 1
        Next
        Return -1
    End Function
    ''' <summary>
    ''' Needs add or edit rights but no active row. The dialog works on the campaign's level list
    ''' directly. The grid is then bound to that list, and the campaign is saved and reloaded
    ''' whatever the dialog returns.
    ''' </summary>
    Private Sub ThêmMớiĐịnhMứcToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ThêmMớiĐịnhMứcToolStripMenuItem.Click
        If f_SecE = False And f_SecA = False Then ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption) : Exit Sub
        Dim oDis As MLS_Discount = b.getInfo(Me.cmbList.Value)
        Dim listDisLevel As System.Collections.Generic.IList(Of MPR_DiscountDetail) = oDis.arrDiscount

        Dim f As New FrmDiscount_Level(listDisLevel)
        f.ShowDialog()
        Me.GridLevel.DataSource = listDisLevel
        Me.GridLevel.Rows.Refresh(RefreshRow.RefreshDisplay)
        b.UPDATEDB(oDis)
        Reload()

    End Sub

    ''' <summary>
    ''' Removes the level at the index of the active row's ordinal from the in-memory list. It
    ''' returns without saving when the list is Nothing or the ordinal is not found.
    ''' </summary>
    Private Sub XóaĐịnhMứcToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles XóaĐịnhMứcToolStripMenuItem.Click
        If Me.GridLevel.ActiveRow Is Nothing Then Exit Sub
        If Me.GridLevel.ActiveRow.Index = -1 Then Exit Sub
        If f_SecE = False And f_SecA = False Then ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption) : Exit Sub

        Dim oDis As MLS_Discount = b.getInfo(Me.cmbList.Value)
        Dim listDisLevel As System.Collections.Generic.IList(Of MPR_DiscountDetail) = oDis.arrDiscount
        If listDisLevel Is Nothing Then Exit Sub
        Dim i As Integer = getindexArrDisLevel(listDisLevel, Me.GridLevel.ActiveRow.Cells("i_Ordinal").Value)
        If i = -1 Then Exit Sub
        listDisLevel.RemoveAt(i)

        Me.GridLevel.Rows.Refresh(RefreshRow.RefreshDisplay)
        b.UPDATEDB(oDis)
        Reload()
    End Sub
    ''' <summary>
    ''' Same first-match search as getindexArrDisEnclose, over levels. It returns -1 when the
    ''' ordinal is missing.
    ''' </summary>
    Private Function getindexArrDisLevel(ByVal ArrDisLevel As System.Collections.Generic.IList(Of MPR_DiscountDetail), ByVal Ordinal As Integer) As Integer
        Dim i As Integer = 0
        For Each oEncDis As MPR_DiscountDetail In ArrDisLevel
            If oEncDis.i_Ordinal = Ordinal Then Return i
            i = i + 1
        Next
        Return -1
    End Function

    ''' <summary>
    ''' Works like the double-click edit, except that it saves and reloads even when the dialog
    ''' returns Nothing.
    ''' </summary>
    Private Sub HiệuChỉnhĐịnhMứcToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HiệuChỉnhĐịnhMứcToolStripMenuItem.Click
        If Me.GridLevel.ActiveRow Is Nothing Then Exit Sub
        If Me.GridLevel.ActiveRow.Index = -1 Then Exit Sub
        If f_SecE = False And f_SecA = False Then ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption) : Exit Sub

        Dim oDis As MLS_Discount = b.getInfo(Me.cmbList.Value)
        Dim listDisLevel As System.Collections.Generic.IList(Of MPR_DiscountDetail) = oDis.arrDiscount


        Dim i As Integer = getindexArrDisLevel(listDisLevel, Me.GridLevel.ActiveRow.Cells("i_Ordinal").Value)
        If i = -1 Then Exit Sub

        Dim oDisLevel As MPR_DiscountDetail = listDisLevel(i)
        Dim f As New FrmDiscount_Level(listDisLevel)
        oDisLevel = f.ShowDialog(oDisLevel)
        GridLevel.Rows.Refresh(RefreshRow.RefreshDisplay)
        b.UPDATEDB(oDis)
        Reload()
    End Sub

    Private Sub T_Refresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Refresh.Click
        Reload()
    End Sub

    ''' <summary>
    ''' Ctrl+Z opens the grid layout dialog for the level grid.
    ''' </summary>
    Private Sub GridLevel_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridLevel.KeyDown
        If e.Control And e.KeyCode = Keys.Z Then
            Dim fExcel As New Ulti.FrmFormatUltraGrid(Me.Name, Me.GridLevel, m_Lang)
            fExcel.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Ctrl+Z opens the grid layout dialog for the enclosed-product grid.
    ''' </summary>
    Private Sub GridEnclose_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridEnclose.KeyDown
        If e.Control And e.KeyCode = Keys.Z Then
            Dim fExcel As New Ulti.FrmFormatUltraGrid(Me.Name, Me.GridEnclose, m_Lang)
            fExcel.ShowDialog()
        End If
    End Sub
    ''' <summary>
    ''' Although named KeyUp, this handles KeyDown. Ctrl+F1 opens help and skips the other
    ''' shortcuts.
    ''' </summary>
    Private Sub FrmDiscount_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.Control AndAlso e.KeyCode = Keys.F1 Then
            OpenHelp(33) : Exit Sub
        End If

        ' F5 refreshes, F6 edits the campaign, Delete deletes it (DEL asks for confirmation first)
        ' and Ctrl+T adds one, each through the menu item's Click handler.
        If e.KeyCode = Keys.F5 Then T_Refresh.PerformClick()
        If e.KeyCode = Keys.F6 Then T_Edit.PerformClick()
        If e.KeyCode = Keys.Delete Then T_DEL.PerformClick()
        If e.Control Then
            Select Case e.KeyCode
                Case Keys.T : T_Add.PerformClick()
            End Select
        End If
    End Sub
#End Region

    ''' <summary>
    ''' SetInfoTitle runs during Load before fPageload is set, so a text change it makes does not
    ''' cause a second Reload. Later title changes reload the list and focus the combo.
    ''' </summary>
    Private Sub FrmDiscount_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.TextChanged
        If Not fPageload Then Exit Sub
        Call Reload()
        Me.cmbList.Focus()
    End Sub

End Class
