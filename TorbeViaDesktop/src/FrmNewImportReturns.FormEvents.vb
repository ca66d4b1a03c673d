' Form code behind a dialog for entering a return import record. The constructors may store an ID,
' and ShowDialog(Boolean) records the edit flag, shows the form modally and returns sSelect once
' it closes. Load restores layout from My.Settings, runs PageLoad only once thanks to the
' fPageLoad guard, and then selects the object whose ID was passed in. Keyboard shortcuts drive
' saving, closing and printing, and ClearInfo resets the form after a save, then fetches a fresh
' number, debt and product list. Closing writes layout back to My.Settings, and writes the filter
' choices only when no existing record is loaded.
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinToolbars

Partial Public Class frmNewImportReturns
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The business objects are declared WithEvents so that the _errorRaise event of every one of
    ''' them can be routed to the single handler below.
    ''' </summary>
    Private WithEvents b As New BImportReturns()
    Private WithEvents bObject As New BObject
    Private WithEvents bOrd As New BOrder
    Private WithEvents bCard As New B_Thethanhvien
    Private WithEvents clspl As New BPriceLevel
    Private WithEvents bPro As New BProduct
    Private WithEvents clsp As New BPublic
    ''' <summary>
    ''' Value handed back to the caller by ShowDialog(Boolean) after the modal dialog closes.
    ''' </summary>
    Dim sSelect As String = ""
    Dim fEdit As Boolean = False
    Dim f_CellUpdate As Boolean = True
    Dim Iscopy As Boolean = False
    Dim s_ID As String = ""
    ''' <summary>
    ''' Prices keep up to two decimals while totals show whole numbers with grouping, so 1234567
    ''' appears as "1,234,567", and the 0 placeholder makes Format(0, FormatTotal) give "0" rather
    ''' than an empty string.
    ''' </summary>
    Dim FormatPrice As String = "#,##0.##"
    Dim FormatTotal As String = "#,##0"
    Dim FormatTotalRow As String = "#,##0"
    ''' <summary>
    ''' Set at the end of PageLoad's non-copy branch; frm_Load checks it so a form that has already
    ''' been loaded is not loaded a second time.
    ''' </summary>
    Dim fPageLoad As Boolean = False
    Dim f_SecA As Boolean = False
    Dim f_SecE As Boolean = False
    ''' <summary>
    ''' Ctrl+P refuses to print while both of these are empty, and both are passed to frmPrint_New.
    ''' </summary>
    Dim sIDOld As String = ""
    Dim sNumberIDOld As String = ""
    Dim _IsDuyet As Boolean = False
    ''' <summary>
    ''' The string literal is implicitly converted to a Date; CheckCloseBook uses this value as the
    ''' original date of an existing record.
    ''' </summary>
    Dim dtOLDDate As Date = "1900-1-1"
    Dim _tiencoc As Double = 0
    Dim fGrid As Boolean = True
    Dim fGridProduct As Boolean = False
    Dim f_ShowIDPro2 As Boolean = False
    Dim fGridUnit As Boolean = False
    Dim iLock As Integer = 0
    Dim fTextChange As Boolean = False
    Dim fShowMess As Boolean = True
    Dim fcboObjet As Boolean = False
    Dim iKeyTax As Integer = 1
    Dim nKeyPress As Integer = -1
    Dim dtValueOLD As Date = "1900-1-1"
    Dim fgridStore As Boolean = False
    Dim bExistsPriceLevel As Boolean = False
    Dim fChangeObject As Boolean = False

    ''' <summary>
    ''' One handler serves all seven business objects and shows their error text with m_MsgCaption.
    ''' </summary>
    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise, bObject._errorRaise, bOrd._errorRaise, bCard._errorRaise, clspl._errorRaise, bPro._errorRaise, clsp._errorRaise
        ShowMsg(messege, m_MsgCaption)
    End Sub

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    ''' <summary>
    ''' Stores the ID so frm_Load can call SelectObject(s_ID) once the page has loaded; an empty ID
    ''' skips that step.
    ''' </summary>
    Public Sub New(ByVal ID As String)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        s_ID = ID

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Declared Overloads alongside Form.ShowDialog; the call blocks until the form closes, so
    ''' sSelect is read only after the user has finished.
    ''' </summary>
    Public Overloads Function ShowDialog(ByVal f_Edit As Boolean) As String
        fGrid = True
        fEdit = f_Edit
        Me.ShowDialog()

        Return sSelect
    End Function


    ''' <summary>
    ''' Maximized state, the product panel width and Ch2 are always saved, and Settings.Save
    ''' persists them for the next load.
    ''' </summary>
    Private Sub frmNewImportReturns_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Me.WindowState = FormWindowState.Maximized Then
            My.Settings.M_ImportReturn = True
        Else
            My.Settings.M_ImportReturn = False
        End If
        My.Settings.W_ImportReturn = Me.GroupListProduct.Width
        My.Settings.Ch2_ImportReturn = Me.Ch2.Checked
        ' Filter combos are remembered only when txtSID is empty, as ClearInfo leaves it, and a
        ' combo whose value is Nothing keeps its earlier setting.
        If txtSID.Text = "" Then
            If cboGroup.Value IsNot Nothing Then My.Settings.ChooseviewGroupImportReturn = cboGroup.Value
            If CboObjectGroup.Value IsNot Nothing Then My.Settings.cboGroupObjectImportReturn = CboObjectGroup.Value
            If cboStore.Value IsNot Nothing Then My.Settings.ChooseviewStoreImportReturn = cboStore.Value
        End If

        My.Settings.NoUseListProductImportReturn = Me.chkNoFilterProduct.Checked
        My.Settings.Save()
    End Sub

    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ClearMemoryUses()
    End Sub

#Region "Phan grid Detail"

    ''' <summary>
    ''' Ctrl+F1 opens help, Ctrl+F moves to search, F2 and F4 save only while their toolbar buttons
    ''' allow it, F6 unlocks editing, Esc closes, F9 moves to the barcode box, Ctrl+P prints and
    ''' Ctrl+L opens the language editor.
    ''' </summary>
    Private Sub frmKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        If e.Control AndAlso e.KeyCode = Keys.F1 Then
            OpenHelp(31)
        ElseIf e.Control AndAlso e.KeyCode = Keys.F Then
            txtFind1.Focus()
        ElseIf e.KeyCode = Keys.F2 AndAlso Me.tbManager.Tools("btnSave").SharedProps.Enabled Then
            Dim bOK As Boolean = SAVE()
            If bOK Then
                ' When txtIDSort is "0" the record was new, so the form is cleared for the next
                ' entry; an existing record is cleared and the form closes.
                If txtIDSort.Text = "0" Then
                    ClearInfo()
                Else
                    Me.ClearInfo()
                    Me.Close()
                End If
                ShowMsgInfoMultiLang("Đã lưu dữ liệu!", 10)
            End If
        ElseIf e.KeyCode = Keys.F4 AndAlso Me.tbManager.Tools("btnSaveClose").SharedProps.Visible Then
            Dim bOK As Boolean = SAVE()
            If bOK Then
                Me.ClearInfo()
                ShowMsgInfoMultiLang("Đã lưu dữ liệu!", 10)
                Me.Close()
            End If
        ElseIf e.KeyCode = Keys.F6 Then
            ' Swaps the toolbar into editing mode by enabling Save and disabling Edit.
            Me.tbManager.Tools("btnSave").SharedProps.Enabled = True
            Me.tbManager.Tools("btnEdit").SharedProps.Enabled = False
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        ElseIf e.KeyCode = Keys.F9 Then
            txtBarcode.Focus()
        ElseIf e.Control And e.KeyCode = Keys.P Then
            If sNumberIDOld = "" And sIDOld = "" Then
                ShowMsgMultiLang("Không có thông tin !", 327) : Exit Sub
            End If
            ShowPrintDialog()
        ElseIf e.Control And e.KeyCode = Keys.L Then
            FormatLang()
        End If
    End Sub

#Region "Function"

    ''' <summary>
    ''' When Iscopy is True only the captions, icon and currency labels are set, so Security,
    ''' language loading and the fPageLoad flag are all skipped.
    ''' </summary>
    Public Sub PageLoad()
        fGrid = True
        Me.BackColor = m_sysColor
        Me.Text = FormTitle
        Me.Icon = My.Resources.TorbeVia_logo
        LabelBottom.Text = m_strLabelStatusSingle
        LabelCurEndTotal.Text = m_SysCur
        LabelCurPercent.Text = m_SysCur
        LabelCurTax.Text = m_SysCur
        LabelCurTotalDiscount.Text = m_SysCur

        If Iscopy = True Then
        Else
            ' A new record starts with zeroed totals, an empty detail grid bound through
            ' getListOrderDetail("-1"), the server date and freshly loaded combos.
            If txtIDSort.Text = "0" Then
                txtTotalDiscount.Text = Format(0, FormatTotal)
                txtMPercent.Text = Format(0, FormatTotal)
                txtPercent.Text = Format(0, m_strFormatNum)
                UltraLabel2.Text = ""
                Me.grid.DataSource = b.getListOrderDetail("-1")
                LabelCount.Text = TextMultiLang(m_Lang, "Tổng số đơn vị hàng", 1497) & ": 0"

                Me.dtImportDate.Value = ngayserver()
                LoadCombo()
                cboObject.Select()
            End If
            Security()
            ' Labels are translated again only when m_Lang is not 1.
            If m_Lang <> 1 Then
                LoadLang()
            End If
            Me.SetLabelStatus()
            chkNoFilterProduct.Checked = My.Settings.NoUseListProductImportReturn
            fPageLoad = True
        End If

    End Sub

    ''' <summary>
    ''' Settings are restored before PageLoad, so an undersized saved width, 100 or less, leaves the
    ''' designer width in place.
    ''' </summary>
    Private Sub frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If My.Settings.M_ImportReturn = True Then Me.WindowState = FormWindowState.Maximized
        If My.Settings.W_ImportReturn > 100 Then Me.GroupListProduct.Width = My.Settings.W_ImportReturn
        AddHandler cboGroup.KeyUp, AddressOf Ultracombo_KeyUp
        AddHandler cboGroup.AfterCloseUp, AddressOf Ultracombo_AfterCloseUp
        ' Copies the current Ch2 state into the setting before ChangeLayOutFilter applies the
        ' filter layout.
        My.Settings.Ch2_ImportReturn = Ch2.Checked
        ChangeLayOutFilter()
        If Not fPageLoad Then '--Kiem tra da load du lieu vao form hay chua neu chua thi load thong tin trang
            PageLoad()
        End If
        If s_ID <> "" Then
            SelectObject(s_ID)
        End If
    End Sub

    ''' <summary>
    ''' Add and update rights come from function 31, and read rights on function 91 decide whether
    ''' the number fields can be edited.
    ''' </summary>
    Private Sub Security()
        Dim frmRight As MFuncRight = getPermitFunc(m_UIDLogin, 31)
        Dim frmRight_Number As MFuncRight = getPermitFunc(m_UIDLogin, 91)

        Me.f_SecA = frmRight.A
        Me.f_SecE = frmRight.U

        If Not f_SecE Then
            Me.tbManager.Tools("btnEdit").SharedProps.Enabled = False

        End If
        If Not frmRight_Number.R Then
            txtNumID.Enabled = False
            txtDateID.Enabled = False
        End If
        ' The import date and employee can be edited only as the helper checks allow, and
        ' LinkEmployee follows the employee combo.
        dtImportDate.Enabled = ChangeInvDate()
        cboEmployee.Enabled = ChangeEmpCreateInv()
        LinkEmployee.Enabled = cboEmployee.Enabled
    End Sub

    ''' <summary>
    ''' After the controls are translated, the placeholder rows with s_ID '-1' (and, for cboGroup,
    ''' '' or '0') are relabeled with m_AddNew or m_SelectAll; only the first match is changed, and
    ''' each combo's DataSource must be a DataTable.
    ''' </summary>
    Private Sub LoadLang()
        clsLang.FormatLang(m_Lang, New ContextMenuStrip() {Me.ctMenuProduct}, Nothing, New UltraToolbarsManager() {Me.tbManager}, Nothing, Nothing, Nothing, Me, Nothing)
        Dim dt As DataTable = cboEmployee.DataSource
        Dim lst() As DataRow = dt.Select("s_ID='-1'")
        If lst.Length > 0 Then
            lst(0)("s_Employee_ID") = m_AddNew
        End If
        dt = Me.CboObjectGroup.DataSource
        lst = dt.Select("s_ID='-1'")
        If lst.Length > 0 Then
            lst(0)("s_ObjectGroup_ID") = m_SelectAll
            lst(0)("s_Name") = m_SelectAll
        End If
        dt = Me.cboGroup.DataSource
        lst = dt.Select("s_ID='-1' or s_ID='' Or s_ID='0'")
        If lst.Length > 0 Then
            lst(0)("s_ProductGroup_ID") = m_SelectAll
            lst(0)("s_Name") = m_SelectAll
        End If

    End Sub

    Private Sub FormatLang()
        Dim frmFormatLang As FrmFormatLangForm = New FrmFormatLangForm(New ContextMenuStrip() {Me.ctMenuProduct}, Nothing, _
                                                               New UltraToolbarsManager() {Me.tbManager}, Nothing, Nothing, Nothing, Me, Nothing)
        frmFormatLang.Show()
    End Sub
    ''' <summary>
    ''' Returns True if clsp.CheckCloseBook reports True for the current import date or, for an
    ''' existing record (txtSID not empty), for its original date dtOLDDate, so moving a record's
    ''' date is checked against both dates.
    ''' </summary>
    Private Function CheckCloseBook() As Boolean
        If txtSID.Text <> "" Then
            If clsp.CheckCloseBook(BPublic.TypeNumber.NhapTraHang, dtOLDDate, m_UIDLogin) = True Then
                Return True
            End If
        End If
        Return clsp.CheckCloseBook(BPublic.TypeNumber.NhapTraHang, dtImportDate.Value, m_UIDLogin)
    End Function

    ''' <summary>
    ''' Element 0 fills the number and element 1 the date code; the result depends on dtImportDate,
    ''' so the date must be set first.
    ''' </summary>
    Private Sub getNumberID()
        Dim number() As String = clsp.getNumberID(BPublic.TypeNumber.NhapTraHang, dtImportDate.Value)
        txtNumID.Text = number(0)
        txtDateID.Text = number(1)
    End Sub

    Private Sub ShowPrintDialog()
        Dim f As New frmPrint_New(sNumberIDOld, sIDOld)
        f.ShowDialog("NhapTraHang")
    End Sub

    Private Sub ClearInfo()
        _tiencoc = 0
        _IsDuyet = False
        fGrid = True
        ' Clears the bound detail list in place, so the grid must be bound to an IList(Of
        ' MPR_ImportDetailReturn); Rows.Refresh then redraws the empty grid.
        CType(Me.grid.DataSource, System.Collections.Generic.IList(Of MPR_ImportDetailReturn)).Clear()
        grid.Rows.Refresh(0)

        chSelectOrder.Checked = False

        txtIDSort.Text = "0"
        txtSID.Text = ""
        txtPurchaseIDchar.Text = ""
        cboTax.SelectedIndex = 0
        txtTotalDiscount.Text = 0
        txtTotalTax.Text = 0
        txtPercent.Text = 0
        txtMPercent.Text = 0
        txtEndTotal.Text = 0

        ''Thong tin tao va bien tap
        txtCreator.Text = ""
        txtEditor.Text = ""
        txtDateCreate.Text = ""
        txtDateEdit.Text = ""
        cboObject.Select()
        txtNumID.SelectAll()
        dtDate.Value = Now()
        chCathe.Checked = False
        chTienmat.Checked = False
        txtMathe.Text = ""
        txtPhicathe.Text = "0"
        ' Keeps the date part of the picker and takes the time from the server: a picker on day D
        ' at 08:00 with server time 14:30:05 becomes D 14:30:05 after the formatted string is
        ' converted back to a Date.
        Dim dt As Date = ngayserver()
        dt = Format(dtImportDate.Value, "yyyy-MM-dd") & " " & Format(dt, "HH:mm:ss")
        dtImportDate.Value = dt
        ' Runs after the date is set because getNumberID reads dtImportDate; debt and the product
        ' selection are then refreshed.
        getNumberID()
        GetDebt()
        SelectProductChange()

    End Sub

    ''' <summary>
    ''' Prepends a select-all row with s_ID "-1", then restores the saved group, or else selects row
    ''' 1 (the first real group) when one exists and the select-all row otherwise.
    ''' </summary>
    Private Sub LoadObjectGroup()
        Dim bUsersBranch As New BObjectGroups
        Me.CboObjectGroup.DisplayMember = "s_Name"
        Me.CboObjectGroup.ValueMember = "s_ID"

        Dim dt As DataTable = bUsersBranch.getListByUser(m_UIDLogin)
        If Not IsNothing(dt) Then
            Dim row As DataRow = dt.NewRow
            row("s_ID") = "-1"
            row("s_ObjectGroup_ID") = m_SelectAll
            row("s_Name") = m_SelectAll
            dt.Rows.InsertAt(row, 0)
        End If
        Me.CboObjectGroup.DataSource = dt
        If Not dt Is Nothing Then
            If My.Settings.cboGroupObjectImportReturn <> "" Then
                ' The saved ID is applied only if a matching row still exists, so a group that has
                ' since disappeared leaves the selection unchanged.
                If dt.Select("s_ID='" & My.Settings.cboGroupObjectImportReturn & "'").Length > 0 Then CboObjectGroup.Value = My.Settings.cboGroupObjectImportReturn
            Else
                If Me.CboObjectGroup.Rows.Count > 1 Then
                    Me.CboObjectGroup.Rows(1).Selected = True
                Else
                    Me.CboObjectGroup.Rows(0).Selected = True
                End If
            End If
        End If
    End Sub
#End Region

#End Region
End Class
