' Sets up and tears down a modal form for entering order returns. The constructors and the
' ShowDialog overload record an optional ID and an edit flag. Load restores the window layout from
' My.Settings and runs PageLoad once; PageLoad applies permissions, fills the combos and then
' prepares a blank record or selects the given ID. Keyboard shortcuts drive save, print, close and
' edit-unlock, each gated by the toolbar buttons' state, and FormClosing writes the chosen store,
' groups and layout back to My.Settings. A txtIDSort value of "0" marks a new, unsaved record
' throughout.
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports Infragistics.Win.UltraWinToolbars
Partial Public Class frmNewOrderReturns
    Inherits System.Windows.Forms.Form

    Private WithEvents b As New BOrderReturns
    Private WithEvents bObject As New BObject
    Private WithEvents bI As New BImports
    Private WithEvents clsp As New BPublic
    Private WithEvents bPro As New BProduct
    ''' <summary>
    ''' One handler serves all five business objects, so an _errorRaise event from any of them shows
    ''' its message with the form's caption.
    ''' </summary>
    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise, bObject._errorRaise, bI._errorRaise, clsp._errorRaise, bPro._errorRaise
        ShowMsg(messege, m_MsgCaption)
    End Sub
    ''' <summary>
    ''' Returned by ShowDialog(Boolean) once the dialog closes; nothing in this part of the class
    ''' assigns it.
    ''' </summary>
    Public sSelect As String = ""
    Private fEdit As Boolean = False
    Public Iscopy As Boolean = False
    Dim s_ID As String = ""
    Dim FormatPrice As String = "#,##0.##"
    Dim FormatTotal As String = "#,##0"
    Dim FormatTotalRow As String = "#,##0"
    Dim fPageload As Boolean = False
    Dim f_SecA As Boolean = False
    Dim f_SecE As Boolean = False
    ''' <summary>
    ''' Ctrl+P refuses to print while both of these are empty, so they must be filled before the
    ''' print dialog can open.
    ''' </summary>
    Dim sIDOld As String = "", sNumberIDOld As String = ""
    Dim _tiencoc As Double = 0
    Dim _IsDuyet As Boolean = False, dtOLDDate As Date = "1900-1-1"
    Dim fShowMess As Boolean = True
    Public s_NumberDownload As String = ""
    Dim f_CellUpdate As Boolean = True
    Dim fGrid As Boolean = False
    Dim fGridProduct As Boolean = False
    Dim f_ShowIDPro2 As Boolean = False
    Dim iLock As Integer = 1
    Dim fTextChange As Boolean = False
    Dim fcboOject As Boolean = True
    Dim iKeyTax As Integer = 1, nKeyPress As Integer = -1
    Dim dtValueOLD As Date = "1900-1-1"

    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.

        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.

    End Sub
    ''' <summary>
    ''' The ID is only stored here; PageLoad passes it to SelectObject as its last step, after the
    ''' combos it may rely on are filled.
    ''' </summary>
    Public Sub New(ByVal ID As String)
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call.
        s_ID = ID
    End Sub
    ''' <summary>
    ''' fEdit is set before the modal loop starts, so every handler that runs while the form is open
    ''' sees it; sSelect is read only after the form has closed.
    ''' </summary>
    Public Overloads Function ShowDialog(ByVal f_Edit As Boolean) As String
        fEdit = f_Edit
        ShowDialog()
        Return sSelect
    End Function
    ''' <summary>
    ''' The remembered store and group choices are saved only while txtSID is empty, as ClearInfo
    ''' leaves it; layout values are saved every time.
    ''' </summary>
    Private Sub frmNewOrderReturns_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If txtSID.Text = "" Then
            If Not CboObjectGroup.Value Is Nothing Then My.Settings.cboObjectGroupOrderReturn = CboObjectGroup.Value
            If Not cboStore.Value Is Nothing Then My.Settings.ChooseviewStoreOrderReturn = cboStore.Value
            If Not cboGroup.Value Is Nothing Then My.Settings.ChooseviewGroupOrderReturn = cboGroup.Value
        End If
        If Me.WindowState = FormWindowState.Maximized Then
            My.Settings.M_OrderReturn = True
        Else
            My.Settings.M_OrderReturn = False
        End If
        ' Load restores this width only when it is above 100, so a collapsed panel is not brought
        ' back.
        My.Settings.W_OrderReturn = GroupListProduct.Width
        My.Settings.Ch2_OrderReturn = Ch2.Checked
        My.Settings.NoUseListProductOrderReturn = chkNoFilterProduct.Checked
        My.Settings.Save()
    End Sub
    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ClearMemoryUses()
    End Sub

    Private Sub frm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.Control And e.KeyCode = Keys.F1 Then OpenHelp(37)
        If e.Control And e.KeyCode = Keys.F Then txtFind1.Focus()
        ' F2 works only while btnSave is enabled. After a successful SAVE the form is cleared; if
        ' txtIDSort was "0" the form stays open for the next entry, otherwise it also closes.
        If e.KeyCode = Keys.F2 And tbManager.Tools("btnSave").SharedProps.Enabled Then
            If SAVE() = True Then
                If txtIDSort.Text = "0" Then
                    ClearInfo()
                Else
                    ClearInfo()
                    Me.Close()
                End If
                ShowMsgInfoMultiLang("Đã lưu dữ liệu!", 10)
            End If
        End If
        ' F4 checks whether btnSaveClose is visible, not whether it is enabled.
        If e.KeyCode = Keys.F4 And tbManager.Tools("btnSaveClose").SharedProps.Visible = True Then
            SaveAndClose()
        End If
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
        If e.KeyCode = Keys.F9 Then txtBarcode.Focus()
        If e.Control Then
            If e.KeyCode = Keys.P Then
                ' The colon keeps the message and Exit Sub on the same If, so both run only when
                ' neither ID is set.
                If sNumberIDOld = "" And sIDOld = "" Then ShowMsgMultiLang("Không có thông tin !", 327) : Exit Sub
                ShowPrintDialog()
            End If
            If e.KeyCode = Keys.L Then FormatLang()
        End If
        ' F6 unlocks editing by swapping the two buttons' states: it enables save and disables
        ' edit. Security disables btnEdit when the user lacks update rights, which also blocks
        ' this shortcut.
        If tbManager.Tools("btnEdit").SharedProps.Visible And tbManager.Tools("btnEdit").SharedProps.Enabled Then
            If e.KeyCode = Keys.F6 Then
                tbManager.Tools("btnSave").SharedProps.Enabled = True
                tbManager.Tools("btnEdit").SharedProps.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Appearance is applied first because copy mode stops right after it.
    ''' </summary>
    Sub PageLoad()
        Me.BackColor = m_sysColor
        Me.Text = Formtitle
        Me.Icon = My.Resources.TorbeVia_logo

        LabelCurEndTotal.Text = m_SysCur
        LabelCurPercent.Text = m_SysCur
        LabelCurTax.Text = m_SysCur
        LabelCurTotalDiscount.Text = m_SysCur
        LabelBottom.Text = m_strLabelStatusSingle
        ' In copy mode the security, combo, language and SelectObject steps are skipped, and
        ' fPageload stays False.
        If Iscopy = True Then Exit Sub

        Security()
        ' For a new record the order date comes from the server. When s_NumberDownload is empty,
        ' totals are zeroed, the grid is bound to an empty detail list requested with "-1", and
        ' the combos are loaded.
        If txtIDSort.Text = "0" Then
            UltraLabel2.Text = ""
            dtOrderDate.Value = ngayserver()
            If s_NumberDownload = "" Then
                txtTotalDiscount.Text = Format(0, FormatTotal)
                txtPercent.Text = Format(0, m_strFormatNum)
                txtMPercent.Text = Format(0, FormatTotal)
                grid.DataSource = b.getListImportDetail("-1")
                LoadCombo()
            End If
            cboObject.Select()

        End If
        cboObject.Focus()

        chkNoFilterProduct.Checked = My.Settings.NoUseListProductOrderReturn

        SetLabelStatus()
        If m_Lang <> 1 Then LoadLang()
        If s_ID <> "" Then SelectObject(s_ID)
        ' Set last so Load does not call PageLoad a second time.
        fPageload = True
    End Sub

    Private Sub frmNewOrderReturns_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If My.Settings.M_OrderReturn = True Then Me.WindowState = FormWindowState.Maximized
        If My.Settings.W_OrderReturn > 100 Then GroupListProduct.Width = My.Settings.W_OrderReturn
        ' cboGroup shares the generic combo key and close-up handlers, attached once per load.
        AddHandler cboGroup.KeyUp, AddressOf Ultracombo_KeyUp
        AddHandler cboGroup.AfterCloseUp, AddressOf Ultracombo_AfterCloseUp
        Ch2.Checked = My.Settings.Ch2_OrderReturn
        ChangeLayOutFilter()

        If fPageload = False Then PageLoad() 'Gọi pageload theo flag fPageload
    End Sub
    Private Sub Security()
        ' The A right maps to f_SecA and the U right to f_SecE; a missing R right on the second
        ' function check locks both number fields.
        Dim permitFunc As MFuncRight = getPermitFunc(m_UIDLogin, 37)  'True : Co quyen , False : khong co quyen
        f_SecA = permitFunc.A
        f_SecE = permitFunc.U
        If f_SecE = False Then tbManager.Tools("btnEdit").SharedProps.Enabled = False
        If getPermitFunc(m_UIDLogin, 91).R = False Then txtNumID.Enabled = False : txtDateID.Enabled = False
        lnkDownloadFromHQ.Visible = m_isSendHQ
        dtOrderDate.Enabled = ChangeInvDate()
        cboEmployee.Enabled = ChangeEmpCreateInv()
        LinkEmployee.Enabled = cboEmployee.Enabled
    End Sub
#Region "Lang"
    ''' <summary>
    ''' After the control texts are translated, the placeholder row of each combo gets the localized
    ''' label. Only the first matching row changes, and the group combo treats "-1", "" or "0" as
    ''' the placeholder ID. Each DataSource is cast to a DataTable, so LoadCombo must already have
    ''' bound all three combos.
    ''' </summary>
    Private Sub LoadLang()
        clsLang.FormatLang(m_Lang, New ContextMenuStrip() {ctMenuProduct}, Nothing, New UltraToolbarsManager() {tbManager}, Nothing, Nothing, Nothing, Me, Nothing)
        '====  cbo
        Dim dt As DataTable
        Dim dr() As DataRow
        dt = cboEmployee.DataSource
        dr = dt.Select("s_ID='-1'")
        If dr.Length > 0 Then
            dr(0).Item("s_Employee_ID") = m_AddNew
        End If
        dt = CboObjectGroup.DataSource
        dr = dt.Select("s_ID='-1'")
        If dr.Length > 0 Then
            dr(0).Item("s_ObjectGroup_ID") = m_SelectAll
            dr(0).Item("s_Name") = m_SelectAll
        End If
        dt = cboGroup.DataSource
        dr = dt.Select("s_ID='-1' or s_ID='' Or s_ID='0'")
        If dr.Length > 0 Then
            dr(0).Item("s_ProductGroup_ID") = m_SelectAll
            dr(0).Item("s_Name") = m_SelectAll
        End If
    End Sub
    Private Sub FormatLang()
        Dim frmFL As New FrmFormatLangForm(New ContextMenuStrip() {ctMenuProduct}, Nothing, New UltraToolbarsManager() {tbManager}, Nothing, Nothing, Nothing, Me, Nothing)
        frmFL.Show()
    End Sub
#End Region
    ''' <summary>
    ''' The returned array is used positionally: element 0 goes to txtNumID and element 1 to
    ''' txtDateID. Because the current order date is passed in, the date must be set before calling
    ''' this.
    ''' </summary>
    Private Sub getNumberID()
        Dim str() As String
        str = clsp.getNumberID(BPublic.TypeNumber.InvoiceOrderReturns, dtOrderDate.Value)
        txtNumID.Text = str(0)
        txtDateID.Text = str(1)
    End Sub
    Private Sub ShowPrintDialog()
        Dim frmPrint As New frmPrint_New(sNumberIDOld, sIDOld)
        frmPrint.ShowDialog("NhapTra_Mua")
    End Sub
    ''' <summary>
    ''' Resets every header, payment and total field so the next entry starts clean.
    ''' </summary>
    Private Sub ClearInfo()
        _tiencoc = 0
        _IsDuyet = False
        ' The grid is rebound only when it has rows, and the bound list is then cleared. The cast
        ' requires the DataSource to be an IList(Of MPR_OrderDetailReturns).
        If grid.Rows.Count > 0 Then grid.DataSource = b.getListImportDetail("-1") 'clear grid
        DirectCast(grid.DataSource, IList(Of MPR_OrderDetailReturns)).Clear()
        txtIDSort.Text = "0"
        txtSID.Text = ""
        Dim dtDate As Date = ngayserver
        ' Keeps the date part the user chose and takes the time of day from the server, so
        ' consecutive entries on one day carry the current time.
        dtDate = Format(dtOrderDate.Value, "yyyy-MM-dd") & " " & Format(dtDate, "HH:mm:ss")
        dtOrderDate.Value = dtDate
        ' Called after the date is set so the new number matches that date.
        getNumberID()
        txtPurchaseIDchar.Text = ""
        cboImport.Value = Nothing
        cboTax.SelectedIndex = 0
        txtTotalDiscount.Text = 0
        txtTotalTax.Text = 0
        txtPercent.Text = 0
        txtMPercent.Text = 0
        txtEndTotal.Text = 0
        txtCreator.Text = "" : txtEditor.Text = "" : txtDateCreate.Text = "" : txtDateEdit.Text = ""
        chCathe.Checked = False
        chTienmat.Checked = False
        txtMathe.Text = ""
        txtPhicathe.Text = "0"
        cboObject.Select()
        GetDebt()
        txtNumID.SelectAll()
        chSelectImport.Checked = False
        cboImport.Value = Nothing
        SelectProductChange()
    End Sub
#Region "Combo Nhom"
    Private Sub loadGroupProduct()
        Dim dt As DataTable
        dt = b.getListGroup
        cboGroup.DisplayMember = "s_Name"
        cboGroup.ValueMember = "s_ID"
        cboGroup.DataSource = dt
        '29052013 Change Setting
        Select Case m_isEmptyList
            Case 0
                ' With the "no product filter" setting on, no group is chosen and Exit Select
                ' skips the restore.
                If My.Settings.NoUseListProductOrderReturn = True Then cboGroup.Value = Nothing : Exit Select
                If My.Settings.ChooseviewGroupOrderReturn <> "" Then
                    ' Single quotes are doubled so the saved ID is a valid DataTable.Select
                    ' literal. If the saved ID is no longer in the list, the second row is
                    ' selected when there is more than one row.
                    If dt.Select("s_ID='" & My.Settings.ChooseviewGroupOrderReturn.Replace("'", "''") & "'").Length > 0 Then
                        cboGroup.Value = My.Settings.ChooseviewGroupOrderReturn
                    Else
                        If cboGroup.Rows.Count > 0 Then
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
                    Else
                        cboGroup.Rows(0).Selected = True
                    End If
                End If
            Case 1
                cboGroup.Value = Nothing
        End Select
    End Sub
#End Region
    Private Sub LoadCombo()
        LoadFormatCurr("Buy", FormatPrice, FormatTotalRow, FormatTotal)

        FillEmployee(cboEmployee, "")
        LoadObjectGroup()
        ' Tax choices are fixed percentage strings, and index 0 ("-") is the default that
        ' ClearInfo also returns to.
        cboTax.Items.Clear()
        cboTax.Items.Add("-")
        cboTax.Items.Add("0")
        cboTax.Items.Add("5")
        cboTax.Items.Add("8")
        cboTax.Items.Add("10")
        cboTax.Items.Add("15")
        cboTax.Items.Add("20")
        cboTax.SelectedIndex = 0

        Dim dt As DataTable = getListStoreForUser()
        cboStore.DisplayMember = "s_Name"
        cboStore.ValueMember = "s_ID"
        ' Each control gets its own copy of the store table, so a selection or change in one does
        ' not affect the other.
        cboStore.DataSource = dt.Copy
        gridStore.DisplayMember = "s_Name"
        gridStore.ValueMember = "s_ID"
        gridStore.DataSource = dt.Copy
        ' Store priority: m_StoreDefault if it is in the user's store list; otherwise the saved
        ' setting if it is still in the list; otherwise the first row.
        If m_StoreDefault = "" Then
            If My.Settings.ChooseviewStoreOrderReturn Is Nothing Then
                If cboStore.Rows.Count > 0 Then cboStore.Rows(0).Selected = True
            Else
                Dim dr() As DataRow = dt.Select("s_ID='" & My.Settings.ChooseviewStoreOrderReturn.ToString.Replace("'", "''") & "'")
                If dr.Length = 0 Then
                    If cboStore.Rows.Count > 0 Then cboStore.Rows(0).Selected = True
                Else
                    cboStore.Value = My.Settings.ChooseviewStoreOrderReturn
                End If
            End If
        Else
            If dt.Select("s_ID='" & m_StoreDefault.Replace("'", "''") & "'").Length > 0 Then
                cboStore.Value = m_StoreDefault
            Else
                If cboStore.Rows.Count > 0 Then cboStore.Rows(0).Activated = True
            End If
        End If

        loadGroupProduct()

        Dim dt2 As DataTable = Nothing
        Dim bPaymentOrder As New BPaymentOrder
        dt2 = bPaymentOrder.getListTypeCard
        'Binding data to cboLoailoaithe
        cboloaithe.DisplayMember = "s_Name"
        cboloaithe.ValueMember = "s_ID"
        cboloaithe.DataSource = dt2
        If cboloaithe.Items.Count > 0 Then cboloaithe.SelectedIndex = 0
        'Binding data to cbotaikhoan
        Dim bBank As New BBank
        dt2 = bBank.getList4Task

        cbotaikhoan.DisplayMember = "s_Name"
        cbotaikhoan.ValueMember = "s_ID"
        cbotaikhoan.DataSource = dt2
        If cbotaikhoan.Items.Count > 0 Then cbotaikhoan.SelectedIndex = 0
        Dim bcur As New BCurrency
        dt2 = bcur.getList

        cboCurrTM.DisplayMember = "IDKH_s"
        cboCurrTM.ValueMember = "i_ID"
        cboCurrTM.DataSource = dt2
        ' Both currency combos default to m_KeySysCur, and each is bound to its own result from
        ' getList rather than a shared table.
        cboCurrTM.SelectedValue = m_KeySysCur

        dt2 = bcur.getList

        cboCurrCK.DisplayMember = "IDKH_s"
        cboCurrCK.ValueMember = "i_ID"
        cboCurrCK.DataSource = dt2
        cboCurrCK.SelectedValue = m_KeySysCur
    End Sub
End Class
