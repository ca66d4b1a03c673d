' Handles control events for a maintenance entry form. The product picker grid (GridProduct) is
' filtered from txtBarcode, txtFind1 and txtFind2 through ModMain.FilterProduct, and Enter, a
' double-click or the Add button sends the active or multi-selected rows to AddProduct. SubTotal
' recomputes each detail line of grid and writes the sum to txtTotal. The form-level fTextChange
' flag is set before keystroke filtering and cleared after an add or on leaving the barcode box.
' iState holds the state combo index from before its drop-down, so a backward change can be
' confirmed or reverted.
Imports Infragistics.Win.UltraWinGrid
Imports System.Data.SqlClient
Imports TorbeVia.Ulti
Imports TorbeVia.Model
Imports TorbeVia.BLL
Imports System.Windows.Forms
Imports getDataSocket
Imports Infragistics.Win
Imports Infragistics.Win.UIElement
Imports System.ComponentModel

Partial Public Class frmNewInMaintenance
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Recomputes every detail line and the form total. For example, Qty 2 and Price 150 with
    ''' tinhphi set gives Total 300, and a line with tinhphi cleared counts as 0. If the data source
    ''' is Nothing, txtTotal shows zero in m_strFormatCur format.
    ''' </summary>
    Private Sub SubTotal()
        ' Commits the cell edit in progress so the loop reads the values just typed.
        Me.grid.UpdateData()
        Dim gd As IList(Of MPr_InMaintenance_Detail)
        gd = CType(Me.grid.DataSource, IList(Of MPr_InMaintenance_Detail))
        Dim db_SubTotal As Double = 0
        If Not gd Is Nothing Then
            For Each obj As MPr_InMaintenance_Detail In gd
                If obj.tinhphi Then
                    obj.Total = obj.Qty * CDbl(obj.Price)
                Else
                    obj.Total = 0
                End If

                db_SubTotal += obj.Total
            Next
            ' Total is written to the bound objects rather than through the grid, so the rows are
            ' redrawn to show the new values.
            Me.grid.Rows.Refresh(RefreshRow.RefreshDisplay)
        End If
        txtTotal.Text = Format(db_SubTotal, m_strFormatCur)
    End Sub

    Private Sub txtFind1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFind1.ValueChanged
        Call FilterProduct()
    End Sub

    Private Sub txtFind2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFind2.ValueChanged
        Call FilterProduct()
    End Sub

    ''' <summary>
    ''' Quantity is always 1. More than one selected row adds each of them with the last argument
    ''' False. Otherwise the active row alone is added with True, so a single selected row goes
    ''' through the active-row branch. Returns True after either path.
    ''' </summary>
    Private Function AddMultiProduct() As Boolean
        Dim qty As Double
        qty = 1
        If Not Me.GridProduct.Selected.Rows Is Nothing AndAlso Me.GridProduct.Selected.Rows.Count > 1 Then
            Dim aRow As UltraGridRow
            For Each aRow In Me.GridProduct.Selected.Rows
                Call AddProduct(aRow.Cells("s_ID").Value, qty, False)
            Next
        Else
            Dim aRow As UltraGridRow
            aRow = Me.GridProduct.ActiveRow

            ' A row whose Index is -1 is skipped.
            If Not aRow Is Nothing AndAlso aRow.Index <> -1 Then
                Call AddProduct(aRow.Cells("s_ID").Value, qty, True)
            End If
        End If

        Return True
    End Function
    ''' <summary>
    ''' Switches the search layout among three modes: code only (code columns shown, name hidden),
    ''' name only (the reverse), or code and name (all shown, with txtFind2 visible for a second
    ''' term).
    ''' </summary>
    Private Sub ShowColumnChoose()
        ' Without a data source the band columns looked up below do not exist yet.
        If Me.GridProduct.DataSource Is Nothing Then Return
        Dim s_ProductID_Width As Integer
        Dim s_Name_Width As Integer
        Dim txt2_Width As Integer
        Dim grid_Width As Integer

        If Me.RProductID.Checked Then
            Me.txtFind2.Visible = False
            ' Clearing the hidden second box fires txtFind2_ValueChanged, which refilters without
            ' its old term.
            Me.txtFind2.Text = ""
            Me.GridProduct.DisplayLayout.Bands(0).Columns("s_Product_ID").Hidden = False
            Me.GridProduct.DisplayLayout.Bands(0).Columns("iTemCode").Hidden = False
            Me.GridProduct.DisplayLayout.Bands(0).Columns("s_Name").Hidden = True
        ElseIf Me.RProductName.Checked Then
            Me.txtFind2.Visible = False
            Me.txtFind2.Text = ""
            Me.GridProduct.DisplayLayout.Bands(0).Columns("s_Product_ID").Hidden = True
            Me.GridProduct.DisplayLayout.Bands(0).Columns("iTemCode").Hidden = True
            Me.GridProduct.DisplayLayout.Bands(0).Columns("s_Name").Hidden = False
        Else
            Me.GridProduct.DisplayLayout.Bands(0).Columns("s_Product_ID").Hidden = False
            Me.GridProduct.DisplayLayout.Bands(0).Columns("iTemCode").Hidden = False
            Me.GridProduct.DisplayLayout.Bands(0).Columns("s_Name").Hidden = False
            Me.txtFind2.Visible = True
            s_ProductID_Width = Me.GridProduct.DisplayLayout.Bands(0).Columns("s_Product_ID").Width
            s_Name_Width = Me.GridProduct.DisplayLayout.Bands(0).Columns("s_Name").Width
            grid_Width = Me.GridProduct.Width
            ' txtFind2 fills the grid width left after the code column, e.g. grid 600 and code
            ' column 120 give a box 480 wide.
            txt2_Width = grid_Width - s_ProductID_Width

            Me.txtFind2.Width = txt2_Width
        End If

    End Sub
    ''' <summary>
    ''' Passes all three search boxes, the name-mode choice and the current fTextChange value to the
    ''' shared filter routine.
    ''' </summary>
    Private Sub FilterProduct()
        ModMain.FilterProduct(Me.GridProduct, Me.txtBarcode, Me.txtFind1, Me.txtFind2, Me.RProductName.Checked, Me.fTextChange)
    End Sub

    ''' <summary>
    ''' Enter adds the chosen product(s), and Tab, Left and Right do nothing. Back and Delete
    ''' refilter, Up and Down move the GridProduct selection, and any other key refilters with
    ''' fTextChange set.
    ''' </summary>
    Private Sub txtBarcode_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBarcode.KeyUp
        Dim da As System.Data.DataTable
        Dim mrow As UltraGridRow
        Dim iPrevRow As Integer
        Dim iNextRow As Integer

        If e.KeyCode = Keys.Tab Then

        ElseIf e.KeyCode = Keys.Enter Then 'tim kiem bang ma bar code
            If AddMultiProduct() = True Then

                Me.fTextChange = False
                ' i_keyEnter picks where focus goes after an add: 0 clears and refocuses the
                ' barcode box when m_bIsBarcode is set, and 1 moves to the quantity in the detail
                ' grid.
                Select Case i_keyEnter
                    Case 0
                        If m_bIsBarcode Then
                            Me.txtBarcode.Text = ""
                            Me.txtBarcode.Focus()
                        End If
                    Case 1
                        Call FocusQuantityGrid()
                End Select
                da = CType(Me.GridProduct.DataSource, System.Data.DataTable)
                If da Is Nothing Then Return
                ' Dropping the row filter brings back the full product list for the next search.
                da.DefaultView.RowFilter = Nothing


            End If
        ElseIf e.KeyCode = Keys.Left OrElse e.KeyCode = Keys.Right Then
            Return
        ElseIf e.KeyCode = Keys.Back Then
            ' Refilters on the text left; an emptied box brings back the full list.
            If Me.txtBarcode.Text = "" Then
                Call FilterProduct()
                Me.txtBarcode.Text = ""
            Else
                Me.fTextChange = True
                Call FilterProduct()
            End If
        ElseIf e.KeyCode = Keys.Delete Then
            If Me.txtBarcode.Text = "" Then
                Call FilterProduct()
                Me.txtBarcode.Text = ""
            Else
                Me.fTextChange = True
                Call FilterProduct()
            End If
        ElseIf e.KeyCode = Keys.Down Then
            mrow = Me.GridProduct.ActiveRow
            ' Moves only when the active row is not the last one, e.g. with 10 rows and the active
            ' index at 9, 10 - 1 > 9 is false and nothing moves.
            If Not mrow Is Nothing AndAlso mrow.Index <> -1 AndAlso Me.GridProduct.Rows.Count - 1 > mrow.Index Then
                iNextRow = mrow.Index + 1
                Me.GridProduct.Selected.Rows.Clear()
                Me.GridProduct.Rows(iNextRow).Selected = True
                Me.GridProduct.Rows(iNextRow).Activated = True
                If Me.txtBarcode.Text <> "" Then
                    ' Puts the caret back at the end of the text so further typing appends to the
                    ' search term.
                    Me.txtBarcode.SelectionStart = Me.txtBarcode.Text.Length
                End If
            End If
        ElseIf e.KeyCode = Keys.Up Then
            mrow = Me.GridProduct.ActiveRow
            ' Index 0 is the top row and has nowhere to move up.
            If Not mrow Is Nothing AndAlso mrow.Index <> -1 AndAlso Me.GridProduct.Rows.Count > 0 AndAlso mrow.Index <> 0 Then
                Me.GridProduct.Selected.Rows.Clear()
                iPrevRow = mrow.Index - 1
                Me.GridProduct.Rows(iPrevRow).Selected = True
                Me.GridProduct.Rows(iPrevRow).Activated = True
                If Me.txtBarcode.Text <> "" Then
                    Me.txtBarcode.SelectionStart = Me.txtBarcode.Text.Length
                End If

            End If
        Else
            Me.fTextChange = True
            Call FilterProduct()
        End If
    End Sub

    Private Sub txtBarcode_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBarcode.Leave
        ' Clearing the flag on leaving means a later FilterProduct call is not treated as coming
        ' from typing.
        Me.fTextChange = False
    End Sub

    Private Sub RProductID_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RProductID.CheckedChanged
        ShowColumnChoose()
    End Sub

    Private Sub txtFind1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFind1.KeyUp
        ' Clearing the box after a successful add fires txtFind1_ValueChanged, which refilters
        ' with the empty term.
        If e.KeyCode = Keys.Enter Then
            If AddMultiProduct() Then
                Me.txtFind1.Text = ""
            Else

                Me.txtFind1.SelectAll()
            End If
        End If
    End Sub


    Private Sub txtFind2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFind2.KeyUp
        If e.KeyCode = Keys.Enter Then
            If AddMultiProduct() Then
                Me.txtFind2.Text = ""
            Else

                Me.txtFind2.SelectAll()
            End If
        End If
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        AddMultiProduct()
    End Sub

    Private Sub GridProduct_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridProduct.KeyUp
        ' Ctrl+Z opens the layout formatting dialog for GridProduct, keyed by this form's name.
        If e.Control And e.KeyCode = Keys.Z Then
            Dim frm As New TorbeVia.Ulti.FrmFormatUltraGrid(Me.Name, Me.GridProduct, m_Lang)
            frm.ShowDialog()
            frm.Dispose()
        End If
    End Sub

    Private Sub txtNumID_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNumID.KeyPress
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))

        ' Every key except Enter goes through the shared key filter. When it leaves KeyAscii at 0,
        ' the keystroke is swallowed by marking it handled.
        If KeyAscii <> Keys.Return Then
            Call clsu.UltraTextBox_KeyPress(KeyAscii, CType(sender, UltraWinEditors.UltraTextEditor))
            If KeyAscii = 0 Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub cboState_BeforeDropDown(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cboState.BeforeDropDown
        ' Saves the index before the user picks, so cboState_ValueChanged can tell a backward move
        ' and restore it.
        iState = Me.cboState.SelectedIndex

    End Sub

    Private Sub cboState_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboState.ValueChanged
        Dim frm As frmConfirm
        If Me.fEdit Then
            ' Only in edit mode and only for a lower index. The user must confirm, then pass
            ' frmConfirm for "admin", or the old index is restored. For example, with iState 2 and
            ' 1 picked, declining sets it back to 2. That reset fires this handler again, but 2 is
            ' not below iState, so there is no second prompt.
            If Me.cboState.SelectedIndex < iState Then
                If ShowMsgYesNo("Bạn muốn cập nhật lại trạng thái trước đó?", m_MsgCaption) = Windows.Forms.DialogResult.Yes Then
                    frm = New frmConfirm
                    If Not frm.ShowForm("admin") Then
                        Me.cboState.SelectedIndex = iState
                    End If
                Else
                    Me.cboState.SelectedIndex = iState
                End If
            End If
        End If
    End Sub

    Private Sub cboObject_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboObject.Enter
        Me.cboObject.Textbox.SelectAll()
    End Sub

    ''' <summary>
    ''' Tab closes the drop-down, Enter moves focus on by sending a Tab, and any other key opens the
    ''' list. Arrows leave the filter as it is, Escape clears the text, and all remaining keys rerun
    ''' FilterOwnerCombo.
    ''' </summary>
    Private Sub cboObject_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboObject.KeyUp
        Dim cbo As UltraCombo

        cbo = sender
        If e.KeyCode = Keys.Tab Then
            If cbo.IsDroppedDown Then
                cbo.ToggleDropdown()
            End If
        ElseIf e.KeyCode = Keys.Enter Then
            Call SendKeys.Send(vbTab)
        Else
            If cbo.IsDroppedDown = False Then
                cbo.ToggleDropdown()
            End If
            Select Case e.KeyCode
                Case Keys.Back, Keys.Delete
                    Call FilterOwnerCombo(cbo, "")
                Case Keys.Escape
                    cbo.Text = ""
                    Call FilterOwnerCombo(cbo, "")
                Case Keys.Right
                Case Keys.Left
                Case Keys.Up, Keys.Down
                Case Else
                    '''''' Chen them code nay do khong phai lay du kieu du lieu
                    Call FilterOwnerCombo(cbo, "")
            End Select

        End If
    End Sub
    Private Sub GridDV_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs)
        Dim order As Integer
        Dim i As Integer
        ' fGridDV makes the layout run only once: all columns are hidden, then Name is shown
        ' first.
        If fGridDV Then Return
        fGridDV = True
        For i = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next

        e.Layout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        order = 0

        e.Layout.Bands(0).Columns("Name").Hidden = False
        e.Layout.Bands(0).Columns("Name").Header.VisiblePosition = order

    End Sub
    Private Sub GridEmp_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridEmp.InitializeLayout
        Dim order As Integer
        Dim i As Integer
        ' Same one-time layout as GridDV_InitializeLayout, leaving only s_Name visible in the
        ' employee grid.
        If fGridEmp Then Return
        fGridEmp = True
        For i = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next

        e.Layout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        order = 0


        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_Name").Header.VisiblePosition = order

    End Sub

    Private Sub GridDV_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs)
        Dim mrow As UltraGridRow
        mrow = Me.grid.ActiveRow
        ' The Price of the row picked in GridDV is copied into the active detail row, with a null
        ' price becoming 0. Update commits it to the data source.
        If mrow Is Nothing OrElse mrow.Index = -1 Then Return

        If Not e.Row Is Nothing Then
            mrow.Cells("Price").Value = IsNull(e.Row.Cells("Price").Value, 0)
            mrow.Update()
        End If
    End Sub

    Private Sub grid_BeforeCellActivate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelableCellEventArgs) Handles grid.BeforeCellActivate
        Dim mrow As UltraGridRow
        Dim da As DataTable
        Dim key As String

        mrow = Me.grid.ActiveRow
        If mrow Is Nothing Then Return
        If mrow.Index = -1 Then Return

        ' The column key is lowered on both sides, so the match ignores case. Entering the
        ' nhanviensua cell drops the GridEmp filter so the full employee list is offered.
        key = e.Cell.Column.Key.ToLower

        Select Case key
            Case "nhanviensua".ToLower
                da = CType(Me.GridEmp.DataSource, DataTable)
                If da IsNot Nothing Then
                    da.DefaultView.RowFilter = Nothing
                End If


        End Select
    End Sub

    Private Sub GridProduct_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles GridProduct.DoubleClickRow
        Dim mrow As UltraGridRow
        mrow = Me.GridProduct.ActiveRow
        If mrow Is Nothing Then Return
        If mrow.Index = -1 Then Return
        Me.AddMultiProduct()
    End Sub

    ''' <summary>
    ''' On Enter, the phone number is resolved to a customer code. If that code is missing from the
    ''' combo's table, the customers are reloaded with LoadObject before selecting it. Quotes in the
    ''' code are doubled so the DataTable.Select expression stays valid.
    ''' </summary>
    Private Sub txtPhone_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPhone.KeyDown
        Dim id As String
        Dim da As DataTable
        If Me.txtPhone.Text <> "" AndAlso e.KeyCode = Keys.Enter Then
            id = bo.getCodeByPhone(Me.txtPhone.Text)
            If id <> "" Then
                da = CType(Me.cboObject.DataSource, DataTable)
                If da.Select("s_ID='" & id.Replace("'", "''") & "'").Length > 0 Then
                    Me.cboObject.Value = id
                Else
                    Call LoadObject()
                    Me.cboObject.Value = id
                End If

            Else
                ShowMsg("Không tìm thấy thông tin khách hàng", "Thông báo")
                ' An unknown number shows a message and selects the text for retyping.
                Me.txtPhone.SelectAll()
            End If
        End If
    End Sub


    Private Sub txtPhone_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPhone.TextChanged

    End Sub

    ''' <summary>
    ''' Fills txtPhone from s_Phone1, falling back to s_Phone2. When both are empty the box keeps
    ''' its previous text. Setting the text here does not trigger a lookup, since that runs only on
    ''' Enter in txtPhone_KeyDown.
    ''' </summary>
    Private Sub cboObject_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboObject.ValueChanged
        Dim phone As String
        If Me.cboObject.Value Is Nothing Then
            Me.txtPhone.Text = ""
        Else
            phone = Me.cboObject.ActiveRow.Cells("s_Phone1").Value.ToString

            If phone = "" Then
                phone = Me.cboObject.ActiveRow.Cells("s_Phone2").Value.ToString
            End If

            If phone <> "" Then
                Me.txtPhone.Text = phone
            End If
        End If

    End Sub

    Private Sub grid_ClickCellButton(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles grid.ClickCellButton
        Dim mrow As UltraGridRow
        ' The DVSC cell button opens the service search. The chosen item's name and m_Exchange go
        ' into the row, and SubTotal then recomputes line totals and txtTotal. A Nothing result
        ' leaves the row unchanged.
        If e.Cell.Column.Key = "DVSC" Then
            mrow = Me.grid.ActiveRow
            If mrow Is Nothing OrElse mrow.Index = -1 Then Return
            Dim frm As New frmSeachDVSC
            Dim vMItem As MOtherItem
            vMItem = frm.showForm

            If Not vMItem Is Nothing Then
                mrow.Cells("DVSC").Value = vMItem.s_Name
                mrow.Cells("Price").Value = vMItem.m_Exchange
                mrow.Update()
                Call SubTotal()
            End If
        End If
    End Sub

    Private Sub RCodeName_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RCodeName.CheckedChanged
        Call ShowColumnChoose()
    End Sub

    Private Sub T_AddNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_AddNew.Click
        Dim mFuncRight As MFuncRight
        ' Permission function 10 must grant the A right before a product can be added, otherwise
        ' message 1097 is shown.
        mFuncRight = getPermitFunc(m_UIDLogin, 10)
        If mFuncRight.A = False Then
            ShowMsgMultiLang("Người dùng không được cấp quyền thêm hàng hóa!", 1097)
            Exit Sub
        End If

        Dim s_Name As String = ""
        Dim s_Phone As String = ""
        Dim frm As FrmNewProduct
        Dim group As String
        Dim res As String
        frm = New FrmNewProduct(True)
        group = ""
        ' "-1" in the group combo counts as no group, so the new-product dialog opens without one
        ' preselected.
        If Not Me.cboGroup.Value Is Nothing AndAlso Me.cboGroup.Value <> "-1" Then
            group = Me.cboGroup.Value
        End If
        res = frm.ShowDialog(False, 2, Me, group, "")
        ' A non-empty result is the new product's s_ID. The list is reloaded, and the matching row
        ' is selected and activated so it can be added at once.
        If res <> "" Then
            Call LoadProduct()
            For i As Integer = 0 To Me.GridProduct.Rows.Count - 1
                If Me.GridProduct.Rows(i).Cells("s_ID").Value = res Then
                    Me.GridProduct.Rows(i).Selected = True
                    Me.GridProduct.Rows(i).Activated = True
                    Exit Sub
                End If
            Next
        End If
    End Sub

    Private Sub T_View_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_View.Click
        Dim frm As FrmNewProduct
        Dim mrow As UltraGridRow

        mrow = Me.GridProduct.ActiveRow
        If mrow Is Nothing OrElse mrow.Index = -1 Then Return
        Dim mFuncRight As MFuncRight
        ' Viewing needs the R right of permission function 10. The dialog opens with Save disabled
        ' and Save & Close hidden, so changes go through its Edit button. A returned s_ID triggers
        ' a reload and reselection as in T_AddNew_Click.
        mFuncRight = getPermitFunc(m_UIDLogin, 10)
        If mFuncRight.R = False Then
            ShowMsgMultiLang("Người dùng không được cấp quyền xem hàng hóa!", 319)
            Exit Sub
        End If
        frm = New FrmNewProduct
        Call frm.LoadInfo(mrow.Cells("s_ID").Value)
        frm.tbManager.Tools.Item("btnSaveClose").SharedProps.Visible = False
        frm.tbManager.Tools.Item("btnSave").SharedProps.Enabled = False
        frm.tbManager.Tools.Item("btnEdit").SharedProps.Visible = True
        Dim s_ID As String
        s_ID = frm.ShowDialog(True)
        If s_ID <> "" Then
            Call LoadProduct()
            For i As Integer = 0 To Me.GridProduct.Rows.Count - 1
                If Me.GridProduct.Rows(i).Cells("s_ID").Value = s_ID Then
                    Me.GridProduct.Rows(i).Selected = True
                    Me.GridProduct.Rows(i).Activated = True
                    Exit Sub
                End If
            Next
        End If
    End Sub

    Private Sub GridProduct_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridProduct.MouseDown
        Dim uiElem As UIElement
        Dim srow As UltraGridRow
        Dim p As Point
        ' Only a right click opens the context menu. Add New is always offered, while View stays
        ' enabled only when the click lands on a data row that is already the active row.
        If e.Button <> Windows.Forms.MouseButtons.Right Then Exit Sub
        Me.T_AddNew.Visible = True
        Me.T_View.Visible = True
        Me.T_View.Enabled = True
        ' Hit-tests the click point to find which grid row, if any, lies under the mouse.
        uiElem = Me.GridProduct.DisplayLayout.UIElement.ElementFromPoint(New Point(e.X, e.Y))
        srow = CType(uiElem.GetContext(GetType(UltraGridRow)), UltraGridRow)
        If srow Is Nothing OrElse srow.Index = -1 OrElse Not srow.IsDataRow OrElse Not srow.IsActiveRow Then
            Me.T_View.Enabled = False
        Else
            srow.Activated = True
            srow.Selected = True
        End If
        p = New Point(e.X, e.Y)
        ctMenuProduct.Show(Me.GridProduct, p)
    End Sub

End Class
