' Runs a modal form for entering a new voucher or editing one, holding a voucher number, a date,
' an amount, an employee and a note. For editing, LoadInfo must be called before the form is
' shown: the filled txtSID makes Load skip number generation and makes Save treat the voucher as
' an edit. Save runs CheckOK, builds a model with setInfo, passes it to b.UpdateDB and logs an
' event. ShowDialog(Boolean) then returns the ID that Save kept in sSelect. ShowDebt and CheckOK
' share Conlai, the amount last shown for the chosen employee.
Imports TorbeVia.BLL
Imports TorbeVia.Model
Public Class frmNewHoachtoan

#Region "DECLARE"
    Private WithEvents b As New B_HoachtoanTamUng
    Private clsEmp As New BEmployees
    ''' <summary>
    ''' Stays empty unless a Save succeeds, so the caller of ShowDialog gets an empty string after a
    ''' cancel.
    ''' </summary>
    Private sSelect As String = ""
    Private sIDOld As String = ""
    Private fSelect As Boolean = False
    Private m_TotalEdit As Double = 0
    ''' <summary>
    ''' Last date a voucher number was generated for; the far-past start value makes the first real
    ''' date differ.
    ''' </summary>
    Private dtValueOLD As Date = "1900-1-1"
    ''' <summary>
    ''' Set only by ShowDebt and read by CheckOK when a new voucher's amount is checked.
    ''' </summary>
    Private Conlai As Double = 0
#End Region

#Region "CONSTRUCTOR"
    Public Sub New()
        InitializeComponent()
    End Sub
#End Region

#Region "DISPLAY"
    ''' <summary>
    ''' Returns the ID of the saved voucher, kept in sSelect, or an empty string if nothing was
    ''' saved.
    ''' </summary>
    Public Overloads Function ShowDialog(ByVal fEdit As Boolean) As String
        fSelect = fEdit
        ' Blocks until the form closes, so sSelect already holds any saved ID when it is returned.
        Me.ShowDialog()
        Return sSelect
    End Function
#End Region

#Region "KEY - EDIT"
    Private Sub frm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.Control = True And e.KeyCode = Keys.F1 Then
            ' Help topic 115 matches the function ID that Security checks for this form.
            OpenHelp(115)
        ElseIf e.Control And e.KeyCode = Keys.L Then
            FormatLang()
        ElseIf e.KeyCode = Keys.F2 Then
            ' F2 follows the same path as the Save button: an edited voucher closes the form,
            ' while a new one is cleared for the next entry.
            If Save() Then
                ShowMsg(m_MsgSaveSuccess, m_MsgCaption)
                If Me.txtSID.Text <> "" Then Me.Close() Else ClearInfo()
            End If
        End If
    End Sub
#End Region


#Region "FORM MANAGE"
    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ClearMemoryUses()
    End Sub

    Private Sub frmTransCurr_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Security()
        ' txtSID is filled only by LoadInfo, so an empty box means new-voucher mode. In edit mode
        ' LoadInfo has already loaded the combo.
        If Me.txtSID.Text = "" Then
            getNumberID()
            LoadCombo()
        End If
        ' The Vietnamese literals in this form are used when m_Lang is 1; other languages reload
        ' captions.
        If m_Lang <> 1 Then LoadLang(m_Lang)
        SetInfoTitle(Me, "")
    End Sub

    Private Sub FormatLang()
        Dim frm As New FrmFormatLangForm(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
        frm.Show()
    End Sub

    Private Sub LoadLang(ByVal lang As Integer)
        Call clsLang.FormatLang(lang, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
    End Sub

    'check quyen
    Private Sub Security()
        ' Without clsF.R the form closes. clsF.A decides whether Save is enabled. Without
        ' clsFEmp.R the voucher number parts cannot be typed.
        Dim clsF As MFuncRight = getPermitFunc(m_UIDLogin, 115)
        Dim clsFEmp As MFuncRight = getPermitFunc(m_UIDLogin, 91)
        If clsF.R = False Then
            ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
            Me.Close()
            Exit Sub
        End If
        btnSave.Enabled = clsF.A
        If clsFEmp.R = False Then
            Me.txtNumID.Enabled = False
            Me.txtDateID.Enabled = False
        End If
        dtDayMonth.Enabled = ChangeInvDate()
    End Sub
#End Region

#Region "FUNCTION"
    ''' <summary>
    ''' The combo shows s_Name but its Value is s_ID, which setInfo stores as Emp_ID.
    ''' </summary>
    Private Sub LoadCombo()
        Dim dt As DataTable = New BEmployees().getlistActive
        cboEmp.DisplayMember = "s_Name"
        cboEmp.ValueMember = "s_ID"
        cboEmp.DataSource = dt
    End Sub
    'load thong tin
    Public Sub LoadInfo(ByVal s_ID As String)
        ' On a missing record or an empty ID nothing is filled in, and the form stays in
        ' new-voucher mode.
        Dim m As M_HoachtoanTamUng = b.getInfo(s_ID)
        If IsNothing(m) OrElse m.s_ID = "" Then Exit Sub

        ' Loaded before cboEmp.Value is set below, so the employee ID has a row to match.
        LoadCombo()
        txtSID.Text = m.s_ID
        sIDOld = m.s_ID
        ' setInfo joins the two boxes with a hyphen, and this splits them back: "A-B" gives "A"
        ' and "B". With no hyphen, both boxes keep their current text.
        Dim arr() As String = m.Number_ID.Split("-"c)
        If arr.Length > 1 Then
            txtNumID.Text = arr(0)
            txtDateID.Text = arr(1)
        End If
        ' txtSID is set first, so the date's ValueChanged handler exits without generating a new
        ' number.
        dtDayMonth.Value = m.dtDate
        Me.txtTotal.Text = Format(m.Total, m_strFormatCur)
        txtNote.Text = m.Note
        ' This fires cboEmp_ValueChanged, which refreshes the displayed amount and Conlai.
        cboEmp.Value = m.Emp_ID
    End Sub

    Private Sub getNumberID()
        Dim clsp As New BPublic
        ' Element 0 goes to the number box and element 1 to the date-part box.
        Dim arr() As String = clsp.getNumberID(BPublic.TypeNumber.HoachtoanTamUng, dtDayMonth.Value)
        txtNumID.Text = arr(0)
        txtDateID.Text = arr(1)
    End Sub
    Private Sub ClearInfo()
        ' The number is generated from the date still in the picker. Resetting to Now then
        ' regenerates it only if the calendar day changes. The employee is kept, and ShowDebt
        ' re-reads its amount.
        getNumberID()
        dtDayMonth.Value = Now
        Me.txtTotal.Text = Format(0, m_strFormatCur)

        txtNote.Text = ""
        ShowDebt()
        Me.txtTotal.Focus()
    End Sub

    ''' <summary>
    ''' Dates are compared by day, month and year only, ignoring the time. With no m2, only a
    ''' non-empty note or a non-zero total counts as a change.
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
#End Region

#Region "EDIT"
    ''' <summary>
    ''' Checks run in order. The first failure shows its message, focuses the control concerned and
    ''' returns False.
    ''' </summary>
    Private Function CheckOK() As Boolean
        If Me.txtNumID.Text = "" Then
            ShowMsgMultiLang("Chưa nhập đầy đủ thông tin số phiếu !", 304)
            Me.txtNumID.Focus()
            Return False
        End If
        If Me.txtDateID.Text = "" Then
            ShowMsgMultiLang("Chưa nhập đầy đủ thông tin số phiếu !", 304)
            Me.txtDateID.Focus()
            Return False
        End If
        Dim s As String = Me.txtNumID.Text & "-" & Me.txtDateID.Text
        ' If the user accepts, the number boxes are regenerated for the current date and
        ' validation continues.
        If b.CheckDulicate(Me.txtSID.Text, s) Then
            If ShowMsgMultiLangYesNo("Số phiếu bị trùng, có muốn chương trình tự động phát sinh phiếu mới hay không ?", 305) <> Windows.Forms.DialogResult.Yes Then
                Me.txtNumID.Focus()
                Return False
            Else
                getNumberID()
            End If
        End If
        ' An empty box becomes a formatted zero so that CDbl succeeds and the zero check below
        ' rejects it.
        If Me.txtTotal.Text = "" Then Me.txtTotal.Text = Format(0, m_strFormatCur)
        If CDbl(Me.txtTotal.Text) = 0 Then
            ShowMsgMultiLang("Chưa nhập số tiền chuyển!", 1435)
            Me.txtTotal.Focus()
            Return False
        End If

        ' Applies only to new vouchers. For example, with Conlai 500 and an amount of 800 the user
        ' must confirm, and answering No cancels the save.
        If Me.txtSID.Text = "" Then
            If Conlai < CDbl(Me.txtTotal.Text) Then
                If ShowMsgMultiLangYesNo("Tiền hoạch toán lớn hơn tiền tạm ứng còn lại!" & vbCrLf & "Chấp nhận lưu phiếu?", 1435) <> Windows.Forms.DialogResult.Yes Then
                    Me.txtTotal.Focus()
                    Return False
                End If
            End If
        End If
        If Me.cboEmp.Value Is Nothing Then
            ShowMsgMultiLang("Chưa chọn nhân viên!", 877)
            Me.cboEmp.Focus()
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' Builds the model from the controls. CheckOK has already made the amount parseable and
    ''' selected an employee.
    ''' </summary>
    Private Function setInfo() As M_HoachtoanTamUng
        Dim m As New M_HoachtoanTamUng
        m.s_ID = Me.txtSID.Text
        m.Number_ID = Me.txtNumID.Text & "-" & Me.txtDateID.Text
        m.dtDate = dtDayMonth.Value
        m.Total = CDbl(Me.txtTotal.Text)
        m.Emp_ID = Me.cboEmp.Value
        m.Note = txtNote.Text
        Return m
    End Function
    Private Function Save() As Boolean
        If Not CheckOK() Then Return False


        Dim m As M_HoachtoanTamUng = setInfo()

        ' An empty s_ID marks a new voucher. Non-Vietnamese languages take the log text from event
        ' strings 103 and 104.
        Dim s As String = ""
        If m.s_ID <> "" Then
            s = "Hiệu chỉnh phiếu hoạch toán tạm ứng: (" & m.Number_ID & ")"
            If m_Lang <> 1 Then s = clsLang.getLangEvent(m_Lang, 103) & "(" & m.Number_ID & ")"
        Else
            s = "Thêm mới phiếu hoạch toán tạm ứng: (" & m.Number_ID & ")"
            If m_Lang <> 1 Then s = clsLang.getLangEvent(m_Lang, 104) & "(" & m.Number_ID & ")"
        End If

        If b.UpdateDB(m) Then
            sIDOld = m.s_ID

            ' Both edits and new vouchers are logged with TypeEvents.Addnew.
            UpdateEvent(m_UIDLogin, s, TypeEvents.Addnew, "", "")

            ' Read by ShowDialog(Boolean) after the form closes.
            sSelect = m.s_ID
            Return True
        Else
            Return False
        End If
    End Function
#End Region

#Region "CONTROL_EVENTS"
    Private Sub btnSaveClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Save() Then
            ShowMsgInfoMultiLang("Đã lưu dữ liệu.", 10)
            ClearInfo()
            Me.Close()
        End If
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If Save() Then
            ShowMsgInfoMultiLang("Đã lưu dữ liệu.", 10)
            If Me.txtSID.Text <> "" Then Me.Close() Else ClearInfo()
        End If
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub


    Private Sub cboEmp_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboEmp.InitializeLayout
        ' Hides every column, then shows only the code and name, sized by PerformAutoResize.
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Employee_ID").Hidden = False
        e.Layout.Bands(0).Columns("s_Name").Hidden = False

        cboEmp.DisplayLayout.Bands(0).Columns("s_Name").PerformAutoResize(4)
        cboEmp.DisplayLayout.Bands(0).Columns("s_Employee_ID").PerformAutoResize(4)
    End Sub

    Private Sub cboEmp_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboEmp.AfterCloseUp
        ' The filter string is passed to FilterOwnerCombo_CloseUp before the selected value is
        ' examined.
        FilterOwnerCombo_CloseUp(cboEmp, "dt_Holidays is null")

        If cboEmp.Value Is Nothing Then
        ElseIf cboEmp.Value = "" Then
            Exit Sub
        ElseIf cboEmp.Value = "-1" Then
            Dim clsF As MFuncRight = getPermitFunc(m_UIDLogin, 27)
            If clsF.A = False Then
                ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                Exit Sub
            End If

            Dim frm As New FrmNewEmployee
            Dim s As String = frm.ShowDialog(True)
            ' A returned ID reloads the active list so the new employee can be selected. A cancel
            ' clears the selection.
            If s <> "" Then
                cboEmp.DataSource = New BEmployees().getlistActive
                cboEmp.Value = s
            Else
                cboEmp.Value = Nothing
            End If
        End If
    End Sub

    Private Sub cbo_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboEmp.KeyUp
        ' Enter is ignored. Any other key opens the dropdown. Arrow keys leave the filter as it
        ' is, and Escape also clears the typed text.
        If e.KeyCode = Keys.Enter Then Exit Sub
        If Not cboEmp.IsDroppedDown Then cboEmp.ToggleDropdown()
        Select Case e.KeyCode
            Case Keys.Back, Keys.Delete
                FilterOwnerCombo(cboEmp, "")
            Case Keys.Escape
                cboEmp.Text = ""
                FilterOwnerCombo(cboEmp, "")
            Case Keys.Left, Keys.Right, Keys.Up, Keys.Down
            Case Else
                FilterOwnerCombo(cboEmp, "")
        End Select
    End Sub

    Private Sub txtTotal_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTotal.KeyPress
        ' Enter passes through unchanged. Other keys go to the helper, and a KeyAsc left at 0
        ' suppresses the character.
        Dim KeyAsc As Short = Asc(e.KeyChar)
        If Not KeyAsc = 13 Then
            clsu.UltraTextBox_KeyPress(KeyAsc, txtTotal)
            If KeyAsc = 0 Then
                e.Handled = True
            End If
        End If
    End Sub
    Private Sub txtTotal_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTotal.Leave
        clsu.UltraTextBox_LostFocus("", txtTotal)
        ' An emptied box is reset to a formatted zero when focus leaves.
        If Me.txtTotal.Text = "" Then Me.txtTotal.Text = Format(0, m_strFormatNum)
    End Sub
    Private Sub txtTotal_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTotal.ValueChanged
        clsu.UltraTextBox_Change(m_strFormatNum, txtTotal)
    End Sub


    Private Sub txtNote_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNote.KeyUp
        ' Enter moves focus to Save.
        If e.KeyCode <> Keys.Enter Then Exit Sub
        btnSave.Focus()
    End Sub
    Private Sub txtPreID_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNumID.KeyUp
        ' Enter moves focus on to the date part of the number.
        If e.KeyCode <> Keys.Enter Then Exit Sub
        txtDateID.Focus()
    End Sub

    Private Sub txtPostID_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDateID.KeyUp
        ' Enter moves focus on to the date picker.
        If e.KeyCode <> Keys.Enter Then Exit Sub
        Me.dtDayMonth.Focus()
    End Sub
    Private Sub dtDayMonth_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtDayMonth.ValueChanged
        ' A new number is generated only for new vouchers and only when the calendar day changes.
        ' Formatting to dd/MM/yyyy ignores the time, so a change from 10:00 to 15:00 on the same
        ' day keeps the number.
        If (Not Me.txtSID.Text = "") OrElse (Format(dtValueOLD, "dd/MM/yyyy") = Format(dtDayMonth.Value, "dd/MM/yyyy")) Then Exit Sub
        dtValueOLD = dtDayMonth.Value
        getNumberID()
    End Sub

#End Region

    Private Sub ShowDebt()
        Dim s As String = ""
        ' With no employee selected, an empty string is passed to b.getDebt.
        If Not cboEmp.Value Is Nothing Then s = cboEmp.Value
        Dim l As Double = b.getDebt(s)
        lbDebt.Text = "Tạm ứng còn lại: " & Format(l, m_strFormatCur)
        ' CheckOK compares this value with the entered amount.
        Conlai = l
    End Sub
    ''' <summary>
    ''' Also fires on the Value assignments in LoadInfo and cboEmp_AfterCloseUp, which keeps Conlai
    ''' current for them.
    ''' </summary>
    Private Sub cboEmp_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboEmp.ValueChanged
        ShowDebt()
    End Sub
End Class
