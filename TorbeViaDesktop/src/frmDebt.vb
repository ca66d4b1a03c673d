' Loads one DataSet of orders, imports, instock imports and store stock, links each header table
' to its detail table with data relations, and binds four Infragistics grids to it. Every grid
' shares ctMenu on right click and opens FrmFormatUltraGrid on Ctrl+Z. The selected tab's key
' decides which grid the export and menu buttons act on. Each grid is styled once, on its first
' InitializeLayout, guarded by its own flag.
Imports TorbeVia.BLL
Imports Infragistics.Win
Public Class frmDebt
    ''' <summary>
    ''' Only HO is called in this form; its GetList supplies every table the grids show.
    ''' </summary>
    Dim HO As New B_HisOrder
    Dim HI As New B_HisImports
    Dim HIA As New B_HisInstockImports
    Dim Thu As Double = 0
    Dim Tra As Double = 0
    
    ''' <summary>
    ''' Ctrl+L opens FrmFormatLangForm for this form and ctMenu.
    ''' </summary>
    Private Sub frmDebt_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If e.Control Then
            If e.KeyCode = Keys.L Then
                FormatLang()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Loadinfo binds the grids before LoadLang runs, so grid layouts are formatted during binding.
    ''' Language 1 skips LoadLang, and the export button's visibility follows QuyenExportExcel.
    ''' </summary>
    Private Sub frmDebt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BackColor = m_sysColor
        Me.Text = Formtitle
        Me.Icon = My.Resources.TorbeVia_logo
        Call Loadinfo()
        If Not m_Lang = 1 Then LoadLang(m_Lang)
        btnExportExcel.Visible = QuyenExportExcel

    End Sub
    ''' <summary>
    ''' Each relation pairs a header's s_ID with its detail table's key column, so a grid bound to
    ''' the header table can show detail rows as a child band. By default, Relations.Add also
    ''' creates constraints and throws if header IDs repeat or a detail row points to a missing
    ''' header. His_StoreProductInstock gets no relation, so Ton shows a flat list.
    ''' </summary>
    Public Sub Loadinfo()
        Dim ds As DataSet = HO.GetList()
        ds.Relations.Add("His_Orders", ds.Tables("His_Orders").Columns("s_ID"), ds.Tables("His_OrderDetails").Columns("s_OrderID"))
        ds.Relations.Add("His_InstockImports", ds.Tables("His_InstockImports").Columns("s_ID"), ds.Tables("His_InstockImportDetail").Columns("s_Import_ID"))
        ds.Relations.Add("His_Imports", ds.Tables("His_Imports").Columns("s_ID"), ds.Tables("His_ImportDetail").Columns("s_Import_ID"))
        Me.GridOrders.DataSource = ds.Tables("His_Orders")
        Me.GridImportAlso.DataSource = ds.Tables("His_InstockImports")
        Me.GridImports.DataSource = ds.Tables("His_Imports")
        Me.Ton.DataSource = ds.Tables("His_StoreProductInstock")
    End Sub
    ''' <summary>
    ''' ctMenu goes into a one-element array because the parameter takes an array of menus.
    ''' </summary>
    Private Sub FormatLang()
        Dim UTB(0) As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
        Dim strmnu(0) As ContextMenuStrip
        strmnu(0) = ctMenu
        Dim a As New FrmFormatLangForm(strmnu, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
        a.Show()

    End Sub
    ''' <summary>
    ''' Applies the chosen language at once with the same argument layout as FormatLang, instead of
    ''' opening the editor.
    ''' </summary>
    Private Sub LoadLang(ByVal lang As Integer)
        Dim strmnu(0) As ContextMenuStrip
        strmnu(0) = ctMenu
        clsLang.FormatLang(lang, strmnu, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
    End Sub
    ''' <summary>
    ''' Ctrl+Z opens the modal layout dialog for this grid, passing the form name and current
    ''' language.
    ''' </summary>
    Private Sub GridOrders_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridOrders.KeyDown
        If e.Control And e.KeyCode = Keys.Z Then
            Dim strfm As New TorbeVia.Ulti.FrmFormatUltraGrid(Me.Name, GridOrders, m_Lang)
            strfm.ShowDialog()
        End If

    End Sub
    ''' <summary>
    ''' Only a right click shows the menu; e.X and e.Y are relative to the grid, so the menu opens
    ''' at the cursor.
    ''' </summary>
    Private Sub GridOrders_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridOrders.MouseDown
        If e.Button <> Windows.Forms.MouseButtons.Right Then Exit Sub
        ctMenu.Show(GridOrders, New Point(e.X, e.Y))

    End Sub


    ''' <summary>
    ''' Same Ctrl+Z behaviour as GridOrders, for GridImports.
    ''' </summary>
    Private Sub GridImports_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridImports.KeyDown
        If e.Control And e.KeyCode = Keys.Z Then
            Dim strfm As New TorbeVia.Ulti.FrmFormatUltraGrid(Me.Name, GridImports, m_Lang)
            strfm.ShowDialog()
        End If

    End Sub
    Private Sub GridImports_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridImports.MouseDown
        If e.Button <> Windows.Forms.MouseButtons.Right Then Exit Sub
        ctMenu.Show(GridImports, New Point(e.X, e.Y))

    End Sub


    ''' <summary>
    ''' Same Ctrl+Z behaviour as GridOrders, for GridImportAlso.
    ''' </summary>
    Private Sub GridImportAlso_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridImportAlso.KeyDown
        If e.Control And e.KeyCode = Keys.Z Then
            Dim strfm As New TorbeVia.Ulti.FrmFormatUltraGrid(Me.Name, GridImportAlso, m_Lang)
            strfm.ShowDialog()
        End If

    End Sub
    Private Sub GridImportAlso_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridImportAlso.MouseDown
        If e.Button <> Windows.Forms.MouseButtons.Right Then Exit Sub
        ctMenu.Show(GridImportAlso, New Point(e.X, e.Y))
    End Sub

    ''' <summary>
    ''' Same Ctrl+Z behaviour as GridOrders, for Ton.
    ''' </summary>
    Private Sub Ton_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Ton.KeyDown
        If e.Control And e.KeyCode = Keys.Z Then
            Dim strfm As New TorbeVia.Ulti.FrmFormatUltraGrid(Me.Name, Ton, m_Lang)
            strfm.ShowDialog()
        End If
    End Sub

    Private Sub Ton_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Ton.MouseDown
        If e.Button <> Windows.Forms.MouseButtons.Right Then Exit Sub
        ctMenu.Show(Ton, New Point(e.X, e.Y))
    End Sub
    ''' <summary>
    ''' Exports whichever grid belongs to the selected tab, passing an empty string as the second
    ''' argument.
    ''' </summary>
    Private Sub btnExportExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExportExcel.Click
        Dim ugrid As Infragistics.Win.UltraWinGrid.UltraGrid
        ugrid = getgrid()
        ModMain.ExportExcel(ugrid, "")
    End Sub
    ''' <summary>
    ''' Tab keys are lowercased before matching, so a key of "PNT" becomes "pnt" and returns
    ''' GridImportAlso. A key matching no case keeps the GridOrders default.
    ''' </summary>
    Private Function getgrid() As Infragistics.Win.UltraWinGrid.UltraGrid
        Dim ugrid As Infragistics.Win.UltraWinGrid.UltraGrid = GridOrders
        Select Case UltraTab.SelectedTab.Key.ToLower
            Case "px" : ugrid = GridOrders
            Case "pn" : ugrid = GridImports
            Case "pnt" : ugrid = GridImportAlso
            Case "t" : ugrid = Ton
        End Select
        Return ugrid
    End Function
    ''' <summary>
    ''' Opens the same dialog as Ctrl+Z, but for the grid on the selected tab.
    ''' </summary>
    Private Sub btnMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMenu.Click
        Dim ugrid As Infragistics.Win.UltraWinGrid.UltraGrid
        ugrid = getgrid()
        Dim strfm As New TorbeVia.Ulti.FrmFormatUltraGrid(Me.Name, ugrid, m_Lang)
        strfm.ShowDialog()
    End Sub

    ''' <summary>
    ''' InitializeLayout can fire again when a grid is rebound. This flag limits the styling and
    ''' stored-format step to the first time for the life of the form.
    ''' </summary>
    Dim fGridOrders As Boolean = False
    ''' <summary>
    ''' Sets the alternate row colour and defaults filters to Contains, then applies the layout
    ''' stored for this form and language.
    ''' </summary>
    Private Sub GridOrders_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridOrders.InitializeLayout
        If fGridOrders Then Exit Sub
        fGridOrders = True
        GridOrders.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        GridOrders.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
        clsuf.FormatGridFromDB(Me.Name, GridOrders, m_Lang)
    End Sub
    Dim fGridImports As Boolean = False
    Private Sub GridImports_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridImports.InitializeLayout
        If fGridImports Then Exit Sub
        fGridImports = True
        GridImports.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        GridImports.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
        clsuf.FormatGridFromDB(Me.Name, GridImports, m_Lang)
    End Sub
    Dim fGridImportAlso As Boolean = False
    Private Sub GridImportAlso_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridImportAlso.InitializeLayout
        If fGridImportAlso Then Exit Sub
        fGridImportAlso = True
        GridImportAlso.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        GridImportAlso.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
        clsuf.FormatGridFromDB(Me.Name, GridImportAlso, m_Lang)
    End Sub
    Dim fTon As Boolean = False
    ''' <summary>
    ''' Unlike the other three grids, Ton does not set the Contains filter default, so its filters
    ''' use the grid's own default operator.
    ''' </summary>
    Private Sub Ton_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Ton.InitializeLayout
        If fTon Then Exit Sub
        fTon = True
        Ton.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        clsuf.FormatGridFromDB(Me.Name, Ton, m_Lang)
    End Sub

End Class
