''' <summary>
''' Lets the user pick the products that come enclosed with one main product in a discount.
''' GridProduct lists candidate products from DanhSachHangHoa, and Grid is bound to the
''' enclosed-product list passed to the constructor. Load and FilterGroup fill GridProduct and then
''' drop the main product s_ProID and every product already in that list, so chosen products are not
''' offered again. AddProduct and RemoveProduct move selected rows between GridProduct's DataTable
''' and the list read back from Grid.DataSource. showForm returns fOK, which only btnSave_Click
''' sets, and only after every line has a non-zero quantity.
''' </summary>
Public Class FrmDiscount_Product_Enclose
    Private WithEvents b As New BLL.BDiscount_Product
    ''' <summary>
    ''' Set only by the second constructor; Load binds it to Grid and reads its Count.
    ''' </summary>
    Private arrDisEnclose As IList(Of Model.MPR_Discount_ProductDetail_Enclose)
    ''' <summary>
    ''' ID of the main product: removed from the candidates and written into s_Product_ID of each
    ''' new enclosed line.
    ''' </summary>
    Private s_ProID As String
    ''' <summary>
    ''' Result returned by showForm; closing with Exit or the window button leaves it False.
    ''' </summary>
    Private fOK As Boolean = False
    ''' <summary>
    ''' Turned off while Change rewrites quantity cells, so those writes do not re-enter
    ''' Grid_AfterCellUpdate and loop.
    ''' </summary>
    Private f_CellUpdate As Boolean = True
    ''' <summary>
    ''' Makes Grid_InitializeLayout format Grid only the first time it runs.
    ''' </summary>
    Private fGrid As Boolean = False
    Public Sub New()
        InitializeComponent()

    End Sub
    Public Sub New(ByVal m_arrDisEnclose As IList(Of TorbeVia.Model.MPR_Discount_ProductDetail_Enclose), ByVal m_s_prodID As String)
        ''Khoi tao
        InitializeComponent()
        arrDisEnclose = m_arrDisEnclose
        s_ProID = m_s_prodID

    End Sub
    Public Function showForm() As Boolean
        ' ShowDialog blocks until the form closes, so fOK is read after save or exit has run.
        Me.ShowDialog()
        Return fOK
    End Function
    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ClearMemoryUses()
    End Sub
    Private Sub FrmDiscount_Product_Enclose_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        '' Tự động chuyển đổi ngôn ngữ khi ấn tổ hợp phím Ctrl + L
        If e.Control And e.KeyCode = Keys.L Then
            FormatLang()
        End If
    End Sub
    Private Sub FrmDiscount_Product_Enclose_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ''Form Load
        Me.BackColor = m_sysColor
        Me.Text = Formtitle
        Me.Icon = My.Resources.TorbeVia_logo
        ' With m_Lang = 1 the designed captions stay (save also shows Vietnamese text then); any
        ' other value relabels the form through clsLang.
        If m_Lang <> 1 Then
            LoadLang()
        End If
        ''Load
        Me.cboGroup.DisplayMember = "s_Name"
        Me.cboGroup.ValueMember = "s_ID"
        Me.cboGroup.DataSource = b.getListGroup()
        ' If this raises ValueChanged, FilterGroup fills GridProduct, but the end of Load then
        ' replaces it with the full list built below.
        Me.cboGroup.Value = "0"

        Me.Grid.DataSource = arrDisEnclose

        Dim dt As DataTable
        ' An empty group argument loads products of all groups.
        dt = DanhSachHangHoa("", OptionAddOrNew.None, "", False, False, "", False, False, False)
        Dim i As Integer = 0
        ' Exit For right after RemoveAt keeps the loop from indexing past the shortened row count;
        ' only the first matching row is removed.
        For i = 0 To dt.Rows.Count - 1
            If dt.Rows.Item(i).Item("s_ID") = s_ProID Then
                dt.Rows.RemoveAt(i) ''xoa san phamt roi khoi dt
                Exit For
            End If
        Next


        ' Each already enclosed item removes its one matching row. Example: list holds A and C,
        ' table holds A, B, C, and only B stays offered. The item's ID is trimmed and has single
        ' quotes doubled before the comparison.
        If arrDisEnclose.Count > 0 Then
            Dim disEnc As Model.MPR_Discount_ProductDetail_Enclose
            For Each disEnc In arrDisEnclose
                Dim j As Integer = 0
                For j = 0 To dt.Rows.Count - 1
                    ' Reading a column of a row in Deleted state throws, so such rows are skipped.
                    If dt.Rows.Item(j).RowState = DataRowState.Deleted Then Continue For
                    If disEnc.s_EncloseProduct_ID.Trim().Replace("'", "''") = dt.Rows.Item(j).Item("s_ID") Then
                        dt.Rows.RemoveAt(j)
                        Exit For
                    End If
                Next
            Next

        End If
        Me.GridProduct.DataSource = dt


    End Sub
    Private Sub FilterGroup()
        ''Lay danh sach hang hoa theo nhom hang
        If Me.cboGroup.Value Is Nothing Then
            Exit Sub
        ElseIf Me.cboGroup.Value = "" Then
            Exit Sub
        End If

        Me.GridProduct.DataSource = DanhSachHangHoa(Me.cboGroup.Value, OptionAddOrNew.None, "", False, False, "", False, False, False)
        ' The table is read back from the grid so removals below change what GridProduct shows;
        ' the filtering must stay the same as in Load.
        Dim dt As DataTable = Me.GridProduct.DataSource
        Dim i As Integer = 0
        For i = 0 To dt.Rows.Count - 1
            If dt.Rows.Item(i).Item("s_ID") = s_ProID Then
                dt.Rows.RemoveAt(i)
                Exit For
            End If
        Next
        If arrDisEnclose.Count > 0 Then
            Dim disEnc As Model.MPR_Discount_ProductDetail_Enclose
            For Each disEnc In arrDisEnclose
                Dim j As Integer = 0
                For j = 0 To dt.Rows.Count - 1
                    If dt.Rows.Item(j).RowState = DataRowState.Deleted Then Continue For
                    If disEnc.s_EncloseProduct_ID.Trim().Replace("'", "''") = dt.Rows.Item(j).Item("s_ID") Then
                        dt.Rows.RemoveAt(j)
                        Exit For
                    End If
                Next
            Next

        End If
    End Sub
    Private Sub LoadLang()
        clsLang.FormatLang(m_Lang, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
    End Sub
    Private Sub FormatLang()
        Dim fLang As New FrmFormatLangForm(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
        fLang.Show()
    End Sub
    ''' <summary>
    ''' Each line starts with quantity 0, which btnSave_Click refuses, so the user must enter a
    ''' quantity for every added product.
    ''' </summary>
    Private Sub AddProduct()
        ''Da chon tat ca cac hang muon them vao dnah sach hang kem theo
        Dim dt As DataTable = GridProduct.DataSource
        Dim getArr As IList(Of Model.MPR_Discount_ProductDetail_Enclose) = Grid.DataSource
        Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow = GridProduct.ActiveRow
        ' Without an active data row (Nothing or index -1) nothing is added, even if rows are
        ' selected.
        If row Is Nothing Then Exit Sub
        If row.Index = -1 Then Exit Sub
        Dim i As Integer = 0
        ' i grows only when no row is removed, because Remove shifts the next row into slot i.
        ' Example: rows A, B, C with A and B selected: A goes at 0, B moves to 0 and goes, C at 0
        ' is not selected, i becomes 1, loop ends.
        Do While i < dt.Rows.Count
            ''Kiem tra neu hang trong dt bi xoa thi ko them vao
            If dt.Rows.Item(i).RowState <> DataRowState.Deleted Then

                ' The selected grid rows are matched to dt.Rows(i) through their bound row.
                If IsRowSelected(GridProduct, dt.Rows.Item(i)) Then
                    ''San pham duoc chon thi them vao danh sach
                    Dim discount As New Model.MPR_Discount_ProductDetail_Enclose
                    discount.s_Product_ID = s_ProID
                    ' The table's s_ID becomes s_EncloseProduct_ID and its s_Product_ID becomes
                    ' s_EncloseProduct_IDchar; RemoveProduct maps them back the same way.
                    discount.s_EncloseProduct_ID = dt.Rows.Item(i).Item("s_ID")
                    discount.s_EncloseProduct_IDchar = dt.Rows.Item(i).Item("s_Product_ID")
                    discount.Product_Name = dt.Rows.Item(i).Item("s_Name")
                    discount.f_EncloseQuantity = 0
                    discount.s_Note = ""

                    getArr.Add(discount)
                    ' Removing the row takes the product out of the candidates until RemoveProduct
                    ' puts it back.
                    dt.Rows.Remove(dt.Rows(i))


                Else
                    ''Neu ko thi cu bo qua
                    i = i + 1
                End If

            Else
                i = i + 1
            End If
        Loop
        ' Reload so Grid shows the lines just added to its list.
        Grid.Rows.Refresh(Infragistics.Win.UltraWinGrid.RefreshRow.ReloadData)
    End Sub
    Private Sub RemoveProduct()
        Dim arr As IList(Of Model.MPR_Discount_ProductDetail_Enclose) = Me.Grid.DataSource
        If arr Is Nothing Then
            Exit Sub
        End If

        If Me.GridProduct.DataSource Is Nothing Then
            Exit Sub
        End If
        Dim dt As DataTable = Me.GridProduct.DataSource
        Dim row As DataRow

        Dim j As Integer = 0
        ' First pass: grid row j is paired with list item j by position, and b_isSelect is set
        ' only when that row is selected and its cell ID equals the item's ID, so grid order must
        ' match list order.
        Do While j < arr.Count
            Dim disEnc As Model.MPR_Discount_ProductDetail_Enclose = arr.Item(j)
            If Me.Grid.Rows.Item(j).Cells("s_EncloseProduct_ID").Value = disEnc.s_EncloseProduct_ID Then
                If Me.Grid.Rows.Item(j).Selected = True Then
                    disEnc.b_isSelect = True
                End If
            End If
            j = j + 1
        Loop
        Dim i As Integer = 0
        ' Second pass moves flagged items back; i advances only when nothing is removed, as in
        ' AddProduct.
        Do While i < arr.Count
            Dim disEnc As Model.MPR_Discount_ProductDetail_Enclose = arr.Item(i)

            If disEnc.b_isSelect = True Then

                ' The rebuilt row fills only s_ID, s_Product_ID and s_Name; its other columns stay
                ' DBNull.
                row = dt.NewRow
                row("s_ID") = disEnc.s_EncloseProduct_ID
                row("s_Product_ID") = disEnc.s_EncloseProduct_IDchar
                row("s_Name") = disEnc.Product_Name
                dt.Rows.Add(row)
                arr.RemoveAt(i)

            Else
                i = i + 1
            End If
        Loop
        ' Reload so Grid drops the removed lines.
        Me.Grid.Rows.Refresh(Infragistics.Win.UltraWinGrid.RefreshRow.ReloadData)
    End Sub

    ''' <summary>
    ''' Of the group list, only s_Name and s_ProductGroup_ID stay visible.
    ''' </summary>
    Private Sub cboGroup_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboGroup.InitializeLayout
        ''set cot hien thi
        If Me.cboGroup.DataSource Is Nothing Then Exit Sub
        Dim i As Integer = 0
        For i = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_ProductGroup_ID").Hidden = False
    End Sub

    Private Sub cboGroup_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboGroup.ValueChanged
        'Lấy danh sách hàng hóa theo nhóm hàng
        FilterGroup()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ''Chon hang khuyen mai kem theo
        Dim arr As IList(Of Model.MPR_Discount_ProductDetail_Enclose) = Me.Grid.DataSource
        Dim disEnc As Model.MPR_Discount_ProductDetail_Enclose
        ' The first line with quantity 0 shows a message and ends the sub, leaving the form open
        ' and fOK False; an empty list passes straight to fOK = True.
        For Each disEnc In arr
            If disEnc.f_EncloseQuantity = 0 Then
                If m_Lang = 1 Then
                    ShowMsg("Chưa nhập số lượng cho hàng " & disEnc.Product_Name & " có mã là " & disEnc.s_EncloseProduct_IDchar & " !", m_MsgCaption)
                Else
                    ShowMsg(clsLang.getLang(m_Lang, 1077) & "(" & disEnc.Product_Name & ")!", m_MsgCaption)
                End If
                Exit Sub
            End If
        Next
        fOK = True
        Me.Close()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ''Thoat
        Me.Close()
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        ''them san pham
        AddProduct()

    End Sub

    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        ''Xoa khoi san pham
        RemoveProduct()
    End Sub

    Private Sub GridProduct_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridProduct.DoubleClick
        AddProduct()
    End Sub

    ''' <summary>
    ''' All columns are hidden, then product code and name are shown in that order before
    ''' clsuf.FormatGridFromDB is applied.
    ''' </summary>
    Private Sub GridProduct_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridProduct.InitializeLayout
        ''set cot hien thi
        If Me.GridProduct.DataSource Is Nothing Then Exit Sub
        Dim i As Integer = 0
        Dim j As Integer
        For i = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        j = 0
        e.Layout.Bands(0).Columns("s_Product_ID").Hidden = False
        e.Layout.Bands(0).Columns("s_Product_ID").Header.VisiblePosition = j
        e.Layout.Bands(0).Columns("s_Product_ID").Header.Caption = "Mã hàng"
        e.Layout.Bands(0).Columns("s_Product_ID").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("s_Product_ID").Width = 60

        j = j + 1
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_Name").Header.VisiblePosition = j
        e.Layout.Bands(0).Columns("s_Name").Header.Caption = "Tên hàng"
        e.Layout.Bands(0).Columns("s_Name").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
        clsuf.FormatGridFromDB(Me.Name, GridProduct, m_Lang)

        Me.GridProduct.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        ' Column filters default to Contains, so typing part of a code or name matches.
        Me.GridProduct.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
    End Sub
#Region "Grid2"
    ''' <summary>
    ''' Every quantity cell is rewritten through Format with m_strFormatNum, with Nothing taken as 0
    ''' by IsNull; each write raises AfterCellUpdate, hence the flag.
    ''' </summary>
    Private Sub Change()
        ''Xu ly thay doi cot thanh tien
        f_CellUpdate = False
        Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow
        For Each row In Me.Grid.Rows

            row.Cells("f_EncloseQuantity").Value = Format(IsNull(row.Cells("f_EncloseQuantity").Value, 0), m_strFormatNum)

        Next
        f_CellUpdate = True

    End Sub
    Private Sub Grid_AfterCellUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles Grid.AfterCellUpdate
        If f_CellUpdate = False Then Exit Sub
        ' Commits the edited cell into the bound item before all rows are reformatted.
        If Me.Grid.ActiveRow IsNot Nothing Then Me.Grid.ActiveRow.Update()
        Change()
    End Sub

    Private Sub Grid_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles Grid.CellChange
        UltraCellChange(e)
    End Sub

    Private Sub Grid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid.DoubleClick
        RemoveProduct()
    End Sub

    Private Sub Grid_CellDataError(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellDataErrorEventArgs) Handles Grid.CellDataError
        ' The grid's own error dialog is suppressed in favour of this message, and the cell goes
        ' back to its value before the edit.
        e.RaiseErrorEvent = False
        ShowMsgMultiLang("Dữ liệu không hợp lệ !", 318)
        e.RestoreOriginalValue = True
    End Sub

    Private Sub Grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grid.InitializeLayout
        ''Dinh dang luoi
        If fGrid = True Then Exit Sub
        fGrid = True
        ' FormatGridFromDB runs before the columns below are unhidden, so these four columns show
        ' whatever it sets.
        clsuf.FormatGridFromDB(Me.Name, Grid, m_Lang)
        Dim i As Integer = 0
        e.Layout.Bands(0).Columns("s_EncloseProduct_IDchar").Hidden = False
        i = i + 1
        e.Layout.Bands(0).Columns("Product_Name").Hidden = False
        i = i + 1
        e.Layout.Bands(0).Columns("f_EncloseQuantity").Hidden = False
        ' Only quantity and note are editable on click, and both are tinted MistyRose to mark
        ' that.
        e.Layout.Bands(0).Columns("f_EncloseQuantity").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.Edit
        e.Layout.Bands(0).Columns("f_EncloseQuantity").CellAppearance.BackColor = Color.MistyRose
        i = i + 1
        e.Layout.Bands(0).Columns("s_Note").Hidden = False
        e.Layout.Bands(0).Columns("s_Note").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.Edit
        e.Layout.Bands(0).Columns("s_Note").CellAppearance.BackColor = Color.MistyRose
        Me.Grid.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        Me.Grid.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
    End Sub

    Private Sub Grid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyDown
        ''Xu ly phim tat
        If e.Control And e.KeyCode = Keys.Z Then
            Dim frm As New Ulti.FrmFormatUltraGrid(Me.Name, Grid, m_Lang)
            frm.ShowDialog()
        End If
    End Sub
#End Region

    Private Sub GridProduct_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridProduct.KeyDown
        ''Xu ly phim tat
        If e.Control And e.KeyCode = Keys.Z Then
            ' Same Ctrl+Z dialog, here for the candidate grid.
            Dim frm As New Ulti.FrmFormatUltraGrid(Me.Name, GridProduct, m_Lang)
            frm.ShowDialog()
        End If
    End Sub

End Class
