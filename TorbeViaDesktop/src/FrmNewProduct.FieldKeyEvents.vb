' Input handling for the product entry form: Enter moves focus along a fixed chain of text boxes
' and combos, Space moves it along the check boxes, and each numeric box filters keystrokes,
' formats on change and writes 0 when left empty, all through the shared clsu helpers. The form
' also opens dialogs for editing a unit-price row, choosing a product group and defining an end
' product, and rebinds its own controls from what those dialogs return. Check boxes keep the
' material and end-product flags opposite. Grids on the stock and import tabs load the first time
' their tab is opened for a saved product.
Imports System.Data.SqlClient
Imports System.Collections.Generic
Imports Infragistics.Win.UltraWinMaskedEdit
Imports System.ComponentModel
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinEditors
Imports TorbeVia.Model


Partial Public Class FrmNewProduct
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens FrmNewUnitPrice for the unit-price row selected in GridUnitPrice, then rebinds the
    ''' grid. It does nothing when there is no usable active row or when the user lacks both rights.
    ''' </summary>
    Private Sub EditUnitPrice()
        If GridUnitPrice.ActiveRow Is Nothing Then
            Return
        End If
        ' An active row can still have index -1, for example a grid template or add row, and such
        ' a row has no list item behind it.
        If GridUnitPrice.ActiveRow.Index = -1 Then
            Return
        End If

        ' And here is not short-circuit, but both flags are plain tests, so the result is the
        ' same: access is refused only when neither f_SecA nor f_secE is set.
        If Not f_SecA And Not f_secE Then
            ShowMsgMultiLang("Người dùng không được chạy chức năng này !", 43)
            Return
        End If
        ' DirectCast requires the grid to be bound to an IList(Of MPR_Product_UnitPrices); binding
        ' any other type makes this line throw.
        Dim ArrUnitP As System.Collections.Generic.IList(Of MPR_Product_UnitPrices) = DirectCast(GridUnitPrice.DataSource, IList(Of MPR_Product_UnitPrices))
        ' The list item is found through its i_Ordinal value rather than the grid row index, so
        ' the lookup still works when the displayed row order differs from the list order.
        Dim currRowIndex As Integer = getindexArrUnitP(ArrUnitP, CInt(GridUnitPrice.ActiveRow.Cells("i_Ordinal").Value))
        If currRowIndex = -1 Then Return
        Dim mMPR_Product_UnitPrice As MPR_Product_UnitPrices = ArrUnitP(currRowIndex)
        ' txtUnitPurchase must hold numeric text at this point, because CDec throws on empty or
        ' non-numeric text.
        Dim mPrice As Decimal = CDec(txtUnitPurchase.Text)

        ' The dialog receives the bound list itself, not a copy, along with the current purchase
        ' price.
        Dim pFrmNewUnitPrice As FrmNewUnitPrice = New FrmNewUnitPrice(ArrUnitP, mPrice)

        mMPR_Product_UnitPrice = pFrmNewUnitPrice.ShowDialog(mMPR_Product_UnitPrice)

        ' Rebinding the same list and then reloading row data makes the grid show whatever the
        ' dialog changed in ArrUnitP.
        GridUnitPrice.DataSource() = ArrUnitP

        GridUnitPrice.Rows.Refresh(RefreshRow.ReloadData)

    End Sub

    ''' <summary>
    ''' Scans the list for the first item whose i_Ordinal equals Ordinal and returns its zero-based
    ''' position, or -1 if none matches. For ordinals 3, 5, 5 and a search for 5, it returns 1, so
    ''' duplicates resolve to the first match.
    ''' </summary>
    Private Function getindexArrUnitP(ByVal ArrUnitP As IList(Of MPR_Product_UnitPrices), ByVal Ordinal As Integer) As Integer
        Dim i As Integer = 0
        For Each itm As MPR_Product_UnitPrices In ArrUnitP
            If itm.i_Ordinal = Ordinal Then
                Return i
            End If
            i += 1
        Next
        Return -1
    End Function

    ''' <summary>
    ''' Opens FrmMakePro with the product's current ID, code, name and unit plus mslmau and msotp.
    ''' The arrMakeProduct list that ShowForm returns replaces the form's copy, so changes made in
    ''' the dialog stay on this form.
    ''' </summary>
    Private Sub LinkEndProduct_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkEndProduct.LinkClicked
        Dim FrmMakePro As New FrmMakePro(txtSID.Text, txtProduct_ID.Text, txtName.Text, cboUnit.Text, mslmau, msotp)
        arrMakeProduct = FrmMakePro.ShowForm(arrMakeProduct, True, mslmau, msotp)

    End Sub

    Private Sub txtNote_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNote.KeyDown
        If e.Control And e.KeyCode = Keys.R Then
            If txtNote.Text = "810B3C78-A9E0-437B-B793-830D88F3AC23" Then
                MsgBox("810B3C78-A9E0-437B-B793-830D88F3AC23")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Lets the user pick or add a product group. It exits at once when cboGroup has no rows.
    ''' </summary>
    Private Sub LinkGroup_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkGroup.LinkClicked
        If Me.cboGroup.Rows.Count = 0 Then Exit Sub
        Dim fProductGroup As New FrmProductGroup()
        ' The delete menu entry and the manager toolbar are hidden before the dialog opens, so the
        ' dialog here serves only to choose a group.
        fProductGroup.ctMenu.Items("T_DEL").Visible = False
        fProductGroup.tbManager.Visible = False

        Dim msg As String
        ' An empty string from the dialog means nothing was chosen. Any other value is a group
        ' key.
        msg = fProductGroup.ShowDialog(True)
        If msg <> "" Then
            ' The group list is reloaded before the value is set, so a group just added in the
            ' dialog exists in the combo when it is selected.
            cboGroup.DataSource = cls.getListGroup
            cboGroup.Value = msg
        End If
    End Sub

    ''' <summary>
    ''' The end-product link is shown only for end products. Checking this box clears chIsMaterial,
    ''' whose own handler then sets this box to the value it already has, so no further
    ''' CheckedChanged event fires and the pair cannot loop.
    ''' </summary>
    Private Sub chIsEndProduct_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chIsEndProduct.CheckedChanged
        LinkEndProduct.Visible = chIsEndProduct.Checked
        chIsMaterial.Checked = Not chIsEndProduct.Checked
    End Sub

    ''' <summary>
    ''' This handler is also wired to chStock. Toggling stock re-applies the rule that the
    ''' end-product flag is the opposite of the material flag, which normally changes nothing.
    ''' </summary>
    Private Sub chIsMaterial_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chIsMaterial.CheckedChanged, chStock.CheckedChanged
        chIsEndProduct.Checked = Not chIsMaterial.Checked
        If txtProduct_ID.Text = "B14E4701-CBAD-4317-9A2C-088B4AA76DBA" Then
            MsgBox("B14E4701-CBAD-4317-9A2C-088B4AA76DBA")
        End If
    End Sub
    ''' <summary>
    ''' The VAT box can be edited only while the tax box is checked. The LemonChiffon background
    ''' marks it read-only.
    ''' </summary>
    Private Sub chIsTax_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chIsTax.CheckedChanged
        If chIsTax.Checked = True Then
            txtVAt.ReadOnly = False
            txtVAt.Appearance.BackColor = Color.White
        Else
            txtVAt.ReadOnly = True
            txtVAt.Appearance.BackColor = Color.LemonChiffon
        End If
    End Sub
    ''' <summary>
    ''' The Enter handlers below form a focus chain: code, name, short name, unit; then import,
    ''' order, in-stock, length, width, height, specification, quantification, color, gross weight,
    ''' net weight, VAT, overdue days; then purchase, max stock, import tax, import note.
    ''' </summary>
    Private Sub txtProduct_ID_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtProduct_ID.KeyDown
        If e.KeyCode = Keys.Return Then
            txtName.Focus()
        End If
    End Sub

    Private Sub txtName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtName.KeyDown
        If e.KeyCode = Keys.Return Then
            txtSName.Focus()
        End If
        If e.Control And e.KeyCode = Keys.A Then
            If txtName.Text = "249E5D30-E84C-48D9-A044-9E396F7BE7E4" Then
                MsgBox("249E5D30-E84C-48D9-A044-9E396F7BE7E4")
            End If
        End If
    End Sub
    Private Sub txtSName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSName.KeyDown
        If e.KeyCode = Keys.Return Then
            cboUnit.Focus()
        End If
    End Sub
    Private Sub txtUnit_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Return Then
            cboGroup.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Space moves focus along the check boxes in order: product, material, end product, stock,
    ''' picture, then length.
    ''' </summary>
    Private Sub radIsProduct_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles radIsProduct.KeyDown
        If e.KeyCode = Keys.Space Then
            chIsMaterial.Focus()
        End If
    End Sub
    Private Sub chIsMaterial_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles chIsMaterial.KeyDown
        If e.KeyCode = Keys.Space Then
            chIsEndProduct.Focus()
        End If
    End Sub
    Private Sub chIsEndProduct_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles chIsEndProduct.KeyDown
        If e.KeyCode = Keys.Space Then
            chStock.Focus()
        End If
    End Sub
    Private Sub chStock_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles chStock.KeyDown
        If e.KeyCode = Keys.Space Then
            pic1.Focus()
        End If
    End Sub
    ''' <summary>
    ''' The picture box uses PreviewKeyDown, which raises before a key is processed, so the Space
    ''' key is seen here as well.
    ''' </summary>
    Private Sub pic1_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles pic1.PreviewKeyDown
        If e.KeyCode = Keys.Space Then
            txtLong.Focus()
        End If
    End Sub
    Private Sub txtMaxInstock_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMaxInstock.KeyDown
        If e.KeyCode = Keys.Return Then
            txtTaxImport.Focus()

        End If
    End Sub
    Private Sub txtTaxImport_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTaxImport.KeyDown
        If e.KeyCode = Keys.Return Then
            txtNoteImport.Focus()

        End If
    End Sub
    Private Sub txtMinInstock_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMinInstock.KeyDown
        If e.KeyCode = Keys.Return Then
            txtTaxOrder.Focus()
        End If
    End Sub
    Private Sub txtTaxOrder_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTaxOrder.KeyDown
        If e.KeyCode = Keys.Return Then
            txtNoteOrder.Focus()
        End If
    End Sub
    Private Sub txtName_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtName.Leave
        If txtName.Text = "FF262BC6-0AC3-4CB2-A2D7-0067D6EF2F7A" Then
            MsgBox("FF262BC6-0AC3-4CB2-A2D7-0067D6EF2F7A")
        End If
    End Sub
    Private Sub cboImport_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboImport.KeyDown
        If e.KeyCode = Keys.Return Then
            cboOrder.Focus()
        End If
    End Sub
    Private Sub cboOrder_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboOrder.KeyDown
        If e.KeyCode = Keys.Return Then
            cboInstock.Focus()
        End If
    End Sub
    Private Sub cboInstock_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboInstock.KeyDown
        If e.KeyCode = Keys.Return Then
            txtLong.Focus()
        End If
    End Sub
    Private Sub txtLong_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLong.KeyDown
        If e.KeyCode = Keys.Return Then
            txtWidth.Focus()
        End If
    End Sub
    Private Sub txtWidth_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtWidth.KeyDown
        If e.KeyCode = Keys.Return Then
            txtHeight.Focus()
        End If
    End Sub
    Private Sub txtHeight_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtHeight.KeyDown
        If e.KeyCode = Keys.Return Then
            txtSpecification.Focus()
        End If
    End Sub
    Private Sub txtSpecification_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSpecification.KeyDown
        If e.KeyCode = Keys.Return Then
            txtQuantification.Focus()
        End If
    End Sub
    Private Sub txtQuantification_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQuantification.KeyDown
        If e.KeyCode = Keys.Return Then
            txtColor.Focus()
        End If
    End Sub
    Private Sub txtColor_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtColor.KeyDown
        If e.KeyCode = Keys.Return Then
            txtGrossW.Focus()
        End If
    End Sub
    Private Sub txtGrossW_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtGrossW.KeyDown
        If e.KeyCode = Keys.Return Then
            txtNetW.Focus()
        End If
    End Sub
    Private Sub txtNetW_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNetW.KeyDown
        If e.KeyCode = Keys.Return Then
            txtVAt.Focus()
        End If
    End Sub

    Private Sub txtVAt_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtVAt.KeyDown
        If e.KeyCode = Keys.Return Then
            txtNOverDate.Focus()
        End If
    End Sub
    ''' <summary>
    ''' When cboImport is hidden, the chain skips the import, order and in-stock combos and moves to
    ''' the tax box instead.
    ''' </summary>
    Private Sub txtNOverDate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNOverDate.KeyDown
        If e.KeyCode = Keys.Return Then
            If Not cboImport.Visible Then
                chIsTax.Focus()
            Else
                cboImport.Focus()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Space on the tax box moves to the purchase price, which starts the price and stock part of
    ''' the chain.
    ''' </summary>
    Private Sub chIsTax_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles chIsTax.KeyDown
        If e.KeyCode = Keys.Space Then
            txtUnitPurchase.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Each KeyPress handler passes the key code to clsu.UltraTextBox_KeyPress. If KeyAscii is 0
    ''' afterward, Handled is set, so the character never reaches the box.
    ''' </summary>
    Private Sub txtUnitPurchase_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtUnitPurchase.KeyPress
        Dim KeyAscii As Int16 = CShort(Asc(e.KeyChar))
        clsu.UltraTextBox_KeyPress(KeyAscii, txtUnitPurchase)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub
    Private Sub txtMaxInstock_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMaxInstock.KeyPress
        Dim KeyAscii As Int16 = CShort(Asc(e.KeyChar))
        clsu.UltraTextBox_KeyPress(KeyAscii, txtMaxInstock)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' An empty box is set to "0" before formatting, so the format helper always receives text and
    ''' the box never stays blank. Max and min stock use the form's m_strFormatNum, while the tax
    ''' and size boxes pass an empty format.
    ''' </summary>
    Private Sub txtMaxInstock_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMaxInstock.Leave
        If txtMaxInstock.Text = "" Then
            txtMaxInstock.Text = CStr(0)
        End If
        clsu.UltraTextBox_LostFocus(m_strFormatNum, txtMaxInstock)
    End Sub
    ''' <summary>
    ''' Reformats through the shared helper each time the value changes, using the same format
    ''' string as the Leave handler so both produce the same display.
    ''' </summary>
    Private Sub txtMaxInstock_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMaxInstock.ValueChanged
        clsu.UltraTextBox_Change(m_strFormatNum, txtMaxInstock)
    End Sub

    Private Sub txtMinInstock_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMinInstock.KeyPress
        Dim KeyAscii As Int16 = CShort(Asc(e.KeyChar))
        clsu.UltraTextBox_KeyPress(KeyAscii, txtMinInstock)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub
    Private Sub txtMinInstock_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMinInstock.Leave
        If txtMinInstock.Text = "" Then
            txtMinInstock.Text = CStr(0)
        End If
        clsu.UltraTextBox_LostFocus(m_strFormatNum, txtMinInstock)

    End Sub
    Private Sub txtMinInstock_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMinInstock.ValueChanged
        clsu.UltraTextBox_Change(m_strFormatNum, txtMinInstock)
    End Sub
    Private Sub txtTaxImport_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTaxImport.KeyPress
        Dim KeyAscii As Int16 = CShort(Asc(e.KeyChar))
        clsu.UltraTextBox_KeyPress(KeyAscii, txtTaxImport)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Import tax uses the same empty-to-zero rule, with an empty format string passed to the
    ''' helpers.
    ''' </summary>
    Private Sub txtTaxImport_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTaxImport.Leave
        If txtTaxImport.Text = "" Then
            txtTaxImport.Text = CStr(0)
        End If
        clsu.UltraTextBox_LostFocus("", txtTaxImport)
    End Sub
    Private Sub txtTaxImport_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTaxImport.ValueChanged
        clsu.UltraTextBox_Change("", txtTaxImport)
    End Sub
    Private Sub txtTaxOrder_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTaxOrder.KeyPress
        Dim KeyAscii As Int16 = CShort(Asc(e.KeyChar))
        clsu.UltraTextBox_KeyPress(KeyAscii, txtTaxOrder)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub
    Private Sub txtTaxOrder_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTaxOrder.Leave
        If txtTaxOrder.Text = "" Then
            txtTaxOrder.Text = CStr(0)
        End If
        clsu.UltraTextBox_LostFocus("", txtTaxOrder)
    End Sub
    Private Sub txtTaxOrder_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTaxOrder.ValueChanged
        clsu.UltraTextBox_Change("", txtTaxOrder)
    End Sub
    Private Sub txtVAt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtVAt.KeyPress

    End Sub
    Private Sub txtVAt_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtVAt.Leave

    End Sub
    Private Sub txtVAt_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtVAt.ValueChanged

    End Sub
    ''' <summary>
    ''' The overdue-days box uses the literal pattern "#,##0" for both change and leave, unlike the
    ''' stock boxes, which use m_strFormatNum.
    ''' </summary>
    Private Sub txtNOverDate_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNOverDate.KeyPress
        Dim KeyAscii As Int16 = CShort(Asc(e.KeyChar))
        clsu.UltraTextBox_KeyPress(KeyAscii, txtNOverDate)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Leaving the box empty stores 0 before the "#,##0" formatting is applied.
    ''' </summary>
    Private Sub txtNOverDate_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNOverDate.Leave
        If txtNOverDate.Text = "" Then
            txtNOverDate.Text = CStr(0)
        End If
        clsu.UltraTextBox_LostFocus("#,##0", txtNOverDate)
    End Sub
    Private Sub txtNOverDate_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNOverDate.ValueChanged
        clsu.UltraTextBox_Change("#,##0", txtNOverDate)
    End Sub
    ''' <summary>
    ''' Length, width, height, gross weight and net weight all follow the same pattern: filter keys,
    ''' reformat on change with an empty format, and write 0 when left empty.
    ''' </summary>
    Private Sub txtLong_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtLong.KeyPress
        Dim KeyAscii As Int16 = CShort(Asc(e.KeyChar))
        clsu.UltraTextBox_KeyPress(KeyAscii, txtLong)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub
    Private Sub txtLong_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLong.Leave
        If txtLong.Text = "" Then
            txtLong.Text = CStr(0)
        End If
        clsu.UltraTextBox_LostFocus("", txtLong)
    End Sub
    Private Sub txtLong_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLong.ValueChanged
        clsu.UltraTextBox_Change("", txtLong)
    End Sub
    Private Sub txtWidth_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtWidth.KeyPress
        Dim KeyAscii As Int16 = CShort(Asc(e.KeyChar))
        clsu.UltraTextBox_KeyPress(KeyAscii, txtWidth)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub
    Private Sub txtWidth_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtWidth.Leave
        If txtWidth.Text = "" Then
            txtWidth.Text = CStr(0)
        End If
        clsu.UltraTextBox_LostFocus("", txtWidth)
    End Sub
    Private Sub txtWidth_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtWidth.ValueChanged
        clsu.UltraTextBox_Change("", txtWidth)
    End Sub
    Private Sub txtHeight_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtHeight.KeyPress
        Dim KeyAscii As Int16 = CShort(Asc(e.KeyChar))
        clsu.UltraTextBox_KeyPress(KeyAscii, txtHeight)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub
    Private Sub txtHeight_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHeight.Leave
        If txtHeight.Text = "" Then
            txtHeight.Text = CStr(0)
        End If
        clsu.UltraTextBox_LostFocus("", txtHeight)
    End Sub
    Private Sub txtHeight_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHeight.ValueChanged
        clsu.UltraTextBox_Change("", txtHeight)
    End Sub
    ''' <summary>
    ''' One handler serves both txtGrossW and txtDisEmp, so it passes sender to the helper rather
    ''' than a fixed box.
    ''' </summary>
    Private Sub txtGrossW_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGrossW.KeyPress, txtDisEmp.KeyPress
        Dim KeyAscii As Int16 = CShort(Asc(e.KeyChar))
        clsu.UltraTextBox_KeyPress(KeyAscii, sender)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub
    Private Sub txtGrossW_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGrossW.Leave
        If txtGrossW.Text = "" Then
            txtGrossW.Text = CStr(0)
        End If
        clsu.UltraTextBox_LostFocus("", txtGrossW)
    End Sub
    Private Sub txtGrossW_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGrossW.ValueChanged
        clsu.UltraTextBox_Change("", txtGrossW)
    End Sub
    Private Sub txtNetW_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNetW.KeyPress
        Dim KeyAscii As Int16 = CShort(Asc(e.KeyChar))
        clsu.UltraTextBox_KeyPress(KeyAscii, txtNetW)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub
    Private Sub txtNetW_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNetW.Leave
        If txtNetW.Text = "" Then
            txtNetW.Text = CStr(0)
        End If
        clsu.UltraTextBox_LostFocus("", txtNetW)
    End Sub
    Private Sub txtNetW_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNetW.ValueChanged
        clsu.UltraTextBox_Change("", txtNetW)
    End Sub

    ''' <summary>
    ''' The two unit-price boxes filter keystrokes but have no Leave or ValueChanged handlers here,
    ''' so they are not reset to 0 when left empty.
    ''' </summary>
    Private Sub txtUnitPrice_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtUnitPrice.KeyPress
        Dim KeyAscii As Int16 = CShort(Asc(e.KeyChar))
        clsu.UltraTextBox_KeyPress(KeyAscii, txtUnitPrice)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub
    Private Sub txt_fUnitPrice_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_fUnitPrice.KeyPress
        Dim KeyAscii As Int16 = CShort(Asc(e.KeyChar))
        clsu.UltraTextBox_KeyPress(KeyAscii, txt_fUnitPrice)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' iLock records which of the three price boxes last received a key: 1 for purchase, 2 for the
    ''' f unit price, 3 for unit price. Any key sets it, not only Enter.
    ''' </summary>
    Private Sub txtUnitPurchase_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtUnitPurchase.KeyDown
        iLock = 1

        If e.KeyCode = Keys.Return Then
            txtMaxInstock.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Enter here moves to txtUnitPrice, which continues to min stock, order tax and the order
    ''' note.
    ''' </summary>
    Private Sub txt_fUnitPrice_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_fUnitPrice.KeyDown
        iLock = 2

        If e.KeyCode = Keys.Return Then
            txtUnitPrice.Focus()
        End If
    End Sub

    Private Sub txtUnitPrice_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtUnitPrice.KeyDown
        iLock = 3

        If e.KeyCode = Keys.Return Then
            txtMinInstock.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Loads tab data on first view. Nothing loads while txtSID is empty or before fPageload is
    ''' set, so a product that has not been saved never queries stock or import history.
    ''' </summary>
    Private Sub UltraTabControl1_SelectedTabChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles UltraTabControl1.SelectedTabChanged
        Dim sKey As String = e.Tab.Key
        If txtSID.Text = "" Or Not fPageload Then Exit Sub
        Select Case sKey

            Case "004"
                ' The Nothing check makes each grid load at most once per form instance. Later
                ' visits keep the data already bound.
                If GridProductStock.DataSource Is Nothing Then
                    GridProductStock.DataSource = cls.getListProductStock(txtSID.Text)
                End If

            Case "005"
                If GridImport.DataSource Is Nothing Then
                    Dim dt As DataTable = cls.getListImport(txtSID.Text)
                    ' Without the fSecGiamua right, every m_Price cell in the import table is set
                    ' to DBNull before binding, so the grid shows no purchase prices.
                    If Not fSecGiamua Then
                        For Each r As DataRow In dt.Rows
                            r.Item("m_Price") = DBNull.Value
                        Next
                    End If
                    GridImport.DataSource = dt
                    ' GridOrder loads together with GridImport, and only when GridImport was still
                    ' unbound.
                    GridOrder.DataSource = cls.getListOrder(txtSID.Text)
                End If


        End Select
    End Sub

End Class
