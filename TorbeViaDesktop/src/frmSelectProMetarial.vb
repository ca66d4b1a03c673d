' A modal dialog for picking materials from a store and entering quantities. The caller calls
' showForm, which stores the store ID and the assembly flag before ShowDialog so that Load can use
' them. LoadInfo then binds the material list to Grid and the groups to cboGroup. Choosing a group
' filters the grid's DefaultView. Button1 commits the pending edit and sets fOK, so showForm
' returns the bound table; any other way of closing returns Nothing.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports TorbeVia.BLL
Imports TorbeVia.Ulti

Public Class frmSelectProMetarial
    ''' <summary>
    ''' b supplies the material list, and bOrder supplies the product groups for the combo.
    ''' </summary>
    Private WithEvents b As New BLL.B_Ls_Import_EndProduct
    Private WithEvents bOrder As New BOrder
    ''' <summary>
    ''' Set by showForm before the dialog opens; LoadInfo passes it to getListMaterial.
    ''' </summary>
    Dim m_Store_ID As String = ""
    ''' <summary>
    ''' Only Button1_Click sets this to True, which decides whether showForm returns data.
    ''' </summary>
    Dim fOK As Boolean = False
    Dim bLapRap As Boolean = False
#Region "Hàm khởi tạo và Form load"
    Private Sub Frm_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ClearMemoryUses()
    End Sub
    Private Sub frmSelectProMetarial_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.BackColor = m_sysColor
        Me.Text = Formtitle
        Me.Icon = My.Resources.TorbeVia_logo
        LoadInfo()
        AddHandler Grid.KeyDown, AddressOf ModMain.GridKeyDown
    End Sub
    Private Sub LoadInfo()
        ' In assembly mode the global m_CheckInstock is passed as the in-stock flag; otherwise
        ' False is passed.
        If bLapRap Then
            Grid.DataSource = b.getListMaterial(m_Store_ID, m_CheckInstock)
        Else
            Grid.DataSource = b.getListMaterial(m_Store_ID, False)
        End If

        ' The grid is bound before the combo, so a ValueChanged raised by binding or by selecting
        ' the first row finds a DataTable to filter.
        Dim dtGroup As DataTable = bOrder.getListGroup()
        cboGroup.DisplayMember = "s_Name"
        cboGroup.ValueMember = "s_ID"
        cboGroup.DataSource = dtGroup
        If cboGroup.Rows.Count > 0 Then
            cboGroup.Rows(0).Selected = True
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Blocks until the dialog closes.
    ''' </summary>
    Public Function showForm(ByVal Store_ID As String, Optional IsLapRap As Boolean = True) As DataTable
        bLapRap = IsLapRap
        m_Store_ID = Store_ID
        Me.ShowDialog()
        If fOK Then
            ' Returns the whole bound DataTable, including unticked rows and rows hidden by the
            ' group filter, because RowFilter only changes the DefaultView; the caller must read
            ' IsSelect and Qty itself.
            Return Grid.DataSource
        Else
            Return Nothing
        End If
    End Function

    Private Sub Grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grid.InitializeLayout
        ' The else branch runs when the column's key matches "isselect" ignoring case; otherwise
        ' the layout saved through FormatGridFromDB is applied.
        If (e.Layout.Bands(0).Columns("IsSelect").Key.ToLower <> "isselect") Then
            clsuf.FormatGridFromDB(Me.Name, Grid, m_Lang)
        Else
            ' Hiding every column first means any extra column in the data stays hidden unless it
            ' is unhidden below.
            For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
                e.Layout.Bands(0).Columns(i).Hidden = True
            Next
            ' Gives the order IsSelect 0, Qty 1, s_Product_ID 2; s_Name gets no explicit position.
            Dim VisiblePosition As Integer = 0
            e.Layout.Bands(0).Columns("IsSelect").Hidden = False
            e.Layout.Bands(0).Columns("IsSelect").Header.Appearance.TextHAlign = HAlign.Center
            e.Layout.Bands(0).Columns("IsSelect").Header.Caption = "Chọn"
            e.Layout.Bands(0).Columns("IsSelect").Header.VisiblePosition = VisiblePosition
            ' With Edit, one click makes the tick box or quantity editable, while the code and
            ' name columns use CellSelect and are not tab stops, so Tab moves only between the
            ' editable columns.
            e.Layout.Bands(0).Columns("IsSelect").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.Edit 'EditAndSelectText
            e.Layout.Bands(0).Columns("IsSelect").CellAppearance.TextHAlign = HAlign.Center
            e.Layout.Bands(0).Columns("IsSelect").TabStop = True
            e.Layout.Bands(0).Columns("IsSelect").Width = 50
            VisiblePosition += 1


            e.Layout.Bands(0).Columns("Qty").Hidden = False
            e.Layout.Bands(0).Columns("Qty").Header.Appearance.TextHAlign = HAlign.Center
            e.Layout.Bands(0).Columns("Qty").Header.Caption = "Số lượng"
            e.Layout.Bands(0).Columns("Qty").Header.VisiblePosition = VisiblePosition
            e.Layout.Bands(0).Columns("Qty").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.Edit 'EditAndSelectText
            e.Layout.Bands(0).Columns("Qty").CellAppearance.TextHAlign = HAlign.Right
            e.Layout.Bands(0).Columns("Qty").TabStop = True
            e.Layout.Bands(0).Columns("Qty").Width = 80
            ' For example, 1234.5 shows as 1,234.5 and 3 shows as 3.
            e.Layout.Bands(0).Columns("Qty").Format = "#,##0.##"
            VisiblePosition += 1


            e.Layout.Bands(0).Columns("s_Product_ID").Hidden = False
            e.Layout.Bands(0).Columns("s_Product_ID").Header.Appearance.TextHAlign = HAlign.Left
            e.Layout.Bands(0).Columns("s_Product_ID").Header.Caption = "Mã hàng"
            e.Layout.Bands(0).Columns("s_Product_ID").Header.VisiblePosition = VisiblePosition
            e.Layout.Bands(0).Columns("s_Product_ID").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
            e.Layout.Bands(0).Columns("s_Product_ID").CellAppearance.TextHAlign = HAlign.Left
            e.Layout.Bands(0).Columns("s_Product_ID").TabStop = False
            e.Layout.Bands(0).Columns("s_Product_ID").Width = 100
            VisiblePosition += 1

            e.Layout.Bands(0).Columns("s_Name").Hidden = False
            e.Layout.Bands(0).Columns("s_Name").Header.Appearance.TextHAlign = HAlign.Left
            e.Layout.Bands(0).Columns("s_Name").Header.Caption = "Tên hàng"
            e.Layout.Bands(0).Columns("s_Name").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
            e.Layout.Bands(0).Columns("s_Name").CellAppearance.TextHAlign = HAlign.Left
            e.Layout.Bands(0).Columns("s_Name").TabStop = False


            Me.Grid.DisplayLayout.AutoFitStyle = AutoFitStyle.ResizeAllColumns



            If (PhanquyenXemgiamua() = False) Then
                e.Layout.Bands(0).Columns("m_UnitPurchase").Hidden = True
            End If
        End If

    End Sub
    Private Sub Grid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyDown
        ' Ctrl+Z opens the grid layout editor only when PhanquyenXemgiamua returns True;
        ' ModMain.GridKeyDown, added in Load, also receives these keys.
        If PhanquyenXemgiamua() Then
            If e.Control And e.KeyCode = Keys.Z Then
                Dim frm As New FrmFormatUltraGrid(Me.Name, Grid, m_Lang)
                frm.ShowDialog()
            End If
        End If
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' Commits the active row's pending edit to the DataTable before closing, so the last
        ' quantity typed or box ticked is not lost.
        If Not Grid.ActiveRow Is Nothing AndAlso Grid.ActiveRow.Index <> -1 Then Grid.ActiveRow.Update()
        fOK = True
        Close()
    End Sub

    Private Sub cboGroup_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboGroup.InitializeLayout
        ' With no data source, the keyed column lookups below are skipped.
        If cboGroup.DataSource Is Nothing Then Exit Sub
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_ProductGroup_ID").Hidden = False
    End Sub

    Private Sub cboGroup_ValueChanged(sender As Object, e As System.EventArgs) Handles cboGroup.ValueChanged
        Dim dt As DataTable = Grid.DataSource
        ' Before the grid is bound there is no table to filter.
        If dt Is Nothing Then Exit Sub
        Dim strSearch As String = ""
        ' Nothing, "-1", "0" or an empty value clears the filter so all materials show. Any other
        ' value, such as G01, gives the filter s_ProductGroupID='G01' on the grid table.
        If Not cboGroup.Value Is Nothing AndAlso Not cboGroup.Value = "-1" AndAlso Not cboGroup.Value = "0" AndAlso Not cboGroup.Value = "" Then
            dt.DefaultView.RowFilter = (("s_ProductGroupID='" & cboGroup.Value) & "'")
        Else
            dt.DefaultView.RowFilter = ""
        End If

    End Sub
End Class
