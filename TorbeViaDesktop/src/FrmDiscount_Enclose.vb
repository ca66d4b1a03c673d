' Lets the user edit the list of accompanying products for a discount: GridProduct shows the
' product catalogue for the group picked in cboGroup, and Grid is bound to the caller's own list
' of MPR_DiscountDetail_Enclose items. Add moves the selected catalogue rows into that list as new
' items, and Remove moves selected items back into the catalogue table as new rows, so the two
' grids stay disjoint. Load and each group change drop catalogue rows whose s_ID is already in the
' list. Save keeps the dialog open until every item has a nonzero quantity. Cancel empties the
' list and refills it from the snapshot taken in the constructor.
Imports TorbeVia.BLL
Imports TorbeVia.Ulti
Imports TorbeVia.Model
Imports Infragistics.Win.UltraWinGrid

Public Class FrmDiscount_Enclose
#Region "Declare"
    Private WithEvents b As New BLL.BDiscount_Product
    ''' <summary>
    ''' The caller's list itself, not a copy, bound to Grid; every add, remove and cell edit lands
    ''' in it directly.
    ''' </summary>
    Private arrDisEnclose As IList(Of MPR_DiscountDetail_Enclose)
    ''' <summary>
    ''' The items the list held when the dialog opened, which Cancel puts back.
    ''' </summary>
    Private arrOpened As List(Of MPR_DiscountDetail_Enclose)
    Private MinRevenue As Double = 0 'Mức doanh số điều kiện để chiết khấu đặt hàng chính
    ''' <summary>
    ''' Off while Change rewrites the quantity cells, so those writes do not re-enter
    ''' Grid_AfterCellUpdate.
    ''' </summary>
    Private f_CellUpdate As Boolean = True
    ''' <summary>
    ''' Makes Grid_InitializeLayout run its setup only once, however often the grid raises the
    ''' event.
    ''' </summary>
    Private fGrid As Boolean = False

#End Region
#Region "Contructor"
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
    End Sub
    Public Sub New(ByVal m_arrDisEnclose As IList(Of MPR_DiscountDetail_Enclose), ByVal m_MinRevenue As Double)
        InitializeComponent()
        arrDisEnclose = m_arrDisEnclose
        ' A separate list, so the removals Cancel makes on arrDisEnclose leave this snapshot
        ' whole.
        arrOpened = New List(Of MPR_DiscountDetail_Enclose)(m_arrDisEnclose)
        MinRevenue = m_MinRevenue
    End Sub
#End Region
    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        'Clears the app's memory
        Call ClearMemoryUses()
    End Sub
#Region "Form Events"
    Private Sub FrmDiscount_Enclose_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' With Ctrl+L, opens the window that edits this form's translated texts.
        If e.Control And e.KeyCode = System.Windows.Forms.Keys.L Then FormatLang()
    End Sub
    Private Sub FrmDiscount_Enclose_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'set mau
        Me.BackColor = m_sysColor
        Me.Text = Formtitle
        Me.Icon = My.Resources.TorbeVia_logo '-- import icon

        ' Language 1 is the default, whose texts are already in the form, so only other languages
        ' load translations.
        If m_Lang <> 1 Then Call LoadLang()

        With cboGroup
            .DisplayMember = "s_Name"
            .ValueMember = "s_ID"
        End With
        ' DisplayMember and ValueMember are set before the data is bound, so the combo shows names
        ' and returns IDs from the start.
        cboGroup.DataSource = b.getListGroup
        cboGroup.Value = "0"

        'Load Danh sách hàng kèm theo
        Grid.DataSource = arrDisEnclose

        'Load Danh sách hàng hóa
        Dim table As DataTable = DanhSachHangHoa("", OptionAddOrNew.None, "", False, False, "", False, False, False)

        'Xoa cac hang da nam trong danh sach
        Dim y As Integer
        y = 0
        ' For each listed item, scans for its catalogue row and removes the first match. Exit For
        ' is needed because the For bound is read only once: with 3 rows and a match at row 1,
        ' RemoveAt(1) leaves 2 rows, so going on to y = 2 would index past the end.
        If arrDisEnclose.Count > 0 Then
            For Each item As MPR_DiscountDetail_Enclose In arrDisEnclose
                For y = 0 To table.Rows.Count - 1
                    If table.Rows(y).RowState <> DataRowState.Deleted Then
                        If item.s_Product_ID.Trim.Replace("'", "''") = table.Rows(y).Item("s_ID") Then
                            table.Rows.RemoveAt(y)
                            Exit For
                        End If
                    End If
                Next
            Next
        End If
        ' Bound only after the removals, so the grid never shows products already in the list.
        GridProduct.DataSource = table
    End Sub
#End Region
#Region "Methods"
    Private Sub FilterGroup()
        ' Nothing or an empty value means no group is chosen; the current catalogue stays.
        If cboGroup.Value Is Nothing Then Exit Sub
        If cboGroup.Value = "" Then Exit Sub
        ' A fresh table for the group replaces the old one, so any rows Remove had put back are
        ' replaced by the fetched set.
        GridProduct.DataSource = DanhSachHangHoa(cboGroup.Value, OptionAddOrNew.None, "", False, False, "", False, False, False)
        Dim table As DataTable = CType(GridProduct.DataSource, DataTable)
        'Xoa cac hang da nam trong danh sach
        Dim y As Integer
        y = 0
        If arrDisEnclose.Count > 0 Then
            For Each item As MPR_DiscountDetail_Enclose In arrDisEnclose
                For y = 0 To table.Rows.Count - 1
                    If table.Rows(y).RowState <> DataRowState.Deleted Then
                        ' The same removal as in Load; the table is already bound, so the grid
                        ' loses the rows as they go.
                        If item.s_Product_ID.Trim.Replace("'", "''") = table.Rows(y).Item("s_ID") Then
                            table.Rows.RemoveAt(y)
                            Exit For
                        End If
                    End If
                Next
            Next
        End If
    End Sub
    Private Sub LoadLang()
        'Form
        clsLang.FormatLang(m_Lang, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
    End Sub
    Private Sub FormatLang()
        Dim frm As New FrmFormatLangForm(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
        frm.Show()
    End Sub
    ''' <summary>
    ''' Nothing happens unless GridProduct has an active row, even if rows are selected.
    ''' </summary>
    Private Sub AddProduct()
        Dim arrOrderDetailDatatable As DataTable = CType(GridProduct.DataSource, DataTable)
        Dim arrOrderDetail As IList(Of MPR_DiscountDetail_Enclose) = CType(Grid.DataSource, IList(Of MPR_DiscountDetail_Enclose))
        Dim activerowdiscount As UltraGridRow = GridProduct.ActiveRow
        If activerowdiscount Is Nothing Then Exit Sub
        If activerowdiscount.Index = -1 Then Exit Sub
        Dim I As Integer = 0
        While I < arrOrderDetailDatatable.Rows.Count
            If arrOrderDetailDatatable.Rows(I).RowState <> DataRowState.Deleted Then
                If IsRowSelected(GridProduct, arrOrderDetailDatatable.Rows(I)) Then
                    Dim item As New MPR_DiscountDetail_Enclose
                    'Tính doanh số nếu để làm điều kiện chiết khấu hàng kèm theo.
                    item.m_MinRevenue = MinRevenue
                    item.s_Product_ID = arrOrderDetailDatatable.Rows(I).Item("s_ID")
                    item.Product_IDchar = arrOrderDetailDatatable.Rows(I).Item("s_Product_ID")
                    item.Product_Name = arrOrderDetailDatatable.Rows(I).Item("s_Name")

                    ' A new item starts at quantity 0, which Save rejects until the user enters
                    ' one.
                    item.f_Quantity = 0
                    item.s_Note = ""
                    arrOrderDetail.Add(item)
                    arrOrderDetailDatatable.Rows.Remove(arrOrderDetailDatatable.Rows(I))
                Else
                    I += 1
                End If
            Else
                I += 1
            End If
        End While
        ' ReloadData makes Grid show the items added to its list.
        Grid.Rows.Refresh(RefreshRow.ReloadData)
    End Sub
    Private Sub RemoveProduct()
        Dim arrOrderDetail As IList(Of MPR_DiscountDetail_Enclose) = CType(Grid.DataSource, IList(Of MPR_DiscountDetail_Enclose))
        If arrOrderDetail Is Nothing Then Exit Sub
        If GridProduct.DataSource Is Nothing Then Exit Sub
        Dim arrOrderDetailDatatable As DataTable = CType(GridProduct.DataSource, DataTable)
        'Remove Item From Grid Discount
        Dim U As Integer = 0
        ' First pass: only flags the items whose grid rows are selected. Nothing is removed yet,
        ' so list index U and GetRowWithListIndex(U) still point at the same item.
        While U < arrOrderDetail.Count
            Dim item As MPR_DiscountDetail_Enclose = arrOrderDetail(U)
            Dim gridRow As UltraGridRow = Grid.Rows.GetRowWithListIndex(U)
            ' The product ID check confirms that the grid row really shows this list item before
            ' its selection is copied.
            If gridRow IsNot Nothing AndAlso gridRow.Cells("s_Product_ID").Value = item.s_Product_ID Then
                If gridRow.Selected = True Then
                    item.b_isSelect = True
                End If
            End If
            U += 1
        End While

        'Remove Dong Chon
        Dim X As Integer = 0
        ' Second pass: each flagged item becomes a new catalogue row and leaves the list. X stays
        ' put after RemoveAt because the next item moves into that slot.
        While X < arrOrderDetail.Count
            Dim item As MPR_DiscountDetail_Enclose = arrOrderDetail(X)
            If item.b_isSelect Then
                ' The row goes into whatever table is bound now, which is the table for the group
                ' shown at that moment.
                Dim newrowDiscount As DataRow = arrOrderDetailDatatable.NewRow
                newrowDiscount.Item("s_ID") = item.s_Product_ID
                newrowDiscount.Item("s_Product_ID") = item.Product_IDchar
                newrowDiscount.Item("s_Name") = item.Product_Name

                arrOrderDetailDatatable.Rows.Add(newrowDiscount)
                arrOrderDetail.RemoveAt(X)
            Else
                X += 1
            End If
        End While
        Grid.Rows.Refresh(RefreshRow.ReloadData)
    End Sub
#End Region

#Region "Combox Product"
    Private Sub cboGroup_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboGroup.InitializeLayout
        'Sub nay set thuoc tinh cho combo
        If cboGroup.DataSource Is Nothing Then Exit Sub
        ' Hides every column, then shows only the name and the group code in the dropdown.
        For U As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(U).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_ProductGroup_ID").Hidden = False
    End Sub
    Private Sub cboGroup_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboGroup.ValueChanged
        FilterGroup()
    End Sub
#End Region

#Region "Buttons"
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' This local hides the field but reads the same list through Grid's binding.
        Dim arrDisEnclose As IList(Of MPR_DiscountDetail_Enclose) = CType(Grid.DataSource, IList(Of MPR_DiscountDetail_Enclose))

        For Each item As MPR_DiscountDetail_Enclose In arrDisEnclose
            ' Stops at the first item with zero quantity, names it in the message and keeps the
            ' dialog open. Language 1 builds its text inline; other languages use translated text
            ' 1077.
            If item.f_Quantity = 0 Then
                If m_Lang = 1 Then
                    ShowMsg("Chưa nhập số lượng cho hàng " & item.Product_Name & " có mã là " & item.Product_IDchar & " !", m_MsgCaption)
                Else
                    ShowMsg(clsLang.getLang(m_Lang, 1077) & "(" & item.Product_Name & ")", m_MsgCaption)
                End If
                Exit Sub
            End If
        Next

        Me.Close()
    End Sub
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Dim r As Integer = 0
        ' r is never advanced. Each pass selects row 0 and relies on RemoveProduct to take it out,
        ' so the loop ends only when Grid is empty; the items the list held when the dialog opened
        ' are then put back. Esc reaches here through CancelButton; closing from the title bar
        ' skips this, and the list keeps its edits.
        While r <= Grid.Rows.Count - 1
            Grid.Rows(r).Selected = True
            RemoveProduct()
        End While
        For Each item As MPR_DiscountDetail_Enclose In arrOpened
            ' Restored items start unselected, so a later Remove does not take them out without a
            ' fresh selection.
            item.b_isSelect = False
            arrDisEnclose.Add(item)
        Next
        Me.Close()
    End Sub
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        AddProduct()
    End Sub
    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        RemoveProduct()
    End Sub
#End Region

#Region "Grid"
    'Hàng hóa trong GridProduct
    Private Sub GridProduct_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridProduct.DoubleClick
        AddProduct()
    End Sub

    Private Sub GridProduct_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridProduct.InitializeLayout
        If GridProduct.DataSource Is Nothing Then Exit Sub

        ' Hides all catalogue columns, then shows the product code and then the name, in that
        ' order.
        For U As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(U).Hidden = True
        Next
        Dim index As Integer = 0
        e.Layout.Bands(0).Columns("s_Product_ID").Hidden = False
        e.Layout.Bands(0).Columns("s_Product_ID").Header.VisiblePosition = index
        e.Layout.Bands(0).Columns("s_Product_ID").Header.Caption = "Mã hàng"
        e.Layout.Bands(0).Columns("s_Product_ID").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("s_Product_ID").Width = 60

        index += 1
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_Name").Header.VisiblePosition = index
        e.Layout.Bands(0).Columns("s_Name").Header.Caption = "Tên hàng"
        e.Layout.Bands(0).Columns("s_Name").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center

        'Set sys color
        GridProduct.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor

        'Format Grid
        clsuf.FormatGridFromDB(Me.Name, GridProduct, m_Lang)

        ' Typing in a filter cell matches text anywhere in the value unless the user picks another
        ' operator.
        GridProduct.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
    End Sub

    Private Sub GridProduct_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridProduct.KeyDown
        ' With Ctrl+Z, opens the grid layout editor as a modal dialog for this grid.
        If e.Control And e.KeyCode = System.Windows.Forms.Keys.Z Then
            Dim frm As New TorbeVia.Ulti.FrmFormatUltraGrid(Me.Name, GridProduct, m_Lang)
            frm.ShowDialog()
        End If
    End Sub
    'Hàng hóa phải kèm theo các mã trong Grid
    Private Sub Change()
        ' Every quantity cell is rewritten, which raises AfterCellUpdate again. The flag makes
        ' those calls return at once.
        f_CellUpdate = False
        Dim iterator As UltraGridRow
        Dim enumerable As RowEnumerator = Grid.Rows.GetEnumerator
        While enumerable.MoveNext()
            iterator = CType(enumerable.Current, UltraGridRow)
            ' An empty cell counts as 0 and is shown in the app's number format.
            iterator.Cells("f_quantity").Value = Format(IsNull(iterator.Cells("f_quantity").Value, 0), m_strFormatNum)
        End While
        f_CellUpdate = True
    End Sub
    Private Sub Grid_AfterCellUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles Grid.AfterCellUpdate
        If f_CellUpdate = False Then Exit Sub
        If Grid.ActiveRow IsNot Nothing Then
            ' Commits the edited row to its list item before the quantities are reformatted.
            Grid.ActiveRow.Update()
        End If
        Change()
    End Sub
    Private Sub Grid_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles Grid.CellChange
        Dim activerowdiscount As UltraGridRow = Grid.ActiveRow
        If activerowdiscount Is Nothing Then Exit Sub
        If activerowdiscount.Index = -1 Then Exit Sub
        ' The column is matched by its lowercase key, so "f_Quantity" falls under "f_quantity".
        Dim e_col As String = e.Cell.Column.ToString.Trim.ToLower
        Select Case e_col
            Case "f_quantity"
                ' Checked on each keystroke: if the text stops being numeric (say the user types
                ' "a"), the value becomes 0 at once.
                If Not IsNumeric(e.Cell.Text) Then e.Cell.Value = 0
        End Select
    End Sub
    Private Sub Grid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid.DoubleClick
        RemoveProduct()
    End Sub

    Private Sub Grid_CellDataError(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellDataErrorEventArgs) Handles Grid.CellDataError
        ' Replaces the grid's own error dialog with the app's message and puts back the cell's old
        ' value.
        e.RaiseErrorEvent = False
        ShowMsgMultiLang("Dữ liệu không hợp lệ !", 318)
        e.RestoreOriginalValue = True
    End Sub

    Private Sub Grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grid.InitializeLayout
        If fGrid Then Exit Sub
        fGrid = True
        'Set Len Grid
        clsuf.FormatGridFromDB(Me.Name, Grid, m_Lang)
        Dim c As Integer = 0

        e.Layout.Bands(0).Columns("Product_IDchar").Hidden = False
        c += 1
        e.Layout.Bands(0).Columns("Product_Name").Hidden = False
        c += 1
        e.Layout.Bands(0).Columns("f_Quantity").Hidden = False
        ' Quantity and note are the only columns set for editing on click, and they are tinted to
        ' show it.
        e.Layout.Bands(0).Columns("f_Quantity").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.Edit
        e.Layout.Bands(0).Columns("f_Quantity").CellAppearance.BackColor = Color.MistyRose
        c += 1
        e.Layout.Bands(0).Columns("s_Note").Hidden = False
        e.Layout.Bands(0).Columns("s_Note").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.Edit
        e.Layout.Bands(0).Columns("s_Note").CellAppearance.BackColor = Color.MistyRose

        'Set sys color
        Grid.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor


        Grid.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
    End Sub
    Private Sub Grid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyDown
        ' The same Ctrl+Z layout editor as for GridProduct, here for Grid.
        If e.Control And e.KeyCode = System.Windows.Forms.Keys.Z Then
            Dim frm As New TorbeVia.Ulti.FrmFormatUltraGrid(Me.Name, Grid, m_Lang)
            frm.ShowDialog()
        End If
    End Sub
#End Region
End Class
