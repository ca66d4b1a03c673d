' Edits one supplier discount period: a supplier, a name, a date range, a note, a valid flag and a
' grid of revenue levels. Each level is an MPR_DiscountDetail that carries its own list of
' enclosed items. The grid is bound directly to the level list, so the add, edit and delete
' commands change that list and then rebind and reload the grid, and SAVE reads the same list back
' from Grid.DataSource. Saving runs checkOK first, builds an MLS_DiscountSub from the controls,
' hands it to the business object b for storage and logs an add or edit event. Callers use the
' ShowDialog(Boolean) overload, which returns the text of txtSID once the form has closed.
Imports Infragistics.Win
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports TorbeVia.Ulti
Public Class FrmNewDiscountSup
    Dim fRe As Boolean = False
    Dim dW As Long, dH As Long
    ''' <summary>
    ''' b is declared WithEvents so that b__errorRaise can handle its _errorRaise event.
    ''' </summary>
    Dim WithEvents b As New BDiscountSub, bi As New BImports
    Dim bObject As New BObject
    ''' <summary>
    ''' s_ID is the ID given to the constructor and stays "" for a new period. Load and
    ''' checkDuplicate both read it. sSelect receives the saved ID.
    ''' </summary>
    Dim s_ID As String = "", sSelect As String = ""
    ''' <summary>
    ''' fGrid makes Grid_InitializeLayout build the column layout only once for the life of the
    ''' form, even when the grid is rebound.
    ''' </summary>
    Dim fEdit As Boolean = False, fGrid As Boolean = False
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Keeps the ID of an existing period. Load then skips filling the combo and the empty level
    ''' list, so the fields must come from LoadInfo.
    ''' </summary>
    Public Sub New(ByVal ID As String)
        InitializeComponent()
        s_ID = ID
    End Sub
    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ClearMemoryUses()
    End Sub
    ''' <summary>
    ''' Errors reported by the discount business object are shown as a critical message box.
    ''' </summary>
    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise
        MsgBox(messege, MsgBoxStyle.Critical)
    End Sub
    ''' <summary>
    ''' Stores the edit flag and shows the form modally. After it closes, the return value is
    ''' whatever txtSID holds at that moment, not the sSelect that SAVE sets.
    ''' </summary>
    Overloads Function ShowDialog(ByVal f_Edit As Boolean) As String
        fEdit = f_Edit
        Me.ShowDialog()
        sSelect = Me.txtSID.Text
        Return sSelect
    End Function
    Private Sub FrmNewObjectDiscount_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BackColor = m_sysColor
        Me.Text = Formtitle
        Me.Icon = My.Resources.TorbeVia_logo
        ' With no ID, the supplier list is loaded and the grid is bound to the empty level list of
        ' a new MLS_DiscountSub, so that add has a list to append to.
        If s_ID = "" Then
            LoadCombo()
            Dim objDis As New MLS_DiscountSub
            Me.Grid.DataSource = objDis.arrDiscount
        End If
        If m_Lang <> 1 Then LoadLang()
    End Sub
    ''' <summary>
    ''' Form shortcuts: Esc closes and F6 edits the active level. With Ctrl held, T adds a level, K
    ''' opens the enclosed items of the active level, Delete removes it, L opens the language editor
    ''' and Z opens the grid format dialog.
    ''' </summary>
    Private Sub FrmNewDiscount_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.Escape Then Close()
        If e.KeyCode = Keys.F6 Then T_Edit.PerformClick()
        If e.Control Then
            Select Case e.KeyCode
                Case Keys.T : T_Add.PerformClick()
                Case Keys.K : T_AddProduct.PerformClick()
                Case Keys.Delete : T_DEL.PerformClick()
                Case Keys.L : FormatLang()
                Case Keys.Z
                    Dim f As New FrmFormatUltraGrid(Me.Name, Me.Grid, m_Lang)
                    f.ShowDialog()
            End Select
        End If
    End Sub
    ''' <summary>
    ''' The members are set before DataSource so the combo binds with s_Name shown and s_ID as the
    ''' value. Row 1 is activated rather than row 0, and only when there are at least two rows.
    ''' </summary>
    Private Sub LoadCombo()
        cboObject.DisplayMember = "s_Name"
        cboObject.ValueMember = "s_ID"
        cboObject.DataSource = bObject.GetListOption("", 2, 0)
        If cboObject.DataSource IsNot Nothing Then If cboObject.Rows.Count > 1 Then cboObject.Rows(1).Activate()
    End Sub
    ''' <summary>
    ''' Fills every field from the stored period. If getInfo returns Nothing, the form is left
    ''' unchanged. LoadCombo must run before cboObject.Value is set, because the value can only
    ''' match a row once the list is bound.
    ''' </summary>
    Sub LoadInfo(ByVal ID As String)
        Dim obj As MLS_DiscountSub = b.getInfo(ID)
        If obj Is Nothing Then Exit Sub
        LoadCombo()
        txtSID.Text = obj.s_ID
        txtIDSort.Text = obj.i_Ordinal
        txtName.Text = obj.s_Name
        If cboObject.DataSource IsNot Nothing Then cboObject.Value = obj.s_ObjectID
        dtFrom.Value = obj.d_FromDate
        dtTo.Value = obj.d_ToDate
        txtNote.Text = obj.s_Note
        chValid.Checked = obj.b_Valid
        ' The grid is bound to the period's own level list, so grid commands edit that list in
        ' place and SAVE later reads it back.
        Me.Grid.DataSource = obj.arrDiscount
        ' Save-and-exit is hidden when a stored period is loaded, which leaves save and exit on
        ' the toolbar.
        tbManager.Tools("btnsaveandexit").SharedProps.Visible = False
    End Sub
    ''' <summary>
    ''' Applies translated captions to the context menu, the toolbar and the form. Load runs it only
    ''' when m_Lang is not 1.
    ''' </summary>
    Private Sub LoadLang()
        clsLang.FormatLang(m_Lang, _
                            New ContextMenuStrip() {ctMenu}, Nothing, _
                                                New UltraWinToolbars.UltraToolbarsManager() {tbManager}, Nothing, Nothing, Nothing, Me, Nothing)
    End Sub
    ''' <summary>
    ''' Opens the translation editor without blocking, for the same menu, toolbar and form that
    ''' LoadLang formats.
    ''' </summary>
    Private Sub FormatLang()
        Dim ar(0) As UltraWinToolbars.UltraToolbarsManager, ar2(0) As ContextMenuStrip
        ar(0) = tbManager : ar2(0) = ctMenu
        Dim f As New FrmFormatLangForm(ar2, Nothing, ar, Nothing, Nothing, Nothing, Me, Nothing)
        f.Show()
    End Sub
    ''' <summary>
    ''' Checks run in a fixed order and stop at the first failure. The order is: typed supplier text
    ''' with no matching row, no supplier selected, empty name, end date before start date, an
    ''' overlapping period for the same supplier, and an empty level list.
    ''' </summary>
    Private Function checkOK() As Boolean
        'Nhà cung cấp
        If cboObject.SelectedRow Is Nothing AndAlso cboObject.Text.Trim <> "" Then
            ShowMsgMultiLang("Nhà cung cấp không tồn tại.", 457)
            cboObject.Focus(): Return False
        End If
        If cboObject.SelectedRow Is Nothing Then ShowMsgMultiLang("Chưa chọn nhà cung cấp!", 972) : cboObject.Focus() : Return False
        If txtName.Text = "" Then ShowMsgMultiLang("Chưa có tên đợt chiết khấu !", 1200) : Return False
        ' DateDiff counts whole days from dtFrom to dtTo. For example, a start of 10/05 and an end
        ' of 09/05 gives -1 and is rejected, while the same day on both gives 0 and passes.
        Dim iDay As Integer = DateDiff(DateInterval.Day, dtFrom.Value, dtTo.Value)
        If iDay < 0 Then ShowMsgMultiLang("Khoảng thời gian thực hiện không hợp lệ !", 953) : dtTo.Focus() : Return False
        'Check trùng nhâ cung cấp trong khoảng thời gian chiết khấu
        If b.checkDuplicate(s_ID, dtFrom.Value, dtTo.Value, cboObject.Value) Then
            Dim str As String
            str = TextMultiLang(m_Lang, "Đã tồn tại đợt chiết khấu của nhà cung cấp sau ngày", 1202) & " " & Format(dtFrom.Value, "dd/MM/yyyy") & " !"
            ShowMsgMultiLang(str, m_MsgCaption) : Return False
        End If

        ' The level list is read back from the grid binding. A period with zero levels cannot be
        ' saved.
        Dim ArrDisLevel As IList(Of MPR_DiscountDetail) = Me.Grid.DataSource
        If ArrDisLevel.Count = 0 Then ShowMsgMultiLang("Chưa có định mức doanh số !", 1205) : Return False
        Return True
    End Function
    ''' <summary>
    ''' Returns True only when checkOK passes and UPDATEDB succeeds. Every other path falls through
    ''' to the Function default of False.
    ''' </summary>
    Private Function SAVE() As Boolean
        If checkOK() = True Then
            Dim Obj As New TorbeVia.Model.MLS_DiscountSub
            ' An empty txtSID marks a new period, and the add/edit choice below depends on it.
            Obj.s_ID = txtSID.Text : Obj.s_Name = txtName.Text : Obj.s_ObjectID = cboObject.Value
            Obj.d_FromDate = dtFrom.Value : Obj.d_ToDate = dtTo.Value : Obj.s_Note = txtNote.Text
            Obj.b_Valid = chValid.Checked
            Dim ArrDisLevel As IList(Of MPR_DiscountDetail) = Me.Grid.DataSource
            Obj.arrDiscount = ArrDisLevel

            Dim strEvent As String = ""
            ' Language 1 uses the built-in event text. Other languages take text 56 (add) or 57
            ' (edit) and append the name in parentheses.
            If (Obj.s_ID = "") Then
                strEvent = "Thêm mới đợt chiết khấu của nhà cung cấp '" & Obj.s_Name & "'"
                If m_Lang <> 1 Then
                    strEvent = clsLang.getLangEvent(m_Lang, 56) & "(" & Obj.s_Name & ")"
                End If
            Else
                strEvent = "Hiệu chỉnh đợt chiết khấu của nhà cung cấp '" & Obj.s_Name & "'"
                If m_Lang <> 1 Then
                    strEvent = clsLang.getLangEvent(m_Lang, 57) & "(" & Obj.s_Name & ")"
                End If
            End If
            ' The event is logged only after storage succeeds, so a failed save leaves no log
            ' entry.
            If b.UPDATEDB(Obj) Then
                UpdateEvent(m_UIDLogin, strEvent, TypeEvents.AddNew_Edit_Delete, "", "")
                sSelect = Obj.s_ID : Return True
            Else
            End If
        Else
        End If
    End Function
    ''' <summary>
    ''' Resets the fields for the next new entry and binds a fresh empty level list. The supplier
    ''' selection is kept.
    ''' </summary>
    Private Sub ClearInfo()
        txtSID.Text = ""
        txtIDSort.Text = "0" : txtName.Text = "" : dtFrom.Value = Now : dtTo.Value = Now
        txtNote.Text = ""
        chValid.Checked = True
        Dim obj As New TorbeVia.Model.MLS_DiscountSub
        Me.Grid.DataSource = obj.arrDiscount
    End Sub
    ''' <summary>
    ''' Returns the position of the first level whose i_Ordinal matches, or -1. For example, with
    ''' ordinals 1, 2 and 3, searching for 2 returns 1.
    ''' </summary>
    Private Function getindexArrDisLevel(ByVal ArrDisLevel As IList(Of MPR_DiscountDetail), ByVal Ordinal As Integer) As Integer
        Dim i As Integer = 0
        For Each dis As MPR_DiscountDetail In ArrDisLevel
            If dis.i_Ordinal = Ordinal Then Return i
            i = i + 1
        Next
        Return -1
    End Function
#Region "Grid"
    Private Sub Grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grid.InitializeLayout
        If fGrid = True Then Exit Sub
        fGrid = True
        Dim i As Integer
        ' Every bound column is hidden first, and then only the four columns below are shown, in
        ' the order set by j.
        For i = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        Dim j As Integer = 0
        e.Layout.Bands(0).Columns("m_MinRevenue").Header.VisiblePosition = j
        e.Layout.Bands(0).Columns("m_MinRevenue").Hidden = False
        e.Layout.Bands(0).Columns("m_MinRevenue").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("m_MinRevenue").Header.Caption = "Doanh số Min"
        e.Layout.Bands(0).Columns("m_MinRevenue").Format = m_strFormatCur
        e.Layout.Bands(0).Columns("m_MinRevenue").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
        j = j + 1
        e.Layout.Bands(0).Columns("f_Percentage").Header.VisiblePosition = j
        e.Layout.Bands(0).Columns("f_Percentage").Hidden = False
        e.Layout.Bands(0).Columns("f_Percentage").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("f_Percentage").Header.Caption = "Phần trăm hoa hồng"
        e.Layout.Bands(0).Columns("f_Percentage").Format = m_strFormatNum
        e.Layout.Bands(0).Columns("f_Percentage").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
        j = j + 1
        e.Layout.Bands(0).Columns("m_Discount").Header.VisiblePosition = j
        e.Layout.Bands(0).Columns("m_Discount").Hidden = False
        e.Layout.Bands(0).Columns("m_Discount").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("m_Discount").Header.Caption = "Tiền hoa hồng"
        e.Layout.Bands(0).Columns("m_Discount").Format = m_strFormatCur
        e.Layout.Bands(0).Columns("m_Discount").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
        j = j + 1
        e.Layout.Bands(0).Columns("s_Note").Header.VisiblePosition = j
        e.Layout.Bands(0).Columns("s_Note").Hidden = False
        e.Layout.Bands(0).Columns("s_Note").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("s_Note").Header.Caption = "Ghi chú"
        e.Layout.Bands(0).Columns("s_Note").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
        Me.Grid.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        Me.Grid.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
        Me.Grid.DisplayLayout.Override.RowAppearance.BorderColor = Color.CornflowerBlue
        ' The stored layout for this form and grid is applied after the defaults above.
        clsuf.FormatGridFromDB(Me.Name, Me.Grid, m_Lang)
    End Sub
    Private Sub Grid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyDown
        If e.Control And e.KeyCode = Keys.Z Then
            Dim f As New FrmFormatUltraGrid(Me.Name, Me.Grid, m_Lang)
            f.ShowDialog()
        End If
    End Sub
    ''' <summary>
    ''' Finds the row under the pointer. A row with index -1 or empty space hides edit, delete and
    ''' enclosed items. A data row is activated first, so those commands act on the row that was
    ''' clicked.
    ''' </summary>
    Private Sub Grid_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grid.MouseDown
        Dim elmChild As Infragistics.Win.UIElement = Me.Grid.DisplayLayout.UIElement.ElementFromPoint(e.Location)
        Dim rowClick As Infragistics.Win.UltraWinGrid.UltraGridRow
        rowClick = elmChild.GetContext(GetType(Infragistics.Win.UltraWinGrid.UltraGridRow))
        If rowClick IsNot Nothing Then
            If rowClick.Index = -1 Then
                T_Edit.Visible = False
                T_DEL.Visible = False

                T_AddProduct.Visible = False
            Else
                rowClick.Activated = True
                T_Edit.Visible = True
                T_DEL.Visible = True

                T_AddProduct.Visible = True
            End If
        Else
            T_Edit.Visible = False
            T_DEL.Visible = False

            T_AddProduct.Visible = False
        End If
        ' Only the right button opens the context menu, at the click point in grid coordinates.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ctMenu.Show(Me.Grid, New Point(e.X, e.Y))
        End If
    End Sub
    ''' <summary>
    ''' The level dialog gets the grid's own list instance. Afterwards the grid is rebound and
    ''' reloaded so that any change made to that list is shown.
    ''' </summary>
    Private Sub T_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Add.Click
        Dim ArrDisLevel As IList(Of MPR_DiscountDetail) = Me.Grid.DataSource
        Dim f As New FrmDiscount_LevelSup(ArrDisLevel)
        f.ShowDialog()
        Me.Grid.DataSource = ArrDisLevel
        Me.Grid.Rows.Refresh(Infragistics.Win.UltraWinGrid.RefreshRow.ReloadData)
    End Sub
    ''' <summary>
    ''' The active row is matched to the list by its i_Ordinal value, not by row position. If no
    ''' level carries that ordinal, nothing is removed.
    ''' </summary>
    Private Sub T_DEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_DEL.Click
        If Me.Grid.ActiveRow Is Nothing Then Exit Sub
        If Me.Grid.ActiveRow.Index = -1 Then Exit Sub
        Dim ArrDisLevel As IList(Of MPR_DiscountDetail) = Me.Grid.DataSource
        If ArrDisLevel Is Nothing Then Exit Sub
        Dim i As Integer = getindexArrDisLevel(ArrDisLevel, Me.Grid.ActiveRow.Cells("i_Ordinal").Value)
        If i = -1 Then Exit Sub
        ArrDisLevel.RemoveAt(i)
        Me.Grid.DataSource = ArrDisLevel
        Me.Grid.Rows.Refresh(Infragistics.Win.UltraWinGrid.RefreshRow.ReloadData)
    End Sub
    ''' <summary>
    ''' The level is looked up by ordinal and passed to the level dialog together with the whole
    ''' list. The grid is then reloaded from that list.
    ''' </summary>
    Private Sub T_Edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Edit.Click
        If Me.Grid.ActiveRow Is Nothing Then Exit Sub
        If Me.Grid.ActiveRow.Index = -1 Then Exit Sub
        Dim ArrDisLevel As IList(Of MPR_DiscountDetail) = Me.Grid.DataSource
        Dim i As Integer = getindexArrDisLevel(ArrDisLevel, Me.Grid.ActiveRow.Cells("i_Ordinal").Value)
        If i = -1 Then Exit Sub
        Dim obj As MPR_DiscountDetail = ArrDisLevel(i)
        Dim f As New FrmDiscount_LevelSup(ArrDisLevel)
        obj = f.ShowDialog(obj)
        Me.Grid.DataSource = ArrDisLevel
        Me.Grid.Rows.Refresh(Infragistics.Win.UltraWinGrid.RefreshRow.ReloadData)
    End Sub
    ' Tạo khuyến mãi kèm theo
    Private Sub ChọnHàngKèmTheoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_AddProduct.Click
        ' Levels are matched on m_MinRevenue here, not on ordinal. Every level with the same
        ' minimum revenue as the active row opens its own enclosed-items dialog in turn.
        If Me.Grid.ActiveRow Is Nothing Then Exit Sub
        If Me.Grid.ActiveRow.Index = -1 Then Exit Sub
        Dim ArrDisLevel As IList(Of MPR_DiscountDetail) = Me.Grid.DataSource
        For Each dis As MPR_DiscountDetail In ArrDisLevel
            If dis.m_MinRevenue = Me.Grid.ActiveRow.Cells("m_MinRevenue").Value Then
                Dim f As New FrmDiscount_EncloseSup(dis.arrEnclose, dis.m_MinRevenue)
                f.ShowDialog()
            End If
        Next
    End Sub
#End Region
    ''' <summary>
    ''' Pressing Enter moves focus through the form in this order: supplier, name, from date, to
    ''' date, note and valid flag.
    ''' </summary>
    Private Sub txtName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtName.KeyDown
        If e.KeyCode = Keys.Enter Then dtFrom.Focus()
    End Sub
    Private Sub dtFrom_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtFrom.KeyDown
        If e.KeyCode = Keys.Enter Then dtTo.Focus()
    End Sub
    Private Sub dtTo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtTo.KeyDown
        If e.KeyCode = Keys.Enter Then txtNote.Focus()
    End Sub
    Private Sub txtNote_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNote.KeyDown
        If e.KeyCode = Keys.Enter Then chValid.Focus()
    End Sub
#Region "Toolbar"
    Private Sub UltraTool_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles tbManager.ToolClick
        Select Case e.Tool.Key
            Case "btnsaveandexit"
                ' The success message and close run only when SAVE returns True. On failure,
                ' checkOK or the business object has already shown the reason.
                If SAVE() = True Then ShowMsgInfoMultiLang("Đã lưu dữ liệu!", 10) : Me.Close()
            Case "btnsave"
                ' txtSID stays empty for a new entry, so the form clears for another one. A
                ' loaded period closes instead.
                If SAVE() = True Then ShowMsgInfoMultiLang("Đã lưu dữ liệu!", 10) : If txtSID.Text = "" Then ClearInfo() Else Me.Close()
            Case "btnexit" : Me.Close()
        End Select
    End Sub
#End Region

    ''' <summary>
    ''' Shows only the name and code columns. Row 0 gets a light cyan tint. The code column's width
    ''' of 60 is then replaced by the auto-resize below.
    ''' </summary>
    Private Sub cboObject_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboObject.InitializeLayout
        If cboObject.DataSource Is Nothing Then Exit Sub
        Dim i As Integer
        For i = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns.Item(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_Object_ID").Hidden = False
        e.Layout.Bands(0).Columns("s_Object_ID").Width = 60
        If cboObject.Rows.Count > 0 Then cboObject.Rows(0).Appearance.BackColor = Color.LightCyan
        cboObject.DisplayLayout.Bands(0).Columns("s_Name").PerformAutoResize(4)
        cboObject.DisplayLayout.Bands(0).Columns("s_Object_ID").PerformAutoResize(4)
    End Sub
    ''' <summary>
    ''' After the drop-down closes, the list is filtered back to valid suppliers. A value of "-1"
    ''' starts creating a new supplier, but only for users who hold right A on function 11.
    ''' </summary>
    Private Sub cboObject_AfterCloseUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboObject.AfterCloseUp
        FilterOwnerCombo_CloseUp(Me.cboObject, "b_valid='true'")

        If cboObject.Value Is Nothing Then Exit Sub
        If cboObject.Value = "" Then Exit Sub
        If cboObject.Value = "-1" Then
            Dim objPer As MFuncRight = getPermitFunc(m_UIDLogin, 11)
            If Not objPer.A Then ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption) : Exit Sub
            Dim f As New FrmNewObject
            f.chCustomer.Checked = False : f.chSupplier.Checked = True
            ' The new-object form is preset to supplier and returns the new ID, or "" if it was
            ' cancelled. A cancel clears the combo value.
            Dim sObjectID As String = f.ShowDialog(True)
            If sObjectID <> "" Then
                Dim tbO As DataTable = getListObject("", FilterObject.Supplier, AddNewRowObject.AddNew_New)
                cboObject.DataSource = tbO
                ' Single quotes are doubled so the ID is valid inside the DataTable.Select filter.
                ' The new supplier is selected only if it appears in the reloaded list.
                Dim arrTmp As DataRow() = tbO.Select("s_ID='" & sObjectID.Trim.Replace("'", "''") & "'")
                If arrTmp.Length > 0 Then cboObject.Value = sObjectID
            Else
                cboObject.Value = Nothing
            End If
        End If
    End Sub
    ''' <summary>
    ''' Any key opens the drop-down. Arrow keys leave the list as it is so the user can move through
    ''' it. Escape clears the text first, and every other key refilters to valid suppliers using the
    ''' current text.
    ''' </summary>
    Private Sub cboObject_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboObject.KeyUp
        If cboObject.IsDroppedDown = False Then cboObject.ToggleDropdown()
        Select Case e.KeyCode
            Case Keys.A To Keys.Z, Keys.D0 To Keys.D9, Keys.NumPad0 To Keys.NumPad9, Keys.Back, Keys.Delete
                FilterOwnerCombo(cboObject, "b_valid='true'")
            Case Keys.Escape
                cboObject.Text = ""
                FilterOwnerCombo(cboObject, "b_valid='true'")
            Case Keys.Left, Keys.Up, Keys.Down, Keys.Right
            Case Else
                FilterOwnerCombo(cboObject, "b_valid='true'")
        End Select
    End Sub
    ''' <summary>
    ''' Typed text that matches no row is reported as soon as focus leaves, and focus is sent back
    ''' to the combo. checkOK repeats this check at save time.
    ''' </summary>
    Private Sub cboObject_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboObject.Validated
        If cboObject.SelectedRow Is Nothing AndAlso cboObject.Text.Trim <> "" Then
            ShowMsg(TextMultiLang(m_Lang, "Nhà cung cấp", 258) & " " & My.Resources.ResBMS.Info, m_MsgCaption)
            cboObject.Focus()
        End If
    End Sub
    Private Sub cboObject_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboObject.KeyDown
        If e.KeyCode = Keys.Enter Then txtName.Focus()
    End Sub

    Private Sub txtName_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtName.ValueChanged

    End Sub

    Private Sub dtTo_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtTo.ValueChanged

    End Sub
End Class
