' Lets the user choose which products go into a discount's enclosed list and set a quantity for
' each. The caller's list is bound to Grid and edited in place. GridProduct shows a product table
' with the already enclosed products taken out. AddProduct and RemoveProduct move rows between the
' two, and the group combo reloads the product table through FilterGroup. Save closes only when
' every enclosed item has a nonzero quantity, while Exit puts the list back to the snapshot taken
' in the constructor.
Imports Infragistics.Win.UltraWinGrid
Public Class FrmDiscount_EncloseSup
    Private WithEvents b As New BLL.BDiscount_Product
    ''' <summary>
    ''' The caller's own list. Grid is bound to it, so adds and removals made here are seen by the
    ''' caller after Close.
    ''' </summary>
    Dim arrDisEnclose As IList(Of TorbeVia.Model.MPR_DiscountDetail_Enclose)
    ' The items the list held when the dialog opened, which Cancel puts back.
    Dim arrOpened As List(Of TorbeVia.Model.MPR_DiscountDetail_Enclose)
    ''' <summary>
    ''' Copied onto m_MinRevenue of each item that AddProduct creates.
    ''' </summary>
    Dim MinRevenue As Double = 0
    ''' <summary>
    ''' Cleared while Change rewrites quantity cells, so the AfterCellUpdate raised by those writes
    ''' returns at once instead of recursing.
    ''' </summary>
    Dim f_CellUpdate As Boolean = True

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub
    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ClearMemoryUses()
    End Sub
    Public Sub New(ByVal m_arrDisEnclose As IList(Of TorbeVia.Model.MPR_DiscountDetail_Enclose), ByVal m_MinRevenue As Double)
        InitializeComponent()
        arrDisEnclose = m_arrDisEnclose
        ' A new list holding the same item objects, so later Add and Remove calls on arrDisEnclose
        ' leave it intact. Field values edited on those objects are shared with it.
        arrOpened = New List(Of TorbeVia.Model.MPR_DiscountDetail_Enclose)(m_arrDisEnclose)
        MinRevenue = m_MinRevenue
    End Sub
    Private Sub FrmDiscount_EncloseSup_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Ctrl+L opens the language-format form for this form. The comparison binds before And, so
        ' this reads Control And (KeyCode = L).
        If e.Control And e.KeyCode = Keys.L Then
            FormatLang()
        End If
    End Sub
    Private Sub FrmDiscount_EncloseSup_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BackColor = m_sysColor
        ' Set the title of the form
        Me.Text = Formtitle
        Me.Icon = My.Resources.TorbeVia_logo
        cboGroup.DisplayMember = "s_Name"
        cboGroup.ValueMember = "s_ID"
        cboGroup.DataSource = b.getListGroup()
        ' If setting the value raises ValueChanged, FilterGroup binds a list here, but that
        ' binding is replaced below by the list loaded with an empty group.
        cboGroup.Value = "0"
        Grid.DataSource = arrDisEnclose
        ' Product list fetched with an empty group argument. The loop below drops products that
        ' are already enclosed.
        Dim tbl As DataTable = DanhSachHangHoa("", OptionAddOrNew.None, "", False, False, "", False, False, False)
        Dim i As Integer = 0
        If arrDisEnclose.Count > 0 Then
            For Each FileLog As TorbeVia.Model.MPR_DiscountDetail_Enclose In arrDisEnclose
                For i = 0 To tbl.Rows.Count - 1 Step 1
                    If tbl.Rows(i).RowState <> DataRowState.Deleted Then
                        ' The item's ID is trimmed and its single quotes doubled before it is
                        ' compared with s_ID. Exit For stops at the first match, so at most one
                        ' table row is removed per enclosed item.
                        If FileLog.s_Product_ID.Trim.Replace("'", "''") = tbl.Rows(i).Item("s_ID") Then
                            tbl.Rows.RemoveAt(i)
                            Exit For
                        End If
                    End If
                Next i
            Next FileLog
        End If
        ' Reset so GridProduct_InitializeLayout formats the grid again for the table bound next,
        ' even if an earlier binding already set the flag.
        fGridProduct = False
        GridProduct.DataSource = tbl
        If m_Lang <> 1 Then
            LoadLang()
        End If
    End Sub
    Private Sub FilterGroup()
        ' With no group chosen (Nothing or empty), the current product list is left as it is.
        If cboGroup.Value Is Nothing Then Exit Sub
        If cboGroup.Value = "" Then Exit Sub
        ' Binds a new table. Once fGridProduct is set, this rebinding skips the layout formatting.
        GridProduct.DataSource = DanhSachHangHoa(cboGroup.Value, OptionAddOrNew.None, "", False, False, "", False, False, False)
        Dim tbl As DataTable = GridProduct.DataSource
        Dim i As Integer = 0
        ' Same exclusion as in Load, so enclosed products stay out of the list when the group
        ' changes.
        If arrDisEnclose.Count > 0 Then
            For Each FileLog As TorbeVia.Model.MPR_DiscountDetail_Enclose In arrDisEnclose
                For i = 0 To tbl.Rows.Count - 1 Step 1
                    If tbl.Rows(i).RowState <> DataRowState.Deleted Then
                        If FileLog.s_Product_ID.Trim.Replace("'", "''") = tbl.Rows(i).Item("s_ID") Then
                            tbl.Rows.RemoveAt(i)
                            Exit For
                        End If
                    End If
                Next i
            Next FileLog
        End If
    End Sub
    Private Sub LoadLang()
        clsLang.FormatLang(m_Lang, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
    End Sub
    Private Sub FormatLang()
        Dim f As New FrmFormatLangForm(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
        f.Show()
    End Sub
    ''' <summary>
    ''' Moves every selected row, not only the active one. The active row only checks that a row is
    ''' current. Selected GridProduct rows are matched to table rows through their bound data row.
    ''' </summary>
    Private Sub AddProduct()
        Dim tbl As DataTable = GridProduct.DataSource
        Dim arrPro As IList(Of TorbeVia.Model.MPR_DiscountDetail_Enclose) = Grid.DataSource
        Dim x As Infragistics.Win.UltraWinGrid.UltraGridRow = GridProduct.ActiveRow
        If x Is Nothing Then Exit Sub
        If x.Index = -1 Then Exit Sub
        ' Selected rows are gathered as DataRows first, because removing table rows below changes
        ' the grid rows that would otherwise still be read.
        Dim selRows As New List(Of DataRow)
        For Each sr As Infragistics.Win.UltraWinGrid.UltraGridRow In GridProduct.Selected.Rows
            Dim drv As DataRowView = TryCast(sr.ListObject, DataRowView)
            If drv IsNot Nothing Then selRows.Add(drv.Row)
        Next sr
        Dim i As Integer = 0
        ' i advances only when the row stays, because a removed row shifts the next one into index
        ' i. Example: with rows A, B, C and A and B selected, A goes at i=0, B then sits at 0 and
        ' goes, C is kept and i becomes 1, which ends the loop.
        While i < tbl.Rows.Count
            ' Parsed as (RowState = Deleted) = False, meaning the row is not marked deleted.
            If tbl.Rows(i).RowState = DataRowState.Deleted = False Then
                If selRows.Contains(tbl.Rows(i)) Then
                    Dim pro As New TorbeVia.Model.MPR_DiscountDetail_Enclose
                    pro.m_MinRevenue = MinRevenue
                    pro.s_Product_ID = tbl.Rows(i).Item("s_ID")
                    pro.Product_IDchar = tbl.Rows(i).Item("s_Product_ID")
                    pro.Product_Name = tbl.Rows(i).Item("s_Name")
                    ' Quantity starts at 0, which btnSave rejects until the user enters one.
                    pro.f_Quantity = 0
                    pro.s_Note = ""
                    arrPro.Add(pro)
                    tbl.Rows.Remove(tbl.Rows(i))
                Else
                    i = i + 1
                End If
            Else
                i = i + 1
            End If
        End While
        ' Rebinding and refreshing with FireInitializeRow makes Grid show the items appended to
        ' the list.
        Grid.DataSource = arrPro
        Grid.Rows.Refresh(RefreshRow.FireInitializeRow)
    End Sub
    ''' <summary>
    ''' Moves selected enclosed items back into GridProduct's table in two passes. The first pass
    ''' flags the item behind each selected Grid row with b_isSelect. The second walks the list,
    ''' builds a table row from each flagged item's s_Product_ID, Product_IDchar and Product_Name,
    ''' and removes that item from the list. The flag stays True on removed items.
    ''' </summary>
    Private Sub RemoveProduct()
        Dim arrPro As IList(Of TorbeVia.Model.MPR_DiscountDetail_Enclose) = Grid.DataSource
        Dim i As Integer
        ' Nothing changes when either grid is unbound.
        If arrPro Is Nothing Then Exit Sub
        If GridProduct.DataSource Is Nothing Then Exit Sub
        Dim proOK As TorbeVia.Model.MPR_DiscountDetail_Enclose
        Dim tbl As DataTable = GridProduct.DataSource
        For i = 0 To Grid.Rows.Count - 1 Step 1
            proOK = TryCast(Grid.Rows(i).ListObject, TorbeVia.Model.MPR_DiscountDetail_Enclose)
            ' An item is marked through the item bound to the selected grid row.
            If proOK IsNot Nothing Then
                If Grid.Rows(i).Selected = True Then
                    proOK.b_isSelect = True
                End If
            End If
        Next i
        Dim row As DataRow
        i = 0
        ' As in AddProduct, i advances only when nothing is removed at i.
        While i < arrPro.Count
            Dim proOK1 As TorbeVia.Model.MPR_DiscountDetail_Enclose = arrPro.Item(i)
            If proOK1.b_isSelect = True Then
                ' The new row gets only these three columns; the rest keep their defaults.
                row = tbl.NewRow
                row.Item("s_ID") = proOK1.s_Product_ID
                row.Item("s_Product_ID") = proOK1.Product_IDchar
                row.Item("s_Name") = proOK1.Product_Name
                tbl.Rows.Add(row)
                arrPro.RemoveAt(i)
            Else
                i = i + 1
            End If
        End While
        ' Clearing and then resetting the source forces Grid to rebind to the shrunken list. fGrid
        ' keeps InitializeLayout from formatting it again.
        Grid.DataSource = Nothing
        Grid.DataSource = arrPro
    End Sub
    Private Sub cboGroup_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboGroup.InitializeLayout
        If cboGroup.DataSource Is Nothing Then Exit Sub
        ' Only s_Name and s_ProductGroup_ID stay visible in the dropdown.
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_ProductGroup_ID").Hidden = False
    End Sub
    Private Sub cboGroup_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboGroup.ValueChanged
        FilterGroup()
    End Sub
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' Items are checked in list order, stopping at the first with quantity 0 and naming it as
        ' name-code. An empty list closes at once.
        Dim tbl As IList(Of TorbeVia.Model.MPR_DiscountDetail_Enclose) = Grid.DataSource
        For Each FileLog As TorbeVia.Model.MPR_DiscountDetail_Enclose In tbl
            If FileLog.f_Quantity = 0 Then
                Dim s As String
                s = TextMultiLang(m_Lang, "Chưa nhập số lượng cho hàng", 1077) & " (" & FileLog.Product_Name & "-" & FileLog.Product_IDchar & ") !"
                ShowMsg(s, m_MsgCaption)
                Exit Sub
            End If
        Next FileLog
        ' No copy back is needed, since the edits went straight into the caller's list.
        Close()

    End Sub
    ''' <summary>
    ''' btnExit is the CancelButton, so Esc also lands here. Every enclosed item is moved back,
    ''' then the items the caller's list held when the dialog opened are put back, so only this
    ''' visit's adds and removals are dropped. Each pass relies on RemoveProduct shrinking Grid.Rows.
    ''' </summary>
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' i stays 0. Each pass selects the current first row and RemoveProduct takes it out, so
        ' the loop ends when Grid has no rows.
        Dim i As Integer = 0
        While i <= Grid.Rows.Count - 1
            Grid.Rows(i).Selected = True
            RemoveProduct()
        End While
        ' RemoveProduct set b_isSelect on the snapshot items, so it is cleared before they return
        ' to the caller's list. Items added during this visit stay out because they are not in the
        ' snapshot.
        For Each item As TorbeVia.Model.MPR_DiscountDetail_Enclose In arrOpened
            item.b_isSelect = False
            arrDisEnclose.Add(item)
        Next
        Close()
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
    ''' Set on the first GridProduct layout so later rebinds keep that formatting; Load clears it.
    ''' </summary>
    Dim fGridProduct As Boolean = False
    Private Sub GridProduct_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridProduct.InitializeLayout
        If fGridProduct = True Then Exit Sub
        fGridProduct = True
        ' Saved formatting is applied first. The code below then hides every column and shows only
        ' the code and name columns, with code first at width 60.
        clsuf.FormatGridFromDB(Me.Name, GridProduct, m_Lang)
        Dim i As Integer
        For i = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        Dim VisiblePosition As Integer = 0
        e.Layout.Bands(0).Columns("s_Product_ID").Hidden = False
        e.Layout.Bands(0).Columns("s_Product_ID").Header.VisiblePosition = VisiblePosition
        e.Layout.Bands(0).Columns("s_Product_ID").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("s_Product_ID").Width = 60
        VisiblePosition += 1
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_Name").Header.VisiblePosition = VisiblePosition
        e.Layout.Bands(0).Columns("s_Name").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
        GridProduct.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
    End Sub
    Private Sub Change()
        f_CellUpdate = False
        Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow
        For Each row In Grid.Rows
            ' Each quantity is rewritten as its Format text with m_strFormatNum. Because
            ' f_CellUpdate is false, the AfterCellUpdate raised by each write exits.
            row.Cells("f_quantity").Value = Format(IsNull(row.Cells("f_quantity").Value, 0), m_strFormatNum)
        Next row
        f_CellUpdate = True
    End Sub
    Private Sub Grid_AfterCellUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) _
        Handles Grid.AfterCellUpdate
        If f_CellUpdate = False Then Exit Sub
        If Not Grid.ActiveRow Is Nothing Then
            ' Commits the edit to the bound item before the reformat pass.
            Grid.ActiveRow.Update()
        End If
        Change()
    End Sub
    Private Sub Grid_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles Grid.CellChange
        Dim x As Infragistics.Win.UltraWinGrid.UltraGridRow = Grid.ActiveRow
        If x Is Nothing Then Exit Sub
        If x.Index = -1 Then Exit Sub
        ' The column text is trimmed and lowercased, so the f_Quantity column matches here.
        Select Case e.Cell.Column.ToString.Trim.ToLower
            Case "f_quantity"
                ' Text that is not numeric, such as an empty cell or a stray letter, becomes 0
                ' while the user types.
                If IsNumeric(e.Cell.Text) = False Then e.Cell.Value = 0
        End Select

    End Sub
    Private Sub Grid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid.DoubleClick
        RemoveProduct()
    End Sub
    Private Sub Grid_CellDataError(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellDataErrorEventArgs) Handles Grid.CellDataError
        ' Suppresses the grid's own error, shows a localized message, and restores the cell's old
        ' value.
        e.RaiseErrorEvent = False
        ShowMsgMultiLang("Dữ liệu không hợp lệ !", 318)
        e.RestoreOriginalValue = True
    End Sub
    ''' <summary>
    ''' Once-only layout guard for Grid, like fGridProduct; it is set only in Grid_InitializeLayout.
    ''' </summary>
    Dim fGrid As Boolean = False
    Private Sub Grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grid.InitializeLayout
        If fGrid = True Then Exit Sub
        fGrid = True
        ' Hide all the column of the table 
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next

        ' Here the saved format runs after all columns are hidden. The four columns below are then
        ' shown in the order code, name, quantity, note.
        clsuf.FormatGridFromDB(Me.Name, Grid, m_Lang)
        Dim VisiblePosition As Integer = 0
        e.Layout.Bands(0).Columns("Product_IDchar").Hidden = False
        e.Layout.Bands(0).Columns("Product_IDchar").Header.VisiblePosition = VisiblePosition
        e.Layout.Bands(0).Columns("Product_IDchar").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("Product_IDchar").Width = 55
        VisiblePosition += 1
        e.Layout.Bands(0).Columns("Product_Name").Hidden = False
        e.Layout.Bands(0).Columns("Product_Name").Header.VisiblePosition = VisiblePosition
        e.Layout.Bands(0).Columns("Product_Name").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("Product_Name").Width = 100

        VisiblePosition += 1
        e.Layout.Bands(0).Columns("f_Quantity").Hidden = False
        e.Layout.Bands(0).Columns("f_Quantity").Header.VisiblePosition = VisiblePosition

        e.Layout.Bands(0).Columns("f_Quantity").CellAppearance.TextVAlign = Infragistics.Win.VAlign.Middle
        e.Layout.Bands(0).Columns("f_Quantity").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("f_Quantity").Format = m_strFormatNum
        e.Layout.Bands(0).Columns("f_Quantity").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
        ' Quantity is the editable column: a click enters edit mode with the text selected, and
        ' the tinted back color marks it.
        e.Layout.Bands(0).Columns("f_Quantity").CellClickAction = CellClickAction.EditAndSelectText
        e.Layout.Bands(0).Columns("f_Quantity").CellAppearance.BackColor = Color.MistyRose
        e.Layout.Bands(0).Columns("f_Quantity").Width = 50
        VisiblePosition = VisiblePosition + 1
        e.Layout.Bands(0).Columns("s_Note").Hidden = False
        e.Layout.Bands(0).Columns("s_Note").Header.VisiblePosition = VisiblePosition
        e.Layout.Bands(0).Columns("s_Note").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
        Grid.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        Grid.DisplayLayout.Override.RowAppearance.BorderColor = Color.CornflowerBlue
    End Sub
    Private Sub GridProduct_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridProduct.KeyDown
        ' Ctrl+Z opens a modal layout editor for GridProduct under this form's name; Grid_KeyDown
        ' does the same for Grid.
        If e.Control And e.KeyCode = Keys.Z Then
            Dim f As New TorbeVia.Ulti.FrmFormatUltraGrid(Me.Name, GridProduct, m_Lang)
            f.ShowDialog()
        End If
    End Sub
    Private Sub Grid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyDown
        If e.Control And e.KeyCode = Keys.Z Then
            Dim f As New TorbeVia.Ulti.FrmFormatUltraGrid(Me.Name, Grid, m_Lang)
            f.ShowDialog()
        End If
    End Sub
End Class
