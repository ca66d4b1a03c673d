' A modal entry form for payment records tied to customer orders. ShowForm stores the record ID,
' object and order ID, opens the dialog and returns sSelect once it closes. Load branches on
' txtSID: when it is empty it prepares a blank entry with combos, an empty payment list and the
' object's orders, and may preselect one order; otherwise LoadInfo loads the existing record. A
' single KeyDown handler maps shortcuts to save, save-and-close, save-and-print, edit, report and
' close, and each save path runs SAVE before clearing or closing. Errors raised by all four
' business objects go to one shared message box.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports Infragistics.Shared
Imports TorbeVia.Desktop.ModMain

Partial Public Class FrmNewIncome
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These are declared WithEvents so that the handler below can subscribe to _errorRaise on each
    ''' of the four business objects.
    ''' </summary>
    Dim WithEvents b As New BIncome
    Dim WithEvents bout As New BOutcome
    Dim WithEvents bOrd As New BOrder
    Dim WithEvents bHT As New B_HoachtoanTamUng
    ''' <summary>
    ''' Every business-object error is shown only as a critical message box, with no other handling.
    ''' </summary>
    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise, bout._errorRaise, bOrd._errorRaise, bHT._errorRaise
        MsgBox(messege, vbCritical)
    End Sub

    Public Sub New()
        InitializeComponent()
    End Sub

    Dim clsp As New BPublic
    Private isEditPay As Boolean = False
    Private isCashFromOrder As Boolean = False
    ''' <summary>
    ''' The F3 save-and-print path checks these after SAVE and stops with a message, without
    ''' printing, when both are still empty.
    ''' </summary>
    Dim sIDOld As String = ""
    Dim sNumberIDOld As String = ""
    Dim M_Ex As New MLS_Income
    ''' <summary>
    ''' ShowForm sets this before the dialog opens, so that Load can preselect the order.
    ''' </summary>
    Dim s_Order_ID As String = ""
    Dim pay As Boolean = False
    Dim conlai As Decimal = 0
    Dim nType As Integer = 0
    Dim _Phaithu As Decimal = 0
    Dim _Phaitra As Decimal = 0
    Dim _Total_ID As String = ""
    Dim FormatPrice As String = "#,##0.##"
    Dim FormatTotal As String = "#,##0"
    Dim FormatTotalRow As String = "#,##0"
    ''' <summary>
    ''' This is the value ShowForm returns after the dialog closes, and it starts empty.
    ''' </summary>
    Dim sSelect As String = ""
    ''' <summary>
    ''' This decides what F2 does after a successful save: False clears the form for another entry
    ''' with ClearInfo(0), True uses ClearInfo(1) and closes.
    ''' </summary>
    Dim fEdit As Boolean = False
    Friend f_ObjectID As String = ""
    Dim _IsDuyet As Boolean = False
    ''' <summary>
    ''' The combo item indexes are fixed, so cboPaymentReason needs at least two items and
    ''' cboPaymentDebt at least four, or these lines throw. The cboMethodParent step is skipped when
    ''' its DataSource is Nothing, but DirectCast throws if the source is something other than a
    ''' DataTable.
    ''' </summary>
    Private Sub LoadLang()
        clsLang.FormatLang(m_Lang, New ContextMenuStrip() {ctMenu}, Nothing, New UltraToolbarsManager() {tbManager}, Nothing, Nothing, Nothing, Me, Nothing)

        cboPaymentReason.Items.ValueList.ValueListItems(0).DisplayText = clsLang.getLang(m_Lang, 668)
        cboPaymentReason.Items.ValueList.ValueListItems(1).DisplayText = clsLang.getLang(m_Lang, 669)

        cboPaymentDebt.Items.ValueList.ValueListItems(0).DisplayText = clsLang.getLang(m_Lang, 740)
        cboPaymentDebt.Items.ValueList.ValueListItems(1).DisplayText = clsLang.getLang(m_Lang, 741)
        cboPaymentDebt.Items.ValueList.ValueListItems(2).DisplayText = clsLang.getLang(m_Lang, 742)
        cboPaymentDebt.Items.ValueList.ValueListItems(3).DisplayText = clsLang.getLang(m_Lang, 1491)

        Dim tb = DirectCast(cboMethodParent.DataSource, DataTable)
        If tb IsNot Nothing Then
            ' The row with i_ID -1 gets the m_AddNew text in both its name and IDKH columns, so
            ' that entry is relabelled in the current language.
            Dim rows = tb.Select("i_ID='-1'")
            If rows.Length > 0 Then
                rows(0)("s_Name") = m_AddNew
                rows(0)("IDKH") = m_AddNew
            End If
        End If
    End Sub
    Private Sub FormatLang()
        Dim sForm As New FrmFormatLangForm(New ContextMenuStrip() {ctMenu}, _
                                           Nothing, _
                                          New UltraToolbarsManager() {tbManager}, _
                                           Nothing, Nothing, Nothing, _
                                      Me, Nothing)
        sForm.Show()
    End Sub
    ''' <summary>
    ''' The fields are set before ShowDialog because Load reads txtSID and s_Order_ID. For example,
    ''' ShowForm("", obj, "A1") opens a blank entry and preselects order A1. The call blocks until
    ''' the form closes.
    ''' </summary>
    Public Function ShowForm(ByVal ID As String, ByVal Object_ID As String, ByVal OrderID As String) As String
        s_Order_ID = OrderID
        txtSID.Text = ID
        f_ObjectID = Object_ID
        Me.ShowDialog()
        Return sSelect
    End Function

    Private Sub FrmNewIncome_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        cboObject.Focus()
    End Sub

    Private Sub FrmNewIncome_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub

    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ClearMemoryUses()
    End Sub
    ''' <summary>
    ''' Despite its name, this handles KeyDown. Ctrl+F1 excludes the other checks, but the remaining
    ''' checks are separate Ifs, so one key press may trigger more than one.
    ''' </summary>
    Private Sub FrmNewIncome_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.Control = True AndAlso e.KeyCode = Keys.F1 Then
            OpenHelp(32)
        Else
            If e.KeyCode = Keys.Escape Then
                Me.Close()
            End If
            If e.Control And e.KeyCode = Keys.P Then
                ViewReport()
            End If
            If e.Control And e.KeyCode = Keys.L Then
                FormatLang()
            End If
            ' F6 works only while Edit is both visible and enabled. It enables the save buttons
            ' and disables Edit, so pressing F6 again does nothing.
            If (tbManager.Tools.Item("btnEdit").SharedProps.Enabled And tbManager.Tools.Item("btnEdit").SharedProps.Visible) Then
                If e.KeyCode = Keys.F6 Then
                    tbManager.Tools.Item("btnSave").SharedProps.Enabled = True
                    tbManager.Tools.Item("btnsaveprint").SharedProps.Enabled = True
                    tbManager.Tools.Item("btnEdit").SharedProps.Enabled = False

                End If
            End If
            ' F2 saves only while the Save button is enabled.
            If e.KeyCode = Keys.F2 Then

                If tbManager.Tools.Item("btnSave").SharedProps.Enabled Then
                    If Not fEdit Then
                        If SAVE() Then
                            ShowMsgInfo(m_MsgSaveSuccess, m_MsgCaption)
                            Thutra()
                            ClearInfo(0)
                        End If
                    Else
                        If SAVE() Then
                            ShowMsgInfo(m_MsgSaveSuccess, m_MsgCaption)
                            ClearInfo(1)
                            Me.Close()
                        End If
                    End If
                End If
            End If
            ' F4 depends on btnSaveClose being visible, not on it being enabled.
            If e.KeyCode = Keys.F4 And (tbManager.Tools.Item("btnSaveClose").SharedProps.Visible) Then
                If SAVE() Then
                    ClearInfo(1)
                    ShowMsgInfoMultiLang("Đã lưu dữ liệu!", 10)
                    Me.Close()
                End If
            End If
            If e.KeyCode = Keys.F3 And tbManager.Tools.Item("btnsaveprint").SharedProps.Enabled Then
                'save and print
                If SAVE() Then
                    If sNumberIDOld = "" And sIDOld = "" Then
                        ShowMsgMultiLang("Không có thông tin !", 327)
                        Exit Sub
                    End If
                    ShowReport()

                    ' When txtIDSort is "0" the form is cleared for the next entry and stays open
                    ' unless pay is set. Any other value clears the form and closes it.
                    If txtIDSort.Text = "0" Then
                        ClearInfo(0)
                        If pay Then
                            ClearInfo(1)
                            Me.Close()
                        End If
                    Else
                        ClearInfo(1)
                        Me.Close()
                    End If
                End If
            End If
        End If
    End Sub
    Private Sub FrmNewIncome_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.BackColor = m_sysColor
        Me.Text = Formtitle
        Me.Icon = My.Resources.TorbeVia_logo
        Call Security()
        AddHandler grid.KeyDown, AddressOf GridKeyDown2

        ' An empty ID means a new entry, and every other value loads the existing record.
        If txtSID.Text = "" Then 'nhap tu ban
            Ulalttin.Text = ""
            cboObject.Select()
            dtPaymentDate.Value = ngayserver()
            LoadCombo()
            GridPayment.DataSource = New List(Of MPR_IncomePaymentType)
            CreateTabbleDiscount()

            ' When payment reason 1 is preselected, the condition below fails and no order list is
            ' loaded.
            If b_money And b_ItemClick Then cboPaymentReason.SelectedIndex = 1
            ' The order list is loaded only once. It is filtered by the selected object, or by an
            ' empty ID when no object is chosen.
            If cboPaymentReason.SelectedIndex = 0 AndAlso (grid.DataSource Is Nothing) Then
                Dim s_objectID As String = ""
                If cboObject.Value IsNot Nothing Then s_objectID = CStr(cboObject.Value)
                grid.DataSource = b.getListOrder("", s_objectID)
            End If

            If s_Order_ID <> "" Then
                SelectOrder(s_Order_ID)
            End If
        Else 'nhap tu than
            LoadInfo(txtSID.Text)
        End If

        LabelCurMoney.Text = m_SysCur
        LabelCurDiscount.Text = m_SysCur
        LabelCurEndTotal.Text = m_SysCur
        LabelCurPrepayNext.Text = m_SysCur
        TabOrder.Focus()
        ' Language 1 keeps the designer text, and any other language is relabelled.
        If m_Lang <> 1 Then LoadLang()
    End Sub
    ''' <summary>
    ''' This returns silently when getInfo gives an empty s_ID. Otherwise it forces payment reason
    ''' 0, sets the object and loads the order grid if it has none yet. Quotes are doubled for the
    ''' filter, so the ID O'1 becomes NumberID='O''1'. A matched row has its PayMoney set to its
    ''' full TotalPay, IsAuto is cleared, and then HoachToanChungTu runs.
    ''' </summary>
    Private Sub SelectOrder(ByVal OrderID As String)
        Dim mOrd As MLS_Order = bOrd.getInfo(OrderID, False, False)
        If mOrd.s_ID = "" Then Exit Sub
        If cboPaymentReason.SelectedIndex <> 0 Then cboPaymentReason.SelectedIndex = 0
        cboObject.Value = mOrd.s_ObjectID
        If grid.DataSource Is Nothing Then
            grid.DataSource = b.getListOrder(txtSID.Text, mOrd.s_ObjectID)
        End If
        Dim dt As DataTable = DirectCast(grid.DataSource, DataTable)
        Dim row() As DataRow = dt.Select("NumberID='" & mOrd.s_ID.Replace("'", "''") & "'")
        If row.Length > 0 Then
            row(0)("PayMoney") = row(0)("TotalPay")
            IsAuto = False
            HoachToanChungTu()
        End If
    End Sub
    ''' <summary>
    ''' This returns True at the first field that differs, checked in the order shown. For example,
    ''' records that differ only in m_Total (100 against 120) give True. With no m2, it checks the
    ''' payer, the bank and a nonzero txtEndTotal. When nothing matches, it falls through to the
    ''' default False.
    ''' </summary>
    Private Function compareObjectEdit(ByVal m1 As MLS_Income, ByVal m2 As MLS_Income) As Boolean
        If Not m2 Is Nothing Then
            If m1.s_NumberID <> m2.s_NumberID Then
                Return True
            ElseIf m1.dt_DayMonth <> m2.dt_DayMonth Then
                Return True
            ElseIf m1.s_Object_ID <> m2.s_Object_ID Then
                Return True
            ElseIf m1.s_PaymentReason <> m2.s_PaymentReason Then
                Return True
            ElseIf m1.s_Payer <> m2.s_Payer Then
                Return True
            ElseIf m1.s_Bank_ID <> m2.s_Bank_ID Then
                Return True
            ElseIf m1.b_isCash <> m2.b_isCash Then
                Return True
            ElseIf m1.m_Total <> m2.m_Total Then
                Return True
            Else

            End If
        Else

            If m1.s_Payer <> "" Then
                Return True
            ElseIf m1.s_Bank_ID <> "" Then
                Return True
            ElseIf CDec(IsNull(txtEndTotal.Text, 0)) <> 0 Then
                Return True
            Else

            End If
        End If
    End Function
    ''' <summary>
    ''' clsp.getNumberID builds the number from the payment date. Its first two array elements fill
    ''' the number box and the date-ID box.
    ''' </summary>
    Private Sub getNumberID()
        Dim arrv() As String = clsp.getNumberID(BPublic.TypeNumber.Income, dtPaymentDate.Value)
        txtNumID.Text = arrv(0)
        txtDateID.Text = arrv(1)
    End Sub
End Class
