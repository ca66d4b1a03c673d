' Runs the entry form for maintenance intake records: it loads defaults, applies user permissions
' and drives an editable detail grid plus a product lookup grid. Error events raised by four
' business objects all end up in one message box. In the detail grid, typing in the nhanviensua
' column filters the GridEmp dropdown, and Enter copies the chosen name into the cell. Arrow keys
' and Enter move between cells and open dropdowns as needed. The flags fKeyUpDown, fGrid and
' fGridProduct are shared between handlers: one makes CellChange skip filtering, the other two
' make the layout setup run only once.
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports TorbeVia.Ulti
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid
Partial Public Class frmNewInMaintenance
    Inherits System.Windows.Forms.Form
#Region "Declare"
#End Region


#Region "Event"
    ''' <summary>
    ''' One handler serves the _errorRaise event of bo, b, clsp and bPro, so any of them shows its
    ''' message under the form's caption.
    ''' </summary>
    Private Sub b__errorRaise(ByVal messege As String) Handles bo._errorRaise, b._errorRaise, clsp._errorRaise, bPro._errorRaise
        ShowMsg(messege, m_MsgCaption)
    End Sub
#End Region

#Region "Security"
    '''***************************************************************************
    ''' <Description>
    ''' Returns the user's permission for this function
    ''' </Description>
    ''' <Return>None</Return>
    ''' <Remark>None</Remark>
    '''***************************************************************************
    Private Sub Security()
        ' Asks for the logged-in user's rights on function 161. The U, A and D fields of the
        ' result are copied into f_SecE, f_SecA and f_SecD.
        Dim ret As MFuncRight = getPermitFunc(m_UIDLogin, 161)

        'Get the permissions for this function
        f_SecE = ret.U
        f_SecA = ret.A
        f_SecD = ret.D
    End Sub
#End Region

#Region "Initialize"
    ''' <summary>
    ''' Sets fEdit before the form opens so the load and other handlers see it. The modal call
    ''' blocks until the form closes, then returns whatever sSelect holds at that point.
    ''' </summary>
    Public Overloads Function ShowDialog(ByVal f_Edit As Boolean) As String
        fEdit = f_Edit
        Me.ShowDialog()
        Return sSelect
    End Function
#End Region

#Region "FormOpen, FormClose"
    '''***************************************************************************
    ''' <Description>
    ''' Close the form
    ''' </Description>
    ''' <Return>None</Return>
    ''' <Remark>None</Remark>
    '''***************************************************************************
    Private Sub frmNewInMaintenance_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub

    Private Sub frmNewInMaintenance_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    '''***************************************************************************
    ''' <Description>
    ''' When form loads
    ''' </Description>
    ''' <Return>None</Return>
    ''' <Remark>None</Remark>
    '''***************************************************************************
    Private Sub frmNewInMaintenance_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetInfoTitle(Me, "")
        ' Defaults are set only when txtSID is empty. Otherwise the fields keep their current
        ' values, while Security and fPageLoad still run in both cases.
        If txtSID.Text = "" Then
            dtDaymonth.Value = ngayserver()
            cboState.SelectedIndex = 0
            getNumberID()
            LoadCombo()

            ' Binding an empty typed list gives the grid the columns of MPr_InMaintenance_Detail
            ' with no rows, so grid_InitializeLayout can find columns such as Total, Unit and
            ' nhanviensua by key.
            Dim x As New List(Of MPr_InMaintenance_Detail)
            grid.DataSource = x
        End If

        Security()
        fPageLoad = True
    End Sub
#End Region


#Region "gridProduct"

    Private Sub GridProduct_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridProduct.AfterRowActivate
        Dim i As UltraGridRow
        i = GridProduct.ActiveRow
        ' Skips the case where no row is active or the active row has index -1. Otherwise the
        ' row's s_Product_ID is copied into txtBarcode.
        If i Is Nothing Then Exit Sub
        If i.Index = -1 Then Exit Sub
        txtBarcode.Text = i.Cells("s_Product_ID").Value
    End Sub

    Private Sub GridProduct_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridProduct.InitializeLayout
        ' The first layout event sets fGridProduct, so any later InitializeLayout on this grid
        ' returns without formatting it again.
        If fGridProduct = True Then Exit Sub
        fGridProduct = True

        clsuf.FormatGridFromDB(Me.Name, GridProduct, m_Lang)
        GridProduct.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
    End Sub
#End Region

#Region "grid"
 
    Private Sub grid_AfterRowsDeleted(ByVal sender As Object, ByVal e As System.EventArgs) Handles grid.AfterRowsDeleted
        Dim Total As Double = 0
        ' When the last row is deleted the selection step is skipped, but SubTotal still runs so
        ' totals drop to the empty state.
        If grid.Rows.Count > 0 Then
            For i As Integer = 0 To grid.Rows.Count - 1
                Total += grid.Rows(i).Cells("Qty").Value
            Next
            ' The first remaining row is selected after each delete, whichever rows were removed.
            grid.Rows(0).Selected = True
        End If
        SubTotal()
    End Sub

    Private Sub grid_BeforeRowsDeleted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles grid.BeforeRowsDeleted
        ' Turns off the grid's own confirmation prompt, so the selected rows are deleted without
        ' asking.
        e.DisplayPromptMsg = False
    End Sub

    Private Sub grid_AfterCellUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles grid.AfterCellUpdate
        ' Every committed cell edit recalculates totals through SubTotal.
        SubTotal()
    End Sub

    Private Sub Grid_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles grid.CellChange
        Dim i As UltraGridRow
        Dim i_Column As String = ""

        i = grid.ActiveRow
        If i Is Nothing Then Exit Sub
        If i.Index = -1 Then Exit Sub
        ' fKeyUpDown is set when Up/Down is pressed in a dropdown column. Returning here stops a
        ' second filtering pass while the user is moving through the list.
        If fKeyUpDown = True Then Exit Sub

        Dim context As String = ""
        If grid.ActiveCell IsNot Nothing Then
            i_Column = grid.ActiveCell.Column.Key
            context = grid.ActiveCell.Text
        End If

        If i_Column = "DVSC" Then

        ElseIf i_Column = "nhanviensua" Then
            DropDownColumn()
            Dim dt As DataTable
            dt = GridEmp.DataSource
            If dt IsNot Nothing Then
                ' Filters GridEmp's rows to names containing the typed text. For example, typing
                ' an gives s_Name like '%an%'. Single quotes are doubled so a name with an
                ' apostrophe stays inside the filter literal.
                dt.DefaultView.RowFilter = "s_Name like '%" & ReplaceSpecialCharacter(context).Replace("'", "''") & "%'"
            End If
        End If
    End Sub

    ' Mở dropdown để chọn 
    Private Sub DropDownColumn()
        ' Drops the list down only if the active column has a ValueList and it is not already
        ' open. Setting SelStart to SelLength then moves the caret to the end when the whole text
        ' was selected. Any exception is shown in a message box.
        Try
            Dim i_Column As String = ""
            If grid.ActiveCell IsNot Nothing Then
                i_Column = grid.ActiveCell.Column.Key
            End If

            If i_Column <> "" Then
                If grid.DisplayLayout.Bands(0).Columns(i_Column).ValueList IsNot Nothing Then
                    If grid.DisplayLayout.Bands(0).Columns(i_Column).ValueList.IsDroppedDown = False Then
                        grid.PerformAction(UltraGridAction.DropDown)
                        grid.ActiveCell.SelStart = grid.ActiveCell.SelLength
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub grid_CellDataError(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellDataErrorEventArgs) Handles grid.CellDataError
        Dim i As UltraGridRow
        i = grid.ActiveRow
        If i Is Nothing Then Exit Sub
        If i.Index = -1 Then Exit Sub

        ' grid.ActiveCell is used here without a null check; only the active row was checked
        ' above.
        Dim Key_Column As String = grid.ActiveCell.Column.Key
        Dim DataType As String = grid.DisplayLayout.Bands(0).Columns(Key_Column).DataType.ToString

        ' Stops the grid's own error dialog. A non-string column shows the form's message and
        ' restores the old value, while a string column just clears the cell.
        e.RaiseErrorEvent = False
        If DataType <> "System.String" Then
            ShowMsgMultiLang("Dữ liệu không hợp lệ !", 318)
            e.RestoreOriginalValue = True
        Else
            grid.ActiveCell.Value = ""
        End If
    End Sub

    Private Sub grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles grid.InitializeLayout
        ' fGrid works the opposite way to fGridProduct: True means the layout is still pending. It
        ' is cleared on the first run so the formatting is applied once.
        If fGrid = False Then
        Else
            fGrid = False
            e.Layout.Bands(0).Columns("Total").Hidden = False
            e.Layout.Bands(0).Columns("Total").Header.Caption = "Tổng tiền"
            ' Adds thousands separators and up to two decimals: 1234567.5 shows as 1,234,567.5 and
            ' 20 shows as 20.
            e.Layout.Bands(0).Columns("Total").Format = "#,##0.##"

            clsuf.FormatGridFromDB(Me.Name, grid, m_Lang)

            e.Layout.Bands(0).Override.RowSelectorWidth = 20
            grid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.True
            grid.DisplayLayout.Override.RowAppearance.BorderColor = System.Drawing.Color.CornflowerBlue
            e.Layout.Bands(0).Columns("ProCode").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
            e.Layout.Bands(0).Columns("ProName").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText

            e.Layout.Bands(0).Columns("Unit").ValueList = GridUnit
            ' DropDownList restricts Unit to the values in GridUnit, so free text cannot be typed.
            e.Layout.Bands(0).Columns("Unit").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList

            e.Layout.Bands(0).Columns("DVSC").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Button
            e.Layout.Bands(0).Columns("DVSC").ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always

            e.Layout.Bands(0).Columns("nhanviensua").ValueList = GridEmp
            ' Turning AutoEdit off stops the value list from completing typed text, so
            ' Grid_CellChange sees exactly what was typed and filters on it.
            e.Layout.Bands(0).Columns("nhanviensua").AutoEdit = False
            Dim w As Integer = 0
            w = e.Layout.Bands(0).Columns("nhanviensua").Width
            ' The dropdown and its s_Name column are sized to the grid column's width. The inner
            ' column is only set if GridEmp already has data, since its columns exist only after
            ' binding.
            GridEmp.Width = w
            If GridEmp.DataSource IsNot Nothing Then
                GridEmp.DisplayLayout.Bands(0).Columns("s_Name").Width = w
            End If

            grid.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor

        End If
    End Sub


    Private Sub Grid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grid.KeyDown
        Try
            ' Ctrl+Z opens the saved-layout formatter for whichever grid raised the event,
            ' disposes it when closed and skips all other key handling.
            If (e.Control AndAlso e.KeyCode = Keys.Z) Then
                Dim form As New FrmFormatUltraGrid(Me.Name, DirectCast(sender, UltraGrid), m_Lang)
                form.ShowDialog()
                form.Dispose()
                Exit Sub
            End If

            Dim i As UltraGridRow
            Dim i_Column As String = ""
            Dim context As String = ""

            i = grid.ActiveRow
            If i Is Nothing Then Exit Sub
            If i.Index = -1 Then Exit Sub

            If grid.ActiveCell IsNot Nothing Then
                i_Column = grid.ActiveCell.Column.Key
                context = grid.ActiveCell.Text
            End If
            ' Cleared on every key press, so it stays True only after an Up/Down that opened a
            ' dropdown.
            fKeyUpDown = False

            Select Case e.KeyCode
                Case Keys.Enter
                    ' When Enter is pressed in nhanviensua with text, the name comes from
                    ' GridEmp's active row, or else from the first filtered row. For example,
                    ' typing an with rows left but none active picks the first match. An empty
                    ' cell keeps its value and focus just moves on.
                    If context <> "" AndAlso i_Column = "nhanviensua" Then
                        'In case of "" click enter skip next row
                        Dim UgridRow As UltraGridRow = GridEmp.ActiveRow
                        If UgridRow Is Nothing AndAlso GridEmp.Rows.Count > 0 Then
                            'In case select one value
                            UgridRow = GridEmp.Rows(0)
                        End If
                        If UgridRow IsNot Nothing Then
                            i.Cells("nhanviensua").Value = UgridRow.Cells("s_Name").Value.ToString
                        End If
                    End If

                    ' NextCell reports whether the focus moved. Only then is edit mode left and,
                    ' when the new cell is nhanviensua, its list opened. Handled stops the grid
                    ' from acting on Enter a second time.
                    Dim kt As Boolean = grid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.NextCell)
                    If kt = True Then
                        grid.PerformAction(UltraGridAction.ExitEditMode)
                        i_Column = grid.ActiveCell.Column.Key
                        If i_Column = "nhanviensua" Then
                            DropDownColumn()
                        End If
                    End If
                    e.Handled = True

                Case Keys.Delete

                Case Keys.Right 'Right Arrow Key
                    ' Left and Right only move between cells outside DVSC and nhanviensua. In
                    ' those two columns the keys are not handled here and fall to the grid's
                    ' default behaviour.
                    If i_Column <> "DVSC" AndAlso i_Column <> "nhanviensua" Then

                        Dim kt As Boolean = grid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.NextCell)
                        If kt = True Then
                            grid.PerformAction(UltraGridAction.ExitEditMode)
                            i_Column = grid.ActiveCell.Column.Key
                            If i_Column = "DVSC" OrElse i_Column = "nhanviensua" Then
                                DropDownColumn()
                            End If
                        End If
                        e.Handled = True
                    End If
                Case Keys.Left 'Left Arrow Key
                    If i_Column <> "DVSC" AndAlso i_Column <> "nhanviensua" Then

                        Dim kt As Boolean = grid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.PrevCell)
                        If kt = True Then
                            grid.PerformAction(UltraGridAction.ExitEditMode)
                            i_Column = grid.ActiveCell.Column.Key
                            If i_Column = "DVSC" OrElse i_Column = "nhanviensua" Then
                                DropDownColumn()
                            End If
                        End If
                        e.Handled = True
                    End If
                Case Keys.Up 'Up Arrow Key
                    ' Up and Down move to the cell above or below in ordinary columns. In DVSC or
                    ' nhanviensua they open the dropdown and set fKeyUpDown so the CellChange that
                    ' follows does not refilter.
                    If i_Column <> "DVSC" AndAlso i_Column <> "nhanviensua" Then
                        Dim kt As Boolean = grid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.AboveCell)
                        If kt = True Then
                            grid.PerformAction(UltraGridAction.ExitEditMode)
                        End If
                        e.Handled = True
                    Else
                        DropDownColumn()
                        fKeyUpDown = True
                    End If
                Case Keys.Down '40 Down Arrow Key
                    If i_Column <> "DVSC" AndAlso i_Column <> "nhanviensua" Then
                        Dim kt As Boolean = grid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.BelowCell)
                        If kt = True Then
                            grid.PerformAction(UltraGridAction.ExitEditMode)
                        End If
                        e.Handled = True
                    Else
                        DropDownColumn()
                        fKeyUpDown = True
                    End If

            End Select

        Catch ex As Exception
            ' Any exception raised while handling a key is reported in a message box instead of
            ' escaping the handler.
            MsgBox(ex.Message)
        End Try
    End Sub
#End Region

End Class
