' Event handlers for the form's three Infragistics grids: the sender-switched handlers lay out and
' react to input on grid and GridCommission, and a separate set handles GridPayment. Each layout
' handler hides every column and then unhides, orders, captions and formats the columns it names,
' adding a bold red Sum footer keyed "ZTotal". Right-click selects the row under the mouse and
' opens ctMenu. Double-click prefills PayMoney and calls HoachToanChungTu. Deleting payment lines
' recomputes currency totals through CalMultiCurrency. The handlers share the form's
' m_strFormatCur, m_sysColor and m_Lang, and the fGridPayment flag.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Imports TorbeVia.Model
Imports TorbeVia.BLL
Imports TorbeVia.Ulti

Partial Public Class FrmNewOutcome
    Inherits System.Windows.Forms.Form

#Region "Grid ChiTren"
    ''' <summary>
    ''' One handler serves both grids and branches on sender. Each column key named below must exist
    ''' in band 0 of that grid's bound data. A sender matching neither grid gets only the row
    ''' colours and the final FormatGridFromDB call at the end.
    ''' </summary>
    Private Sub grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles grid.InitializeLayout, GridCommission.InitializeLayout
        ' i is the running visible position, so columns appear in the order they are set up here:
        ' dayMonth 0, s_Import_ID 1, TotalPay 2, PayMoney 3, s_Note 4.
        Dim i As Integer
        If sender Is grid Then

            ' Every column is hidden first, so only the columns unhidden below are shown; any new
            ' field in the data stays hidden until it is added here.
            For k As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
                e.Layout.Bands(0).Columns(k).Hidden = True
            Next
            e.Layout.Bands(0).Override.RowSelectorWidth = 20
            ' Users cannot delete rows from this grid.
            grid.DisplayLayout.Override.AllowDelete = DefaultableBoolean.False

            grid.DisplayLayout.Override.RowAppearance.BorderColor = System.Drawing.Color.CornflowerBlue

            i = 0
            e.Layout.Bands(0).Columns("dayMonth").Header.VisiblePosition = i
            e.Layout.Bands(0).Columns("dayMonth").Hidden = False
            e.Layout.Bands(0).Columns("dayMonth").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            e.Layout.Bands(0).Columns("dayMonth").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
            e.Layout.Bands(0).Columns("dayMonth").Header.Caption = "Ngày nhập"
            e.Layout.Bands(0).Columns("dayMonth").Format = "dd/MM/yyyy"
            e.Layout.Bands(0).Columns("dayMonth").Style = ColumnStyle.Date
            ' RowSelect makes a click select the whole row instead of entering the cell, so the
            ' columns set this way act as read-only.
            e.Layout.Bands(0).Columns("dayMonth").CellClickAction = CellClickAction.RowSelect
            e.Layout.Bands(0).Columns("dayMonth").TabStop = False
            e.Layout.Bands(0).Columns("dayMonth").Width = 70

            i = i + 1
            e.Layout.Bands(0).Columns("s_Import_ID").Header.VisiblePosition = i
            e.Layout.Bands(0).Columns("s_Import_ID").Hidden = False
            e.Layout.Bands(0).Columns("s_Import_ID").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            e.Layout.Bands(0).Columns("s_Import_ID").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
            e.Layout.Bands(0).Columns("s_Import_ID").Header.Caption = "Chứng từ nhập"
            e.Layout.Bands(0).Columns("s_Import_ID").CellClickAction = CellClickAction.RowSelect
            e.Layout.Bands(0).Columns("s_Import_ID").TabStop = False
            e.Layout.Bands(0).Columns("s_Import_ID").Width = 100

            i = i + 1
            e.Layout.Bands(0).Columns("TotalPay").Header.VisiblePosition = i
            e.Layout.Bands(0).Columns("TotalPay").Hidden = False
            e.Layout.Bands(0).Columns("TotalPay").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            e.Layout.Bands(0).Columns("TotalPay").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
            e.Layout.Bands(0).Columns("TotalPay").Header.Caption = "Tiền phải trả"
            ' m_strFormatCur is the shared currency format for the money columns; the footer
            ' summary reuses it through its DisplayFormat.
            e.Layout.Bands(0).Columns("TotalPay").Format = m_strFormatCur
            e.Layout.Bands(0).Columns("TotalPay").CellClickAction = CellClickAction.RowSelect
            e.Layout.Bands(0).Columns("TotalPay").TabStop = False
            e.Layout.Bands(0).Columns("TotalPay").Width = 120

            i = i + 1
            e.Layout.Bands(0).Columns("PayMoney").Header.VisiblePosition = i
            e.Layout.Bands(0).Columns("PayMoney").Hidden = False
            e.Layout.Bands(0).Columns("PayMoney").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            e.Layout.Bands(0).Columns("PayMoney").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
            e.Layout.Bands(0).Columns("PayMoney").Header.Caption = "Tiền thanh toán"
            e.Layout.Bands(0).Columns("PayMoney").Format = m_strFormatCur
            ' PayMoney is the only column here with EditAndSelectText; the MistyRose background
            ' marks it as the editable cell.
            e.Layout.Bands(0).Columns("PayMoney").CellClickAction = CellClickAction.EditAndSelectText
            e.Layout.Bands(0).Columns("PayMoney").CellAppearance.BackColor = Color.MistyRose
            e.Layout.Bands(0).Columns("PayMoney").Width = 120

            i = i + 1
            e.Layout.Bands(0).Columns("s_Note").Header.VisiblePosition = i
            e.Layout.Bands(0).Columns("s_Note").Hidden = False
            e.Layout.Bands(0).Columns("s_Note").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            e.Layout.Bands(0).Columns("s_Note").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
            e.Layout.Bands(0).Columns("s_Note").Header.Caption = "Ghi chú"
            e.Layout.Bands(0).Columns("s_Note").CellClickAction = CellClickAction.RowSelect
            e.Layout.Bands(0).Columns("s_Note").TabStop = False

            ' Existing summaries are cleared before adding so a repeat of this event leaves only
            ' one summary keyed "ZTotal".
            e.Layout.Bands(0).Summaries.Clear()

            Dim band As UltraGridBand = e.Layout.Bands(0)
            band.SummaryFooterCaption = ""

            band.Override.BorderStyleSummaryValue = UIElementBorderStyle.None
            band.Override.SummaryFooterAppearance.BorderColor = Color.Navy

            ' Define the summaries 
            Dim summary As Infragistics.Win.UltraWinGrid.SummarySettings = band.Summaries.Add("ZTotal", Infragistics.Win.UltraWinGrid.SummaryType.Sum, band.Columns("TotalPay"))
            ' The footer totals TotalPay, the amount payable, not PayMoney.
            summary.Formula = "Sum([TotalPay])"
            summary.SummaryPosition = Infragistics.Win.UltraWinGrid.SummaryPosition.Right
            ' The format is wrapped as a composite format item; for a format of "#,##0" this gives
            ' "{0:#,##0}".
            summary.DisplayFormat = "{0:" & m_strFormatCur & "}"
            summary.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            summary.Appearance.ForeColor = Color.Red
            summary.Appearance.BackColor = Color.White
            summary.Appearance.FontData.Bold = DefaultableBoolean.True
            summary.Appearance.FontData.SizeInPoints = 11

        ElseIf sender Is GridCommission Then
            ' The GridCommission branch follows the same steps for order rows and uses its own
            ' captions, widths and summed column.
            For k As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
                e.Layout.Bands(0).Columns(k).Hidden = True
            Next
            e.Layout.Bands(0).Override.RowSelectorWidth = 20
            GridCommission.DisplayLayout.Override.AllowDelete = DefaultableBoolean.False

            GridCommission.DisplayLayout.Override.RowAppearance.BorderColor = System.Drawing.Color.CornflowerBlue

            i = 0
            e.Layout.Bands(0).Columns("dayMonth").Header.VisiblePosition = i
            e.Layout.Bands(0).Columns("dayMonth").Hidden = False
            e.Layout.Bands(0).Columns("dayMonth").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            e.Layout.Bands(0).Columns("dayMonth").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
            e.Layout.Bands(0).Columns("dayMonth").Header.Caption = "Ngày xuất"
            e.Layout.Bands(0).Columns("dayMonth").Format = "dd/MM/yyyy"
            e.Layout.Bands(0).Columns("dayMonth").Style = ColumnStyle.Date
            e.Layout.Bands(0).Columns("dayMonth").CellClickAction = CellClickAction.RowSelect
            e.Layout.Bands(0).Columns("dayMonth").TabStop = False
            e.Layout.Bands(0).Columns("dayMonth").Width = 80

            i = i + 1
            ' Unlike the other read-only columns, s_Order_ID leaves TabStop at its default.
            e.Layout.Bands(0).Columns("s_Order_ID").Header.VisiblePosition = i
            e.Layout.Bands(0).Columns("s_Order_ID").Hidden = False
            e.Layout.Bands(0).Columns("s_Order_ID").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            e.Layout.Bands(0).Columns("s_Order_ID").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
            e.Layout.Bands(0).Columns("s_Order_ID").Header.Caption = "Chứng từ xuất"
            e.Layout.Bands(0).Columns("s_Order_ID").CellClickAction = CellClickAction.RowSelect
            e.Layout.Bands(0).Columns("s_Order_ID").Width = 100


            i = i + 1
            e.Layout.Bands(0).Columns("m_OrderTotal").Header.VisiblePosition = i
            e.Layout.Bands(0).Columns("m_OrderTotal").Hidden = False
            e.Layout.Bands(0).Columns("m_OrderTotal").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            e.Layout.Bands(0).Columns("m_OrderTotal").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
            e.Layout.Bands(0).Columns("m_OrderTotal").Header.Caption = "Tổng tiền"
            e.Layout.Bands(0).Columns("m_OrderTotal").Format = m_strFormatCur
            e.Layout.Bands(0).Columns("m_OrderTotal").CellClickAction = CellClickAction.RowSelect
            e.Layout.Bands(0).Columns("m_OrderTotal").TabStop = False
            e.Layout.Bands(0).Columns("m_OrderTotal").Width = 100


            i = i + 1
            e.Layout.Bands(0).Columns("m_Commission").Header.VisiblePosition = i
            e.Layout.Bands(0).Columns("m_Commission").Hidden = False
            e.Layout.Bands(0).Columns("m_Commission").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            e.Layout.Bands(0).Columns("m_Commission").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
            e.Layout.Bands(0).Columns("m_Commission").Header.Caption = "Tiền phải chi"
            e.Layout.Bands(0).Columns("m_Commission").Format = m_strFormatCur
            e.Layout.Bands(0).Columns("m_Commission").CellClickAction = CellClickAction.RowSelect
            e.Layout.Bands(0).Columns("m_Commission").TabStop = False
            e.Layout.Bands(0).Columns("m_Commission").Width = 140

            i = i + 1
            e.Layout.Bands(0).Columns("PayMoney").Header.VisiblePosition = i
            e.Layout.Bands(0).Columns("PayMoney").Hidden = False
            e.Layout.Bands(0).Columns("PayMoney").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            e.Layout.Bands(0).Columns("PayMoney").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
            e.Layout.Bands(0).Columns("PayMoney").Header.Caption = "Tiền thanh toán"
            e.Layout.Bands(0).Columns("PayMoney").Format = m_strFormatCur
            ' As in the other grid, PayMoney is the one editable, highlighted column.
            e.Layout.Bands(0).Columns("PayMoney").CellClickAction = CellClickAction.EditAndSelectText
            e.Layout.Bands(0).Columns("PayMoney").CellAppearance.BackColor = Color.MistyRose
            e.Layout.Bands(0).Columns("PayMoney").Width = 140

            i = i + 1
            e.Layout.Bands(0).Columns("s_Note").Header.VisiblePosition = i
            e.Layout.Bands(0).Columns("s_Note").Hidden = False
            e.Layout.Bands(0).Columns("s_Note").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            e.Layout.Bands(0).Columns("s_Note").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
            e.Layout.Bands(0).Columns("s_Note").Header.Caption = "Ghi chú"
            e.Layout.Bands(0).Columns("s_Note").CellClickAction = CellClickAction.RowSelect
            e.Layout.Bands(0).Columns("s_Note").TabStop = False

            e.Layout.Bands(0).Summaries.Clear()

            Dim band As UltraGridBand = e.Layout.Bands(0)
            band.SummaryFooterCaption = ""

            band.Override.BorderStyleSummaryValue = UIElementBorderStyle.None
            band.Override.SummaryFooterAppearance.BorderColor = Color.Navy

            ' Define the summaries 
            Dim summary As Infragistics.Win.UltraWinGrid.SummarySettings = band.Summaries.Add("ZTotal", Infragistics.Win.UltraWinGrid.SummaryType.Sum, band.Columns("m_Commission"))
            ' This footer totals m_Commission.
            summary.Formula = "Sum([m_Commission])"
            summary.SummaryPosition = Infragistics.Win.UltraWinGrid.SummaryPosition.Right
            summary.DisplayFormat = "{0:" & m_strFormatCur & "}"
            summary.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            summary.Appearance.ForeColor = Color.Red
            summary.Appearance.BackColor = Color.White
            summary.Appearance.FontData.Bold = DefaultableBoolean.True
            summary.Appearance.FontData.SizeInPoints = 11
        End If
        ' These row appearance settings apply whichever branch ran.
        e.Layout.Override.RowAppearance.BorderColor = System.Drawing.Color.CornflowerBlue


        e.Layout.Override.RowAlternateAppearance.BackColor = m_sysColor
        ' FormatGridFromDB is called last, so anything it applies to the grid comes after the
        ' defaults set above. It receives the form name, the grid and m_Lang.
        clsuf.FormatGridFromDB(Me.Name, sender, m_Lang)
    End Sub
    ''' <summary>
    ''' Ctrl+Z on either grid opens FrmFormatUltraGrid modally for the grid that raised the key.
    ''' </summary>
    Private Sub grid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grid.KeyDown, GridCommission.KeyDown
        ' "=" binds tighter than And, so this tests e.Control together with KeyCode being Z. Both
        ' operands are always evaluated.
        If e.Control And e.KeyCode = Keys.Z Then
            Dim frm As New FrmFormatUltraGrid(Me.Name, CType(sender, UltraGrid), m_Lang)
            frm.ShowDialog()
            ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here.
            frm.Dispose()
        Else
        End If
    End Sub

    ''' <summary>
    ''' Right-click hit-tests the mouse point, finds the grid row under it, and opens ctMenu on that
    ''' row. Both branches differ only in which grid they use.
    ''' </summary>
    Private Sub grid_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grid.MouseDown, GridCommission.MouseDown
        If sender Is grid Then
            If e.Button = MouseButtons.Right Then 'click
                Dim uiElement As Infragistics.Win.UIElement = grid.DisplayLayout.UIElement.ElementFromPoint(e.Location)
                ' GetContext walks up from the hit element to its owning UltraGridRow. It returns
                ' Nothing on headers or empty space, and then no menu is shown.
                Dim row As UltraGridRow = CType(uiElement.GetContext(GetType(UltraGridRow)), UltraGridRow)
                If Not row Is Nothing AndAlso row.Index <> -1 Then
                    ' The row is activated and selected before the menu opens, so menu commands
                    ' that read the active or selected row act on the clicked one.
                    row.Activated = True
                    row.Selected = True
                    ' T_Info is re-enabled on every right-click and then disabled only for rows
                    ' whose nCase is 0. Without the reset, one such row would leave it disabled
                    ' for later rows.
                    T_Info.Enabled = True
                    If row.Cells("nCase").Value = 0 Then
                        T_Info.Enabled = False
                    End If
                    ' The menu is placed at the click point in the grid's own coordinates.
                    ctMenu.Show(grid, New System.Drawing.Point(e.X, e.Y))
                End If
            End If
        ElseIf sender Is GridCommission Then
            If e.Button = MouseButtons.Right Then 'click
                Dim uiElement As Infragistics.Win.UIElement = GridCommission.DisplayLayout.UIElement.ElementFromPoint(e.Location)
                Dim row As UltraGridRow = CType(uiElement.GetContext(GetType(UltraGridRow)), UltraGridRow)
                If Not row Is Nothing AndAlso row.Index <> -1 Then
                    row.Activated = True
                    row.Selected = True
                    T_Info.Enabled = True
                    If row.Cells("nCase").Value = 0 Then
                        T_Info.Enabled = False
                    End If
                    ctMenu.Show(GridCommission, New System.Drawing.Point(e.X, e.Y))
                End If
            End If
        End If
    End Sub

    Private Sub grid_DoubleClickRow(ByVal sender As Object, ByVal e As System.EventArgs) Handles grid.DoubleClickRow, GridCommission.DoubleClickRow
        ' This local grid shadows the form's grid field, so the code below works on whichever grid
        ' raised the event. Both grids' data must therefore have PayMoney and TotalPay columns.
        Dim grid As UltraGrid = CType(sender, UltraGrid)

        Dim row As UltraGridRow = grid.ActiveRow
        ' A missing active row, or one with Index -1, ends the handler without posting.
        If row Is Nothing OrElse row.Index = -1 Then
            Exit Sub
        End If

        ' When IsNull(..., 0) gives 0 for PayMoney, the full TotalPay is copied in. For example,
        ' TotalPay 500000 with PayMoney empty becomes PayMoney 500000. A nonzero amount the user
        ' typed is kept.
        If IsNull(row.Cells("PayMoney").Value, 0) = 0 Then
            row.Cells("PayMoney").Value = row.Cells("TotalPay").Value
        End If
        ' HoachToanChungTu runs after the prefill, so it sees the PayMoney set above.
        HoachToanChungTu()
    End Sub
    Private Sub grid_CellDataError(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellDataErrorEventArgs) Handles grid.CellDataError, GridCommission.CellDataError
        ' Setting RaiseErrorEvent to False stops the grid from raising its own Error event. The
        ' user sees only this message ("Invalid value!"), shown through ShowMsgMultiLang with
        ' message number 112.
        e.RaiseErrorEvent = False
        ShowMsgMultiLang("Giá trị không hợp lệ!", 112)
    End Sub

#End Region

#Region "grid Dien Giai"
    ''' <summary>
    ''' After payment lines are removed, the remaining rows are passed to CalMultiCurrency to
    ''' recompute the totals. GridPayment.DataSource must be an IList(Of MPR_OutcomePaymentType), or
    ''' this conversion fails at run time.
    ''' </summary>
    Private Sub GridPayment_AfterRowsDeleted(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridPayment.AfterRowsDeleted
        'Tính nguyên tệ 
        Dim objOutcomePayTypes As IList(Of MPR_OutcomePaymentType) = GridPayment.DataSource
        CalMultiCurrency(objOutcomePayTypes)
    End Sub
    Private Sub GridPayment_BeforeRowsDeleted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles GridPayment.BeforeRowsDeleted
        ' Rows are deleted without the grid's built-in confirmation prompt.
        e.DisplayPromptMsg = False
    End Sub

    ''' <summary>
    ''' Tool is the only button-style column in GridPayment's layout, so this handles its delete
    ''' icon and removes the active row.
    ''' </summary>
    Private Sub GridPayment_ClickCellButton(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles GridPayment.ClickCellButton
        Dim row As UltraGridRow = GridPayment.ActiveRow
        If row Is Nothing OrElse row.Index = -1 Then
            Exit Sub
        End If
        ' Delete(False) removes the row without a prompt.
        row.Delete(False)
    End Sub

    Private Sub GridPayment_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridPayment.DoubleClick
        ' DoubleClick fires on any part of the grid, not just data rows. EditPay is left to decide
        ' what to edit.
        EditPay()
    End Sub

    Private Sub GridPayment_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridPayment.InitializeLayout
        ' fGridPayment makes the layout run only once. Later InitializeLayout events are ignored
        ' while the flag stays True, so the settings from the first run persist.
        If fGridPayment = True Then : Exit Sub : End If
        fGridPayment = True

        ' x is the running visible position, as i is in the other layout handler: Tool 0, m_Total
        ' 1, s_CurName 2, m_Exchange 3, m_EndTotal 4, s_Note 5.
        Dim x As Integer = 0

        For k As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(k).Hidden = True
        Next
        e.Layout.Bands(0).Override.RowSelectorWidth = 20
        ' Deleting rows through the grid's own UI is turned off. Rows are removed through the Tool
        ' button or the Delete key instead.
        GridPayment.DisplayLayout.Override.AllowDelete = DefaultableBoolean.False

        GridPayment.DisplayLayout.Override.RowAppearance.BorderColor = System.Drawing.Color.CornflowerBlue

        ' Only real payment rows are drawn, with no filler rows below them.
        GridPayment.DisplayLayout.EmptyRowSettings.ShowEmptyRows = False

        ' Tool Delete
        Dim strColumnKey As String

        x = 0
        ' Tool is an unbound-looking action column: a button with the delete image on every row,
        ' since ButtonDisplayStyle is Always. Clicking it raises ClickCellButton.
        strColumnKey = "Tool"
        e.Layout.Bands(0).Columns(strColumnKey).Header.VisiblePosition = x
        e.Layout.Bands(0).Columns(strColumnKey).Hidden = False
        e.Layout.Bands(0).Columns(strColumnKey).Header.Caption = ""
        e.Layout.Bands(0).Columns(strColumnKey).Style = ColumnStyle.Button
        e.Layout.Bands(0).Columns(strColumnKey).ButtonDisplayStyle = ButtonDisplayStyle.Always
        e.Layout.Bands(0).Columns(strColumnKey).CellButtonAppearance.Cursor = Cursors.Hand
        e.Layout.Bands(0).Columns(strColumnKey).CellButtonAppearance.ImageHAlign = HAlign.Center

        e.Layout.Bands(0).Columns(strColumnKey).CellButtonAppearance.Image = My.Resources.del_32
        ' CellSelect lets the button be clicked without entering edit mode.
        e.Layout.Bands(0).Columns(strColumnKey).CellClickAction = CellClickAction.CellSelect
        e.Layout.Bands(0).Columns(strColumnKey).Width = 50


        x = x + 1
        e.Layout.Bands(0).Columns("m_Total").Header.VisiblePosition = x
        e.Layout.Bands(0).Columns("m_Total").Hidden = False
        e.Layout.Bands(0).Columns("m_Total").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("m_Total").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("m_Total").Header.Caption = "Tiền Chi"
        e.Layout.Bands(0).Columns("m_Total").Format = m_strFormatCur
        e.Layout.Bands(0).Columns("m_Total").Width = 80

        x = x + 1
        e.Layout.Bands(0).Columns("s_CurName").Header.VisiblePosition = x
        e.Layout.Bands(0).Columns("s_CurName").Hidden = False
        e.Layout.Bands(0).Columns("s_CurName").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("s_CurName").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("s_CurName").Header.Caption = "Đơn vị tiền tệ"
        e.Layout.Bands(0).Columns("s_CurName").Width = 80

        x = x + 1
        e.Layout.Bands(0).Columns("m_Exchange").Header.VisiblePosition = x
        e.Layout.Bands(0).Columns("m_Exchange").Hidden = False
        e.Layout.Bands(0).Columns("m_Exchange").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("m_Exchange").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("m_Exchange").Header.Caption = "Tỷ giá"
        e.Layout.Bands(0).Columns("m_Exchange").Format = m_strFormatCur
        e.Layout.Bands(0).Columns("m_Exchange").Width = 80

        x = x + 1
        e.Layout.Bands(0).Columns("m_EndTotal").Header.VisiblePosition = x
        e.Layout.Bands(0).Columns("m_EndTotal").Hidden = False
        e.Layout.Bands(0).Columns("m_EndTotal").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("m_EndTotal").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("m_EndTotal").Header.Caption = "Tổng cộng"
        e.Layout.Bands(0).Columns("m_EndTotal").Format = m_strFormatCur
        e.Layout.Bands(0).Columns("m_EndTotal").Width = 100

        x = x + 1
        e.Layout.Bands(0).Columns("s_Note").Header.VisiblePosition = x
        e.Layout.Bands(0).Columns("s_Note").Hidden = False
        e.Layout.Bands(0).Columns("s_Note").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("s_Note").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("s_Note").Header.Caption = "Ghi chú"

        ' Clearing first keeps a single "ZTotal" summary on the band.
        e.Layout.Bands(0).Summaries.Clear()

        Dim band As UltraGridBand = e.Layout.Bands(0)
        band.SummaryFooterCaption = ""

        band.Override.BorderStyleSummaryValue = UIElementBorderStyle.None
        band.Override.SummaryFooterAppearance.BorderColor = Color.Navy

        ' Define the summaries 
        Dim summary As Infragistics.Win.UltraWinGrid.SummarySettings = band.Summaries.Add("ZTotal", Infragistics.Win.UltraWinGrid.SummaryType.Sum, band.Columns("m_EndTotal"))
        ' The footer totals m_EndTotal over all payment rows.
        summary.Formula = "Sum([m_EndTotal])"
        summary.SummaryPosition = Infragistics.Win.UltraWinGrid.SummaryPosition.Right
        summary.DisplayFormat = "{0:" & m_strFormatCur & "}"
        summary.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
        summary.Appearance.ForeColor = Color.Red
        summary.Appearance.BackColor = Color.White
        summary.Appearance.FontData.Bold = DefaultableBoolean.True
        summary.Appearance.FontData.SizeInPoints = 11

        ' The alternate row colour is set on GridPayment's own layout; the other grids set it
        ' through e.Layout.
        GridPayment.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
    End Sub

    ''' <summary>
    ''' Delete calls RemovePay, and Ctrl+Z opens the same format dialog as the other grids. The two
    ''' checks are independent, so each key is tested on every key-up.
    ''' </summary>
    Private Sub GridPayment_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridPayment.KeyUp
        If e.KeyCode = Keys.Delete Then
            RemovePay()
        End If

        If e.Control And e.KeyCode = Keys.Z Then
            ' The dialog is bound to GridPayment directly rather than to sender.
            Dim frm As New FrmFormatUltraGrid(Me.Name, GridPayment, m_Lang)
            frm.ShowDialog()
            frm.Dispose()
        Else
        End If
    End Sub

#End Region
End Class
