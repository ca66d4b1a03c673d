' Lets a user browse and maintain supplier discount periods. A supplier chosen in cboObject
' filters the period list in cmbList through its DataTable's DefaultView. Choosing a period fills
' GridLevel with its revenue thresholds and GridEnclose with the goods tied to the active
' threshold. Periods are added or edited through FrmNewDiscountSup dialogs. Threshold and goods
' changes instead fetch the whole period with b.getInfo, change its arrDiscount list in memory,
' save it with b.UPDATEDB, and then rebuild the lists through loadList; the permission flags set
' in Security gate each of these paths.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win
Imports TorbeVia.Desktop.ModMain
Imports TorbeVia.Model
Imports TorbeVia.BLL
Imports TorbeVia.Ulti

Public Class FrmDiscountSup
    Dim fRe As Boolean = False
    Dim dW, dH As Long 'Chieu rong Form
    ''' <summary>
    ''' Declared WithEvents so that errors raised by the discount business object reach
    ''' b__errorRaise and are shown to the user.
    ''' </summary>
    Private WithEvents b As New BDiscountSub
    Private WithEvents bi As New BImports
    ''' <summary>
    ''' Lets the Activated handler tell the first activation, which directly follows Load, from
    ''' later returns to the form.
    ''' </summary>
    Dim f_Show As Boolean = False
    Dim bObject As New BObject
    ''' <summary>
    ''' The three permission flags start True, but Security overwrites them from the user's rights
    ''' during Load before any action can run.
    ''' </summary>
    Dim f_SecE As Boolean = True 'Quyen hieu chinh
    Dim f_SecA As Boolean = True 'Quyen them moi
    Dim f_SecD As Boolean = True 'Quyen xoa

    ''' <summary>
    ''' Shows any error message from the business object as a critical message box.
    ''' </summary>
    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise
        MsgBox(messege, MsgBoxStyle.Critical)
    End Sub

    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ClearMemoryUses()
    End Sub

    Private Sub FrmDiscount_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' The first activation only sets the flag, because Load has just filled the combos. Later
        ' activations call Reload, so suppliers added elsewhere appear while the current supplier
        ' stays selected.
        If Not f_Show Then
            f_Show = True
        Else
            Reload()
            cmbList.Focus()
        End If
    End Sub

    ''' <summary>
    ''' This handles KeyDown, and KeyPreview is on, so these shortcuts work from any child control.
    ''' Delete asks to remove the whole period even when focus is in a grid, unless text is being
    ''' edited in the supplier combo or a grid cell.
    ''' </summary>
    Private Sub FrmDiscount_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Shortcuts go through the buttons' PerformClick so that they reach the same handlers as a
        ' mouse click, where the permission flags are checked again.
        If e.KeyCode = Keys.F5 Then
            T_Refresh.PerformClick()
        End If
        If e.KeyCode = Keys.F6 Then
            T_Edit.PerformClick()
        End If
        If e.KeyCode = Keys.Delete AndAlso Not cboObject.ContainsFocus _
            AndAlso Not (GridLevel.ActiveCell IsNot Nothing AndAlso GridLevel.ActiveCell.IsInEditMode) _
            AndAlso Not (GridEnclose.ActiveCell IsNot Nothing AndAlso GridEnclose.ActiveCell.IsInEditMode) Then
            T_DEL.PerformClick()
        End If
        ' Ctrl+T starts a new period; Ctrl+L opens the caption-format window for this form's menus
        ' and toolbar.
        If e.Control Then
            Select Case (e.KeyCode)
                Case Keys.T
                    T_Add.PerformClick()
                Case Keys.L
                    FormatLang()
            End Select
        End If
    End Sub

    Private Sub FrmDiscountSup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' loadList binds cmbList before cboObject, so the period table already exists when the
        ' supplier filter first runs.
        loadList()
        ' "-1" is used throughout this form as an id meant to match nothing, so the grids are
        ' bound, and their InitializeLayout handlers run, even when no period is loaded.
        If GridLevel.DataSource Is Nothing Then
            LoadInfo("-1")
        End If

        ' Security may call Close when the read right is missing; its Return only leaves Security,
        ' so the rest of Load still runs.
        Security()


        If m_Lang <> 1 Then
            LoadLang()
        End If

        SetInfoTitle(Me, UltraLabel1.Text)
        SetLabelStatus()
    End Sub

    Private Sub Security()
        ' R is the read right, which controls whether the form is usable at all. A, U and D drive
        ' the add, edit and delete flags below.
        Dim m As MFuncRight = getPermitFunc(m_UIDLogin, 33)
        If Not m.R Then
            ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
            Me.Close()
            Return
        End If
        f_SecE = m.U
        f_SecA = m.A
        f_SecD = m.D
        ' Both the toolbar tools and the T_ buttons follow the flags. ADDITEM, EDITITEM and DEL
        ' also recheck them, so access does not rest on button state alone.
        Me.tbManager.Tools("btnAdd").SharedProps.Enabled = Me.f_SecA
        Me.tbManager.Tools("btnEdit").SharedProps.Enabled = Me.f_SecE
        Me.tbManager.Tools("btnDel").SharedProps.Enabled = Me.f_SecD

        Me.T_Add.Enabled = Me.f_SecA
        Me.T_DEL.Enabled = Me.f_SecD
        Me.T_Edit.Enabled = Me.f_SecE

    End Sub
    Private Sub SetLabelStatus()
        ' The tooltip texts come from clsLang for the current m_Lang.
        ToolTip1.SetToolTip(GridLevel, clsLang.getLang(ModMain.m_Lang, 1594))
        ToolTip1.SetToolTip(GridEnclose, clsLang.getLang(ModMain.m_Lang, 1595))
    End Sub

    Private Sub LoadLang()
        ' Only called when m_Lang is not 1; in that case the context menu and toolbar are passed
        ' to clsLang along with the form, so their captions are formatted too.
        clsLang.FormatLang(m_Lang, New ContextMenuStrip() {ctMenu}, Nothing, New UltraToolbarsManager() {tbManager}, Nothing, Nothing, Nothing, Me, Nothing)
    End Sub

    Private Sub FormatLang()
        ' Opens a non-modal window over the same menu, toolbar and form, so the user can keep
        ' working while it is open.
        Dim f As New FrmFormatLangForm(New ContextMenuStrip() {ctMenu}, Nothing, New UltraToolbarsManager() {tbManager}, Nothing, Nothing, Nothing, Me, Nothing)
        f.Show()
    End Sub

    ''' <summary>
    ''' Rebinds only the supplier list and keeps the chosen supplier. For example, if supplier id X
    ''' was selected, Value is set back to X after the new table is bound. With nothing chosen
    ''' before, the first supplier row is activated instead.
    ''' </summary>
    Private Sub Reload()
        Dim obj As String = ""
        If Not cboObject.Value Is Nothing Then
            obj = CStr(cboObject.Value)
        End If
        Dim dt As DataTable = bObject.GetListOption("", 2, 0)
        cboObject.DisplayMember = "s_Name"
        cboObject.ValueMember = "s_ID"
        cboObject.DataSource = dt
        If Not cboObject.DataSource Is Nothing AndAlso cboObject.Rows.Count > 0 Then
            If Not obj = "" Then
                cboObject.Value = obj
            Else
                cboObject.Rows(0).Activate()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds both combos from the database. Unlike Reload, it does not keep the supplier choice:
    ''' the first supplier row is activated each time. The period id is saved first and restored at
    ''' the end.
    ''' </summary>
    Private Sub loadList()
        Dim s As String = ""
        If Not cmbList.Value Is Nothing Then s = CStr(cmbList.Value)
        Dim dt As DataTable = b.getList()
        cmbList.ValueMember = "s_ID"
        cmbList.DisplayMember = "s_Name"
        ' cmbList must be bound before cboObject, because cboObject_ValueChanged casts
        ' cmbList.DataSource to a DataTable to filter it.
        cmbList.DataSource = dt
        Dim dt1 As DataTable = bObject.GetListOption("", 2, 0)
        cboObject.DisplayMember = "s_Name"
        cboObject.ValueMember = "s_ID"
        cboObject.DataSource = dt1
        If Not cboObject.DataSource Is Nothing AndAlso cboObject.Rows.Count > 0 Then
            cboObject.Rows(0).Activate()
        End If
        ' The period id is restored last, after the supplier row is activated, so that any period
        ' change caused by the supplier filter does not leave a different period chosen.
        If Not s = "" Then cmbList.Value = s
        dW = Me.Width : dH = Me.Height
        fRe = True
    End Sub

    ''' <summary>
    ''' Looks the period up by id in a freshly read list. Single quotes are doubled for the Select
    ''' expression; an id A'B becomes the filter s_ID='A''B'. When no row matches, as with "-1",
    ''' both grids are bound with "-1".
    ''' </summary>
    Private Sub LoadInfo(ByVal s_ID As String)
        Dim dt As DataTable = b.getList()
        Dim row As DataRow() = dt.Select("s_ID='" + s_ID.Trim().Replace("'", "''") + "'")
        If row.Length > 0 Then
            ' Now() is the fallback passed to IsNull when a date column holds no value.
            dtFrom.Value = IsNull(row(0)("d_FromDate"), Now())
            dtTo.Value = IsNull(row(0)("d_ToDate"), Now())
            ' The thresholds are fetched for cmbList.Value rather than the s_ID argument. Callers
            ' therefore set cmbList.Value to the same id before calling LoadInfo.
            GridLevel.DataSource = b.GetLevel(CStr(cmbList.Value))
            If Not GridLevel.DataSource Is Nothing Then
                If GridLevel.Rows.Count > 0 Then
                    ' The goods grid starts on the first threshold's goods; a period without
                    ' thresholds gets the empty "-1" goods list.
                    GridEnclose.DataSource = b.GetProductEnclose(CStr(GridLevel.Rows(0).Cells("s_ID").Value))
                Else
                    GridEnclose.DataSource = b.GetProductEnclose("-1")
                End If
            End If
        Else
            GridLevel.DataSource = b.GetLevel("-1")
            GridEnclose.DataSource = b.GetProductEnclose("-1")
        End If
    End Sub

    Private Sub ADDITEM()
        If Not f_SecA Then
            Exit Sub
        End If
        Dim sRet As String = ""
        Dim f As New FrmNewDiscountSup("")
        ' The dialog returns the new period's id, or "" when nothing was saved; that empty string
        ' is the only test of success here.
        sRet = f.ShowDialog(False)

        If sRet <> "" Then
            Dim dt As DataTable = bObject.GetListOption("", 2, 0)
            cboObject.DisplayMember = "s_Name"
            cboObject.ValueMember = "s_ID"
            cboObject.DataSource = dt
            cmbList.ValueMember = "s_ID"
            cmbList.DisplayMember = "s_Name"
            cmbList.DataSource = b.getList()
            cmbList.Value = sRet
            ' Setting the supplier fires cboObject_ValueChanged, which filters the periods to that
            ' supplier and activates the first one. That is why cmbList.Value is set to sRet a
            ' second time just below.
            cboObject.Value = cmbList.SelectedRow.Cells("s_ObjectID").Value
            cmbList.Value = sRet
            LoadInfo(sRet)
        Else
            ' After a cancelled dialog, the period list is still rebound and its first row
            ' selected, so the combo reflects the database.
            cmbList.ValueMember = "s_ID"
            cmbList.DisplayMember = "s_Name"
            cmbList.DataSource = b.getList()
            If cmbList.Rows.Count > 0 Then
                cmbList.Rows(0).Selected = True
            End If

        End If
    End Sub

    Private Sub EDITITEM()
        If Not f_SecE Then
            Exit Sub
        End If
        ' Editing needs a selected period; both Nothing and "" end here.
        If cmbList.Value Is Nothing Then
            Exit Sub
        End If
        If cmbList.Value = "" Then
            Exit Sub
        End If
        Dim sRet As String = ""
        Dim f As New FrmNewDiscountSup(CStr(cmbList.Value))
        ' The dialog is filled with the period before ShowDialog(True). Like the add path, it
        ' returns the saved id, or "" when nothing was saved.
        f.LoadInfo(CStr(cmbList.Value))
        sRet = f.ShowDialog(True)
        If sRet <> "" Then
            Dim dt As DataTable = b.getList()
            cmbList.ValueMember = "s_ID"
            cmbList.DisplayMember = "s_Name"
            cmbList.DataSource = dt
            cmbList.Value = sRet
            LoadInfo(sRet)
        End If

    End Sub

    Private Sub DEL()
        If Not f_SecD Then
            Exit Sub
        End If
        ' Under VB comparison rules a Nothing value also equals "", so this line also exits when
        ' no period is selected.
        If cmbList.Value = "" Then Exit Sub

        ' The Vietnamese text is used when m_Lang is 1. Otherwise the prompt comes from clsLang,
        ' and the period name is appended in brackets.
        Dim title As String = "Có thật sự xóa đợt chiết khấu: [" + cmbList.Text + "] ?"
        If m_Lang <> 1 Then title = clsLang.getLang(ModMain.m_Lang, 1264) & ":[" + cmbList.Text + "] ?"
        If ModMain.ShowMsgYesNo(title, m_MsgCaption) <> Windows.Forms.DialogResult.Yes Then
            Exit Sub
        End If

        ' The event log and the list refresh happen only when DELETEDB reports success; a failed
        ' delete leaves the screen unchanged.
        If (b.DELETEDB(CStr(cmbList.Value))) Then
            If m_Lang = 1 Then
                UpdateEvent(m_UIDLogin, "Xóa đợt chiết khấu của nhà cung cấp '" & cmbList.Text & "'", ModMain.TypeEvents.D, "", "")
            Else
                UpdateEvent(m_UIDLogin, clsLang.getLangEvent(ModMain.m_Lang, 123) + "(" & cmbList.Text & ")", ModMain.TypeEvents.D, "", "")
            End If

            Dim dt As DataTable = b.getList()
            cmbList.ValueMember = "s_ID"
            cmbList.DisplayMember = "s_Name"
            cmbList.DataSource = dt
            ' After a delete the first remaining period is selected. With none left, the combo is
            ' cleared and the grids are bound to the empty "-1" lists.
            If cmbList.Rows.Count > 0 Then
                cmbList.Value = cmbList.Rows(0).Cells("s_ID").Value
            Else
                cmbList.Value = ""
                LoadInfo("-1")
            End If
        End If
    End Sub

    Private Sub cmbList_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbList.InitializeLayout
        ' The layout event can fire before data is bound, and the named columns below would then
        ' not exist.
        If cmbList.DataSource Is Nothing Then
            Exit Sub
        End If
        ' Every column is hidden, then only the period name and the supplier name are shown and
        ' sized to their content.
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("ObjectName").Hidden = False

        cmbList.DisplayLayout.Bands(0).Columns("s_Name").PerformAutoResize(ColumnAutoSizeMode.AllRowsInBand)
        cmbList.DisplayLayout.Bands(0).Columns("ObjectName").PerformAutoResize(ColumnAutoSizeMode.AllRowsInBand)
    End Sub

    Private Sub cmbList_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbList.ValueChanged
        ' A cleared period combo binds the grids to the empty "-1" lists instead of passing
        ' Nothing on.
        If Not cmbList.Value Is Nothing Then
            LoadInfo(CStr(cmbList.Value))
        Else
            LoadInfo("-1")
        End If
    End Sub

    Private Sub cboObject_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboObject.InitializeLayout
        If cboObject.DataSource Is Nothing Then
            Exit Sub
        End If
        ' The supplier drop-down shows only the name and s_Object_ID columns, both sized to the
        ' rows' content.
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_Object_ID").Hidden = False
        e.Layout.Bands(0).Columns("s_Object_ID").Width = 60
        cboObject.DisplayLayout.Bands(0).Columns("s_Name").PerformAutoResize(ColumnAutoSizeMode.AllRowsInBand)
        cboObject.DisplayLayout.Bands(0).Columns("s_Object_ID").PerformAutoResize(ColumnAutoSizeMode.AllRowsInBand)
    End Sub

    Private Sub cboObject_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboObject.KeyUp
        ' Any key opens the drop-down. Arrow keys leave the current filter alone so the user can
        ' move through the list. Escape clears the typed text before refiltering. Every other key
        ' reapplies the b_valid='true' filter through FilterOwnerCombo.
        If Not Me.cboObject.IsDroppedDown Then Me.cboObject.ToggleDropdown()
        Select Case e.KeyCode
            Case Keys.Back, Keys.Delete
                ModMain.FilterOwnerCombo(cboObject, "b_valid='true'")
            Case Keys.Escape
                cboObject.Text = ""
                ModMain.FilterOwnerCombo(cboObject, "b_valid='true'")
            Case Keys.Left, Keys.Up, Keys.Right, Keys.Down
            Case Else
                ModMain.FilterOwnerCombo(cboObject, "b_valid='true'")
        End Select

    End Sub

    Private Sub cboObject_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboObject.Validated
        ' Text that matches no supplier row is rejected and focus returns to the combo; an empty
        ' box is accepted.
        If cboObject.SelectedRow Is Nothing AndAlso cboObject.Text.Trim <> "" Then
            ShowMsgMultiLang("Nhà cung cấp không tồn tại!", 457)
            cboObject.Focus()
            Exit Sub
        End If
    End Sub

    Private Sub cboObject_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboObject.ValueChanged
        ' This relies on cmbList already being bound to a DataTable, which loadList and ADDITEM
        ' both do before they bind cboObject.
        Dim dt As DataTable = cmbList.DataSource
        If cboObject.DataSource Is Nothing Then
            ' "1=0" is false for every row, so the period list is emptied whenever no supplier is
            ' chosen.
            dt.DefaultView.RowFilter = "1=0"
            Exit Sub
        End If
        If cboObject.Value Is Nothing Then
            dt.DefaultView.RowFilter = "1=0"
        ElseIf cboObject.Value = "" Then
            dt.DefaultView.RowFilter = "1=0"
        Else
            ' Quotes are doubled as in LoadInfo; a supplier id A'B gives the filter
            ' s_ObjectID='A''B'.
            dt.DefaultView.RowFilter = "s_ObjectID='" + cboObject.Value.ToString.Trim.Replace("'", "''") + "'"
            ' Activating the first matching period moves the period selection to this supplier,
            ' and LoadInfo runs through cmbList_ValueChanged.
            If cmbList.Rows.Count > 0 Then cmbList.Rows(0).Activate()
        End If
    End Sub

    ''' <summary>
    ''' Makes the goods grid's column setup run once per form instance, so later rebinding by
    ''' AfterSelectChange and LoadInfo does not reset the user's layout.
    ''' </summary>
    Dim fGridEnclose As Boolean = False
    Private Sub GridEnclose_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridEnclose.InitializeLayout
        If fGridEnclose Then
            Exit Sub
        End If
        fGridEnclose = True
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        ' IndexEnclose gives the four shown columns the positions 0 to 3 in the order they are set
        ' up below.
        Dim IndexEnclose As Integer = 0
        e.Layout.Bands(0).Columns("Product_IDchar").Hidden = False
        e.Layout.Bands(0).Columns("Product_IDchar").Header.VisiblePosition = IndexEnclose
        e.Layout.Bands(0).Columns("Product_IDchar").Header.Caption = "Mã hàng"
        e.Layout.Bands(0).Columns("Product_IDchar").Header.Appearance.TextHAlign = HAlign.Center
        e.Layout.Bands(0).Columns("Product_IDchar").Width = 80
        IndexEnclose += 1

        e.Layout.Bands(0).Columns("Product_Name").Hidden = False
        e.Layout.Bands(0).Columns("Product_Name").Header.VisiblePosition = IndexEnclose
        e.Layout.Bands(0).Columns("Product_Name").Header.Caption = "Tên hàng"
        e.Layout.Bands(0).Columns("Product_Name").Header.Appearance.TextHAlign = HAlign.Center
        e.Layout.Bands(0).Columns("Product_Name").Width = 200
        IndexEnclose += 1

        e.Layout.Bands(0).Columns("f_Quantity").Hidden = False
        e.Layout.Bands(0).Columns("f_Quantity").Header.VisiblePosition = IndexEnclose
        e.Layout.Bands(0).Columns("f_Quantity").CellAppearance.TextVAlign = VAlign.Middle
        e.Layout.Bands(0).Columns("f_Quantity").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("f_Quantity").Header.Caption = "Số lượng"
        ' The quantity uses the currency format string m_strFormatCur.
        e.Layout.Bands(0).Columns("f_Quantity").Format = m_strFormatCur
        e.Layout.Bands(0).Columns("f_Quantity").Header.Appearance.TextHAlign = HAlign.Center
        e.Layout.Bands(0).Columns("f_Quantity").Width = 80
        IndexEnclose += 1

        e.Layout.Bands(0).Columns("s_Note").Hidden = False
        e.Layout.Bands(0).Columns("s_Note").Header.VisiblePosition = IndexEnclose
        e.Layout.Bands(0).Columns("s_Note").Header.Caption = "Ghi chú"
        e.Layout.Bands(0).Columns("s_Note").Header.Appearance.TextHAlign = HAlign.Center

        Me.GridEnclose.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        Me.GridEnclose.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.StartsWith

        ' The grid format saved for this form is applied after the defaults above.
        clsuf.FormatGridFromDB(Me.Name, GridEnclose, m_Lang)
    End Sub

    Private Sub GridEnclose_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridEnclose.KeyDown
        ' Ctrl+Z opens the column-format dialog for this grid, keyed by the form's name.
        If e.Control And e.KeyCode = Keys.Z Then
            Dim frmFormat As New FrmFormatUltraGrid(Me.Name, GridEnclose, m_Lang)
            frmFormat.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Hit-tests the mouse position to find the row under the pointer. A click on empty space or a
    ''' header disables the goods delete item and sets fExit. A data row becomes the only active
    ''' row, so the context menu acts on it. A non-data row ends the handler before the menu can
    ''' open.
    ''' </summary>
    Private Sub GridEnclose_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs, Optional ByRef fExit As Boolean = False) Handles GridEnclose.MouseDown

        chonhanghoakemtheoToolStripMenuItem.Enabled = True
        xoaToolStripMenuItem.Enabled = True

        Dim oldActiveRow As Infragistics.Win.UltraWinGrid.UltraGridRow = GridEnclose.ActiveRow
        Dim oUiElement As UIElement = GridEnclose.DisplayLayout.UIElement.ElementFromPoint(e.Location)
        Dim row As UltraGridRow = CType(oUiElement.GetContext(GetType(UltraGridRow)), UltraGridRow)

        If row Is Nothing OrElse row.Index = -1 Then
            fExit = True
            xoaToolStripMenuItem.Enabled = False
        Else
            If Not row.IsDataRow Then Exit Sub
            If Not GridEnclose.Selected Is Nothing Then
                GridEnclose.Selected.Rows.Clear()
            End If
            row.Activated = True
        End If

        If e.Button = Windows.Forms.MouseButtons.Right Then
            CtKMKT.Show(GridEnclose, New Point(e.X, e.Y))
        End If
    End Sub
    ''' <summary>
    ''' Reuses Grid_MouseDown to hit-test the double-click and activate that row; fExit stops the
    ''' handler when the click missed a data row.
    ''' </summary>
    Private Sub GridLevel_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridLevel.DoubleClick
        If GridLevel.ActiveRow Is Nothing Then Exit Sub
        If GridLevel.ActiveRow.Index = -1 Then Exit Sub
        Dim fExit As Boolean = False
        Grid_MouseDown(sender, e, fExit)
        If fExit Then Exit Sub

        Dim iDiscountSub_Info As MLS_DiscountSub
        ' The whole period is read fresh. The threshold is then found by its i_Ordinal value, not
        ' by its position in the grid, since grid order and list order need not match.
        iDiscountSub_Info = b.getInfo(CStr(Me.cmbList.Value))

        Dim arrDisLevel As IList(Of MPR_DiscountDetail) = iDiscountSub_Info.arrDiscount
        Dim index As Integer = Me.getindexArrDisLevel(arrDisLevel, CInt(Me.GridLevel.ActiveRow.Cells("i_Ordinal").Value))
        If index = -1 Then
            Exit Sub
        End If

        Dim fEnclose As MPR_DiscountDetail = arrDisLevel.Item(index)
        Dim f As New FrmDiscount_LevelSup(arrDisLevel)
        ' The dialog works on the period's own threshold list. A Nothing result skips the save,
        ' but the grid and lists are still refreshed.
        fEnclose = f.ShowDialog(fEnclose)

        ' Clearing DataSource first makes the grid rebind the same list object and show its
        ' changes.
        GridLevel.DataSource = Nothing
        GridLevel.DataSource = arrDisLevel
        If Not fEnclose Is Nothing Then
            b.UPDATEDB(iDiscountSub_Info)
        End If
        loadList()

    End Sub


    ''' <summary>
    ''' Makes the threshold grid's column setup run only once, as fGridEnclose does for the goods
    ''' grid.
    ''' </summary>
    Dim fGridLevel As Boolean = False
    Private Sub GridLevel_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridLevel.InitializeLayout
        If fGridLevel Then
            Exit Sub
        End If
        fGridLevel = True
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        Dim IndexLevel As Integer = 0

        ' Shows the minimum revenue, the discount percent, the discount amount and the note, in
        ' positions 0 to 3; the money columns use m_strFormatCur and the percent uses
        ' m_strFormatNum.
        e.Layout.Bands(0).Columns("m_MinRevenue").Hidden = False
        e.Layout.Bands(0).Columns("m_MinRevenue").Header.VisiblePosition = IndexLevel
        e.Layout.Bands(0).Columns("m_MinRevenue").CellAppearance.TextVAlign = VAlign.Middle
        e.Layout.Bands(0).Columns("m_MinRevenue").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("m_MinRevenue").Header.Caption = "Doanh số min"
        e.Layout.Bands(0).Columns("m_MinRevenue").Format = m_strFormatCur
        e.Layout.Bands(0).Columns("m_MinRevenue").Header.Appearance.TextHAlign = HAlign.Center
        e.Layout.Bands(0).Columns("m_MinRevenue").Width = 150
        IndexLevel += 1

        e.Layout.Bands(0).Columns("f_Percentage").Hidden = False
        e.Layout.Bands(0).Columns("f_Percentage").Header.VisiblePosition = IndexLevel
        e.Layout.Bands(0).Columns("f_Percentage").CellAppearance.TextVAlign = VAlign.Middle
        e.Layout.Bands(0).Columns("f_Percentage").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("f_Percentage").Header.Caption = "Phần trăm giảm giá"
        e.Layout.Bands(0).Columns("f_Percentage").Format = m_strFormatNum
        e.Layout.Bands(0).Columns("f_Percentage").Header.Appearance.TextHAlign = HAlign.Center
        e.Layout.Bands(0).Columns("f_Percentage").Width = 150
        IndexLevel += 1

        e.Layout.Bands(0).Columns("m_Discount").Hidden = False
        e.Layout.Bands(0).Columns("m_Discount").Header.VisiblePosition = IndexLevel
        e.Layout.Bands(0).Columns("m_Discount").CellAppearance.TextVAlign = VAlign.Middle
        e.Layout.Bands(0).Columns("m_Discount").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("m_Discount").Header.Caption = "Tiền giảm giá"
        e.Layout.Bands(0).Columns("m_Discount").Format = m_strFormatCur
        e.Layout.Bands(0).Columns("m_Discount").Header.Appearance.TextHAlign = HAlign.Center
        e.Layout.Bands(0).Columns("m_Discount").Width = 100
        IndexLevel += 1

        e.Layout.Bands(0).Columns("s_Note").Hidden = False
        e.Layout.Bands(0).Columns("s_Note").Header.VisiblePosition = IndexLevel
        e.Layout.Bands(0).Columns("s_Note").Header.Caption = "Ghi chú"
        e.Layout.Bands(0).Columns("s_Note").Header.Appearance.TextHAlign = HAlign.Center

        Me.GridLevel.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        Me.GridLevel.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.StartsWith
        Me.GridLevel.DisplayLayout.Override.RowAppearance.BorderColor = Color.CornflowerBlue

        clsuf.FormatGridFromDB(Me.Name, GridLevel, m_Lang)
    End Sub

    ''' <summary>
    ''' The goods grid follows the active threshold through its s_ID. With no active row, or a row
    ''' whose index is -1, it shows the empty "-1" list.
    ''' </summary>
    Private Sub GridLevel_AfterSelectChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterSelectChangeEventArgs) Handles GridLevel.AfterSelectChange
        Dim row As UltraGridRow = GridLevel.ActiveRow
        If row Is Nothing Then
            GridEnclose.DataSource = b.GetProductEnclose("-1")
        ElseIf row.Index = -1 Then
            GridEnclose.DataSource = b.GetProductEnclose("-1")
        Else
            GridEnclose.DataSource = b.GetProductEnclose(CStr(row.Cells("s_ID").Value))
        End If
    End Sub

    ''' <summary>
    ''' Handles GridLevel.MouseDown and is also called from GridLevel_DoubleClick. It first
    ''' re-enables the buttons and threshold menu items. A click off any data row then disables
    ''' editing and deleting of thresholds, and also adding when no period exists. fExit tells the
    ''' caller that the click missed a row.
    ''' </summary>
    Private Sub Grid_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs, Optional ByRef fExit As Boolean = False) Handles GridLevel.MouseDown

        T_Add.Enabled = True
        T_Edit.Enabled = True
        T_DEL.Enabled = True
        T_Refresh.Enabled = True
        ThêmMớiĐịnhMứcToolStripMenuItem.Enabled = True
        XóaĐịnhMứcToolStripMenuItem.Enabled = True
        HiệuChỉnhĐịnhMứcToolStripMenuItem.Enabled = True

        Dim oldActiveRow As Infragistics.Win.UltraWinGrid.UltraGridRow = GridLevel.ActiveRow
        Dim oUiElement As UIElement = GridLevel.DisplayLayout.UIElement.ElementFromPoint(e.Location)
        Dim row As UltraGridRow = CType(oUiElement.GetContext(GetType(UltraGridRow)), UltraGridRow)

        If row Is Nothing OrElse row.Index = -1 Then
            fExit = True
            XóaĐịnhMứcToolStripMenuItem.Enabled = False
            HiệuChỉnhĐịnhMứcToolStripMenuItem.Enabled = False
            If cmbList.Rows.Count = 0 Then
                ThêmMớiĐịnhMứcToolStripMenuItem.Enabled = False
            End If
        Else
            If Not row.IsDataRow Then Exit Sub
            If Not GridLevel.Selected Is Nothing Then
                GridLevel.Selected.Rows.Clear()
            End If
            row.Activated = True
        End If

        If e.Button = Windows.Forms.MouseButtons.Right Then
            ctMenu.Show(GridLevel, New Point(e.X, e.Y))
        End If
    End Sub

    Private Sub T_Add_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_Add.Click
        ADDITEM()
    End Sub

    Private Sub T_Edit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_Edit.Click
        EDITITEM()
    End Sub

    Private Sub T_DEL_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_DEL.Click
        DEL()
    End Sub

    Private Sub tbManager_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles tbManager.ToolClick
        ' The toolbar keys call the same routines as the buttons; btnRefresh goes through
        ' T_Refresh so both share one path.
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

    Private Sub chonhanghoakemtheoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chonhanghoakemtheoToolStripMenuItem.Click
        If GridLevel.ActiveRow Is Nothing Then Exit Sub
        If GridLevel.ActiveRow.Index = -1 Then Exit Sub
        ' Changing a threshold's goods needs either the edit or the add right.
        If Not f_SecE And Not f_SecA Then
            ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
            Exit Sub
        End If

        Dim iDiscountSub_Info As MLS_DiscountSub
        iDiscountSub_Info = b.getInfo(CStr(Me.cmbList.Value))

        Dim arrDisLevel As IList(Of MPR_DiscountDetail) = iDiscountSub_Info.arrDiscount

        ' Thresholds are matched by m_MinRevenue, so each threshold with the active row's minimum
        ' revenue opens its own goods dialog over its arrEnclose list.
        For Each DiscountDetail As MPR_DiscountDetail In arrDisLevel
            If DiscountDetail.m_MinRevenue = GridLevel.ActiveRow.Cells("m_MinRevenue").Value Then
                Dim f As New FrmDiscount_EncloseSup(DiscountDetail.arrEnclose, DiscountDetail.m_MinRevenue)
                f.ShowDialog()
            End If
        Next

        ' The period is saved after the loop whether or not any dialog was shown or confirmed.
        b.UPDATEDB(iDiscountSub_Info)
        loadList()

    End Sub

    Private Sub xoaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles xoaToolStripMenuItem.Click
        If GridLevel.ActiveRow Is Nothing Then Exit Sub
        If GridLevel.ActiveRow.Index = -1 Then Exit Sub
        If Not f_SecE And Not f_SecA Then
            ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
            Exit Sub
        End If

        Dim iDiscountSub_Info As MLS_DiscountSub
        iDiscountSub_Info = b.getInfo(CStr(Me.cmbList.Value))

        Dim arrDisLevel As IList(Of MPR_DiscountDetail) = iDiscountSub_Info.arrDiscount

        ' Goods with the active i_Ordinal are removed only from the active threshold's list. If
        ' that threshold has no goods list, the handler ends without saving.
        Dim activeLevelOrdinal As Integer = CInt(Me.GridLevel.ActiveRow.Cells("i_Ordinal").Value)
        For Each DiscountDetail As MPR_DiscountDetail In arrDisLevel
            If DiscountDetail.i_Ordinal <> activeLevelOrdinal Then Continue For
            Dim arrEncluse As IList(Of MPR_DiscountDetail_Enclose) = DiscountDetail.arrEnclose
            If arrEncluse Is Nothing Then Exit Sub
            ' The goods row is found by its i_Ordinal inside the threshold's own goods list.
            ' RemoveAt changes that list within iDiscountSub_Info, which is what UPDATEDB then
            ' saves.
            Dim ind As Integer = getindexArrDisEnclose(arrEncluse, CInt(GridEnclose.ActiveRow.Cells("i_Ordinal").Value))
            If ind <> -1 Then
                arrEncluse.RemoveAt(ind)
            End If
        Next
        b.UPDATEDB(iDiscountSub_Info)
        loadList()
    End Sub
    ''' <summary>
    ''' Returns the position of the first goods item with the given i_Ordinal, or -1 when none
    ''' matches. For ordinals [1, 3, 4], searching for 3 returns 1.
    ''' </summary>
    Private Function getindexArrDisEnclose(ByVal ArrDisLevel As IList(Of MPR_DiscountDetail_Enclose), ByVal Ordinal As Integer) As Integer
        Dim idx As Integer = 0
        For Each DisLevel As MPR_DiscountDetail_Enclose In ArrDisLevel
            If DisLevel.i_Ordinal = Ordinal Then
                Return idx
            End If
            idx += 1
        Next
        Return -1
    End Function
    Private Sub ThêmMớiĐịnhMứcToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ThêmMớiĐịnhMứcToolStripMenuItem.Click
        ' Adding a threshold needs either the edit or the add right, as do the other threshold and
        ' goods menu actions.
        If Not f_SecE And Not f_SecA Then
            ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
            Exit Sub
        End If
        Dim iDiscountSub_Info As MLS_DiscountSub = b.getInfo(CStr(Me.cmbList.Value))
        Dim arrDisLevel As IList(Of MPR_DiscountDetail) = iDiscountSub_Info.arrDiscount
        Dim f As New FrmDiscount_LevelSup(arrDisLevel)
        ' The dialog adds to the period's threshold list. The period is saved afterwards without
        ' checking how the dialog closed.
        f.ShowDialog()
        GridLevel.DataSource = Nothing
        GridLevel.DataSource = arrDisLevel
        b.UPDATEDB(iDiscountSub_Info)
        loadList()
    End Sub

    Private Sub XóaĐịnhMứcToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles XóaĐịnhMứcToolStripMenuItem.Click
        If GridLevel.ActiveRow Is Nothing Then Exit Sub
        If GridLevel.ActiveRow.Index = -1 Then Exit Sub
        If Not f_SecE And Not f_SecA Then
            ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
            Exit Sub
        End If
        Dim iDiscountSub_Info As MLS_DiscountSub
        iDiscountSub_Info = b.getInfo(CStr(Me.cmbList.Value))

        Dim arrDisLevel As IList(Of MPR_DiscountDetail) = iDiscountSub_Info.arrDiscount
        ' A period with no threshold list has nothing to delete; the threshold is removed without
        ' a confirmation prompt.
        If arrDisLevel Is Nothing Then
            Exit Sub
        End If
        Dim index As Integer = Me.getindexArrDisLevel(arrDisLevel, CInt(Me.GridLevel.ActiveRow.Cells("i_Ordinal").Value))
        If index = -1 Then
            Exit Sub
        End If

        ' The grid is unbound before RemoveAt, so it never shows a row whose item is being
        ' removed. Rebinding afterwards shows the shorter list.
        GridLevel.DataSource = Nothing
        arrDisLevel.RemoveAt(index)
        GridLevel.DataSource = arrDisLevel
        b.UPDATEDB(iDiscountSub_Info)
        loadList()
    End Sub
    ''' <summary>
    ''' Returns the list position of the first threshold with the given i_Ordinal, or -1 when none
    ''' matches. For ordinals [2, 5, 7], searching for 7 returns 2 and searching for 9 returns -1.
    ''' </summary>
    Private Function getindexArrDisLevel(ByVal ArrDisLevel As IList(Of MPR_DiscountDetail), ByVal Ordinal As Integer) As Integer
        Dim idx As Integer = 0
        For Each DisLevel As MPR_DiscountDetail In ArrDisLevel
            If DisLevel.i_Ordinal = Ordinal Then
                Return idx
            End If
            idx += 1
        Next
        Return -1
    End Function
    Private Sub HiệuChỉnhĐịnhMứcToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HiệuChỉnhĐịnhMứcToolStripMenuItem.Click
        If GridLevel.ActiveRow Is Nothing Then Exit Sub
        If GridLevel.ActiveRow.Index = -1 Then Exit Sub
        If Not f_SecE And Not f_SecA Then
            ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
            Exit Sub
        End If

        Dim iDiscountSub_Info As MLS_DiscountSub
        iDiscountSub_Info = b.getInfo(CStr(Me.cmbList.Value))

        Dim arrDisLevel As IList(Of MPR_DiscountDetail) = iDiscountSub_Info.arrDiscount
        Dim index As Integer = Me.getindexArrDisLevel(arrDisLevel, CInt(Me.GridLevel.ActiveRow.Cells("i_Ordinal").Value))
        If index = -1 Then
            Exit Sub
        End If

        Dim fEnclose As MPR_DiscountDetail = arrDisLevel.Item(index)
        Dim f As New FrmDiscount_LevelSup(arrDisLevel)
        ' Unlike the double-click path, this saves the period whatever the dialog returns.
        fEnclose = f.ShowDialog(fEnclose)

        GridLevel.DataSource = Nothing
        GridLevel.DataSource = arrDisLevel
        b.UPDATEDB(iDiscountSub_Info)

        loadList()

    End Sub

    Private Sub T_Refresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Refresh.Click
        ' A refresh rebuilds both combos, which resets the supplier to the first row and then
        ' restores the chosen period id.
        loadList()
    End Sub

    Private Sub GridLevel_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridLevel.KeyDown
        ' Ctrl+Z opens the column-format dialog for the threshold grid, the same way
        ' GridEnclose_KeyDown does for the goods grid.
        If e.Control And e.KeyCode = Keys.Z Then
            Dim frmFormat As New FrmFormatUltraGrid(Me.Name, GridLevel, m_Lang)
            frmFormat.ShowDialog()
        End If
    End Sub

End Class
