' Lets the user pick which products go with one main product, and in what quantity, by moving them
' between two grids. GridProduct is bound to a DataTable of candidate products. Grid is bound to
' the caller's list of enclose items, which the form edits in place. AddProduct turns selected
' table rows into list items and deletes those rows, and RemoveProduct does the reverse. Load and
' FilterGroup rebuild the candidate table and drop the row for the main product and the rows for
' items already listed. Save closes only when each item has a non-zero quantity, while Cancel
' empties the list and refills it from the snapshot taken in the constructor.
Imports Infragistics.Win

Public Class FrmDiscount_Product_EncloseSub
    Private WithEvents b As New BLL.BDiscount_ProductSub
    Dim arrDisEnclose As IList(Of Model.MPR_Discount_ProductDetail_Enclose)
    ' The items the list held when the dialog opened, which Cancel puts back.
    Dim arrOpened As List(Of Model.MPR_Discount_ProductDetail_Enclose)
    ''' <summary>
    ''' ID of the main product: its row is kept out of the pick list, and it becomes s_Product_ID of
    ''' every item AddProduct creates.
    ''' </summary>
    Dim s_ProID As String
    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ClearMemoryUses()
    End Sub
    ''' <summary>
    ''' Leaves arrDisEnclose and arrOpened as Nothing, while Load reads arrDisEnclose.Count, so
    ''' opening the form needs the other constructor.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal m_arrDisEnclose As IList(Of Model.MPR_Discount_ProductDetail_Enclose), ByVal m_s_prodID As String)
        InitializeComponent()
        arrDisEnclose = m_arrDisEnclose
        ' New List copies only the references, so the snapshot holds the same item objects as the
        ' caller's list and keeps them after Cancel clears that list.
        arrOpened = New List(Of Model.MPR_Discount_ProductDetail_Enclose)(m_arrDisEnclose)
        s_ProID = m_s_prodID
    End Sub

    Private Sub FrmDiscount_Product_EncloseSub_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Ctrl+L opens the language-format form for this form without waiting for it to close.
        If e.Control And e.KeyCode = Keys.L Then
            FormatLang()
        End If
    End Sub
    Private Sub FrmDiscount_Product_EncloseSub_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BackColor = m_sysColor
        Me.Text = Formtitle
        Me.Icon = My.Resources.TorbeVia_logo

        cboGroup.DisplayMember = "s_Name"
        cboGroup.ValueMember = "s_ID"
        ' The combo lists groups from b.getListGroup, showing s_Name and keeping s_ID as the value
        ' FilterGroup passes on.
        cboGroup.DataSource = b.getListGroup()
        cboGroup.Value = "0"

        Grid.DataSource = arrDisEnclose

        Dim l_dt As DataTable = DanhSachHangHoa("", OptionAddOrNew.None, "", False, False, "", False, False, False)
        Dim i As Integer = 0
        ' Only the first row whose s_ID equals the main product's ID is removed, and Exit For ends
        ' the loop before the shrinking row count matters.
        For i = 0 To l_dt.Rows.Count - 1
            If l_dt.Rows(i)("s_ID") = s_ProID Then
                l_dt.Rows.RemoveAt(i)
                Exit For
            End If
        Next
        ' Drops the first row matching each listed item, comparing the item's ID (trimmed, with
        ' single quotes doubled) against s_ID. Example: candidates A, B, C, D with s_ProID = B and
        ' D already listed leave A and C to pick from.
        If arrDisEnclose.Count > 0 Then
            For Each DE As Model.MPR_Discount_ProductDetail_Enclose In arrDisEnclose
                For i = 0 To l_dt.Rows.Count - 1
                    If l_dt.Rows(i).RowState <> DataRowState.Deleted AndAlso DE.s_EncloseProduct_ID.Trim.Replace("'", "''") = l_dt.Rows(i)("s_ID") Then
                        l_dt.Rows.RemoveAt(i)
                        Exit For
                    End If
                Next
            Next
        End If

        ' Assigned after cboGroup.Value is set, so it replaces any table FilterGroup bound in
        ' between.
        GridProduct.DataSource = l_dt
        If m_Lang <> 1 Then LoadLang()
    End Sub

    ''' <summary>
    ''' Rebinds GridProduct to the chosen group's products and applies the same two exclusions as
    ''' Load. AddProduct adds to this same list, so items picked earlier in this visit also stay out
    ''' of the new table.
    ''' </summary>
    Private Sub FilterGroup()
        ' A value of Nothing or an empty value leaves the current table in place.
        If cboGroup.Value Is Nothing Then Exit Sub
        If cboGroup.Value = "" Then Exit Sub
        GridProduct.DataSource = DanhSachHangHoa(cboGroup.Value, OptionAddOrNew.None, "", False, False, "", False, False, False)

        'Loai hang kem theo trong luoi ben phai
        Dim dtp As DataTable = GridProduct.DataSource
        Dim i As Integer = 0
        For i = 0 To dtp.Rows.Count - 1
            If dtp.Rows(i)("s_ID") = s_ProID Then
                dtp.Rows.RemoveAt(i)
                Exit For
            End If
        Next
        If arrDisEnclose.Count > 0 Then
            For Each DE As Model.MPR_Discount_ProductDetail_Enclose In arrDisEnclose
                For i = 0 To dtp.Rows.Count - 1
                    If dtp.Rows(i).RowState <> DataRowState.Deleted AndAlso DE.s_EncloseProduct_ID.Trim.Replace("'", "''") = dtp.Rows(i)("s_ID") Then
                        dtp.Rows.RemoveAt(i)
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
        Dim FrmFormatLang As New FrmFormatLangForm(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
        FrmFormatLang.Show()
    End Sub

    ''' <summary>
    ''' Moves every selected, non-deleted candidate row into the enclose list. It does nothing
    ''' unless GridProduct has an active data row; an index of -1 is not one.
    ''' </summary>
    Private Sub AddProduct()
        Dim dt As DataTable = GridProduct.DataSource
        Dim DE As IList(Of Model.MPR_Discount_ProductDetail_Enclose) = Grid.DataSource
        Dim roww As UltraWinGrid.UltraGridRow = GridProduct.ActiveRow
        If roww Is Nothing Then Exit Sub
        If roww.Index = -1 Then Exit Sub

        Dim i As Integer = 0
        ' i advances only when the row stays, because removing row i shifts the next row into
        ' index i. Example: rows A, B, C with A and C selected: A goes and i stays 0, B stays and
        ' i becomes 1, C goes and the loop ends with only B left.
        Do While i < dt.Rows.Count
            If dt.Rows(i).RowState <> DataRowState.Deleted Then
                ' Looks up the grid row that shows dt.Rows(i).
                If IsRowSelected(GridProduct, dt.Rows(i)) Then
                    Dim mDE As New Model.MPR_Discount_ProductDetail_Enclose
                    mDE.s_Product_ID = s_ProID
                    mDE.s_EncloseProduct_ID = dt.Rows(i)("s_ID")
                    mDE.s_EncloseProduct_IDchar = dt.Rows(i)("s_Product_ID")
                    mDE.Product_Name = dt.Rows(i)("s_Name")
                    ' Quantity starts at 0, which btnSave_Click refuses, so the user must type a
                    ' quantity for each new item.
                    mDE.f_EncloseQuantity = 0
                    mDE.s_Note = ""

                    DE.Add(mDE)
                    dt.Rows.Remove(dt.Rows(i))
                Else
                    i = i + 1
                End If
            Else
                i = i + 1
            End If
        Loop
        ' Rebinding and refreshing with FireInitializeRow makes Grid show the items just added to
        ' the list.
        Grid.DataSource = DE
        Grid.Rows.Refresh(UltraWinGrid.RefreshRow.FireInitializeRow)
    End Sub

    ''' <summary>
    ''' Works in two passes. The first flags the list items whose grid rows are selected. The second
    ''' moves each flagged item back as a new row of the candidate table currently bound, whatever
    ''' group that table was loaded for.
    ''' </summary>
    Private Sub RemoveProduct()
        Dim DE As IList(Of Model.MPR_Discount_ProductDetail_Enclose) = Grid.DataSource
        If DE Is Nothing Then Exit Sub
        If GridProduct.DataSource Is Nothing Then Exit Sub
        Dim dt As DataTable = GridProduct.DataSource
        Dim i As Integer = 0
        Do While i < DE.Count
            Dim mDE As Model.MPR_Discount_ProductDetail_Enclose = DE(i)
            ' Flags an item only when the grid row at the same index shows the same ID.
            ' btnExit_Click sets b_isSelect itself before calling here, so its flag is honoured
            ' even without a selection.
            If Grid.Rows(i).Cells("s_EncloseProduct_ID").Value = mDE.s_EncloseProduct_ID Then
                If Grid.Rows(i).Selected Then
                    mDE.b_isSelect = True
                End If
            End If
            i = i + 1
        Loop
        Dim j As Integer = 0
        ' As in AddProduct, j stays put after RemoveAt, so the item that moves into index j is
        ' still checked.
        Do While j < DE.Count
            Dim mDE As Model.MPR_Discount_ProductDetail_Enclose = DE(j)
            If mDE.b_isSelect = True Then
                ' The new row fills only s_ID, s_Product_ID and s_Name; its other columns keep
                ' their defaults.
                Dim row As DataRow = dt.NewRow
                row("s_ID") = mDE.s_EncloseProduct_ID
                row("s_Product_ID") = mDE.s_EncloseProduct_IDchar
                row("s_Name") = mDE.Product_Name
                dt.Rows.Add(row)
                DE.RemoveAt(j)
            Else
                j = j + 1
            End If

        Loop
        Grid.DataSource = DE
        Grid.Rows.Refresh(UltraWinGrid.RefreshRow.FireInitializeRow)
    End Sub

    ''' <summary>
    ''' Shows only the name and group code columns in the drop-down, and is skipped until a data
    ''' source is bound.
    ''' </summary>
    Private Sub cboGroup_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboGroup.InitializeLayout
        If cboGroup.DataSource Is Nothing Then Exit Sub
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_ProductGroup_ID").Hidden = False
    End Sub

    Private Sub cboGroup_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboGroup.ValueChanged
        FilterGroup()
    End Sub

    ''' <summary>
    ''' Stops at the first item with quantity 0, names it in a message and keeps the dialog open; an
    ''' empty list passes. Nothing is copied back on close, because the caller's list was edited in
    ''' place.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim DE As IList(Of Model.MPR_Discount_ProductDetail_Enclose) = Grid.DataSource

        For Each md As Model.MPR_Discount_ProductDetail_Enclose In DE
            If md.f_EncloseQuantity = 0 Then
                If m_Lang = 1 Then
                    ShowMsg("Chưa nhập số lượng cho hàng " & md.Product_Name & " có mã là " & md.s_EncloseProduct_IDchar & "!", m_MsgCaption)
                Else
                    ShowMsg(clsLang.getLang(m_Lang, 1077) & "(" & md.Product_Name & ")", m_MsgCaption)
                End If
                Exit Sub
            End If
        Next
        Me.Close()
    End Sub

    ''' <summary>
    ''' Esc also lands here, because this is the CancelButton. i stays 0: each pass flags the
    ''' first item and RemoveProduct moves it back to the pick list. The loop ends only when Grid has
    ''' no rows; the items the list held when the dialog opened are then put back, so only this
    ''' visit's adds and removals are dropped.
    ''' </summary>
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Dim i As Integer = 0
        Do While i <= Grid.Rows.Count - 1
            arrDisEnclose(i).b_isSelect = True
            RemoveProduct()
        Loop
        For Each mDE As Model.MPR_Discount_ProductDetail_Enclose In arrOpened
            ' Items moved out by the loop above still carry b_isSelect = True, so clearing it
            ' keeps a later RemoveProduct on this list from moving them out unasked.
            mDE.b_isSelect = False
            arrDisEnclose.Add(mDE)
        Next
        Me.Close()
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        AddProduct()
    End Sub

    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        RemoveProduct()
    End Sub

    Private Sub GridProduct_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridProduct.DoubleClick
        AddProduct()
    End Sub

    ''' <summary>
    ''' Lets GridProduct_InitializeLayout build the layout only once, so later rebinds in
    ''' FilterGroup keep it.
    ''' </summary>
    Dim fGridProduct As Boolean = False
    Private Sub GridProduct_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridProduct.InitializeLayout
        If fGridProduct = True Then Exit Sub
        fGridProduct = True
        ' Hides every column, then shows only code and name, in that order.
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        Dim i_pos As Integer = 0

        e.Layout.Bands(0).Columns("s_Product_ID").Hidden = False
        e.Layout.Bands(0).Columns("s_Product_ID").Header.VisiblePosition = i_pos
        e.Layout.Bands(0).Columns("s_Product_ID").Header.Caption = "Mã hàng"
        e.Layout.Bands(0).Columns("s_Product_ID").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("s_Product_ID").Width = 60
        i_pos += 1

        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_Name").Header.VisiblePosition = i_pos
        e.Layout.Bands(0).Columns("s_Name").Header.Caption = "Tên hàng"
        e.Layout.Bands(0).Columns("s_Name").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center

        GridProduct.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        GridProduct.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Custom
        ' Runs after the defaults above, so whatever it applies takes precedence.
        clsuf.FormatGridFromDB(Me.Name, GridProduct, m_Lang)
    End Sub

    ''' <summary>
    ''' Rewrites each quantity as text in m_strFormatNum, passing 0 as IsNull's fallback.
    ''' f_CellUpdate is false meanwhile, so these writes do not re-enter Grid_AfterCellUpdate, which
    ''' would call Change again without end.
    ''' </summary>
    Private Sub Change()
        f_CellUpdate = False
        Dim row As UltraWinGrid.UltraGridRow
        For Each row In Grid.Rows
            row.Cells("f_EncloseQuantity").Value = Format(IsNull(row.Cells("f_EncloseQuantity").Value, 0), m_strFormatNum)
        Next
        f_CellUpdate = True
    End Sub

    ''' <summary>
    ''' Guard shared by Change and Grid_AfterCellUpdate; it is false only while Change writes cells.
    ''' </summary>
    Dim f_CellUpdate As Boolean = True

    Private Sub Grid_AfterCellUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles Grid.AfterCellUpdate
        If f_CellUpdate = False Then Exit Sub
        ' Update commits the edited row to its list item before the quantities are reformatted.
        If Not Grid.ActiveRow Is Nothing Then
            Grid.ActiveRow.Update()
        End If
        Change()
    End Sub

    Private Sub Grid_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles Grid.CellChange
        Dim row As UltraWinGrid.UltraGridRow = Grid.ActiveRow
        If row Is Nothing Then Exit Sub
        If row.Index = -1 Then Exit Sub
        ' The column's text is trimmed and lower-cased, so the match ignores case.
        Dim la As String = e.Cell.Column.ToString.Trim.ToLower
        Select Case la
            Case "f_enclosequantity"
                ' Any non-numeric text typed into the quantity cell, including an empty cell, is
                ' replaced by 0 at once.
                If Not IsNumeric(e.Cell.Text) Then e.Cell.Value = 0
        End Select
    End Sub

    ''' <summary>
    ''' Double-click mirrors the buttons: here it removes an item, while on GridProduct it adds one.
    ''' </summary>
    Private Sub Grid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid.DoubleClick
        RemoveProduct()
    End Sub

    Private Sub Grid_CellDataError(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellDataErrorEventArgs) Handles Grid.CellDataError
        ' Suppresses the grid's own error display and puts back the value the cell had before the
        ' bad entry.
        e.RaiseErrorEvent = False
        ShowMsgMultiLang("Dữ liệu không hợp lệ !", 318)
        e.RestoreOriginalValue = True
    End Sub

    Dim fGrid As Boolean = False
    Private Sub Grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grid.InitializeLayout
        ' As with fGridProduct, the layout is built only on the first InitializeLayout.
        If fGrid = True Then Exit Sub
        fGrid = True
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next

        Dim i_pos As Integer = 0

        e.Layout.Bands(0).Columns("s_EncloseProduct_IDchar").Hidden = False
        e.Layout.Bands(0).Columns("s_EncloseProduct_IDchar").Header.VisiblePosition = i_pos
        e.Layout.Bands(0).Columns("s_EncloseProduct_IDchar").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("s_EncloseProduct_IDchar").Width = 55
        i_pos += 1

        e.Layout.Bands(0).Columns("Product_Name").Hidden = False
        e.Layout.Bands(0).Columns("Product_Name").Header.VisiblePosition = i_pos
        e.Layout.Bands(0).Columns("Product_Name").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("Product_Name").Width = 100

        i_pos += 1
        ' Quantity is right-aligned, shown in m_strFormatNum and selects its text on click.
        ' Quantity and s_Note are the two editable columns and both get the MistyRose background.
        e.Layout.Bands(0).Columns("f_EncloseQuantity").Hidden = False
        e.Layout.Bands(0).Columns("f_EncloseQuantity").Header.VisiblePosition = i_pos
        e.Layout.Bands(0).Columns("f_EncloseQuantity").CellAppearance.TextVAlign = Infragistics.Win.VAlign.Middle
        e.Layout.Bands(0).Columns("f_EncloseQuantity").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("f_EncloseQuantity").Format = m_strFormatNum
        e.Layout.Bands(0).Columns("f_EncloseQuantity").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("f_EncloseQuantity").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        e.Layout.Bands(0).Columns("f_EncloseQuantity").CellAppearance.BackColor = Color.MistyRose
        e.Layout.Bands(0).Columns("f_EncloseQuantity").Width = 50

        i_pos += 1
        e.Layout.Bands(0).Columns("s_Note").Hidden = False
        e.Layout.Bands(0).Columns("s_Note").Header.VisiblePosition = i_pos
        e.Layout.Bands(0).Columns("s_Note").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        e.Layout.Bands(0).Columns("s_Note").CellAppearance.BackColor = Color.MistyRose
        e.Layout.Bands(0).Columns("s_Note").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center

        Grid.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        Grid.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Custom
        clsuf.FormatGridFromDB(Me.Name, Grid, m_Lang)
    End Sub

    Private Sub Grid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyDown
        ' Ctrl+Z opens the grid format dialog for Grid and waits for it to close;
        ' GridProduct_KeyDown does the same for GridProduct.
        If e.Control And e.KeyCode = Keys.Z Then
            Dim frmFormatGrid As New TorbeVia.Ulti.FrmFormatUltraGrid(Me.Name, Grid, m_Lang)
            frmFormatGrid.ShowDialog()
        End If
    End Sub

    Private Sub GridProduct_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridProduct.KeyDown
        If e.Control And e.KeyCode = Keys.Z Then
            Dim frmFormatGrid As New TorbeVia.Ulti.FrmFormatUltraGrid(Me.Name, GridProduct, m_Lang)
            frmFormatGrid.ShowDialog()
        End If
    End Sub
End Class
