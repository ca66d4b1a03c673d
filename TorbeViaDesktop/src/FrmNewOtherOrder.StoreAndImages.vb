' Code for the order form's store and product-image features: it sets up the store grid once,
' applies the chosen store to every order detail line, switches the search boxes between one and
' two filters, and opens or adds photos for the active product row. gridStore's setup relies on
' the fgridStore flag, and the store-change handler needs grid bound to an IList(Of
' MPR_OrderDetail).
Imports System.Data.OleDb
Imports System.String
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports Infragistics.Win.UltraWinGrid
Imports TorbeVia.Ulti
Imports Infragistics.Win
Imports TorbeVia.Desktop.ModMain
Imports TorbeVia.BarCode

Partial Public Class FrmNewOtherOrder
    Inherits System.Windows.Forms.Form

    ''--------XỬ LÝ PHẦN LAYOUT ----
#Region "Layout _ban đầu"

    Private Sub gridStore_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles gridStore.InitializeLayout
        ' The flag makes the column setup run only on the first InitializeLayout; later events,
        ' such as a rebind, keep the existing layout because nothing here resets the flag.
        If fgridStore Then Exit Sub
        fgridStore = True
        Dim i As Integer
        ' Every column is hidden first, so s_Name ends up as the only visible column, placed
        ' first.
        For i = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Override.HeaderStyle = HeaderStyle.WindowsXPCommand
        Dim vs As Integer = 0
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_Name").Header.VisiblePosition = vs
        e.Layout.Bands(0).Columns("s_Name").Header.Caption = m_LangUnit
        Me.gridStore.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
    End Sub

#End Region
    Private Sub lbStore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbStore.Click
        If Me.grid.Rows.Count = 0 Then Exit Sub
        If cboStore.Value Is Nothing Then Exit Sub
        Dim listData As IList(Of MPR_OrderDetail)
        ' CType returns Nothing for an unbound grid, and that case exits below. A DataSource of
        ' any other list type throws InvalidCastException here instead.
        listData = CType(grid.DataSource, IList(Of MPR_OrderDetail))
        If listData Is Nothing Then Exit Sub

        If ShowMsgYesNo("Có thật sự thay đổi theo kho hàng: " & cboStore.Text & "?", "Thông báo") <> Windows.Forms.DialogResult.Yes Then Exit Sub
        ' Every line is overwritten, including lines that had a different store. The values go
        ' into the bound objects, so FireInitializeRow is what makes the grid show them again.
        For Each item As MPR_OrderDetail In listData
            item.s_Store_ID = CStr(cboStore.Value)
            item.StoreName = cboStore.Text
        Next
        grid.Rows.Refresh(RefreshRow.FireInitializeRow)
    End Sub

    Private Sub Ch2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ch2.CheckedChanged
        ChangeLayOutFilter()
    End Sub

    Private Sub ChangeLayOutFilter()
        ' When checked, txtFind2 appears and txtFind1 docks left so both share the row. Otherwise
        ' txtFind1 fills it alone.
        Me.txtFind2.Visible = Ch2.Checked
        If Not Ch2.Checked Then
            txtFind1.Dock = DockStyle.Fill
        Else
            Me.txtFind1.Dock = DockStyle.Left
        End If
    End Sub

    Private Sub T_ViewImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_ViewImage.Click
        Dim ActiveRow As UltraGridRow = Me.GridProduct.ActiveRow
        If ActiveRow Is Nothing OrElse ActiveRow.Index = -1 Then Exit Sub
        Dim ProductID As String = ActiveRow.Cells("s_ID").Value.ToString
        Dim f As New frmProductPhoto
        f.ShowForm(ProductID)
    End Sub

    Private Sub T_AddImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_AddImage.Click
        Dim ActiveRow As UltraGridRow = Me.GridProduct.ActiveRow
        If ActiveRow Is Nothing OrElse ActiveRow.Index = -1 Then Exit Sub
        Dim ProductID As String = ActiveRow.Cells("s_ID").Value.ToString
        ' A message appears only when AddImageProduct returns True. A False result ends silently.
        If ModMain.AddImageProduct(ProductID) Then ModMain.ShowMsgInfo("Done", "Thông báo")
    End Sub
End Class
