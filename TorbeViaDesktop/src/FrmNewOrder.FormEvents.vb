' Runs the order-entry form's lifecycle and keyboard handling. Load restores the saved window
' size, calls PageLoad only if it has not run yet, and then selects the object ID given to the
' constructor. PageLoad applies permissions through Security, restores the user's radio choices
' and layout from My.Settings, and binds empty detail lists to the grids. Activated sets the
' starting focus once, and KeyDown maps function keys and Ctrl combinations to focus moves or
' button clicks. FormClosing writes those same choices back to My.Settings only when f_AskSave is
' set, using the same numeric codes that PageLoad reads.
Imports TorbeVia.Model
Imports System.Windows.Forms
Imports System
Imports Infragistics.Win.UltraWinGrid
Imports TorbeVia.BLL
Imports Infragistics.Win.UltraWinEditors
Imports System.IO.Ports
Partial Class FrmNewOrder
    Inherits System.Windows.Forms.Form

#Region "Bien form"

    Dim fChangeObject As Boolean = False
    ''' <summary>
    ''' Read in two places: Security uses it to show or hide the sale-history button, and KeyDown
    ''' uses it to decide whether F10 opens the sale history or focuses cboObject.
    ''' </summary>
    Dim f_ViewHisSale As Boolean = False
    ''' <summary>
    ''' The caller sets this before the form loads. When True, Load shows the save and print buttons
    ''' and hides the title and toolbar, and KeyDown turns on F2 and Ctrl+P for those buttons.
    ''' </summary>
    Public IsViewButtonSAVE As Boolean = False
    ''' <summary>
    ''' Activated compares i_keyEnter with the literal values 0 and 1, not with these members.
    ''' </summary>
    Private Enum Enm_KeyEnter
        Product = 0
        Quantity = 1
    End Enum

#End Region
    ''' <summary>
    ''' Stays Nothing until PageLoad binds it to the toolbar tool, so KeyDown's F11 check depends on
    ''' PageLoad having run first.
    ''' </summary>
    Private WithEvents cboCurrentLayout As Infragistics.Win.UltraWinToolbars.ComboBoxTool

    ''' <summary>
    ''' Load later passes the stored ID to SelectObject, but only when the ID is not empty.
    ''' </summary>
    Public Sub New(ByVal ID As String)
        InitializeComponent()
        s_ID = ID
    End Sub
    ''' <summary>
    ''' Sets the edit flags before showing the form modally. sSelect is returned only after the
    ''' dialog closes.
    ''' </summary>
    Public Overloads Function ShowDialog(ByVal f_Edit As Boolean) As String
        fEdit = f_Edit
        f_select = f_Edit
        ShowDialog()
        Return sSelect
    End Function
    ''' <summary>
    ''' Same as the overload above, but also stores a product discount for the form to use.
    ''' </summary>
    Public Overloads Function ShowDialog(ByVal f_Edit As Boolean, ByVal f_DisPro As Double) As String
        fEdit = f_Edit
        f_select = f_Edit
        f_DiscountProduct = f_DisPro
        ShowDialog()
        Return sSelect
    End Function
    ''' <summary>
    ''' Activation fires every time the form regains focus, so fFucus limits this focus logic to the
    ''' first activation. Barcode mode takes priority over the other cases. A new order (_ID empty)
    ''' focuses an object combo according to i_keyEnter, and an existing order focuses the detail
    ''' grid.
    ''' </summary>
    Private Sub FrmNewOrder_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        If fFucus = False Then
            fFucus = True
            If m_bIsBarcode = False Then
                If _ID = "" Then
                    Select Case i_keyEnter
                        Case 0
                            cboObject.Focus()
                        Case 1
                            cboObjectID.Focus()
                    End Select
                Else
                    grid.Focus()
                End If
            Else
                txtBarcode.Text = ""
                txtBarcode.Focus()
                txtBarcode.SelectAll()
            End If
        End If
    End Sub
    ''' <summary>
    ''' The flag set here lets KeyDown swallow the first Enter after the form gets focus back.
    ''' </summary>
    Private Sub FrmNewImports_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LostFocus
        fLostFocus = True
    End Sub
    Private Sub FrmNewOrder_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.Control = True AndAlso e.KeyCode = Keys.F1 Then
            OpenHelp(30)
        Else
            ' This check is not part of the ElseIf chain below, so Ctrl+Down still goes on to the
            ' checks that follow it.
            If e.Control = True AndAlso e.KeyCode = Keys.Down AndAlso grid.Rows.Count > 0 Then
                FocusQuantityGrid(0)
            End If

            ' Because the chain uses ElseIf, Ctrl+F12 only toggles the test button. It never
            ' reaches the plain F12 check below, which focuses txtPercent.
            If e.Control = True AndAlso e.KeyCode = Keys.F12 Then
                bntTest.Visible = Not bntTest.Visible
            ElseIf e.KeyCode = Keys.Enter Then
                ' Only one Enter is marked handled per focus loss, because the flag is cleared
                ' right away.
                If fLostFocus = True Then
                    e.Handled = True
                    fLostFocus = False
                End If
            ElseIf e.Control = True AndAlso e.KeyCode = Keys.F Then
                txtFind1.Focus()
            Else
                If e.KeyCode = Keys.F9 Then
                    txtBarcode.Focus()
                End If
                If e.KeyCode = Keys.F10 Then
                    If f_ViewHisSale = False Then
                        cboObject.Focus()
                    Else
                        ViewHisSale()
                    End If
                End If
                ' Ctrl+T skips every check in the Else branch below.
                If e.Control = True AndAlso e.KeyCode = Keys.T Then
                    CallIncome()
                Else
                    ' F11 acts only when the default layout (index 0) is selected. It selects cash
                    ' payment and moves to the amount-paid box.
                    If e.KeyCode = Keys.F11 AndAlso cboCurrentLayout.SelectedIndex = 0 Then
                        RPreCash.Checked = True
                        RPayCash.Checked = True
                        txtMoney.Focus()
                    End If
                    If e.KeyCode = Keys.F12 Then
                        txtPercent.Focus()
                    End If
                    ' The print and save shortcuts work only when IsViewButtonSAVE made those
                    ' buttons visible.
                    If IsViewButtonSAVE = True AndAlso e.Control = True AndAlso e.KeyCode = Keys.P Then
                        bntPrint.PerformClick()
                    End If
                    If IsViewButtonSAVE = True AndAlso e.KeyCode = Keys.F2 Then
                        bntSAVE.PerformClick()
                    End If
                    If e.Control = True And e.KeyCode = Keys.L Then
                        FormatLang()
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' The early return follows the visibility that Security set from permission 108, so the
    ''' shortcut cannot get around a hidden button.
    ''' </summary>
    Private Sub CallIncome()
        Try
            If bntIncome.Visible = False Then
                Exit Sub
            End If
            Dim IDObject As String = ""
            ' The customer ID is passed only when the combo holds a value other than "-1".
            ' Otherwise the income form opens with an empty ID.
            If cboObject.Value IsNot Nothing Then
                If cboObject.Value <> "-1" Then
                    IDObject = cboObject.Value
                End If
            End If
            Dim frm As New FrmNewIncome
            Dim id As String = frm.ShowForm("", IDObject, "")
            ' Follow-up runs only if a receipt was created for a chosen customer.
            If id <> "" Then
                If IDObject <> "" Then
                    Thutra()
                    If _ID <> "" Then
                        ' Keeps the order's date part and replaces the time with the server's
                        ' current HH:mm:ss.
                        dtOrderDate.Value = Format(dtOrderDate.Value, "yyyy-MM-dd") & " " & Format(ngayserver(), "HH:mm:ss")
                    End If
                End If
            End If
        Catch ex As Exception
            ShowMsg(ex.Message, "Thông báo")
        End Try
    End Sub
    ''' <summary>
    ''' When f_AskSave is False, the form closes without saving any settings.
    ''' </summary>
    Private Sub FrmNewOrder_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If f_AskSave = False Then
            e.Cancel = False
        Else
            Dim f_Sec As Boolean = f_SecA
            If _ID <> "" Then
                f_Sec = f_SecE
            End If
            ' The debt option is forced on just before ChoosePaymentOrder is stored, so it is
            ' saved as 0 whenever this file's text is exactly "true", "1" or "yes". The match is
            ' case-sensitive and the text is not trimmed.
            If System.IO.File.Exists("DefaultOptDebt_CreateOrder.txt") = True Then
                Dim str As String = System.IO.File.ReadAllText("DefaultOptDebt_CreateOrder.txt")
                If str = "true" Or str = "1" Or str = "yes" Then
                    RDept.Checked = True
                End If
            End If
            ' Stored codes are ID=0, Name=1, and any other choice=2. PageLoad maps 2 back to
            ' RCodeName.
            If RProductID.Checked = True Then
                My.Settings.ChooseviewOrder = 0
            Else
                If RProductName.Checked = True Then
                    My.Settings.ChooseviewOrder = 1
                Else
                    My.Settings.ChooseviewOrder = 2
                End If
            End If
            ' Stored codes are Dept=0, Cash=2, and anything else=1. PageLoad restores 1 as
            ' RPreCash.
            If RDept.Checked = True Then
                My.Settings.ChoosePaymentOrder = 0
            Else
                If RCash.Checked = True Then
                    My.Settings.ChoosePaymentOrder = 2
                Else
                    My.Settings.ChoosePaymentOrder = 1
                End If
            End If
            If cboStore.Value IsNot Nothing Then
                My.Settings.ChooseviewStoreOrder = cboStore.Value
            End If
            If CboObjectGroup.Value IsNot Nothing Then
                My.Settings.GroupObject = CboObjectGroup.Value
            End If
            If cboGroup.Value IsNot Nothing Then
                My.Settings.ChooseviewGroupOrder = cboGroup.Value
            End If
            ''''''''''''''''''''''''''
            ''
            '' Ẩn - hiện Filter Ngành hàng
            '' 
            ''''''''''''''''''''''''''
            My.Settings.NoUseListProduct = chkNoFilterProduct.Checked
            ' Cash and transfer defaults are saved only for new orders, so editing an existing
            ' order never changes them.
            If _ID = "" Then
                My.Settings.CheckOrderTM = chTienmat.Checked
                My.Settings.CheckOrderCK = chChuyenkhoan.Checked
            End If
            If Me.WindowState = FormWindowState.Maximized Then
                My.Settings.M_Order = True
            Else
                My.Settings.M_Order = False
            End If
            ' Load restores this width only when it is above 100.
            My.Settings.W_Order = GroupListProduct.Width
            ''''''''''''''''''''''''''
            ''
            '' Ẩn - hiện ảnh sản phẩm
            '' 
            ''''''''''''''''''''''''''
            My.Settings.ViewImage = ckViewImage.Checked
            '' Ẩn - hiện 3 dòng
            ''''''''''''''''''''''''''''''''''''''''
            My.Settings.Ch2_Order = Ch2.Checked
            ' This must come after every assignment above, or the later values would not be
            ' persisted.
            My.Settings.Save()
            ' Sends character code 12 (form feed) to the open port before closing it.
            If SerialPort1.IsOpen Then
                SerialPort1.Write(Chr(12))
                SerialPort1.Close()
            End If
        End If
    End Sub

    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ClearMemoryUses()
    End Sub

    ''' <summary>
    ''' Public so it can run before the form is shown. It sets fPageLoad as its last step, so Load
    ''' then skips it.
    ''' </summary>
    Public Sub PageLoad()
        fcboObjectID = True
        fcboObjet = True
        SetInfoTitle(Me, "")
        LableBottom.Text = m_strLabelStatusSingle
        LabelCurTotalDiscount.Text = m_SysCur
        LabelCurTax.Text = m_SysCur
        LabelCurPercent.Text = m_SysCur
        LabelCurEndTotal.Text = m_SysCur
        LabelCurMoney.Text = m_SysCur
        LabelCommission.Text = m_SysCur
        LabelCurMoneyBack.Text = m_SysCur
        lblPriceNearest.Text = ""
        SetVersion()
        Security()
        ' With no Case Else, an unknown stored value leaves the radios as designed.
        Select Case My.Settings.ChooseviewOrder
            Case 0
                RProductID.Checked = True
            Case 1
                RProductName.Checked = True
            Case 2
                RCodeName.Checked = True
        End Select
        UltraLabel2.Text = ""
        dtOrderDate.Value = ngayserver()
        txtTotalDiscount.Text = "0"
        txtPercent.Text = "0"
        txtMPercent.Text = "0"
        LoadCombo("")
        Dim str As String
        ' Binds empty lists only when nothing is bound yet, so an order already loaded into the
        ' grid is not replaced.
        If grid.DataSource Is Nothing Then
            grid.DataSource = New List(Of MPR_OrderDetail)
            GridService.DataSource = New List(Of MPR_OrderDetail)
            GridDetailPayment.DataSource = b.getInfoIncomeDetailPayment("")
        End If
        Select Case My.Settings.ChoosePaymentOrder
            Case 0
                RDept.Checked = True
            Case 1
                RPreCash.Checked = True
            Case 2
                RCash.Checked = True
        End Select
        ' This check runs after the saved payment choice is restored, so the file's setting
        ' overrides it.
        If System.IO.File.Exists("DefaultOptDebt_CreateOrder.txt") = True Then
            str = System.IO.File.ReadAllText("DefaultOptDebt_CreateOrder.txt")
            If str = "true" Or str = "1" Or str = "yes" Then
                RDept.Checked = True
            End If
        End If
        ' Price selection is disabled only when GridProduct is bound but has no rows. An unbound
        ' grid leaves it enabled.
        If GridProduct.DataSource IsNot Nothing And GridProduct.Rows.Count = 0 Then
            cboPrice.Enabled = False
        Else
            cboPrice.Enabled = True
        End If
        chkNoFilterProduct.Checked = My.Settings.NoUseListProduct
        lblStore1.Visible = chkNoFilterProduct.Checked
        cboStore1.Visible = chkNoFilterProduct.Checked
        FuncChangePrice()
        If m_CheckInstock = True Then
            T_AddNew.Visible = False
        Else
            T_AddNew.Visible = True
        End If
        SetLabelStatus()
        ckViewImage.Checked = My.Settings.ViewImage
        If ckViewImage.Checked = True Then
            pnImage.Visible = True
        Else
            pnImage.Visible = False
        End If
        ' The cast tool is kept in cboCurrentLayout so that KeyDown can read its SelectedIndex.
        cboCurrentLayout = CType(tbManager.Toolbars("Menu").Tools("cboCurrentLayout"), Infragistics.Win.UltraWinToolbars.ComboBoxTool)
        cboCurrentLayout.SelectedIndex = My.Settings.CurrentLayout
        PanelPayMent.Dock = DockStyle.Left
        fGrid = False
        If mbc.i_Prepayment = True Then
            RDeposit.Enabled = False
        End If
        OpenCustomerDisplay()
        ' Language 1 uses the designer texts as they are. Any other language runs LoadLang.
        If m_Lang <> 1 Then
            LoadLang()
        End If
        fPageLoad = True
    End Sub

    Private Sub FrmNewOrder_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The lower bound stops a zero or tiny stored width from collapsing the product list.
        If My.Settings.W_Order > 100 Then
            GroupListProduct.Width = My.Settings.W_Order
        End If
        If My.Settings.M_Order = True Then
            Me.WindowState = FormWindowState.Maximized
        End If
        ' Both combos share a single AfterCloseUp handler.
        AddHandler cboGroup.AfterCloseUp, AddressOf Ultracombo_AfterCloseUp
        AddHandler cboNVGiao.AfterCloseUp, AddressOf Ultracombo_AfterCloseUp
        Ch2.Checked = My.Settings.Ch2_Order
        PanelGiaBQ.Visible = mbc.ViewPriceBQ
        ChangeLayOutFilter()
        If fPageLoad = False Then
            PageLoad()
        End If
        If s_ID <> "" Then
            SelectObject(s_ID)
        End If
        UltraTabControl2.Focus()
        AddControlKeyDown()
        bntSAVE.Visible = IsViewButtonSAVE
        bntPrint.Visible = IsViewButtonSAVE
        lblTitle.Visible = Not IsViewButtonSAVE
        tbManager.Visible = Not IsViewButtonSAVE
        If My.Settings.lbDiscountOrder IsNot Nothing AndAlso My.Settings.lbDiscountOrder <> "" Then
            lbDiscount.Text = My.Settings.lbDiscountOrder
        End If
    End Sub

    ''' <summary>
    ''' Reads function rights by number: 82 for discount editing, 30 for add/edit, 78 for price
    ''' editing and zero prices, 91 for number fields, 108 for income, cash and transfer, 120 for
    ''' hiding save, and 102 for VAT. Each maps its R, A or U flags onto controls or form flags that
    ''' later code checks.
    ''' </summary>
    Private Sub Security()
        bntHisSale.Visible = f_ViewHisSale
        Dim fRight As MFuncRight = getPermitFunc(m_UIDLogin, 82)
        f_EditDiscount = fRight.R
        f_xuatam = getPermitFuncHide(92).R
        fRight = getPermitFunc(m_UIDLogin, 30)
        f_SecA = fRight.A
        f_SecE = fRight.U
        Dim fList As MFuncList
        If f_SecE = False Then
            tbManager.Tools("btnEdit").SharedProps.Enabled = False
        End If
        fRight = getPermitFunc(m_UIDLogin, 78)
        f_EditPrice = fRight.R
        AllowZero = fRight.A
        f_EditNumber = getPermitFunc(m_UIDLogin, 91).R
        If f_EditNumber = False Then
            txtNumID.Enabled = False
            txtDateID.Enabled = False
        End If
        fRight = getPermitFunc(m_UIDLogin, 108)
        bntIncome.Visible = fRight.A
        f_IsCash = fRight.R
        f_IsTrans = fRight.A
        chTienmat.Enabled = f_IsCash
        chChuyenkhoan.Enabled = f_IsTrans
        dtOrderDate.Enabled = ChangeInvDate()
        cboEmployee.Enabled = ChangeEmpCreateInv()
        LinkEmployee.Enabled = cboEmployee.Enabled
        ' The login is trimmed and lowercased before comparing, so the admin account is never
        ' subject to the function-120 save restriction.
        If m_UIDLogin.Trim().ToLower() <> "admin" Then
            fRight = getPermitFunc(m_UIDLogin, 120)
            If fRight.R = True Then
                tbManager.Tools("btnSaveClose").SharedProps.Visible = False
                tbManager.Tools("btnSaveClose").SharedProps.Enabled = False
                tbManager.Tools("btnSave").SharedProps.Visible = False
                tbManager.Tools("btnSave").SharedProps.Enabled = False
            End If
        End If
        If f_EditDiscount = False Then
            txtPercent.ReadOnly = True
            txtMPercent.ReadOnly = True
        End If
        ' PhanQuyenGiaban is only ever set to True here, and only when function list 148 exists
        ' and is valid.
        fList = (New BFuncList).getInfo(148)
        If fList.ID = 148 AndAlso fList.valid = True Then
            PhanQuyenGiaban = True
        End If
        If m_IsBillVAT = True Then
            fRight = getPermitFunc(m_UIDLogin, 102)
            tbManager.Tools("bntVAT").SharedProps.Visible = fRight.A
        End If
    End Sub

    Private Sub SetVersion()
        ' The comparison ignores case, so "S" also hides tab "002".
        If m_sVesion.ToLower() = "s" Then
            TabProduct.Tabs("002").Visible = False
        End If
    End Sub

    Private Sub LoadLang()
        Dim ctMenu(0) As ContextMenuStrip
        ctMenu(0) = ctMenuProduct
        Dim tbMan(0) As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
        tbMan(0) = tbManager
        clsLang.FormatLang(m_Lang, ctMenu, Nothing, tbMan, Nothing, Nothing, Nothing, Me, Nothing)
        If cboCurrentLayout IsNot Nothing Then
            ' The captions are relabelled only when the layout combo has exactly three items, in
            ' order: default, simple, retail.
            If cboCurrentLayout.ValueList.ValueListItems.Count = 3 Then
                cboCurrentLayout.ValueList.ValueListItems(0).DisplayText = TextMultiLang(m_Lang, "Mặc định", 605)
                cboCurrentLayout.ValueList.ValueListItems(1).DisplayText = TextMultiLang(m_Lang, "Đơn giản", 606)
                cboCurrentLayout.ValueList.ValueListItems(2).DisplayText = TextMultiLang(m_Lang, "Bán lẻ", 1493)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the language editor modelessly, using the same menu and toolbar that LoadLang
    ''' translates.
    ''' </summary>
    Private Sub FormatLang()
        Dim ctMenu() As ContextMenuStrip
        Dim tbMan(0) As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
        ctMenu = New ContextMenuStrip(0) {}
        ctMenu(0) = ctMenuProduct
        tbMan(0) = tbManager
        Dim frm As New FrmFormatLangForm(ctMenu, Nothing, tbMan, Nothing, Nothing, Nothing, Me, Nothing)
        frm.Show()
    End Sub

    Private Sub getNumberID()
        ' The first element fills the number field and the second fills the date-part field, both
        ' derived from the current order date.
        Dim arrNumber() As String = clsp.getNumberID(BPublic.TypeNumber.Order, dtOrderDate.Value)
        txtNumID.Text = arrNumber(0)
        txtDateID.Text = arrNumber(1)
    End Sub

    Private Sub SetLabelStatus()
        Dim sIn As String
        ' The double-click hint and the bottom label appear only when the product list has rows.
        If GridProduct.Rows.Count > 0 Then
            ToolTip1.SetToolTip(GridProduct, TextMultiLang(m_Lang, "Nhấp đôi chuột chọn hàng", 1598))
            LableBottom.Visible = True
        Else
            ToolTip1.SetToolTip(GridProduct, "")
            LableBottom.Visible = False
        End If
        sIn = ""
        If m_Lang <> 1 Then
            sIn = " in "
        Else
            sIn = " trong "
        End If
        ToolTip1.SetToolTip(grid, TextMultiLang(m_Lang, "Chi tiết danh sách hàng", 1577) & sIn & TextMultiLang(m_Lang, "Phiếu xuất hàng bán", 1597))
        ToolTip1.SetToolTip(btnAdd, clsLang.getLang(m_Lang, 1599))
    End Sub

    Private Sub ShowDialogPrint()
        Dim frm As frmPrint_New
        Dim sUserCreate As String
        ' Printing is allowed only when CheckOrderIsIncome accepts the order. For an existing
        ' order, a user without print permission can print it only if they created it, compared
        ' trimmed and case-insensitively.
        If CheckOrderIsIncome(sIDOld, "") = True Then
            If f_SecPrintOrder = False AndAlso _ID <> "" Then
                sUserCreate = b.getUserCreate(sIDOld)
                If sUserCreate.Trim().ToLower() <> m_UIDLogin.Trim().ToLower() Then
                    ShowMsg(m_PhanquyenInphieuxuat, "Thông báo")
                    Exit Sub
                End If
            End If
            frm = New frmPrint_New(sNumberIDOld, sIDOld)
            frm.object_ID = sObjectID
            frm.ShowDialog("ChungTuBanHang")
        End If
    End Sub

    Private Sub ShowColumnChoose()
        If GridProduct.DataSource Is Nothing Then
        End If
    End Sub
End Class
