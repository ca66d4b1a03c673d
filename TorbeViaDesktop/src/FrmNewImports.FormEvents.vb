' Drives the import document form: it loads defaults and permissions on open and routes keyboard
' shortcuts. On close it saves the user's payment and filter choices so the next open can restore
' them. The five business objects are declared WithEvents so that one handler can show all of
' their error messages. Load calls PageLoad only if PageLoad has not run yet (fPageLoad), then
' selects the object passed to the constructor. PageLoad calls Security first, because the
' price-view permission it sets decides which payment option PageLoad picks.
Imports Infragistics.Win
Imports TorbeVia.BLL
Imports TorbeVia.Model

Partial Public Class FrmNewImports
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents so that their _errorRaise events can be bound with Handles in
    ''' b__errorRaise below.
    ''' </summary>
    Dim WithEvents b As New BImports
    Dim WithEvents bO As New BOutcome
    Dim WithEvents clsPro As New BProduct
    Dim WithEvents bObject As New BObject
    Dim WithEvents clsp As New BPublic
    Dim ff As Boolean = True
    Dim b_isCopy As Boolean = False
    Dim b_isAdd As Boolean = False
    Dim fAddProduct As Boolean = False
    Dim f_selete As Boolean = False
    Dim f_Discount As Boolean = False
    ''' <summary>
    ''' Set to True at the end of the normal PageLoad path, so that Load skips a second PageLoad.
    ''' </summary>
    Dim fPageLoad As Boolean = False
    Dim sSelect As String = ""
    Dim s_ID As String = ""
    Dim strEvent As String = ""
    Dim fLostFocus As Boolean = False
    Dim phaithu As Decimal = 0
    Dim phaitra As Decimal = 0
    Dim IDCode As String = "s_Product_ID"

    Dim s_Columns As String = ""
    Dim s_warningCreateOutcome As String = "Bạn không được cấp quyền tạo phiếu chi,nên chỉ lập phiếu ở dạng Công nợ."
    Dim isMultiImport As Boolean = False
    Dim FormatPrice As String = "#,##0.##"
    Dim FormatTotal As String = "#,##0"
    Dim FormatTotalRow As String = "#,##0"
    Dim f_SecA As Boolean = False
    Dim f_SecE As Boolean = False
    Dim f_IsCreateOutcome As Boolean = False
    Dim f_SecGiamua As Boolean = False

    Dim isCopyfromPurchase As Boolean = False

    ''' <summary>
    ''' Assigned from a string literal, which relies on implicit conversion to DateTime.
    ''' </summary>
    Dim dtOLDDate As DateTime = "1900-1-1"

    Dim s_NumberDownload As String = ""
    Dim sKeyCut As String = ""
    Dim sKeyInsert As String = ""

    Dim f_CellUpdate As Boolean = True
    Dim fGrid As Boolean = True

    Dim fGridProduct As Boolean = False
    Dim f_ShowIDPro2 As Boolean = False
    Dim fGridService As Boolean = False
    Dim sIDOld As String = ""
    Dim sNumberIDOld As String = ""
    Dim i_Code As Integer = 1
    Dim fTextChange As Boolean = False

    Dim iKeyTax As Integer = 1
    Dim iLock As Integer = 1
    Dim fShowMess As Boolean = True

    Dim dtValueOLD As DateTime = "1900-1-1"

    ''' <summary>
    ''' A single handler serves the _errorRaise event of all five business objects, so every
    ''' business-layer error appears as a critical message box and nothing else.
    ''' </summary>
    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise, bO._errorRaise, clsPro._errorRaise, bObject._errorRaise, clsp._errorRaise
        MsgBox(messege, MsgBoxStyle.Critical)
    End Sub

    ''' <summary>
    ''' Sets the edit flag, then blocks in the modal ShowDialog. It returns whatever sSelect holds
    ''' when the dialog closes; sSelect starts as an empty string.
    ''' </summary>
    Public Overloads Function ShowDialog(ByVal f_Edit As Boolean) As String
        f_selete = f_Edit
        ShowDialog()
        Return sSelect
    End Function

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The stored ID is used only after PageLoad, when FrmNewImport_Load passes it to SelectObject.
    ''' </summary>
    Public Sub New(ByVal ID As String)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        Me.s_ID = ID
    End Sub

    Private Sub FrmNewImports_Activated(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Activated
        Me.cboObject.Focus()
    End Sub

    Private Sub FrmNewImports_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LostFocus
        fLostFocus = True
    End Sub

    ''' <summary>
    ''' Ctrl+L is tested outside the ElseIf chain, so it runs independently of the other shortcuts.
    ''' Enter is consumed only once after the form has lost focus, and that resets fLostFocus.
    ''' </summary>
    Private Sub Frm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.Control AndAlso e.KeyCode = Keys.F1 Then
            ModMain.OpenHelp(36)
        ElseIf e.Control AndAlso e.KeyCode = Keys.F Then
            CallIncome()
        ElseIf e.Control AndAlso e.KeyCode = Keys.T Then
            Me.txtFind1.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            If fLostFocus Then
                e.Handled = True
                fLostFocus = False
            End If
        ElseIf e.KeyCode = Keys.F9 Then
            Me.txtBarcode.Focus()
        End If
        If e.Control Then
            If e.KeyCode = Keys.L Then
                FormatLang()
            End If
        End If
    End Sub

    Private Sub FrmNewImport_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize

    End Sub

    ''' <summary>
    ''' When ModMain.f_AskSave is False the form closes without saving any setting. Otherwise the
    ''' payment choice is stored as Debt=0, PreCash=1 (the fallback) and Cash=2, the same codes
    ''' PageLoad's Select Case reads back.
    ''' </summary>
    Private Sub FrmNewImport_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If ModMain.f_AskSave = False Then
            e.Cancel = False
            Exit Sub
        End If
        Dim Edit_Rights As Boolean = f_SecA
        If Me.txtSID.Text <> "" Then Edit_Rights = f_SecE
        If Me.RDept.Checked = True Then
            My.Settings.ChoosePaymentImport = 0
        ElseIf Me.RCash.Checked = True Then
            My.Settings.ChoosePaymentImport = 2
        Else
            My.Settings.ChoosePaymentImport = 1
        End If
        ' The group and store filters are saved only while txtSID is empty, and only for combos
        ' that have a value.
        If Me.txtSID.Text = "" Then
            If CboObjectGroup.Value IsNot Nothing Then
                My.Settings.cboGroupObjectImport = CStr(CboObjectGroup.Value)
            End If
            If cboGroup.Value IsNot Nothing Then
                My.Settings.ChooseviewGroupImport = CStr(cboGroup.Value)
            End If
            If cboStore.Value IsNot Nothing Then
                My.Settings.ChooseviewStoreImport = CStr(cboStore.Value)
            End If
        End If
        My.Settings.NoUseListProductImport = chkNoFilterProduct.Checked
        If Me.WindowState = FormWindowState.Maximized Then
            My.Settings.M_Import = True
        Else
            My.Settings.M_Import = False
        End If
        ' Load restores this width only when it is greater than 100.
        My.Settings.W_Import = Me.GroupListProduct.Width
        My.Settings.Ch2_Import = Me.Ch2.Checked
        My.Settings.Save()
    End Sub

    Private Sub Frm_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ModMain.ClearMemoryUses()
    End Sub

    ''' <summary>
    ''' Security must run first: f_SecGiamua, which it sets, decides the payment default further
    ''' down.
    ''' </summary>
    Public Sub PageLoad()
        Security()
        SetVersion()
        Me.lbHis.Text = ""
        Me.BackColor = ModMain.m_sysColor
        Me.Text = ModMain.Formtitle
        Me.Icon = My.Resources.TorbeVia_logo
        LabelCurTotalDiscount.Text = ModMain.m_SysCur
        LabelCurTax.Text = ModMain.m_SysCur
        LabelCurPercent.Text = ModMain.m_SysCur
        LabelCurEndTotal.Text = ModMain.m_SysCur
        LabelBottom.Text = ModMain.m_strLabelStatusSingleBuy
        ' In add or copy mode nothing is done, and fPageLoad stays False.
        If b_isAdd OrElse b_isCopy Then

        Else
            ' The "0" branch fills a blank document: the server date, the combos (skipped when
            ' s_NumberDownload is set), an empty detail grid requested with ID "-1", and empty
            ' payment and service grids.
            If Me.txtIDSort.Text = "0" Then
                dtImportDate.Value = ModMain.ngayserver()
                If s_NumberDownload = "" Then
                    LoadCombo()
                End If
                If Me.grid.DataSource Is Nothing Then Me.grid.DataSource = b.getListImportDetail2("-1")
                Me.txtBarcode.Focus()
                Dim data As DataTable
                data = bO.getInfoDetailPayment("")
                Me.GridDetailPayment.DataSource = data
                Me.GridService.DataSource = New List(Of MPR_ImportDetail)
                ' Without price-view rights the saved choice is ignored and 0 (debt) is used. For
                ' example, a saved 2 selects Cash only when f_SecGiamua is True.
                Select Case If(f_SecGiamua, My.Settings.ChoosePaymentImport, 0)
                    Case 0
                        RDept.Checked = True
                    Case 1
                        RPreCash.Checked = True
                    Case 2
                        RCash.Checked = True
                End Select
                Me.UltraLabel2.Visible = False
            End If
            SetLabelStatus()
            chkNoFilterProduct.Checked = My.Settings.NoUseListProductImport
            If m_Lang <> 1 Then LoadLang()
            Me.UltraTabControl2.Focus()
            fPageLoad = True
            ' fGrid is cleared only after all grids and combos are filled.
            fGrid = False
        End If
    End Sub

    ''' <summary>
    ''' Window state, panel width and layout are restored before PageLoad. A saved width of 80, for
    ''' example, is ignored because it is not greater than 100.
    ''' </summary>
    Private Sub FrmNewImport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If My.Settings.M_Import = True Then Me.WindowState = FormWindowState.Maximized
        If My.Settings.W_Import > 100 Then Me.GroupListProduct.Width = My.Settings.W_Import
        ' These handlers are attached in code rather than with Handles, so they must not be added
        ' again elsewhere.
        AddHandler cboGroup.KeyUp, AddressOf Ultracombo_KeyUp
        AddHandler cboGroup.AfterCloseUp, AddressOf Ultracombo_AfterCloseUp
        Me.Ch2.Checked = My.Settings.Ch2_Import
        ChangeLayOutFilter()
        If Not fPageLoad Then
            PageLoad()
        End If
        If Me.s_ID <> "" Then
            SelectObject(s_ID)
        End If
    End Sub

    ''' <summary>
    ''' Function 38 right A shows the outcome button; function 36 A and U give add and edit rights;
    ''' function 91 R unlocks the number and date fields. Without price-view rights the form forces
    ''' debt payment, hides the payment panel and history, and masks the price.
    ''' </summary>
    Sub Security()
        Dim pQuyenN As MFuncRight = ModMain.getPermitFunc(ModMain.m_UIDLogin, 38)
        f_IsCreateOutcome = pQuyenN.A
        bntIncome.Visible = f_IsCreateOutcome

        Dim pQuyen As MFuncRight = ModMain.getPermitFunc(ModMain.m_UIDLogin, 36)
        Dim pQuyenNcc As MFuncRight = ModMain.getPermitFunc(ModMain.m_UIDLogin, 91)
        f_SecGiamua = ModMain.PhanquyenXemgiamua

        f_SecA = pQuyen.A
        f_SecE = pQuyen.U

        '// Phân quyền sửa
        If f_SecE = False Then
            Me.tbManager.Tools("btnEdit").SharedProps.Enabled = False

        End If
        '///Phân quyền sửa ngày giờ
        If pQuyenNcc.R = False Then
            Me.txtNumID.Enabled = False
            Me.txtDateID.Enabled = False
        End If

        Me.lnkDownloadFromHQ.Visible = m_isSendHQ
        Me.dtImportDate.Enabled = ModMain.ChangeInvDate()
        Me.cboEmployee.Enabled = ModMain.ChangeEmpCreateInv()
        Me.LinkEmployee.Enabled = Me.cboEmployee.Enabled

        If f_SecGiamua = False Then
            Me.RDept.Checked = True
            Me.Panel12.Visible = False
            Me.lbHis.Visible = False
            Me.txtPrice.PasswordChar = "*"
            Me.UltraLabel2.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' After the controls are translated, the placeholder row of each combo's DataTable is
    ''' relabelled with the localized add-new or select-all text. This assumes LoadCombo has already
    ''' bound DataTables, and only the first matching row is changed.
    ''' </summary>
    Private Sub LoadLang()
        clsLang.FormatLang(m_Lang, New ContextMenuStrip() {ctMenuProduct}, , New UltraWinToolbars.UltraToolbarsManager() {tbManager}, , , , Me, )
        Dim dt As DataTable = cboEmployee.DataSource
        Dim rows() As DataRow = dt.Select("s_ID='-1'")
        If rows.Length > 0 Then rows(0)("s_Employee_ID") = m_AddNew
        dt = cboPaymentTerm.DataSource
        rows = dt.Select("s_ID='-1'")
        If rows.Length > 0 Then rows(0)("IDKH_s") = m_AddNew
        dt = CboObjectGroup.DataSource
        rows = dt.Select("s_ID='-1'")
        If rows.Length > 0 Then
            rows(0)("s_ObjectGroup_ID") = m_SelectAll
            rows(0)("s_Name") = m_SelectAll
        End If
        dt = cboGroup.DataSource
        ' For the product group combo the placeholder may have s_ID '-1', '' or '0'.
        rows = dt.Select("s_ID='-1' or s_ID='' Or s_ID='0'")
        If rows.Length > 0 Then
            rows(0)("s_ProductGroup_ID") = m_SelectAll
            rows(0)("s_Name") = m_SelectAll
        End If
    End Sub

    Private Sub FormatLang()
        ' Opened modeless, passing only the toolbar manager and this form; the other arguments are
        ' Nothing.
        Dim f As New FrmFormatLangForm(CType(Nothing, ContextMenuStrip()), CType(Nothing, MenuStrip()), New UltraWinToolbars.UltraToolbarsManager() {tbManager}, CType(Nothing, UltraWinExplorerBar.UltraExplorerBar()), CType(Nothing, Infragistics.Win.UltraWinStatusBar.UltraStatusBar()), CType(Nothing, ToolTip()), Me, CType(Nothing, TD.SandBar.ToolBar()))
        f.Show()
    End Sub

    Private Sub getNumberID()
        ' The number depends on the import date, so it has to be taken again after that date
        ' changes. Element 0 is the number and element 1 its date text.
        Dim st() As String = clsp.getNumberID(BPublic.TypeNumber.Import, Me.dtImportDate.Value)
        Me.txtNumID.Text = st(0)
        Me.txtDateID.Text = st(1)
    End Sub

    ''' <summary>
    ''' Every grid row whose s_Product_ID matches gets the new code and name. Single quotes are
    ''' doubled for the DataTable.Select filter: an ID of A'B becomes 'A''B'. If there is no data
    ''' source or no matching row, nothing changes.
    ''' </summary>
    Public Sub UpdateProductSelect(ByVal s_ID As String, ByVal Product_ID As String, ByVal Product_Name As String)
        Dim dt As DataTable = Me.grid.DataSource
        If dt Is Nothing Then Exit Sub
        Dim rows() As DataRow = dt.Select("s_Product_ID='" & s_ID.Replace("'", "''") & "'")
        If rows.Length > 0 Then
            For Each row2mp As DataRow In rows
                row2mp("Product_IDchar") = Product_ID
                row2mp("Product_Name") = Product_Name
            Next
        End If
    End Sub


End Class
