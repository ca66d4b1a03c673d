' Event handlers for the income form's employee combo boxes and its three grids. Typing in either
' employee combo keeps its dropdown open and re-applies the "dt_Holidays is null" filter. Choosing
' the "-1" row in the creator combo opens a new-employee dialog after a permission check. In the
' main grid, CellChange sets f_CellUpdate, and only then does a committed PayMoney edit reach
' HoachToanChungTu; double-clicking a row does the same after filling PayMoney. The layout
' handlers are gated by fGrid and fGridDiscount, so each builds its columns and footer total only
' on its first call.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports TorbeVia.Model

Partial Public Class FrmNewIncome
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The close-up filter routine runs before any value check, so it runs even when the dropdown
    ''' closes with nothing chosen. Only the "-1" row leads further; a null, empty or ordinary
    ''' employee value ends the handler after the filter call.
    ''' </summary>
    Private Sub cboEmpCreater_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboEmpCreater.AfterCloseUp
        FilterOwnerCombo_CloseUp(sender, "")
        If cboEmpCreater.Value Is Nothing Then
            Return
        End If
        If cboEmpCreater.Value = "" Then
            Return
        End If
        ' "-1" marks the row for adding a new employee rather than a real employee ID.
        If cboEmpCreater.Value = "-1" Then 'Add them nhan vien
            Dim _PerFunc As MFuncRight = getPermitFunc(m_UIDLogin, 27)
            ' Without the A right from the permission lookup, the user gets a message and the
            ' dialog never opens.
            If _PerFunc.A = False Then
                ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
                Return
            End If

            Dim frm As New FrmNewEmployee()
            ' This ShowDialog overload returns the new employee's ID as a string; an empty string
            ' means nothing was created.
            Dim Employee_ID As String = frm.ShowDialog(True)
            If Employee_ID <> "" Then
                ' The combo is refilled with the new ID passed in, so the new employee can be
                ' shown in place of the "-1" row.
                FillEmployee(Me.cboEmpCreater, Employee_ID)
            Else
                ' Clearing the value after a cancelled dialog stops the "-1" row from staying
                ' selected as if it were an employee.
                cboEmpCreater.Value = Nothing
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shared by both employee combos: every column is hidden first, then only the ID and name are
    ''' shown. The 50 width is set before the ID column is auto-resized.
    ''' </summary>
    Private Sub cboEmp_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboEmp.InitializeLayout, cboEmpCreater.InitializeLayout
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_Employee_ID").Hidden = False
        e.Layout.Bands(0).Columns("s_Employee_ID").Width = 50
        e.Layout.Bands(0).Columns("s_Employee_ID").PerformAutoResize(4)
        e.Layout.Bands(0).Columns("s_Name").PerformAutoResize(4)
    End Sub

    ''' <summary>
    ''' Enter becomes a Tab keystroke so focus moves to the next control; the handler returns before
    ''' the dropdown would be opened.
    ''' </summary>
    Private Sub cboEmp_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboEmp.KeyUp, cboEmpCreater.KeyUp
        Dim cbo As UltraCombo = CType(sender, UltraCombo)
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send(vbTab)
            Return
        End If
        ' The dropdown is forced open on every key other than Enter, so filtered results are
        ' visible while typing.
        If cbo.IsDroppedDown = False Then
            cbo.ToggleDropdown()
        End If
        ' Every key re-applies the same filter except the four arrow keys, which are left alone so
        ' they can move through the open list.
        Select Case e.KeyCode
            Case Keys.Back, Keys.Delete
                FilterOwnerCombo(cbo, "dt_Holidays is null")
            Case Keys.Escape
                ' Escape empties the typed text before refiltering, so the filter then runs
                ' against an empty text.
                cbo.Text = ""
                FilterOwnerCombo(cbo, "dt_Holidays is null")
            Case Keys.Left, Keys.Up, Keys.Right, Keys.Down
            Case Else
                FilterOwnerCombo(cbo, "dt_Holidays is null")
        End Select
    End Sub
    ''' <summary>
    ''' An empty combo passes validation, so the field can be cleared. Text that matches no row
    ''' keeps focus in the combo after the message.
    ''' </summary>
    Private Sub cboEmp_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboEmp.Validated, cboEmpCreater.Validated
        Dim cbo As UltraCombo = CType(sender, UltraCombo)
        If cbo.SelectedRow Is Nothing AndAlso cbo.Text.Trim <> "" Then
            ShowMsgMultiLang("Nhân viên không tồn tại.", 463)
            cbo.Focus()
        Else
        End If
    End Sub

    ''' <summary>
    ''' The fGridDiscount flag makes the column setup run only on the first layout event; once set,
    ''' later events return at once.
    ''' </summary>
    Private Sub GridDiscount_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridDiscount.InitializeLayout
        If fGridDiscount Then
            Return
        End If
        fGridDiscount = True

        ' All columns start hidden, so only the columns set up below are shown. Any column in the
        ' data source that is not named below stays invisible.
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1

            e.Layout.Bands(0).Columns(i).Hidden = True
        Next

        e.Layout.Bands(0).Override.RowSelectorWidth = 20
        Me.GridDiscount.DisplayLayout.Override.AllowDelete = DefaultableBoolean.False
        Me.GridDiscount.DisplayLayout.Override.RowAppearance.BorderColor = Color.CornflowerBlue

        ' The counter sets each shown column's position in turn, giving dayMonth 0, s_Order_ID 1,
        ' m_OrderTotal 2, i_PrepaidDay 3, f_discount 4, m_discount 5 and s_Note 6. Moving a block
        ' moves that column's position.
        Dim column As Integer = 0
        e.Layout.Bands(0).Columns("dayMonth").Header.VisiblePosition = column
        e.Layout.Bands(0).Columns("dayMonth").Hidden = False
        e.Layout.Bands(0).Columns("dayMonth").CellAppearance.TextHAlign = HAlign.Left
        e.Layout.Bands(0).Columns("dayMonth").Header.Appearance.TextHAlign = HAlign.Center
        ' Unlike the main grid, captions here are fixed strings and not passed through
        ' TextMultiLang.
        e.Layout.Bands(0).Columns("dayMonth").Header.Caption = "Ngày xuất"
        e.Layout.Bands(0).Columns("dayMonth").Format = "dd/MM/yyyy"
        e.Layout.Bands(0).Columns("dayMonth").Style = ColumnStyle.Date
        e.Layout.Bands(0).Columns("dayMonth").CellClickAction = CellClickAction.EditAndSelectText
        e.Layout.Bands(0).Columns("dayMonth").Width = 70

        column += 1
        e.Layout.Bands(0).Columns("s_Order_ID").Header.VisiblePosition = column
        e.Layout.Bands(0).Columns("s_Order_ID").Hidden = False
        e.Layout.Bands(0).Columns("s_Order_ID").CellAppearance.TextHAlign = HAlign.Left
        e.Layout.Bands(0).Columns("s_Order_ID").Header.Appearance.TextHAlign = HAlign.Center
        e.Layout.Bands(0).Columns("s_Order_ID").Header.Caption = "Chứng từ xuất"
        e.Layout.Bands(0).Columns("s_Order_ID").CellClickAction = CellClickAction.EditAndSelectText
        e.Layout.Bands(0).Columns("s_Order_ID").Width = 100

        column += 1
        e.Layout.Bands(0).Columns("m_OrderTotal").Header.VisiblePosition = column
        e.Layout.Bands(0).Columns("m_OrderTotal").Hidden = False
        e.Layout.Bands(0).Columns("m_OrderTotal").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("m_OrderTotal").Header.Appearance.TextHAlign = HAlign.Center
        e.Layout.Bands(0).Columns("m_OrderTotal").Header.Caption = "Tiền trả"
        e.Layout.Bands(0).Columns("m_OrderTotal").CellClickAction = CellClickAction.EditAndSelectText
        e.Layout.Bands(0).Columns("m_OrderTotal").Width = 120

        column += 1
        e.Layout.Bands(0).Columns("i_PrepaidDay").Header.VisiblePosition = column
        e.Layout.Bands(0).Columns("i_PrepaidDay").Hidden = False
        e.Layout.Bands(0).Columns("i_PrepaidDay").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("i_PrepaidDay").Header.Appearance.TextHAlign = HAlign.Center
        e.Layout.Bands(0).Columns("i_PrepaidDay").Header.Caption = "ĐK thanh toán(ngày)"
        e.Layout.Bands(0).Columns("i_PrepaidDay").Format = m_strFormatNum
        e.Layout.Bands(0).Columns("i_PrepaidDay").CellClickAction = CellClickAction.EditAndSelectText
        e.Layout.Bands(0).Columns("i_PrepaidDay").Width = 130

        column += 1
        e.Layout.Bands(0).Columns("f_discount").Header.VisiblePosition = column
        e.Layout.Bands(0).Columns("f_discount").Hidden = False
        e.Layout.Bands(0).Columns("f_discount").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("f_discount").Header.Appearance.TextHAlign = HAlign.Center
        e.Layout.Bands(0).Columns("f_discount").Header.Caption = "%CK"
        e.Layout.Bands(0).Columns("f_discount").CellClickAction = CellClickAction.EditAndSelectText
        e.Layout.Bands(0).Columns("f_discount").Width = 50

        column += 1
        e.Layout.Bands(0).Columns("m_discount").Header.VisiblePosition = column
        e.Layout.Bands(0).Columns("m_discount").Hidden = False
        e.Layout.Bands(0).Columns("m_discount").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("m_discount").Header.Appearance.TextHAlign = HAlign.Center
        e.Layout.Bands(0).Columns("m_discount").Header.Caption = "Tiền CK"
        e.Layout.Bands(0).Columns("m_discount").CellClickAction = CellClickAction.EditAndSelectText
        e.Layout.Bands(0).Columns("m_discount").Width = 90


        column += 1
        e.Layout.Bands(0).Columns("s_Note").Header.VisiblePosition = column
        e.Layout.Bands(0).Columns("s_Note").Hidden = False
        e.Layout.Bands(0).Columns("s_Note").CellAppearance.TextHAlign = HAlign.Left
        e.Layout.Bands(0).Columns("s_Note").Header.Appearance.TextHAlign = HAlign.Center
        e.Layout.Bands(0).Columns("s_Note").Header.Caption = "Ghi chú"
        e.Layout.Bands(0).Columns("s_Note").CellClickAction = CellClickAction.EditAndSelectText

        ' Existing summaries are cleared before "ZTotal" is added, so a second Add with the same
        ' key is not attempted on the same band.
        e.Layout.Bands(0).Summaries.Clear()
        With e.Layout.Bands(0)
            .SummaryFooterCaption = ""
            .Override.BorderStyleSummaryValue = UIElementBorderStyle.Solid  'This will make the Summary borders visible
            .Override.SummaryFooterAppearance.BorderColor = Color.Navy
            ' The footer total sums m_discount, the discount amount column, and is drawn under
            ' that column in the currency format.
            Dim subTotal As Infragistics.Win.UltraWinGrid.SummarySettings = .Summaries.Add("ZTotal", Infragistics.Win.UltraWinGrid.SummaryType.Sum, .Columns("m_discount"))  'Khai bao hien thi ket qua
            subTotal.Formula = "Sum([m_discount])" 'Manually set the formula here
            subTotal.SummaryPosition = Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn
            subTotal.DisplayFormat = "{0:" & m_strFormatCur & "}"
            subTotal.Appearance.TextHAlign = HAlign.Right
            subTotal.Appearance.ForeColor = Color.Red
            subTotal.Appearance.BackColor = Color.White
            subTotal.Appearance.FontData.Bold = DefaultableBoolean.True
            subTotal.Appearance.FontData.SizeInPoints = 11
        End With

        Me.GridDiscount.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        Me.GridDiscount.DisplayLayout.Override.FilterOperatorDefaultValue = FilterOperatorDefaultValue.NotEquals

        ' Runs after every default above, so any layout it loads for this form and language
        ' replaces those defaults.
        clsuf.FormatGridFromDB(Me.Name, GridDiscount, m_Lang)

    End Sub

    ''' <summary>
    ''' f_CellUpdate is set in grid_CellChange, so a cell update only reaches HoachToanChungTu after
    ''' the user has edited a cell.
    ''' </summary>
    Private Sub grid_AfterCellUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles grid.AfterCellUpdate
        If Not f_CellUpdate Then
            Return
        End If
        ' The key is lower-cased before comparing, so "PayMoney" matches whatever its casing.
        If e.Cell.Column.Key.ToLower = "paymoney" Then

            HoachToanChungTu()

        End If
    End Sub

    ''' <summary>
    ''' Sums TotalPay over the selected rows, with IsNull turning a null cell into 0. For example,
    ''' selected rows of 100 and 250 show 350 in lbTmp in the currency format. An empty selection
    ''' shows 0.
    ''' </summary>
    Private Sub grid_AfterSelectChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterSelectChangeEventArgs) Handles grid.AfterSelectChange
        Dim tongtien As Double = 0
        For Each row As UltraGridRow In Me.grid.Selected.Rows
            tongtien += IsNull(row.Cells("TotalPay").Value, 0)
        Next
        Me.lbTmp.Text = Format(tongtien, m_strFormatCur)
    End Sub


    Private Sub grid_BeforeCellUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeCellUpdateEventArgs) Handles grid.BeforeCellUpdate

    End Sub

    ''' <summary>
    ''' CellChange fires while the user edits, before the value is committed. Setting the flag here
    ''' is what lets the later AfterCellUpdate reach HoachToanChungTu.
    ''' </summary>
    Private Sub grid_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles grid.CellChange
        f_CellUpdate = True
        UltraCellChange(e)
    End Sub

    ''' <summary>
    ''' Turning off RaiseErrorEvent stops the grid's own error event for a bad value, and the
    ''' localized message is shown instead.
    ''' </summary>
    Private Sub grid_CellDataError(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellDataErrorEventArgs) Handles grid.CellDataError
        e.RaiseErrorEvent = False
        ShowMsgMultiLang("Giá trị không hợp lệ !", 112)
    End Sub

    ''' <summary>
    ''' Rows with index -1 are skipped, so only real data rows are used.
    ''' </summary>
    Private Sub grid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles grid.DoubleClickRow
        Dim row As UltraGridRow = grid.ActiveRow
        If row Is Nothing OrElse row.Index = -1 Then
            Exit Sub
        End If
        Dim tongtien As Double = 0
        ' A zero payment is replaced by the full amount due: TotalPay 500 with PayMoney 0 becomes
        ' PayMoney 500. A payment already entered, such as 200, is kept as it is.
        If CDbl(row.Cells("PayMoney").Value) = 0 Then
            row.Cells("PayMoney").Value = row.Cells("TotalPay").Value
        End If
        ' Called directly, because the AfterCellUpdate path only reaches HoachToanChungTu once
        ' f_CellUpdate has been set by a user edit.
        HoachToanChungTu()
    End Sub

    ''' <summary>
    ''' IsAuto is cleared whenever the main grid gains focus.
    ''' </summary>
    Private Sub grid_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles grid.Enter
        Me.IsAuto = False
    End Sub

    ''' <summary>
    ''' Same build-once pattern as the discount grid, gated by fGrid. Here each caption goes through
    ''' TextMultiLang with m_Lang, a default text and an ID.
    ''' </summary>
    Private Sub grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles grid.InitializeLayout
        If fGrid Then
            Return
        End If
        fGrid = True
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1

            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Override.RowSelectorWidth = 20
        Me.grid.DisplayLayout.Override.AllowDelete = DefaultableBoolean.False
        Me.grid.DisplayLayout.Override.RowAppearance.BorderColor = Color.CornflowerBlue

        Dim column As Integer = 0
        e.Layout.Bands(0).Columns("dayMonth").Header.VisiblePosition = column
        e.Layout.Bands(0).Columns("dayMonth").Hidden = False
        e.Layout.Bands(0).Columns("dayMonth").CellAppearance.TextHAlign = HAlign.Left
        e.Layout.Bands(0).Columns("dayMonth").Header.Appearance.TextHAlign = HAlign.Center
        e.Layout.Bands(0).Columns("dayMonth").Header.Caption = TextMultiLang(m_Lang, "Ngày xuất", 1575)
        e.Layout.Bands(0).Columns("dayMonth").Format = "dd/MM/yyyy"
        e.Layout.Bands(0).Columns("dayMonth").Style = ColumnStyle.Date
        e.Layout.Bands(0).Columns("dayMonth").CellClickAction = CellClickAction.EditAndSelectText
        e.Layout.Bands(0).Columns("dayMonth").Width = 70

        column += 1
        e.Layout.Bands(0).Columns("s_Order_ID").Header.VisiblePosition = column
        e.Layout.Bands(0).Columns("s_Order_ID").Hidden = False
        e.Layout.Bands(0).Columns("s_Order_ID").CellAppearance.TextHAlign = HAlign.Left
        e.Layout.Bands(0).Columns("s_Order_ID").Header.Appearance.TextHAlign = HAlign.Center
        e.Layout.Bands(0).Columns("s_Order_ID").Header.Caption = TextMultiLang(m_Lang, "Chứng từ xuất", 487)
        e.Layout.Bands(0).Columns("s_Order_ID").CellClickAction = CellClickAction.EditAndSelectText
        e.Layout.Bands(0).Columns("s_Order_ID").Width = 100

        column += 1
        e.Layout.Bands(0).Columns("TotalPay").Header.VisiblePosition = column
        e.Layout.Bands(0).Columns("TotalPay").Hidden = False
        e.Layout.Bands(0).Columns("TotalPay").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("TotalPay").Header.Appearance.TextHAlign = HAlign.Center
        e.Layout.Bands(0).Columns("TotalPay").Header.Caption = TextMultiLang(m_Lang, "Tiền phải thu", 1654)
        e.Layout.Bands(0).Columns("TotalPay").CellClickAction = CellClickAction.EditAndSelectText
        e.Layout.Bands(0).Columns("TotalPay").Width = 120

        column += 1
        e.Layout.Bands(0).Columns("PayMoney").Header.VisiblePosition = column
        e.Layout.Bands(0).Columns("PayMoney").Hidden = False
        e.Layout.Bands(0).Columns("PayMoney").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("PayMoney").Header.Appearance.TextHAlign = HAlign.Center
        e.Layout.Bands(0).Columns("PayMoney").Header.Caption = TextMultiLang(m_Lang, "Tiền thanh toán", 1591)
        ' PayMoney is the only column set to CellSelect instead of EditAndSelectText, and its
        ' MistyRose background sets it apart as the payment column.
        e.Layout.Bands(0).Columns("PayMoney").CellClickAction = CellClickAction.CellSelect
        e.Layout.Bands(0).Columns("PayMoney").CellAppearance.BackColor = Color.MistyRose
        e.Layout.Bands(0).Columns("PayMoney").Width = 120



        column += 1
        e.Layout.Bands(0).Columns("s_Note").Header.VisiblePosition = column
        e.Layout.Bands(0).Columns("s_Note").Hidden = False
        e.Layout.Bands(0).Columns("s_Note").CellAppearance.TextHAlign = HAlign.Left
        e.Layout.Bands(0).Columns("s_Note").Header.Appearance.TextHAlign = HAlign.Center
        e.Layout.Bands(0).Columns("s_Note").Header.Caption = TextMultiLang(m_Lang, "Ghi chú", 417)
        e.Layout.Bands(0).Columns("s_Note").CellClickAction = CellClickAction.EditAndSelectText

        ' The footer totals TotalPay, the amount due, not PayMoney. The summary list is cleared
        ' first so "ZTotal" is added only once.
        e.Layout.Bands(0).Summaries.Clear()
        With e.Layout.Bands(0)
            .SummaryFooterCaption = ""
            .Override.BorderStyleSummaryValue = UIElementBorderStyle.Solid  'This will make the Summary borders visible
            .Override.SummaryFooterAppearance.BorderColor = Color.Navy
            Dim subTotal As Infragistics.Win.UltraWinGrid.SummarySettings = .Summaries.Add("ZTotal", Infragistics.Win.UltraWinGrid.SummaryType.Sum, .Columns("TotalPay"))  'Khai bao hien thi ket qua
            subTotal.Formula = "Sum([TotalPay])" 'Manually set the formula here
            subTotal.SummaryPosition = Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn
            subTotal.DisplayFormat = "{0:" & m_strFormatCur & "}"
            subTotal.Appearance.TextHAlign = HAlign.Right
            subTotal.Appearance.ForeColor = Color.Red
            subTotal.Appearance.BackColor = Color.White
            subTotal.Appearance.FontData.Bold = DefaultableBoolean.True
            subTotal.Appearance.FontData.SizeInPoints = 11
        End With

        Me.grid.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        Me.grid.DisplayLayout.Override.FilterOperatorDefaultValue = FilterOperatorDefaultValue.NotEquals
        ' Applied last, so any layout it loads for this form and language overrides the defaults
        ' above.
        clsuf.FormatGridFromDB(Me.Name, grid, m_Lang)
    End Sub

    ''' <summary>
    ''' Ctrl+Z opens the column-format dialog for this form's grid, and Ctrl+E exports the grid that
    ''' raised the event. Comparisons bind tighter than And, so each test means Control pressed and
    ''' that key.
    ''' </summary>
    Private Sub grid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grid.KeyDown
        If e.Control And e.KeyCode = Keys.Z Then
            Dim _FrmFormatUltraGrid As New Ulti.FrmFormatUltraGrid(Me.Name, Me.grid, m_Lang)
            _FrmFormatUltraGrid.ShowDialog()
        ElseIf e.Control And e.KeyCode = Keys.E Then
            ExportExcel(CType(sender, UltraGrid), "")
        Else
        End If
    End Sub


    ''' <summary>
    ''' Only the right button is handled. The hit row is found from the element under the cursor, so
    ''' the menu acts on the clicked row rather than the previously active one.
    ''' </summary>
    Private Sub grid_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grid.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Dim uie As UIElement
            Dim clickedRow As UltraGridRow

            ' find the element under the mouse in the layout
            uie = Me.grid.DisplayLayout.UIElement.ElementFromPoint(e.Location)
            ' get the row of that element
            clickedRow = DirectCast(uie.GetContext(GetType(UltraGridRow)), UltraGridRow)

            ' exit if no row was hit
            If clickedRow Is Nothing Then
                Return
            End If
            ' Rows with index -1 are ignored, so the menu never opens for them.
            If clickedRow.Index = -1 Then Return
            ' Activating and selecting the row before showing the menu means the menu commands
            ' work on this row.
            clickedRow.Activated = True
            clickedRow.Selected = True

            XemChiTietToolStripMenuItem.Enabled = True
            ' The detail command is disabled when nCase is 0; any other value leaves it enabled.
            ' The payment command is always enabled here.
            If clickedRow.Cells("nCase").Value = 0 Then XemChiTietToolStripMenuItem.Enabled = False

            ThanhtoanToolStripMenuItem.Enabled = True
            ctMenu.Show(Me.grid, New Point(e.X, e.Y))
        End If
    End Sub

    Private Sub GridPayment_BeforeRowsDeleted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles GridPayment.BeforeRowsDeleted
        ' Turns off the grid's built-in delete confirmation prompt.
        e.DisplayPromptMsg = False
    End Sub
    ''' <summary>
    ''' Any double-click on the payment grid opens EditPay; nothing here checks which row or area
    ''' was clicked.
    ''' </summary>
    Private Sub GridPayment_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridPayment.DoubleClick
        EditPay()
    End Sub
#Region "Variable common"

#End Region

End Class
