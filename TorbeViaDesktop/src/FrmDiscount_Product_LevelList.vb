' A dialog lists product discount levels in an Infragistics grid bound directly to the list given
' to the constructor, and lets the user delete entries from it. Loading applies the system colour
' and, when needed, translations, then binds the grid, which triggers the one-time column layout.
' A right-click opens a context menu whose edit and delete items appear only when a data row is
' active. Delete finds the item by its i_Ordinal value and removes it from the list held as the
' grid's data source.
Imports TorbeVia.Ulti
Imports TorbeVia.Model
Imports TorbeVia.BLL
Public Class FrmDiscount_Product_LevelList
    ''' <summary>
    ''' Only the second constructor sets this; after the parameterless one it stays Nothing and the
    ''' grid is bound to nothing.
    ''' </summary>
    Private arrDisLevel As IList(Of MPR_Discount_ProductDetail_Level)
    ''' <summary>
    ''' Guard so the column setup in Grid_InitializeLayout runs only once, even when the data source
    ''' is reassigned after a delete.
    ''' </summary>
    Dim fGrid As Boolean
    Public Sub New()
        MyBase.New()
        fGrid = False
        InitializeComponent()
    End Sub
    Public Sub New(ByVal m_arrDislevel As IList(Of MPR_Discount_ProductDetail_Level))
        MyBase.New()
        fGrid = False
        InitializeComponent()
        arrDisLevel = m_arrDislevel
    End Sub
    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ClearMemoryUses()
    End Sub
    Private Sub FrmDiscount_Product_LevelList_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' Ctrl+L opens the editor for this form's translated texts.
        If e.Control And e.KeyCode = Keys.L Then FormatLang()
    End Sub

    Private Sub FrmDiscount_Product_LevelList_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp

    End Sub

    Private Sub FrmDiscount_Product_LevelList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.BackColor = m_sysColor
        ' Translations load only when m_Lang is not 1.
        If m_Lang <> 1 Then LoadLang()
        ' Binding here raises Grid_InitializeLayout for the first time.
        Grid.DataSource = arrDisLevel
    End Sub
#Region "--------------------------Procedures--------------------"

    ''' <summary>
    ''' Linear scan that returns the position of the first item whose i_Ordinal matches, or -1 when
    ''' none does or the list is empty; e.g. ordinals 3, 5, 7 searched for 5 give 1.
    ''' </summary>
    Private Function getindexArrDisLevel(ByVal lstDisLevel As IList(Of MPR_Discount_ProductDetail_Level), ByVal Ordinal As Integer) As Integer
        Dim i As Integer = 0
        For Each e As MPR_Discount_ProductDetail_Level In lstDisLevel
            If e.i_Ordinal = Ordinal Then
                Return i
            End If
            i = i + 1
        Next
        Return -1
    End Function
#End Region
#Region "-------------------Language--------------------"
    Private Sub LoadLang()
        clsLang.FormatLang(m_Lang, New ContextMenuStrip() {ctMenu}, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
    End Sub
    Private Sub FormatLang()
        Dim frm As New FrmFormatLangForm(New ContextMenuStrip() {ctMenu}, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
        frm.Show()
    End Sub
#End Region

    Private Sub Grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grid.InitializeLayout
        If fGrid = True Then
            Exit Sub
        End If
        fGrid = True
        Dim indCol As Integer = 0
        ' Every column is hidden first, so only the four shown below appear, whatever other
        ' properties the item type has.
        For ind = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(ind).Hidden = True
        Next
        indCol = 0
        With e.Layout.Bands(0)
            '!!!!!-----0
            .Columns("m_MinRevenue").Header.VisiblePosition = indCol
            .Columns("m_MinRevenue").Hidden = False
            .Columns("m_MinRevenue").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("m_MinRevenue").Format = m_strFormatCur
            .Columns("m_MinRevenue").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
            '!!!!!----1
            indCol = indCol + 1
            .Columns("f_Percentage").Header.VisiblePosition = indCol
            .Columns("f_Percentage").Hidden = False
            .Columns("f_Percentage").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("f_Percentage").Format = m_strFormatNum
            .Columns("f_Percentage").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
            '!!!!!----2
            indCol = indCol + 1
            .Columns("m_Discount").Header.VisiblePosition = indCol
            .Columns("m_Discount").Hidden = False
            .Columns("m_Discount").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("m_Discount").Format = m_strFormatCur
            .Columns("m_Discount").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
            '!!!!!----3
            indCol = indCol + 1
            .Columns("s_Note").Header.VisiblePosition = indCol
            .Columns("s_Note").Hidden = False
            .Columns("s_Note").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            .Columns("s_Note").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
        End With
        ' Saved per-form layout is applied after these defaults, so it can override them.
        clsuf.FormatGridFromDB(Me.Name, Grid, m_Lang)
        Grid.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        ' Row filters default to a "contains" match.
        Grid.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
    End Sub
    Private Sub Grid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyDown
        If e.Control And e.KeyCode = Keys.Z Then
            ' Ctrl+Z opens the grid layout dialog modally; it is disposed afterwards because a
            ' form shown with ShowDialog is not disposed on close.
            Dim fmGrid As New FrmFormatUltraGrid(Me.Name, Grid, m_Lang)
            fmGrid.ShowDialog()
            fmGrid.Dispose()
        End If
    End Sub


    Private Sub Grid_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grid.MouseDown
        If e.Button <> Windows.Forms.MouseButtons.Right Then Exit Sub
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ctMenu.Show(Grid, New Point(e.X, e.Y))
        End If
        ' Edit and delete are hidden when there is no active row or its index is -1, i.e. it is
        ' not a data row.
        Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow = Grid.ActiveRow
        If row Is Nothing Then
            T_Edit.Visible = False
            T_DEL.Visible = False
            Exit Sub
        End If
        If row.Index = -1 Then
            T_Edit.Visible = False
            T_DEL.Visible = False
        Else
            T_Edit.Visible = True
            T_DEL.Visible = True
        End If
    End Sub

    Private Sub T_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Add.Click
    End Sub

    Private Sub T_Edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Edit.Click
    End Sub

    Private Sub T_DEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_DEL.Click
        If Grid.ActiveRow Is Nothing Then Exit Sub
        If Grid.ActiveRow.Index = -1 Then Exit Sub
        ' The list is read back from the grid rather than from the field.
        Dim arrDisLevel As IList(Of MPR_Discount_ProductDetail_Level) = CType(Grid.DataSource, IList(Of MPR_Discount_ProductDetail_Level))
        If arrDisLevel Is Nothing Then Exit Sub
        ' The match uses the row's i_Ordinal cell rather than its grid index, so sorting or
        ' filtering the grid cannot pick the wrong item.
        Dim index As Integer = getindexArrDisLevel(arrDisLevel, CInt(Grid.ActiveRow.Cells("i_Ordinal").Value))
        If index = -1 Then Exit Sub
        arrDisLevel.RemoveAt(index)
        ' Rebinding and reloading show the removal; fGrid keeps the column setup from running
        ' again.
        Grid.DataSource = arrDisLevel
        Grid.Rows.Refresh(Infragistics.Win.UltraWinGrid.RefreshRow.ReloadData)
    End Sub

End Class
