' Manages the product picker and the detail grid of the outgoing maintenance form. A chosen
' product is looked up and turned into a new detail row with its first sale unit and conversion
' factor. The row is appended to the list bound to GridRep, and SubTotal recomputes the totals.
' The product grid is filtered by code, name or both through its DataTable's default view, and the
' radio buttons decide which columns and search boxes are shown. The GridRep, GridProduct and
' GridDV layout handlers each set a form-level flag so their setup runs only once.
#Region " Imports "

Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports TorbeVia.Ulti

#End Region

Partial Public Class frmNewOutMaintenance
    Inherits System.Windows.Forms.Form

#Region " Các biến dùng chung  "


#End Region

#Region " Các function và subs  "

#Region " Khai báo bussiness  "

#End Region


#Region " AddProduct "

    ''' <summary>
    ''' Requires GridRep.DataSource to be an IList of MPr_OutMaintenance_Detail, because the new row
    ''' is added to that list rather than to the grid.
    ''' </summary>
    Public Sub AddProduct(ByVal Product_ID As String, ByVal Qty As Double, ByVal IsFocusQty As Boolean)
        Dim ChiTiet As IList(Of MPr_OutMaintenance_Detail)
        Dim proInfo As MProduct = bPro.getInfo(Product_ID, False)
        ' An empty s_ID means the lookup found no product, so nothing is added and the totals are
        ' left alone.
        If (proInfo.s_ID = "") Then
            Exit Sub
        End If
        ChiTiet = GridRep.DataSource
        Dim rs As MPr_OutMaintenance_Detail
        rs = New MPr_OutMaintenance_Detail
        ' The ordinal is taken from the list length at the moment of adding. With three rows
        ' already bound, the new row gets 4. Existing rows are not renumbered here.
        rs.Ordinal = ChiTiet.Count + 1
        rs.ProductId = proInfo.s_ID
        rs.ProCode = proInfo.s_Product_ID
        rs.ProName = proInfo.s_Name
        rs.Qty = Qty
        Dim dt As DataTable = bPro.getListUnitSale("", "", proInfo.s_ID)
        ' The unit list is filtered to this product again, with single quotes doubled so that an
        ' ID containing a quote stays inside the filter literal.
        Dim _listUnit() As DataRow = dt.Select("s_Product_Id='" & proInfo.s_ID.Replace("'", "''") & "'")
        If _listUnit.Length > 0 Then
            ' The first matching sale unit supplies the unit and its conversion quantity. IsNull
            ' turns database nulls into "" and 0.
            rs.Unit = IsNull(_listUnit(0).Item("s_Unit"), "")
            rs.Exchange = IsNull(_listUnit(0).Item("f_ConvertedQuantity"), 0)
        Else

            ' When the product has no sale unit, its base unit is used with a conversion factor of
            ' 1.
            rs.Unit = proInfo.s_Unit
            rs.Exchange = 1
        End If
        ChiTiet.Add(rs)
        ' The display is refreshed after the bound list changes so that the new row appears before
        ' SubTotal recalculates.
        GridRep.Rows.Refresh(Infragistics.Win.UltraWinGrid.RefreshRow.RefreshDisplay)
        SubTotal()
        If (IsFocusQty) Then
            Dim ColFocus As String = "Qty"
            Try
                ' The new row is the last one, so its index is Count - 1.
                Dim idx As Integer = GridRep.Rows.Count - 1
                GridRep.Rows(idx).Activated = True
                GridRep.Rows(idx).Cells(ColFocus).Activated = True
                ' Edit mode is entered only when the Qty cell allows it. SelectAll makes typing
                ' replace the quantity that was passed in. Any exception while focusing is
                ' ignored, and the row stays added.
                If GridRep.ActiveCell.CanEnterEditMode Then
                    GridRep.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.EnterEditMode)
                    GridRep.Rows(idx).Cells(ColFocus).IsInEditMode = True
                    GridRep.Rows(idx).Cells(ColFocus).SelectAll()
                End If
            Catch ex As Exception

            End Try
        End If
    End Sub

#End Region

#Region " Các event khác của Form "

    Private Sub GridRep_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridRep.InitializeLayout
        ' Later InitializeLayout events, for example after a rebind, skip this setup because the
        ' flag stays set.
        If (fGridRep) Then Exit Sub
        fGridRep = True
        With e.Layout
            .Bands(0).Override.RowSelectorWidth = 20
            GridRep.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.True
            GridRep.DisplayLayout.Override.RowAppearance.BorderColor = Color.CornflowerBlue
            GridRep.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
            ' Clicking the code, name or unit cells selects the whole row instead of editing the
            ' cell.
            .Bands(0).Columns.Item("ProCode").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
            .Bands(0).Columns.Item("ProName").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
            .Bands(0).Columns.Item("Unit").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
            ' ChiphiNV is hidden, but grid_ClickCellButton still writes the service cost into it.
            .Bands(0).Columns.Item("ChiphiNV").Hidden = True
        End With
        ' The stored grid format is applied after the local settings, using the form name and
        ' language.
        clsuf.FormatGridFromDB(Me.Name, sender, m_Lang)
    End Sub

    Private Sub GridProduct_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridProduct.InitializeLayout
        If (fGridProduct) Then Exit Sub
        fGridProduct = True
        GridProduct.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        clsuf.FormatGridFromDB(Me.Name, sender, m_Lang)
    End Sub

    ''' <summary>
    ''' Code mode shows only the code columns, name mode shows only the name, and the combined mode
    ''' shows all of them plus txtFind2. Clearing txtFind2 raises its ValueChanged event, so
    ''' FilterProduct runs again without the name criterion.
    ''' </summary>
    Private Sub ShowColumnChoose()
        If (GridProduct.DataSource Is Nothing) Then Exit Sub
        If (RProductID.Checked) Then
            txtFind2.Visible = False
            txtFind2.Text = ""
            GridProduct.DisplayLayout.Bands(0).Columns("s_Product_ID").Hidden = False
            GridProduct.DisplayLayout.Bands(0).Columns("iTemCode").Hidden = False
            GridProduct.DisplayLayout.Bands(0).Columns("s_Name").Hidden = True
        ElseIf (RProductName.Checked) Then
            txtFind2.Visible = False
            txtFind2.Text = ""
            GridProduct.DisplayLayout.Bands(0).Columns("s_Product_ID").Hidden = True
            GridProduct.DisplayLayout.Bands(0).Columns("iTemCode").Hidden = True
            GridProduct.DisplayLayout.Bands(0).Columns("s_Name").Hidden = False
        Else
            GridProduct.DisplayLayout.Bands(0).Columns("s_Product_ID").Hidden = False
            GridProduct.DisplayLayout.Bands(0).Columns("iTemCode").Hidden = False
            GridProduct.DisplayLayout.Bands(0).Columns("s_Name").Hidden = False
            txtFind2.Visible = True
            Dim width1 As Integer = GridProduct.DisplayLayout.Bands(0).Columns("s_Product_ID").Width
            Dim width2 As Integer = GridProduct.DisplayLayout.Bands(0).Columns("s_Name").Width
            Dim widthG As Integer = GridProduct.Width
            ' The second search box spans the grid width minus the code column. For example, 600 -
            ' 150 = 450.
            txtFind2.Width = widthG - width1
        End If
    End Sub

    Private Sub RProductID_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RProductID.CheckedChanged
        ShowColumnChoose()
    End Sub

    Private Sub GridDV_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs)
        ' All columns are hidden first, then only Name is shown and placed first.
        If (fGridDV) Then Exit Sub
        fGridDV = True
        Dim i As Integer
        For i = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Dim vp As Integer = 0
        e.Layout.Bands(0).Columns("Name").Hidden = False
        e.Layout.Bands(0).Columns("Name").Header.VisiblePosition = vp
    End Sub

    Private Sub GridDV_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs)
        ' Copies the selected service's price into the active row of grid. It exits when there is
        ' no active row or that row's index is -1.
        Dim r As Infragistics.Win.UltraWinGrid.UltraGridRow = grid.ActiveRow
        If Not (r Is Nothing) AndAlso r.Index <> -1 Then
        Else
            Exit Sub
        End If
        If (e.Row Is Nothing) Then Exit Sub  'Cell bi chon la group cha ko chua data
        r.Cells("Price").Value = e.Row.Cells("Price").Value
        r.Update()
    End Sub

    Private Sub cboStore_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboStore.InitializeLayout
        Dim i As Integer
        ' The store dropdown shows only the s_Name column.
        For i = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
    End Sub

    Private Sub grid_ClickCellButton(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles grid.ClickCellButton
        ' The DVSC button opens the service search. A returned service fills in the name,
        ' m_Exchange as the price and m_Instock as ChiphiNV, then the totals are recomputed. If
        ' the search returns Nothing, the row is unchanged.
        If (e.Cell.Column.Key = "DVSC") Then
            Dim r As Infragistics.Win.UltraWinGrid.UltraGridRow = grid.ActiveRow
            If Not (r Is Nothing) AndAlso r.Index <> -1 Then
            Else
                Exit Sub
            End If
            Dim frm As New frmSeachDVSC
            Dim rs As MOtherItem = frm.showForm()
            If Not (rs Is Nothing) Then
                r.Cells("DVSC").Value = rs.s_Name
                r.Cells("Price").Value = rs.m_Exchange
                r.Cells("ChiphiNV").Value = rs.m_Instock
                r.Update()
                SubTotal()
            End If
        End If
    End Sub

    Private Sub txtFind1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFind1.ValueChanged
        FilterProduct()
    End Sub

    Private Sub txtFind2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFind2.ValueChanged
        FilterProduct()
    End Sub

    ''' <summary>
    ''' Builds a RowFilter from the search boxes according to the checked radio button. In combined
    ''' mode, "AB" and "pump" give s_Product_ID like '%AB%' AND s_Name like '%pump%'.
    ''' </summary>
    Private Sub FilterProduct()
        Dim dt As DataTable = GridProduct.DataSource
        If (dt Is Nothing) Then Exit Sub
        Dim sFilter As String = ""
        If (RProductID.Checked) Then
            If (txtFind1.Text <> "") Then
                ' ReplaceSpecialCharacter runs first, then quotes are doubled so the typed text
                ' stays inside the LIKE literal.
                sFilter = "s_Product_ID like '%" & ReplaceSpecialCharacter(txtFind1.Text).Replace("'", "''") & "%'"
            End If
        ElseIf (RProductName.Checked) Then
            If (txtFind1.Text <> "") Then
                sFilter = "s_Name like '%" & ReplaceSpecialCharacter(txtFind1.Text).Replace("'", "''") & "%'"
            End If
        ElseIf (RCodeName.Checked) Then
            If (txtFind1.Text <> "") Then
                sFilter = "s_Product_ID like '%" & ReplaceSpecialCharacter(txtFind1.Text).Replace("'", "''") & "%'"
            End If
            If (txtFind2.Text <> "") Then
                ' In combined mode, the name condition starts the filter only when the code box
                ' was empty. Otherwise it is joined to the code condition with AND.
                If (sFilter = "") Then
                    sFilter = "s_Name like '%" & ReplaceSpecialCharacter(txtFind2.Text).Replace("'", "''") & "%'"
                Else
                    sFilter = sFilter & " AND s_Name like '%" & ReplaceSpecialCharacter(txtFind2.Text).Replace("'", "''") & "%'"
                End If
            End If
        End If
        If (sFilter <> "") Then
            dt.DefaultView.RowFilter = sFilter
        Else
            ' With no criteria the filter is cleared and every product row is shown.
            dt.DefaultView.RowFilter = Nothing
        End If
    End Sub

    Private Sub RCodeName_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RCodeName.CheckedChanged
        ShowColumnChoose()
    End Sub

#End Region

#End Region

#Region " Init Form Variables  "

#End Region

End Class
