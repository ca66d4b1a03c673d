' Drives a supplier stock report screen. On load it fills the store, supplier, product group and
' product pickers; every list except products is headed by an all row whose ID is an empty string.
' The View button sends these choices and the date to one of two report queries, chosen by the
' R1/R2 radio buttons through nCase. The group picker narrows the product list through its default
' view, and the All check box replaces the product choice with an empty ID. fGrid and the grid's
' name together decide when the grid layout is formatted again.
Option Explicit On
Imports TorbeVia.BLL
Imports TorbeVia.Ulti
Imports Infragistics.Win.UltraWinGrid
Public Class frmSupplierInstock
    Dim clsStore As New BLs_Store
    Dim clsReport As New B_Report
    ''' <summary>
    ''' Set only by the radio handler: 1 runs rptInstockOfSupplier and 2 runs
    ''' rptInstockOfProductSupplier; any other value makes View do nothing.
    ''' </summary>
    Dim nCase As Integer = 1
    ''' <summary>
    ''' Stays False until Load runs, so a TextChanged raised before then does not rebuild the lists.
    ''' </summary>
    Dim f_Load As Boolean = False
    ''' <summary>
    ''' True once the layout has been formatted for the current report; btnview clears it when the
    ''' report kind changes.
    ''' </summary>
    Dim fGrid As Boolean = False

#Region "Form Events"
    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ClearMemoryUses()
    End Sub
    Private Sub frmSupplierInstock_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        f_Load = True
        SetInfoTitle(Me, UltraLabel1.Text)
        btnExport.Visible = QuyenExportExcel

        LoadInfoReport()
    End Sub
    Sub LoadInfoReport()
        'load kho
        Dim tblStore As DataTable = clsStore.getList()
        ' Inserting at index 0 puts the all row first, so SelectedIndex 0 makes an empty store ID
        ' the default.
        Dim newrow As DataRow = tblStore.NewRow
        newrow.Item("s_ID") = ""
        newrow.Item("s_Name") = m_SelectAll
        tblStore.Rows.InsertAt(newrow, 0)
        cmbStore.DisplayMember = "s_Name"
        cmbStore.ValueMember = "s_ID"
        cmbStore.DataSource = tblStore
        cmbStore.SelectedIndex = 0

        'load nhà cung cấp
        Dim clsObjAcc As New BObject
        CmbObject.ValueMember = "s_ID"
        CmbObject.DisplayMember = "s_Name"
        Dim tblObjAcc As DataTable = clsObjAcc.getList(False, False)
        newrow = tblObjAcc.NewRow
        newrow.Item("s_ID") = ""
        newrow.Item("s_Name") = m_SelectAll
        ' Both flag columns are filled on the all row, so it is not left null there like a partly
        ' built row.
        newrow.Item("b_Customer") = True
        newrow.Item("b_Supplier") = True
        tblObjAcc.Rows.InsertAt(newrow, 0)
        CmbObject.DataSource = tblObjAcc
        CmbObject.Rows(0).Activated = True

        'load hàng hóa
        cmbProduct.ValueMember = "s_ID"
        cmbProduct.DisplayMember = "s_Name"
        ' The product list gets no all row; choosing every product is done with chAll, and the
        ' guard below covers an empty list.
        Dim tblProduct As DataTable = DanhSachHangHoa("", OptionAddOrNew.None, "", False, False, "", False, False, False)
        cmbProduct.DataSource = tblProduct
        If cmbProduct.Rows.Count > 0 Then cmbProduct.Rows(0).Activated = True

        'load nhóm hàng
        Dim clsProGroup As New BProductGroup
        cmbGroup.ValueMember = "s_ID"
        cmbGroup.DisplayMember = "s_Name"
        Dim tblProGroup As DataTable = clsProGroup.getList()
        newrow = tblProGroup.NewRow
        newrow.Item("s_ID") = ""
        newrow.Item("s_Name") = m_SelectAll
        tblProGroup.Rows.InsertAt(newrow, 0)
        cmbGroup.DataSource = tblProGroup
        cmbGroup.Rows(0).Activated = True
    End Sub

#End Region

#Region "Control Events"
    Private Sub CmbObject_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles CmbObject.InitializeLayout
        ' Hiding every column first means only the ID and name columns appear in the drop-down,
        ' whatever else the list returns.
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Object_ID").Hidden = False
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_Object_ID").PerformAutoResize(4)
        e.Layout.Bands(0).Columns("s_Name").PerformAutoResize(4)
    End Sub
    Private Sub cmbGroup_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbGroup.InitializeLayout
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_ProductGroup_ID").Hidden = False
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_ProductGroup_ID").PerformAutoResize(4)
        e.Layout.Bands(0).Columns("s_Name").PerformAutoResize(4)
    End Sub
    Private Sub cmbProduct_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbProduct.InitializeLayout
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Product_ID").Hidden = False
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_Product_ID").PerformAutoResize(4)
        e.Layout.Bands(0).Columns("s_Name").PerformAutoResize(4)
    End Sub

    Private Sub cmbGroup_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbGroup.ValueChanged
        If cmbGroup.DataSource Is Nothing Then Exit Sub
        Dim tblPro As DataTable = cmbProduct.DataSource
        If tblPro Is Nothing Then Exit Sub
        If cmbGroup.Value IsNot Nothing Then
            'Cho phep select tat ca
            If cmbGroup.Value <> "" Then
                ' Filtering DefaultView leaves the table untouched and narrows only the rows the
                ' product combo shows. Single quotes are doubled so the filter literal stays
                ' valid, e.g. O'K becomes 'O''K'. The empty ID of the all row and a Nothing value
                ' both clear the filter.
                tblPro.DefaultView.RowFilter = "s_ProductGroupID='" & cmbGroup.Value.ToString.Replace("'", "''") & "'"
            Else
                tblPro.DefaultView.RowFilter = Nothing
            End If
        Else
            tblPro.DefaultView.RowFilter = Nothing
        End If

        ' If the group filter leaves no products, Value becomes "" rather than Nothing. The view
        ' check below rejects it as well.
        If cmbProduct.Rows.Count > 0 Then cmbProduct.Rows(0).Activated = True Else cmbProduct.Value = ""
    End Sub
    Private Sub chAll_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chAll.CheckedChanged
        ' When checked, the product choice is ignored and btnview sends an empty product ID.
        cmbProduct.Enabled = Not chAll.Checked
    End Sub


    Private Sub Grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grid.InitializeLayout
        ' Layout formatting runs only on the first InitializeLayout of each grouping. Later data
        ' sources of the same grouping keep the layout applied then.
        If fGrid Then Exit Sub
        fGrid = True
        clsuf.FormatGridFromDB(Me.Name, Grid, m_Lang)
        Grid.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
    End Sub
    Private Sub Grid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyDown
        If e.Control And e.KeyCode = Keys.Z Then
            Dim Frm As New FrmFormatUltraGrid(Me.Name, Grid, m_Lang)
            Frm.ShowDialog()
        End If
    End Sub
#End Region

#Region "Funtions"
    ''' <summary>
    ''' Both radios raise this handler, including the one being unchecked, but only the checked one
    ''' decides nCase.
    ''' </summary>
    Private Sub R1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles R1.CheckedChanged, R2.CheckedChanged
        If R1.Checked Then
            nCase = 1
        ElseIf R2.Checked Then
            nCase = 2
        End If
        CustomerSelect()
    End Sub
    Private Sub CustomerSelect()
        Select Case nCase
            Case 1
                cmbStore.Enabled = True
                CmbObject.Enabled = True
            Case 2
                ' Report 2 is always run with an empty store ID, so the store picker is locked.
                ' The supplier picker keeps whatever state it had.
                cmbStore.Enabled = False
        End Select
    End Sub

    Private Sub btnview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnview.Click
        Dim sProduct_ID As String = ""
        If Not chAll.Checked Then
            ' Nothing and an empty product value are both rejected here.
            If cmbProduct.Value Is Nothing OrElse cmbProduct.Value.ToString = "" Then
                ShowMsgMultiLang("Không có thông tin hàng hóa !", 1038)
                Exit Sub
            End If
            sProduct_ID = cmbProduct.Value
        End If
        Dim tblObj As DataSet = Nothing
        Select Case nCase
            Case 1
                ' The store is read through SelectedValue because cmbStore is bound by index.
                ' Group and supplier values pass as they are, and their all rows give empty IDs.
                tblObj = clsReport.rptInstockOfSupplier(m_CPUID, CStr(cmbStore.SelectedValue), cmbGroup.Value, dtDayMonth.Value, sProduct_ID, CmbObject.Value)
            Case 2
                tblObj = clsReport.rptInstockOfProductSupplier(m_CPUID, "", cmbGroup.Value, dtDayMonth.Value, sProduct_ID, CmbObject.Value)
            Case Else
                Exit Sub
        End Select

        If tblObj Is Nothing Then Exit Sub 'du lieu rong
        ' The grid name tracks the report kind. Going from R1 to R2 turns "Grid_1" into "Grid_2"
        ' and clears fGrid, so the DataSource assignment below formats afresh; viewing R1 twice
        ' keeps the layout. The reset must come before the binding.
        If Grid.Name <> "Grid_" & nCase Then fGrid = False
        Grid.Name = "Grid_" & nCase
        Grid.DataSource = tblObj.Tables(0)

        ' Export visibility is read again after each successful view.
        btnExport.Visible = QuyenExportExcel
    End Sub
    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
        ExportExcel(Grid, "")
    End Sub
    Private Sub frmSupplierInstock_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.TextChanged
        ' After load, a caption change rebuilds every picker, which puts each back on its first
        ' row and clears the product filter.
        If Not f_Load Then Exit Sub
        LoadInfoReport()
    End Sub
#End Region

End Class
