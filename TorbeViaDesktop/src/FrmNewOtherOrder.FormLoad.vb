' Runs the lifecycle of the form for entering or editing an "other order". ShowDialog(Boolean)
' sets fEdit before the form opens, so Load can restore the window layout and call PageLoad unless
' fPageLoad is already True. In new mode PageLoad fetches a number, loads the combos and an empty
' detail grid, and copies lines from mPurchase when one is present. FormClosing writes the combo
' choices back to My.Settings only for an unsaved order, and it always saves the layout. Helper
' functions compare details and headers to detect changes, and ClearInfo resets the form for
' another entry.
#Region "Imports"
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports Infragistics.Win.UltraWinGrid
#End Region

Partial Public Class FrmNewOtherOrder
    Inherits System.Windows.Forms.Form

#Region "Declare class"
#End Region

#Region "form handling"

    ' Process on form
    Private Sub b__errorRaise(ByVal messege As String) Handles cls._errorRaise, bObject._errorRaise, bPro._errorRaise, po._errorRaise, clsp._errorRaise, b._errorRaise
        ' Error events from every listed business object end up here and are shown with the shared
        ' caption.
        ShowMsg(messege, m_MsgCaption)
    End Sub
    ''' <summary>
    ''' fEdit is set before the modal show because Load calls PageLoad during Me.ShowDialog and
    ''' reads fEdit there; the caller gets sSelect as it stands after the dialog closes.
    ''' </summary>
    Public Overloads Function ShowDialog(ByVal f_Edit As Boolean) As String
        fEdit = f_Edit
        Me.ShowDialog()
        Return sSelect
    End Function

    Private Sub FrmNewOtherOrder_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        cboModeOrder.Focus()
    End Sub
    Private Sub FrmNewOtherOrder_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The combo choices are saved only for a new order (txtSID empty), so opening an existing
        ' order leaves the user's defaults alone; combos whose Value is Nothing keep the earlier
        ' setting.
        If txtSID.Text = "" Then
            If CboObjectGroup.Value IsNot Nothing Then My.Settings.cboObjectGroupOtherOrder = CboObjectGroup.Value
            If cboStore.Value IsNot Nothing Then My.Settings.ChooseviewStoreOrderOther = cboStore.Value
            If cboGroup.Value IsNot Nothing Then My.Settings.ChooseviewGroupOrderOther = cboGroup.Value
        End If
        ' Window state, panel width and the two checkboxes are written on every close and then
        ' persisted by the single Save call.
        If Me.WindowState = FormWindowState.Maximized Then
            My.Settings.M_OOrder = True
        Else
            My.Settings.M_OOrder = False
        End If
        My.Settings.W_OOrder = Panel3.Width
        My.Settings.Ch2_OOrder = Ch2.Checked
        My.Settings.NoUseListProductOtherOrder = chkNoFilterProduct.Checked
        My.Settings.Save()
    End Sub
    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ClearMemoryUses()
    End Sub
    ''' <summary>
    ''' Each shortcut is tested on its own; Escape closes the form, which runs FormClosing and saves
    ''' the settings.
    ''' </summary>
    Private Sub Frm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.Control AndAlso e.KeyCode = Keys.F1 Then OpenHelp(66)
        If e.Control And e.KeyCode = Keys.L Then FormatLang()
        If e.Control AndAlso e.KeyCode = Keys.F Then txtFind1.Focus()
        If e.KeyCode = Keys.Escape Then Me.Close()
        If e.KeyCode = Keys.F9 Then txtBarcode.Focus()
    End Sub
    ''' <summary>
    ''' Prefills the order from mPurchase: the mode comes from mbc.XuatKyGui when it is set, then
    ''' the purchase's object, then one grid line per purchase detail with its product, quantity,
    ''' price and unit.
    ''' </summary>
    Private Sub TransFromPurchase()
        ' Does nothing when no purchase is loaded or its ID is empty.
        If mPurchase Is Nothing OrElse mPurchase.s_ID = "" Then Exit Sub
        If mbc.XuatKyGui <> "" Then
            cboModeOrder.Value = mbc.XuatKyGui
        End If
        If mPurchase.s_Object_ID <> "" Then
            SelectObject(mPurchase.s_Object_ID)

        End If
        For Each m As MPR_PurchaseOrderDetail In mPurchase.arrDetail
            ' The price is converted to Double for AddProduct; the two False flags and the empty
            ' last argument are the same for every line.
            AddProduct(m.s_Product_ID, m.f_Quantity, CType(m.m_Price, Double), False, False, m.s_Unit_ID, "")
        Next
    End Sub
    ''' <summary>
    ''' Only in new mode (fEdit False) does this fetch the next number and, when sCheckID and
    ''' s_NumberDownload are both empty, load the combos and bind an empty detail list; in edit mode
    ''' only visibility, permissions and focus are set.
    ''' </summary>
    Public Sub PageLoad()
        LabelCurEndTotal.Text = m_SysCur : LabelBottom.Text = m_strLabelStatusSingle
        If m_Lang <> 1 Then LoadLang()

        lnkGetHQ.Visible = m_isSendHQ : chkNoFilterProduct.Checked = My.Settings.NoUseListProductOtherOrder
        SetInfoTitle(Me, "") : LabelCount.Visible = True
        If fEdit = False Then
            LabelCount.Visible = False
            getNumberID()
            If sCheckID = "" And s_NumberDownload = "" Then
                Loadcombo()
                grid.DataSource = New List(Of MPR_OrderDetail)
                If cboModeOrder.Rows.Count > 0 Then
                    ' The value from cls.GetIDmin is tried first; if it matches no row, Value
                    ' stays Nothing and the first row is selected instead.
                    cboModeOrder.Value = cls.GetIDmin
                    If cboModeOrder.Value Is Nothing Then cboModeOrder.Rows(0).Selected = True
                End If
            End If
            ' xử lý hàng nhập trả lại
            If Not mPurchase Is Nothing AndAlso mPurchase.s_ID <> "" Then TransFromPurchase()
            txtBarcode.Focus()
        End If
        ' The second store combo and its label follow the "no product filter" checkbox restored
        ' from settings above.
        lblStore1.Visible = chkNoFilterProduct.Checked : cboStore1.Visible = chkNoFilterProduct.Checked
        ' Focus ends on cboModeOrder, the same control that Activated refocuses.
        Security() : UltraTabControl2.Focus() : cboModeOrder.Focus()
        If Not dsHQ Is Nothing Then AddInfoHQ(dsHQ)
    End Sub
    ''' <summary>
    ''' Window state and panel width are restored before PageLoad; a saved width of 100 or less is
    ''' ignored.
    ''' </summary>
    Private Sub FrmNewOtherOrder_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If My.Settings.M_OOrder = True Then Me.WindowState = FormWindowState.Maximized
        If My.Settings.W_OOrder > 100 Then Panel3.Width = My.Settings.W_OOrder
        AddHandler cboGroup.KeyUp, AddressOf Ultracombo_KeyUp
        AddHandler cboGroup.AfterCloseUp, AddressOf Ultracombo_AfterCloseUp
        Ch2.Checked = My.Settings.Ch2_OOrder : ChangeLayOutFilter()
        If fPageLoad = False Then PageLoad()
    End Sub
    ''' <summary>
    ''' Function 66 supplies the add (A) and update (U) rights, and without update the toolbar's
    ''' Edit button is disabled; the read right of 91 gates the number fields and the read right of
    ''' 92 is kept in f_xuatam.
    ''' </summary>
    Private Sub Security()
        Dim f As MFuncRight = getPermitFunc(m_UIDLogin, 66)
        ' Single-line If: both number fields are disabled together, only when the read right is
        ' False.
        If getPermitFunc(m_UIDLogin, 91).R = False Then txtNumID.Enabled = False : txtDateID.Enabled = False

        f_SecA = f.A : f_SecE = f.U : If f_SecE = False Then tbmanager.Tools("btnEdit").SharedProps.Enabled = False

        f_xuatam = getPermitFunc(m_UIDLogin, 92).R
        dtDate.Enabled = ChangeInvDate() : cboEmployee.Enabled = ChangeEmpCreateInv()
        LinkEmployee.Enabled = cboEmployee.Enabled
    End Sub
    Private Sub LoadLang()
        clsLang.FormatLang(m_Lang, New ContextMenuStrip() {ctMenuProduct}, Nothing, {tbmanager}, Nothing, Nothing, Nothing, Me, Nothing)
    End Sub
    Private Sub FormatLang()
        Dim fFormatLang As New FrmFormatLangForm(New ContextMenuStrip() {ctMenuProduct}, Nothing, {tbmanager}, Nothing, Nothing, Nothing, CType(Me, Form), Nothing)
        fFormatLang.Show()
    End Sub
    ''' <summary>
    ''' When a saved order (txtSID set) is edited, its original date dtOLDDate is checked first and
    ''' then the date now on the form, so both moving out of a closed period and moving into one
    ''' return True.
    ''' </summary>
    Private Function CheckCloseBook() As Boolean
        If txtSID.Text <> "" Then If clsp.CheckCloseBook(BPublic.TypeNumber.Other_Order, dtOLDDate, m_UIDLogin) Then Return True
        Return clsp.CheckCloseBook(BPublic.TypeNumber.Other_Order, dtDate.Value, m_UIDLogin)
    End Function
    Private Sub getNumberID()
        Dim list As String() = clsp.getNumberID(BPublic.TypeNumber.Other_Order, dtDate.Value)
        ' Index 0 of the returned array fills the number field and index 1 fills the date part.
        txtNumID.Text = list(0) : txtDateID.Text = list(1)
    End Sub
    ''' <summary>
    ''' Returns True when arr holds a line equal to m in product, quantity, both discounts, price,
    ''' unit and note, meaning the line is unchanged; for example, quantity 2 in arr against 3 in m
    ''' gives False.
    ''' </summary>
    Private Function CheckChangeDetail(ByVal m As MPR_OrderDetail, ByVal arr As IList(Of MPR_OrderDetail)) As Boolean
        For Each m1 As MPR_OrderDetail In arr
            If m1.s_Product_ID = m.s_Product_ID And m1.f_Quantity = m.f_Quantity And m1.f_Discount = m.f_Discount And m1.m_Discount = m.m_Discount And m1.m_Price = m.m_Price And m1.s_Unit_ID = m.s_Unit And m1.s_Note = m.s_Note Then Return True
        Next
        Return False
    End Function
    ''' <summary>
    ''' With m2 present, header fields and the detail count are compared, and line contents are left
    ''' to CheckChangeDetail. With m2 Nothing, the order counts as changed once char, invoice, note
    ''' or any detail is filled in; date, object and employee are not checked then.
    ''' </summary>
    Private Function compareObjectEdit(ByVal m1 As MLS_Order, ByVal m2 As MLS_Order) As Boolean
        If m2 IsNot Nothing Then
            If m1.s_Char <> m2.s_Char Then Return True
            If m1.dt_OrderDate <> m2.dt_OrderDate Then Return True
            If m1.s_Invoice <> m2.s_Invoice Then Return True
            If m1.i_ItemID <> m2.i_ItemID Then Return True
            If m1.s_ObjectID <> m2.s_ObjectID Then Return True
            If m1.s_EmployeeID <> m2.s_EmployeeID Then Return True
            If m1.s_Note <> m2.s_Note Then Return True
            If m1.arrDetail.Count <> m2.arrDetail.Count Then Return True
        Else
            If m1.s_Char <> "" Then Return True
            If m1.s_Invoice <> "" Then Return True
            If m1.s_Note <> "" Then Return True
            If m1.arrDetail.Count > 0 Then Return True
        End If
        Return False
    End Function
    ''' <summary>
    ''' A "select all" row with ID "-1" goes first; the saved group is restored if it still exists,
    ''' otherwise row 1 (the first real group) is selected, or row 0 if only the added row exists.
    ''' </summary>
    Private Sub LoadGroupObject()
        Dim objGroups As New BObjectGroups
        Dim tbl As DataTable = objGroups.getListByUser(m_UIDLogin)
        If Not IsNothing(tbl) Then
            Dim r As DataRow = tbl.NewRow
            r.Item("s_ID") = "-1" : r.Item("s_ObjectGroup_ID") = m_SelectAll : r.Item("s_Name") = m_SelectAll
            tbl.Rows.InsertAt(r, 0)
        End If
        CboObjectGroup.DisplayMember = "s_Name" : CboObjectGroup.ValueMember = "s_ID"
        CboObjectGroup.DataSource = tbl
        If Not tbl Is Nothing Then
            If My.Settings.cboObjectGroupOtherOrder <> "" Then
                If tbl.Select("s_ID='" & My.Settings.cboObjectGroupOtherOrder & "'").Length > 0 Then
                    CboObjectGroup.Value = My.Settings.cboObjectGroupOtherOrder
                Else
                    If CboObjectGroup.Rows.Count > 1 Then CboObjectGroup.Rows(1).Selected = True Else CboObjectGroup.Rows(0).Selected = True
                End If
            Else
                If CboObjectGroup.Rows.Count > 1 Then CboObjectGroup.Rows(1).Selected = True Else CboObjectGroup.Rows(0).Selected = True
            End If
        End If
    End Sub
    Private Sub Loadcombo()
        cboModeOrder.DisplayMember = "s_Name" : cboModeOrder.ValueMember = "i_ID"
        cboModeOrder.DataSource = po.getList(False)
        If cboModeOrder.Value Is Nothing Then cboModeOrder.Value = ""
        Dim tbl As DataTable = getListStoreForUser()
        cboStore.DisplayMember = "s_Name" : cboStore.ValueMember = "s_ID"
        ' Each of the three store controls gets its own copy of the table, so they do not share
        ' one DataTable.
        cboStore.DataSource = tbl.Copy
        cboStore1.DisplayMember = "s_Name" : cboStore1.ValueMember = "s_ID"
        cboStore1.DataSource = tbl.Copy
        gridStore.ValueMember = "s_ID" : gridStore.DisplayMember = "s_Name"
        gridStore.DataSource = tbl.Copy
        ' With no default store, the saved choice is used if it is still in the user's list,
        ' otherwise the first row; a set m_StoreDefault takes priority over the saved choice.
        ' Single quotes are doubled so the Select filter stays well-formed.
        If m_StoreDefault = "" Then
            If My.Settings.ChooseviewStoreOrderOther Is Nothing OrElse My.Settings.ChooseviewStoreOrderOther = "" Then
                If cboStore.Rows.Count > 0 Then cboStore.Rows(0).Selected = True
            Else
                Dim dr() As Data.DataRow = tbl.Select("s_ID='" & My.Settings.ChooseviewStoreOrderOther.ToString.Replace("'", "''") & "'")
                If dr.Length = 0 Then
                    If cboStore.Rows.Count > 0 Then cboStore.Rows(0).Selected = True
                Else
                    cboStore.Value = My.Settings.ChooseviewStoreOrderOther
                End If
            End If
        Else
            If tbl.Select("s_ID='" & m_StoreDefault.Replace("'", "''") & "'").Length > 0 Then
                cboStore.Value = m_StoreDefault
            Else
                If cboStore.Rows.Count > 0 Then cboStore.Rows(0).Activated = True
            End If
        End If
        loadGroupProduct()
        FillEmployee(cboEmployee, "") : LoadUnit("")
    End Sub
    ''' <summary>
    ''' Objects are loaded for the selected group, or "-1" when none is selected, and an "add new"
    ''' row with ID "-1" is put first; row 1 is activated, or Value is cleared when only that row
    ''' exists.
    ''' </summary>
    Private Sub LoadObject()
        Dim sObjectGroup_ID As String = "-1"
        If CboObjectGroup.Value IsNot Nothing Then sObjectGroup_ID = CboObjectGroup.Value
        Dim tlb As DataTable = bObject.getListByUser(True, m_UIDLogin, sObjectGroup_ID, "", False)
        If Not IsNothing(tlb) Then
            Dim r As DataRow = tlb.NewRow
            r.Item("s_ID") = "-1" : r.Item("s_Object_ID") = m_AddNew : r.Item("s_Name") = m_AddNew
            tlb.Rows.InsertAt(r, 0)
        End If
        cboObject.ValueMember = "s_ID" : cboObject.DisplayMember = "s_Name"
        cboObject.DataSource = tlb
        If cboObject.Rows.Count > 1 Then cboObject.Rows(1).Activated = True Else cboObject.Value = Nothing
    End Sub
    ''' <summary>
    ''' When m_isEmptyList is 1, or 0 with the no-filter setting on, the group becomes "-2";
    ''' otherwise the saved group is used if it is present, else row 1 or row 0.
    ''' </summary>
    Private Sub loadGroupProduct()
        Dim dtb As DataTable = b.getListGroup
        cboGroup.DisplayMember = "s_Name" : cboGroup.ValueMember = "s_ID" : cboGroup.DataSource = dtb
        Select Case m_isEmptyList
            Case 0
                If My.Settings.NoUseListProductOtherOrder Then
                    ' Exit Select skips the saved-group logic once "-2" is set.
                    cboGroup.Value = "-2" : Exit Select
                End If
                If My.Settings.ChooseviewGroupOrderOther <> "" Then
                    If dtb.Select("s_ID='" & My.Settings.ChooseviewGroupOrderOther.Replace("'", "''") & "'").Length > 0 Then
                        cboGroup.Value = My.Settings.ChooseviewGroupOrderOther
                    Else
                        If cboGroup.Rows.Count > 0 Then
                            If cboGroup.Rows.Count > 1 Then cboGroup.Rows(1).Selected = True Else cboGroup.Rows(0).Selected = True
                        End If
                    End If
                Else
                    If cboGroup.Rows.Count > 1 Then cboGroup.Rows(1).Selected = True Else cboGroup.Rows(0).Selected = True
                End If
            Case 1
                cboGroup.Value = "-2"
        End Select
    End Sub
    ''' <summary>
    ''' Resets for a fresh entry: an empty detail list, an editable quantity column, cleared texts
    ''' and total, and store and mode combos unlocked with their default colour.
    ''' </summary>
    Private Sub ClearInfo()
        Dim list As IList(Of MPR_OrderDetail) = New List(Of MPR_OrderDetail)
        grid.DataSource = list : GridUnit.Enabled = True
        grid.DisplayLayout.Bands(0).Columns("f_Quantity").CellClickAction = CellClickAction.EditAndSelectText
        txtChar.Text = "" : txtInvoice.Text = "" : txtEndTotal.Text = 0
        ' A new number is fetched only for new orders, so an edited order keeps its number.
        If Not fEdit Then getNumberID()
        txtNote.Text = ""
        LabelCount.Text = "" : dtDate.Enabled = True : cboStore.ReadOnly = False : cboStore.Appearance.BackColor = Nothing : cboModeOrder.ReadOnly = False : cboModeOrder.Appearance.BackColor = Nothing
        SelectProductChange()
        ' sCheckID is cleared after SelectProductChange has run.
        sCheckID = ""
    End Sub
#End Region
End Class
