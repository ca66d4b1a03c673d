' Handles the grid, toolbar and context-menu events of a product-discount form that shows products
' in Grid, their discount tiers in GridLevel and their bundled items in GridEnclose. Selecting a
' row in Grid reloads both detail grids from b using that row's s_ID and Product_ID. Mouse-down on
' each grid decides which menu items and toolbar buttons are shown or enabled before a context
' menu opens. The tier and bundled-item handlers share one pattern: fetch the whole record for
' cmbList.Value with b.getInfo, find the detail whose s_Product_ID matches the active Grid row,
' change its arrLevel or arrEnclose list in memory, then save the whole record with b.UPDATEDB and
' call Reload. The flags f_SecA, f_SecE and f_SecD decide which of these actions are allowed.
Imports TorbeVia.Ulti
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports Infragistics.Win.UltraWinGrid

Partial Public Class FrmDiscount_ProductSub
    Inherits System.Windows.Forms.Form

    Private Sub GridLevel_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridLevel.KeyDown
        ' Ctrl+Z on the tier grid opens the layout dialog for GridLevel, keyed by the form name.
        ' Because = binds tighter than And, this reads as Control And (KeyCode = Z).
        If e.Control And e.KeyCode = Keys.Z Then
            Dim s As New FrmFormatUltraGrid(Me.Name, Me.GridLevel, m_Lang)
            s.ShowDialog()
        End If
    End Sub
    Private Sub GridLevel_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridLevel.MouseDown
        ' Menu visibility here depends on the active row of the master Grid, while the clicked row
        ' is looked up in GridLevel. With no active master row, every item is hidden and the menu
        ' is not opened.
        Dim row As UltraGridRow = Grid.ActiveRow
        Dim itemUI As Infragistics.Win.UIElement = Me.GridLevel.DisplayLayout.UIElement.ElementFromPoint(e.Location)
        ' GetContext gives the row under the cursor, or Nothing when the click lands outside any
        ' row.
        Dim tempItemUI As UltraGridRow = CType(itemUI.GetContext(GetType(UltraGridRow)), UltraGridRow)
        If row IsNot Nothing Then
            If tempItemUI Is Nothing = False Then
                ' A row with Index -1 only offers adding a tier. A positioned row also offers edit
                ' and delete.
                If tempItemUI.Index = -1 Then
                    ThêmĐịnhMứcToolStripMenuItem.Visible = True
                    HàngKèmTheoToolStripMenuItem.Visible = False
                    HieuchinhToolStripMenuItem.Visible = False
                    XoaToolStripMenuItem.Visible = False
                    Xoa_KMHHToolStripMenuItem.Visible = False
                Else
                    ' Activating the clicked row makes GridLevel.ActiveRow the tier whose
                    ' i_Ordinal XoaToolStripMenuItem_Click reads.
                    tempItemUI.Activated = True
                    ThêmĐịnhMứcToolStripMenuItem.Visible = True
                    HàngKèmTheoToolStripMenuItem.Visible = False
                    HieuchinhToolStripMenuItem.Visible = True
                    XoaToolStripMenuItem.Visible = True
                    Xoa_KMHHToolStripMenuItem.Visible = False

                End If
            End If
        Else
            ThêmĐịnhMứcToolStripMenuItem.Visible = False
            HàngKèmTheoToolStripMenuItem.Visible = False
            HieuchinhToolStripMenuItem.Visible = False
            XoaToolStripMenuItem.Visible = False
            Xoa_KMHHToolStripMenuItem.Visible = False
            Return
        End If
        ' Only a right click opens Ct_KM_DM. Other buttons just update the item visibility.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Ct_KM_DM.Show(Me.GridLevel, New System.Drawing.Point(e.X, e.Y))
        End If
        ' The alternate row colour is reapplied on every mouse-down in the tier grid.
        GridLevel.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
    End Sub
    Private Sub Grid_AfterSelectChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterSelectChangeEventArgs) Handles Grid.AfterSelectChange
        Dim row As UltraGridRow = Grid.ActiveRow
        ' With no active row, or one with Index -1, both detail grids are loaded with the key "-1"
        ' instead of a row's IDs.
        If row Is Nothing Then
            Me.GridLevel.DataSource = b.GetProductLevel("-1")
            Me.GridEnclose.DataSource = b.GetProductEnclose("-1", "-1")
        ElseIf row.Index = -1 Then
            Me.GridLevel.DataSource = b.GetProductLevel("-1")
            Me.GridEnclose.DataSource = b.GetProductEnclose("-1", "-1")
        Else
            ' Non-data rows such as group-by rows leave the detail grids showing whatever they
            ' held before.
            If row.IsDataRow = False Then Exit Sub
            Me.GridLevel.DataSource = b.GetProductLevel(row.Cells("s_ID").Value)
            Me.GridEnclose.DataSource = b.GetProductEnclose(row.Cells("s_ID").Value, row.Cells("Product_ID").Value)
        End If
    End Sub
    Private Sub Grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grid.InitializeLayout
        ' fGrid makes the stored layout from the database apply only once, even though
        ' InitializeLayout can fire again whenever the grid is rebound.
        If fGrid Then Exit Sub
        fGrid = True
        clsuf.FormatGridFromDB(Me.Name, Me.Grid, m_Lang)
        Grid.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor


    End Sub
    Private Sub Grid_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyUp
        If e.Control = True Then
            If e.KeyCode = Keys.F Then
                Dim f As New FrmFind(Grid, m_Lang)
                f.ShowDialog()
            End If
        End If
    End Sub
    Private Sub Grid_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs, Optional ByRef fExit As Boolean = False) Handles Grid.MouseDown
        ' Each mouse-down first resets the toolbar to the permission flags, then the right-click
        ' branch below may narrow it.
        T_Add.Enabled = f_SecA
        T_Edit.Enabled = f_SecE
        T_DEL.Enabled = f_SecD

        T_Refresh.Enabled = True
        T_SelectAll.Enabled = True
        T_Layout.Enabled = True
        T_Search.Enabled = True
        T_Print.Enabled = True
        T_Export.Enabled = True

        Dim row As UltraGridRow = Grid.ActiveRow

        ' The hint text at the bottom appears only while a positioned row is active.
        If row Is Nothing Then
            LabelBottom.Text = ""
        ElseIf row.Index = -1 Then
            LabelBottom.Text = ""
        Else
            LabelBottom.Text = TextMultiLang(m_Lang, "Click phải chọn menu chức năng...", 1500)
        End If
        Dim itemUI As Infragistics.Win.UIElement = Me.Grid.DisplayLayout.UIElement.ElementFromPoint(New System.Drawing.Point(e.X, e.Y))
        Dim tempItemUI As UltraGridRow = CType(itemUI.GetContext(GetType(UltraGridRow)), UltraGridRow)
        ' On a non-right click, a multi-row selection is cleared, and fExit is set when the click
        ' did not hit a positioned row. Grid_DoubleClick reads that flag to decide whether to
        ' edit.
        If e.Button <> Windows.Forms.MouseButtons.Right Then
            If Me.Grid.Selected Is Nothing = False Then
                If Me.Grid.Selected.Rows.Count > 1 Then Me.Grid.Selected.Rows.Clear()
            End If
            If tempItemUI Is Nothing Then
                fExit = True
            ElseIf tempItemUI.Index = -1 Then
                fExit = True
            End If
        Else
            ' On a right click over a data row, the selection is cleared and that row is
            ' activated, so the menu acts on the clicked row rather than the previously active
            ' one. A right click on a group-by row exits without opening the menu.
            If tempItemUI IsNot Nothing AndAlso tempItemUI.Index <> -1 Then
                If tempItemUI.IsDataRow = False Then Exit Sub
                If Me.Grid.Selected Is Nothing = False Then
                    Me.Grid.Selected.Rows.Clear()
                End If
                tempItemUI.Activated = True
                row = tempItemUI
            Else
                ' A right click off any row disables edit and delete. When the grid is also empty,
                ' select-all, export, search and print are disabled too.
                fExit = True
                T_Edit.Enabled = False
                T_DEL.Enabled = False
                If Grid.Rows.Count < 1 Then
                    T_SelectAll.Enabled = False
                    T_Export.Enabled = False
                    T_Search.Enabled = False
                    T_Print.Enabled = False
                End If
            End If

            If e.Button = Windows.Forms.MouseButtons.Right Then
                Me.ctMenu.Show(Me.Grid, New System.Drawing.Point(e.X, e.Y))
            End If
        End If
    End Sub
    Private Sub Grid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid.DoubleClick
        Dim row As UltraGridRow = Grid.ActiveRow
        If row Is Nothing Then Exit Sub
        If row.Index = -1 Then Exit Sub
        Dim f As Boolean = False
        ' Runs the mouse-down logic to learn, through the ByRef flag, whether the click hit a
        ' positioned row. If it did not, no edit starts.
        Grid_MouseDown(sender, e, f)
        If f = True Then Exit Sub

        ' Editing requires f_SecE. Otherwise a multilingual message is shown.
        If f_SecE = False Then
            ShowMsgMultiLang("Người dùng không được cấp quyền hiệu chỉnh !", 1090)
        Else
            EDITITEM()
        End If
    End Sub
    Private Sub T_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Add.Click
        ADDITEM()
    End Sub
    Private Sub T_Edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Edit.Click
        EDITITEM()
    End Sub
    Private Sub T_DEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_DEL.Click
        DEL()
    End Sub


    Private Sub XuấtToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Export.Click
        ExportExcel(Me.Grid, "")
    End Sub
    Private Sub TìmKiếmToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Search.Click
        Dim f As New FrmFind(Me.Grid, m_Lang)
        f.ShowDialog()
    End Sub

    Private Sub ĐiềuChỉnhHiểnThịToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Layout.Click
        Dim f As New FrmFormatUltraGrid(Me.Name, Me.Grid, m_Lang)
        f.ShowDialog()
    End Sub

    Private Sub ThêmĐịnhMứcToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ThêmĐịnhMứcToolStripMenuItem.Click
        If Grid.ActiveRow Is Nothing Then Exit Sub
        If Grid.ActiveRow.Index = -1 Then Exit Sub
        ' The record is fetched fresh for cmbList.Value, so tier changes are made on this copy and
        ' saved whole.
        Dim s As MLS_Discount_ProductSub = b.getInfo(cmbList.Value)
        Dim fEd As Boolean = False
        ' Either add or edit permission is enough for this action.
        If f_SecE = False And f_SecA = False Then
            ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
            Exit Sub
        Else
            Dim arrD As IList(Of MPR_Discount_ProductDetail) = s.arrProduct
            ' Each detail whose product matches the active Grid row opens the tier dialog on its
            ' arrLevel list. The record is saved and reloaded only when fEd is True after the
            ' loop, so when no product matches, nothing is written.
            If arrD.Count > 0 Then
                For Each a As MPR_Discount_ProductDetail In arrD
                    If a.s_Product_ID = Grid.ActiveRow.Cells("Product_ID").Value Then
                        Dim frm As New FrmDiscount_Product_LevelSub(a.arrLevel)
                        frm.ShowDialog(fEd)
                    End If

                Next
            End If
            If fEd Then
                b.UPDATEDB(s)
                Me.Reload()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Linear search that returns the zero-based position of the first tier with the given
    ''' i_Ordinal, or -1. For example, ordinals 3, 5, 7 searched for 5 give 1; searched for 4 they
    ''' give -1.
    ''' </summary>
    Private Function getindexArrDisLevel(ByVal ArrDisLevel As IList(Of MPR_Discount_ProductDetail_Level), ByVal Ordinal As Integer) As Integer
        Dim i As Integer = 0
        For Each a As MPR_Discount_ProductDetail_Level In ArrDisLevel
            If a.i_Ordinal = Ordinal Then
                Return i
            End If
            i = i + 1
        Next
        Return -1
    End Function
    ''' <summary>
    ''' Same search as getindexArrDisLevel, over bundled items instead of tiers.
    ''' </summary>
    Private Function getindexArrDisEnclose(ByVal ArrDisLevel As IList(Of MPR_Discount_ProductDetail_Enclose), ByVal Ordinal As Integer) As Integer
        Dim i As Integer = 0
        For Each a As MPR_Discount_ProductDetail_Enclose In ArrDisLevel
            If a.i_Ordinal = Ordinal Then
                Return i
            End If
            i = i + 1
        Next
        Return -1
    End Function
    Private Sub HàngKèmTheoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HàngKèmTheoToolStripMenuItem.Click
        If Grid.ActiveRow Is Nothing Then Exit Sub
        If Grid.ActiveRow.Index = -1 Then Exit Sub
        If f_SecE = False And f_SecA = False Then
            ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
            Exit Sub
        End If
        Dim s As MLS_Discount_ProductSub = b.getInfo(cmbList.Value)
        Dim arrD As IList(Of MPR_Discount_ProductDetail) = s.arrProduct
        For Each a As MPR_Discount_ProductDetail In arrD
            If a.s_Product_ID = Grid.ActiveRow.Cells("Product_ID").Value Then
                ' Bundled items cannot be set while the product's f_Quantity cell in Grid is 0. A
                ' message naming the product and its code is shown, and the handler returns before
                ' any save.
                If Grid.ActiveRow.Cells("f_Quantity").Value = 0 Then
                    Dim st As String = TextMultiLang(m_Lang, "Chưa nhập số lượng bán cho hàng", 973) + " " + a.Product_Name + " " + TextMultiLang(m_Lang, "có mã là", 14) + " " + a.s_Product_IDchar + " !"
                    ShowMsg(st, m_MsgCaption)
                    Return
                End If
                ' The dialog receives the product's arrEnclose list together with its ID.
                Dim frm As New FrmDiscount_Product_Enclose(a.arrEnclose, a.s_Product_ID)
                frm.ShowDialog()
            End If
        Next
        ' The save and reload happen after the loop whatever the dialog did, including when no
        ' product matched.
        b.UPDATEDB(s)
        Me.Reload()
    End Sub

    Private Sub XoaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles XoaToolStripMenuItem.Click
        If Grid.ActiveRow Is Nothing Then Exit Sub
        If Grid.ActiveRow.Index = -1 Then Exit Sub
        If f_SecE = False And f_SecA = False Then
            ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
            Exit Sub
        End If
        Dim s As MLS_Discount_ProductSub = b.getInfo(cmbList.Value)
        Dim arrD As IList(Of MPR_Discount_ProductDetail) = s.arrProduct
        ' The active tier's ordinal is matched only in the active product's tier list.
        For Each a As MPR_Discount_ProductDetail In arrD
            If a.s_Product_ID <> Grid.ActiveRow.Cells("Product_ID").Value Then Continue For

            Dim arrLevel As IList(Of MPR_Discount_ProductDetail_Level) = a.arrLevel
            ' A product with no tier list has nothing to remove and is skipped.
            If arrLevel Is Nothing Then Continue For
            ' The ordinal comes from the active GridLevel row. If no tier has that ordinal,
            ' nothing is removed, but the record is still saved and reloaded below.
            Dim i As Integer = getindexArrDisLevel(arrLevel, GridLevel.ActiveRow.Cells("i_Ordinal").Value)
            If i <> -1 Then arrLevel.RemoveAt(i)

        Next
        ' The whole record is written back, not just the changed product.
        b.UPDATEDB(s)
        Me.Reload()
    End Sub


    Private Sub HieuchinhToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HieuchinhToolStripMenuItem.Click

    End Sub

    Private Sub Xoa_KMHHToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Xoa_KMHHToolStripMenuItem.Click
        If Grid.ActiveRow Is Nothing Then Exit Sub
        If Grid.ActiveRow.Index = -1 Then Exit Sub
        If f_SecE = False And f_SecA = False Then
            ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
            Exit Sub
        End If
        Dim s As MLS_Discount_ProductSub = b.getInfo(cmbList.Value)
        Dim arrD As IList(Of MPR_Discount_ProductDetail) = s.arrProduct
        ' The bundled item's ordinal is matched only in the active product's list. If that list
        ' is Nothing, the handler ends without saving.
        For Each a As MPR_Discount_ProductDetail In arrD
            If a.s_Product_ID <> Grid.ActiveRow.Cells("Product_ID").Value Then Continue For

            Dim arrEnclose As IList(Of MPR_Discount_ProductDetail_Enclose) = a.arrEnclose
            If arrEnclose Is Nothing Then Exit Sub
            ' The ordinal comes from the active GridEnclose row, and only the first item with that
            ' ordinal is removed.
            Dim i As Integer = getindexArrDisEnclose(arrEnclose, GridEnclose.ActiveRow.Cells("i_Ordinal").Value)
            If i <> -1 Then arrEnclose.RemoveAt(i)

        Next
        ' When no product matched, the unchanged record is still saved and the form reloaded.
        b.UPDATEDB(s)
        Me.Reload()
    End Sub

    Private Sub T_Print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Print.Click
        ViewReport()
    End Sub
    Private Sub T_Refresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Refresh.Click
        Me.Reload()
    End Sub
    Private Sub T_SelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_SelectAll.Click
        SelectAll(Me.Grid)
    End Sub
    ''' <summary>
    ''' Toolbar keys map to the same routines as the menu items. btnRefresh goes through T_Refresh
    ''' so that it runs the same handler, and any other key is ignored.
    ''' </summary>
    Private Sub tbManager_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles tbManager.ToolClick
        Select Case e.Tool.Key
            Case "btnAdd"
                ADDITEM()
            Case "btnEdit"
                EDITITEM()
            Case "btnDel"
                DEL()
            Case "btnRefresh"
                T_Refresh.PerformClick()
        End Select
    End Sub
    Private Sub dtFrom_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtFrom.KeyDown
        ' Enter moves focus along dtFrom, then dtTo, then cboGroup, so the user can step through
        ' the filter fields from the keyboard.
        If e.KeyCode = Keys.Enter Then
            dtTo.Focus()
        End If
    End Sub
    Private Sub dtTo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtTo.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.cboGroup.Focus()
        End If
    End Sub
    Private Sub FrmDiscount_ProductSub_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.TextChanged
        ' Until fPageLoad is set, changes to the form's text do not trigger Reload. This keeps
        ' title changes made during loading from reloading the data early.
        If fPageLoad = False Then Exit Sub
        Reload()
    End Sub

End Class
