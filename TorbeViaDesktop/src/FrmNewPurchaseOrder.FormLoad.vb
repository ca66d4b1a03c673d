' Drives the purchase order entry form through construction, modal display, loading, keyboard
' shortcuts, permission gating, closing and price lookups. The constructor stores an ID, and the
' ShowDialog overload sets fEdit before showing the form and returns sSelect once it closes. Load
' restores saved layout, runs PageLoad once (guarded by fPageLoad), then calls SubTotal when a
' downloaded number is set and SelectObject when an ID was passed. FormClosing writes the layout
' and filter choices back to My.Settings. Key handlers route to SAVE, EDIT, ViewReport and
' FormatLang, depending on which toolbar buttons are enabled or visible.
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports System.Data
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Microsoft.Office.Interop

Partial Public Class FrmNewPurchaseOrder
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Price level business object used by ShowPriceLevel; declared WithEvents so its _errorRaise
    ''' event reaches b__errorRaise like the other business objects.
    ''' </summary>
    Friend WithEvents clspl As New BLL.BPriceLevel

    ''' <summary>
    ''' InitializeComponent must run before any control is touched; the ID is only kept here and is
    ''' passed to SelectObject in Load when it is not empty.
    ''' </summary>
    Public Sub New(ByVal ID As String)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        s_ID = ID
    End Sub

    ''' <summary>
    ''' fEdit is set before the modal loop starts so that PageLoad, the key handlers and FormClosing
    ''' see the right mode; sSelect is read only after the dialog has closed.
    ''' </summary>
    Public Overloads Function ShowDialog(ByVal f_Edit As Boolean) As String
        fEdit = f_Edit
        Me.ShowDialog()
        Return sSelect
    End Function
    ''' <summary>
    ''' One shared handler for the error events of six business objects, so every reported error
    ''' shows the same critical message box.
    ''' </summary>
    Sub b__errorRaise(ByVal messege As String) Handles bo._errorRaise, b._errorRaise, bObject._errorRaise, bPro._errorRaise, clsp._errorRaise, clspl._errorRaise
        MsgBox(messege, MsgBoxStyle.Critical)
    End Sub
    ''' <summary>
    ''' Focus goes to cboObjectID on every activation, not only the first one.
    ''' </summary>
    Private Sub FrmNewPurchaseOrder_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        cboObjectID.Focus()
    End Sub
    Private Sub FrmNewPurchaseOrder_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
    End Sub
    ''' <summary>
    ''' The saved group is written only when fEdit is False and a group is chosen, so opening an
    ''' existing order never changes the remembered default group. The list width is stored under
    ''' two setting keys, and Save() persists all values at once.
    ''' </summary>
    Private Sub FrmNewPurchaseOrder_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Me.WindowState = FormWindowState.Maximized Then
            My.Settings.M_OrderPurchase = True
        Else
            My.Settings.M_OrderPurchase = False
        End If
        My.Settings.W_OrderPurchase = Me.GroupListProduct.Width
        My.Settings.Ch2_OrderPurchase = Ch2.Checked
        If fEdit = False Then
            If Not Me.cboGroup.Value Is Nothing Then
                My.Settings.ChooseviewGroupPurchaseOrder = cboGroup.Value
            End If
        End If
        My.Settings.NoUseListProductPurchaseOrder = chkNoFilterProduct.Checked
        My.Settings.wGroupListProduct = Me.GroupListProduct.Width
        My.Settings.Save()
    End Sub
    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ModMain.ClearMemoryUses()
    End Sub
    ''' <summary>
    ''' Ctrl+F1 and Ctrl+F are exclusive branches; every other key runs through a series of
    ''' independent checks, so one key press can match more than one block.
    ''' </summary>
    Private Sub FrmKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        If e.Control = True AndAlso e.KeyCode = Keys.F1 Then
            OpenHelp(29)

        ElseIf e.Control = True AndAlso e.KeyCode = Keys.F Then
            txtFind1.Focus()
        Else
            If e.Control And e.KeyCode = Keys.P Then
                ViewReport()
            End If
            If e.Control And e.KeyCode = Keys.L Then
                FormatLang()
            End If
            ' Save-and-close needs btnSaveClose to be visible; the form clears with ClearInfo(1)
            ' and closes only when SAVE returns True, otherwise it stays open unchanged.
            If e.KeyCode = Keys.F4 And tbManager.Tools.Item("btnSaveClose").SharedProps.Visible = True Then
                Dim ss As Boolean = SAVE()
                If ss = True Then
                    ModMain.ShowMsgInfoMultiLang("Đã lưu dữ liệu!", 10)
                    ClearInfo(1)
                    Me.Close()
                End If
            End If
            ' F6 starts editing only while btnEdit is both enabled and visible; Security disables
            ' it when the user lacks the update right.
            If tbManager.Tools.Item("btnEdit").SharedProps.Enabled = True And tbManager.Tools.Item("btnEdit").SharedProps.Visible = True Then
                If e.KeyCode = Keys.F6 Then
                    EDIT()
                End If
            End If

            If e.KeyCode = Keys.F9 Then
                txtBarcode.Focus()
            End If
            If e.KeyCode = Keys.Escape Then
                Me.Close()
            ElseIf e.KeyCode = Keys.F2 Then
                ' On a new order a successful save clears the form with ClearInfo(0) and keeps it
                ' open for the next entry; when editing, it clears with ClearInfo(1) and closes
                ' the form instead.
                If tbManager.Tools.Item("btnSave").SharedProps.Enabled = True Then
                    If fEdit = False Then
                        Dim ss As Boolean = SAVE()
                        If ss = True Then
                            ModMain.ShowMsgInfo(ModMain.m_MsgSaveSuccess, ModMain.m_MsgCaption)
                            ClearInfo(0)
                        End If
                    Else
                        Dim ss As Boolean = SAVE()
                        If ss = True Then
                            ModMain.ShowMsgInfo(ModMain.m_MsgSaveSuccess, ModMain.m_MsgCaption)
                            ClearInfo(1)
                            Me.Close()
                        End If

                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Security runs first so that the permission flags and control states are set before anything
    ''' else is loaded. Translations load only when m_Lang is not 1.
    ''' </summary>
    Sub PageLoad()
        Security()
        If m_Lang <> 1 Then LoadLang()
        lnkGetHQ.Visible = m_isSendHQ
        Me.Text = ModMain.Formtitle
        Me.Icon = My.Resources.TorbeVia_logo

        Me.BackColor = m_sysColor
        CollapsibleSplitter1.BackColor = m_sysColor
        Label2.BackColor = m_sysColor
        Panel12.BackColor = m_sysColor
        LabelBottom.Text = m_strLabelStatusSingle
        ' Runs only when txtIDSort reads "0" and isCopy is False. If the grid is still unbound,
        ' totals are zeroed, combos are loaded and an empty detail list is bound, but only when no
        ' downloaded number is set; the server date is applied either way.
        If txtIDSort.Text = "0" And isCopy = False Then
            If (grid.DataSource Is Nothing) Then
                If s_NumberDownload = "" Then
                    Me.txtTotalDiscount.Text = "0"
                    Me.txtPercent.Text = "0"
                    Me.txtMPercent.Text = "0"
                End If
                UltraLabel2.Text = ""
                dtOrderDate.Value = ModMain.ngayserver()
                If s_NumberDownload = "" Then
                    LoadCombo()
                    grid.DataSource = New List(Of MPR_PurchaseOrderDetail)
                End If
            End If
            If m_isTrackPurchaseOrder = True Then
                chFinish.Enabled = False
            End If
            Me.LabelCount.Text = TextMultiLang(m_Lang, "Tổng số đơn vị hàng", 1497) & ": 0"
        End If
        f_Show = True

        Me.LabelCurTotalDiscount.Text = m_SysCur
        Me.LabelCurTax.Text = m_SysCur
        Me.LabelCurPercent.Text = m_SysCur
        Me.LabelCurEndTotal.Text = m_SysCur

        SetLabelStatus()

        Me.UltraTabControl2.Focus()
        Me.cboObject.Focus()
        chkNoFilterProduct.Checked = My.Settings.NoUseListProductPurchaseOrder
        ' Marks the form as initialised so Load skips PageLoad when it has already been run.
        fPageLoad = True
    End Sub
    ''' <summary>
    ''' Order matters: window state and width come first, Ch2 is restored before ChangeLayOutFilter
    ''' so the filter layout matches it, then PageLoad, SubTotal and finally SelectObject.
    ''' </summary>
    Private Sub FrmNewPurchaseOrder_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load


        If My.Settings.M_OrderPurchase = True Then
            Me.WindowState = FormWindowState.Maximized
        End If
        ' A saved width of 100 or less, such as the default 0, keeps the designer width instead of
        ' collapsing the product list.
        If My.Settings.W_OrderPurchase > 100 Then
            Me.GroupListProduct.Width = My.Settings.W_OrderPurchase
        End If
        AddHandler cboGroup.KeyUp, AddressOf Ultracombo_KeyUp
        AddHandler cboGroup.AfterCloseUp, AddressOf Ultracombo_AfterCloseUp
        Ch2.Checked = My.Settings.Ch2_OrderPurchase
        ChangeLayOutFilter()
        If fPageLoad = False Then
            PageLoad()
        End If
        If s_NumberDownload <> "" Then
            SubTotal()
        End If
        If s_ID <> "" Then
            SelectObject(s_ID)
        End If
    End Sub
    ''' <summary>
    ''' Copies the logged-in user's rights from ModMain.getPermitFunc into form flags and control
    ''' states; each numeric code is a function ID passed unchanged. For code 29, A feeds f_SecA and
    ''' U feeds f_SecE.
    ''' </summary>
    Private Sub Security()
        f_EditPrice = ModMain.getPermitFunc(ModMain.m_UIDLogin, 78).R
        f_EditDiscount = ModMain.getPermitFunc(ModMain.m_UIDLogin, 82).R

        Dim rs4 As MFuncRight = ModMain.getPermitFunc(ModMain.m_UIDLogin, 79)
        f_Secin = rs4.R
        Dim rs As MFuncRight = ModMain.getPermitFunc(ModMain.m_UIDLogin, 29)

        Dim rs2 As MFuncRight = ModMain.getPermitFunc(ModMain.m_UIDLogin, 91)
        ' Without the R right for code 91, txtNumID and txtDateID stay disabled.
        If rs2.R = False Then
            Me.txtNumID.Enabled = False
            Me.txtDateID.Enabled = False
        End If
        f_SecA = rs.A
        f_SecE = rs.U
        If f_SecE = False Then
            Me.tbManager.Tools.Item("btnEdit").SharedProps.Enabled = False
        End If
        Me.chkinspect.Enabled = f_Secin
        Me.dtOrderDate.Enabled = ModMain.ChangeInvDate
        Me.cboEmployee.Enabled = ModMain.ChangeEmpCreateInv
        Me.LinkEmployee.Enabled = Me.cboEmployee.Enabled
        txtdatcoc.Enabled = ModMain.getPermitFunc(ModMain.m_UIDLogin, 32).A
    End Sub
    ''' <summary>
    ''' Applies stored translations to the product context menu, the toolbar manager and the form
    ''' itself.
    ''' </summary>
    Private Sub LoadLang()
        ModMain.clsLang.FormatLang(ModMain.m_Lang, New ContextMenuStrip() {Me.ctMenuProduct}, Nothing, New UltraWinToolbars.UltraToolbarsManager() {tbManager}, Nothing, Nothing, Nothing, Me, Nothing)
    End Sub
    ''' <summary>
    ''' Opens a non-modal editor (Ctrl+L) over the same controls that LoadLang translates.
    ''' </summary>
    Private Sub FormatLang()
        Dim tbs As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager() = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager() {tbManager}
        Dim ctMenu As FrmFormatLangForm = New FrmFormatLangForm(New ContextMenuStrip() {ctMenuProduct}, Nothing, tbs, Nothing, Nothing, Nothing, Me, Nothing)
        ctMenu.Show()
    End Sub
    ''' <summary>
    ''' When txtSID is set, the date stored for that order is checked first, then the date in
    ''' dtOrderDate. This way a True result from clsp.CheckCloseBook for either the old date or the
    ''' new date is caught.
    ''' </summary>
    Private Function CheckCloseBook() As Boolean
        If Me.txtSID.Text <> "" Then
            If clsp.CheckCloseBook(BPublic.TypeNumber.PurchaseOrder, b.getDate_Purchase(Me.txtSID.Text), ModMain.m_UIDLogin) = True Then
                Return True
            End If
        End If
        Return clsp.CheckCloseBook(BPublic.TypeNumber.PurchaseOrder, Me.dtOrderDate.Value, ModMain.m_UIDLogin)
    End Function
    ''' <summary>
    ''' LabelBottom and the product grid tooltip appear only when GridProduct has rows. For
    ''' languages other than 1, the fixed Vietnamese tooltips are replaced with translations.
    ''' </summary>
    Private Sub SetLabelStatus()
        If GridProduct.Rows.Count > 0 Then
            ToolTip1.SetToolTip(Me.GridProduct, ModMain.m_strChooseProductTip)
            If m_Lang <> 1 Then ToolTip1.SetToolTip(Me.GridProduct, clsLang.getLang(m_Lang, 1598))
            Me.LabelBottom.Visible = True
        Else
            ToolTip1.SetToolTip(Me.GridProduct, "")
            Me.LabelBottom.Visible = False
        End If
        ToolTip1.SetToolTip(Me.grid, "Chi tiết danh sách hàng trong Đặt hàng bán")
        ToolTip1.SetToolTip(Me.btnAdd, "Thêm vào danh sách hàng chọn")

        If m_Lang <> 1 Then
            ToolTip1.SetToolTip(Me.grid, clsLang.getLang(m_Lang, 1577) & " in " & clsLang.getLang(m_Lang, 1602))
            ToolTip1.SetToolTip(Me.btnAdd, clsLang.getLang(m_Lang, 1603))
        End If
    End Sub
    ''' <summary>
    ''' Needs sNumberIDOld or sIDOld, set by a prior save or load. The text file is read relative to
    ''' the current directory, while the report path uses Application.StartupPath.
    ''' </summary>
    Private Sub ViewReport()
        If sNumberIDOld = "" And sIDOld = "" Then
            ModMain.ShowMsgMultiLang("Không có thông tin !", 327)
            Exit Sub
        End If
        If IO.File.Exists("PrintPurchaseOrder.txt") = True Then
            Dim isShowView As Boolean = False
            Dim ss As String = IO.File.ReadAllText("PrintPurchaseOrder.txt").Trim.ToLower
            ' The file content is trimmed and lower-cased, so " TRUE " or "Yes" prints directly;
            ' any other content, including an empty file, opens the FrmReport preview instead.
            If ss = "1" Or ss = "true" Or ss = "yes" Then
                isShowView = True
            End If
            Dim [myclass] As New ClsReport
            Dim namerp As String
            namerp = Application.StartupPath & "\Reports\NghiepVu\BanHang\DonDatHang\rptPurchaseOrder.rpt"
            Dim rp As CrystalDecisions.CrystalReports.Engine.ReportDocument = [myclass].InitReport(namerp, True)
            ' A report that fails to load ends the method silently, without any message.
            If rp Is Nothing Then
                Exit Sub
            End If
            [myclass].SetParameter(rp, ModMain.m_CompanyName.ToUpper, ModMain.m_CompanyAddress, ModMain.mbc.s_SysCur, ModMain.mbc.i_FormatNum, ModMain.mbc.i_FormatCur, sIDOld)
            If isShowView = True Then
                ' Prints one copy, then closes and disposes the report, because nothing else holds
                ' a reference to it.
                rp.PrintToPrinter(1, False, 0, 0)
                rp.Close()
                rp.Dispose()
            Else
                Dim FrmReport As New FrmReport
                FrmReport.rpt.ReportSource = rp
                FrmReport.Show()
            End If
        Else
            ' When the settings file does not exist, the generic print dialog is opened with the
            ' "DonDatHang" key.
            Dim frm As New frmPrint_New(sNumberIDOld, sIDOld)
            frm.ShowDialog("DonDatHang")
        End If
    End Sub
    ''' <summary>
    ''' Editing is refused when b.CheckInput returns True for the order. Otherwise Save is enabled,
    ''' Edit is disabled and fEdit is set, so a later F2 takes the edit path (ClearInfo(1) and
    ''' close).
    ''' </summary>
    Private Sub EDIT()
        If b.CheckInput(Me.txtSID.Text, "") = True Then
            ModMain.ShowMsgMultiLang("Phiếu này đã xuất hàng không được hiệu chỉnh !", 552)
        Else
            tbManager.Tools.Item("btnSave").SharedProps.Enabled = True
            tbManager.Tools.Item("btnEdit").SharedProps.Enabled = False
            fEdit = True

        End If
    End Sub

    Private Sub GiaGanNhat(ByVal Product_ID As String)
        ' An empty ID falls back to the active product row. With no active row, the lookup runs
        ' with "" as the product ID.
        If Product_ID = "" Then
            Dim rowPro As UltraGridRow = Me.GridProduct.ActiveRow
            If Not rowPro Is Nothing AndAlso rowPro.Index <> -1 Then
                Product_ID = rowPro.Cells("s_ID").Value.ToString
            End If
        End If
        Dim Obj As String = ""
        If Not Me.cboObject.Value Is Nothing Then
            Obj = CStr(Me.cboObject.Value)
        End If

        ' The label text comes back from bo.Load_PriceNear, which also receives the _dtNear,
        ' _PriceNear, _DisNear and _QtyNear fields.
        lblPriceNearest.Text = bo.Load_PriceNear(Product_ID, Obj, ModMain.m_strFormatCur, ModMain.m_SysCur, _dtNear, _PriceNear, _DisNear, _QtyNear, 0)
    End Sub

    ''' <summary>
    ''' Works from the product in ProID, or from the active GridProduct row when ProID is empty (and
    ''' exits if that grid is unbound). The customer group and ID come from the active cboObject
    ''' row, with "" when none is selected.
    ''' </summary>
    Private Sub ShowPriceLevel(Optional ByVal ProID As String = "")
        Dim sObjGrID As String = ""
        Dim sObjID As String = ""
        Dim s_ProID As String = ""
        Dim gr As UltraGridRow
        If ProID = "" Then
            gr = GridProduct.ActiveRow

            If Me.GridProduct.DataSource Is Nothing Then
                Exit Sub
            End If

            If Not gr Is Nothing AndAlso gr.Index <> -1 Then
                s_ProID = ModMain.IsNull(gr.Cells("s_ID").Value, "")
            End If
        Else
            s_ProID = ProID
        End If

        gr = Me.cboObject.ActiveRow
        If Not gr Is Nothing AndAlso gr.Index <> -1 Then
            sObjGrID = ModMain.IsNull(gr.Cells("s_ObjectGroup_ID").Value, "")
            sObjID = ModMain.IsNull(gr.Cells("s_ID").Value, "")
        End If
        Dim dt As DataTable = Nothing
        Dim chkLevel As Boolean = False
        ' Flags are tested in a fixed order of priority. Example: b_ApplyPrice True,
        ' b_PriceObGroup False and b_PriceLevel_Order True query TheoPhieuXuat with sObjID and set
        ' chkLevel; with b_ApplyPrice False, KhongApDung is always used.
        If ModMain.mbc.b_ApplyPrice = True Then
            With ModMain.mbc
                If .b_PriceObGroup = True Then
                    dt = clspl.getPrice_Case(sObjGrID, s_ProID, BLL.BPriceLevel.CauHinhMucGia.TheoNhomKhachHang, bExistsPriceLevel)
                ElseIf .b_PriceLevel_Order = True Then
                    dt = clspl.getPrice_Case(sObjID, s_ProID, BLL.BPriceLevel.CauHinhMucGia.TheoPhieuXuat, bExistsPriceLevel)
                    chkLevel = True
                ElseIf .b_PriceObject = True Then
                    dt = clspl.getPrice_Case(sObjID, s_ProID, BLL.BPriceLevel.CauHinhMucGia.TheoKhachHang, bExistsPriceLevel)
                Else
                    dt = clspl.getPrice_Case(sObjID, s_ProID, BLL.BPriceLevel.CauHinhMucGia.TheoHangHoa, bExistsPriceLevel)
                End If
            End With
        Else
            dt = clspl.getPrice_Case(sObjID, s_ProID, BLL.BPriceLevel.CauHinhMucGia.KhongApDung, bExistsPriceLevel)
        End If
        ' A null table leaves cboPrice untouched and also skips the fChangeObject reset at the
        ' end.
        If dt Is Nothing Then Exit Sub

        ' Outside the per-order level mode, the combo binds to Price, shows only the Price and
        ' Level_Name columns right-aligned in currency format, and activates the first row.
        If chkLevel = False Then
            Me.cboPrice.DisplayMember = "Price"
            Me.cboPrice.ValueMember = "Price"
            Me.cboPrice.DataSource = dt
            For i As Integer = 0 To Me.cboPrice.DisplayLayout.Bands(0).Columns.Count - 1
                If Me.cboPrice.DisplayLayout.Bands(0).Columns(i).Key.ToLower <> "price" And Me.cboPrice.DisplayLayout.Bands(0).Columns(i).Key.ToLower <> "Level_Name".ToLower Then
                    Me.cboPrice.DisplayLayout.Bands(0).Columns(i).Hidden = True
                Else
                    Me.cboPrice.DisplayLayout.Bands(0).Columns(i).Format = ModMain.m_strFormatCur
                    Me.cboPrice.DisplayLayout.Bands(0).Columns(i).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                End If
            Next
            If dt.Rows.Count > 0 Then
                Me.cboPrice.Rows(0).Activated = True
            End If
        Else
            ' Level mode binds to Level_ID and shows names and notes on multiple lines. The
            ' previously active index is kept when it is still in range after rebinding; for
            ' example, index 2 survives a three-row table but falls back to row 0 on a two-row
            ' one.
            Dim ind As Integer = -1
            If Not Me.cboPrice.ActiveRow Is Nothing Then
                ind = Me.cboPrice.ActiveRow.Index
            End If
            Me.cboPrice.DisplayMember = "Level_Name"
            Me.cboPrice.ValueMember = "Level_ID"
            Me.cboPrice.DataSource = dt
            Me.cboPrice.DisplayLayout.Bands(0).Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Free
            For i As Integer = 0 To Me.cboPrice.DisplayLayout.Bands(0).Columns.Count - 1
                If Me.cboPrice.DisplayLayout.Bands(0).Columns(i).Key.ToLower <> "level_name" And Me.cboPrice.DisplayLayout.Bands(0).Columns(i).Key.ToLower <> "note" Then
                    Me.cboPrice.DisplayLayout.Bands(0).Columns(i).Hidden = True
                End If
                Me.cboPrice.DisplayLayout.Bands(0).Columns(i).CellMultiLine = Infragistics.Win.DefaultableBoolean.True
            Next

            If ind <> -1 AndAlso ind < Me.cboPrice.Rows.Count Then
                Me.cboPrice.Rows(ind).Activated = True
            ElseIf dt.Rows.Count > 0 Then
                Me.cboPrice.Rows(0).Activated = True
            End If
        End If

        fChangeObject = False
    End Sub


End Class
