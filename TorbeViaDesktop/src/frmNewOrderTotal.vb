' Collects stock-issue orders into one summary record: the upper grid lists orders in a date
' range, optionally for one employee, and the user moves rows into GridChoose with double-clicks
' or buttons. Each move recomputes the total in txtMoney. Save runs SubTotal, then CheckOK, then
' SetInfo, passes the built MLS_OrderTotal to UPDATEDB and logs an event. LoadInfo fills the form
' from an existing record before it is shown, and Load then skips the new-record setup. On
' closing, SetInfo is compared with the stored record to decide whether to offer saving first.
Imports Infragistics.Win.UltraWinGrid
Imports TorbeVia.Model

Public Class frmNewOrderTotal
#Region "Declare"
    Private sIDOld As String = ""
    Private sNumberIDOld As String = ""
    ''' <summary>
    ''' Declared WithEvents so that b_errorRaise can handle its _errorRaise event and show the
    ''' message.
    ''' </summary>
    Private WithEvents b As New TorbeVia.BLL.BOrderTotal
    Private clsp As New TorbeVia.BLL.BPublic
    Private showDAL As Boolean = False
    ''' <summary>
    ''' Receives obj.s_ID after a successful Save; the ShowDialog overload returns it and
    ''' btnSavePrint prints only when it is non-empty.
    ''' </summary>
    Private keySelect As String = ""
    ''' <summary>
    ''' Set on the first InitializeLayout of each grid so the saved layout is applied once, although
    ''' LoadListOrder and LoadInfo reassign the data sources many times.
    ''' </summary>
    Private fGrid As Boolean = False, fGridR As Boolean = False
    ''' <summary>
    ''' Add and edit rights from Security; CheckOK uses f_SecA for a new record and f_SecE when
    ''' txtSID holds an existing ID.
    ''' </summary>
    Private f_SecA As Boolean = False, f_SecE As Boolean = False
    Private ID As String = "" 'Số phiếu xuất
    ''' <summary>
    ''' Holds the last date a number was generated for; the 1900 start value ensures the first real
    ''' date change always regenerates the number.
    ''' </summary>
    Private dtValueOLD As Date = CDate("1900-1-1")
#End Region

#Region "Event"
    Private Sub b_errorRaise(ByVal messege As String) Handles b._errorRaise
        MsgBox(messege, MsgBoxStyle.Critical)
    End Sub
    ''' <summary>
    ''' Hides the base ShowDialog and returns keySelect, which stays empty unless a save succeeded.
    ''' </summary>
    Public Overloads Function ShowDialog(ByVal f As Boolean) As String
        showDAL = f
        Me.ShowDialog()
        Return keySelect
    End Function
    ''' <summary>
    ''' Unsaved changes are detected by building the current object and comparing it with the stored
    ''' record, or with nothing for a new one. An existing record counts as changed only while
    ''' btnSave is enabled, that is after Edit. Yes saves and keeps the form open if Save fails;
    ''' Cancel always keeps it open.
    ''' </summary>
    Private Sub frmNewOrderTotal_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim obj As MLS_OrderTotal = SetInfo()
        Dim f As Boolean = False
        Dim objOLD As MLS_OrderTotal
        If txtSID.Text <> "" Then
            If tbManager.Tools("btnSave").SharedProps.Enabled = True Then
                objOLD = b.getInfo(txtSID.Text)
                f = compareObjectEdit(obj, objOLD)
            End If
        Else
            f = compareObjectEdit(obj, Nothing)
        End If

        If f = True Then
            Dim mnuButton As DialogResult = MessageBox.Show(m_MsgAskSaveBeforeExit, "Thông báo", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
            Select Case mnuButton
                Case DialogResult.Yes
                    If Save() = False Then e.Cancel = True
                Case DialogResult.Cancel
                    e.Cancel = True
            End Select
        End If
    End Sub
    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ClearMemoryUses()
    End Sub
    ''' <summary>
    ''' Handles KeyDown despite its name. Ctrl+F1 opens help, Ctrl+L opens the language editor, F4
    ''' saves and closes, F6 acts like the Edit button, F2 saves and Esc closes. Each shortcut is
    ''' gated on the same toolbar state as its button.
    ''' </summary>
    Private Sub frmNewOrderTotal_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        If e.Control AndAlso e.KeyCode = Keys.F1 Then
            OpenHelp(69)
        ElseIf e.Control And e.KeyCode = Keys.L Then
            FormatLang()
        Else
            Select Case e.KeyCode
                Case Keys.F4
                    If tbManager.Tools("btnSaveClose").SharedProps.Visible Then
                        SaveAndClose()
                    End If
                Case Keys.F6
                    If tbManager.Tools("btnEdit").SharedProps.Visible = True And tbManager.Tools("btnEdit").SharedProps.Enabled = True Then
                        tbManager.Tools("btnSave").SharedProps.Enabled = True
                        tbManager.Tools("btnEdit").SharedProps.Enabled = False
                    End If
                Case Keys.F2
                    If tbManager.Tools("btnSave").SharedProps.Enabled Then
                        SaveOnly()
                    End If
                Case Keys.Escape
                    Me.Close()
            End Select
        End If

    End Sub
    Private Sub frmNewOrderTotal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If m_Lang <> 1 Then LoadLang()
        Me.BackColor = m_sysColor
        Me.Text = Formtitle
        Icon = My.Resources.TorbeVia_logo
        lblCur.Text = m_SysCur
        dtTo.Value = Now
        ' Starts the range on the first of the month: on the 17th, AddDays(1 - 17) steps back 16
        ' days.
        dtFrom.Value = dtTo.Value.AddDays(1 - dtTo.Value.Day)
        cboEmployee.AutoEdit = False
        AddHandler cboEmployee.KeyUp, AddressOf Ultracombo_KeyUp
        AddHandler cboEmployee.AfterCloseUp, AddressOf Ultracombo_AfterCloseUp

        ' An empty txtSID means a new record. When LoadInfo has already run, it has set the
        ' number, the employee list and GridChoose, so these steps are skipped.
        If txtSID.Text = "" Then
            getNumberID()
            LoadCboEmployee()
        End If
        If GridChoose.DataSource Is Nothing Then
            ' An empty key gives GridChoose a table with the detail columns, which AddProduct
            ' imports rows into.
            GridChoose.DataSource = b.getDetail("")
        End If

        Security()

        ' With the employee filter on but nothing chosen, the list stays unloaded until an
        ' employee is picked.
        If chEmployees.Checked = False Then
            LoadListOrder(dtFrom.Value, dtTo.Value, "")
        Else
            If cboEmployee.Value <> "" Then
                LoadListOrder(dtFrom.Value, dtTo.Value, cboEmployee.Value)
            End If
        End If

    End Sub
    Private Sub Grid_BeforeRowsDeleted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles Grid.BeforeRowsDeleted
        ' Turns off the grid's confirmation prompt for every row deletion, including those
        ' AddProduct makes while moving rows.
        e.DisplayPromptMsg = False
    End Sub
    Private Sub Grid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid.DoubleClick
        If Grid.ActiveRow Is Nothing Then Exit Sub
        AddProduct()
    End Sub
    Private Sub Grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grid.InitializeLayout
        If fGrid = True Then Exit Sub
        fGrid = True
        Grid.DisplayLayout.Override.RowAppearance.BorderColor = Color.CornflowerBlue
        Grid.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        clsuf.FormatGridFromDB(Name, Grid, m_Lang)
    End Sub
    Private Sub GridR_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridChoose.DoubleClick
        If GridChoose.ActiveRow Is Nothing Then Exit Sub
        RemoveProduct()
    End Sub
    Private Sub GridR_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridChoose.InitializeLayout
        If fGridR = True Then Exit Sub
        fGridR = True
        GridChoose.DisplayLayout.Override.RowAppearance.BorderColor = Color.CornflowerBlue
        GridChoose.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        clsuf.FormatGridFromDB(Name, GridChoose, m_Lang)
    End Sub
    Private Sub Security()
        Dim p As MFuncRight = getPermitFunc(m_UIDLogin, 69)
        f_SecA = p.A
        f_SecE = p.U
        ' Without update rights, Edit is disabled, so btnSave cannot be enabled for an existing
        ' record through the toolbar or F6.
        If f_SecE = False Then
            tbManager.Tools("btnEdit").SharedProps.Enabled = False
        End If
        dtDayMonth.Enabled = ChangeInvDate()
    End Sub

    Private Sub LoadCboEmployee()
        FillEmployee(cboEmployee, "")
        cboEmployee.Enabled = chEmployees.Checked
    End Sub
    Private Sub LoadLang()
        clsLang.FormatLang(m_Lang, , , New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager() {tbManager}, , , , Me, )
    End Sub
    Private Sub FormatLang()
        Dim f As New FrmFormatLangForm(, , New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager() {tbManager}, , , , Me, )
        f.Show()
    End Sub
#End Region
#Region "Function"
    ''' <summary>
    ''' Keeps the previous grid contents when the query returns Nothing.
    ''' </summary>
    Private Sub LoadListOrder(ByVal dtFrom As Date, ByVal dtTo As Date, ByVal Employee As String)
        Dim dt As DataTable = b.getListOrder(dtFrom, dtTo, Employee)
        If dt IsNot Nothing Then
            Grid.DataSource = dt
        End If
    End Sub

    Public Sub LoadInfo(ByVal SID As String)
        Dim obj As MLS_OrderTotal = b.getInfo(SID)
        If obj Is Nothing Then Exit Sub
        LoadCboEmployee()
        txtSID.Text = obj.s_ID
        ' The stored number is one string joined with "-" by SetInfo; its two parts go back into
        ' txtNumID and txtDateID.
        Dim arr() As String = SliptSophieu(obj.s_OrderTotal_ID)
        txtNumID.Text = arr(0)
        txtDateID.Text = arr(1)
        txtMoney.Text = Format(obj.m_Ordertotal, m_strFormatCur)
        dtDayMonth.Value = obj.dt_DayMonth
        txtNote.Text = obj.s_Note
        txtCreator.Text = obj.s_Creator
        txtEditor.Text = obj.s_Editor
        txtDateCreate.Text = obj.dt_Create.ToString
        txtDateEdit.Text = obj.dt_Edit.ToString
        chEmployees.Checked = obj.b_Employee
        Dim dt As DataTable = CType(cboEmployee.DataSource, DataTable)
        ' Quotes in the ID are doubled so the DataTable filter expression stays valid.
        Dim d As DataRow() = dt.Select("s_ID='" & obj.s_EmployeeID.Replace("'", "''") & "'")
        If d.Length > 0 Then
            ' The matched employee row has its dt_Holidays value cleared before it is selected.
            If IsDBNull(d(0).Item("dt_Holidays")) = False Then
                d(0).Item("dt_Holidays") = DBNull.Value
            End If
            cboEmployee.Value = obj.s_EmployeeID
        Else
            ' If the stored employee is not in the list and the list has more than one row, the
            ' second row is selected in place of the stored value.
            If cboEmployee.DataSource IsNot Nothing And cboEmployee.Rows.Count > 1 Then
                cboEmployee.Rows(1).Selected = True
            Else
                cboEmployee.Value = obj.s_EmployeeID
            End If
        End If

        GridChoose.DataSource = b.getDetail(obj.s_ID)
    End Sub
    ''' <summary>
    ''' Resets the form for the next new record. A new number is drawn, and the order list is
    ''' reloaded from the query, so rows that were moved out reappear. The chosen table is emptied
    ''' but keeps its columns.
    ''' </summary>
    Private Sub ClearInfo()
        txtSID.Text = ""
        getNumberID()
        txtMoney.Text = Format(0, m_strFormatCur)
        txtNote.Text = ""
        txtCreator.Text = ""
        txtEditor.Text = ""
        txtDateCreate.Text = ""
        txtDateEdit.Text = ""
        If chEmployees.Checked = False Then
            LoadListOrder(dtFrom.Value, dtTo.Value, "")
        Else
            If cboEmployee.Value <> "" Then
                LoadListOrder(dtFrom.Value, dtTo.Value, cboEmployee.Value)
            End If
        End If
        Dim dt As DataTable = CType(GridChoose.DataSource, DataTable)
        If Not dt Is Nothing Then
            dt.Clear()
        End If
        GridChoose.Rows.Refresh(RefreshRow.FireInitializeRow)
        txtSID.Focus()
    End Sub


    ''' <summary>
    ''' Moves every selected row from the order list to GridChoose. Deleting a row removes it from
    ''' the selection, so the loop always reads item 0 and ends once the selection is empty.
    ''' ImportRow copies the matching DataRow into the chosen table before the grid row is deleted.
    ''' </summary>
    Private Sub AddProduct()
        Try

            Dim dt, dtR As DataTable
            dt = CType(Grid.DataSource, DataTable)
            dtR = CType(GridChoose.DataSource, DataTable)
            Do While Grid.Selected.Rows.Count > 0
                Dim dr As DataRow() = dt.Select("s_ID='" & Grid.Selected.Rows(0).Cells("s_ID").Value.ToString & "'")
                If dr.Length > 0 Then
                    dtR.ImportRow(dr(0))
                End If
                Grid.Selected.Rows(0).Delete(False)
            Loop
            Grid.Rows.Refresh(RefreshRow.FireInitializeRow)
            GridChoose.Rows.Refresh(RefreshRow.FireInitializeRow)
            SubTotal()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub
    ''' <summary>
    ''' Mirror of AddProduct. Rows that came from getDetail become Deleted rather than disappearing
    ''' from the table, which is why CheckOK and SetInfo skip Deleted rows.
    ''' </summary>
    Private Sub RemoveProduct()
        Try
            Dim dt, dtR As DataTable
            dt = CType(Grid.DataSource, DataTable)
            dtR = CType(GridChoose.DataSource, DataTable)
            Do While GridChoose.Selected.Rows.Count > 0
                Dim dr As DataRow() = dtR.Select("s_ID='" & GridChoose.Selected.Rows(0).Cells("s_ID").Value.ToString & "'")
                If dr.Length > 0 Then
                    dt.ImportRow(dr(0))
                End If
                GridChoose.Selected.Rows(0).Delete(False)
            Loop
            Grid.Rows.Refresh(RefreshRow.FireInitializeRow)
            GridChoose.Rows.Refresh(RefreshRow.FireInitializeRow)
            SubTotal()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub
    ''' <summary>
    ''' Recomputes the total from the m_Ordertotal column of the chosen rows: 150000 and 250000 give
    ''' 400000, shown in the currency format.
    ''' </summary>
    Private Sub SubTotal()
        If GridChoose.DataSource Is Nothing Then Exit Sub
        Dim Mon As Decimal = 0
        For Each r As UltraGridRow In GridChoose.Rows
            Mon += CDec(r.Cells("m_Ordertotal").Value)
        Next
        txtMoney.Text = Format(Mon, m_strFormatCur)
    End Sub

    Private Sub PrintReport()
        Dim f As New frmPrint_New(sNumberIDOld, sIDOld)
        f.ShowDialog("PhieuXuatTongHop")
    End Sub

    ''' <summary>
    ''' ClearInfo runs before Close so that FormClosing sees a new, empty record and does not ask to
    ''' save again.
    ''' </summary>
    Private Sub SaveAndClose()
        If Save() = True Then
            ClearInfo()
            ShowMsgInfoMultiLang("Đã lưu dữ liệu!", 10)
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' A new record stays open and is cleared for the next entry; an edited one closes the form.
    ''' </summary>
    Private Sub SaveOnly()
        If Save() = True Then
            If txtSID.Text = "" Then
                ClearInfo()
            Else
                Me.Close()
            End If
            ShowMsgInfoMultiLang("Đã lưu dữ liệu!", 10)
        End If
    End Sub
    ''' <summary>
    ''' Returns True when there is something unsaved. Against a stored record it compares only the
    ''' number, date, total and note. For a new record, any non-zero total, a note or at least one
    ''' chosen row counts as a change.
    ''' </summary>
    Private Function compareObjectEdit(ByVal m1 As MLS_OrderTotal, ByVal m2 As MLS_OrderTotal) As Boolean
        If m2 IsNot Nothing Then
            If m1.s_OrderTotal_ID <> m2.s_OrderTotal_ID Then Return True
            If m1.dt_DayMonth <> m2.dt_DayMonth Then Return True
            If m1.m_Ordertotal <> m2.m_Ordertotal Then Return True
            If m1.s_Note <> m2.s_Note Then Return True
        Else
            If m1.m_Ordertotal <> 0 Then Return True
            If m1.s_Note <> "" Then Return True
            If m1.arrDetail.Count > 0 Then Return True
        End If

        Return False
    End Function
    Private Function CheckChangeDetail(ByVal m As MPR_OrderTotalDetail, ByVal arr As IList(Of MPR_OrderTotalDetail)) As Boolean
        For Each item As MPR_OrderTotalDetail In arr
            Dim f As Boolean = item.s_ID = m.s_ID And item.s_Order_ID = m.s_Order_ID And item.s_OrderTotal_ID = m.s_OrderTotal_ID
            If f Then
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Draws the next number for the ORDERTOTAL type and the chosen date; the two returned parts
    ''' fill the number and date boxes.
    ''' </summary>
    Private Sub getNumberID()
        Dim arr() As String = clsp.getNumberID(BLL.BPublic.TypeNumber.ORDERTOTAL, dtDayMonth.Value)
        txtNumID.Text = arr(0)
        txtDateID.Text = arr(1)
    End Sub
    ''' <summary>
    ''' Lack of the needed right returns False without a message. The checks then run in order: both
    ''' number parts filled, the joined number not used by another record, at least one chosen row,
    ''' an employee when filtering by employee, and each chosen order passing CheckExists. Only the
    ''' first failing check reports.
    ''' </summary>
    Private Function CheckOK() As Boolean
        Dim f As Boolean = f_SecA
        If txtSID.Text <> "" Then f = f_SecE
        If f = False Then Return False
        If txtNumID.Text = "" Then
            ShowMsgMultiLang("Chưa nhập số phiếu!", 1465)
            txtNumID.Focus()
            Return False
        ElseIf txtDateID.Text = "" Then
            ShowMsgMultiLang("Chưa nhập số phiếu!", 1465)
            txtDateID.Focus()
            Return False
        ElseIf b.CheckDulicate(txtNumID.Text & "-" & txtDateID.Text, txtSID.Text) = True Then
            ShowMsgMultiLang("Số phiếu bị trùng, vui lòng nhập số phiếu khác!", 1463)
            txtNumID.Focus()
            Return False
        ElseIf GridChoose.Rows.Count = 0 Then
            ShowMsgMultiLang("Chưa chọn phiếu xuất nào!", 1466)
            txtNumID.Focus()
            Return False
        Else
            If chEmployees.Checked = True Then
                If cboEmployee.Value Is Nothing Then
                    ShowMsg("Chưa chọn nhân viên!", m_MsgCaption)
                    cboEmployee.Focus()
                    Return False
                ElseIf (cboEmployee.Value = "" OrElse cboEmployee.Value = "0" OrElse cboEmployee.Value = "-1") Then
                    ShowMsg("Chưa chọn nhân viên!", m_MsgCaption)
                    cboEmployee.Focus()
                    Return False
                End If
            End If
            Dim dt As DataTable = CType(GridChoose.DataSource, DataTable)
            For Each item As DataRow In dt.Rows
                If item.RowState = DataRowState.Deleted Then Continue For
                ' A non-empty result is shown together with the order number and blocks the save;
                ' the current record's ID is passed along with the order ID.
                Dim s As String = b.CheckExists(item("s_ID").ToString, txtSID.Text)
                If s <> "" Then
                    ShowMsg("Phiếu: " & item("s_Order_ID").ToString & " " & s, "Thông báo")
                    Return False
                End If
            Next
            Return True
        End If
    End Function
    ''' <summary>
    ''' Builds the record from the form. Both creator and editor get the logged-in user. The
    ''' employee ID is set only when the filter is on. Each non-deleted chosen row becomes a detail
    ''' holding just its s_ID as the order ID. CDec expects txtMoney to hold a number in the current
    ''' format.
    ''' </summary>
    Private Function SetInfo() As MLS_OrderTotal
        Dim obj As New MLS_OrderTotal
        obj.s_ID = txtSID.Text
        obj.s_OrderTotal_ID = txtNumID.Text & "-" & txtDateID.Text
        obj.dt_DayMonth = dtDayMonth.Value
        obj.m_Ordertotal = CDec(txtMoney.Text)
        obj.s_Note = txtNote.Text
        obj.s_Creator = m_UIDLogin
        obj.s_Editor = m_UIDLogin
        If chEmployees.Checked = True AndAlso cboEmployee.Value IsNot Nothing Then
            obj.s_EmployeeID = cboEmployee.Value
        End If
        obj.b_Employee = chEmployees.Checked
        Dim arr As IList(Of MPR_OrderTotalDetail) = New List(Of MPR_OrderTotalDetail)
        Dim dt As DataTable = CType(GridChoose.DataSource, DataTable)
        For Each row As DataRow In dt.Rows
            If row.RowState = DataRowState.Deleted Then Continue For
            Dim p As New MPR_OrderTotalDetail
            p.s_Order_ID = row("s_ID").ToString
            arr.Add(p)
        Next
        obj.arrDetail = arr
        Return obj
    End Function
    Private Function Save() As Boolean
        ' UpdateData commits pending grid edits, and SubTotal recomputes the total so the saved
        ' amount follows the chosen rows rather than any typed value.
        Grid.UpdateData()
        SubTotal()
        If CheckOK() = False Then Return False
        Dim obj As MLS_OrderTotal = SetInfo()
        Dim sEvent As String = ""
        Dim sNote As String = ""
        ' The logged text depends on whether the record is new. Language 1 uses the built-in text;
        ' other languages use event text 98 or 99, with the number in parentheses.
        If obj.s_ID = "" Then
            sEvent = "Thêm mới phiếu xuất tổng hợp số " & obj.s_OrderTotal_ID
            If m_Lang <> 1 Then
                sEvent = clsLang.getLangEvent(m_Lang, 98) & "(" & obj.s_OrderTotal_ID & ")"
            End If
        Else
            sEvent = "Hiệu chỉnh phiếu xuất tổng hợp số " & obj.s_OrderTotal_ID
            If m_Lang <> 1 Then
                sEvent = clsLang.getLangEvent(m_Lang, 99) & "(" & obj.s_OrderTotal_ID & ")"
            End If
        End If
        If Not b.UPDATEDB(obj) Then
            ShowMsgMultiLang("Quá trình lưu dữ liệu có lỗi. Kiểm tra và thực hiện lại !", 310)
            Return False
        Else
            ' Only a successful save is logged, and keySelect and ID are updated for the caller
            ' and for printing.
            UpdateEvent(m_UIDLogin, sEvent, TypeEvents.Edit, sNote, "")
            keySelect = obj.s_ID
            ID = obj.s_OrderTotal_ID
            Return True
        End If
    End Function
#End Region
    Private Sub tbManager_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles tbManager.ToolClick
        Select Case e.Tool.Key
            Case "btnSaveClose"
                SaveAndClose()
            Case "btnEdit"
                tbManager.Tools("btnSave").SharedProps.Enabled = True
                tbManager.Tools("btnEdit").SharedProps.Enabled = False
            Case "btnSave"
                SaveOnly()
            Case "btnExit"
                Me.Close()
            ' Saves, closes the form, then opens the print dialog with the saved number and
            ' keySelect. The report chosen depends on whether the employee filter is on.
            Case "btnSavePrint"
                If Save() = True Then
                    If txtSID.Text = "" Then
                        ClearInfo()
                        Me.Close()
                    Else
                        Me.Close()
                    End If
                    If keySelect <> "" Then
                        Dim f As New frmPrint_New(ID, keySelect)
                        If chEmployees.Checked = True Then
                            f.ShowDialog("PhieuXuatTongHop")
                        Else
                            f.ShowDialog("PhieuXuatTongHopKoNV")
                        End If
                    End If
                End If
        End Select
    End Sub

    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        AddProduct()
    End Sub
    Private Sub btnRemove1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove1.Click
        RemoveProduct()
    End Sub
    Private Sub btnSelect_Click1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        If chEmployees.Checked = False Then
            LoadListOrder(dtFrom.Value, dtTo.Value, "")
        Else
            If cboEmployee.Value <> "" Then
                LoadListOrder(dtFrom.Value, dtTo.Value, cboEmployee.Value)
            End If
        End If
    End Sub

    Private Sub txtMoney_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMoney.KeyPress
        ' Enter (13) passes through unchanged. Any other key goes to the shared helper, and the
        ' key is suppressed when KeyAscii comes back as 0.
        Dim KeyAscii As Short = Asc(e.KeyChar)
        If KeyAscii <> 13 Then
            clsu.UltraTextBox_KeyPress(KeyAscii, txtMoney)
            If KeyAscii = 0 Then e.Handled = True
        End If
    End Sub
    Private Sub txtMoney_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMoney.Leave
        clsu.UltraTextBox_LostFocus(m_strFormatCur, txtMoney)
    End Sub
    Private Sub txtMoney_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMoney.ValueChanged
        clsu.UltraTextBox_Change(m_strFormatNum, txtMoney)
    End Sub
    Private Sub txtNumID_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNumID.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        ' The period (46) and comma (44) are refused in the number, so it holds no separators.
        If KeyAscii = 46 OrElse KeyAscii = 44 Then
            e.Handled = True
            Exit Sub
        End If
        If KeyAscii <> 13 Then
            clsu.UltraTextBox_KeyPress(KeyAscii, txtNumID)
            If KeyAscii = 0 Then e.Handled = True
        End If
    End Sub

    Private Sub Grid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyDown, GridChoose.KeyDown
        ' Ctrl+Z opens the column-layout editor for whichever of the two grids raised the key.
        If e.Control And e.KeyCode = Keys.Z Then
            Dim f As New Ulti.FrmFormatUltraGrid(Me.Name, CType(sender, UltraGrid), m_Lang)
            f.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Turning the filter off reloads all orders in the range. Turning it on reloads only if an
    ''' employee is already chosen.
    ''' </summary>
    Private Sub chEmployees_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chEmployees.CheckedChanged
        cboEmployee.Enabled = chEmployees.Checked
        Dim dt As DataTable = CType(Grid.DataSource, DataTable)
        If chEmployees.Checked = False Then
            LoadListOrder(dtFrom.Value, dtTo.Value, "")
        Else
            If cboEmployee.Value <> "" Then
                LoadListOrder(dtFrom.Value, dtTo.Value, cboEmployee.Value)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Only the name and employee code stay visible, both sized to their content; the first row is
    ''' tinted to stand out.
    ''' </summary>
    Private Sub cboEmployee_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboEmployee.InitializeLayout
        If cboEmployee.DataSource Is Nothing Then Exit Sub
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_Employee_ID").Hidden = False
        If cboEmployee.Rows.Count > 0 Then
            cboEmployee.Rows(0).Appearance.BackColor = Color.LightCyan
        End If
        e.Layout.Bands(0).Columns("s_Name").PerformAutoResize(4)
        e.Layout.Bands(0).Columns("s_Employee_ID").PerformAutoResize(4)

    End Sub
    Private Sub cboEmployee_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboEmployee.ValueChanged
        ' Skipped until the order grid has data, as happens while the combo is filled during Load.
        If Grid.DataSource Is Nothing Then Exit Sub
        If chEmployees.Checked = True Then
            LoadListOrder(dtFrom.Value, dtTo.Value, cboEmployee.Value)
        End If
    End Sub
    Private Sub dtDayMonth_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtDayMonth.ValueChanged
        ' Renumbering applies only to new records. Dates are compared by day, so a change in time
        ' alone does not draw a new number.
        If txtSID.Text <> "" OrElse Format(dtValueOLD, "dd/MM/yyyy") = Format(dtDayMonth.Value, "dd/MM/yyyy") Then Exit Sub
        dtValueOLD = dtDayMonth.Value
        getNumberID()
    End Sub

    Private Sub frmNewOrderTotal_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Splits the width left by Panel8 evenly: a 1000-pixel form with a 200-pixel Panel8 gives
        ' each panel 400.
        Me.Panel6.Width = (Me.Width - Me.Panel8.Width) / 2
        Me.Panel7.Width = (Me.Width - Me.Panel8.Width) / 2
    End Sub
End Class
