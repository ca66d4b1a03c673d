' Handles grid and toolbar events on the product entry form. When each grid is first laid out, its
' columns, alignment, footer total and alternate row colour are set up, and then
' clsuf.FormatGridFromDB applies its per-form settings. The unit and unit-price toolbar buttons
' check permissions, then edit the IList that is bound to GridUnit or GridUnitPrice in place.
' Dialogs get that same list and change it. Afterwards the grid is rebound and reloaded so the new
' list contents show, and for units FillUnitDefault is called with the result. Ctrl+Z on a grid
' opens FrmFormatUltraGrid for that grid.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports TorbeVia.Ulti

Partial Public Class FrmNewProduct
    Inherits System.Windows.Forms.Form

#Region "Khai bao bien"


#End Region

#Region "Gan thanh phan giao dien"


    Private Sub GridImport_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridImport.InitializeLayout
        ' The form-level flag lets this setup run only once. Later InitializeLayout events, such
        ' as after GridImport is rebound, keep the columns as first configured.
        If fGridImport = True Then Exit Sub
        fGridImport = True
        ' Every column is hidden first, so only the columns turned back on below are shown.
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Override.RowSelectorWidth = 20
        GridImport.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        GridImport.DisplayLayout.Override.RowAppearance.BorderColor = Color.CornflowerBlue
        ' vt is the running header position. With fSecGiamua true the order is s_Import_ID 0,
        ' s_Name 1, dt_ImportDate 2, f_Quantity 3, s_Unit 4, f_Convert 5, m_Price 6, f_Discount 7.
        ' With it false, m_Price stays hidden and f_Discount takes position 6.
        Dim vt As Integer = 0

        With e.Layout.Bands(0).Columns("s_Import_ID")
            .Header.VisiblePosition = vt
            .Hidden = False
            .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Header.Caption = TextMultiLang(m_Lang, "Chứng từ nhập", 598)
            .CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
            .Width = 100
        End With
        vt = vt + 1

        With e.Layout.Bands(0).Columns("s_Name")
            .Header.VisiblePosition = vt
            .Hidden = False
            .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Header.Caption = TextMultiLang(m_Lang, "Nhà cung cấp", 258)
            .CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
            .Width = 150
        End With
        vt = vt + 1

        With e.Layout.Bands(0).Columns("dt_ImportDate")
            .Header.VisiblePosition = vt
            .Hidden = False
            .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Header.Caption = TextMultiLang(m_Lang, "Ngày nhập", 1571)
            .Format = "dd/MM/yyyy"
            .Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DateTime
            .CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
            .Width = 90
        End With
        vt = vt + 1

        With e.Layout.Bands(0).Columns("f_Quantity")
            .Header.VisiblePosition = vt
            .Hidden = False
            .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Header.Caption = TextMultiLang(m_Lang, "Số lượng", 1572)
            .Format = m_strFormatCur
            .CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
            .Width = 120
        End With

        vt = vt + 1
        With e.Layout.Bands(0).Columns("s_Unit")
            .Header.VisiblePosition = vt
            .Hidden = False
            .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Header.Caption = TextMultiLang(m_Lang, "ĐVT", 678)
            .CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
            .Width = 100
        End With
        vt = vt + 1
        With e.Layout.Bands(0).Columns("f_Convert")
            .Header.VisiblePosition = vt
            .Hidden = False
            .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Header.Caption = m_LangUnitExchange
            .CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
            .Width = 120
        End With

        ' The purchase price column is shown only when fSecGiamua is set. Otherwise it stays
        ' hidden from the loop above and vt is not advanced.
        If fSecGiamua Then
            vt = vt + 1
            With e.Layout.Bands(0).Columns("m_Price")
                .Header.VisiblePosition = vt
                .Hidden = False
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
                .Header.Caption = TextMultiLang(m_Lang, "Đơn giá nhập", 1573)
                .Format = m_strFormatCur
                .CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
                .Width = 140
            End With
        End If
        vt = vt + 1
        With e.Layout.Bands(0).Columns("f_Discount")
            .Header.VisiblePosition = vt
            .Hidden = False
            .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Header.Caption = TextMultiLang(m_Lang, "CK%", 1574)
            .Format = m_strFormatCur
            .CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
            .Width = 70
        End With


        ' The existing summaries are cleared so the band holds only the ZTotal summary added below
        ' and never a duplicate of its key.
        e.Layout.Bands(0).Summaries.Clear()

        '1. Setup the Summaries
        With e.Layout.Bands(0)
            .SummaryFooterCaption = ""
            .Override.BorderStyleSummaryValue = Infragistics.Win.UIElementBorderStyle.Solid
            .Override.SummaryFooterAppearance.BorderColor = Color.Navy
            Dim SummaryColumn As Infragistics.Win.UltraWinGrid.SummarySettings

            ' Add the Summary information for the Total
            SummaryColumn = .Summaries.Add("ZTotal", Infragistics.Win.UltraWinGrid.SummaryType.Sum, .Columns("f_Quantity"))
            ' The footer shows the sum of f_Quantity in that column's footer cell, formatted with
            ' the same pattern as the column cells.
            SummaryColumn.Formula = "Sum([f_Quantity])"
            SummaryColumn.SummaryPosition = Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn
            SummaryColumn.DisplayFormat = "{0:" & m_strFormatCur & "}"
            SummaryColumn.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            SummaryColumn.Appearance.ForeColor = Color.Red
            SummaryColumn.Appearance.BackColor = Color.White
            SummaryColumn.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            SummaryColumn.Appearance.FontData.SizeInPoints = 11
        End With
        'SAU KHI LAP FOOTER XONG
        GridImport.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        ' This runs after the hard-coded defaults above, so anything it sets for this form and
        ' grid is applied last.
        clsuf.FormatGridFromDB(Me.Name, GridImport, m_Lang)
    End Sub

    Private Sub GridPrice_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridPrice.InitializeLayout
        ' Same one-time guard as GridImport, using its own flag.
        If fGridPrice = True Then Exit Sub
        fGridPrice = True
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
        Next
        GridPrice.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor

        ' The custom price column is tinted so the one editable price stands out.
        ' GridPrice_AfterCellUpdate validates it.
        e.Layout.Bands(0).Columns("m_CustomPrice").CellAppearance.BackColor = Color.MistyRose


        With e.Layout.Bands(0).Columns("isSelect")
            .Header.VisiblePosition = 0
            .Hidden = False
            .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Header.Caption = clsLang.getLang(m_Lang, 920)
            .CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
            .Width = 100
        End With

        clsuf.FormatGridFromDB(Me.Name, GridPrice, m_Lang)
    End Sub

    ''' <summary>
    ''' KeyUp fires after the grid has already handled the key. For arrow keys the active row has
    ''' already moved, and this handler only reactivates the same column there and starts editing
    ''' it.
    ''' </summary>
    Private Sub GridPrice_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridPrice.KeyUp
        If e.Control Then
            If e.KeyCode = Keys.Z Then
                Dim f As New FrmFormatUltraGrid(Me.Name, GridPrice, m_Lang)
                f.ShowDialog()
                Exit Sub
            End If
        End If
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.Right Or e.KeyCode = Keys.Down Then
            Dim irow As UltraWinGrid.UltraGridRow = GridPrice.ActiveRow
            If irow Is Nothing Then Exit Sub
            If irow.Index = -1 Then Exit Sub
            If GridPrice.ActiveCell Is Nothing Then Exit Sub
            ' The column key is captured before the row changes, so the same column is activated
            ' in the target row.
            Dim key As String = GridPrice.ActiveCell.Column.Key.ToLower()
            If e.KeyCode = Keys.Enter Then
                ' Enter moves to the next row and wraps around. With 5 rows and the last one
                ' active (index 4), focus goes to row 0.
                If irow.Index = GridPrice.Rows.Count - 1 Then
                    irow = GridPrice.Rows(0)
                Else
                    irow = GridPrice.Rows(irow.Index + 1)
                End If
            End If
            irow.Activated = True
            irow.Cells(key).Activate()
            ' Edit mode is entered only for cells that allow it, and the text is selected so
            ' typing replaces the old value.
            If GridPrice.ActiveCell.CanEnterEditMode Then
                GridPrice.PerformAction(UltraGridAction.EnterEditMode)
                irow.Cells(key).IsInEditMode = True
                irow.Cells(key).SelectAll()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Editing any cell except isSelect ticks the row's isSelect box, so a changed row counts as
    ''' chosen. Changes to m_CustomPrice also go through UltraCellChange first.
    ''' </summary>
    Private Sub GridPrice_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles GridPrice.CellChange
        Dim irow As UltraWinGrid.UltraGridRow = GridPrice.ActiveRow
        If irow Is Nothing OrElse irow.Index = -1 Then Exit Sub
        Dim key As String = e.Cell.Column.Key
        Select Case key
            Case "m_CustomPrice"
                UltraCellChange(e)
            Case "isSelect"
                ' Returning here for isSelect lets the user untick a row without the last line
                ' ticking it again.
                Exit Sub
        End Select
        If Not irow.Cells("isSelect").Value Then irow.Cells("isSelect").Value = True
    End Sub

    ''' <summary>
    ''' A negative custom price shows a message and resets the cell to 0. Writing 0 fires this event
    ''' again, but 0 passes the check, so it does not loop.
    ''' </summary>
    Private Sub GridPrice_AfterCellUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles GridPrice.AfterCellUpdate
        Dim irow As UltraWinGrid.UltraGridRow = GridPrice.ActiveRow
        If irow Is Nothing OrElse irow.Index = -1 Then Exit Sub
        Dim key As String = e.Cell.Column.Key
        If key = "m_CustomPrice" Then
            If CDbl(IsNull(e.Cell.Row.Cells("m_CustomPrice").Value, -1)) < 0 Then
                ShowMsgMultiLang("Dữ liệu nhập không hợp lệ!", 1042)
                e.Cell.Row.Cells("m_CustomPrice").Value = 0
            End If
        End If
    End Sub

    Private Sub GridColor_BeforeRowsDeleted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles GridColor.BeforeRowsDeleted
        ' This turns off the grid's own delete confirmation for GridColor.
        e.DisplayPromptMsg = False
    End Sub


    ''' <summary>
    ''' Double-clicking a colour row copies its colour, prices and note into the colour edit fields
    ''' above the grid. Prices are shown with the currency format.
    ''' </summary>
    Private Sub GridColor_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridColor.DoubleClick

        Dim irow As UltraWinGrid.UltraGridRow = GridColor.ActiveRow
        ' The -1 check leaves out rows that are not data rows, such as the add-new or header rows.
        If IsNothing(irow) OrElse irow.Index = -1 Then Exit Sub

        cboMauSac.Value = irow.Cells("Color_ID").Value
        txtPriceBuyCL.Text = Format(CDbl(irow.Cells("PriceBuy").Value), m_strFormatCur)
        txtPriceBuyCL.Text = Format(CDbl(irow.Cells("PriceSales").Value), m_strFormatCur)
        txtNoteCL.Text = CStr(irow.Cells("Note").Value)

    End Sub

    Private Sub GridColor_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridColor.InitializeLayout
        ' One-time layout guard for GridColor, like the other grids.
        If fGridColor = True Then Exit Sub
        fGridColor = True
        clsuf.FormatGridFromDB(Me.Name, GridColor, 1)
        GridColor.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        GridColor.DisplayLayout.Override.RowAppearance.BorderColor = Color.CornflowerBlue
    End Sub

    Private Sub GridColor_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridColor.KeyUp
        If e.Control AndAlso e.KeyCode = Keys.Z Then
            Dim f As New FrmFormatUltraGrid(Me.Name, GridColor, m_Lang)
            f.ShowDialog()
        End If
    End Sub

    Private Sub GridUnit_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridUnit.KeyDown
        If e.Control AndAlso e.KeyCode = Keys.Z Then
            ' sender is the grid that raised the event, so the format dialog works on GridUnit.
            Dim f As New FrmFormatUltraGrid(Me.Name, sender, m_Lang)
            f.ShowDialog()
        End If
    End Sub

    Private Sub T_AddPic1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_AddPic1.Click

        OpenImage2(pic1)
    End Sub

    Private Sub T_DeletePic1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_DeletePic1.Click
        pic1.Image = Nothing
    End Sub

    Private Sub T_Add_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_Add.Click
        ' An action is allowed when either f_SecA or f_secE is set. Only a user with both false is
        ' refused.
        If (Not f_SecA) And (Not f_secE) Then
            ShowMsgMultiLang("Người dùng không được cấp quyền chạy chức năng này !", 43)
            Exit Sub
        End If
        ' The dialog gets the same list object that backs GridUnit and changes it directly.
        ' Rebinding and ReloadData afterwards make the grid show what the dialog added.
        Dim clslistofunit As System.Collections.Generic.IList(Of MPR_Product_Units) = GridUnit.DataSource
        Dim frm As New FrmNewUnit(clslistofunit)
        frm.ShowDialog()
        GridUnit.DataSource = clslistofunit
        GridUnit.Rows.Refresh(RefreshRow.ReloadData)
        ' FillUnitDefault is called again after every change to the unit list, so anything it
        ' derives from the units stays current.
        FillUnitDefault(clslistofunit)
    End Sub

    Private Sub T_DEL_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_DEL.Click
        If (Not f_SecA) And (Not f_secE) Then
            ShowMsgMultiLang("Người dùng không được cấp quyền chạy chức năng này !", 43)
            Exit Sub
        End If

        Dim irow As UltraWinGrid.UltraGridRow = GridUnit.ActiveRow
        If irow Is Nothing Then Exit Sub
        If irow.Index = -1 Then Exit Sub

        ' The CheckUnit rule is applied only when txtSID holds an ID. For a product with an empty
        ' ID, any unit can be removed. When CheckUnit returns False, the m_DataRelation message is
        ' shown and nothing is removed.
        If txtSID.Text <> "" Then
            If cls.CheckUnit(txtSID.Text, irow.Cells("s_ID").Value) = False Then
                ShowMsg(m_DataRelation, m_MsgCaption)
                Exit Sub
            End If
        End If
        Dim clslistofunit As System.Collections.Generic.IList(Of MPR_Product_Units) = GridUnit.DataSource

        If clslistofunit Is Nothing Then Exit Sub

        ' The unit is found in the list by its i_Ordinal value, not by the grid row's position.
        ' That way the removal does not depend on how the grid rows are ordered.
        Dim index As Integer = getindexArrUnit(clslistofunit, CInt(GridUnit.ActiveRow.Cells("i_Ordinal").Value))
        If index = -1 Then
            Exit Sub
        End If

        ' Removing from the bound list and then rebinding with ReloadData is what makes the row
        ' disappear from GridUnit.
        clslistofunit.RemoveAt(index)
        GridUnit.DataSource = clslistofunit
        GridUnit.Rows.Refresh(RefreshRow.ReloadData)
        FillUnitDefault(clslistofunit)
    End Sub

    Private Sub T_Edit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_Edit.Click
        EditUnit()
    End Sub

    ''' <summary>
    ''' Opens the selected unit in FrmNewUnit. The same CheckUnit test that blocks deletion is
    ''' passed to the dialog here as fl instead of stopping the edit.
    ''' </summary>
    Private Sub EditUnit()
        Dim irow As UltraWinGrid.UltraGridRow = GridUnit.ActiveRow
        If irow Is Nothing Then Exit Sub
        If irow.Index = -1 Then Exit Sub
        If (Not f_SecA) And (Not f_secE) Then
            ShowMsgMultiLang("Người dùng không được cấp quyền chạy chức năng này !", 43)
            Exit Sub
        End If
        Dim fl As Boolean = False

        If cls.CheckUnit(txtSID.Text, irow.Cells("s_ID").Value) = False Then
            fl = True
        End If
        Dim clslistofunit As System.Collections.Generic.IList(Of MPR_Product_Units) = GridUnit.DataSource
        Dim index As Integer = getindexArrUnit(clslistofunit, CInt(GridUnit.ActiveRow.Cells("i_Ordinal").Value))
        If index = -1 Then
            Exit Sub
        End If
        Dim unit As MPR_Product_Units = clslistofunit(index)
        Dim frm As New FrmNewUnit(clslistofunit)
        ' The dialog gets the shared list, the unit found by ordinal and the fl flag. After it
        ' closes, the grid is reloaded from that list, as in T_Add_Click.
        unit = frm.ShowDialog(unit, fl)
        GridUnit.DataSource = clslistofunit
        GridUnit.Rows.Refresh(RefreshRow.ReloadData)
        FillUnitDefault(clslistofunit)
    End Sub

    ''' <summary>
    ''' Linear search that returns the list index of the first unit whose i_Ordinal matches, or -1
    ''' if none does. For ordinals 1, 3, 4, a call with 3 returns 1. With duplicate ordinals, only
    ''' the first is found. The list must not be Nothing, because For Each reads it directly.
    ''' </summary>
    Private Function getindexArrUnit(ByVal ArrUnit As System.Collections.Generic.IList(Of MPR_Product_Units), ByVal Ordinal As Integer) As Integer

        Dim index As Integer = 0
        For Each row As MPR_Product_Units In ArrUnit
            If row.i_Ordinal = Ordinal Then
                Return index
            End If
            index += 1
        Next
        Return -1
    End Function

    Private Sub T_AddP_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_AddP.Click
        If (Not f_SecA) And (Not f_secE) Then
            ShowMsgMultiLang("Người dùng không được cấp quyền chạy chức năng này !", 43)
            Exit Sub
        End If
        Dim clslistofunitPrice As System.Collections.Generic.IList(Of MPR_Product_UnitPrices) = GridUnitPrice.DataSource

        ' The purchase price text is converted with CDec before the dialog opens. If the text is
        ' not numeric, CDec throws before FrmNewUnitPrice is shown.
        Dim TProductPriceP As Decimal = CDec(txtUnitPurchase.Text)
        Dim frm As New FrmNewUnitPrice(clslistofunitPrice, TProductPriceP)
        frm.ShowDialog()
        ' As with units, the dialog edits the bound list in place, and the grid is rebound and
        ' reloaded to show the changes.
        GridUnitPrice.DataSource = clslistofunitPrice
        GridUnitPrice.Rows.Refresh(RefreshRow.ReloadData)
    End Sub

    Private Sub T_DeleteP_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_DeleteP.Click
        ' The row checks come before the permission check, so with no usable row selected, no
        ' permission message appears.
        If GridUnitPrice.ActiveRow Is Nothing Then Exit Sub
        If GridUnitPrice.ActiveRow.Index = -1 Then Exit Sub
        If (Not f_SecA) And (Not f_secE) Then
            ShowMsgMultiLang("Người dùng không được cấp quyền chạy chức năng này !", 43)
            Exit Sub
        End If

        Dim clslistofunitPrice As System.Collections.Generic.IList(Of MPR_Product_UnitPrices) = GridUnitPrice.DataSource
        If clslistofunitPrice Is Nothing Then Exit Sub
        ' The price entry is found by i_Ordinal through getindexArrUnitP. A result of -1 leaves
        ' the list unchanged.
        Dim index As Integer = getindexArrUnitP(clslistofunitPrice, CInt(GridUnitPrice.ActiveRow.Cells("i_Ordinal").Value))
        If index = -1 Then
            Exit Sub
        End If

        clslistofunitPrice.RemoveAt(index)
        GridUnitPrice.DataSource = clslistofunitPrice
        GridUnitPrice.Rows.Refresh(RefreshRow.ReloadData)
    End Sub

    Private Sub T_EditP_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_EditP.Click
        ' Editing is done in EditUnitPrice. This handler only forwards the click.
        EditUnitPrice()
    End Sub

#End Region

#Region "khai bao cac bien"

#End Region

#Region "Các Object"

#End Region


End Class
