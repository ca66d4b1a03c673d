' A dialog for entering or editing a money transfer between bank accounts and cash, and for
' posting each saved transfer as a paired payment voucher and receipt voucher. Save runs CheckOK,
' builds the record with setInfo, writes an audit event, stores the record with b.UpdateDB, then
' calls UpdateOutInc for the two vouchers, uploading each item to HQ when m_isSendHQ is set. An
' empty txtSID marks a new record throughout; an edit requires LoadInfo before the form is shown,
' so Load skips its new-record setup. sIDOld, sSelect and m_TotalEdit carry the last stored ID and
' loaded total between LoadInfo, Save, the balance check and printing. FormClosing rebuilds the
' record from the controls and offers to save when it differs from what is stored.
Imports TorbeVia.Model
Imports TorbeVia.BLL
Imports CrystalDecisions.CrystalReports.Engine

Public Class frmNewTransCurr
    Private WithEvents b As New B_TransCurr
    Private bo As New BOutcome, bi As New BIncome, clsEmp As New BEmployees
    Private WithEvents bCfg As New B_ConfigProgram
    ''' <summary>
    ''' sSelect is what the ShowDialog(fEdit) overload returns and is set only after a fully
    ''' successful Save; sIDOld is set by LoadInfo and Save and is the ID ViewReport prints.
    ''' </summary>
    Private sSelect As String = "", sIDOld As String = ""
    ''' <summary>
    ''' m_TotalEdit holds the total loaded by LoadInfo and stays 0 for a new record; CheckOK adds it
    ''' to the source account's balance when checking funds.
    ''' </summary>
    Private fSelect As Boolean = False, m_TotalEdit As Double = 0
    ''' <summary>
    ''' Copied from the add and update rights in Security; CheckOK uses f_SecA for new records and
    ''' f_SecE for existing ones.
    ''' </summary>
    Private f_SecA As Boolean = False, f_SecE As Boolean = False
    ''' <summary>
    ''' Starts at 1900-1-1 so the first change to a real date on a new record counts as a different
    ''' day and regenerates the voucher number.
    ''' </summary>
    Private dtValueOLD As Date = "1900-1-1"

#Region "Load form"
    ''' <summary>
    ''' Shows the form modally and returns sSelect, which stays "" unless a save succeeded before
    ''' the dialog closed.
    ''' </summary>
    Public Overloads Function ShowDialog(ByVal fEdit As Boolean) As String
        fSelect = fEdit
        ShowDialog()
        ' The saved ID is returned once the dialog closes.
        Return sSelect
    End Function
    ''' <summary>
    ''' Builds a record from the current controls and compares it either with the stored record or,
    ''' for a new form, with empty defaults. Cancel keeps the form open, Yes saves and keeps it open
    ''' when Save fails, and No closes without saving. setInfo runs even when nothing changed and
    ''' writes 1 into an empty or zero exchange box.
    ''' </summary>
    Private Sub frmNewTransCurr_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim m1 As M_TransCurr = setInfo()
        Dim Answer As DialogResult, fExistChange As Boolean = False

        If txtSID.Text <> "" Then
            Dim m2 As M_TransCurr = b.getInfo(txtSID.Text)
            If ExistChange(m1, m2) Then
                fExistChange = True
            End If
        Else
            ' With no stored record, only a non-empty note or a non-zero total counts as a change,
            ' so a new form with just banks or employees chosen closes without asking.
            If ExistChange(m1, Nothing) Then
                fExistChange = True
            End If
        End If

        If fExistChange = True Then
            Answer = ShowMsgMultiLangYesNoCancel(m_MsgAskSaveBeforeExit, 2)
            Select Case Answer
                Case System.Windows.Forms.DialogResult.Cancel ' cancel
                    e.Cancel = True
                Case System.Windows.Forms.DialogResult.Yes ' save & exit
                    If Not Save() Then
                        e.Cancel = True
                    End If
            End Select
        End If
    End Sub

    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Call ClearMemoryUses()
    End Sub

    ''' <summary>
    ''' Runs on KeyDown despite its name. F2 saves and then closes an edited record or clears a new
    ''' one for the next entry; F4 saves and always closes; Ctrl+P prints only for an existing
    ''' record; Escape goes through the FormClosing change check.
    ''' </summary>
    Private Sub frmNewTransCurr_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        If e.Control = True AndAlso e.KeyCode = Keys.F1 Then
            ModMain.OpenHelp(80)
        End If

        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If

        If e.KeyCode = Keys.F2 Then
            If Save() Then
                ModMain.ShowMsg(m_MsgSaveSuccess, m_MsgCaption)
                If txtSID.Text <> "" Then
                    Me.Close()
                Else
                    Call ClearInfo()
                End If
            End If
        End If

        ' ClearInfo before Close resets the total to 0 and the note to "", so FormClosing, which
        ' still sees an empty txtSID after saving a new record, finds no change and does not
        ' prompt again.
        If e.KeyCode = Keys.F4 Then
            If Save() Then
                ModMain.ShowMsg(m_MsgSaveSuccess, m_MsgCaption)
                If txtSID.Text = "" Then Call ClearInfo()
                Me.Close()
            End If
        End If

        If e.Control = True And e.KeyCode = Keys.P And txtSID.Text <> "" Then
            btnPrinter.PerformClick()
        End If

        ' Ctrl+L: format language
        If e.Control = True And e.KeyCode = Keys.L Then
            FormatLang()
        End If
    End Sub

    ''' <summary>
    ''' Language text is replaced only when m_Lang is not 1. The new-record setup runs only while
    ''' txtSID is empty; for an edit, LoadInfo has already filled txtSID and loaded the combos.
    ''' </summary>
    Private Sub frmTransCurr_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Text = ModMain.Formtitle
        If m_Lang <> 1 Then
            LoadLang(m_Lang)
        End If

        Security()
        Me.BackColor = m_sysColor
        Me.Icon = My.Resources.TorbeVia_logo

        If txtSID.Text = "" Then
            Call getNumberID()
            Call LoadCombo()
            lblUnit.Text = m_SysCur
        End If

    End Sub

    ''' <summary>
    ''' Opens the language formatting window for this form, passing the form itself in the slot the
    ''' shared formatter expects for it.
    ''' </summary>
    Private Sub FormatLang()
        Dim f As New FrmFormatLangForm(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
        f.Show()
    End Sub

    Private Sub LoadLang(ByVal lang As Integer)
        clsLang.FormatLang(lang, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
    End Sub

    ''' <summary>
    ''' The save buttons are only ever turned on here, never off, so without add or update rights
    ''' they stay as the designer left them. Without read rights for function 91 the two voucher
    ''' number boxes are locked, and ChangeInvDate decides whether the date may be changed.
    ''' </summary>
    Private Sub Security()
        Dim fSec As MFuncRight = ModMain.getPermitFunc(m_UIDLogin, 80)
        Dim fSecLinkDeliveryNote As MFuncRight = ModMain.getPermitFunc(m_UIDLogin, 91)

        If fSec.A OrElse fSec.U Then
            btnSave.Enabled = True
            btnSaveClose.Enabled = True
        End If
        f_SecA = fSec.A
        f_SecE = fSec.U

        If fSecLinkDeliveryNote.R = False Then
            txtNumID.Enabled = False
            txtDateID.Enabled = False
        End If

        dtDayMonth.Enabled = ChangeInvDate()
    End Sub

#End Region

#Region "Load combo, load info, clear info, get data ..."
    ''' <summary>
    ''' Fills both bank combos from one bank table and both employee combos from the active employee
    ''' list. The employee list gets an extra first row whose s_ID is "-1" and whose code is
    ''' m_AddNew; the AfterCloseUp handlers treat that row as "create a new employee", and CheckOK
    ''' rejects it as a real choice.
    ''' </summary>
    Private Sub LoadCombo()
        Dim tl As DataTable = b.getListBank
        If Not tl Is Nothing Then
            cboBankSource.DisplayMember = "s_Bank_ID"
            cboBankSource.ValueMember = "s_ID"
            ' Each combo is bound to its own copy of the table so the two lists keep separate rows
            ' and selections.
            cboBankSource.DataSource = tl.Copy()

            cboBankDes.DisplayMember = "s_Bank_ID"
            cboBankDes.ValueMember = "s_ID"
            cboBankDes.DataSource = tl.Copy()
        End If


        ' load nhan vien
        tl = New BEmployees().getlistActive()
        If Not tl Is Nothing Then
            ' The placeholder row is inserted before copying, so both employee combos start with
            ' it at index 0.
            Dim s As DataRow = tl.NewRow
            s("s_ID") = "-1"
            s("s_Employee_ID") = m_AddNew
            s("s_Name") = " "
            tl.Rows.InsertAt(s, 0)

            cboEmpSource.DisplayMember = "s_Name" : cboEmpSource.ValueMember = "s_ID"
            cboEmpSource.DataSource = tl.Copy()

            cboEmpDes.DisplayMember = "s_Name" : cboEmpDes.ValueMember = "s_ID"
            cboEmpDes.DataSource = tl.Copy()
        End If
    End Sub

    ''' <summary>
    ''' Fills the form from a stored record and returns without touching the form when no record
    ''' with a non-empty ID is found. It loads the combos itself because Load skips LoadCombo once
    ''' txtSID is set.
    ''' </summary>
    Public Sub LoadInfo(ByVal s_ID As String)
        Dim m As M_TransCurr = b.getInfo(s_ID)
        If IsNothing(m) OrElse m.s_ID = "" Then Return

        Call LoadCombo()
        txtSID.Text = m.s_ID
        sIDOld = m.s_ID

        ' The stored number was built by setInfo as txtNumID & "-" & txtDateID; the boxes are
        ' filled only when the split yields at least two parts.
        Dim st() As String = ModMain.SliptSophieu(m.s_NumberID)
        If st.Length > 1 Then txtNumID.Text = st(0) : txtDateID.Text = st(1)
        dtDayMonth.Value = m.dt_DayMonth

        ' i_Type 0 is bank to bank, 1 is bank to cash and 2 is cash to bank, the same mapping
        ' setInfo writes and UpdateOutInc reads. The radio is set before the combo values because
        ' its CheckedChanged handler clears the unused bank combo; doing it afterwards would wipe
        ' a stored value.
        If m.i_Type = 0 Then radBankToBank.Checked = True
        If m.i_Type = 1 Then radBankToCash.Checked = True
        If m.i_Type = 2 Then radCashToBank.Checked = True

        cboBankSource.Value = m.s_BankSource
        cboBankDes.Value = m.s_BankDes
        cboEmpSource.Value = m.s_EmpSource
        cboEmpDes.Value = m.s_EmpDes

        ' m_TotalEdit keeps the loaded amount so that re-saving the same amount from the same
        ' account is not refused for lack of funds.
        txtTotal.Text = Format(m.m_Total, m_strFormatCur)
        txtExchange.Text = Format(m.f_Exchange, m_strFormatNum)
        txtNote.Text = m.s_Note
        m_TotalEdit = m.m_Total

        ' Save & Close is hidden when editing, and the print button is moved into its place.
        btnSaveClose.Visible = False
        btnPrinter.Location = New Point(243, 326)
    End Sub

    ''' <summary>
    ''' Asks BPublic for the next transfer number for the chosen date and splits it into the two
    ''' number boxes.
    ''' </summary>
    Private Sub getNumberID()
        Dim bL As New BPublic
        Dim strNumberID() As String = bL.getNumberID(BPublic.TypeNumber.Curr, dtDayMonth.Value)

        txtNumID.Text = strNumberID(0)
        txtDateID.Text = strNumberID(1)
    End Sub

    ''' <summary>
    ''' Resets the form for the next new record. Only the number, date, total and note are reset, so
    ''' the type, accounts, employees and exchange rate carry over to the next entry. Setting the
    ''' date to Now can fire dtDayMonth_ValueChanged, which fetches the number again if the day
    ''' changed.
    ''' </summary>
    Private Sub ClearInfo()
        Call getNumberID()
        dtDayMonth.Value = Now
        txtTotal.Text = Format(0, m_strFormatCur)
        txtNote.Text = ""
        txtTotal.Focus()
    End Sub
#End Region

#Region "Exist change, check ok, set info, save"

    ''' <summary>
    ''' Returns True at the first differing field. Dates are compared by day, month and year only,
    ''' so a time-of-day difference between the picker and the stored value is not a change.
    ''' </summary>
    Private Function ExistChange(ByVal m1 As M_TransCurr, ByVal m2 As M_TransCurr) As Boolean
        If Not m2 Is Nothing Then
            If m1.s_ID <> m2.s_ID Then Return True
            If m1.s_NumberID <> m2.s_NumberID Then Return True
            If m1.dt_DayMonth.Day <> m2.dt_DayMonth.Day Then Return True
            If m1.dt_DayMonth.Month <> m2.dt_DayMonth.Month Then Return True
            If m1.dt_DayMonth.Year <> m2.dt_DayMonth.Year Then Return True

            If m1.i_Type <> m2.i_Type Then Return True
            If m1.s_BankSource <> m2.s_BankSource Then Return True
            If m1.s_BankDes <> m2.s_BankDes Then Return True
            If m1.s_EmpSource <> m2.s_EmpSource Then Return True
            If m1.s_EmpDes <> m2.s_EmpDes Then Return True

            If m1.m_Total <> m2.m_Total Then Return True
            If m1.f_Exchange <> m2.f_Exchange Then Return True
            If m1.s_Note <> m2.s_Note Then Return True
        Else
            If m1.s_Note <> "" Then Return True
            If m1.m_Total <> 0 Then Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Validates in a fixed order and stops at the first failure, focusing the control involved. A
    ''' missing right returns False with no message, so Save fails silently.
    ''' </summary>
    Private Function CheckOK() As Boolean
        Dim fSec As Boolean = f_SecA
        If txtSID.Text <> "" Then fSec = f_SecE
        If fSec = False Then Return False
        ' Both configured items must exist because UpdateOutInc uses them as the item IDs of the
        ' generated payment and receipt.
        If m_s_TransCurrOut = "" Then
            ModMain.ShowMsgMultiLang("Chưa có phương thức 'Chi Luân Chuyển Tiền'.Vui lòng thiết lập thông tin này!", 1431)
            Return False
        End If
        If m_s_TransCurrInc = "" Then
            ModMain.ShowMsgMultiLang("Chưa có phương thức 'Thu Luân Chuyển Tiền'.Vui lòng thiết lập thông tin này!", 1432)
            Return False
        End If
        If txtNumID.Text = "" Then ModMain.ShowMsgMultiLang("Chưa nhập đầy đủ thông tin số phiếu !", 304) : txtNumID.Focus() : Return False
        If txtDateID.Text = "" Then ModMain.ShowMsgMultiLang("Chưa nhập đầy đủ thông tin số phiếu !", 304) : txtDateID.Focus() : Return False
        ' The number is joined exactly as setInfo joins it, so the duplicate check sees the value
        ' that will be stored.
        Dim sNumberID As String = txtNumID.Text & "-" & txtDateID.Text
        ' A False result from CheckDulicate is treated as a clash; the user may take a freshly
        ' generated number, which is not checked again before saving.
        If Not b.CheckDulicate(txtSID.Text, sNumberID) Then
            If ShowMsgMultiLangYesNo("Số phiếu bị trùng, có muốn chương trình tự động phát sinh phiếu mới hay không ?", 305) <> System.Windows.Forms.DialogResult.Yes Then
                txtNumID.Focus()
                Return False
            Else
                Call getNumberID()
            End If
        End If
        ' An empty total becomes 0 and is then refused by the next line, so a transfer always
        ' needs a non-zero amount.
        If txtTotal.Text = "" Then txtTotal.Text = Format(0, m_strFormatCur)
        If CDbl(txtTotal.Text) = 0 Then ModMain.ShowMsgMultiLang("Chưa nhập số tiền chuyển!", 1435) : txtTotal.Focus() : Return False

        Dim sBankSur As String, sBankDes As String

        ' Bank to bank needs both accounts in the same i_Currency; bank to cash needs only the
        ' source account; cash to bank needs only the destination account.
        If radBankToBank.Checked = True Then
            If cboBankSource.Value Is Nothing Then
                ModMain.ShowMsgMultiLang("Chưa chọn 'Tài Khoản Chuyển'", 1437)
                cboBankSource.Focus()
                Return False
            End If

            If cboBankDes.Value Is Nothing Then
                ModMain.ShowMsgMultiLang("Chưa chọn 'Tài Khoản Nhận'", 1439)
                cboBankDes.Focus()
                Return False
            End If

            ' The currency is read from each combo's active row, so it reflects the row currently
            ' selected in that list.
            sBankSur = CStr(cboBankSource.ActiveRow.Cells("i_Currency").Value)
            sBankDes = CStr(cboBankDes.ActiveRow.Cells("i_Currency").Value)
            If sBankDes <> sBankSur Then
                ModMain.ShowMsgMultiLang("'Tài Khoản Nhận' không cùng đơn vị tiền tệ với 'Tài Khoản Chuyển'.Vui lòng chọn 'Tài Khoản Nhận' khác!", 1440)
                cboBankDes.Focus()
                Return False
            End If

        ElseIf radBankToCash.Checked = True Then
            If cboBankSource.Value Is Nothing Then
                ModMain.ShowMsgMultiLang("Chưa chọn 'Tài Khoản Chuyển'", 1437)
                cboBankSource.Focus()
                Return False
            End If

        ElseIf radCashToBank.Checked = True Then

            If cboBankDes.Value Is Nothing Then
                ModMain.ShowMsgMultiLang("Chưa chọn 'Tài Khoản Nhận'", 1439)
                cboBankDes.Focus()
                Return False
            End If
        End If

        'kiem tra tien co du de gui
        If Not cboBankSource.Value Is Nothing And Not radCashToBank.Checked Then
            ' The limit is the current balance plus the total loaded for this record when it was
            ' sent from the same account. Example: a
            ' balance of 1,000,000 and a stored total of 5,000,000 allow up to 6,000,000. A new
            ' record adds 0.
            Dim totalTmp As Double = bo.getMoneyBank(txtSID.Text, CStr(cboBankSource.Value))
            ' Starts from the amount loaded by LoadInfo, which is 0 for a new record.
            Dim totalOld As Double = m_TotalEdit
            ' If an edited record is moved to another source account, its old amount was never
            ' taken from that account and is not added back. Example: loaded from account A for
            ' 5,000,000 and switched to account B, the limit is B's balance alone.
            If txtSID.Text <> "" AndAlso b.getInfo(txtSID.Text).s_BankSource <> CStr(cboBankSource.Value) Then totalOld = 0
            ' The test is strictly greater, so an amount equal to the limit passes. Example: a
            ' limit of 6,000,000 accepts 6,000,000 and refuses 6,000,001.
            If CDbl(txtTotal.Text) > totalTmp + totalOld Then
                ' With m_Lang 1 the full message names the account; otherwise the translated text
                ' 1442 is shown with only the balance and unit.
                If m_Lang = 1 Then
                    ModMain.ShowMsg("Tiền trong tài khoản: (" + cboBankSource.Text + ") hiện tại là: " + CStr(totalTmp) + " " + lblUnit.Text + " không đủ để luân chuyển.", m_MsgCaption)
                Else
                    ModMain.ShowMsg(ModMain.clsLang.getLang(m_Lang, 1442) + "(" + totalTmp.ToString + " " + lblUnit.Text + ")", m_MsgCaption)
                End If
                cboBankSource.Focus()
                Return False
            End If
        End If

        ' Both employees are required for every transfer type; Nothing, "", "0" and the "-1"
        ' add-new placeholder are all refused.
        If cboEmpSource.Value Is Nothing Then
            ModMain.ShowMsgMultiLang("Chưa chọn nhân viên chuyển !", 308)
            cboEmpSource.Focus()
            Return False
        End If

        If cboEmpSource.Value = "" OrElse cboEmpSource.Value = "0" OrElse cboEmpSource.Value = "-1" Then
            ModMain.ShowMsgMultiLang("Chưa chọn nhân viên chuyển !", 308)
            cboEmpSource.Focus()
            Return False
        End If

        If cboEmpDes.Value Is Nothing Then
            ModMain.ShowMsgMultiLang("Chưa chọn nhân viên nhận !", 308)
            cboEmpDes.Focus()
            Return False
        End If

        If cboEmpDes.Value = "" OrElse cboEmpDes.Value = "0" OrElse cboEmpDes.Value = "-1" Then
            ModMain.ShowMsgMultiLang("Chưa chọn nhân viên nhận !", 308)
            cboEmpDes.Focus()
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Builds the record from the controls without validating it. Combo values are copied only when
    ''' set, leaving the model's defaults otherwise, and i_Type is left at its default when no radio
    ''' is checked. An empty or zero exchange rate is written back to the text box as 1 before it is
    ''' read.
    ''' </summary>
    Private Function setInfo() As M_TransCurr
        setInfo = New M_TransCurr
        setInfo.s_ID = txtSID.Text
        setInfo.s_NumberID = txtNumID.Text & "-" & txtDateID.Text
        setInfo.dt_DayMonth = dtDayMonth.Value

        If radBankToBank.Checked = True Then
            setInfo.i_Type = 0
        ElseIf radBankToCash.Checked = True Then
            setInfo.i_Type = 1
        ElseIf radCashToBank.Checked = True Then
            setInfo.i_Type = 2
        End If

        If Not IsNothing(cboBankSource.Value) Then setInfo.s_BankSource = CStr(cboBankSource.Value)
        If Not IsNothing(cboBankDes.Value) Then setInfo.s_BankDes = CStr(cboBankDes.Value)
        If Not IsNothing(cboEmpSource.Value) Then setInfo.s_EmpSource = CStr(cboEmpSource.Value)
        If Not IsNothing(cboEmpDes.Value) Then setInfo.s_EmpDes = CStr(cboEmpDes.Value)

        If txtExchange.Text = "" OrElse CDbl(txtExchange.Text) = 0 Then txtExchange.Text = 1
        setInfo.m_Total = CDbl(txtTotal.Text)
        setInfo.f_Exchange = CDbl(txtExchange.Text)
        setInfo.s_Note = txtNote.Text

        setInfo.s_Creator = m_UIDLogin
        setInfo.s_Editor = m_UIDLogin
    End Function

    ''' <summary>
    ''' Order matters: validate, build the record, log the event, store the record, upload it, then
    ''' post the vouchers. Any step that returns False leaves sSelect and sIDOld unchanged.
    ''' </summary>
    Private Function Save() As Boolean
        If Not CheckOK() Then Return False

        Dim m As M_TransCurr = setInfo()
        Dim sEventName As String = ""
        If m.s_ID <> "" Then
            sEventName = "Hiệu chỉnh phiếu luân chuyển tiền: (" & m.s_NumberID & ")"
            If m_Lang <> 1 Then
                sEventName = clsLang.getLangEvent(m_Lang, 103) & "(" & m.s_NumberID & ")"
            End If

            ' An edit needs a reason from frmLydoHuy; an empty reason leaves through Exit
            ' Function, which returns the default False, so a Yes in FormClosing keeps the form
            ' open.
            Dim frm As New frmLydoHuy, sCause As String = frm.showform()
            If sCause = "" Then Exit Function

            Dim sNewID As String = ""
            ' The transfer history is written only when the edit event was logged.
            If UpdateEvent(m_UIDLogin, sEventName & "(" & sCause & ")", TypeEvents.Curr, sNewID, "LCT") Then
                bEvent.WriteHisTransCurr(m.s_ID, sNewID)
            End If
        Else
            sEventName = "Thêm mới phiếu luân chuyển tiền: (" & m.s_NumberID & ")"
            If m_Lang <> 1 Then
                sEventName = clsLang.getLangEvent(m_Lang, 104) & "(" & m.s_NumberID & ")"
            End If
            UpdateEvent(m_UIDLogin, sEventName, TypeEvents.Add, "", "")
        End If

        ' A failed HQ upload only shows a warning; the voucher posting still runs and the save can
        ' still succeed.
        If b.UpdateDB(m) Then
            If SendHQ(m.s_ID) = False Then
                ModMain.ShowMsgMultiLang("Không thể gửi phiếu luân chuyển tiền lên HQ.Vui lòng gửi lại phiếu này sau.", 1444)
            End If

            ' If the payment or receipt voucher fails, a new transfer record just stored is removed
            ' and Save reports failure.
            If UpdateOutInc(m) = False Then
                ' Only a new record is removed; an edited record keeps its updated values even
                ' though Save reports failure.
                If txtSID.Text = "" Then b.DeleteDB(m.s_ID)
                Return False
            End If

            ' txtSID is not set here, so after saving a new record the form stays in new-record
            ' mode and the next save creates another record.
            sIDOld = m.s_ID
            sSelect = m.s_ID
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Posts one payment voucher for the side money leaves and one receipt voucher for the side it
    ''' arrives at. Each voucher total is m_Total times fExchange, while its payment-type line keeps
    ''' the original amount, rate and currency. Example: 100 from an account in a non-system
    ''' currency with an exchange box of 23,000 gives voucher totals of 2,300,000 and lines of 100
    ''' at 23,000. The rate is used only when the account's currency differs from m_KeySysCur and
    ''' the exchange text is numeric.
    ''' </summary>
    Private Function UpdateOutInc(ByVal m As M_TransCurr) As Boolean
        Dim bPub As New BPublic
        Dim sIDCur As String = m_KeySysCur
        Dim fExchange As Double = 1
        ' phieu chi
        Dim mOut As New MLS_Outcome
        mOut.i_PaymentReason = 1

        Dim arrOutcomePaymentType As New List(Of MPR_OutcomePaymentType)
        Dim ptcOut As New MPR_OutcomePaymentType
        ' The payment voucher takes its own number for the transfer's date, separate from the
        ' transfer number.
        Dim sNumberOut() As String = bPub.getNumberID(BPublic.TypeNumber.PaymentReason, m.dt_DayMonth)
        mOut.s_NumberID = sNumberOut(0) & "-" & sNumberOut(1)
        mOut.s_TransCurr = m.s_ID
        mOut.dt_DayMonth = m.dt_DayMonth
        ' Types 0 and 1 pay out of the source bank account; type 2 pays out of cash and takes its
        ' currency and rate from the destination account.
        Select Case m.i_Type
            Case 0 ' chuyen qua ngan hang
                mOut.b_isCash = False
                If Not cboBankSource.Value Is Nothing Then
                    mOut.s_Bank_ID = CStr(cboBankSource.Value)
                    sIDCur = CStr(cboBankSource.ActiveRow.Cells("i_Currency").Value)
                    If sIDCur <> m_KeySysCur AndAlso IsNumeric(txtExchange.Text) Then fExchange = CDbl(txtExchange.Text)
                End If
            Case 1 ' chuyen tien mat
                mOut.b_isCash = False
                If Not cboBankSource.Value Is Nothing Then
                    mOut.s_Bank_ID = CStr(cboBankSource.Value)
                    sIDCur = CStr(cboBankSource.ActiveRow.Cells("i_Currency").Value)
                    If sIDCur <> m_KeySysCur AndAlso IsNumeric(txtExchange.Text) Then fExchange = CDbl(txtExchange.Text)
                End If
            Case 2
                mOut.b_isCash = True
                If Not cboBankDes.Value Is Nothing Then
                    sIDCur = CStr(cboBankDes.ActiveRow.Cells("i_Currency").Value)
                    If sIDCur <> m_KeySysCur AndAlso IsNumeric(txtExchange.Text) Then fExchange = CDbl(txtExchange.Text)
                End If
        End Select

        mOut.s_PaymentReason = "Chi khác"
        mOut.i_PaymentDebt = 0
        mOut.i_Item_ID = m_s_TransCurrOut
        ' The group is looked up for the configured item; False selects the payment side and True
        ' the receipt side.
        mOut.i_GroupItem_ID = b.getGroupItemID(m_s_TransCurrOut, False)
        mOut.s_Note = "Chi tự động từ phiếu luân chuyển số: (" & m.s_NumberID & ")-" & m.s_Note
        mOut.s_Creator = m_UIDLogin
        mOut.s_Editor = m_UIDLogin
        mOut.m_Total = CDbl(m.m_Total) * fExchange
        mOut.s_Word = clsu.convertMoney(mOut.m_Total, m_SysCurChar)

        ptcOut.m_Exchange = fExchange
        ptcOut.m_Total = m.m_Total
        ptcOut.i_Currency = sIDCur
        arrOutcomePaymentType.Add(ptcOut)
        mOut.arrOutcomePaymentType = arrOutcomePaymentType

        ' If the payment cannot be stored the receipt is never built, and Save then removes a new
        ' transfer record.
        If bo.UPDATEDB(mOut) = False Then
            Return False
        End If
        If SendHQ_Outcome(mOut.s_ID) = False Then ModMain.ShowMsgMultiLang("Không thể gửi phiếu chi lên HQ.Vui lòng gửi lại phiếu này sau.", 1445)
        If m_Lang = 1 Then
            UpdateEvent(m_UIDLogin, "Chi tự động từ phiếu luân chuyển số: (" & m.s_NumberID & ")", TypeEvents.Outcome, "", "")
        Else
            UpdateEvent(m_UIDLogin, clsLang.getLangEvent(m_Lang, 75) & "(" & m.s_NumberID & ")", TypeEvents.Outcome, "", "")
        End If

        ' phieu thu
        Dim mInc As New MLS_Income
        Dim arrIncomePaymentType As New List(Of MPR_IncomePaymentType)
        Dim ptcInc As New MPR_IncomePaymentType
        ' The receipt voucher gets its own number for the same date.
        Dim sNumberInc() As String = bPub.getNumberID(BPublic.TypeNumber.DebtIncome, m.dt_DayMonth)
        mInc.i_PaymentReason = 1
        mInc.s_PaymentReason = "Thu khác"
        mInc.i_PaymentDebt = 0
        mInc.s_NumberID = sNumberInc(0) & "-" & sNumberInc(1)
        mInc.s_TransCurr = m.s_ID
        mInc.dt_DayMonth = m.dt_DayMonth
        ' sIDCur and fExchange keep the values set for the payment unless a branch below reassigns
        ' them.
        mInc.b_isCash = True
        ' Type 0 receives into the destination account; type 1 receives cash, in the source
        ' account's currency; type 2 receives into the destination account.
        Select Case m.i_Type
            Case 0 ' chuyen vao ngan hang
                mInc.b_isCash = False
                If Not cboBankDes.Value Is Nothing Then
                    mInc.s_Bank_ID = CStr(cboBankDes.Value)
                    sIDCur = CStr(cboBankDes.ActiveRow.Cells("i_Currency").Value)
                    If sIDCur <> m_KeySysCur AndAlso IsNumeric(txtExchange.Text) Then fExchange = CDbl(txtExchange.Text)
                End If
            Case 1 ' chi tien mat
                mInc.b_isCash = True
                If Not cboBankSource.Value Is Nothing Then
                    sIDCur = CStr(cboBankSource.ActiveRow.Cells("i_Currency").Value)
                    If sIDCur <> m_KeySysCur AndAlso IsNumeric(txtExchange.Text) Then fExchange = CDbl(txtExchange.Text)
                End If
            Case 2
                mInc.b_isCash = False
                If Not cboBankDes.Value Is Nothing Then
                    mInc.s_Bank_ID = CStr(cboBankDes.Value)
                    sIDCur = CStr(cboBankDes.ActiveRow.Cells("i_Currency").Value)
                    If sIDCur <> m_KeySysCur AndAlso IsNumeric(txtExchange.Text) Then fExchange = CDbl(txtExchange.Text)
                End If
        End Select

        mInc.i_Item_ID = m_s_TransCurrInc
        mInc.i_GroupItem_ID = b.getGroupItemID(m_s_TransCurrInc, True)
        mInc.s_Note = "Thu tự động từ phiếu luân chuyển số: (" & m.s_NumberID & ")-" & m.s_Note
        mInc.s_Creator = m_UIDLogin
        mInc.s_Editor = m_UIDLogin
        mInc.m_Total = CDbl(m.m_Total) * fExchange
        mInc.s_Word = clsu.convertMoney(mInc.m_Total, m_SysCurChar)

        ptcInc.m_Exchange = fExchange
        ptcInc.m_Total = m.m_Total
        ptcInc.i_Currency = sIDCur
        arrIncomePaymentType.Add(ptcInc)
        mInc.arrIncomePaymentType = arrIncomePaymentType

        ' A failure here returns False after the payment has already been posted and logged.
        If bi.UPDATEDB(mInc) = False Then
            Return False
        End If
        If SendHQ_Income(mInc.s_ID) = False Then ModMain.ShowMsgMultiLang("Không thể gửi phiếu thu lên HQ.Vui lòng gửi lại phiếu này sau.", 1446)
        If m_Lang = 1 Then
            UpdateEvent(m_UIDLogin, "Thu tự động từ phiếu luân chuyển số: (" & m.s_NumberID & ")", TypeEvents.Income, "", "")
        Else
            UpdateEvent(m_UIDLogin, clsLang.getLangEvent(m_Lang, 76) & "(" & m.s_NumberID & ")", TypeEvents.Income, "", "")
        End If

        Return True
    End Function

    ''' <summary>
    ''' Returns True when HQ upload is off, so callers warn only on an actual failed upload. The
    ''' shared uploader is created on first use with the stored connection settings and is reused by
    ''' SendHQ_Income and SendHQ_Outcome.
    ''' </summary>
    Private Function SendHQ(ByVal ID As String) As Boolean
        If m_isSendHQ Then
            If clsUploadHQ Is Nothing Then clsUploadHQ = New TransHQ.ClsUpload(m_Srv, m_UID, m_PWD, m_DB)
            Return clsUploadHQ.UploadTransCur(ID, True)
        End If
        Return True
    End Function

    ''' <summary>
    ''' Uploads a receipt voucher by ID in the same way SendHQ uploads the transfer.
    ''' </summary>
    Private Function SendHQ_Income(ByVal ID As String) As Boolean
        If m_isSendHQ Then
            If clsUploadHQ Is Nothing Then clsUploadHQ = New TransHQ.ClsUpload(m_Srv, m_UID, m_PWD, m_DB)
            Return clsUploadHQ.UploadIncome(ID, True)
        End If
        Return True
    End Function

    ''' <summary>
    ''' Uploads a payment voucher by ID in the same way SendHQ uploads the transfer.
    ''' </summary>
    Private Function SendHQ_Outcome(ByVal ID As String) As Boolean
        If m_isSendHQ Then
            If clsUploadHQ Is Nothing Then clsUploadHQ = New TransHQ.ClsUpload(m_Srv, m_UID, m_PWD, m_DB)
            Return clsUploadHQ.UploadOutcome(ID, True)
        End If
        Return True
    End Function

#End Region

#Region "btn click"
    ''' <summary>
    ''' Only reachable for new records, since LoadInfo hides this button; ClearInfo before Close
    ''' stops FormClosing from asking about the values just saved.
    ''' </summary>
    Private Sub btnSaveClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveClose.Click
        If Save() Then
            ModMain.ShowMsgInfoMultiLang("Đã lưu dữ liệu.", 10)
            Call ClearInfo()
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Same flow as F2: an edited record closes after saving, while a new one is cleared for the
    ''' next entry.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If Save() Then
            ModMain.ShowMsgInfoMultiLang("Đã lưu dữ liệu.", 10)
            If txtSID.Text <> "" Then
                Me.Close()
            Else
                Call ClearInfo()
            End If
        End If
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

#End Region


#Region "init layout"

    ''' <summary>
    ''' Hides every column and then shows only the account number, name and currency code, sizing
    ''' the first two to their contents.
    ''' </summary>
    Private Sub cboBankSource_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboBankSource.InitializeLayout
        Dim n As Integer
        For n = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(n).Hidden = True
        Next

        e.Layout.Bands(0).Columns("s_Bank_ID").Hidden = False
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("Curr_ID").Hidden = False

        cboBankSource.DisplayLayout.Bands(0).Columns("s_Bank_ID").PerformAutoResize(4)
        cboBankSource.DisplayLayout.Bands(0).Columns("s_Name").PerformAutoResize(4)
    End Sub

    ''' <summary>
    ''' Same column layout as the source bank list.
    ''' </summary>
    Private Sub cboBankDes_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboBankDes.InitializeLayout
        Dim n As Integer
        For n = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(n).Hidden = True
        Next

        e.Layout.Bands(0).Columns("s_Bank_ID").Hidden = False
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("Curr_ID").Hidden = False

        cboBankDes.DisplayLayout.Bands(0).Columns("s_Bank_ID").PerformAutoResize(4)
        cboBankDes.DisplayLayout.Bands(0).Columns("s_Name").PerformAutoResize(4)
    End Sub

    ''' <summary>
    ''' Shows only the employee code and name columns.
    ''' </summary>
    Private Sub cboEmpSource_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboEmpSource.InitializeLayout
        Dim n As Integer
        For n = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(n).Hidden = True
        Next

        e.Layout.Bands(0).Columns("s_Employee_ID").Hidden = False
        e.Layout.Bands(0).Columns("s_Name").Hidden = False

        cboEmpSource.DisplayLayout.Bands(0).Columns("s_Name").PerformAutoResize(4)
        cboEmpSource.DisplayLayout.Bands(0).Columns("s_Employee_ID").PerformAutoResize(4)
    End Sub
    ''' <summary>
    ''' Applies the shared combo filter with the holiday condition, then handles the "-1"
    ''' placeholder. Choosing it requires add rights on function 27 and opens the new-employee
    ''' dialog; a returned ID reloads the list and selects that employee, while cancelling clears
    ''' the choice. The reloaded list has no placeholder row, so the add-new entry is gone from this
    ''' combo afterwards, and the other employee combo is not refreshed.
    ''' </summary>
    Private Sub cboEmpSource_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboEmpSource.AfterCloseUp
        ModMain.FilterOwnerCombo_CloseUp(cboEmpSource, "dt_Holidays is null")
        If cboEmpSource.Value Is Nothing Then Exit Sub

        If cboEmpSource.Value = "" Then Exit Sub

        If cboEmpSource.Value = "-1" Then
            Dim fSec As MFuncRight = ModMain.getPermitFunc(m_UIDLogin, 27)
            If fSec.A = False Then ModMain.ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption) : Exit Sub

            Dim f As New FrmNewEmployee
            Dim sID As String = f.ShowDialog(True)
            If sID <> "" Then
                cboEmpSource.DataSource = New BEmployees().getlistActive()
                cboEmpSource.Value = sID
            Else
                cboEmpSource.Value = Nothing
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same column layout as the source employee list.
    ''' </summary>
    Private Sub cboEmpDes_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboEmpDes.InitializeLayout
        Dim n As Integer
        For n = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(n).Hidden = True
        Next

        e.Layout.Bands(0).Columns("s_Employee_ID").Hidden = False
        e.Layout.Bands(0).Columns("s_Name").Hidden = False

        cboEmpDes.DisplayLayout.Bands(0).Columns("s_Name").PerformAutoResize(4)
        cboEmpDes.DisplayLayout.Bands(0).Columns("s_Employee_ID").PerformAutoResize(4)
    End Sub

    ''' <summary>
    ''' Same add-new handling as cboEmpSource_AfterCloseUp, applied to the receiving employee.
    ''' </summary>
    Private Sub cboEmpDes_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboEmpDes.AfterCloseUp
        ModMain.FilterOwnerCombo_CloseUp(cboEmpDes, "dt_Holidays is null")
        If cboEmpDes.Value Is Nothing Then Exit Sub

        If cboEmpDes.Value = "" Then Exit Sub

        If cboEmpDes.Value = "-1" Then
            Dim fSec As MFuncRight = ModMain.getPermitFunc(m_UIDLogin, 27)
            If fSec.A = False Then ModMain.ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption) : Exit Sub

            Dim f As New FrmNewEmployee
            Dim sID As String = f.ShowDialog(True)
            If sID <> "" Then
                cboEmpDes.DataSource = New BEmployees().getlistActive()
                cboEmpDes.Value = sID
            Else
                cboEmpDes.Value = Nothing
            End If
        End If
    End Sub


#End Region

#Region "key up"

    ''' <summary>
    ''' Enter moves along the entry order, which depends on the transfer type. Any other key opens
    ''' the dropdown and clears the filter, except arrow keys, which leave the list as it is so row
    ''' navigation still works; Escape also empties the text.
    ''' </summary>
    Private Sub cboBankSource_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboBankSource.KeyUp
        If e.KeyCode = Keys.Enter Then
            If radBankToBank.Checked = True Then
                cboBankDes.Focus()
            ElseIf radBankToCash.Checked = True Then
                cboEmpSource.Focus()
            End If
        Else
            If Me.cboBankSource.IsDroppedDown = False Then
                cboBankSource.ToggleDropdown()
            End If

            Select Case e.KeyCode
                Case Keys.Back, Keys.Delete
                    FilterOwnerCombo(cboBankSource, "")
                Case Keys.Escape
                    cboBankSource.Text = ""
                    FilterOwnerCombo(cboBankSource, "")
                Case Keys.Up, Keys.Down, Keys.Right, Keys.Left

                Case Else
                    FilterOwnerCombo(cboBankSource, "")
            End Select

        End If
    End Sub

    ''' <summary>
    ''' Enter always moves on to the sending employee; other keys behave as in cboBankSource_KeyUp.
    ''' </summary>
    Private Sub cboBankDes_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboBankDes.KeyUp
        If e.KeyCode = Keys.Enter Then
            cboEmpSource.Focus()
        Else
            If Me.cboBankDes.IsDroppedDown = False Then
                cboBankDes.ToggleDropdown()
            End If

            Select Case e.KeyCode
                Case Keys.Back, Keys.Delete
                    FilterOwnerCombo(cboBankDes, "")
                Case Keys.Escape
                    cboBankDes.Text = ""
                    FilterOwnerCombo(cboBankDes, "")
                Case Keys.Up, Keys.Down, Keys.Right, Keys.Left

                Case Else
                    FilterOwnerCombo(cboBankDes, "")
            End Select

        End If
    End Sub

    ''' <summary>
    ''' Enter moves on to the receiving employee; other keys behave as in cboBankSource_KeyUp.
    ''' </summary>
    Private Sub cboEmpSource_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboEmpSource.KeyUp
        If e.KeyCode = Keys.Enter Then
            cboEmpDes.Focus()
        Else
            If Me.cboEmpSource.IsDroppedDown = False Then
                cboEmpSource.ToggleDropdown()
            End If

            Select Case e.KeyCode
                Case Keys.Back, Keys.Delete
                    FilterOwnerCombo(cboEmpSource, "")
                Case Keys.Escape
                    cboEmpSource.Text = ""
                    FilterOwnerCombo(cboEmpSource, "")
                Case Keys.Up, Keys.Down, Keys.Right, Keys.Left

                Case Else
                    FilterOwnerCombo(cboEmpSource, "")
            End Select

        End If
    End Sub

    ''' <summary>
    ''' Enter moves on to the amount; other keys behave as in cboBankSource_KeyUp.
    ''' </summary>
    Private Sub cboEmpDes_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboEmpDes.KeyUp
        If e.KeyCode = Keys.Enter Then
            txtTotal.Focus()
        Else
            If Me.cboEmpDes.IsDroppedDown = False Then
                cboEmpDes.ToggleDropdown()
            End If

            Select Case e.KeyCode
                Case Keys.Back, Keys.Delete
                    FilterOwnerCombo(cboEmpDes, "")
                Case Keys.Escape
                    cboEmpDes.Text = ""
                    FilterOwnerCombo(cboEmpDes, "")
                Case Keys.Up, Keys.Down, Keys.Right, Keys.Left

                Case Else
                    FilterOwnerCombo(cboEmpDes, "")
            End Select

        End If
    End Sub


#End Region

#Region "value change, key press"

    ''' <summary>
    ''' Sets the rate and currency label from the chosen account. With no account it reverts to the
    ''' system currency and a rate of 1; an account in the system currency forces 1 and locks the
    ''' box. A null rate on the row leaves the previous rate and label in place, with the box
    ''' unlocked.
    ''' </summary>
    Private Sub cboBankSource_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboBankSource.ValueChanged
        txtExchange.ReadOnly = False
        If cboBankSource.Value Is Nothing Then
            lblUnit.Text = m_SysCur
            txtExchange.Text = Format(1, m_strFormatNum)
            Exit Sub
        End If

        If IsDBNull(cboBankSource.ActiveRow.Cells("m_Exchange").Value) Then Exit Sub
        txtExchange.Text = Format(CDbl(cboBankSource.ActiveRow.Cells("m_Exchange").Value), m_strFormatNum)
        lblUnit.Text = cboBankSource.ActiveRow.Cells("curName").Value
        If cboBankSource.ActiveRow.Cells("i_Currency").Value = m_KeySysCur Then
            txtExchange.Text = "1" : txtExchange.ReadOnly = True
        End If
    End Sub

    Private Sub cboBankDes_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboBankDes.ValueChanged
        txtExchange.ReadOnly = False
        ' The destination account sets the rate only for cash to bank, where no source account
        ' exists; for the other types the source account decides the currency.
        If radCashToBank.Checked = False Then Return
        If cboBankDes.Value Is Nothing Then
            lblUnit.Text = m_SysCur
            txtExchange.Text = Format(1, m_strFormatNum)
            Exit Sub
        End If
        If IsDBNull(cboBankDes.ActiveRow.Cells("m_Exchange").Value) Then Exit Sub

        txtExchange.Text = Format(CDbl(cboBankDes.ActiveRow.Cells("m_Exchange").Value), m_strFormatNum)
        lblUnit.Text = cboBankDes.ActiveRow.Cells("curName").Value
        If cboBankDes.ActiveRow.Cells("i_Currency").Value = m_KeySysCur Then
            txtExchange.Text = "1" : txtExchange.ReadOnly = True
        End If
    End Sub

    ''' <summary>
    ''' Enter is passed through untouched; for other keys a KeyAscii of 0 after
    ''' UltraTextBox_KeyPress means the key was rejected, so it is not typed.
    ''' </summary>
    Private Sub txtTotal_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtTotal.KeyPress
        Dim KeyAscii As Short = CDbl(Asc(e.KeyChar))
        If KeyAscii <> System.Windows.Forms.Keys.Enter Then
            clsu.UltraTextBox_KeyPress(KeyAscii, txtTotal)
            If KeyAscii = 0 Then e.Handled = True
        End If
    End Sub

    Private Sub txtTotal_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTotal.KeyUp
        If e.KeyCode = Keys.Enter Then
            txtExchange.Focus()
        End If
    End Sub

    ''' <summary>
    ''' An empty amount becomes 0, formatted with the number format rather than the currency format
    ''' used by LoadInfo and ClearInfo.
    ''' </summary>
    Private Sub txtTotal_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTotal.Leave
        clsu.UltraTextBox_LostFocus("", txtTotal)
        If txtTotal.Text = "" Then txtTotal.Text = Format(0, m_strFormatNum)
    End Sub

    ''' <summary>
    ''' Reformats the amount with the number format whenever its text changes.
    ''' </summary>
    Private Sub txtTotal_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTotal.ValueChanged
        clsu.UltraTextBox_Change(m_strFormatNum, txtTotal)
    End Sub

    Private Sub txtExchange_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtExchange.KeyPress
        Dim KeyAscii As Short = CDbl(Asc(e.KeyChar))
        If KeyAscii <> System.Windows.Forms.Keys.Enter Then
            clsu.UltraTextBox_KeyPress(KeyAscii, txtExchange)
            If KeyAscii = 0 Then e.Handled = True
        End If
    End Sub

    Private Sub txtExchange_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtExchange.KeyUp
        If e.KeyCode = Keys.Enter Then
            txtNote.Focus()
        End If
    End Sub

    ''' <summary>
    ''' An empty rate becomes 1 before formatting, matching what setInfo would store.
    ''' </summary>
    Private Sub txtExchange_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtExchange.Leave
        If txtExchange.Text = "" Then txtExchange.Text = Format(1, m_strFormatNum)
        clsu.UltraTextBox_LostFocus("", txtExchange)
    End Sub

    ''' <summary>
    ''' Reformats the rate with the number format whenever its text changes.
    ''' </summary>
    Private Sub txtExchange_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtExchange.ValueChanged
        clsu.UltraTextBox_Change(m_strFormatNum, txtExchange)
    End Sub

#End Region

    ''' <summary>
    ''' Enter from the note moves focus to the Save button.
    ''' </summary>
    Private Sub txtNote_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNote.KeyUp
        If e.KeyCode = Keys.Enter Then
            btnSave.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Enter moves from the number part to the date part of the voucher number, then on to the date
    ''' picker and the type radios.
    ''' </summary>
    Private Sub txtPreID_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNumID.KeyUp
        If e.KeyCode = Keys.Enter Then
            txtDateID.Focus()
        End If
    End Sub

    Private Sub txtPostID_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDateID.KeyUp
        If e.KeyCode = Keys.Enter Then
            dtDayMonth.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Enter from the date picker moves to the first transfer type radio.
    ''' </summary>
    Private Sub dtDayMonth_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtDayMonth.KeyUp
        If e.KeyCode = Keys.Enter Then
            radBankToBank.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Bank to bank uses both account combos.
    ''' </summary>
    Private Sub radBankToBank_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radBankToBank.CheckedChanged
        If radBankToBank.Checked = True Then
            cboBankSource.Enabled = True
            cboBankDes.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Clearing the destination fires its ValueChanged, which only unlocks the rate box because the
    ''' type is no longer cash to bank.
    ''' </summary>
    Private Sub radBankToCash_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radBankToCash.CheckedChanged
        If radBankToCash.Checked = True Then
            cboBankSource.Enabled = True
            cboBankDes.Value = Nothing
            cboBankDes.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Clearing the source fires cboBankSource_ValueChanged, which resets the unit to the system
    ''' currency and the rate to 1 until a destination account is chosen.
    ''' </summary>
    Private Sub radCashToBank_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radCashToBank.CheckedChanged
        If radCashToBank.Checked = True Then
            cboBankSource.Value = Nothing
            cboBankSource.Enabled = False
            cboBankDes.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' The link's current text is the toggle state, switching the source list between account
    ''' number and bank name.
    ''' </summary>
    Private Sub lnkFrom_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkFrom.LinkClicked
        If lnkFrom.Text = "Số TK chuyển" Then
            lnkFrom.Text = "Ngân hàng chuyển"
            cboBankSource.DisplayMember = "s_Name"
        Else
            lnkFrom.Text = "Số TK chuyển"
            cboBankSource.DisplayMember = "s_Bank_ID"
        End If
    End Sub

    ''' <summary>
    ''' Same toggle as lnkFrom, for the destination account list.
    ''' </summary>
    Private Sub lnkTo_LinkClicked(ByVal sener As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkTo.LinkClicked
        If lnkTo.Text = "Số TK nhận" Then
            lnkTo.Text = "Ngân hàng nhận"
            cboBankDes.DisplayMember = "s_Name"
        Else
            lnkTo.Text = "Số TK nhận"
            cboBankDes.DisplayMember = "s_Bank_ID"
        End If
    End Sub

    ''' <summary>
    ''' Toggles the sending employee list between employee code and name.
    ''' </summary>
    Private Sub lnkNVChuyen_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkNVChuyen.LinkClicked
        If lnkNVChuyen.Text = "Mã NV chuyển" Then
            lnkNVChuyen.Text = "Tên NV chuyển"
            cboEmpSource.DisplayMember = "s_Name"
        Else
            lnkNVChuyen.Text = "Mã NV chuyển"
            cboEmpSource.DisplayMember = "s_Employee_ID"
        End If
    End Sub

    ''' <summary>
    ''' Toggles the receiving employee list between employee code and name.
    ''' </summary>
    Private Sub lnkNVNhan_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkNVNhan.LinkClicked
        If lnkNVNhan.Text = "Mã NV nhận" Then
            lnkNVNhan.Text = "Tên NV nhận"
            cboEmpDes.DisplayMember = "s_Name"
        Else
            lnkNVNhan.Text = "Mã NV nhận"
            cboEmpDes.DisplayMember = "s_Employee_ID"
        End If
    End Sub

    ''' <summary>
    ''' Prints one copy of the transfer report for sIDOld straight to the default printer, with the
    ''' currency format taken from the program settings. Errors from printing itself are ignored,
    ''' while errors loading the report or setting its parameters are shown in a message box.
    ''' </summary>
    Private Sub ViewReport()
        Dim report As ReportDocument = Nothing
        Dim bComRpt As New ClsReport
        Dim cAcc As MConfigProgram = bCfg.getInfo

        If sIDOld = "" Then ModMain.ShowMsgMultiLang("Không có thông tin !", 327) : Exit Sub
        Try
            report = bComRpt.InitReport(Application.StartupPath & "\Reports\NghiepVu\Muahang\PhieuChi\rptTranCurr.rpt", True)
            bComRpt.SetParameter(report, cAcc.i_FormatCur, sIDOld)

            Try
                report.PrintToPrinter(1, False, 0, 0)
            Catch ex As Exception
            Finally
                report.Close()
                report.Dispose()
            End Try

        Catch exp As Exception
            MsgBox(exp.Message)
        Finally
            If report IsNot Nothing Then report.Close() : report.Dispose()
        End Try
    End Sub


    ''' <summary>
    ''' Printing always saves first, so the printed record holds the current values; a failed save
    ''' prints nothing. A new record is then cleared for the next entry, while an edited one closes.
    ''' </summary>
    Private Sub btnPrinter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrinter.Click
        If Save() Then
            If sIDOld = "" Then ModMain.ShowMsgMultiLang("Không có thông tin !", 327) : Exit Sub
            ViewReport()
            If txtSID.Text = "" Then
                Call ClearInfo()
            Else
                Me.Close()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only for new records, the number is fetched again when the calendar day changes; dates are
    ''' compared as dd/MM/yyyy text, so a change of time alone keeps the current number.
    ''' </summary>
    Private Sub dtDayMonth_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtDayMonth.ValueChanged
        If txtSID.Text = "" AndAlso Format(dtValueOLD, "dd/MM/yyyy") <> Format(dtDayMonth.Value, "dd/MM/yyyy") Then
            dtValueOLD = dtDayMonth.Value
            Call getNumberID()
        End If
    End Sub

End Class
