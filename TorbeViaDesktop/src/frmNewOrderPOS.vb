' A modal point-of-sale order form. ShowForm sets the edit flags and then opens the dialog, so
' frm_Load reads them. Load applies grid formatting from ConfigPOS.txt; for a non-edit session it
' also applies permissions, and for an empty mTemp it starts a new order and fills the store, tax,
' group and product lists. Function keys route to the same button handlers as clicks. Closing
' offers a temporary save while the order grid has rows, then releases the serial port and saves
' the product panel width.
Imports TorbeVia.BLL

Imports TorbeVia.Model
Imports System.Drawing.Printing
Imports Infragistics.Win

Imports System.Windows.Forms
Partial Public Class frmNewOrderPOS
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Both flags take the same argument before ShowDialog, so frm_Load sees fEdit. When it is
    ''' True, Load skips permissions and new-order setup. The result is whatever strSelect holds
    ''' once the dialog has closed.
    ''' </summary>
    Public Function ShowForm(ByVal SaveAndClose As Boolean) As String

        fSaveAndClose = SaveAndClose
        fEdit = SaveAndClose
        Me.ShowDialog()
        Return strSelect
    End Function


    Private Sub Frm_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ClearMemoryUses()
    End Sub

    ''' <summary>
    ''' One handler serves the _errorRaise events of six objects and shows each message in a
    ''' critical message box.
    ''' </summary>
    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise, clspl._errorRaise, bob._errorRaise, clsp._errorRaise, bCard._errorRaise, bPro._errorRaise
        MsgBox(messege, MsgBoxStyle.Critical)
    End Sub

    ''' <summary>
    ''' Focus returns to the barcode box on every activation, including return from child dialogs
    ''' such as frmFindObject.
    ''' </summary>
    Private Sub frmNewOrderPOS_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        txtBarcode.Focus()
    End Sub

    ''' <summary>
    ''' The Select Case below checks only KeyCode. Any Ctrl combination other than F1, P and F
    ''' therefore falls through to it, so Ctrl+F2 acts like F2.
    ''' </summary>
    Private Sub frm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.Control AndAlso e.KeyCode = Keys.F1 Then
            OpenHelp(30)
        Else
            If e.Control Then

                If e.KeyCode = Keys.P Then
                    ' With no preOrderId there is nothing to reprint. The sub exits so Ctrl+P
                    ' never reaches the function-key mapping.
                    If preOrderId = "" Then Exit Sub
                    PrintOrder(preOrderId, False)
                    Exit Sub
                End If
            End If
            If e.Control AndAlso e.KeyCode = Keys.F Then ' Tim trong ds
                txtFind1.Focus()
            Else
                ' PerformClick runs the buttons' own Click handlers, so each shortcut behaves
                ' exactly like clicking that button.
                Select Case e.KeyCode
                    Case Keys.F1
                        ChonHanghoa()
                    Case Keys.F2
                        btnPayment.PerformClick()
                    Case Keys.F3
                        btnSavePrint.PerformClick()
                    Case Keys.F4
                        btnSaveTemp.PerformClick()
                    Case Keys.F5
                        txtBarcode.Focus()
                        txtBarcode.SelectAll()
                    Case Keys.F6
                        loadListObject()

                    ' Runs AddAllDiscount_Service, then shows the second tab page (index 1).
                    Case Keys.F7 'Dich vu
                        AddAllDiscount_Service()
                        Me.TabControl1.SelectedTab = Me.TabControl1.TabPages(1)
                    Case Keys.F8
                        txtPhone.Focus()
                        txtPhone.SelectAll()

                    Case Keys.F9
                        If txtCardNo.Enabled Then txtCardNo.Focus()

                    Case Keys.F10
                        btnOrderTempList.PerformClick()
                    Case Keys.F11
                        FocusGrid("s_Unit")
                    Case Keys.F12
                        FocusGrid("f_Quantity")
                End Select
            End If
        End If
    End Sub

    Private Sub frmNewOrderPOS_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' When f_AskSave is False the sub returns at once. This skips the save prompt, closing the
        ' serial port and storing the panel width.
        If Not f_AskSave Then
            e.Cancel = False
            Exit Sub
        End If
        ' Yes saves temporarily and clears the form, but a failed save keeps the form open. Cancel
        ' keeps it open. No closes without saving or clearing.
        If grid.Rows.Count > 0 Then
            Dim ms As DialogResult = ShowMsgYesNoCancel(m_MsgAskSaveBeforeExit, m_MsgCaption)
            If ms = Windows.Forms.DialogResult.Yes Then
                If SAVEtmp() Then
                    ClearInfo()

                Else
                    e.Cancel = True
                    Exit Sub
                End If

            ElseIf ms = Windows.Forms.DialogResult.Cancel Then
                e.Cancel = True
                Exit Sub
            End If

        End If


        ' If the port is open, character code 12 is written to it and the port is closed before
        ' the form goes away.
        If SerialPort1.IsOpen Then
            SerialPort1.Write(Chr(12))
            SerialPort1.Close()
        End If


        e.Cancel = False


        ' frm_Load restores this width on the next open, but only when the stored value is
        ' nonzero.
        My.Settings.SizeGridProduct = Me.grpListPro.Width
        My.Settings.Save()
    End Sub
    ''' <summary>
    ''' Returns False when the user picks Cancel or the temporary save fails. An empty grid returns True without asking.
    ''' </summary>
    Public Function checkBeforeExit() As Boolean
        ' Uses the same prompt as FormClosing, but here No also calls ClearInfo. Any answer other
        ' than Yes, No or Cancel falls through to True.
        If grid.Rows.Count > 0 Then
            Dim ms As DialogResult = ShowMsgYesNoCancel(m_MsgAskSaveBeforeExit, m_MsgCaption)
            Select Case ms
                Case Windows.Forms.DialogResult.Yes
                    Return SAVEtmp()
                Case Windows.Forms.DialogResult.No
                    ClearInfo()
                    Return True
                Case Windows.Forms.DialogResult.Cancel
                    Return False
            End Select

        End If

        Return True
    End Function

    ''' <summary>
    ''' -1 and "" mean unset. Row height is applied alone, while the font needs both a name and a
    ''' size. For example, a file with only FontName leaves the font untouched.
    ''' </summary>
    Private Sub FormatSizeGrid(ByVal gr As Infragistics.Win.UltraWinGrid.UltraGrid)
        If _RowHeight <> -1 Then
            gr.DisplayLayout.Override.DefaultRowHeight = _RowHeight
        End If
        If _fontName <> "" AndAlso _FontSize <> -1 Then
            ' The font is set on the grid and also on the cell and active-cell appearances, so the
            ' cells themselves use it.
            Dim f As Font = New Font(_fontName, CType(_FontSize, Single), FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
            gr.Font = f
            gr.DisplayLayout.Override.ActiveCellAppearance.FontData.Name = _fontName
            gr.DisplayLayout.Override.ActiveCellAppearance.FontData.SizeInPoints = CType(_FontSize, Single)

            gr.DisplayLayout.Override.CellAppearance.FontData.Name = _fontName
            gr.DisplayLayout.Override.CellAppearance.FontData.SizeInPoints = CType(_FontSize, Single)

        End If
    End Sub
    Private Sub frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetInfoTitle(Me, "")
        ' The file is looked up by relative path. Each line is split on ":", and lines without
        ' exactly two parts are skipped, so "FontName:A:B" is ignored. Keys are trimmed and
        ' compared case-insensitively, and a non-numeric size keeps its default.
        If System.IO.File.Exists("ConfigPOS.txt") Then
            Dim lis() As String = System.IO.File.ReadAllLines("ConfigPOS.txt")
            For Each s As String In lis
                Dim ar() As String = s.Split(":")
                If ar.Length = 2 Then
                    Select Case ar(0).Trim.ToLower
                        Case "RowHeight".ToLower
                            If IsNumeric(ar(1)) Then
                                _RowHeight = CType(ar(1), Integer)
                            End If
                        Case "FontName".ToLower
                            _fontName = ar(1)
                        Case "FontSize".ToLower
                            If IsNumeric(ar(1)) Then
                                _FontSize = CType(ar(1), Double)
                            End If

                    End Select
                End If
            Next
            ' The three grids are formatted only when the config file exists.
            FormatSizeGrid(grid)
            FormatSizeGrid(GridProduct)
            FormatSizeGrid(GridService)
        End If

        If Not fEdit Then
            Security()
            ' An empty mTemp.s_ID marks a new order, which gets counters, the server date, the
            ' system currency with its exchange rate, and a fresh number.
            If mTemp.s_ID = "" Then
                sttPhieuXBH = 9999999
                sttPhieuTam = b.getOrdinalTemp()

                mTemp.dt_OrderDate = ngayserver()
                mTemp.CurrPayment = m_SysCur
                mTemp.m_Exchange = getExchangeCurr(m_SysCur)
                dtOrderDate.Value = mTemp.dt_OrderDate
                Dim r() As String = clsp.getNumberID(BPublic.TypeNumber.SO_Pre, mTemp.dt_OrderDate)
                ' The two parts from getNumberID are joined with a hyphen, so {"A","12"} gives
                ' "A-12".
                mTemp.s_Order_ID = r(0) & "-" & r(1)

                LoadCombo()
            End If


            ' Empty typed lists are bound so the grids have an MPR_OrderDetail source before any
            ' line is added.
            If grid.DataSource Is Nothing Then
                grid.DataSource = New List(Of MPR_OrderDetail)
            End If
            If GridService.DataSource Is Nothing Then
                GridService.DataSource = New List(Of MPR_OrderDetail)
            End If
            txtCreator.Text = m_UIDLogin
            ' The creation time uses a 12-hour clock with an AM/PM marker.
            txtDateCreate.Text = dtOrderDate.Value.ToString("dd/MM/yyyy hh:mm tt")
        End If
        txtCard2.Enabled = chQuetThe.Checked
        If My.Settings.SizeGridProduct <> 0 Then grpListPro.Width = My.Settings.SizeGridProduct
        fPageLoad = True

        txtBarcode.Focus()
        OpenCustomerDisplay()

        txtCard.Visible = False
    End Sub

    ''' <summary>
    ''' Rights are read by function number. Function 30 gives add and update, and the R flags of 78,
    ''' 82 and 92 give price editing, discount editing and f_xuatam. The A flag of 11 gives customer
    ''' entry. Fields made read-only are tinted a pale yellow (255, 255, 192).
    ''' </summary>
    Private Sub Security()

        Dim f As MFuncRight = getPermitFunc(m_UIDLogin, 30)
        f_SecA = f.A
        f_SecE = f.U

        Dim fDetail As MFuncRight = getPermitFunc(m_UIDLogin, 78)
        f_EditPrice = fDetail.R
        f_EditDiscount = getPermitFunc(m_UIDLogin, 82).R
        txtPercent.ReadOnly = Not f_EditDiscount
        txtMPercent.ReadOnly = Not f_EditDiscount
        f_xuatam = getPermitFunc(m_UIDLogin, 92).R
        If Not f_EditDiscount Then
            txtPercent.Appearance.BackColor = Color.FromArgb(255, 255, 192)
            txtMPercent.Appearance.BackColor = Color.FromArgb(255, 255, 192)
        End If

        'Them moi Doi tac
        f_AddCustomer = getPermitFunc(m_UIDLogin, 11).A
        txtObject.ReadOnly = Not f_AddCustomer
        txtAddress.ReadOnly = Not f_AddCustomer
        txtPhone.ReadOnly = Not f_AddCustomer
        If txtObject.ReadOnly Then
            txtObject.Appearance.BackColor = Color.FromArgb(255, 255, 192)
            txtAddress.Appearance.BackColor = Color.FromArgb(255, 255, 192)
            txtPhone.Appearance.BackColor = Color.FromArgb(255, 255, 192)
        End If


        ' ChangeInvDate is called once for each control. The navigation buttons below are made
        ' visible whatever the rights.
        chNgayLap.Enabled = ChangeInvDate()
        dtOrderDate.Enabled = ChangeInvDate()

        btnNext.Visible = True
        btnPre.Visible = True
        btnFirst.Visible = True
        btnLast.Visible = True

    End Sub
    ''' <summary>
    ''' frmFindObject opens prefilled with the current name and phone. An empty result changes
    ''' nothing, and a loaded object with an empty s_ID is not applied.
    ''' </summary>
    Private Sub loadListObject()
        Dim f As New frmFindObject
        Dim strID As String = f.ShowForm(txtObject.Text, txtPhone.Text)

        If strID <> "" Then
            mObj = bob.getInfo(strID, False)
            If mObj.s_ID <> "" Then setInfoObject(mObj)

            txtBarcode.Focus()
        End If
    End Sub

    Public Sub setInfoObject(ByVal m As TorbeVia.Model.MLS_Objects)
        ' mTemp is created here if needed, so this can run before any order exists.
        If mTemp Is Nothing Then mTemp = New TorbeVia.Model.MLS_Order()

        mTemp.s_ObjectID = m.s_ID
        mTemp.NhomKhachHang = m.s_ObjectGroup_ID
        txtObject.Text = m.s_Name
        txtAddress.Text = m.s_Address
        txtPhone.Text = m.s_Phone1

        chQuetThe.Checked = True
        ' The name, address and phone boxes are locked only for an object with an ID. An object
        ' without one leaves them as they were.
        If m.s_ID <> "" Then
            txtObject.Enabled = False
            txtAddress.Enabled = False
            txtPhone.Enabled = False
        End If

        txtCardNo.Text = m.Mathe
        ' A valid card type with a nonzero fDis sets iLockDis to 1 and copies the discount into
        ' txtPercent. A valid type with zero discount leaves the percent alone. An invalid card
        ' clears the card number.
        If m.Mathe <> "" Then

            Dim mTheLoai As M_Loaithe = bCard.getInfoLoaithe2(m.Mathe)

            If mTheLoai.Valid Then
                If mTheLoai.fDis <> 0 Then
                    iLockDis = 1
                    txtPercent.Text = mTheLoai.fDis
                End If
            Else
                txtCardNo.Text = ""
            End If
        End If
    End Sub

    ''' <summary>
    ''' A first row with an empty s_ID and the m_SelectAll caption is inserted and activated.
    ''' LoadProduct then passes that empty ID on as the group.
    ''' </summary>
    Private Sub LoadGroup()
        Dim cls As New TorbeVia.BLL.BProductGroup
        Dim dt As DataTable = cls.getList
        If Not IsNothing(dt) Then
            Dim row As DataRow = dt.NewRow
            row.Item("s_ID") = ""
            row.Item("s_Name") = m_SelectAll
            dt.Rows.InsertAt(row, 0)
            cboGroup.ValueMember = "s_ID"
            cboGroup.DisplayMember = "s_Name"
            cboGroup.DataSource = dt
            cboGroup.Rows(0).Activate()
        End If
    End Sub
    ''' <summary>
    ''' A Nothing combo value becomes "" before it is passed to DanhSachHangHoa.
    ''' </summary>
    Private Sub LoadProduct()
        Dim s As String = ""
        If Not cboGroup.Value Is Nothing Then s = cboGroup.Value

        Dim dtPro As DataTable = DanhSachHangHoa(s, OptionAddOrNew.None, cboStore.Value, m_CheckInstock, False, "", False, False, False)
        GridProduct.DataSource = dtPro
    End Sub

    ''' <summary>
    ''' Store choice order: m_StoreDefault if it is in the list; otherwise the saved
    ''' ChooseviewStoreOrder if it is in the list; otherwise the first row. Quotes are doubled so
    ''' the IDs stay valid inside DataTable.Select filters.
    ''' </summary>
    Private Sub LoadCombo()
        cboStore.DisplayMember = "s_Name"
        cboStore.ValueMember = "s_ID"
        Dim dt As DataTable = getListStoreForUser()
        cboStore.DataSource = dt
        If m_StoreDefault = "" Then


            If My.Settings.ChooseviewStoreOrder Is Nothing OrElse My.Settings.ChooseviewStoreOrder = "" Then
                If cboStore.Rows.Count > 0 Then cboStore.Rows(0).Selected = True
            Else
                Dim r() As DataRow = dt.Select("s_ID='" & My.Settings.ChooseviewStoreOrder.ToString.Replace("'", "''") & "'")
                If r.Length = 0 Then
                    If cboStore.Rows.Count > 0 Then cboStore.Rows(0).Selected = True
                Else
                    cboStore.Value = My.Settings.ChooseviewStoreOrder
                End If
            End If


        Else
            Dim r() As DataRow = dt.Select("s_ID='" & m_StoreDefault.Replace("'", "''") & "'")
            If r.Length > 0 Then
                cboStore.Value = m_StoreDefault
            Else
                If cboStore.Rows.Count > 0 Then cboStore.Rows(0).Activated = True
            End If
        End If

        ' The tax list is fixed at six rates, with "0" selected by default.
        cboTax.Items.Clear()
        cboTax.Items.Add("0")
        cboTax.Items.Add("5")
        cboTax.Items.Add("8")
        cboTax.Items.Add("10")
        cboTax.Items.Add("15")
        cboTax.Items.Add("20")
        cboTax.SelectedIndex = 0
        ' LoadGroup runs before LoadProduct because LoadProduct reads cboGroup.Value.
        LoadGroup()
        LoadProduct()
        bob.Add_KVL()

    End Sub
    ''' <summary>
    ''' Panel4 is enabled or disabled as a whole, together with every control it contains.
    ''' </summary>
    Private Sub EnableInfoObject(ByVal v As Boolean)
        Panel4.Enabled = v
    End Sub
End Class
