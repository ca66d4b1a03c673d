' Validates and saves an outgoing maintenance slip, then wires up the form's combos, grids and
' toolbar. A toolbar click calls SaveData, which runs CheckOk, calls SubTotal, builds the slip
' with SetInfo and a companion stock-issue order from the GridRep rows with setInfo_xuatkhac, and
' writes both in one b.UPDATEDB call. On success it may also post a cash income record and logs
' events. The saved id is kept in sSelect so the print paths can pass it to ShowReport. The combo
' handlers refilter their lists as the user types, a customer change calls LoadChungTuTiepNhan,
' and a document change calls LoadProduct only once fPageLoad is set.
Partial Public Class frmNewOutMaintenance
    Inherits System.Windows.Forms.Form

#Region "Methods"

    ''' <summary>
    ''' Returns True only when every check passes. Each failing check shows a message, usually
    ''' focuses the control at fault, and returns False, so SaveData stops before building anything.
    ''' Permission comes first: an empty txtSID means a new slip and needs f_SecA, otherwise f_SecE
    ''' is required.
    ''' </summary>
    Public Function CheckOk() As Boolean
        If Me.txtSID.Text = "" Then
            If f_SecA = False Then ShowMsg("Người dùng không được cấp quyền thêm mới", "Thông báo") : Return False
        Else
            If f_SecE = False Then ShowMsg("Người dùng không được cấp quyền hiệu chỉnh", "Thông báo") : Return False
        End If
        ' The slip number is the trimmed txtNumID joined to txtDateID with a hyphen, so "0012" and
        ' "0524" give "0012-0524". SetInfo stores the same form in NumberId.
        If Me.txtNumID.Text = "" Then ShowMsgMultiLang("Chưa nhập đầy đủ thông tin số phiếu !", 304) : txtNumID.Focus() : Return False
        If Me.txtDateID.Text = "" Then ShowMsgMultiLang("Chưa nhập đầy đủ thông tin số phiếu !", 304) : txtDateID.Focus() : Return False
        ' When b reports the combined number as a duplicate, getNumberID is called and validation
        ' carries on without returning False.
        If b.IsDupplicate(Me.txtNumID.Text.Trim & "-" & Me.txtDateID.Text, Me.txtSID.Text) Then
            Me.getNumberID()
        End If
        If Me.cboObject.Value Is Nothing Then ShowMsgMultiLang("Chưa chọn đối tượng khách hàng !", 307) : cboObject.Focus() : Return False
        If Me.cboEmpReceice.Value Is Nothing Then ShowMsgMultiLang("Chưa chọn nhân viên tiếp nhận.", 308) : cboEmpReceice.Focus() : Return False
        ' The main grid needs at least one row. GridRep rows also need a store, because
        ' setInfo_xuatkhac writes cboStore.Value onto every issue line.
        If grid.Rows.Count = 0 Then ShowMsgMultiLang("Chưa chọn hàng", 309) : Return False
        If Me.GridRep.Rows.Count > 0 AndAlso Me.cboStore.Value Is Nothing Then
            cboStore.Focus() : ShowMsg("Chưa chọn kho hàng!", "Thông báo") : Return False
        End If
        ' Each GridRep row whose product bPro reports as serial-tracked must have a non-empty
        ' Imei. The first such row without one stops the save. GridRep.DataSource must hold this
        ' detail list type for the assignment to succeed.
        Dim arr As IList(Of TorbeVia.Model.MPr_OutMaintenance_Detail) = Me.GridRep.DataSource
        For Each item In arr
            If bPro.CheckIsSerial(item.ProductId) = True Then
                If item.Imei = "" Then
                    ShowMsg("Mặt hàng '" & item.ProName & "' chưa chọn Emei", "Thông báo")
                    Return False
                End If
            End If
        Next
        Return True
    End Function

    ''' <summary>
    ''' Copies the current form state into a new M_OutMaintenance. The logged-in user is recorded as
    ''' both creator and editor.
    ''' </summary>
    Private Function SetInfo() As TorbeVia.Model.M_OutMaintenance
        Dim mInfo As New TorbeVia.Model.M_OutMaintenance
        With mInfo
            .Machinhanh = m_Machinhanh
            .IsCash = Me.ChTM.Checked
            .s_ID = Me.txtSID.Text
            .NumberId = Me.txtNumID.Text.Trim & "-" & Me.txtDateID.Text
            .InMaintenanceId = Me.cboChungTu.Value
            .ObjectId = Me.cboObject.Value
            .DayMonth = Me.dtDaymonth.Value
            .EmpId = Me.cboEmpReceice.Value
            .Note = Me.txtNote.Text
            .UCreate = m_UIDLogin
            .UEdit = .UCreate
            .arrDetail = Me.grid.DataSource
            .arrDetailRep = Me.GridRep.DataSource
            ' CDbl throws if txtTotal does not hold a number. SaveData calls SubTotal right before
            ' SetInfo, so this reads the text as it stands after that call.
            .Total = CDbl(Me.txtTotal.Text)
        End With
        Return mInfo
    End Function

    ''' <summary>
    ''' Returns False when CheckOk fails, or when b.UPDATEDB fails, which also shows
    ''' m_SaveDataError. It returns True once the slip and issue order are written, whether or not
    ''' the optional income record succeeds.
    ''' </summary>
    Private Function SaveData() As Boolean
        If CheckOk() Then
            Me.SubTotal()
            Dim mInfo As TorbeVia.Model.M_OutMaintenance = SetInfo()
            Dim eventformname As String = ""
            ' The event text is chosen from s_ID before the write: an empty s_ID logs an add,
            ' otherwise an edit.
            If mInfo.s_ID = "" Then eventformname = "Thêm mới phiếu sửa chữa số '" & mInfo.NumberId & "'" _
            Else eventformname = "Hiệu chỉnh phiếu sửa chữa số '" & mInfo.NumberId & "'"
            ' The issue order is built before the write so that the slip and the order go through
            ' the same UPDATEDB call.
            Dim xInfo As Model.MLS_Order = setInfo_xuatkhac(mInfo)
            If b.UPDATEDB(mInfo, xInfo) Then
                ' A cash income is posted only when the total is positive and ChTM is checked. A
                ' zero total or an unchecked box posts nothing.
                If mInfo.Total > 0 AndAlso Me.ChTM.Checked = True Then
                    Dim mInc As New TorbeVia.Model.MLS_Income
                    Dim arrmNumberIncome As New List(Of TorbeVia.Model.MPR_NumberIncome)
                    Dim target As New TorbeVia.Model.MPR_NumberIncome
                    Dim arrPaymentType As New List(Of TorbeVia.Model.MPR_IncomePaymentType)
                    Dim item_income As New TorbeVia.Model.MPR_IncomePaymentType
                    ' The income number comes from clsp for the slip date. Its first two parts are
                    ' joined with a hyphen, and s_NumberID is left unset if fewer than two parts
                    ' come back.
                    Dim s_num() As String = clsp.getNumberID(BLL.BPublic.TypeNumber.GroupIncome, mInfo.DayMonth)
                    If s_num.Length >= 2 Then
                        mInc.s_NumberID = s_num(0) & "-" & s_num(1)
                    End If
                    ' Links the income to the slip through mInfo.s_ID, which is read after
                    ' UPDATEDB has run.
                    mInc.s_Order_ID = mInfo.s_ID
                    ' Adding one second makes the income's timestamp strictly later than the
                    ' slip's date.
                    mInc.dt_DayMonth = mInfo.DayMonth.AddSeconds(1)
                    mInc.b_isCash = True
                    mInc.s_Bank_ID = ""
                    mInc.s_CardType = ""
                    mInc.s_PaymentReason = m_PaymentIncome
                    mInc.i_PaymentReason = 0
                    mInc.i_PaymentDebt = 0
                    mInc.m_Diff = 0
                    mInc.s_Object_ID = mInfo.ObjectId
                    mInc.m_Total = mInfo.Total
                    mInc.s_Note = "Thu tiền mặt từ phiếu trả bảo hành " & mInfo.NumberId
                    mInc.s_Word = clsu.convertMoney(mInc.m_Total, m_SysCurChar)
                    mInc.s_Creator = m_UIDLogin
                    mInc.s_Editor = m_UIDLogin
                    mInc.b_isCashFromOrder = True
                    mInc.s_EmployeeID = mInfo.EmpId
                    ' A single payment-type line carries the full total in the system currency,
                    ' with that currency's exchange rate.
                    item_income.m_Total = mInc.m_Total
                    item_income.m_Exchange = getExchangeCurr(m_KeySysCur)
                    item_income.i_Currency = m_KeySysCur
                    arrPaymentType.Add(item_income)
                    mInc.arrIncomePaymentType = arrPaymentType
                    ' The allocation entry puts the whole amount against the slip id and leaves
                    ' s_IncomeID blank.
                    target.s_IncomeID = ""
                    target.s_NumberID = mInfo.s_ID
                    target.m_Total = mInc.m_Total
                    arrmNumberIncome.Add(target)
                    mInc.arrNumberIncome = arrmNumberIncome
                    ' The advance event is logged only when the income save succeeds. A failed
                    ' income save shows nothing, and SaveData still returns True.
                    If bInc.UPDATEDB(mInc) Then
                        UpdateEvent(m_UIDLogin, mInc.s_Note, TypeEvents.AddNewAdvances, "", "")
                    End If
                End If
                UpdateEvent(m_UIDLogin, eventformname, TypeEvents.AddNewReceiceOrder, "", "")
                ' A second event is logged only when the issue order carries non-empty sukienphieu
                ' text.
                If xInfo.sukienphieu <> "" Then
                    UpdateEvent(m_UIDLogin, xInfo.sukienphieu, TypeEvents.AddNewReceiceOrder, "", "")
                End If
                ' sSelect keeps the saved id for btnsaveprint, and as the fallback id for
                ' btnPrint.
                sSelect = mInfo.s_ID


                Return True
            Else
                ShowMsg(m_SaveDataError, m_MsgCaption)
                Return False
            End If
        End If
        Return False
    End Function
    ''' <summary>
    '''  Hàm mục đích tạo phiếu xuất hàng khác
    ''' </summary>
    Private Function setInfo_xuatkhac(ByVal mInfo As Model.M_OutMaintenance) As Model.MLS_Order
        ' The order header copies the date, customer and employee from the slip, and uses the
        ' fixed item id "XHBH".
        Dim xInfo As New Model.MLS_Order
        xInfo.dt_OrderDate = mInfo.DayMonth
        xInfo.s_ObjectID = mInfo.ObjectId
        xInfo.s_EmployeeID = mInfo.EmpId
        xInfo.s_Note = "Tạo từ trả BHSC(" & mInfo.NumberId & ")"
        xInfo.i_ItemID = "XHBH"
        xInfo.s_Creator = m_UIDLogin
        xInfo.s_Editor = m_UIDLogin
        Dim arr As New List(Of Model.MPR_OrderDetail)
        Dim arr2 As IList(Of Model.MPr_OutMaintenance_Detail) = Me.GridRep.DataSource
        ' Adds one order line per GridRep row, with ordinals 1, 2, 3 in row order. The unit name
        ' and unit id both take item.Unit, with a conversion factor of 1. The line total is
        ' quantity times price, so 2 × 150000 gives 300000.
        For Each item In arr2
            Dim m As New Model.MPR_OrderDetail
            m.s_Product_ID = item.ProductId
            m.Product_IDchar = item.ProCode
            m.Product_Name = item.ProName
            m.f_Quantity = item.Qty
            m.s_Unit = item.Unit
            m.s_Unit_ID = item.Unit
            m.f_Convert = 1
            m.m_Price = item.Price
            m.m_Total = m.f_Quantity * m.m_Price
            m.s_Store_ID = Me.cboStore.Value
            m.i_Ordinal = arr.Count + 1
            arr.Add(m)
        Next
        ' The header total is fixed at 0 and s_Word is produced from that value, independent of
        ' the line totals.
        xInfo.m_Ordertotal = 0
        xInfo.s_Word = clsu.convertMoney(xInfo.m_Ordertotal, m_SysCurChar)
        xInfo.arrDetail = arr
        Return xInfo
    End Function
    ''' <summary>
    ''' Loads the report file from the Reports folder under the startup path and passes it the id
    ''' plus mbc's currency and number formats. It shows the report modally, then disposes the
    ''' viewer and closes the report. Any exception is shown in a MsgBox, and an exception skips the
    ''' disposal steps after it.
    ''' </summary>
    Private Sub ShowReport(ByVal Id As String)
        Try
            Dim cls As New ClsReport
            Dim rpt As CrystalDecisions.CrystalReports.Engine.ReportDocument
            rpt = cls.InitReport(Application.StartupPath & "\Reports\NghiepVu\BHBT\rptOutMaintenance.rpt", True)
            cls.SetParameter(rpt, Id, mbc.s_SysCur.ToUpper, mbc.i_FormatCur, mbc.i_FormatNum)
            Dim frm As New FrmReport
            frm.rpt.ReportSource = rpt
            frm.ShowDialog()
            frm.Dispose()
            rpt.Close()
            rpt.Dispose()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
#End Region
    ''' <summary>
    ''' Every save button runs SaveData and acts only on success. btnSaveClose always closes the
    ''' form afterwards.
    ''' </summary>
    Private Sub tbManager_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles tbManager.ToolClick
        Dim slyID As String
        Select Case e.Tool.Key
            Case "btnSaveClose"
                If SaveData() Then
                    ModMain.ShowMsgInfoMultiLang("Đã lưu dữ liệu!", 10)
                    Me.Close()
                End If
            Case "btnsaveprint"
                If SaveData() Then
                    ModMain.ShowMsgInfoMultiLang("Đã lưu dữ liệu!", 10)
                    ShowReport(sSelect)
                    ' After a save, a form opened on an existing slip (txtSID filled) closes. A
                    ' new-slip form is cleared with ClearInfo for the next entry.
                    If Me.txtSID.Text <> "" Then Me.Close() Else ClearInfo()
                End If
            Case "btnSave"
                If SaveData() Then
                    ModMain.ShowMsgInfoMultiLang("Đã lưu dữ liệu!", 10)
                    If Me.txtSID.Text <> "" Then Me.Close() Else ClearInfo()
                End If
            Case "btnPrint"
                ' Prints the loaded slip, or else the one last saved in this session through
                ' sSelect. Nothing is printed when both are empty.
                slyID = Me.txtSID.Text
                If slyID = "" Then slyID = sSelect
                If Not slyID = "" Then ShowReport(slyID)
            Case "btnExit"
                Me.Close()
        End Select
    End Sub

    ''' <summary>
    ''' Passes the closed combo to FilterOwnerCombo_CloseUp with an empty string, as the other two
    ''' AfterCloseUp handlers do.
    ''' </summary>
    Private Sub cboObject_AfterCloseUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboObject.AfterCloseUp
        Dim cmb As Infragistics.Win.UltraWinGrid.UltraCombo
        cmb = CType(sender, Infragistics.Win.UltraWinGrid.UltraCombo)
        ModMain.FilterOwnerCombo_CloseUp(cmb, "")
    End Sub

    Private Sub cboObject_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboObject.InitializeLayout
        ' fcboObjet is a one-shot flag: the layout is applied only when it is True. The flag is
        ' cleared before the data-source check, so a call with no data source also uses it up.
        If Me.fcboObjet = False Then
            Exit Sub
        End If
        Me.fcboObjet = False
        If cboObject.DataSource Is Nothing Then
            Exit Sub
        End If
        Dim iCol As Integer
        ' Hides every column, then shows only s_Name and s_Object_ID, sized to their contents.
        For iCol = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(iCol).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_Object_ID").Hidden = False
        e.Layout.Bands(0).Columns("s_Object_ID").Width = 80
        e.Layout.Bands(0).Columns("s_Object_ID").PerformAutoResize(4)
        e.Layout.Bands(0).Columns("s_Name").PerformAutoResize(4)
    End Sub

    Private Sub cboEmpReceice_AfterCloseUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboEmpReceice.AfterCloseUp
        Dim cmb As Infragistics.Win.UltraWinGrid.UltraCombo
        cmb = CType(sender, Infragistics.Win.UltraWinGrid.UltraCombo)
        ModMain.FilterOwnerCombo_CloseUp(cmb, "")
    End Sub

    ''' <summary>
    ''' Unlike the other combos, this layout runs on every initialization and is not guarded by a
    ''' flag.
    ''' </summary>
    Private Sub cboEmpReceice_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboEmpReceice.InitializeLayout
        Dim iCol As Integer
        For iCol = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(iCol).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_Employee_ID").Hidden = False
        e.Layout.Bands(0).Columns("s_Employee_ID").PerformAutoResize(4)
        e.Layout.Bands(0).Columns("s_Name").PerformAutoResize(4)
    End Sub

    Private Sub cboChungTu_AfterCloseUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboChungTu.AfterCloseUp
        Dim cmb As Infragistics.Win.UltraWinGrid.UltraCombo
        cmb = CType(sender, Infragistics.Win.UltraWinGrid.UltraCombo)
        ModMain.FilterOwnerCombo_CloseUp(cmb, "")
    End Sub

    Private Sub cboChungTu_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboChungTu.InitializeLayout
        ' fcboChungTu works the other way round: the layout runs while the flag is False and sets
        ' it True, so it is applied once.
        If Me.fcboChungTu = True Then Exit Sub
        Me.fcboChungTu = True

        Dim iCol As Integer
        For iCol = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(iCol).Hidden = True
        Next
        e.Layout.Bands(0).Columns("NumberId").Hidden = False
    End Sub

    Private Sub dtDaymonth_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtDaymonth.ValueChanged
        ' A new number is generated only for a new slip (empty txtSID) whose calendar day has
        ' changed. Both dates are compared as dd/MM/yyyy, so a time-only change does nothing, and
        ' dtValueOLD is updated only when a new number is taken.
        If Not (Me.txtSID.Text <> "" OrElse Format(Me.dtValueOLD, "dd/MM/yyyy") = Format(Me.dtDaymonth.Value, "dd/MM/yyyy")) Then
            Me.dtValueOLD = Me.dtDaymonth.Value
            getNumberID()
        End If

    End Sub

    Private Sub txtNumID_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNumID.KeyPress
        ' Enter (13) passes through untouched. Other keys go to clsu.UltraTextBox_KeyPress, and a
        ' KeyAscii of 0 after that call marks the key handled so it is discarded.
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        If KeyAscii <> 13 Then
            clsu.UltraTextBox_KeyPress(KeyAscii, sender)
            If KeyAscii = 0 Then
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Escape clears the text and filter and closes the list, and Enter or Tab close it and move
    ''' focus to grid. Any other key opens the list with the caret at the end, and refilters unless
    ''' it is a navigation key.
    ''' </summary>
    Private Sub cboChungTu_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboChungTu.KeyUp
        Dim cmb As Infragistics.Win.UltraWinGrid.UltraCombo
        Dim txt As System.Windows.Forms.TextBox
        cmb = CType(sender, Infragistics.Win.UltraWinGrid.UltraCombo)
        Select Case e.KeyCode
            Case Keys.Escape
                cmb.Text = ""
                ModMain.FilterOwnerCombo(cmb, "")
                If cmb.IsDroppedDown Then cmb.ToggleDropdown()
            Case Keys.Enter, Keys.Tab
                If cmb.IsDroppedDown Then cmb.ToggleDropdown()
                grid.Focus()
            Case Else
                If Not cmb.IsDroppedDown Then
                    cmb.ToggleDropdown()
                    txt = cmb.Textbox
                    txt.SelectionStart = txt.Text.Length
                End If
                Select Case e.KeyCode
                    Case Keys.Back, Keys.Delete
                        ModMain.FilterOwnerCombo(cmb, "")
                    Case Keys.Escape
                    Case Keys.End, Keys.Home, Keys.Left, Keys.Up, Keys.Right, Keys.Down
                    Case Else
                        ModMain.FilterOwnerCombo(cmb, "")
                End Select
        End Select
    End Sub

    Private Sub cboChungTu_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboChungTu.ValueChanged
        ' Products are reloaded only after fPageLoad is set, so value changes made during loading
        ' do not trigger LoadProduct.
        If Me.fPageLoad = True Then
            LoadProduct()
        End If
    End Sub

    Private Sub cboObject_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboObject.Enter
        cboObject.Textbox.SelectAll()
    End Sub

    Private Sub cboObject_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboObject.KeyUp
        Dim cmb As Infragistics.Win.UltraWinGrid.UltraCombo

        cmb = CType(sender, Infragistics.Win.UltraWinGrid.UltraCombo)
        ' Tab only closes the list. Enter is turned into a Tab through SendKeys, so focus moves
        ' on. Other keys open the list, and Escape also clears the text.
        If e.KeyCode = Keys.Tab Then
            If cmb.IsDroppedDown Then cmb.ToggleDropdown()
        ElseIf e.KeyCode = Keys.Enter Then
            SendKeys.Send(vbTab)
        Else
            If cmb.IsDroppedDown = False Then cmb.ToggleDropdown()
            Select Case e.KeyCode
                Case Keys.Back, Keys.Delete
                    ModMain.FilterOwnerCombo(cmb, "")
                Case Keys.Escape
                    cmb.Text = ""
                    ModMain.FilterOwnerCombo(cmb, "")
                Case Keys.Left, Keys.Up, Keys.Right, Keys.Down
                Case Else
                    ModMain.FilterOwnerCombo(cmb, "")
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Every customer change, including a change to Nothing, calls LoadChungTuTiepNhan.
    ''' </summary>
    Private Sub cboObject_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboObject.ValueChanged
        Me.LoadChungTuTiepNhan()
    End Sub

    Private Sub GridRep_BeforeRowsDeleted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles GridRep.BeforeRowsDeleted
        ' Turns off the grid's built-in confirmation prompt, so rows are deleted without asking.
        e.DisplayPromptMsg = False
    End Sub

    ''' <summary>
    ''' Ctrl+Z in any of the three grids opens the format dialog for the grid that raised the event.
    ''' </summary>
    Private Sub grid_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grid.KeyDown, GridRep.KeyDown, GridProduct.KeyDown
        If e.Control = True And e.KeyCode = Keys.Z Then
            Dim frm As New Ulti.FrmFormatUltraGrid(Me.Name, sender, m_Lang)
            frm.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Follows the same key rules as cboChungTu_KeyUp, except that Enter and Tab move focus to
    ''' cboChungTu.
    ''' </summary>
    Private Sub cboEmpReceice_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboEmpReceice.KeyUp
        Dim cmb As Infragistics.Win.UltraWinGrid.UltraCombo
        Dim txt As System.Windows.Forms.TextBox
        cmb = CType(sender, Infragistics.Win.UltraWinGrid.UltraCombo)
        Select Case e.KeyCode
            Case Keys.Escape
                cmb.Text = ""
                ModMain.FilterOwnerCombo(cmb, "")
                If cmb.IsDroppedDown Then cmb.ToggleDropdown()
            Case Keys.Enter, Keys.Tab
                If cmb.IsDroppedDown Then cmb.ToggleDropdown()
                Me.cboChungTu.Focus()
            Case Else
                If Not cmb.IsDroppedDown Then
                    cmb.ToggleDropdown()
                    txt = cmb.Textbox
                    txt.SelectionStart = txt.Text.Length
                End If
                Select Case e.KeyCode
                    Case Keys.Back, Keys.Delete
                        ModMain.FilterOwnerCombo(cmb, "")
                    Case Keys.Escape
                    Case Keys.End, Keys.Home, Keys.Left, Keys.Up, Keys.Right, Keys.Down
                    Case Else
                        ModMain.FilterOwnerCombo(cmb, "")
                End Select
        End Select


    End Sub

    Private Sub cboGroup_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboGroup.InitializeLayout
        Dim iCol As Integer
        For iCol = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(iCol).Hidden = True
        Next
        ' Highlights the first row in LightCyan when the list has rows.
        If Me.cboGroup.Rows.Count > 0 Then Me.cboGroup.Rows(0).Appearance.BackColor = Color.LightCyan
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_ProductGroup_ID").Hidden = False
    End Sub

    Private Sub cboGroup_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboGroup.ValueChanged
        ' A Nothing value leaves GridProduct's current list unchanged.
        If cboGroup.Value Is Nothing Then Exit Sub
        Me.GridProduct.DataSource = ModMain.DanhSachHangHoa(Me.cboGroup.Value, ModMain.OptionAddOrNew.None, "", False, False, "", False, False, False)

    End Sub

    Private Sub GridProduct_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles GridProduct.DoubleClickRow
        ' Uses GridProduct.ActiveRow rather than the event's row, skips a missing row or index -1,
        ' and adds the product by s_ID with quantity 1.
        Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow = GridProduct.ActiveRow
        If row Is Nothing Then Exit Sub
        If row.Index = -1 Then Exit Sub
        AddProduct(row.Cells("s_ID").Value, 1, True)
    End Sub
End Class
