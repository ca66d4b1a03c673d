' Handles the load, keyboard shortcuts and reset of an outgoing-payment voucher form, and the
' editing of its multi-currency payment lines. On load, Security applies permissions first. For a
' new voucher (empty txtSID) the form then runs LoadCombo, binds an empty payment list and the
' discount table, and may preselect an import document through SelectNumber; an existing voucher
' goes to LoadInfo instead. LoadLang then relabels, by position, the combo items that LoadCombo
' created. Shortcut keys drive SAVE, ShowReport and ClearInfo, and txtIDSort equal to "0" decides
' whether the form resets for another entry or closes. UpdatePay, EditPay and RemovePay share the
' GridPayment list and the isEditPay flag, and each change ends in CalMultiCurrency.
Imports TorbeVia.Ulti
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports TorbeVia.TransHQ
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinEditors
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.[Shared]

Partial Public Class FrmNewOutcome
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Bound to KeyDown despite its name. Ctrl+F1 opens help topic 38; every other key goes through
    ''' the independent checks below.
    ''' </summary>
    Private Sub FrmNewOutcome_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.Control And e.KeyCode = Keys.F1 Then
            ModMain.OpenHelp(38)
        Else
            ' F6 acts as the Edit button. Only when Edit is both enabled and visible does it
            ' unlock Save and Save-and-print and disable Edit, so Security's removal of edit
            ' rights also blocks this shortcut.
            If e.KeyCode = Keys.F6 And tbManager.Tools("btnEdit").SharedProps.Enabled And tbManager.Tools("btnEdit").SharedProps.Visible Then
                tbManager.Tools("btnSave").SharedProps.Enabled = True
                tbManager.Tools("btnsaveprint").SharedProps.Enabled = True
                tbManager.Tools("btnEdit").SharedProps.Enabled = False
            End If

            ' F2 saves only while the Save button is enabled, so it follows the same state as the
            ' toolbar.
            If e.KeyCode = Keys.F2 Then 'luu
                Dim dk As Boolean = tbManager.Tools("btnSave").SharedProps.Enabled
                If dk Then

                    If SAVE() Then
                        ShowMsgInfoMultiLang("Đã lưu dữ liệu!", 10)
                        Dim strtam1 As String = txtIDSort.Text
                        ' txtIDSort is "0" after ClearInfo, so in that case the form is reset for
                        ' the next voucher; any other value closes the form after the save.
                        If strtam1 = "0" Then
                            ClearInfo()
                        Else
                            Close()
                        End If
                    End If
                End If
            End If
            If e.KeyCode = Keys.Escape Then
                Me.Close()
            End If
            If e.Control And e.KeyCode = Keys.P Then
                ViewReport()
            End If
            If e.Control And e.KeyCode = Keys.L Then
                FormatLang()
            End If
            ' F4 checks that Save-and-close is visible, not that it is enabled. After a successful
            ' save ClearInfo runs and the form closes.
            If e.KeyCode = Keys.F4 And tbManager.Tools("btnSaveClose").SharedProps.Visible Then
                'luu va dong
                If SAVE() Then
                    ShowMsgInfoMultiLang("Đã lưu dữ liệu!", 10)
                    ClearInfo()
                    Close()
                End If
            End If

            ' F3 requires Save-and-print enabled. After saving, the report is shown only when
            ' sNumberIDOld or sIDOld is non-empty; otherwise a message appears and the form stays
            ' as it is.
            If e.KeyCode = Keys.F3 And tbManager.Tools("btnsaveprint").SharedProps.Enabled Then
                If SAVE() Then
                    If sNumberIDOld = "" And sIDOld = "" Then
                        ShowMsgMultiLang("Không có thông tin !", 327)
                    Else
                        ShowReport()
                        Dim strtam As String = txtIDSort.Text
                        If strtam = "0" Then
                            ClearInfo()
                        Else
                            Close()
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sets the shell look and permissions first, and routes KeyDown of both grid and
    ''' GridCommission to the shared grid_KeyDown handler.
    ''' </summary>
    Private Sub FrmNewOutcome_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BackColor = m_sysColor
        Me.Text = ModMain.Formtitle
        Me.Icon = My.Resources.TorbeVia_logo
        Security()
        AddHandler grid.KeyDown, AddressOf Me.grid_KeyDown
        AddHandler GridCommission.KeyDown, AddressOf Me.grid_KeyDown

        LabelCurMoney.Text = m_SysCur
        LabelCurDiscount.Text = m_SysCur
        LabelCurEndTotal.Text = m_SysCur
        LabelCurPrepayNext.Text = m_SysCur

        ' An empty txtSID means a new voucher; an existing one is loaded by LoadInfo instead.
        If txtSID.Text = "" Then
            txtMoney.Text = 0
            txtDiscount.Text = 0
            txtEndTotal.Text = 0


            cboObject.Select()
            dtPaymentDate.Value = ngayserver()
            ' LoadCombo must run before the reason index is set below and before LoadLang, because
            ' it creates the combo items those steps address by index.
            LoadCombo()

            GridPayment.DataSource = New List(Of MPR_OutcomePaymentType)
            CreateTabbleDiscount()
            'kiểm tra nếu được chọn chi công nợ thì hiện grid thanh toán
            If cboPaymentReason.SelectedIndex = 0 Then 'la chi cong no
                ' Shows the debt grid and hides GridCommission unless that is already the case.
                If Not (Not Me.GridCommission.Visible AndAlso Me.grid.Visible) Then
                    Me.GridCommission.Visible = False
                    Me.grid.Visible = True
                End If
            End If
            ' Reason 1 is chosen only when both b_money and b_ItemClick are set; otherwise reason
            ' 0, debt payment.
            If b_money And b_ItemClick Then
                cboPaymentReason.SelectedIndex = 1
            Else
                cboPaymentReason.SelectedIndex = 0
            End If
            ' For debt payment the grid is filled once with the import documents of the selected
            ' object; with no object selected an empty object ID is passed.
            If cboPaymentReason.SelectedIndex = 0 AndAlso _
 grid.DataSource Is Nothing Then

                'Kiem tra phieu chi tu phieu nhap tu dong
                Dim objectID As String = ""
                If Not cboObject.Value Is Nothing Then
                    objectID = cboObject.Value
                End If
                grid.DataSource = b.getListImport("", objectID)
            End If

            ' A preset s_Import_ID preselects that import document for payment.
            If s_Import_ID <> "" Then
                SelectNumber(s_Import_ID)
            End If


        Else
            LoadInfo(txtSID.Text)
        End If

        ' Language 1 keeps the built-in texts set in LoadCombo; other languages get them replaced.
        If m_Lang <> 1 Then
            LoadLang()
        End If

        If txtSID.Text = "" Then
            lbNoConLai.Text = TextMultiLang(m_Lang, "Nợ còn lại", 1593) & ": " & "0"
        End If

        ' A preset object ID is applied last, for new and existing vouchers alike.
        If Not f_ObjectID = "" Then
            cboObject.Value = f_ObjectID
        End If

    End Sub
    ''' <summary>
    ''' Switches to debt payment for the object of the given import document and marks that document
    ''' as fully paid in the grid. Returns early when bImp.getInfo finds no document (empty s_ID).
    ''' </summary>
    Private Sub SelectNumber(ByVal OrderID As String)
        Dim orderInfo As MLs_Imports

        orderInfo = bImp.getInfo(OrderID)
        If orderInfo.s_ID = "" Then Return

        If Not cboPaymentReason.SelectedIndex = 0 Then
            cboPaymentReason.SelectedIndex = 0
        End If

        cboObject.Value = orderInfo.s_Object_ID

        If grid.DataSource Is Nothing Then
            'day la pp chi tu dong.
            grid.DataSource = b.getListImport(txtSID.Text, orderInfo.s_Object_ID)
        End If

        ' Treats the grid source as a DataTable. Quotes in the ID are doubled for the filter
        ' expression, e.g. A'1 becomes NumberID='A''1'.
        Dim tblList As DataTable = CType(grid.DataSource, DataTable)
        Dim tblRow As DataRow() = tblList.Select("NumberID='" & orderInfo.s_ID.Replace("'", "''") & "'")
        If tblRow.Length > 0 Then
            ' PayMoney takes the row's TotalPay, so the full outstanding amount is paid; IsAuto is
            ' cleared before HoachToanChungTu is called.
            tblRow(0).Item("PayMoney") = tblRow(0).Item("TotalPay")

            IsAuto = False
            HoachToanChungTu()
        End If

    End Sub
    ''' <summary>
    ''' Reads the user's rights for functions 38 and 91. A and U of function 38 go to f_SecA and
    ''' f_SecE, and without U the Edit button (and so F6) is disabled.
    ''' </summary>
    Private Sub Security()
        Dim rightFunction As MFuncRight
        rightFunction = getPermitFunc(m_UIDLogin, 38)

        Dim rightFunctionChange As MFuncRight
        rightFunctionChange = getPermitFunc(m_UIDLogin, 91)

        f_SecA = rightFunction.A
        f_SecE = rightFunction.U
        If Not f_SecE Then
            tbManager.Tools("btnEdit").SharedProps.Enabled = False
        End If
        ' Without R on function 91 the voucher number and date-ID fields cannot be edited.
        If Not rightFunctionChange.R Then
            txtNumID.Enabled = False
            txtDateID.Enabled = False

        End If
        ' Payment date and creator editing follow global settings; the creator link is enabled
        ' exactly when its combo is.
        dtPaymentDate.Enabled = ModMain.ChangeInvDate
        cboEmpCreater.Enabled = ModMain.ChangeEmpCreateInv
        LinkEmpCreater.Enabled = cboEmpCreater.Enabled

    End Sub
    ''' <summary>
    ''' Translates menu, toolbar and form texts, then rewrites combo captions by position, so it
    ''' depends on the order LoadCombo adds: two reasons and four debt modes.
    ''' </summary>
    Private Sub LoadLang()
        clsLang.FormatLang(m_Lang, New ContextMenuStrip() {ctMenu}, Nothing, New UltraToolbarsManager() {tbManager}, Nothing, Nothing, Nothing, Me, Nothing)

        Me.cboPaymentReason.Items.ValueList.ValueListItems(0).DisplayText = clsLang.getLang(m_Lang, 696) '"Chi công nợ"
        Me.cboPaymentReason.Items.ValueList.ValueListItems(1).DisplayText = clsLang.getLang(m_Lang, 697)
        Me.cboPaymentDebt.Items.ValueList.ValueListItems(0).DisplayText = clsLang.getLang(m_Lang, 737)
        Me.cboPaymentDebt.Items.ValueList.ValueListItems(1).DisplayText = clsLang.getLang(m_Lang, 738)
        Me.cboPaymentDebt.Items.ValueList.ValueListItems(2).DisplayText = clsLang.getLang(m_Lang, 739)
        Me.cboPaymentDebt.Items.ValueList.ValueListItems(3).DisplayText = clsLang.getLang(m_Lang, 1490)

        ' The placeholder row with s_ID '-1' in the expense combo gets the translated add-new
        ' caption in both s_IDKH and s_Name.
        Dim tblCboMethod As DataTable = cboMethodParent.DataSource
        If tblCboMethod Is Nothing = False Then
            Dim tblRowMethod As DataRow() = tblCboMethod.Select("s_ID='-1'")
            If tblRowMethod.Length > 0 Then
                tblRowMethod(0).Item("s_IDKH") = m_AddNew
                tblRowMethod(0).Item("s_Name") = m_AddNew
            End If
        End If

    End Sub
    ''' <summary>
    ''' Opens the text-editing form for this form's menu, toolbar and controls without blocking,
    ''' since Show is used rather than ShowDialog.
    ''' </summary>
    Private Sub FormatLang()
        Dim frmFL As FrmFormatLangForm
        frmFL = New FrmFormatLangForm(New ContextMenuStrip() {ctMenu}, Nothing, New UltraToolbarsManager() {tbManager}, Nothing, Nothing, Nothing, Me, Nothing)
        frmFL.Show()
    End Sub
    ''' <summary>
    ''' Returns True when the book is closed. For a saved voucher its stored date is checked first,
    ''' then the date in the picker, so moving a voucher either out of or into a closed period is
    ''' reported. Type code 3 is the one getNumberID also uses.
    ''' </summary>
    Private Function CheckCloseBook() As Boolean
        If Not txtSID.Text = "" Then
            If bPL.CheckCloseBook(3, b.getDate_OutCome(txtSID.Text), m_UIDLogin) Then
                Return True
            End If
        End If
        Return bPL.CheckCloseBook(3, dtPaymentDate.Value, m_UIDLogin)
    End Function
    ''' <summary>
    ''' Asks bPL for the next number of type 3 on the picker date; element 0 goes to the number
    ''' field and element 1 to the date-ID field.
    ''' </summary>
    Private Sub getNumberID()
        Dim arrNumberID() As String
        arrNumberID = bPL.getNumberID(3, dtPaymentDate.Value)
        txtNumID.Text = arrNumberID(0)
        txtDateID.Text = arrNumberID(1)
    End Sub
    ''' <summary>
    ''' Objects are limited to those listed for the logged-in user.
    ''' </summary>
    Private Sub LoadObject()
        Dim bObject As New BObject
        cboObject.DisplayMember = "s_Name"
        cboObject.ValueMember = "s_ID"
        cboObject.DataSource = bObject.getListByUser(False, m_UIDLogin, "", "", False)
    End Sub
    ''' <summary>
    ''' Fills every lookup combo. Other methods rely on the item order: reason 0 is debt payment and
    ''' 1 other payment; debt mode 0 is direct payment, 1 from deposit, 2 paying a deposit, 3 paying
    ''' a deposit back.
    ''' </summary>
    Private Sub LoadCombo()
        LoadFormatCurr("Outcome", FormatPrice, FormatTotalRow, FormatTotal)

        cboPaymentReason.Items.Clear()
        cboPaymentReason.Items.Add("Chi công nợ")
        cboPaymentReason.Items.Add("Chi khác")

        cboPaymentDebt.Items.Clear()
        cboPaymentDebt.Items.Add("Chi tiền trực tiếp")
        cboPaymentDebt.Items.Add("Chi từ tiền đặt cọc")
        cboPaymentDebt.Items.Add("Chi tiền đặt cọc")
        ' Tiền chi đặt cọc
        cboPaymentDebt.Items.Add("Chi lại tiền đặt cọc")
        cboPaymentDebt.SelectedIndex = 0
        ' Chi tra nhung tien du nha cung cap nợ
        cboBank.DisplayMember = "s_Name"
        cboBank.ValueMember = "s_ID"
        Dim tblBank As DataTable = b.getListBank
        ' For languages other than 1, the s_Bank_ID of the '-1' row gets the translated add-new
        ' caption.
        If m_Lang <> 1 Then
            Dim tblrow As DataRow() = tblBank.Select("s_ID='-1'")
            If tblrow.Length > 0 Then
                tblrow(0).Item("s_Bank_ID") = m_AddNew
            End If
        End If


        cboBank.DataSource = tblBank
        cboCustomer.DisplayMember = "s_Name"
        cboCustomer.ValueMember = "s_ID"
        cboCustomer.DataSource = bIn.getListObject

        ' Them nguoi tao phieu

        cboEmployee.DisplayMember = "s_Name"
        cboEmployee.ValueMember = "s_ID"
        cboEmployee.DataSource = New BEmployees().getlistActive
        FillEmployee(cboEmpCreater, "")
        '---combo chi phi khac
        cboMethodParent.DisplayMember = "s_Name"
        cboMethodParent.ValueMember = "s_ID"
        ' The first expense group is activated if any exist; the child cboMethod stays disabled
        ' here.
        cboMethodParent.DataSource = b.getListOtherOutcome("", m_s_TransCurrOut, 1, True)
        If Not cboMethodParent.DataSource Is Nothing Then
            If cboMethodParent.Rows.Count > 0 Then
                cboMethodParent.Rows(0).Activate()
            End If
        End If
        cboMethod.Enabled = False

        Dim tblCurrency As DataTable
        tblCurrency = b.getListCurrency

        cboCurrency.DisplayMember = "s_Name"
        ' Currency values are the numeric i_ID, which UpdatePay compares with i_Currency.
        cboCurrency.ValueMember = "i_ID"
        cboCurrency.DataSource = tblCurrency

        Dim objClassPay As New BPaymentOrder
        Dim tblTypeCard As DataTable
        tblTypeCard = objClassPay.getListTypeCard()

        cboloaithe.DisplayMember = "s_Name"
        cboloaithe.ValueMember = "s_ID"
        cboloaithe.DataSource = tblTypeCard
        If cboloaithe.Items.Count > 0 Then
            cboloaithe.SelectedIndex = 0
        End If
        LoadObject()
    End Sub
    ''' <summary>
    ''' Adds or updates one line of the multi-currency payment list. The amount and exchange rate
    ''' must be non-zero and a currency chosen; a blank rate is turned into 0 and then rejected.
    ''' </summary>
    Private Sub UpdatePay()
        If txtPayMoney.Text = 0 Then
            ShowMsgMultiLang("Chưa nhập tiền chi!", 1102)
            txtPayMoney.Focus()
            Return
        End If

        If cboCurrency.Value Is Nothing Or cboCurrency.Value = "" Then
            ShowMsgMultiLang("Chưa chọn đơn vị tiền tệ!", 1105)
            cboCurrency.Focus()
            Return
        End If

        If txtExchange.Text = "" Then
            txtExchange.Text = 0
        End If
        If txtExchange.Text = 0 Then
            ShowMsgMultiLang("Chưa nhập tỷ giá!", 1106)
            txtExchange.Focus()
            Return
        End If

        ' Each currency may appear once. Outside edit mode a repeat is refused, while in edit mode
        ' (set by EditPay) the matching row is overwritten in place.
        Dim tblMulti As IList(Of MPR_OutcomePaymentType)
        tblMulti = GridPayment.DataSource
        If tblMulti.Count > 0 Then
            For i As Integer = 0 To tblMulti.Count - 1
                Dim rowMulti As MPR_OutcomePaymentType
                rowMulti = tblMulti.Item(i)
                If rowMulti.i_Currency = cboCurrency.Value Then
                    If Not isEditPay Then
                        If m_Lang = 1 Then
                            ShowMsg("Đơn vị tiền tệ " & rowMulti.s_CurName & " đã có, vui lòng chọn đơn vị khác !", m_MsgCaption)
                        Else
                            ShowMsg(clsLang.getLang(m_Lang, 1107), m_MsgCaption)
                        End If
                        cboCurrency.Focus()

                        Return
                    Else
                        rowMulti.m_Total = CDbl(txtPayMoney.Text)
                        rowMulti.m_Exchange = CDbl(txtExchange.Text)
                        ' The converted total is the amount times the rate, e.g. 100 at 23000
                        ' gives 2300000.
                        rowMulti.m_EndTotal = rowMulti.m_Total * rowMulti.m_Exchange
                        ' Rebinding and refreshing with FireInitializeRow makes the grid show the
                        ' changed values, then CalMultiCurrency recomputes totals from the whole
                        ' list.
                        GridPayment.DataSource = tblMulti
                        GridPayment.Rows.Refresh(RefreshRow.FireInitializeRow)

                        CalMultiCurrency(tblMulti)
                        isEditPay = False
                        txtPayMoney.Focus()
                        Return

                    End If
                End If
            Next
        End If

        Dim rowNew As MPR_OutcomePaymentType = New MPR_OutcomePaymentType
        rowNew.m_Total = CDbl(txtPayMoney.Text)
        rowNew.i_Currency = cboCurrency.Value
        rowNew.s_CurName = cboCurrency.Text
        rowNew.m_Exchange = CDbl(txtExchange.Text)
        rowNew.m_EndTotal = rowNew.m_Total * rowNew.m_Exchange
        ' New lines are numbered from the list size plus one, so the first line gets 1.
        rowNew.i_IDSort = tblMulti.Count + 1

        tblMulti.Add(rowNew)
        GridPayment.DataSource = tblMulti
        GridPayment.Rows.Refresh(RefreshRow.FireInitializeRow)

        CalMultiCurrency(tblMulti)
        isEditPay = False
        txtPayMoney.Focus()

    End Sub
    ''' <summary>
    ''' Deletes the active payment line without a confirmation prompt and recomputes totals; nothing
    ''' happens when there is no real active row.
    ''' </summary>
    Private Sub RemovePay()
        Dim rowDel As UltraGridRow = GridPayment.ActiveRow
        If rowDel Is Nothing OrElse rowDel.Index = -1 Then Return
        rowDel.Delete(False)
        Dim tblMulti As IList(Of MPR_OutcomePaymentType)
        tblMulti = GridPayment.DataSource
        CalMultiCurrency(tblMulti)

    End Sub
    ''' <summary>
    ''' Copies the active line into the inputs, treating null as 0, and sets isEditPay so the next
    ''' UpdatePay overwrites the line with the same currency.
    ''' </summary>
    Private Sub EditPay()
        Dim rowEdit As UltraGridRow = GridPayment.ActiveRow
        If rowEdit Is Nothing OrElse rowEdit.Index = -1 Then Return

        txtPayMoney.Text = Format(CDbl(ModMain.IsNull(rowEdit.Cells("m_Total").Value, 0)), FormatTotal)
        cboCurrency.Value = rowEdit.Cells("i_Currency").Value
        txtExchange.Text = Format(CDbl(ModMain.IsNull(rowEdit.Cells("m_Exchange").Value, 0)), FormatTotal)

        isEditPay = True

        txtPayMoney.Focus()
    End Sub
    ''' <summary>
    ''' Builds the empty schema of the discount grid, one row per import document with its date,
    ''' total, prepaid days, discount fields and note. ClearInfo later clears its rows, so it must
    ''' exist first.
    ''' </summary>
    Private Sub CreateTabbleDiscount()
        Dim tblDiscount As New DataTable

        tblDiscount.Columns.Add("dayMonth", GetType(Date))
        tblDiscount.Columns.Add("s_Import_ID", GetType(String))
        tblDiscount.Columns.Add("m_Total", GetType(Double))
        tblDiscount.Columns.Add("i_PrepaidDay", GetType(Double))
        tblDiscount.Columns.Add("f_discount", GetType(Double))
        tblDiscount.Columns.Add("m_discount", GetType(Double))
        tblDiscount.Columns.Add("s_Note", GetType(String))

        GridDiscount.DataSource = tblDiscount
    End Sub
    ''' <summary>
    ''' Resets the form for a new voucher while keeping the chosen object, reason and debt mode,
    ''' then reloads dependent data. The "0" written to txtIDSort is what the shortcut handlers
    ''' test.
    ''' </summary>
    Private Sub ClearInfo()
        _IsDuyet = False
        If GridDiscount.Rows.Count > 0 Then
            CType(GridDiscount.DataSource, DataTable).Rows.Clear()
        End If
        GridPayment.DataSource = New List(Of MPR_OutcomePaymentType)
        txtIDSort.Text = "0"
        lbPay.Text = ""
        txtSID.Text = ""
        txtMoney.Text = "0"
        txtDiscount.Text = "0"
        txtEndTotal.Text = "0"
        txtPrePayNext.Text = "0"
        isCashFromImport = False
        txtNote.Text = ""
        txtCreator.Text = ""
        txtEditor.Text = ""
        txtDateCreate.Text = ""
        txtDateEdit.Text = ""
        txtMathe.Text = ""
        txtPhicathe.Text = "0"
        cboObject.Select()
        txtNumID.SelectAll()
        txtPayer.Text = ""
        ' Debt mode 3 under reason 0 refreshes through ThutraKH; every other combination goes
        ' through GetDebt.
        If cboPaymentReason.SelectedIndex = 0 And cboPaymentDebt.SelectedIndex = 3 Then
            ThutraKH()
        Else
            GetDebt()
        End If


        'Format Date
        Dim curDate As Date = ModMain.ngayserver
        ' Keeps the day chosen in the picker and takes the time of day from the server clock, e.g.
        ' a picked day with server time 14:05:30 becomes that day at 14:05:30.
        curDate = Format(dtPaymentDate.Value, "yyyy-MM-dd") & " " & Format(curDate, "HH:mm:ss")
        dtPaymentDate.Value = curDate

        ' Runs after the date change so the new number belongs to that date.
        getNumberID()
        ' Re-runs the handler for debt mode 1 so the data that depends on it is refreshed.
        If cboPaymentDebt.SelectedIndex = 1 Then
            cboPaymentDebt_ValueChanged(cboPaymentDebt, New EventArgs())
        End If
        If cboPaymentReason.SelectedIndex = 0 Then
            'Chi cong no Nhap hang
            Dim objectID As String = ""

            If Not cboObject.Value Is Nothing Then
                objectID = cboObject.Value
            End If
            ' txtSID was just cleared, so the import list is fetched as for a new voucher.
            grid.DataSource = b.getListImport(txtSID.Text, objectID)
        Else
            cboCustomer_ValueChanged(cboCustomer, New EventArgs())
        End If
        ' Shows _Phaitra in the system currency format.
        lbNoConLai.Text = Format(_Phaitra, m_strFormatCur)

        GroupBottom1.Text = ""
    End Sub

End Class
