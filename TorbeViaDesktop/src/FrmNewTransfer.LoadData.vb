' Code-behind for a transfer form that moves stock between a source store and a destination store,
' with a source employee, a receiving employee, and a grid of detail lines. LoadCombo fills the
' employee, store and group lists, ending with loadGroupProduct; LoadProduct then fills the
' product picker for the chosen store and group. LoadInfo loads a saved transfer by id into the
' header and grid, and ClearInfo resets the form to a new document. MoveNext and MovePre step
' between saved transfers by sort id. AddProductFromListProduct appends a picked product as a
' detail line; the form-level fAddProduct flag makes its first call empty the grid.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports TorbeVia.Model
Imports TorbeVia.BLL
Imports TorbeVia.Ulti

Partial Public Class FrmNewTransfer
    Inherits System.Windows.Forms.Form

#Region "Khai báo biến"
    ''' <summary>
    ''' Applies the translation for m_Lang to the context menu, toolbar manager and form, the same
    ''' controls FormatLang passes to its editor.
    ''' </summary>
    Private Sub LoadLang()
        clsLang.FormatLang(m_Lang, New ContextMenuStrip() {ctMenuProduct}, Nothing, New UltraToolbarsManager() {tbManager}, Nothing, Nothing, Nothing, Me, Nothing)
    End Sub
    Private Sub FormatLang()
        ' The argument list mirrors LoadLang so that the editor covers exactly the controls that
        ' LoadLang translates; Show opens it without blocking this form.
        Dim frm As New FrmFormatLangForm(New ContextMenuStrip() {ctMenuProduct}, Nothing, New UltraToolbarsManager() {tbManager}, Nothing, Nothing, Nothing, Me, Nothing)
        frm.Show()
    End Sub
#End Region
#Region " Movide "
    ''' <summary>
    ''' Returns True when the closing check fails for either date: the saved order's date (only when
    ''' txtSID holds an id) or the date now in the picker. Checking both catches moving a document
    ''' out of a closed period as well as into one. For example, a saved date in a closed period
    ''' with the picker in an open one returns True from the first check.
    ''' </summary>
    Private Function CheckCloseBook() As Boolean
        Dim b As New BPublic
        If txtSID.Text <> "" Then
            ' Me.b is the form's field, not the local b declared above; the local BPublic only
            ' performs the closing checks.
            Dim mOrder As MLS_Trans = Me.b.getInfo(txtSID.Text, Nothing)
            If b.CheckCloseBook(BPublic.TypeNumber.Pn_ChuyenKho, mOrder.dt_DayMonth, m_UIDLogin) Then
                Return True
            End If
        End If
        If b.CheckCloseBook(BPublic.TypeNumber.Pn_ChuyenKho, dtOrderDate.Value, m_UIDLogin) Then
            Return True
        End If
        Return False
    End Function
    ''' <summary>
    ''' The grid hint and the bottom label are shown only while the product picker has rows. The
    ''' built-in text is kept when m_Lang is 1, and any other language replaces it with clsLang
    ''' entries.
    ''' </summary>
    Private Sub SetLabelStatus()
        'Neu co tong so mat hang thi hien thi dong chu "Double click ..." Neu khong thi dong chu nay an di
        If GridProduct.Rows.Count > 0 Then
            ToolTip1.SetToolTip(GridProduct, "Double click để chọn hàng")
            If m_Lang <> 1 Then ToolTip1.SetToolTip(GridProduct, clsLang.getLang(m_Lang, 312))
            LabelBottom.Visible = True
        Else
            ToolTip1.SetToolTip(GridProduct, "")
            LabelBottom.Visible = False
        End If
        ToolTip1.SetToolTip(grid, "Chi tiết danh sách hàng trong Phiếu chuyển kho")
        If m_Lang <> 1 Then ToolTip1.SetToolTip(grid, clsLang.getLang(m_Lang, 1577) & " in " & clsLang.getLang(m_Lang, 393))
    End Sub
    Private Sub MoveNext()
        ' CType throws on non-numeric text; ClearInfo leaves "0" here, so the field is numeric
        ' after a reset.
        Dim id As Double = CType(txtIDSort.Text, Double)
        ' An empty id from getIDItem leaves the current document on screen, yet the toolbar below
        ' still switches out of save mode.
        Dim sID As String = b.getIDItem(id, 2)
        If sID <> "" Then
            ClearInfo()
            LoadInfo(sID, False)
        End If
        ' If the form was in save mode, it returns to browse mode: Edit is shown and enabled and
        ' Save is disabled, so navigating away cannot save over the newly loaded record.
        If Me.tbManager.Tools("btnSave").SharedProps.Enabled Then
            If Not Me.tbManager.Tools("btnEdit").SharedProps.Visible Then
                Me.tbManager.Tools("btnEdit").SharedProps.Visible = True
            End If
            Me.tbManager.Tools("btnEdit").SharedProps.Enabled = True
            Me.tbManager.Tools("btnSave").SharedProps.Enabled = False
        End If
    End Sub
    Private Sub MovePre()
        ' Same flow as MoveNext, but getIDItem is called with mode 1 instead of 2.
        Dim id As Double = CType(txtIDSort.Text, Double)
        Dim sID As String = b.getIDItem(id, 1)
        If sID <> "" Then
            ClearInfo()
            LoadInfo(sID, False)
        End If
        If Me.tbManager.Tools("btnSave").SharedProps.Enabled Then
            If Not Me.tbManager.Tools("btnEdit").SharedProps.Visible Then
                Me.tbManager.Tools("btnEdit").SharedProps.Visible = True
            End If
            Me.tbManager.Tools("btnEdit").SharedProps.Enabled = True
            Me.tbManager.Tools("btnSave").SharedProps.Enabled = False
        End If
    End Sub
    Private Sub getNumberID()
        ' The returned array needs at least two items: the number part and the date part of the
        ' document number for the picker's date.
        Dim s() As String = clsp.getNumberID(BPublic.TypeNumber.Pn_ChuyenKho, dtOrderDate.Value)
        txtNumID.Text = s(0)
        txtDateID.Text = s(1)
    End Sub
#End Region
#Region " Load thong tin "
    Private Sub loadGroupProduct()
        Dim tb As DataTable = Me.b.getListGroup
        Me.cboGroup.DisplayMember = "s_Name"
        Me.cboGroup.ValueMember = "s_ID"
        Me.cboGroup.DataSource = tb
        ' For group members, m_isEmptyList 0 picks a default group, 1 leaves no group, and other
        ' values keep the binding's own selection. Non-members only get the first row activated.
        If b_IsMemberGroup Then
            Select Case m_isEmptyList
                Case 0
                    If My.Settings.NoUseListProduct Then
                        cboGroup.Value = Nothing
                        Exit Sub
                    End If

                    If My.Settings.ChooseviewGroupTrans <> "" Then
                        ' Quotes are doubled so that the saved id stays a single string literal in
                        ' the DataTable filter; the same pattern is used for every Select below.
                        If tb.Select("s_ID='" & My.Settings.ChooseviewGroupTrans.Replace("'", "''") & "'").Length > 0 Then
                            cboGroup.Value = My.Settings.ChooseviewGroupTrans
                        Else
                            If Me.cboGroup.Rows.Count > 0 Then
                                If Me.cboGroup.Rows.Count > 1 Then
                                    ' Row 1 is preferred because, per the note below, row 0 is a
                                    ' blank entry.
                                    Me.cboGroup.Rows(1).Selected = True
                                Else
                                    Me.cboGroup.Rows(0).Selected = True
                                End If
                            End If
                        End If
                    Else
                        If Me.cboGroup.Rows.Count > 1 Then 'Cot 0 ban ghi dau tien rong
                            Me.cboGroup.Rows(1).Selected = True
                        Else
                            Me.cboGroup.Rows(0).Selected = True
                        End If
                    End If
                Case 1
                    cboGroup.Value = Nothing
            End Select

        Else
            If Me.cboGroup.Rows.Count > 0 Then Me.cboGroup.Rows(0).Activated = True
        End If
    End Sub
    Private Sub LoadUnit(Optional ByVal ProID As String = "")
        If cboStoreSource.Value Is Nothing Then Exit Sub
        ' "-2" marks "no group chosen"; with neither a product nor a group, the unit list keeps
        ' its previous data source. For example, LoadProduct with group G1 calls
        ' getListUnitSale("", "G1", "").
        Dim groupID As String = "-2"
        If Not cboGroup.Value Is Nothing Then groupID = cboGroup.Value
        Me.GridUnit.ValueMember = "s_Unit"
        Me.GridUnit.DisplayMember = "s_Unit"
        If ProID <> "" Or groupID <> "-2" Then
            Me.GridUnit.DataSource = bPro.getListUnitSale("", groupID, ProID)
        End If
    End Sub
    Private Sub LoadProduct()
        ' Both a source store and a group are required; without them the product picker keeps its
        ' old rows.
        If cboStoreSource.Value Is Nothing Then
            Exit Sub
        End If
        If cboGroup.Value Is Nothing Then
            Exit Sub
        End If
        Dim GroupID As String = cboGroup.Value
        LoadUnit()
        ' Products come from the chosen group and source store, and m_CheckInstock is passed
        ' through to the list builder.
        GridProduct.DataSource = DanhSachHangHoa(GroupID, OptionAddOrNew.None, cboStoreSource.Value, m_CheckInstock, False, "", False, False, False)
        ShowColumnChoose()
        SetLabelStatus()
        If GridProduct.DataSource IsNot Nothing And GridProduct.Rows.Count > 0 Then GridProduct.Rows(0).Activated = True
    End Sub
    Private Sub LoadCombo()
        Dim tb As DataTable = New BEmployees().getlistActive
        Me.cboEmpSource.DisplayMember = "s_Name"
        Me.cboEmpSource.ValueMember = "s_ID"
        ' Each employee combo gets its own copy of the table, so rows edited for one (see
        ' LoadInfo's dt_Holidays reset) do not affect the other.
        Me.cboEmpSource.DataSource = tb.Copy
        ' The logged-in employee becomes the source only when b_EmployLogin is set and m_EmpLogin
        ' is non-empty; otherwise row 1 is taken when there is more than one row.
        If mbc.b_EmployLogin Then
            If m_EmpLogin <> "" Then
                Me.cboEmpSource.Value = m_EmpLogin
            Else
                If Me.cboEmpSource.Rows.Count > 1 Then Me.cboEmpSource.Rows(1).Selected = True
            End If
        Else
            If Me.cboEmpSource.Rows.Count > 1 Then Me.cboEmpSource.Rows(1).Selected = True
        End If

        Me.cboEmpDes.DisplayMember = "s_Name"
        Me.cboEmpDes.ValueMember = "s_ID"
        Me.cboEmpDes.DataSource = tb.Copy

        If Me.cboEmpDes.Rows.Count > 1 Then Me.cboEmpDes.Rows(1).Selected = True
        '----------------------Load store--------------------
        tb = getListStoreForUser()
        Me.cboStoreSource.DisplayMember = "s_Name"
        Me.cboStoreSource.ValueMember = "s_ID"
        Me.cboStoreSource.DataSource = tb

        ' The source store follows m_StoreDefault when it is set, else the saved StoreFromTrans
        ' setting, and falls back to the first row if that id is not in the per-user list.
        If m_StoreDefault = "" Then
            If tb.Select("s_ID='" & My.Settings.StoreFromTrans.Replace("'", "''") & "'").Length > 0 Then
                Me.cboStoreSource.Value = My.Settings.StoreFromTrans
            Else
                If Me.cboStoreSource.Rows.Count > 0 Then Me.cboStoreSource.Rows(0).Selected = True
            End If
        Else
            If tb.Select("s_ID='" & m_StoreDefault.Replace("'", "''") & "'").Length > 0 Then
                Me.cboStoreSource.Value = m_StoreDefault
            Else
                If Me.cboStoreSource.Rows.Count > 0 Then Me.cboStoreSource.Rows(0).Activated = True
            End If
        End If
        '------------Store destination-----------
        tb = b.getListStore
        Me.cboStoreDes.DisplayMember = "s_Name"
        Me.cboStoreDes.ValueMember = "s_ID"
        Me.cboStoreDes.DataSource = tb
        If tb.Select("s_ID='" & My.Settings.StoreToTrans.Replace("'", "''") & "'").Length > 0 Then
            Me.cboStoreDes.Value = My.Settings.StoreToTrans
        End If
        ' Group loading runs last, after the store combos are bound.
        loadGroupProduct()
    End Sub
    Public Sub LoadInfo(ByVal SID As String, ByVal isView As Boolean)
        Dim m_Order As New MLS_Trans
        m_Order = Me.b.getInfo(SID, tbSource)
        ' m_Old is set before the Nothing check, so a missing record leaves m_Old as Nothing.
        m_Old = m_Order
        If m_Order Is Nothing Then Exit Sub
        sNumberIDOld = m_Order.s_NumberID
        sIDOld = m_Order.s_ID
        Me.tbManager.Tools("btnFirst").SharedProps.Visible = True
        Me.tbManager.Tools("btnPre").SharedProps.Visible = True
        Me.tbManager.Tools("btnNext").SharedProps.Visible = True
        Me.tbManager.Tools("btnLast").SharedProps.Visible = True

        ' The sort id is written before the empty-id exit, so navigation still has a position even
        ' when the record has no s_ID.
        txtIDSort.Text = m_Order.i_IDSort.ToString()
        If m_Order.s_ID = "" Then Exit Sub
        txtSID.Text = m_Order.s_ID
        ' LoadCombo rebinds every combo and resets its selection, so it must run before the
        ' order's stores and employees are assigned below.
        LoadCombo()

        lblTitle.Text = "PHIẾU CHUYỂN KHO: " & m_Order.s_NumberID

        Dim tempArr() As String = SliptSophieu(m_Order.s_NumberID)
        txtNumID.Text = tempArr(0)
        ' The number part must parse as a Double; it is kept with m_OldOrderDate as the document's
        ' original number and date.
        m_OldNumID = CType(tempArr(0), Double)
        txtDateID.Text = tempArr(1)
        m_OldOrderDate = m_Order.dt_DayMonth
        dtOrderDate.Value = m_Order.dt_DayMonth
        txtCreator.Text = m_Order.s_Creator
        txtEditor.Text = m_Order.s_Editor
        txtDateCreate.Text = m_Order.dt_Create
        txtDateEdit.Text = m_Order.dt_Edit
        cboStoreSource.Value = m_Order.s_StoreSource
        cboStoreDes.Value = m_Order.s_StoreDes
        'Nguon nhan vien
        Dim Dt As DataTable = CType(Me.cboEmpSource.DataSource, DataTable)
        Dim arrDr() As DataRow = Dt.Select("s_ID='" & m_Order.s_EmpSource.Replace("'", "''") & "'")
        If arrDr.Length > 0 Then
            ' The matching row's dt_Holidays is cleared in this combo's table copy before
            ' selecting it. An id not in the list falls back to row 1 when there is more than one
            ' row, otherwise the raw id is assigned.
            If Not IsDBNull(arrDr(0)("dt_Holidays")) Then arrDr(0)("dt_Holidays") = DBNull.Value
            Me.cboEmpSource.Value = m_Order.s_EmpSource
        Else
            If Me.cboEmpSource.DataSource IsNot Nothing And Me.cboEmpSource.Rows.Count > 1 Then
                Me.cboEmpSource.Rows(1).Selected = True
            Else
                Me.cboEmpSource.Value = m_Order.s_EmpSource
            End If
        End If
        'Nguoi nhan nhan vien
        Dt = CType(Me.cboEmpDes.DataSource, DataTable)
        arrDr = Dt.Select("s_ID='" & m_Order.s_EmpDes.Replace("'", "''") & "'")
        If arrDr.Length > 0 Then
            If Not IsDBNull(arrDr(0)("dt_Holidays")) Then arrDr(0)("dt_Holidays") = DBNull.Value
            Me.cboEmpDes.Value = m_Order.s_EmpDes
        Else
            If Me.cboEmpDes.DataSource IsNot Nothing And Me.cboEmpDes.Rows.Count > 1 Then
                Me.cboEmpDes.Rows(1).Selected = True
            Else
                Me.cboEmpDes.Value = m_Order.s_EmpDes
            End If
        End If
        txtNote.Text = m_Order.s_Note
        ' arrtemp and the grid are both given the order's arrDetail.
        arrtemp = m_Order.arrDetail
        grid.DataSource = m_Order.arrDetail
        grid.Rows.Refresh(Infragistics.Win.UltraWinGrid.RefreshRow.ReloadData) 'Refresh Grid
        Dim iSum As Double = 0
        For i As Integer = 0 To grid.Rows.Count - 1
            ' The quantities are summed in raw units, without f_Exchange; for example, lines of 3
            ' and 1.5 show a total of 4.5.
            iSum += grid.Rows(i).Cells("f_Quantity").Value
        Next
        LabelCount.Text = TextMultiLang(m_Lang, "Tổng số lượng hàng: ", 1497) & iSum

        txtNumID.Focus()
        txtNumID.SelectAll()
        ' A loaded document hides Save & Close, and view mode also disables Save.
        Me.tbManager.Tools("btnSaveClose").SharedProps.Visible = False
        If isView Then Me.tbManager.Tools("btnSave").SharedProps.Enabled = False

    End Sub
    Private Sub ClearInfo()
        Me.grid.DataSource = New List(Of MPR_TranDetail)
        lblTitle.Text = "PHIẾU CHUYỂN KHO"
        txtIDSort.Text = "0"
        m_OldNumID = 0
        txtSID.Text = ""
        ' The creation date shown is the current time in 12-hour format, e.g. "05/03/2024 02:30
        ' PM".
        m_OldOrderDate = Now
        txtNote.Text = ""
        txtCreator.Text = m_UIDLogin
        txtEditor.Text = ""
        txtDateCreate.Text = m_OldOrderDate.ToString("dd/MM/yyyy hh:mm tt")
        txtDateEdit.Text = ""
        ' The next number is computed from dtOrderDate's current value, which ClearInfo does not
        ' change.
        getNumberID()
        SelectProductChange()
    End Sub
    Public Sub CopyInfo(ByVal SID As String)
    End Sub
    Public Sub AddProductFromListProduct(ByVal r As UltraGridRow)
        ' This runs only on the first added product. It empties the detail lines and rebinds the
        ' source store to the per-user store list, keeping the chosen store, or the first store
        ' when none is chosen.
        If Not fAddProduct Then
            Me.grid.DataSource = New List(Of MPR_TranDetail)
            fAddProduct = True
            Dim oldStore As Object = Me.cboStoreSource.Value
            Me.cboStoreSource.DataSource = getListStoreForUser()
            If oldStore IsNot Nothing Then
                Me.cboStoreSource.Value = oldStore
            ElseIf Me.cboStoreSource.Rows.Count > 0 Then
                Me.cboStoreSource.Rows(0).Selected = True
            End If
        End If
        Dim tb As DataTable = CType(Me.GridProduct.DataSource, DataTable)
        Dim DtSource As IList(Of MPR_TranDetail) = CType(grid.DataSource, IList(Of MPR_TranDetail))
        Dim idSortLast As Integer = 0, i As Integer = 0
        Dim m_Detail As New MPR_TranDetail
        ' The new line is numbered after the existing ones: with 3 lines, i_IDsort is 4.
        m_Detail.i_IDsort = DtSource.Count + 1
        idSortLast = DtSource.Count + 1
        m_Detail.s_Product_ID = IsNull(r.Cells("s_ID").Value, "")
        m_Detail.ProductIDchar = IsNull(r.Cells("s_Product_ID").Value, "")
        m_Detail.s_Product_Name = IsNull(r.Cells("s_Name").Value, "")
        m_Detail.f_Quantity = 1
        m_Detail.s_StoreSource = ""
        m_Detail.s_StoreDes = ""
        ' Units are requested for the product alone, with no group, and then filtered to its id
        ' again.
        Dim tbUnitExchage As DataTable = bPro.getListUnitSale("", "", m_Detail.s_Product_ID)

        Dim arrDr() As DataRow = tbUnitExchage.Select("s_Product_ID='" & r.Cells("s_ID").Value.ToString().Replace("'", "''") & "'")
        If arrDr.Length > 0 Then
            m_Detail.s_Unit = IsNull(arrDr(0)("s_Unit"), "")
            ' A missing conversion becomes 1 here. A product with no unit rows falls back to its
            ' own unit with a conversion of 1.
            m_Detail.f_Exchange = IsNull(arrDr(0)("f_ConvertedQuantity"), 1)
            ' The price starts at 0, so m_Total starts at 0 until the line is edited.
            m_Detail.m_Price = 0
        Else
            m_Detail.s_Unit = IsNull(r.Cells("s_Unit").Value, "")
            m_Detail.f_Exchange = 1
            m_Detail.m_Price = 0
        End If
        m_Detail.m_Total = m_Detail.f_Quantity * m_Detail.m_Price
        m_Detail.s_Note = ""
        DtSource.Add(m_Detail)
        grid.Rows.Refresh(Infragistics.Win.UltraWinGrid.RefreshRow.ReloadData) 'Refresh Grid
        Dim Dt As IList(Of MPR_TranDetail) = CType(grid.DataSource, IList(Of MPR_TranDetail))
        For i = 0 To Dt.Count - 1
            Dim x As MPR_TranDetail = Dt(i)
            ' Matching on both product id and the new sort id finds the line just added, even when
            ' the same product appears earlier in the grid.
            If x.s_Product_ID = r.Cells("s_ID").Value And x.i_IDsort = idSortLast Then
                ' The quantity cell of the new line is activated and put into edit mode so that
                ' typing sets its quantity at once; totals are then recalculated and the search
                ' stops.
                grid.Rows(i).Cells("f_Quantity").Activate()
                If Me.grid.ActiveCell.CanEnterEditMode Then
                    Me.grid.PerformAction(UltraGridAction.EnterEditMode)
                    grid.Rows(i).Cells("f_Quantity").IsInEditMode = True
                End If
                CalTotalDiscount()
                Exit Sub
            End If
        Next
    End Sub
#End Region
End Class
