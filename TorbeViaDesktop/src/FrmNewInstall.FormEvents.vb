' Sets up and drives the installation entry form. ShowDialog(Boolean) stores fEdit, shows the form
' modally and returns sSelect once it closes. On load the form applies language, runs Security to
' hide or disable tools and price fields, and for a new record (empty txtSID) gets a new document
' number, fills the combos and binds the detail grid. SetVersion runs last, so its hiding applies
' on top of the permission settings. Keyboard shortcuts handle help, close, save, edit and
' language formatting. On closing, the two store selections are saved to My.Settings, and
' LoadCombo reads them back on the next load.
Partial Public Class FrmNewInstall
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One handler shows error messages from b, bTran and clsp as a critical message box.
    ''' </summary>
    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise, bTran._errorRaise, clsp._errorRaise
        MsgBox(messege, MsgBoxStyle.Critical)
    End Sub

    ''' <summary>
    ''' fEdit must be set before the modal show, because the F2 branch in KeyUp reads it to decide
    ''' whether to close after saving.
    ''' </summary>
    Public Overloads Function ShowDialog(ByVal f_Edit As Boolean) As String
        fEdit = f_Edit
        Me.ShowDialog()
        Return sSelect
    End Function

    Private Sub FrmNewInstall_Activated(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles Me.Activated
    End Sub

    Private Sub FrmNewOrder_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
        Handles Me.KeyUp

        ' Ctrl+F1 opens help 76 and skips every other key check; 76 is also the function id that
        ' Security checks.
        If e.Control AndAlso e.KeyCode = Keys.F1 Then
            OpenHelp(76)
        Else
            If e.KeyCode = Keys.Escape Then
                Me.Close()
            ElseIf e.KeyCode = Keys.F2 Then
                ' F2 saves only when btnSave is enabled. A failed SAVE exits before the message
                ' and the clearing. A new record is cleared for the next entry, while an edit also
                ' closes the form.
                If tbManager.Tools("btnSave").SharedProps.Enabled Then
                    If Not fEdit Then
                        If Not SAVE() Then Exit Sub
                        ShowMsgInfo(m_MsgSaveSuccess, m_MsgCaption)
                        ClearInfo()
                    Else
                        If Not SAVE() Then Exit Sub
                        ShowMsgInfo(m_MsgSaveSuccess, m_MsgCaption)
                        ClearInfo()
                        Me.Close()
                    End If
                End If
            End If
            ' This check is outside the Escape/F2 chain, so it runs after those keys too. F6
            ' switches to editing only when btnEdit is both visible and enabled.
            If tbManager.Tools("btnEdit").SharedProps.Visible And tbManager.Tools("btnEdit").SharedProps.Enabled Then
                If e.KeyCode = Keys.F6 Then
                    tbManager.Tools("btnEdit").SharedProps.Enabled = False
                    tbManager.Tools("btnSave").SharedProps.Enabled = True
                End If
            End If
            ' And does not short-circuit here, but both operands are plain Booleans, so the result
            ' is the same as with AndAlso.
            If e.Control And e.KeyCode = Keys.L Then
                FormatLang()
            End If
        End If
    End Sub

    Private Sub FrmNewPurchaseOrder_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) _
      Handles Me.FormClosing
        ' A store is saved only when its combo has a value, so a cleared combo keeps the
        ' previously saved setting.
        If Not cboStore.Value Is Nothing Then My.Settings.LR_N = CStr(cboStore.Value)
        If Not cboStoreMaterial.Value Is Nothing Then My.Settings.LR_X = CStr(cboStoreMaterial.Value)
        My.Settings.Save()
    End Sub

    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) _
        Handles Me.FormClosed

        ClearMemoryUses()
    End Sub

    Private Sub getNumberID()
        ' Index 0 of the returned array fills txtNumID and index 1 fills txtDateID; the number is
        ' requested for the date in dt_DayMonth.
        Dim sNumber() As String = clsp.getNumberID(TorbeVia.BLL.BPublic.TypeNumber.Install, dt_DayMonth.Value)
        Me.txtNumID.Text = sNumber(0) 'lay so chung tu moi
        Me.txtDateID.Text = sNumber(1)  'lay so chung tu moi
    End Sub

    Private Sub FrmNewPurchaseOrder_Load(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles MyBase.Load
        LabelCurTotalDiscount.Text = m_SysCur
        ' Language text is applied only when m_Lang is not 1.
        If m_Lang <> 1 Then Me.LoadLang()

        SetInfoTitle(Me, "")

        Security()
        ' Numbering, combos and detail are loaded only when txtSID is empty; a form opened with
        ' txtSID already filled skips them.
        If txtSID.Text = "" Then
            Me.getNumberID()
            'Load Combo
            LoadCombo()
            LoadDetail("")
        End If

        SetVersion()
    End Sub

    Private Sub Security()
        ' Rights for function ids 76 and 91 for the logged-in user: f.A and f.U feed f_SecA and
        ' f_SecE, and fr.R decides whether the number fields are editable.
        Dim f As TorbeVia.Model.MFuncRight = ModMain.getPermitFunc(ModMain.m_UIDLogin, 76)
        Dim fr As TorbeVia.Model.MFuncRight = ModMain.getPermitFunc(ModMain.m_UIDLogin, 91)

        f_SecXemgiamua = ModMain.PhanquyenXemgiamua()
        ' The same f_SecXemgiamua flag makes ShowDialogPrint exit early, so printing is blocked
        ' twice when it is False.
        If f_SecXemgiamua = False Then
            Me.tbManager.Tools("In_an").SharedProps.Visible = False
            txtTotal.Visible = False
            txtTotal.PasswordChar = "*"c
            Label18.Visible = False
            LabelCurTotalDiscount.Visible = False
        End If
        f_SecA = f.A
        f_SecE = f.U


        'CAC QUYEN HAN
        If f_SecE = False Then tbManager.Tools("btnEdit").SharedProps.Enabled = False
        ' The colon puts both statements inside the single-line If, so both fields are disabled
        ' only when fr.R is False.
        If fr.R = False Then txtNumID.Enabled = False : txtDateID.Enabled = False

        dt_DayMonth.Enabled = ModMain.ChangeInvDate()

        cboEmployee.Enabled = ModMain.ChangeEmpCreateInv()
        LinkEmployee.Enabled = cboEmployee.Enabled

    End Sub

    Private Sub LoadLang()
        clsLang.FormatLang(m_Lang, New System.Windows.Forms.ContextMenuStrip() {ctMenuProduct}, Nothing, New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager() {tbManager}, Nothing, Nothing, Nothing, Me, Nothing)
    End Sub

    Private Sub FormatLang()
        Dim frmLang As New FrmFormatLangForm(New System.Windows.Forms.ContextMenuStrip() {ctMenuProduct}, Nothing, New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager() {tbManager}, Nothing, Nothing, Nothing, Me, Nothing)
        frmLang.Show()
    End Sub

    Private Sub SetVersion()
        If m_sVesion.ToLower = "s" Then
            Me.tbManager.Tools("btnEdit").SharedProps.Visible = False
            Me.tbManager.Tools("btnSave").SharedProps.Visible = False
            Me.tbManager.Tools("btnSaveClose").SharedProps.Visible = False
        End If
    End Sub

    Private Sub ShowDialogPrint()
        If Not f_SecXemgiamua Then Exit Sub
        Dim myFrm As New frmPrint_New(sNumberIDOld, sIDOld)
        myFrm.ShowDialog("Install")
    End Sub

    Private Sub LoadCombo()
        'Load cboEmployee
        ModMain.FillEmployee(cboEmployee, "")
        ' If b_EmployLogin is set and m_EmpLogin is non-empty, the login employee becomes the
        ' default. Otherwise an empty combo gets "" and row index 1 is activated when there is
        ' more than one row; for example, with 3 rows the second row is activated.
        If ModMain.mbc.b_EmployLogin = True Then
            If m_EmpLogin <> "" Then
                cboEmployee.Value = m_EmpLogin  'Lay default = NV login
            Else
                If cboEmployee.Value Is Nothing Then
                    cboEmployee.Value = ""
                    If cboEmployee.Rows.Count > 1 Then cboEmployee.Rows(1).Activate()
                End If
            End If
        Else
            If cboEmployee.Value Is Nothing Then
                cboEmployee.Value = ""
                If cboEmployee.Rows.Count > 1 Then cboEmployee.Rows(1).Activate()
            End If
        End If

        'Load cbo Store
        Dim tbStore As DataTable = ModMain.getListStoreForUser()
        Dim drs() As DataRow = Nothing
        cboStore.DisplayMember = "s_Name"
        cboStore.ValueMember = "s_ID"
        ' Each bound control gets its own Copy of tbStore; the original is kept only for the
        ' Select lookups.
        cboStore.DataSource = tbStore.Copy
        ' A non-empty m_StoreDefault takes precedence, and the saved LR_N is used only when
        ' m_StoreDefault is empty. Either value is applied only if it exists in the list, and
        ' single quotes are doubled for the filter, so A'B becomes s_ID='A''B'.
        If m_StoreDefault = "" Then
            If My.Settings.LR_N <> "" Then
                drs = tbStore.Select("s_ID='" & My.Settings.LR_N.Replace("'", "''") & "'")
                If drs.Length > 0 Then
                    Me.cboStore.Value = My.Settings.LR_N
                End If
            End If
        Else
            If tbStore.Select("s_ID='" & m_StoreDefault.Replace("'", "''") & "'").Length > 0 Then
                Me.cboStore.Value = m_StoreDefault
            Else
                If cboStore.Rows.Count > 0 Then cboStore.Rows(0).Activated = True
            End If
        End If
        ' If no store value has been set yet, the first row is activated as a fallback.
        If cboStore.Value Is Nothing AndAlso cboStore.Rows.Count > 0 Then cboStore.Rows(0).Activate()

        'Load cbo StoreMaterial
        cboStoreMaterial.DisplayMember = "s_Name"
        cboStoreMaterial.ValueMember = "s_ID"
        cboStoreMaterial.DataSource = tbStore.Copy

        ' The material store follows the same precedence, using LR_X in place of LR_N.
        If m_StoreDefault = "" Then
            If My.Settings.LR_X <> "" Then
                drs = tbStore.Select("s_ID='" & My.Settings.LR_X.Replace("'", "''") & "'")
                If drs.Length > 0 Then
                    Me.cboStoreMaterial.Value = My.Settings.LR_X
                End If
            End If
        Else
            If tbStore.Select("s_ID='" & m_StoreDefault.Replace("'", "''") & "'").Length > 0 Then
                Me.cboStoreMaterial.Value = m_StoreDefault
            Else
                If cboStoreMaterial.Rows.Count > 0 Then cboStoreMaterial.Rows(0).Activated = True
            End If
        End If

        If cboStoreMaterial.Value Is Nothing AndAlso cboStoreMaterial.Rows.Count > 0 Then cboStoreMaterial.Rows(0).Activate()

        GridStore.DisplayMember = "s_Name"
        ' The grid store columns use s_Name as their value, unlike the combos, which store s_ID.
        GridStore.ValueMember = "s_Name"
        GridStore.DataSource = tbStore.Copy

        GridStoreMetarial.DisplayMember = "s_Name"
        GridStoreMetarial.ValueMember = "s_Name"
        GridStoreMetarial.DataSource = tbStore.Copy

        GridUnit.ValueMember = "s_Unit"
        GridUnit.DisplayMember = "s_Unit"
        GridUnit.DataSource = b.getListUnitImport()

        Dim tb As DataTable = b.getListEndPro(True)
        cboEndPro.DisplayMember = "s_Name"
        cboEndPro.ValueMember = "s_ID"
        cboEndPro.DataSource = tb
    End Sub

    Private Sub LoadDetail(ByVal ID As String)
        Dim dts As DataSet = b.getInfoDetail(ID)
        ' The grid is bound to the whole DataSet returned for the given ID.
        Me.Grid.DataSource = dts
    End Sub
End Class
