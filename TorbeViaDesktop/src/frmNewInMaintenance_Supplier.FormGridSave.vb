' A form for entering or editing one maintenance intake record, made of header controls and a
' detail grid bound to a list of MPr_InMaintenance_Supplier_Detail. The ShowDialog overload shows
' the form modally and returns sSelect, which SaveData fills after a successful save. On Load,
' defaults are set up only while txtSID is empty, so a form already filled by LoadInfo keeps its
' values. GridProduct lists the products of the group chosen in cboGroup, and double-clicking a
' row there calls AddMultiProduct; edits in the detail grid are validated per cell and re-run
' SubTotal. SaveData runs CheckOk, SubTotal, SetInfo and then b.UPDATEDB, in that order, and logs
' an event when the save succeeds.
Partial Public Class frmNewInMaintenance_Supplier
    Inherits System.Windows.Forms.Form

#Region "Private Sub"
    ''' <summary>
    ''' Each message arriving through the _errorRaise event is shown to the user under the shared
    ''' caption m_MsgCaption.
    ''' </summary>
    Private Sub b__errorRaise(ByVal messege As System.String) Handles b._errorRaise
        ShowMsg(messege, m_MsgCaption)
    End Sub
#End Region

#Region "Class Events"
    ''' <summary>
    ''' Stores f_Edit in fEdit before the modal loop starts, blocks until the form closes, and then
    ''' returns sSelect; if no save succeeded during the dialog, the caller gets whatever sSelect
    ''' already held.
    ''' </summary>
    Public Overloads Function ShowDialog(ByVal f_Edit As Boolean) As String
        fEdit = f_Edit
        Me.ShowDialog()
        Return sSelect
    End Function

    Private Sub frmNewInMaintenance_Supplier_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If GRID.Rows.Count > 0 Then

        End If
    End Sub

    ''' <summary>
    ''' The default branch runs only when txtSID is empty. The date must be set before getNumberID
    ''' because the number is generated from dtDaymonth.Value. fPageLoad is raised last, after all
    ''' the initial bindings are done.
    ''' </summary>
    Private Sub frmNewInMaintenance_Supplier_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetInfoTitle(Me, "")
        AddHandler grid.KeyDown, AddressOf GridKeyDown2
        If txtSID.Text = "" Then
            dtDaymonth.Value = ngayserver()
            cboState.SelectedIndex = 0
            getNumberID()
            LoadCombo()

            ' An empty typed list gives the detail grid its columns, and SetInfo later casts this
            ' same DataSource back to IList.
            grid.DataSource = New List(Of Model.MPr_InMaintenance_Supplier_Detail)
        End If
        fPageLoad = True
    End Sub

    ''' <summary>
    ''' Copies s_Product_ID of the newly activated product row into txtBarcode; a missing row, or
    ''' one with index -1, is ignored.
    ''' </summary>
    Private Sub GridProduct_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridProduct.AfterRowActivate
        Dim A_ActiveRow As Infragistics.Win.UltraWinGrid.UltraGridRow
        A_ActiveRow = GridProduct.ActiveRow
        If A_ActiveRow Is Nothing Then Exit Sub
        If A_ActiveRow.Index = -1 Then Exit Sub
        txtBarcode.Text = A_ActiveRow.Cells("s_Product_ID").Value
    End Sub

    ''' <summary>
    ''' The fGridProduct flag limits formatting to the first InitializeLayout, so later rebinding by
    ''' LoadProduct does not reformat the grid.
    ''' </summary>
    Private Sub GridProduct_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridProduct.InitializeLayout
        If fGridProduct = True Then Exit Sub
        fGridProduct = True
        clsuf.FormatGridFromDB(Me.Name, GridProduct, m_Lang)
        GridProduct.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
    End Sub

    ''' <summary>
    ''' Hit-tests the mouse point to find the row under the cursor. The optional ByRef flag lets
    ''' DoubleClick reuse this test: it becomes True when the point is not over the active data row,
    ''' and otherwise that row is activated and selected.
    ''' </summary>
    Private Sub GridProduct_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs, Optional ByRef CheckExpandMask As Boolean = False) Handles GridProduct.MouseDown
        Dim myUIE As Infragistics.Win.UltraWinGrid.UltraGridUIElement = GridProduct.DisplayLayout.UIElement
        Dim UiElement As Infragistics.Win.UIElement = myUIE.ElementFromPoint(New System.Drawing.Point(e.X, e.Y))
        Dim Row As Infragistics.Win.UltraWinGrid.UltraGridRow = CType(UiElement.GetContext(GetType(Infragistics.Win.UltraWinGrid.UltraGridRow)), Infragistics.Win.UltraWinGrid.UltraGridRow)

        ' For example, a point over a header or empty space gives Nothing or a non-data row, so
        ' the flag is set and nothing is selected.
        If Row Is Nothing OrElse Row.Index = -1 OrElse Not Row.IsDataRow OrElse Not Row.IsActiveRow Then
            CheckExpandMask = True
        Else
            Row.Activated = True
            Row.Selected = True
        End If
    End Sub

    ''' <summary>
    ''' Products are added only when there is a valid active row and the hit test confirms the click
    ''' landed on it, so double-clicking a header or an empty area adds nothing.
    ''' </summary>
    Private Sub GridProduct_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridProduct.DoubleClick
        Dim A_ActiveRow As Infragistics.Win.UltraWinGrid.UltraGridRow
        A_ActiveRow = GridProduct.ActiveRow
        If A_ActiveRow Is Nothing Then Exit Sub
        If A_ActiveRow.Index = -1 Then Exit Sub

        Dim CheckMask As Boolean = False
        GridProduct_MouseDown(sender, e, CheckMask)
        If CheckMask Then Exit Sub
        AddMultiProduct()

    End Sub

    ''' <summary>
    ''' After a delete, the first remaining row is selected and SubTotal recomputes the total from
    ''' the rows that are left.
    ''' </summary>
    Private Sub grid_AfterRowsDeleted(ByVal sender As Object, ByVal e As System.EventArgs) Handles grid.AfterRowsDeleted
        Dim n As Double = 0
        If GRID.Rows.Count > 0 Then
            For i As Integer = 0 To GRID.Rows.Count - 1
                n += GRID.Rows(i).Cells("Qty").Value
            Next
            GRID.Rows(0).Selected = True
        End If
        SubTotal()
    End Sub

    Private Sub grid_BeforeRowsDeleted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles grid.BeforeRowsDeleted
        ' Turns off the grid's own confirmation prompt so selected rows are deleted immediately.
        e.DisplayPromptMsg = False
    End Sub
    Private Sub grid_AfterCellUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles grid.AfterCellUpdate
        ' Every committed cell update re-runs SubTotal, so the total follows each edit.
        SubTotal()
    End Sub

    ''' <summary>
    ''' Runs on each edit keystroke and replaces bad text: a non-numeric or negative Qty becomes 1,
    ''' and the same for Price becomes 0. Empty text is left alone. For example, typing "-3" in Qty
    ''' sets it to 1, and "abc" in Price sets it to 0.
    ''' </summary>
    Private Sub grid_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles grid.CellChange
        Dim A_ActiveRow As Infragistics.Win.UltraWinGrid.UltraGridRow
        A_ActiveRow = GRID.ActiveRow
        If A_ActiveRow Is Nothing Then Exit Sub
        If A_ActiveRow.Index = -1 Then Exit Sub

        Select Case GRID.ActiveCell.Column.Key
            Case "Qty"
                If e.Cell.Text <> "" Then
                    If Not IsNumeric(e.Cell.Text) Then
                        e.Cell.Value = 1
                    ElseIf e.Cell.Text < 0 Then
                        e.Cell.Value = 1
                    End If
                End If

            Case "Price"
                If e.Cell.Text <> "" Then
                    If Not IsNumeric(e.Cell.Text) Then
                        e.Cell.Value = 0
                    ElseIf e.Cell.Text < 0 Then
                        e.Cell.Value = 0
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Fires when typed text cannot be stored in the column's type. The grid's default error is
    ''' suppressed; non-string columns show message 318 and restore the original value, while string
    ''' columns are simply cleared.
    ''' </summary>
    Private Sub grid_CellDataError(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellDataErrorEventArgs) Handles grid.CellDataError
        Dim A_ActiveRow As Infragistics.Win.UltraWinGrid.UltraGridRow
        A_ActiveRow = GRID.ActiveRow
        If A_ActiveRow Is Nothing OrElse A_ActiveRow.Index = -1 Then Exit Sub
        Dim clName As String = GRID.ActiveCell.Column.Key
        Dim _DataType As String = Me.GRID.DisplayLayout.Bands(0).Columns(clName).DataType.ToString
        e.RaiseErrorEvent = False
        If _DataType <> "System.String" Then
            ShowMsgMultiLang("Dữ liệu không hợp lệ !", 318)
            e.RestoreOriginalValue = True
        Else
            GRID.ActiveCell.Value = ""
        End If
    End Sub

    ''' <summary>
    ''' Makes ProCode and ProName editable on click, lets the Unit column edit through the GridUnit
    ''' drop-down, and allows row deletion. FormatGridFromDB runs last, after these settings.
    ''' </summary>
    Private Sub grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles grid.InitializeLayout
        If fGrid = True Then Exit Sub
        fGrid = False
        e.Layout.Bands(0).Columns("ProCode").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.Edit
        e.Layout.Bands(0).Columns("ProName").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.Edit
        e.Layout.Bands(0).Columns("Unit").ValueList = GridUnit

        e.Layout.Bands(0).Columns("Unit").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownValidate
        e.Layout.Bands(0).Override.RowSelectorWidth = 20
        grid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.True
        grid.DisplayLayout.Override.RowAppearance.BorderColor = System.Drawing.Color.CornflowerBlue
        grid.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor

        clsuf.FormatGridFromDB(Me.Name, grid, m_Lang)
    End Sub

    Private Sub grid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grid.KeyDown
        ' Ctrl+Z opens the column-format dialog for this grid, keyed by the form name and m_Lang.
        If e.Control And e.KeyCode = Keys.Z Then
            Dim frm As New Ulti.FrmFormatUltraGrid(Me.Name, grid, m_Lang)
            frm.ShowDialog()
        Else

        End If
    End Sub

    ''' <summary>
    ''' Just before the unit list opens, GridUnit is rebound using cboGroup.Value and the active
    ''' detail row's ProductId. Without an active data row or a group value, the previous list stays
    ''' in place.
    ''' </summary>
    Private Sub GridUnit_BeforeDropDown(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GridUnit.BeforeDropDown
        Dim A_ActiveRow As Infragistics.Win.UltraWinGrid.UltraGridRow
        A_ActiveRow = GRID.ActiveRow
        If A_ActiveRow Is Nothing OrElse A_ActiveRow.Index = -1 Then Exit Sub
        If cboGroup.Value Is Nothing Then Exit Sub
        GridUnit.DataSource = bp.getListUnitSale("", cboGroup.Value, A_ActiveRow.Cells("ProductId").Value)
    End Sub

    ''' <summary>
    ''' Runs once, guarded by fGridUnit: it hides every column, then shows only s_Unit in position 0
    ''' and f_ConvertedQuantity, right-aligned, in position 1, with captions taken from the language
    ''' variables.
    ''' </summary>
    Private Sub GridUnit_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridUnit.InitializeLayout
        If fGridUnit Then Exit Sub
        fGridUnit = True
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Dim VisiblePos As Integer = 0
        e.Layout.Bands(0).Columns("s_Unit").Hidden = False
        e.Layout.Bands(0).Columns("s_Unit").Header.VisiblePosition = VisiblePos
        e.Layout.Bands(0).Columns("s_Unit").Header.Caption = m_LangUnit

        VisiblePos += 1
        e.Layout.Bands(0).Columns("f_ConvertedQuantity").Hidden = False
        e.Layout.Bands(0).Columns("f_ConvertedQuantity").Header.VisiblePosition = VisiblePos
        e.Layout.Bands(0).Columns("f_ConvertedQuantity").Header.Caption = m_LangUnitExchange
        e.Layout.Bands(0).Columns("f_ConvertedQuantity").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

    End Sub
#End Region

#Region "Private Sub"
    ''' <summary>
    ''' The number is requested for type _BHBT on the selected date; element 0 goes to txtNumID and
    ''' element 1 to txtDateID, and SetInfo later joins the two with "-".
    ''' </summary>
    Private Sub getNumberID()
        Dim tt() As String = clsp.getNumberID(BLL.BPublic.TypeNumber._BHBT, dtDaymonth.Value)
        txtNumID.Text = tt(0)
        txtDateID.Text = tt(1)
    End Sub

    ''' <summary>
    ''' Resets the form for a new entry. The date is set before the number because the number
    ''' depends on it, and txtSID is cleared so the next SaveData treats the record as new.
    ''' </summary>
    Private Sub ClearInfo()
        dtDaymonth.Value = ngayserver()
        getNumberID()

        txtSID.Text = ""
        cboState.SelectedIndex = 0
        txtTotal.Text = "0"
        grid.DataSource = New List(Of Model.MPr_InMaintenance_Supplier_Detail)
        txtBarcode.Focus()
    End Sub


    ''' <summary>
    ''' Binds the object combo with s_ID as the value and s_Name as the text, and activates the
    ''' first row when there is one.
    ''' </summary>
    Private Sub LoadObject()
        Dim bO As New BLL.BObject
        Dim dt As DataTable = bO.getList(False, False)
        cboObject.ValueMember = "s_ID"
        cboObject.DisplayMember = "s_Name"
        cboObject.DataSource = dt
        If cboObject.Rows.Count > 0 Then
            cboObject.Rows(0).Activate()
        End If
    End Sub

    ''' <summary>
    ''' Does nothing without a group value; the prepended all-groups row passes an empty s_ID.
    ''' </summary>
    Private Sub LoadProduct()
        If cboGroup.Value Is Nothing Then Exit Sub
        GridProduct.DataSource = DanhSachHangHoa(cboGroup.Value, OptionAddOrNew.None, "", False, False, "", False, False, False)
    End Sub

    ''' <summary>
    ''' Fills the object, employee and group combos in turn, then loads products only after a group
    ''' row is active, so GridProduct matches the selection.
    ''' </summary>
    Sub LoadCombo()
        LoadObject()

        Dim bEmp As BLL.BEmployees = New BLL.BEmployees
        Dim dt1 As DataTable = bEmp.getList(False)

        cboEmpReceice.ValueMember = "s_ID"
        cboEmpReceice.DisplayMember = "s_Name"
        cboEmpReceice.DataSource = dt1
        If cboEmpReceice.Rows.Count > 0 Then
            cboEmpReceice.Rows(0).Activate()
        End If

        Dim bg As New BLL.BProductGroup
        Dim dtg As DataTable = bg.getList()
        If Not IsNothing(dtg) Then
            ' The extra row, with an empty s_ID and the m_SelectAll caption, is inserted at index
            ' 0 so it becomes the default selection.
            Dim r As DataRow = dtg.NewRow
            r("s_ID") = ""
            r("s_Name") = m_SelectAll
            dtg.Rows.InsertAt(r, 0)
        End If
        cboGroup.ValueMember = "s_ID"
        cboGroup.DisplayMember = "s_Name"
        cboGroup.DataSource = dtg
        cboGroup.Rows(0).Activate()
        LoadProduct()
    End Sub

    ''' <summary>
    ''' Fills the form only when the returned model has a non-empty s_ID. It hides btnSaveClose, and
    ''' it loads the combos before setting their values so those values match bound rows.
    ''' </summary>
    Sub LoadInfo(ByVal id As String)
        Dim info As Model.M_InMaintenance_Supplier = Me.b.getInfo(id, False)
        If info.s_ID <> "" Then
            tbManager.Tools("btnSaveClose").SharedProps.Visible = False
            LoadCombo()
            txtSID.Text = info.s_ID
            ' NumberId is split on '-', and only a result of exactly two parts fills the fields:
            ' "A-B" gives "A" and "B", while "A-B-C" leaves both boxes unchanged.
            Dim tt() As String = info.NumberId.Split("-"c)
            If tt.Length = 2 Then
                txtNumID.Text = tt(0).ToString
                txtDateID.Text = tt(1).ToString
            End If

            dtDaymonth.Value = info.DayMonth

            cboObject.Value = info.ObjectId

            cboEmpReceice.Value = info.EmpId_Receive

            cboState.SelectedIndex = info.iState
            txtNote.Text = info.Note
            txtCreator.Text = info.UCreate
            ' A year of 1900 is treated as "no date", which leaves the box blank; otherwise a
            ' 12-hour time with AM/PM is shown.
            If info.dtCreate.Year <> 1900 Then txtDateCreate.Text = info.dtCreate.ToString("dd/MM/yyyy hh:mm tt")
            txtEditor.Text = info.UEdit
            If info.dtEdit.Year <> 1900 Then txtDateEdit.Text = info.dtEdit.ToString("dd/MM/yyyy hh:mm tt")

            grid.DataSource = info.arrDetail

            SubTotal()
            ' SubTotal runs first, but txtTotal is then overwritten with the stored Total,
            ' formatted by m_strFormatCur.
            txtTotal.Text = Format(info.Total, m_strFormatCur)
        End If
    End Sub

    ''' <summary>
    ''' Checks run in order, and the first failure shows a message, focuses the control at fault and
    ''' returns False. A duplicate number does not fail the check; it only regenerates the number.
    ''' </summary>
    Function CheckOk() As Boolean
        If txtNumID.Text = "" Then
            ShowMsgMultiLang("Chưa nhập đầy đủ thông tin số phiếu !", 304)
            txtNumID.Focus()
            Return False
        End If
        If txtDateID.Text = "" Then
            ShowMsgMultiLang("Chưa nhập đầy đủ thông tin số phiếu !", 304)
            txtDateID.Focus()
            Return False
        End If
        ' The duplicate test uses the trimmed number joined with the date part and passes txtSID.
        ' If it reports a duplicate, a fresh number is generated and validation continues.
        If b.IsDupplicate(txtNumID.Text.Trim & "-" & txtDateID.Text, txtSID.Text) Then
            getNumberID()
        End If
        If cboObject.Value Is Nothing Then
            ShowMsgMultiLang("Chưa chọn đối tượng khách hàng !", 307)
            cboObject.Focus()
            Return False
        End If
        If cboEmpReceice.Value Is Nothing Then
            ShowMsgMultiLang("Chưa chọn nhân viên tiếp nhận.", 308)
            cboEmpReceice.Focus()
            Return False
        End If

        ' At least one detail row is required.
        If grid.Rows.Count = 0 Then
            ShowMsgMultiLang("Chưa chọn hàng", 309)
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Builds the model from the controls; NumberId is the reverse of the split done in LoadInfo.
    ''' Total is parsed with CDbl, so txtTotal must hold numeric text, which is why SaveData calls
    ''' SubTotal first.
    ''' </summary>
    Private Function SetInfo() As Model.M_InMaintenance_Supplier
        Dim inf As New Model.M_InMaintenance_Supplier

        inf.Machinhanh = m_Machinhanh

        inf.s_ID = txtSID.Text
        inf.NumberId = txtNumID.Text & "-" & txtDateID.Text
        inf.ObjectId = CStr(cboObject.Value)
        inf.DayMonth = dtDaymonth.Value

        inf.EmpId_Receive = CStr(cboEmpReceice.Value)

        inf.iState = cboState.SelectedIndex
        inf.Note = txtNote.Text
        inf.Total = CDbl(txtTotal.Text)
        inf.arrDetail = CType(grid.DataSource, IList(Of Model.MPr_InMaintenance_Supplier_Detail))
        ' EmpId_Repair and DatePay come from the first detail row only. isFree becomes True as
        ' soon as any row has tinhphi set, and the loop stops at that row.
        If inf.arrDetail.Count > 0 Then

            inf.EmpId_Repair = inf.arrDetail.Item(0).nhanviensua
            inf.DatePay = inf.arrDetail.Item(0).ngaytra
            For i As Integer = 0 To inf.arrDetail.Count - 1
                If inf.arrDetail.Item(i).tinhphi Then
                    inf.isFree = True
                    Exit For
                End If
            Next
        End If

        Return inf
    End Function

    ''' <summary>
    ''' Returns True only when validation passes and b.UPDATEDB reports success. The log text
    ''' depends on whether s_ID is blank, and on success UpdateEvent records it under
    ''' ImportGuarantee and sSelect is set for ShowDialog to return.
    ''' </summary>
    Private Function SaveData() As Boolean
        If CheckOk() Then
            SubTotal()
            Dim ff As Model.M_InMaintenance_Supplier = SetInfo()

            Dim msg As String = ""
            If ff.s_ID = "" Then
                msg = "Thêm mới phiếu tiếp nhận BH-BT số '" & ff.NumberId & "'"
            Else
                msg = "Hiệu chỉnh phiếu tiếp nhận BH-BT số '" & ff.NumberId & "'"
            End If

            If b.UPDATEDB(ff) Then
                UpdateEvent(m_UIDLogin, msg, TypeEvents.ImportGuarantee, "", "")
                sSelect = ff.s_ID
                Return True
            Else
                ShowMsg(m_SaveDataError, m_MsgCaption)
            End If
        End If
        Return False
    End Function
#End Region
End Class
