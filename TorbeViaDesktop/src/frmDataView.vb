''' <summary>
''' Shows a DataTable in a grid and re-sorts the table's DefaultView on one visible column, chosen
''' in cmbColumn, in the direction set by cmbType, whenever either combo changes. The constructor
''' binds the data, applies a stored grid format keyed by the caller name and then fills cmbColumn
''' from the first band. The format dialog changes the layout, after which the column list is
''' rebuilt. Grid printing takes its page header from the title passed in, and export is shown only
''' when QuyenExportExcel is true.
''' </summary>
Public Class frmDataView
    Dim s_Fun As String = ""
    Dim s_TiltePrint As String = ""

    ''' <summary>
    ''' With this constructor nothing is bound, so cmbColumn gets no DataSource and Sortcolumn exits
    ''' at its first check.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <param name="sFun">Form nào gọi đến</param>
    ''' <param name="sTiltePrint">Tiêu đề in ấn</param>
    Public Sub New(ByVal tbData As DataTable, ByVal sFun As String, ByVal sTiltePrint As String)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Order matters: both helpers exit when DataSource is Nothing, and the column list is
        ' built after formatting so it sees the formatted Hidden flags.
        Grid.DataSource = tbData
        s_Fun = sFun
        s_TiltePrint = sTiltePrint
        formatGrid()
        Me.getColumnList()
    End Sub

#Region "Đoạn này chỉ dùng với form gọi nhiều vùng"

    Private Sub formatGrid()
        If Grid.DataSource Is Nothing Then
            Exit Sub
        End If
        If s_Fun <> "" Then
            ' The grid is renamed per caller before it is passed to FormatGridFromDB, e.g. sFun
            ' "Sales" gives "Grid_Sales"; an empty sFun skips formatting entirely.
            Grid.Name = "Grid_" & s_Fun
            clsuf.FormatGridFromDB(Me.Name, Grid, m_Lang)
        End If
    End Sub

#End Region

    Private Sub frmDataView_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BackColor = m_sysColor
        Me.Text = Formtitle
        Me.Icon = My.Resources.TorbeVia_logo

        ' Setting the index raises SelectedIndexChanged, so Sortcolumn runs here; any index other
        ' than 1 means ascending.
        cmbType.SelectedIndex = 0

        Grid.Rows.ExpandAll(True)

        Grid.DisplayLayout.Override.ExpansionIndicator = Infragistics.Win.UltraWinGrid.ShowExpansionIndicator.CheckOnExpand
        Grid.Selected.Rows.Clear()
        btnExport.Visible = QuyenExportExcel
    End Sub

    Private Sub cmbType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbType.SelectedIndexChanged
        Call Sortcolumn()
        Grid.Selected.Rows.Clear()
    End Sub

    Private Sub SetupPrint(ByVal e As Infragistics.Win.UltraWinGrid.CancelablePrintEventArgs)

        e.PrintDocument.DefaultPageSettings.Landscape = Not ChLandscape.Checked
        e.DefaultLogicalPageLayoutInfo.PageHeader = s_TiltePrint
        e.DefaultLogicalPageLayoutInfo.PageHeaderHeight = 60
        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.FontData.SizeInPoints = 16
        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.BackColor = Color.Aqua
        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.TextHAlign = Infragistics.Win.HAlign.Left
    End Sub

    Public Sub getColumnList()
        If Grid.DataSource Is Nothing Then
            Exit Sub
        End If
        Dim tbData As DataTable = New DataTable()
        tbData.Columns.Add("ID")
        tbData.Columns.Add("Name")
        ' The first entry has an empty ID, and choosing it makes Sortcolumn clear the sort and
        ' filter.
        tbData.Rows.Add(New Object() {"", "None"})
        Dim row As DataRow

        ' Only band 0 columns that are not hidden are offered, with the column key as value and
        ' the header caption as text.
        For i As Integer = 0 To Grid.DisplayLayout.Bands(0).Columns.Count - 1
            If Grid.DisplayLayout.Bands(0).Columns(i).Hidden = False Then
                row = tbData.NewRow()
                row.Item("ID") = Grid.DisplayLayout.Bands(0).Columns(i).Key
                row.Item("Name") = Grid.DisplayLayout.Bands(0).Columns(i).Header.Caption
                tbData.Rows.Add(row)
            End If
        Next
        cmbColumn.ValueMember = "ID"
        cmbColumn.DisplayMember = "Name"
        ' Value and display members are set before binding; rebinding selects the first item,
        ' "None", so an earlier sort is dropped.
        cmbColumn.DataSource = tbData
    End Sub

    Public Sub Sortcolumn()
        If cmbColumn.DataSource Is Nothing Then
            Exit Sub
        End If
        If cmbColumn.SelectedValue Is Nothing Then
            Exit Sub
        End If
        If Grid.DataSource Is Nothing Then
            Exit Sub
        End If
        Dim sql As String
        ' Sorting the DefaultView reorders the bound grid without touching the rows themselves.
        Dim tbData As DataTable = CType(Grid.DataSource, DataTable)
        If cmbColumn.SelectedValue = "" Then
            tbData.DefaultView.RowFilter = Nothing
            tbData.DefaultView.Sort = ""
            Exit Sub
        End If
        ' Brackets let keys with spaces work, e.g. key "Total Amount" with cmbType index 1 gives
        ' "[Total Amount] desc".
        sql = "[" & cmbColumn.SelectedValue & "]"
        If cmbType.SelectedIndex = 1 Then
            sql = sql & " desc"
        Else : sql = sql & " asc"
        End If
        tbData.DefaultView.Sort = sql
    End Sub

    Private Sub cmbColumn_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbColumn.SelectedIndexChanged
        Call Sortcolumn()
    End Sub

    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
        If Grid.DataSource Is Nothing Then
            Exit Sub
        End If
        ModMain.ExportExcel(Grid, "")
    End Sub

    Private Sub btnformat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnformat.Click
        Dim fm As New TorbeVia.Ulti.FrmFormatUltraGrid(Me.Name, Grid, m_Lang)
        fm.ShowDialog()
        fm.Dispose()
        ' The dialog can hide or show columns, so the sort list is rebuilt to match.
        getColumnList()
    End Sub

    Private Sub btnprint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnprint.Click
        UltraPrintPreviewDialog1.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' Runs before the grid prints and hands the page setup to SetupPrint.
    ''' </summary>
    Private Sub Grid_InitializePrint(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelablePrintEventArgs) Handles Grid.InitializePrint
        SetupPrint(e)
    End Sub

    Private Sub UltraGridPrintDocument1_PagePrinting(ByVal sender As Object, ByVal e As Infragistics.Win.Printing.PagePrintingEventArgs) Handles UltraGridPrintDocument1.PagePrinting

    End Sub
End Class
