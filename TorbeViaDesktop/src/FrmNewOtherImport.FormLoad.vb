' Handles a goods-import entry form: it restores saved layout and combo choices on load and writes
' them back to My.Settings on closing. It applies the user's rights and fills the payment-mode,
' store, employee, product-group, unit, object-group and object lists. ShowDialog(f_Edit) stores
' the edit flag before the form opens, so Frm_Load can decide whether to number a new document and
' load its combos. LoadCombo then cascades into loadGroupProduct and LoadUnit in that order. The
' remaining helpers check whether a book is closed and detect changes to the header or detail
' lines.
Imports TorbeVia.Model
Imports TorbeVia.BLL
Imports Infragistics.Win
Imports Excel = Microsoft.Office.Interop.Excel
Partial Public Class FrmNewOtherImport
    Inherits System.Windows.Forms.Form

#Region "Field,propertie,Contructor"

    ''' <summary>
    ''' One handler serves the error events of six business objects, and each message is shown with
    ''' the form's caption.
    ''' </summary>
    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise, bObject._errorRaise, pi._errorRaise, bPro._errorRaise, clsp._errorRaise, cls._errorRaise
        ShowMsg(messege, m_MsgCaption)
    End Sub
    ''' <summary>
    ''' fEdit must be set before the modal call because Frm_Load reads it. The call blocks until the
    ''' form closes, then returns whatever sSelect holds at that point.
    ''' </summary>
    Public Overloads Function ShowDialog(ByVal f_Edit As Boolean) As String
        fEdit = f_Edit
        Me.ShowDialog()
        Return sSelect
    End Function
#End Region

#Region "Event Form"
    Private Sub FrmNewOtherImport_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        cboModeImport.Focus()
    End Sub
    ''' <summary>
    ''' The last chosen object group, product group and import mode are remembered only while txtSID
    ''' is empty. Window state, panel width and the two checkboxes are saved on every close, and
    ''' Save writes them all out.
    ''' </summary>
    Private Sub FrmNewOtherImport_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If txtSID.Text = "" Then
            If Not CboObjectGroup.Value Is Nothing Then My.Settings.cboObjectGroupOtherImport = CStr(CboObjectGroup.Value)
            If Not cboGroup.Value Is Nothing Then My.Settings.ChooseviewGroupImportOther = CStr(cboGroup.Value)
            If Not cboModeImport.Value Is Nothing Then My.Settings.PaymentImportOther = CStr(cboModeImport.Value)
        End If
        If Me.WindowState = FormWindowState.Maximized Then
            My.Settings.M_OImport = True
        Else
            My.Settings.M_OImport = False
        End If
        My.Settings.W_OImport = Panel4.Width
        My.Settings.Ch2_OImport = Ch2.Checked
        My.Settings.NoUseListProductOtherImport = chkNoFilterProduct.Checked
        My.Settings.Save()
    End Sub
    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ClearMemoryUses()
    End Sub
    ''' <summary>
    ''' Ctrl+F1 opens help id 65, the same function id that Security checks for add/edit rights. Esc
    ''' closes the form, and F9 jumps to the barcode box.
    ''' </summary>
    Private Sub Frm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.Control AndAlso e.KeyCode = Keys.F1 Then
            OpenHelp(65)
        ElseIf e.Control And e.KeyCode = Keys.L Then
            FormatLang()
        ElseIf e.Control AndAlso e.KeyCode = Keys.F Then
            txtFind1.Focus()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        ElseIf e.KeyCode = Keys.F9 Then
            txtBarcode.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Language, layout and permissions are applied before any data is loaded. Ch2 is restored
    ''' before ChangeLayOutFilter so the filter layout follows the saved state.
    ''' </summary>
    Private Sub Frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If m_Lang <> 1 Then LoadLang()
        LabelCurEndTotal.Text = m_SysCur
        LabelBottom.Text = m_strLabelStatusSingle
        If My.Settings.M_OImport = True Then Me.WindowState = FormWindowState.Maximized
        ' The saved width is used only when it exceeds 100, so a zero or tiny stored value keeps
        ' the designer width.
        If My.Settings.W_OImport > 100 Then Panel4.Width = My.Settings.W_OImport
        AddHandler cboGroup.KeyUp, AddressOf Ultracombo_KeyUp
        AddHandler cboGroup.AfterCloseUp, AddressOf Ultracombo_AfterCloseUp
        Ch2.Checked = My.Settings.Ch2_OImport
        ChangeLayOutFilter()

        LinkLabel1.Visible = m_isSendHQ

        Panel13.BackColor = m_sysColor
        SetInfoTitle(Me, "")
        Security()
        SetLabelStatus()
        chkNoFilterProduct.Checked = My.Settings.NoUseListProductOtherImport

        ' For a new document the number is fetched first. Combos and an empty detail list are
        ' loaded only when both sCheckID and s_NumberDownload are empty; otherwise this method
        ' leaves them unloaded.
        If Not fEdit Then
            getNumberID()
            If sCheckID = "" And s_NumberDownload = "" Then
                LoadCombo()
                grid.DataSource = New List(Of MPR_ImportDetail)
                ' This runs after LoadCombo has restored the saved mode, so whenever rows exist
                ' the mode ends up as pi.GetIDmin(), not the remembered one.
                If cboModeImport.Rows.Count > 0 Then cboModeImport.Value = pi.GetIDmin()
            End If
        End If
        UltraTabControl2.Focus()
        cboModeImport.Focus()
        lblStore1.Visible = chkNoFilterProduct.Checked
        cboStore1.Visible = chkNoFilterProduct.Checked

        If Not dsHQ Is Nothing Then AddInfoHQ()
    End Sub
    ''' <summary>
    ''' Rights for function 65 map A to f_SecA and U to f_SecE, and without U the edit tool is
    ''' disabled. Without the R right on function 91, the number fields cannot be edited by hand.
    ''' </summary>
    Private Sub Security()
        f_SecGiamua = PhanquyenXemgiamua()
        Panel13.Visible = f_SecGiamua

        Dim fs As MFuncRight = getPermitFunc(m_UIDLogin, 65)
        Me.f_SecA = fs.A
        Me.f_SecE = fs.U
        If Not f_SecE Then
            tbmanager.Tools("btnEdit").SharedProps.Enabled = False
        End If

        Dim f As MFuncRight = getPermitFunc(m_UIDLogin, 91)
        If Not f.R Then
            txtNumID.Enabled = False
            txtDateID.Enabled = False
        End If
        dtImportDate.Enabled = ChangeInvDate()
        cboEmployee.Enabled = ChangeEmpCreateInv()
        LinkEmployee.Enabled = cboEmployee.Enabled
    End Sub
    Private Sub LoadLang()
        clsLang.FormatLang(m_Lang, New ContextMenuStrip() {ctMenuProduct}, Nothing, New UltraWinToolbars.UltraToolbarsManager() {tbmanager}, Nothing, Nothing, Nothing, Me, Nothing)
    End Sub
    Private Sub FormatLang()
        Dim mb(0) As UltraWinToolbars.UltraToolbarsManager
        Dim cts(0) As ContextMenuStrip
        cts(0) = ctMenuProduct
        mb(0) = tbmanager

        Dim frm As New FrmFormatLangForm(cts, Nothing, mb, Nothing, Nothing, Nothing, Me, Nothing)
        frm.Show()
    End Sub
#End Region

#Region "Method Support"
    ''' <summary>
    ''' When an existing document is being edited (txtSID set), a closed book at its original date
    ''' already blocks. Otherwise the current import date decides, so a document can neither leave
    ''' nor enter a closed period.
    ''' </summary>
    Private Function CheckCloseBook() As Boolean
        If txtSID.Text <> "" Then
            If clsp.CheckCloseBook(BPublic.TypeNumber.ImGoods, dtOLDDate, m_UIDLogin) Then Return True
        End If
        Return clsp.CheckCloseBook(BPublic.TypeNumber.ImGoods, dtImportDate.Value, m_UIDLogin)
    End Function
    Private Sub getNumberID()
        ' Element 0 of the returned array is the document number and element 1 the date part. Both
        ' depend on the import date chosen at that moment.
        Dim arrNumber As String() = clsp.getNumberID(BPublic.TypeNumber.ImGoods, dtImportDate.Value)
        txtNumID.Text = arrNumber(0)
        txtDateID.Text = arrNumber(1)
    End Sub

    ''' <summary>
    ''' Returns True if arr holds a line equal to m on all seven fields, and False for an empty arr.
    ''' For example, a line differing from m only in s_Note makes that element fail, and if no other
    ''' element matches the result is False.
    ''' </summary>
    Private Function CheckChangeDetail(ByVal m As MPR_ImportDetail, ByVal arr As IList(Of MPR_ImportDetail)) As Boolean
        For Each mi As MPR_ImportDetail In arr
            If mi.s_Product_ID = m.s_Product_ID And _
                mi.f_Quantity = m.f_Quantity And mi.f_Discount = m.f_Discount And mi.m_Discount = m.m_Discount And mi.m_Price = m.m_Price And _
                mi.s_Unit = m.s_Unit And mi.s_Note = m.s_Note Then

                Return True
            End If
        Next

        Return False
    End Function
    ''' <summary>
    ''' Returns True at the first differing header field. When m2 is Nothing the header is compared
    ''' with a blank one: only a non-empty s_Char, invoice or note, or at least one product, counts
    ''' as a change, while date, item, object and employee are ignored.
    ''' </summary>
    Private Function compareObjectEdit(ByVal m1 As MLs_Imports, ByVal m2 As MLs_Imports) As Boolean
        If Not m2 Is Nothing Then
            If m1.s_Char <> m2.s_Char Then Return True
            If m1.dt_ImportDate <> m2.dt_ImportDate Then Return True
            If m1.s_Invoice <> m2.s_Invoice Then Return True
            If m1.i_Item_ID <> m2.i_Item_ID Then Return True
            If m1.s_Object_ID <> m2.s_Object_ID Then Return True
            If m1.s_EmployeeID <> m2.s_EmployeeID Then Return True
            If m1.s_Note <> m2.s_Note Then Return True
            If m1.ArrProduct.Count <> m2.ArrProduct.Count Then Return True
        Else
            If m1.s_Char <> "" Then Return True
            If m1.s_Invoice <> "" Then Return True
            If m1.s_Note <> "" Then Return True
            If m1.ArrProduct.Count > 0 Then Return True
        End If

        Return False
    End Function

    Private Sub loadGroupProduct()
        cboGroup.DisplayMember = "s_Name"
        cboGroup.ValueMember = "s_ID"
        Dim dt As DataTable = b.getListGroup()
        cboGroup.DataSource = dt
        ' For 0 a saved group is restored or a row is picked; for 1 the group is cleared. Any
        ' other value keeps whatever the DataSource assignment left selected.
        Select Case m_isEmptyList
            Case 0
                If My.Settings.NoUseListProductOtherImport Then
                    cboGroup.Value = Nothing
                Else
                    If My.Settings.ChooseviewGroupImportOther <> "" Then
                        ' Single quotes are doubled so a saved ID containing an apostrophe still
                        ' forms a valid filter expression.
                        If dt.Select("s_ID='" & My.Settings.ChooseviewGroupImportOther.Replace("'", "''") & "'").Length > 0 Then
                            cboGroup.Value = My.Settings.ChooseviewGroupImportOther
                        Else
                            If cboGroup.Rows.Count > 0 Then
                                ' Row 1 is preferred whenever there are two or more rows, and row
                                ' 0 is used only when it is the sole row.
                                If cboGroup.Rows.Count > 1 Then
                                    cboGroup.Rows(1).Selected = True
                                Else
                                    cboGroup.Rows(0).Selected = True
                                End If
                            End If
                        End If
                    Else
                        If cboGroup.Rows.Count > 1 Then
                            cboGroup.Rows(1).Selected = True
                        ElseIf cboGroup.Rows.Count > 0 Then
                            cboGroup.Rows(0).Selected = True
                        End If
                    End If
                End If
            Case 1
                cboGroup.Value = Nothing
        End Select
    End Sub
    ''' <summary>
    ''' The unit list is rebound only when a group or product ID is known. With both empty the
    ''' previous unit source stays in place.
    ''' </summary>
    Private Sub LoadUnit(Optional ByVal ProID As String = "")
        Dim groupID As String = ""
        If Not cboGroup.Value Is Nothing Then groupID = CStr(cboGroup.Value)
        GridUnit.ValueMember = "s_Unit"
        GridUnit.DisplayMember = "s_Unit"
        If groupID <> "" Or ProID <> "" Then
            GridUnit.DataSource = bPro.getListUnitImport("", groupID, ProID)
        End If
    End Sub
    Private Sub LoadProduct()
        If cboGroup.Value Is Nothing Then Exit Sub
        Dim GroupID As String = "-2"
        If Not cboGroup.Value Is Nothing Then GroupID = CStr(cboGroup.Value)
        ' The product grid is filled from DanhSachHangHoa for the chosen group, the first row is
        ' activated so the grid has a current row, and the status label is refreshed to match.
        GridProduct.DataSource = DanhSachHangHoa(GroupID, OptionAddOrNew.None, "", False, False, "", False, False, False)
        If GridProduct.Rows.Count > 0 Then GridProduct.Rows(0).Activated = True

        SetLabelStatus()
    End Sub
    Private Sub LoadCombo()
        Dim dtPaymentImport As DataTable = pi.getList(False)
        cboModeImport.DisplayMember = "s_Name"
        cboModeImport.ValueMember = "i_ID"
        cboModeImport.DataSource = dtPaymentImport
        ' An empty or missing saved mode, or one no longer in the list, falls back to the first
        ' row.
        If My.Settings.PaymentImportOther Is Nothing OrElse My.Settings.PaymentImportOther = "" Then
            If cboModeImport.Rows.Count > 0 Then cboModeImport.Rows(0).Activated = True
        Else
            If dtPaymentImport.Select("i_ID='" & My.Settings.PaymentImportOther.Replace("'", "''") & "'").Length > 0 Then
                cboModeImport.Value = My.Settings.PaymentImportOther
            Else
                If cboModeImport.Rows.Count > 0 Then cboModeImport.Rows(0).Activated = True
            End If
        End If

        'combo store
        Dim dtStore As DataTable = getListStoreForUser()
        cboStore.DisplayMember = "s_Name"
        cboStore.ValueMember = "s_ID"
        ' Each control gets its own copy of the table, so moving the selection in one store list
        ' does not move the others through a shared binding position.
        cboStore.DataSource = dtStore.Copy
        cboStore1.DisplayMember = "s_Name"
        cboStore1.ValueMember = "s_ID"
        cboStore1.DataSource = dtStore.Copy

        gridStore.ValueMember = "s_ID"
        gridStore.DisplayMember = "s_Name"
        gridStore.DataSource = dtStore.Copy

        ' When m_StoreDefault is empty, both store combos get the saved store or fall back to
        ' their first row. With a default store, only cboStore is set and cboStore1 is left
        ' untouched.
        If m_StoreDefault = "" Then
            If My.Settings.ChooseviewStoreImportOther Is Nothing Then
                If cboStore.Rows.Count > 0 AndAlso cboStore1.Rows.Count > 0 Then
                    cboStore.Rows(0).Selected = True
                    cboStore1.Rows(0).Selected = True
                End If
            Else
                Dim arr As DataRow() = dtStore.Select("s_ID='" & My.Settings.ChooseviewStoreImportOther.ToString.Replace("'", "''") & "'")
                If arr.Length = 0 Then
                    If cboStore.Rows.Count > 0 Then
                        cboStore.Rows(0).Selected = True
                        cboStore1.Rows(0).Selected = True
                    End If
                Else
                    cboStore.Value = My.Settings.ChooseviewStoreImportOther
                    cboStore1.Value = My.Settings.ChooseviewStoreImportOther
                End If
            End If
        Else
            If dtStore.Select("s_ID='" & m_StoreDefault.Replace("'", "''") & "'").Length > 0 Then
                cboStore.Value = m_StoreDefault
            Else
                If cboStore.Rows.Count > 0 Then cboStore.Rows(0).Activated = True
            End If
        End If

        ' The group is loaded before the units so that LoadUnit reads the group just chosen.
        FillEmployee(cboEmployee, "")

        loadGroupProduct()

        LoadUnit("")
    End Sub
    ''' <summary>
    ''' A "-1" row labelled m_SelectAll is inserted at index 0, which makes row 1 the first real
    ''' group. That is why row 1 is chosen when no saved group matches.
    ''' </summary>
    Private Sub LoadObjectGroup()
        Dim bk As New BObjectGroups
        Dim dt As DataTable = bk.getListByUser(m_UIDLogin)
        If Not IsNothing(dt) Then
            Dim dr As DataRow = dt.NewRow
            dr("s_ID") = "-1"
            dr("s_ObjectGroup_ID") = m_SelectAll
            dr("s_Name") = m_SelectAll
            dt.Rows.InsertAt(dr, 0)
        End If
        CboObjectGroup.DisplayMember = "s_Name"
        CboObjectGroup.ValueMember = "s_ID"
        CboObjectGroup.DataSource = dt
        If Not dt Is Nothing Then
            If My.Settings.cboObjectGroupOtherImport <> "" Then
                If dt.Select("s_ID='" & My.Settings.cboObjectGroupOtherImport.Replace("'", "''") & "'").Length > 0 Then
                    CboObjectGroup.Value = My.Settings.cboObjectGroupOtherImport
                Else
                    If CboObjectGroup.Rows.Count > 0 Then
                        If CboObjectGroup.Rows.Count > 1 Then
                            CboObjectGroup.Rows(1).Selected = True
                        Else
                            CboObjectGroup.Rows(0).Selected = True
                        End If
                    End If
                End If
            Else
                If CboObjectGroup.Rows.Count > 0 Then
                    If CboObjectGroup.Rows.Count > 1 Then
                        CboObjectGroup.Rows(1).Selected = True
                    Else
                        CboObjectGroup.Rows(0).Selected = True
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' midx falls back to "-1", the same ID as the select-all group row. The NhapTraKyGui mode
    ''' passes True as the first argument instead of False.
    ''' </summary>
    Private Sub LoadObject()
        Dim midx As String = "-1"
        If Not CboObjectGroup.Value Is Nothing Then midx = CStr(CboObjectGroup.Value)
        Dim dt As DataTable = Nothing
        If cboModeImport.Value = mbc.NhapTraKyGui Then
            dt = bObject.getListByUser(True, m_UIDLogin, midx, "", False)
        Else
            dt = bObject.getListByUser(False, m_UIDLogin, midx, "", False)
        End If
        ' A "-1" add-new row is put first. If any real object exists, row 1 is activated;
        ' otherwise the value is cleared so the add-new row is not selected by default.
        If Not IsNothing(dt) Then
            Dim dr As DataRow = dt.NewRow
            dr("s_ID") = "-1"
            dr("s_Object_ID") = m_AddNew
            dr("s_Name") = m_AddNew
            dt.Rows.InsertAt(dr, 0)
        End If
        cboObject.ValueMember = "s_ID"
        cboObject.DisplayMember = "s_Name"
        cboObject.DataSource = dt
        If cboObject.Rows.Count > 1 Then
            cboObject.Rows(1).Activated = True
        Else
            cboObject.Value = Nothing
        End If
    End Sub

#End Region

End Class
