' Runs a product-entry dialog. The ShowDialog overload records the calling form, the mode and the
' default group, shows the form modally, and returns keySelect. On Load, when txtSID is empty, the
' combos and grids get fresh lists and a product code is requested for the group. Copy mode then
' resets the identity fields. Security and SetVersion adjust controls by permission and edition
' flags. Shortcut keys save or unlock editing according to toolbar state, and ClearInfo returns
' the form to a new-record state after a save.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Excel = Microsoft.Office.Interop.Excel
Imports Microsoft.Office.Core
Imports System.Collections.Generic
Imports System.Runtime.InteropServices
Imports Infragistics.Win.UltraWinEditors
Imports TorbeVia.Model
Imports TorbeVia.BLL

Partial Public Class FrmNewProduct
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The fields are set before the base ShowDialog because Load reads showDAL, s_GroupPro and
    ''' _Supplier_ID. A caseType outside 0 to 2 stores no caller reference, and a caller of the
    ''' wrong type for its case makes DirectCast throw. The result is whatever keySelect holds once
    ''' the dialog closes; it starts as an empty string.
    ''' </summary>
    Public Overloads Function ShowDialog(ByVal fEdit As Boolean, ByVal fCaseType As Integer, ByVal frm As System.Windows.Forms.Form, ByVal Group As String, Optional ByVal Supplier_ID As String = "") As String
        _Supplier_ID = Supplier_ID
        showDAL = fEdit
        caseType = fCaseType
        Select Case caseType
            Case 0
                frmNewIP = DirectCast(frm, FrmNewImports)
            Case 1
                frmNewOD = DirectCast(frm, FrmNewOrder)
            Case 2
                frmBG = DirectCast(frm, FrmNewQuote)
        End Select
        s_GroupPro = Group
        ' Blocks until the form closes, so the Return below runs after Load, the key handlers and
        ' FormClosed.
        ShowDialog()
        Return keySelect
    End Function

    Dim mslmau As Double = 0
    Dim msotp As Double = 0
    Dim m_Level As String = ""
    Dim f_from As Boolean = False
    ''' <summary>
    ''' Shown in txtQtyImport on Load, but that box is visible only when the form was built through
    ''' New(Boolean).
    ''' </summary>
    Dim QtyImport As Double = 1
    Dim arrMakeProduct As New List(Of MPR_MakeProduct)
    Public Sub New()
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' The argument is ignored, so any call of this overload sets f_from True. That shows the
    ''' quantity controls and makes ClearInfo move focus.
    ''' </summary>
    Public Sub New(ByVal f As Boolean)
        InitializeComponent()
        f_from = True
    End Sub
    ''' <summary>
    ''' Focus goes to the name box when getProductCode has locked the code box after supplying a
    ''' code.
    ''' </summary>
    Private Sub FrmNewProduct_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        If txtProduct_ID.Enabled = False Then
            txtName.Focus()
        Else
            txtProduct_ID.Focus()
        End If
    End Sub
    Private Sub FrmNewProduct_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing


    End Sub
    ''' <summary>
    ''' ClearMemoryUses runs on every close, including closes started by the save shortcuts.
    ''' </summary>
    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Call ClearMemoryUses()
    End Sub

    ''' <summary>
    ''' Template note with one label per line, separated by vbCr. LoadCombo copies it into
    ''' txtNoteTemp when m_IsSMS is set; ClearInfo copies it when m_IsSMS or m_NXSerial is set.
    ''' </summary>
    Dim m_NoteTemp As String = "Mã sản phẩm: " & vbCr & "Tên sản phẩm: " & vbCr & "Xuất xứ: " & vbCr & "Nhà sản xuất: " & vbCr & "Cấu tạo: " & vbCr & "Đặc tính: " & vbCr & "Công dụng: " & vbCr & "Thời gian bảo hành: " & vbCr & "Nguyên giá: " & vbCr & "%giảm giá: " & vbCr & "Giá giảm: "
    Dim showDAL As Boolean = False
    Dim keySelect As String = ""
    Friend IsCopy As Boolean = False
    Dim caseType As Integer = 0
    Dim s_GroupPro As String = ""
    Dim _Supplier_ID As String = ""
    Private Sub FrmNewProduct_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.Control = True And e.KeyCode = Keys.F1 Then
            OpenHelp(10)
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        ElseIf e.Control Then

            ' Ctrl+H checks f_secE and shows a message when the edit right is missing. F6 below
            ' has no such check and relies on Security having disabled btnEdit.
            If e.KeyCode = Keys.H Then
                If Not f_secE Then
                    ShowMsgMultiLang("Người dùng không được cấp quyền hiệu chỉnh!", 274)
                    Return
                End If
                tbManager.Tools("btnSave").SharedProps.Enabled = True
                tbManager.Tools("btnEdit").SharedProps.Enabled = False
            End If

        End If


        'Luu
        If tbManager.Tools("btnSave").SharedProps.Enabled Then
            ' After a successful SAVE, a new record (txtIDSort "0") is cleared so another can be
            ' entered, and the form stays open unless showDAL is True. An existing record is
            ' cleared and the form closes. The info message appears after any close.
            If e.KeyCode = Keys.F2 Then
                If SAVE() Then
                    If txtIDSort.Text = "0" Then
                        ClearInfo()
                        If showDAL = True Then Me.Close()
                    Else
                        ClearInfo()
                        Me.Close()
                    End If

                    ShowMsgInfoMultiLang("Đã lưu dữ liệu!", 10)

                End If
            End If
        End If
        ' F4 works only when btnSaveClose is visible, which Load sets only for a new record when
        ' showDAL is True.
        If tbManager.Tools("btnSaveClose").SharedProps.Visible Then
            If e.KeyCode = Keys.F4 Then
                If SAVE() Then
                    ClearInfo()
                    txtProduct_ID.Text = ""
                    Me.Close()
                    ShowMsgInfoMultiLang("Đã lưu dữ liệu!", 10)
                End If
            End If
        End If

        'Sua
        If tbManager.Tools("btnEdit").SharedProps.Visible Then

            If tbManager.Tools("btnEdit").SharedProps.Enabled Then
                If e.KeyCode = Keys.F6 Then
                    tbManager.Tools("btnSave").SharedProps.Enabled = True
                    tbManager.Tools("btnEdit").SharedProps.Enabled = False
                End If
            End If


        End If
        'Ngon ngu
        If e.Control Then
            If e.KeyCode = Keys.L Then
                Call FormatLang()
            End If
        End If

    End Sub
    Dim fPageload As Boolean = False
    ''' <summary>
    ''' Order matters here. LoadCombo binds cboGroup before getProductCode reads its active row, and
    ''' the copy branch must run after the new-record branch so its resets win.
    ''' </summary>
    Private Sub FrmNewProduct_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If m_Lang <> 1 Then
            Call LoadLang(m_Lang)
            Label25.Text = TextMultiLang(m_Lang, "Ngày", 1663)

        End If

        SetInfoTitle(Me, "")
        ' The combos, empty grids and default price levels are set up only while txtSID is empty.
        If txtSID.Text = "" Then
            LoadCombo()
            GridUnit.DataSource = New List(Of MPR_Product_Units)
            GridUnitPrice.DataSource = New List(Of MPR_Product_UnitPrices)
            If showDAL = True Then
                tbManager.Tools("btnSaveClose").SharedProps.Visible = True
            End If

            getProductCode()

            If cboGroup.DataSource IsNot Nothing Then
                If s_GroupPro <> "" Then
                    cboGroup.Value = s_GroupPro
                Else
                    ' Row 1 is chosen rather than row 0. For example, with three groups the second
                    ' is selected; with one group nothing is selected.
                    If cboGroup.Rows.Count >= 2 Then
                        cboGroup.Rows(1).Selected = True
                    End If
                End If

            End If

            GridPrice.DataSource = cls.GetLevelDefault
            GridColor.DataSource = New List(Of MPR_Product_Color)
            UltraTabControl1.Tabs("004").Visible = False
            UltraTabControl1.Tabs("005").Visible = False
        End If


        ' Copy mode keeps the loaded values but sets txtIDSort to "0" and blanks txtSID and the
        ' item code. Blanking txtSID first lets getProductCode issue a new code instead of
        ' exiting.
        If IsCopy = True Then
            UltraTabControl1.Tabs("004").Visible = False
            UltraTabControl1.Tabs("005").Visible = False
            tbManager.Tools("btnFirst").SharedProps.Visible = False
            tbManager.Tools("btnPre").SharedProps.Visible = False
            tbManager.Tools("btnNext").SharedProps.Visible = False
            tbManager.Tools("btnLast").SharedProps.Visible = False
            txtIDSort.Text = "0"
            txtItemCode.Text = ""
            txtSID.Text = ""
            getProductCode()
        End If

        ' Security runs after the copy step, so its edit-right check has the last word on btnEdit.
        Security()
        SetVersion()
        txtQtyImport.Text = QtyImport
        lblQtyImport.Visible = f_from
        txtQtyImport.Visible = f_from
        fPageload = True
    End Sub
    ''' <summary>
    ''' Edition "s" hides the end-product, material, stock and price-group controls, forces their
    ''' checkboxes, and fills the tab with the unit group. Edition "p" changes nothing. The SMS flag
    ''' separately shows the level and color controls.
    ''' </summary>
    Private Sub SetVersion()
        If m_sVesion.ToLower = "s" Then
            UltraGroupBox11.Visible = False
            radIsProduct.Checked = True
            chIsEndProduct.Visible = False
            chIsEndProduct.Checked = False
            LinkEndProduct.Visible = False
            chIsMaterial.Checked = True
            chIsMaterial.Visible = False
            chStock.Checked = True
            chStock.Visible = False
            UltraTabControl1.Tabs("002").Text = "Đơn vị phụ"
            Group_Price.Visible = False
            Group_Unit.Dock = DockStyle.Fill
        ElseIf m_sVesion.ToLower = "p" Then
        End If

        linkLevel.Visible = m_IsSMS
        txtLevel.Visible = m_IsSMS

        chkSerial.Visible = m_NXSerial
        If m_IsSMS Then
            GroupTemp.Visible = True
            cboColor.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Does nothing once txtSID holds a value. With an active group row whose value is not "-1",
    ''' the code is requested for that row's s_ProductGroup_ID. An active row with "-1" gets no
    ''' code, and no active row requests with an empty group. An empty result unlocks the code box
    ''' for manual entry.
    ''' </summary>
    Private Sub getProductCode()
        If txtSID.Text <> "" Then
            Exit Sub
        End If
        Dim cls As New BPublic
        Dim strCode As String = ""
        If Not cboGroup.ActiveRow Is Nothing Then
            If cboGroup.Value <> "-1" Then
                strCode = cls.getProductCode(cboGroup.ActiveRow.Cells("s_ProductGroup_ID").Value)
            End If
        Else
            strCode = cls.getProductCode("")
        End If

        If strCode <> "" Then
            txtProduct_ID.Text = strCode
            txtProduct_ID.Enabled = False
            txtName.Focus()
        Else
            txtProduct_ID.Enabled = True
            txtProduct_ID.Focus()
        End If
    End Sub

    Private Sub Security()
        ' Function right 10 supplies the A and U flags. btnEdit is only ever disabled here when U
        ' is False, never re-enabled.
        Dim MFional As MFuncRight = getPermitFunc(m_UIDLogin, 10)
        fSecGiamua = PhanquyenXemgiamua()
        f_SecA = MFional.A
        f_secE = MFional.U
        If f_secE = False Then tbManager.Tools("btnEdit").SharedProps.Enabled = f_secE
        ' Without the purchase-price right, both purchase price boxes are masked and hidden.
        If Not fSecGiamua Then
            txtUnitPurchase.PasswordChar = "*"
            txtUnitPurchase.Visible = False
            txt_fUnitPrice.PasswordChar = "*"
            txt_fUnitPrice.Visible = False
        End If
    End Sub

    Private Sub LoadCombo()
        cboGroup.DisplayMember = "s_Name" : cboGroup.ValueMember = "s_ID"
        ' The value is cleared before binding, and reset to an empty string if binding leaves it
        ' Nothing, so later string comparisons see text.
        cboGroup.Value = ""
        cboGroup.DataSource = cls.getListGroup()
        If cboGroup.Value Is Nothing Then
            cboGroup.Value = ""
        End If
        cboObject.DisplayMember = "s_Name" : cboObject.ValueMember = "s_ID"
        cboObject.DataSource = cls.getListObject
        If _Supplier_ID <> "" Then
            cboObject.Value = _Supplier_ID
        End If


        cboColor.DisplayMember = "s_Name" : cboColor.ValueMember = "s_ID"
        cboColor.DataSource = cls.getListColor
        ' Both color combos select their second row, and only when there is more than one row.
        If cboColor.Rows.Count > 1 Then cboColor.Rows(1).Selected = True

        cboMauSac.DisplayMember = "s_Name" : cboMauSac.ValueMember = "s_ID"
        cboMauSac.DataSource = cls.getListColor
        If cboMauSac.Rows.Count > 1 Then cboMauSac.Rows(1).Selected = True

        cboUnit.DisplayMember = "s_Name" : cboUnit.ValueMember = "s_ID"
        cboUnit.DataSource = cls.getListUnits
        If Not cboUnit.DataSource Is Nothing AndAlso cboUnit.Rows.Count > 0 Then
            cboUnit.Rows(0).Selected = True
        End If

        'Thêm ghi chú mặc định
        If m_IsSMS Then
            txtNoteTemp.Text = m_NoteTemp
        End If
    End Sub
    ''' <summary>
    ''' Grid lists are replaced rather than emptied. Price-level rows are kept with their IDs and
    ''' prices zeroed, and then InitializeRow fires so the shown cells update. txtIDSort "0" marks
    ''' the form as new for the F2 handler, and txtSID is blanked before getProductCode so a fresh
    ''' code is issued.
    ''' </summary>
    Private Sub ClearInfo()
        GridUnit.DataSource = New List(Of MPR_Product_Units)
        Dim arrobj As IList(Of MPR_Product_Units) = GridUnit.DataSource

        GridUnitPrice.DataSource = New List(Of MPR_Product_UnitPrices)

        arrMakeProduct = New List(Of MPR_MakeProduct)

        Dim listPrice As IList(Of MPR_PriceLevel_Detail) = GridPrice.DataSource
        If Not listPrice Is Nothing Then
            For Each item As MPR_PriceLevel_Detail In listPrice
                item.s_ID = ""
                item.s_Product_ID = ""
                item.m_CustomPrice = 0
                item.f_Discount = 0

            Next
            GridPrice.Rows.Refresh(RefreshRow.FireInitializeRow)
        End If

        chValid.Checked = True
        txtIDSort.Text = "0"
        txtSID.Text = ""
        txtProduct_ID.Text = ""
        txtItemCode.Text = ""
        txtName.Text = ""
        txtSName.Text = "" : txtSpecification.Text = "" : txtQuantification.Text = ""
        txtColor.Text = ""
        txtUnitPurchase.Text = 0 : txtMaxInstock.Text = 0 : txtTaxImport.Text = 0 : txtNoteImport.Text = ""
        txtUnitPrice.Text = 0 : txt_fUnitPrice.Text = 0 : txtMinInstock.Text = 0 : txtTaxOrder.Text = 0 : txtNoteOrder.Text = ""

        txtGrossW.Text = 0 : txtHeight.Text = 0 : txtLong.Text = 0 : txtNetW.Text = 0 : txtWidth.Text = 0
        txtDisEmp.Text = "0"
        txtVAt.Text = 0 : chIsTax.Checked = True : txtNOverDate.Text = 0
        radIsProduct.Checked = True
        txtNote.Text = ""
        txtNoteTemp.Text = ""
        chIsMaterial.Checked = True

        'Thêm ghi chú mặc định
        If m_IsSMS OrElse m_NXSerial = True Then
            txtNoteTemp.Text = m_NoteTemp
        End If
        If m_NXSerial = True Then
            chkSerial.Checked = False
        End If

        pic1.Image = Nothing
        getProductCode()

        ' The buy and sell price fields show zero formatted with m_strFormatCur, not a plain 0
        ' like the other numeric boxes.
        txtPriceBuyCL.Text = Format(0, m_strFormatCur)
        txtPriceSaleCL.Text = Format(0, m_strFormatCur)
        GridColor.DataSource = New List(Of MPR_Product_Color)

        ' Focus is moved only for forms built through New(Boolean). It goes to whichever box
        ' getProductCode left enabled.
        If f_from = True Then
            If txtProduct_ID.Enabled = True Then
                txtProduct_ID.Focus()
            Else
                txtName.Focus()
            End If
        End If
    End Sub

End Class
