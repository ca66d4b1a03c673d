' A form that shows the discount levels of a product detail in an Infragistics grid, bound
' directly to the list handed to its constructor, and lets the user add, edit or remove levels
' from a right-click menu. Load binds the list and InitializeLayout reveals four columns in a
' fixed order. Add and edit open FrmDiscount_Product_LevelSub on that same list, then rebind and
' reload the grid. Delete removes the item from the list itself. Grid rows are matched to list
' items by their i_Ordinal value.
Imports TorbeVia.Model
Imports TorbeVia.Ulti
Imports Infragistics.Win
Public Class FrmDiscount_Product_LevelListSubb
    ''' <summary>
    ''' The caller's list, kept by reference, so removals made here change the caller's object;
    ''' after the parameterless constructor it stays Nothing and the grid gets no rows.
    ''' </summary>
    Private arrDisLevel As IList(Of MPR_Discount_ProductDetail_Level)
    ''' <summary>
    ''' Makes the column setup run only once, because InitializeLayout can fire again each time
    ''' Grid.DataSource is reassigned after an add, edit or delete.
    ''' </summary>
    Private fGrid As Boolean = False
    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ModMain.ClearMemoryUses()
    End Sub
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub
    Public Sub New(ByVal m_arrDislevel As IList(Of MPR_Discount_ProductDetail_Level))
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        arrDisLevel = m_arrDislevel
    End Sub
    Private Sub FrmDiscount_Product_LevelListSubb_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Ctrl+L opens the caption editor for this form and its context menu.
        If e.Control And e.KeyCode = Keys.L Then
            Call FormatLang()
        End If
    End Sub

    Private Sub FrmDiscount_Product_LevelListSubb_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
    End Sub

    Private Sub FrmDiscount_Product_LevelListSub_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.BackColor = m_sysColor
        Grid.DataSource = arrDisLevel
        ' Only when m_Lang is not 1 are stored captions applied, after the grid is already bound.
        If m_Lang <> 1 Then Call LoadLang()
    End Sub
    ''' <summary>
    ''' Linear search that returns the zero-based position of the first item whose i_Ordinal equals
    ''' Ordinal, or -1 when none matches or the list is empty; for ordinals 3, 5, 7 a search for 5
    ''' returns 1, and with duplicate ordinals the earlier item wins.
    ''' </summary>
    Private Function getindexArrDisLevel(ByVal ArrDisLevel As IList(Of MPR_Discount_ProductDetail_Level), ByVal Ordinal As Integer) As Integer
        Dim i As Integer = 0
        For Each e As MPR_Discount_ProductDetail_Level In ArrDisLevel
            If e.i_Ordinal = Ordinal Then
                Return i
            End If
            i += 1
        Next
        Return -1
    End Function

    Private Sub LoadLang()
        Dim ctMenu1 As ContextMenuStrip() = {ctMenu}
        clsLang.FormatLang(m_Lang, ctMenu1, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
    End Sub
    Private Sub FormatLang()
        Dim ctMenu1 As ContextMenuStrip() = {ctMenu}
        Dim FrmFormatLangForm As FrmFormatLangForm
        FrmFormatLangForm = New FrmFormatLangForm(ctMenu1, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
        FrmFormatLangForm.Show()
    End Sub
    Private Sub Grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grid.InitializeLayout
        If fGrid Then Return
        fGrid = True
        Dim i As Integer
        ' Every column starts hidden, so only the four named below are ever visible before the
        ' stored layout is applied.
        For i = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        ' i becomes the display order: m_MinRevenue 0, f_Percentage 1, m_Discount 2, s_Note 3.
        i = 0

        e.Layout.Bands(0).Columns.Item("m_MinRevenue").Header.VisiblePosition = i
        e.Layout.Bands(0).Columns.Item("m_MinRevenue").Hidden = False
        e.Layout.Bands(0).Columns.Item("m_MinRevenue").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        ' Money columns use the currency format, while the percentage column uses the number
        ' format.
        e.Layout.Bands(0).Columns.Item("m_MinRevenue").Format = m_strFormatCur
        e.Layout.Bands(0).Columns.Item("m_MinRevenue").Header.Appearance.TextHAlign = HAlign.Center

        i += 1

        e.Layout.Bands(0).Columns.Item("f_Percentage").Header.VisiblePosition = i
        e.Layout.Bands(0).Columns.Item("f_Percentage").Hidden = False
        e.Layout.Bands(0).Columns.Item("f_Percentage").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns.Item("f_Percentage").Format = m_strFormatNum
        e.Layout.Bands(0).Columns.Item("f_Percentage").Header.Appearance.TextHAlign = HAlign.Center

        i += 1

        e.Layout.Bands(0).Columns.Item("m_Discount").Header.VisiblePosition = i
        e.Layout.Bands(0).Columns.Item("m_Discount").Hidden = False
        e.Layout.Bands(0).Columns.Item("m_Discount").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns.Item("m_Discount").Format = m_strFormatCur
        e.Layout.Bands(0).Columns.Item("m_Discount").Header.Appearance.TextHAlign = HAlign.Center

        i += 1

        e.Layout.Bands(0).Columns.Item("s_Note").Header.VisiblePosition = i
        e.Layout.Bands(0).Columns.Item("s_Note").Hidden = False
        e.Layout.Bands(0).Columns.Item("s_Note").CellAppearance.TextHAlign = HAlign.Left
        e.Layout.Bands(0).Columns.Item("s_Note").Header.Appearance.TextHAlign = HAlign.Center
        Grid.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor

        ' Filtering defaults to a contains match instead of an exact match.
        e.Layout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains

        ' The saved per-form layout is applied last, so it can override the defaults set above.
        clsuf.FormatGridFromDB(Me.Name, Me.Grid, m_Lang)
    End Sub
    Private Sub Grid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyDown
        ' Ctrl+Z on the grid opens the modal layout editor for this grid.
        If e.Control And e.KeyCode = Keys.Z Then
            Dim frmFUG As FrmFormatUltraGrid
            frmFUG = New FrmFormatUltraGrid(Me.Name, Me.Grid, m_Lang)
            frmFUG.ShowDialog()
        End If
    End Sub
    Private Sub Grid_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grid.MouseDown
        ' Only a right-click goes on; the menu is shown first, then Edit and Delete are shown or
        ' hidden based on the active row.
        If (e.Button = Windows.Forms.MouseButtons.Right) = False Then Exit Sub
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ctMenu.Show(Grid, New Point(e.X, e.Y))
        End If
        Dim AcRow As Infragistics.Win.UltraWinGrid.UltraGridRow
        AcRow = Grid.ActiveRow
        If AcRow Is Nothing Then
            T_Edit.Visible = False
            T_DEL.Visible = False
            Exit Sub
        End If
        ' A row with index -1 does not stand for a list item, so it can't be edited or deleted.
        If AcRow.Index = -1 Then
            T_Edit.Visible = False
            T_DEL.Visible = False
            Exit Sub
        End If
        T_Edit.Visible = True
        T_DEL.Visible = True
    End Sub

    Private Sub T_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Add.Click
        ' The data source is the same list object as arrDisLevel, so the dialog works on the list
        ' the caller passed.
        Dim vprogram_list As IList(Of MPR_Discount_ProductDetail_Level) = Grid.DataSource
        Dim FrmDiscount_Product_Level_Sub As New FrmDiscount_Product_LevelSub(vprogram_list)
        FrmDiscount_Product_Level_Sub.ShowDialog()
        ' Rebinding and ReloadData make the grid show whatever the dialog changed in the list.
        Grid.DataSource = vprogram_list
        Grid.Rows.Refresh(Infragistics.Win.UltraWinGrid.RefreshRow.ReloadData)
    End Sub

    Private Sub T_Edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Edit.Click
        If Grid.ActiveRow Is Nothing Then Exit Sub
        If Grid.ActiveRow.Index = -1 Then Exit Sub
        Dim vprogram_list As IList(Of MPR_Discount_ProductDetail_Level) = Grid.DataSource
        ' The row is found by its hidden i_Ordinal cell, not by row index, so sorting or filtering
        ' in the grid can't point at the wrong list item.
        Dim intIndex As Integer = getindexArrDisLevel(vprogram_list, Grid.ActiveRow.Cells("i_Ordinal").Value)
        If intIndex = -1 Then Exit Sub

        Dim vprogram As MPR_Discount_ProductDetail_Level = vprogram_list(intIndex)

        Dim FrmDiscount_Product_Level_Sub As New FrmDiscount_Product_LevelSub(vprogram_list)
        ' The overload that takes the item opens the dialog on that existing level.
        vprogram = FrmDiscount_Product_Level_Sub.ShowDialog(vprogram)

        Grid.DataSource = vprogram_list
        Grid.Rows.Refresh(Infragistics.Win.UltraWinGrid.RefreshRow.ReloadData)
    End Sub

    Private Sub T_DEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_DEL.Click
        If Grid.ActiveRow Is Nothing Then Exit Sub
        If Grid.ActiveRow.Index = -1 Then Exit Sub

        Dim vprogram_list As IList(Of MPR_Discount_ProductDetail_Level) = Grid.DataSource

        If vprogram_list Is Nothing Then Exit Sub
        Dim intIndex As Integer = getindexArrDisLevel(vprogram_list, Grid.ActiveRow.Cells("i_Ordinal").Value)
        If intIndex = -1 Then Exit Sub

        ' The item is removed in place, so the caller's list loses it at once and the grid is then
        ' reloaded to match.
        vprogram_list.RemoveAt(intIndex)

        Grid.DataSource = vprogram_list
        Grid.Rows.Refresh(Infragistics.Win.UltraWinGrid.RefreshRow.ReloadData)
    End Sub


End Class
