' Form that lists in-stock serial-tracked products for a chosen store and product. On load it
' fills the store, product and product-group dropdowns, adding an "all" row to the store list.
' Choosing a group narrows the product list, and typing in the product box filters it further. The
' Button1 click fetches rows through clsOrder and binds the first table to Grid. Grid formatting
' from stored settings is applied only on the first bind, and Ctrl+Z opens a dialog to change that
' formatting.
Imports TorbeVia.TransHQ
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports TorbeVia.Ulti
Public Class frmProductInstockSerial
    Dim clsStore As New BLs_Store
    Dim clsProduct As New BProduct
    Dim clsOrder As New BOrder
    ''' <summary>
    ''' Set after the first Grid layout so stored formatting is applied once, not on every rebind in
    ''' LoadData.
    ''' </summary>
    Dim fGrid As Boolean = False
    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ModMain.ClearMemoryUses()
    End Sub
    Private Sub frmProductInstockSerial_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PageLoad()
        SetInfoTitle(Me, UltraLabel1.Text)

    End Sub
    Private Sub PageLoad()
        Dim dtData As DataTable = ModMain.getListStoreForUser()
        cmbStore.DisplayMember = "s_Name"
        cmbStore.ValueMember = "s_ID"
        ' Prepends an "all" row whose s_ID is an empty string, so choosing it passes an empty
        ' store ID to LoadData.
        Dim r As DataRow = dtData.NewRow()
        r.Item("s_Name") = ModMain.m_SelectAll
        r.Item("s_ID") = ""
        r.Item("s_Store_ID") = ModMain.m_SelectAll
        dtData.Rows.InsertAt(r, 0)
        cmbStore.DataSource = dtData
        ' Always true after the insert above, so the "all" row starts selected.
        If dtData.Rows.Count > 0 Then
            cmbStore.Rows(0).Selected = True
        End If

        cboProduct.DisplayMember = "s_Name"
        cboProduct.ValueMember = "s_ID"
        cboProduct.DataSource = clsProduct.getListProductSerial
        If cboProduct.Rows.Count > 0 Then
            cboProduct.Rows(0).Selected = True
        End If

        cboGroup.DisplayMember = "s_Name"
        cboGroup.ValueMember = "s_ID"
        cboGroup.DataSource = clsProduct.getListGroupSERIAL
        If cboGroup.Rows.Count > 0 Then
            cboGroup.Rows(0).Selected = True
        End If
    End Sub

    ''' <summary>
    ''' Hides every column, then shows only the name and store code. Returns early when no source is
    ''' bound yet.
    ''' </summary>
    Private Sub cmbStore_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbStore.InitializeLayout
        If cmbStore.DataSource Is Nothing Then Return
        Dim b As Integer
        For b = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(b).Hidden = True
        Next b
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_Store_ID").Hidden = False
        cmbStore.DisplayLayout.Bands(0).Columns("s_Name").PerformAutoResize(4)
        cmbStore.DisplayLayout.Bands(0).Columns("s_Store_ID").PerformAutoResize(4)
    End Sub
    Private Sub cboGroup_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboGroup.InitializeLayout
        If cboGroup.DataSource Is Nothing Then Return
        Dim b As Integer
        For b = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(b).Hidden = True
        Next b
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_ProductGroup_ID").Hidden = False
        cboGroup.DisplayLayout.Bands(0).Columns("s_Name").PerformAutoResize(4)
        cboGroup.DisplayLayout.Bands(0).Columns("s_ProductGroup_ID").PerformAutoResize(4)
    End Sub
    ''' <summary>
    ''' Applies the group filter to the product table's default view, which cboProduct displays. An
    ''' empty filter string clears any earlier filter. The first visible product is then reselected.
    ''' </summary>
    Private Sub cboGroup_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboGroup.ValueChanged
        Dim strFilter As String = getFilterGroup()

        Dim dt As DataTable = cboProduct.DataSource
        If dt Is Nothing Then Return

        dt.DefaultView.RowFilter = strFilter
        If cboProduct.Rows.Count > 0 Then
            cboProduct.Rows(0).Selected = True
        End If
    End Sub
    ''' <summary>
    ''' Applies the current group filter when the product dropdown closes, so typed-text filtering
    ''' stays limited to the chosen group.
    ''' </summary>
    Private Sub cboProduct_AfterCloseUp(ByVal sender As Object, ByVal e As EventArgs) Handles cboProduct.AfterCloseUp
        ModMain.FilterOwnerCombo_CloseUp((cboProduct), getFilterGroup)
    End Sub
    ''' <summary>
    ''' Builds a DataView row filter on the product's group column; for group G1 it returns
    ''' s_ProductGroupID='G1'. Single quotes are doubled, so O'Hara becomes 'O''Hara', which keeps
    ''' the expression valid.
    ''' </summary>
    Private Function getFilterGroup() As String
        Dim strFilter As String = ""
        If cboGroup.Value <> "" Then
            strFilter = "s_ProductGroupID='" & cboGroup.Value.ToString.Replace("'", "''") & "'"
        End If
        Return strFilter
    End Function
    Private Sub cboProduct_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboProduct.KeyUp
        ' Enter only moves focus to Button1; it does not load data.
        If e.KeyCode = Keys.Enter Then
            Button1.Focus()
            Exit Sub
        End If
        Dim strFilter As String
        ' Other keys open the dropdown so filtered matches show while typing.
        If Not cboProduct.IsDroppedDown Then
            cboProduct.ToggleDropdown()
        End If
        strFilter = getFilterGroup()

        Select Case e.KeyCode
            Case Keys.Back, Keys.Delete

                ModMain.FilterOwnerCombo(cboProduct, strFilter)
            Case Keys.Escape
                ' Escape clears the typed text before refiltering, which shows every product
                ' allowed by the group filter.
                cboProduct.Text = ""
                ModMain.FilterOwnerCombo(cboProduct, strFilter)
            ' Arrow keys only move through the list and skip refiltering, so the visible rows are
            ' not reset while navigating.
            Case Keys.Left, Keys.Right, Keys.Up, Keys.Down
            Case Else
                ModMain.FilterOwnerCombo(cboProduct, strFilter)
        End Select
    End Sub
    
    ''' <summary>
    ''' Same column setup as the other dropdowns: shows only the name and product code.
    ''' </summary>
    Private Sub cboProduct_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboProduct.InitializeLayout
        If cboProduct.DataSource Is Nothing Then Return
        Dim b As Integer
        For b = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(b).Hidden = True
        Next b
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_Product_ID").Hidden = False
        cboProduct.DisplayLayout.Bands(0).Columns("s_Name").PerformAutoResize(4)
        cboProduct.DisplayLayout.Bands(0).Columns("s_Product_ID").PerformAutoResize(4)
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        LoadData()
    End Sub
    ''' <summary>
    ''' Reads the selected store and product values, queries the in-stock serial rows, and binds
    ''' only the first table of the returned DataSet.
    ''' </summary>
    Private Sub LoadData()
        Dim dt As DataSet
        Dim strStoreID As String = cmbStore.Value
        Dim strProduct As String = cboProduct.Value
        dt = clsOrder.GetListInstockProductIsSerial(strStoreID, strProduct)
        Grid.DataSource = dt.Tables(0)
    End Sub
    Private Sub Grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grid.InitializeLayout
        If fGrid Then Return
        fGrid = True
        clsuf.FormatGridFromDB((Me.Name), Grid, 1)
    End Sub
    Private Sub Grid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyDown
        ' Ctrl+Z opens a modal dialog for this form's grid layout and disposes it when the dialog
        ' closes.
        If e.Control And e.KeyCode = Keys.Z Then
            Dim frm As FrmFormatUltraGrid = New FrmFormatUltraGrid(Me.Name, Me.Grid, ModMain.m_Lang)
            frm.ShowDialog()
            frm.Dispose()
        End If
    End Sub
    ''' <summary>
    ''' Reloads the grid when the form caption changes, but only once both dropdowns hold a value.
    ''' </summary>
    Private Sub frmProductInstockSerial_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.TextChanged
        If cmbStore.Value Is Nothing OrElse cboProduct.Value Is Nothing Then Return
        LoadData()
    End Sub
End Class
