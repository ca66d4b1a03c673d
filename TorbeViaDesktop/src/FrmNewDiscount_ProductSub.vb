' Edits one supplier's product discount and promotion period: header fields, a supplier, a date
' range and the list of products it covers. GridProduct shows products not yet chosen as a
' DataTable, and Grid shows chosen products as an IList of MPR_Discount_ProductDetail. AddProduct
' and RemoveProduct move rows between the two, so a product sits in only one list. SAVE checks the
' fields, asks the business layer for products already covered, writes the record and logs an
' event. ShowDialog(Boolean) returns the ID of the saved record; when the form is built with an
' ID, Load leaves both grids and the combos empty, so LoadInfo must fill them.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports TorbeVia.Model

Public Class FrmNewDiscount_ProductSub
    Inherits System.Windows.Forms.Form

    Dim fRe As Boolean = False
    Dim dW As Long, dH As Long
    ''' <summary>
    ''' Business object for this record type; WithEvents lets its _errorRaise event reach
    ''' b__errorRaise.
    ''' </summary>
    Private WithEvents b As New TorbeVia.BLL.BDiscount_ProductSub
    ''' <summary>
    ''' Record that SAVE fills from the controls and hands to checkDulicate and UPDATEDB; the same
    ''' instance is reused when btnsave clears the form for another entry.
    ''' </summary>
    Private m As New MLS_Discount_ProductSub
    Private WithEvents bi As New TorbeVia.BLL.BImports
    Dim bObject As New BLL.BObject
    ''' <summary>
    ''' Set only by the ID constructor; any non-empty value makes Load skip filling the combos and
    ''' product lists.
    ''' </summary>
    Dim s_ID As String = ""
    ''' <summary>
    ''' ID of the last successful save, returned by ShowDialog(Boolean); it stays empty when nothing
    ''' was saved.
    ''' </summary>
    Dim sSelect As String = ""
    Dim fEdit As Boolean = False
    ''' <summary>
    ''' False while Change writes formatted values into cells, so those writes do not re-enter
    ''' Grid_AfterCellUpdate and start another Change.
    ''' </summary>
    Dim f_CellUpdate As Boolean = True
    ''' <summary>
    ''' Make each grid's layout formatting run only on its first InitializeLayout, even though
    ''' AddProduct, RemoveProduct and FilterGroup rebind the grids many times.
    ''' </summary>
    Dim fGrid As Boolean = False
    Dim fGridProduct As Boolean = False

    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Call ModMain.ClearMemoryUses()
    End Sub

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub
    ''' <summary>
    ''' Stores the ID only; loading the record is left to LoadInfo.
    ''' </summary>
    Public Sub New(ByVal ID As String)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        s_ID = ID
    End Sub

    ''' <summary>
    ''' Shows the form modally and, after it closes, returns sSelect, which is empty unless SAVE
    ''' succeeded.
    ''' </summary>
    Public Overloads Function ShowDialog(ByVal f_Edit As Boolean) As String
        fEdit = f_Edit
        Me.ShowDialog()
        Return sSelect
    End Function

    ''' <summary>
    ''' Shows error text raised by the business object in a critical message box.
    ''' </summary>
    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise
        MsgBox(messege, MsgBoxStyle.Critical, Nothing)
    End Sub

    Private Sub FrmNewDiscount_ProductSub_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Ctrl+L opens the caption editor for this form's menu, toolbar and controls.
        If e.Control And e.KeyCode = Keys.L Then
            Call FormatLang()
        End If
    End Sub

    Private Sub FrmNewDiscount_ProductSub_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    Private Sub FrmNewDiscount_ProductSub_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call SetInfoTitle(Me, "")
        Call SetLabelStatus()
        ' New-record path: supplier and group combos are filled, every product is offered, and
        ' Grid starts with an empty detail list.
        If s_ID = "" Then
            LoadCombo()
            '****load all product****
            fGridProduct = False
            ' An empty first argument means no group filter; FilterGroup passes the group value in
            ' the same position.
            Dim dt As DataTable = DanhSachHangHoa("", OptionAddOrNew.None, "", False, False, "", False, False, False)
            GridProduct.DataSource = dt
            Dim obj As New MLS_Discount_ProductSub
            ' Binding Grid to the list of a fresh model gives AddProduct an IList it can add
            ' detail items to.
            Grid.DataSource = obj.arrProduct
        End If
        ' Language 1 uses the captions built into the form and the Vietnamese message texts; any
        ' other index translates menu, toolbar and form captions.
        If m_Lang <> 1 Then LoadLang()
    End Sub

    Private Sub LoadCombo()
        cboGroup.DisplayMember = "s_Name"
        cboGroup.ValueMember = "s_ID"
        ' The group combo starts on the value "0".
        cboGroup.DataSource = b.getListGroup
        cboGroup.Value = "0"

        cboObject.DisplayMember = "s_Name"
        cboObject.ValueMember = "s_ID"
        cboObject.DataSource = bObject.GetListOption("", 2, 0)
        If Not cboObject.DataSource Is Nothing Then
            ' With at least two suppliers, the second row becomes active; row 0 is the one
            ' cboObject_InitializeLayout paints LightCyan.
            If cboObject.Rows.Count > 1 Then
                cboObject.Rows(1).Activate()
            End If
        End If
    End Sub

    Public Sub LoadInfo(ByVal ID As String)
        ' If no record is found the method returns at once, leaving the form unchanged.
        Dim obj As MLS_Discount_ProductSub = b.getInfo(ID)
        If obj Is Nothing Then Exit Sub
        ' The combos must be bound before cboObject.Value is set, or the supplier value would have
        ' no row to match.
        LoadCombo()
        txtSID.Text = obj.s_ID
        txtIDSort.Text = obj.i_Ordinal
        txtName.Text = obj.s_Name
        If Not cboObject.DataSource Is Nothing Then
            cboObject.Value = obj.s_ObjectID
        End If
        dtFrom.Value = obj.d_FromDate
        dtTo.Value = obj.d_ToDate
        txtNote.Text = obj.s_Note
        chValid.Checked = obj.b_Valid
        '*****Display********
        Grid.DataSource = obj.arrProduct
        ' Save-and-exit is hidden when editing, so saving goes through btnsave.
        tbManager.Tools("btnsaveandexit").SharedProps.Visible = False

        ' Products already in the record are taken out of the full list so they cannot be added
        ' twice. For example, with 3 detail items and 100 products, GridProduct shows 97 rows.
        ' When the record has no products, GridProduct is not rebound here.
        If obj.arrProduct.Count > 0 Then
            Dim tb As DataTable = DanhSachHangHoa("", OptionAddOrNew.None, "", False, False, "", False, False, False)
            For Each Product As MPR_Discount_ProductDetail In obj.arrProduct
                For i As Integer = 0 To tb.Rows.Count - 1
                    ' Exit For right after RemoveAt stops the scan before the shifted indexes are
                    ' used again; each detail item removes at most one row.
                    If Product.s_Product_ID.Trim.Replace("'", "''") = tb.Rows(i)("s_ID") Then
                        tb.Rows.RemoveAt(i)
                        Exit For
                    End If
                Next
            Next
            GridProduct.DataSource = tb
        End If
    End Sub

    Private Sub LoadLang()
        Call ModMain.clsLang.FormatLang(m_Lang, New ContextMenuStrip() {ctMenu}, Nothing, New UltraToolbarsManager() {tbManager}, Nothing, Nothing, Nothing, Me, Nothing)
    End Sub

    Private Sub SetLabelStatus()
        ToolTip1.SetToolTip(Grid, clsLang.getLang(m_Lang, 1596))
        ToolTip1.SetToolTip(GridProduct, clsLang.getLang(m_Lang, 316))
    End Sub

    Private Sub FormatLang()
        Dim frm As New FrmFormatLangForm(New ContextMenuStrip() {ctMenu}, Nothing, New UltraToolbarsManager() {tbManager}, Nothing, Nothing, Nothing, Me, Nothing)
        frm.Show()
    End Sub

    Private Sub FilterGroup()
        ' Exits when no group is chosen; otherwise GridProduct is rebuilt from the group's
        ' products, less those already in Grid.
        If cboGroup.Value Is Nothing Then Exit Sub
        If cboGroup.Value = "" Then Exit Sub
        Dim tb As DataTable = DanhSachHangHoa(cboGroup.Value, OptionAddOrNew.None, "", False, False, "", False, False, False)
        If tb Is Nothing Then Exit Sub

        Dim i As Integer
        i = 0
        If Grid.Rows.Count > 0 Then
            ' Each chosen product removes its first matching row in the group table, the same way
            ' LoadInfo does for the full list.
            For Each item As MPR_Discount_ProductDetail In Grid.DataSource
                For i = 0 To tb.Rows.Count - 1
                    If tb.Rows(i).RowState <> DataRowState.Deleted Then
                        If item.s_Product_ID.Trim.Replace("'", "''") = tb.Rows(i)("s_ID") Then
                            tb.Rows.RemoveAt(i)
                            Exit For
                        End If
                    End If
                Next
            Next
        End If
        GridProduct.DataSource = tb
    End Sub

    Private Function checkOK() As Boolean
        Dim arr As IList(Of MPR_Discount_ProductDetail) = Grid.DataSource
        Return True
    End Function

    Private Function SAVE() As Boolean
        ' Typed text with no matching supplier row is reported as an unknown supplier; an empty
        ' combo is reported next as not chosen.
        If (cboObject.SelectedRow Is Nothing) AndAlso Not cboObject.Text.Trim = "" Then
            ShowMsgMultiLang("Nhà cung cấp không tồn tại!", 457)
            cboObject.Focus()
            Return False
        End If
        If cboObject.SelectedRow Is Nothing Then
            ShowMsgMultiLang("Chưa chọn nhà cung cấp!", 972)
            cboObject.Focus()
            Return False
        End If

        If txtName.Text = "" Then
            ShowMsgMultiLang("Chưa có tên đợt chiết khấu - khuyến mãi theo hàng hóa !", 958)
            Return False
        End If
        ' DateDiff counts whole days from From to To; a same-day range gives 0 and passes, while
        ' To one day before From gives -1 and is rejected.
        Dim i As Integer = DateDiff(DateInterval.Day, dtFrom.Value, dtTo.Value)
        If i < 0 Then
            ShowMsgMultiLang("Khoảng thời gian thực hiện không hợp lệ !", 953)
            dtTo.Focus()
            Return False
        End If

        m.s_ID = txtSID.Text
        m.s_Name = txtName.Text
        m.s_ObjectID = cboObject.Value
        m.d_FromDate = dtFrom.Value
        m.d_ToDate = dtTo.Value
        m.s_Note = txtNote.Text
        m.b_Valid = chValid.Checked
        ' Commits any cell still being edited into the bound detail objects, so the quantity check
        ' below reads the typed value.
        Grid.UpdateData()

        Dim arr As IList(Of MPR_Discount_ProductDetail) = Grid.DataSource
        Dim strProduct As String = ""
        ' A period must contain at least one product.
        If arr.Count = 0 Then
            ShowMsgMultiLang("Chưa chọn hàng hóa!", 961)
            Return False
        End If
        For Each Product As MPR_Discount_ProductDetail In arr
            ' A product with quantity 0 is refused unless its b_Norms flag is set.
            If Product.f_Quantity = 0 And Not Product.b_Norms Then
                If m_Lang = 1 Then
                    ShowMsg("Mặt hàng " & Product.Product_Name & " chưa nhập số lượng hàng bán !", m_MsgCaption)
                Else
                    ShowMsg(clsLang.getLang(m_Lang, 962) & "(" & Product.Product_Name & ")", m_MsgCaption)
                End If
                Return False
            End If
        Next
        m.arrProduct = arr
        ' checkDulicate marks clashing items through b_Dul in m.arrProduct, which is read back
        ' here. If it returns True but no item is marked, strProduct stays empty and the save goes
        ' on.
        If b.checkDulicate(m) Then
            arr = m.arrProduct
            For Each Product As MPR_Discount_ProductDetail In arr
                If Product.b_Dul Then
                    strProduct = strProduct & Product.Product_Name & ", "
                End If
            Next
            If Not strProduct = "" Then
                ' Drops the trailing ", " left by the loop: "A, B, " becomes "A, B".
                strProduct = strProduct.Substring(0, strProduct.Length - 2)
                If m_Lang = 1 Then
                    ShowMsg("Các mặt hàng đã có trong đợt chiết khấu - khuyến mãi theo hàng hóa gần đây của nhà cung cấp là " & strProduct & ", vui lòng chọn lại mặt hàng khác !", m_MsgCaption)
                Else
                    ShowMsg(clsLang.getLang(m_Lang, 966) & "(" & strProduct & ")", m_MsgCaption)
                End If
                Return False
            End If
        End If

        Dim content As String = ""
        ' An empty txtSID means a new record, so the logged text says add instead of edit.
        If m.s_ID = "" Then
            content = "Thêm mới đợt chiết khấu - khuyến mãi theo hàng hóa của nhà cung cấp số '" & m.s_Name & "'"
            If m_Lang <> 1 Then content = clsLang.getLangEvent(m_Lang, 121) & "(" & m.s_Name & ")"
        Else
            content = "Hiệu chỉnh đợt chiết khấu - khuyến mãi theo hàng hóa của nhà cung cấp số '" & m.s_Name & "'"
            If m_Lang <> 1 Then content = clsLang.getLangEvent(m_Lang, 122) & "(" & m.s_Name & ")"
        End If

        ' Only a successful UPDATEDB logs the event and sets sSelect. When it fails the function
        ' ends without a Return and gives False, the default for Boolean.
        If b.UPDATEDB(m) Then
            Call UpdateEvent(m_UIDLogin, content, TypeEvents.Update, "", "")
            sSelect = m.s_ID
            Return True
        End If

    End Function

    Private Sub AddProduct()
        ' Assumes GridProduct is bound to a DataTable and Grid to the detail IList, as Load,
        ' LoadInfo, FilterGroup and ClearInfo set them.
        Dim tb As DataTable = CType(GridProduct.DataSource, DataTable)
        Dim arr As IList(Of MPR_Discount_ProductDetail) = CType(Grid.DataSource, IList(Of MPR_Discount_ProductDetail))

        Dim r As UltraWinGrid.UltraGridRow = GridProduct.ActiveRow
        ' An active row is required even though every selected row is moved, not just the active
        ' one.
        If r Is Nothing Then Exit Sub
        If r.Index = -1 Then Exit Sub

        Dim i As Integer = 0
        ' After a row is removed the next row moves into index i, so i only advances when nothing
        ' is removed. A table row counts as selected when a selected grid row shows it.
        While i < tb.Rows.Count
            If Not tb.Rows(i).RowState = DataRowState.Deleted Then
                If IsRowSelected(GridProduct, tb.Rows(i)) Then
                    Dim pDetail As New MPR_Discount_ProductDetail
                    pDetail.s_Product_IDchar = tb.Rows(i)("s_Product_ID")
                    pDetail.s_Product_ID = tb.Rows(i)("s_ID")
                    pDetail.Product_Name = tb.Rows(i)("s_Name")
                    ' New items start with zero quantities, so SAVE will ask for a sales quantity
                    ' unless b_Norms is set on them later.
                    pDetail.f_Quantity = 0
                    pDetail.f_PromotionalQuantity = 0
                    pDetail.s_Note = ""
                    arr.Add(pDetail)
                    tb.Rows.Remove(tb.Rows(i))
                Else : i += 1
                End If
            Else : i += 1
            End If
        End While

        ' Rebinding and refreshing make Grid show the items just added to the list.
        Grid.DataSource = arr
        Grid.Rows.Refresh(UltraWinGrid.RefreshRow.RefreshDisplay)

    End Sub

    Private Sub RemoveProduct()
        Dim arr As IList(Of MPR_Discount_ProductDetail) = Grid.DataSource
        If arr Is Nothing Then Exit Sub
        If GridProduct.DataSource Is Nothing Then Exit Sub
        Dim tb As DataTable = CType(GridProduct.DataSource, DataTable)
        Dim row As DataRow
        '*****
        Dim i As Integer = 0
        ' First pass: an item is marked for removal when the Grid row at the same index is
        ' selected and shows the same s_Product_ID. The ID check keeps a row from marking a
        ' different item when the positions differ.
        While i < arr.Count
            Dim mPDetail As MPR_Discount_ProductDetail = arr(i)
            If Grid.Rows(i).Cells("s_Product_ID").Value = mPDetail.s_Product_ID Then
                If Grid.Rows(i).Selected Then mPDetail.b_isSelect = True
            End If
            i += 1
        End While

        ' Second pass: each marked item goes back into the available table as a new row and leaves
        ' the list. j advances only when nothing is removed. For example, with [A, B, C] and B and
        ' C marked, B is removed at 1, C moves to 1 and is removed, leaving [A].
        Dim j As Integer = 0
        While j < arr.Count
            Dim mPDetail As MPR_Discount_ProductDetail = arr(j)
            If mPDetail.b_isSelect Then
                row = tb.NewRow
                row("s_ID") = mPDetail.s_Product_ID
                row("s_Product_ID") = mPDetail.s_Product_IDchar
                row("s_Name") = mPDetail.Product_Name
                tb.Rows.Add(row)
                arr.RemoveAt(j)
            Else : j += 1
            End If
        End While
        Grid.DataSource = arr
        Grid.Rows.Refresh(UltraWinGrid.RefreshRow.RefreshDisplay)
    End Sub

    Private Sub ClearInfo()
        ' Resets the form for another new entry after btnsave. The supplier and group combos keep
        ' their values, and txtIDSort is set to "0", the value btnsave checks.
        txtSID.Text = ""
        txtIDSort.Text = "0"
        txtName.Text = ""
        dtFrom.Value = Now
        dtTo.Value = Now
        txtNote.Text = ""
        chValid.Checked = True
        '*****Display********
        Dim obj As New MLS_Discount_ProductSub
        Grid.DataSource = obj.arrProduct
        ' All products are offered again, ignoring the chosen group.
        GridProduct.DataSource = DanhSachHangHoa("", OptionAddOrNew.None, "", False, False, "", False, False, False)
    End Sub

    Private Sub cboGroup_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboGroup.InitializeLayout
        If cboGroup.DataSource Is Nothing Then Exit Sub
        ' Only the name and group code columns stay visible in the group dropdown.
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_ProductGroup_ID").Hidden = False

    End Sub

    Private Sub cboGroup_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboGroup.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter with text that matches no group shows a message and is marked handled; a valid
            ' group sends focus to the product grid.
            If Not cboGroup.IsItemInList Then
                ShowMsgMultiLang("Nhóm hàng không thuộc trong danh sách!", 971)
                e.Handled = True
            Else
                GridProduct.Focus()
            End If
        End If
    End Sub

    Private Sub cboGroup_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboGroup.ValueChanged
        FilterGroup()
        ' LabelStatus shows only while the filtered product list has rows.
        If GridProduct.Rows.Count > 0 Then
            LabelStatus.Visible = True
        Else : LabelStatus.Visible = False
        End If

    End Sub


    Private Sub cboObject_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboObject.Validated
        '*****
        If Not cboObject.SelectedRow Is Nothing Then Exit Sub
        ' On leaving the combo, typed text with no matching supplier gives the same message as
        ' SAVE and puts focus back on the combo.
        If cboObject.Text.Trim = "" Then Exit Sub
        ShowMsgMultiLang("Nhà cung cấp không tồn tại!", 457)
        cboObject.Focus()
    End Sub

    Private Sub cboObject_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboObject.KeyUp

        ' Any key opens the dropdown so the filtered list stays visible while typing.
        If Not cboObject.IsDroppedDown Then cboObject.ToggleDropdown()

        Select Case e.KeyCode
            Case Keys.Back, Keys.Delete

                FilterOwnerCombo(cboObject, "b_valid='true'")
            Case Keys.Escape
                cboObject.Text = ""
                FilterOwnerCombo(cboObject, "b_valid='true'")

            ' Arrow keys only move within the list and do not filter again; Escape clears the
            ' text, and other keys filter with the b_valid='true' expression.
            Case Keys.Left, Keys.Up, Keys.Right, Keys.Down

            Case Else
                FilterOwnerCombo(cboObject, "b_valid='true'")
        End Select
    End Sub

    Private Sub cboObject_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboObject.AfterCloseUp
        Call FilterOwnerCombo_CloseUp(cboObject, "b_valid='true'")
        If cboObject.Value Is Nothing Then Exit Sub
        If cboObject.Value = "" Then Exit Sub
        ' The value "-1" opens a new-supplier form, subject to permission flag A on function 11.
        If cboObject.Value = "-1" Then
            ''**PERMIT****
            Dim prFunc As MFuncRight = ModMain.getPermitFunc(m_UIDLogin, 11)
            If Not prFunc.A Then
                ShowMsg(m_MsgNotPermitUseThisFun, ModMain.m_MsgCaption)
                Exit Sub
            End If
            '*************
            '*****ADD NEW  OBJECT *******
            Dim frmObj As New FrmNewObject
            frmObj.chCustomer.Checked = False
            frmObj.chSupplier.Checked = True
            ' The new-supplier form returns the new ID, or an empty string when nothing was
            ' created; in that case the combo value is cleared.
            Dim ID As String = frmObj.ShowDialog(True)
            If ID <> "" Then
                Dim dt As DataTable = ModMain.getListObject("", ModMain.FilterObject.Supplier, ModMain.AddNewRowObject.AddNew_New)
                cboObject.DataSource = dt
                ' Quotes in the ID are doubled so the filter expression stays valid; the new
                ' supplier is selected only if the reloaded list contains it.
                Dim row() As DataRow = dt.Select("s_ID='" & ID.Trim.Replace("'", "''") & "'")
                If row.Length > 0 Then cboObject.Value = ID
            Else : cboObject.Value = Nothing
            End If
        End If
    End Sub

    Private Sub cboObject_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboObject.InitializeLayout
        If cboObject.DataSource Is Nothing Then Exit Sub
        ' Only the name and code columns stay visible; the code column starts 60 wide and both are
        ' then auto-sized.
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_Object_ID").Hidden = False
        e.Layout.Bands(0).Columns("s_Object_ID").Width = 60
        If cboObject.Rows.Count > 0 Then
            cboObject.Rows(0).Appearance.BackColor = Color.LightCyan
        End If
        cboObject.DisplayLayout.Bands(0).Columns("s_Name").PerformAutoResize(4)
        cboObject.DisplayLayout.Bands(0).Columns("s_Object_ID").PerformAutoResize(4)
    End Sub


#Region "******************************************GRID************************************"
    Private Sub Change()
        ' Rewrites both quantity columns as formatted text in every row, treating empty cells as
        ' 0. f_CellUpdate is cleared first because each write raises AfterCellUpdate.
        f_CellUpdate = False
        For Each row As Infragistics.Win.UltraWinGrid.UltraGridRow In Grid.Rows
            row.Cells("f_quantity").Value = Format(IsNull(row.Cells("f_quantity").Value, 0), m_strFormatNum)
            row.Cells("f_promotionalquantity").Value = Format(IsNull(row.Cells("f_promotionalquantity").Value, 0), m_strFormatCur)
        Next
        f_CellUpdate = True
    End Sub


    Private Sub Grid_AfterCellUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles Grid.AfterCellUpdate
        ' Ignores updates made by Change itself.
        If Not f_CellUpdate Then Exit Sub
        If Grid.ActiveRow IsNot Nothing Then
            ' Commits the edited row to its bound object before the whole grid is reformatted.
            Grid.ActiveRow.Update()
        End If
        Call Change()
    End Sub

    Private Sub Grid_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles Grid.CellChange
        Dim r As UltraWinGrid.UltraGridRow = Grid.ActiveRow
        If r Is Nothing Then Exit Sub
        If r.Index = -1 Then Exit Sub

        ' Column names are compared in lower case; non-numeric text in either quantity column is
        ' replaced by 0 as it is typed, so typing "a" leaves 0.
        Select Case e.Cell.Column.ToString.Trim.ToLower
            Case "f_quantity"
                If Not IsNumeric(e.Cell.Text) Then
                    e.Cell.Value = 0
                End If
            Case "f_promotionalquantity"
                If Not IsNumeric(e.Cell.Text) Then
                    e.Cell.Value = 0
                End If
        End Select
    End Sub

    Private Sub Grid_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Grid.KeyUp
        If e.KeyCode = Keys.Enter Then
            Dim r As UltraWinGrid.UltraGridRow = Grid.ActiveRow
            If r Is Nothing OrElse r.Index = -1 Then Exit Sub
            If Grid.ActiveCell Is Nothing Then Exit Sub
            Grid.PerformAction(UltraWinGrid.UltraGridAction.NextCellByTab)
            ' Enter acts like Tab; when the move lands on s_Note, edit mode ends instead of
            ' opening the note for typing.
            If Grid.ActiveCell.Column.Key = "s_Note" Then
                Grid.PerformAction(UltraWinGrid.UltraGridAction.ExitEditMode)
            End If
        ElseIf Not (e.KeyCode = Keys.Left) And Not (e.KeyCode = Keys.Up) And Not (e.KeyCode = Keys.Right) And Not (e.KeyCode = Keys.Down) And Not (e.KeyCode = Keys.Delete) And Not (e.KeyCode = Keys.F2) And Not (e.KeyCode = Keys.Escape) Then

            ' Any key other than arrows, Delete, F2 or Escape puts the active cell into edit mode.
            If Not Grid.ActiveCell Is Nothing Then
                Grid.PerformAction(UltraWinGrid.UltraGridAction.EnterEditMode)
            End If

        End If
        '***********
        If e.Control And e.KeyCode = Keys.Z Then
            ' Ctrl+Z opens the column layout editor for this grid.
            Dim frm As New TorbeVia.Ulti.FrmFormatUltraGrid(Me.Name, Grid, m_Lang)
            frm.ShowDialog()
        End If
    End Sub


    Private Sub Grid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid.DoubleClick
        RemoveProduct()
    End Sub

    Private Sub Grid_CellDataError(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellDataErrorEventArgs) Handles Grid.CellDataError
        ' Turns off the grid's own error dialog, shows the form's message instead and puts back
        ' the value that was in the cell.
        e.RaiseErrorEvent = False
        ShowMsgMultiLang("Dữ liệu không hợp lệ !", 318)
        e.RestoreOriginalValue = True
    End Sub

    Private Sub Grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grid.InitializeLayout
        ' Formatting is loaded from stored settings once; later rebinds keep the layout already
        ' applied.
        If fGrid Then Exit Sub
        fGrid = True
        clsuf.FormatGridFromDB(Me.Name, Grid, m_Lang)
        Grid.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        Grid.DisplayLayout.Override.RowAppearance.BorderColor = Color.CornflowerBlue
    End Sub

    Private Sub GridProduct_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridProduct.DoubleClick
        AddProduct()
    End Sub

    Private Sub GridProduct_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridProduct.InitializeLayout
        ' Formats only on first binding; all columns are hidden, then product code and name are
        ' shown as columns 0 and 1.
        If fGridProduct Then Exit Sub
        fGridProduct = True
        clsuf.FormatGridFromDB(Me.Name, GridProduct, m_Lang)
        Dim i As Integer
        For i = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next

        i = 0
        e.Layout.Bands(0).Columns("s_Product_ID").Hidden = False
        e.Layout.Bands(0).Columns("s_Product_ID").Header.VisiblePosition = i
        e.Layout.Bands(0).Columns("s_Product_ID").Header.Caption = "Mã hàng"
        e.Layout.Bands(0).Columns("s_Product_ID").Header.Appearance.TextHAlign = HAlign.Center
        e.Layout.Bands(0).Columns("s_Product_ID").Width = 80
        '*******
        i = i + 1
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_Name").Header.VisiblePosition = i
        e.Layout.Bands(0).Columns("s_Name").Header.Caption = "Tên hàng"
        e.Layout.Bands(0).Columns("s_Name").Header.Appearance.TextHAlign = HAlign.Center


        GridProduct.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
    End Sub

    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        Call AddProduct()
    End Sub


    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        Call RemoveProduct()
    End Sub

#End Region

    Private Sub DanhSáchĐịnhMứcToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DanhSáchĐịnhMứcToolStripMenuItem.Click
        If Grid.ActiveRow Is Nothing Then Exit Sub
        If Grid.ActiveRow.Index = -1 Then Exit Sub
        Dim arr As IList(Of MPR_Discount_ProductDetail) = Grid.DataSource
        ' Opens the level list for the first detail item whose product ID matches the active row.
        For Each objProduct As MPR_Discount_ProductDetail In arr
            If objProduct.s_Product_ID = Grid.ActiveRow.Cells("s_Product_ID").Value Then
                Dim frm As New FrmDiscount_Product_LevelListSubb(objProduct.arrLevel)
                frm.ShowDialog()
                Exit For
            End If
        Next
    End Sub

    Private Sub ThêmĐịnhMứcToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ThêmĐịnhMứcToolStripMenuItem.Click
        If Grid.ActiveRow Is Nothing Then Exit Sub
        If Grid.ActiveRow.Index = -1 Then Exit Sub
        Dim arr As IList(Of MPR_Discount_ProductDetail) = Grid.DataSource
        ' Opens the add-level form for each detail item matching the active row; the form gets the
        ' item's arrLevel list directly.
        For Each objProduct As MPR_Discount_ProductDetail In arr
            If objProduct.s_Product_ID = Grid.ActiveRow.Cells("s_Product_ID").Value Then
                Dim frm As New FrmDiscount_Product_LevelSub(objProduct.arrLevel)
                frm.ShowDialog()
            End If
        Next
    End Sub

    Private Sub HàngKèmTheoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HàngKèmTheoToolStripMenuItem.Click
        If Grid.ActiveRow Is Nothing Then Exit Sub
        If Grid.ActiveRow.Index = -1 Then Exit Sub
        Dim arr As IList(Of MPR_Discount_ProductDetail) = Grid.DataSource
        For Each objProduct As MPR_Discount_ProductDetail In arr
            If objProduct.s_Product_ID = Grid.ActiveRow.Cells("s_Product_ID").Value Then
                ' Accompanying goods need a sales quantity first; with quantity 0 the handler
                ' shows a message and returns.
                If Grid.ActiveRow.Cells("f_Quantity").Value = 0 Then
                    If m_Lang = 1 Then
                        ShowMsg("Chưa nhập số lượng bán cho hàng " & objProduct.Product_Name & " có mã là " & objProduct.s_Product_IDchar & " !", ModMain.m_MsgCaption)
                    Else
                        ShowMsg(clsLang.getLang(m_Lang, 962) & "(" & objProduct.Product_Name & ")", ModMain.m_MsgCaption)
                    End If

                    Return
                End If
                Dim frm As New FrmDiscount_Product_EncloseSub(objProduct.arrEnclose, objProduct.s_Product_ID)
                frm.ShowDialog()
            End If
        Next
    End Sub

    Private Sub txtName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtName.KeyDown
        ' Enter moves focus along cboObject, txtName, dtFrom, dtTo, txtNote and then cboGroup,
        ' whose Enter leads on to GridProduct.
        If e.KeyCode = Keys.Enter Then
            dtFrom.Focus()
        End If
    End Sub

    Private Sub dtFrom_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtFrom.KeyDown
        If e.KeyCode = Keys.Enter Then
            dtTo.Focus()
        End If
    End Sub

    Private Sub dtTo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtTo.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtNote.Focus()
        End If
    End Sub

    Private Sub txtNote_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNote.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboGroup.Focus()
        End If
    End Sub

    Private Sub UltraToolbar_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles tbManager.ToolClick
        Select Case e.Tool.Key
            ' Save-and-exit closes the form only when SAVE returns True.
            Case "btnsaveandexit"
                Dim f As Boolean = SAVE()
                If f Then
                    Call ShowMsgInfoMultiLang("Đã lưu dữ liệu!", 10)
                    Me.Close()
                End If
            Case "btnsave"
                Dim f As Boolean = SAVE()
                If f Then
                    Call ShowMsgInfoMultiLang("Đã lưu dữ liệu!", 10)

                    ' txtIDSort reading "0", the value ClearInfo sets, clears the form for another
                    ' entry after saving; any other value closes the form.
                    If txtIDSort.Text = "0" Then
                        ClearInfo()
                    Else
                        Me.Close()
                    End If
                End If
            Case "btnexit"
                Me.Close()
        End Select
    End Sub


    Private Sub GridProduct_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridProduct.KeyDown
        ' Ctrl+Z opens the column layout editor for the product list.
        If e.Control And e.KeyCode = Keys.Z Then
            Dim frm As New TorbeVia.Ulti.FrmFormatUltraGrid(Me.Name, GridProduct, m_Lang)
            frm.ShowDialog()
        End If
    End Sub

    Private Sub cboObject_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboObject.KeyDown
        ' Enter in the supplier combo moves to the name field, the start of the Enter chain.
        If e.KeyCode = Keys.Enter Then
            txtName.Focus()
        End If
    End Sub


End Class
