' Wires the import form's link labels, keyboard and grid events to dialogs and to helpers defined
' elsewhere in the form class. Link clicks open picker dialogs, and a non-empty returned ID
' selects a combo value. A headquarters transfer dialog returns a DataSet that LoadInfoFromHQ
' unpacks: table 0 fills the header fields and table 1 fills the detail rows. Enter keys move
' focus through the header fields in a fixed order, while the find boxes filter the product grid
' and Enter adds products from it. Product toolbar actions work on the active product row, and
' viewing a product also requires a permission check.
Imports TorbeVia.Model
Imports TorbeVia.BLL

Partial Public Class FrmNewOtherImport
    Inherits System.Windows.Forms.Form


#Region "Form"

    ''' <summary>
    ''' Passes 1 or 2 to the object dialog depending on the import mode. If the returned ID is not
    ''' in the combo's current DataTable, for example because it was just created in the dialog, the
    ''' data source is replaced before Value is set so the combo can match it.
    ''' </summary>
    Private Sub LinkObject_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkObject.LinkClicked
        Dim frm As New FrmObject
        Dim s_ROM As String = ""
        If cboModeImport.Value = mbc.NhapTraKyGui Then
            s_ROM = frm.ShowDialog(True, 1)
        Else
            s_ROM = frm.ShowDialog(True, 2)
        End If

        If s_ROM <> "" Then
            Dim dt As DataTable = cboObject.DataSource

            Dim dr() As DataRow
            'kiem tra xem, có tim thay s_ID cua dac tinh moi them vao ko
            dr = dt.Select("s_ID='" + s_ROM.Replace("'", "''") + "'")
            ' Without this reload, setting Value to an ID missing from the list would select
            ' nothing.
            If dr.Length = 0 Then
                cboObject.DataSource = b.getListObject
            End If
            cboObject.Value = s_ROM

        End If
    End Sub

#End Region
    ''' <summary>
    ''' FillEmployee receives the combo together with the picked ID and handles the selection.
    ''' </summary>
    Private Sub LinkEmployee_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkEmployee.LinkClicked
        Dim frm As New FrmEmployee
        Dim s_ROM As String = frm.ShowDialog(True, False)
        If s_ROM <> "" Then
            FillEmployee(cboEmployee, s_ROM)
        End If
    End Sub


#Region "Load Info Select from HQ"
    ' load thong tin nhung san pham dc chon ben HQ ve theo location
    Public Sub LoadInfoFromHQ(ByVal ds As DataSet, Optional ByVal f As Boolean = False)
        ' Combos are reloaded first only when f is True; the headquarters link passes False.
        If f Then LoadCombo()

        ' The import mode is reset to m_s_PayImport before the loaded data is applied.
        cboModeImport.Value = m_s_PayImport
        ' load Info Import
        If Not IsNothing(ds.Tables(0)) AndAlso ds.Tables(0).Rows.Count > 0 Then
            ' Header data comes only from the first row of table 0, and its ID is kept in
            ' s_NumberDownload.
            s_NumberDownload = ds.Tables(0).Rows(0).Item("ID")

            Dim arr() As String
            arr = SliptSophieu(ds.Tables(0).Rows(0).Item("NumberID").ToString)
            ' Both boxes are filled only when SliptSophieu yields at least two parts, e.g. parts
            ' {A, B} give txtNumID=A and txtDateID=B. Otherwise both boxes keep their earlier
            ' text.
            If arr.Length > 1 Then
                txtNumID.Text = arr(0)
                txtDateID.Text = arr(1)
            End If
        End If
        ' The grid is reset to an empty list first, so rows from an earlier load are discarded.
        ' Each row of table 1 then adds one detail, and SubTotal runs once after all of them.
        grid.DataSource = New List(Of MPR_ImportDetail)
        For Each r As DataRow In ds.Tables(1).Rows
            AddProduct(r.Item("Product_ID"), r.Item("Qty"), r.Item("Price"), False, False, r.Item("Unit").ToString, "")
        Next
        SubTotal()
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Dim f As New frmListTransHQ(True)
        ' The dialog returns the DataSet directly instead of a DialogResult.
        Dim ds As DataSet = f.ShowDialog(frmListTransHQ.Func.nhapkhac)

        LoadInfoFromHQ(ds, False)
    End Sub
#End Region


#Region "View Infomation Product"
    Private Sub T_View_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_View.Click
        Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow = GridProduct.ActiveRow
        ' Nothing happens without an active row.
        If row Is Nothing OrElse row.Index = -1 Then Exit Sub
        ' Viewing requires the R flag of function 10 for the logged-in user.
        Dim r As MFuncRight = getPermitFunc(ModMain.m_UIDLogin, 10)

        If Not r.R Then
            ShowMsgMultiLang("Người dùng không được cấp quyền xem hàng hóa!", 319)
            Exit Sub
        End If

        Dim f As New FrmNewProduct

        f.LoadInfo(row.Cells("s_ID").Value)

        ' Opens the product form read-only at first: Save-and-close is hidden, Save is disabled
        ' and Edit is shown.
        f.tbManager.Tools.Item("btnSaveClose").SharedProps.Visible = False
        f.tbManager.Tools.Item("btnSave").SharedProps.Enabled = False
        f.tbManager.Tools.Item("btnEdit").SharedProps.Visible = True

        Dim Pos As String = f.ShowDialog(True)

        ' A non-empty return from the dialog causes LoadProduct to refresh the product list.
        If Pos <> "" Then
            LoadProduct()
        End If
    End Sub

    Private Sub chkNoFilterProduct_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkNoFilterProduct.CheckedChanged
        ' Panel4 and the second store label and combo are always in opposite visibility.
        Panel4.Visible = Not chkNoFilterProduct.Checked
        lblStore1.Visible = chkNoFilterProduct.Checked
        cboStore1.Visible = chkNoFilterProduct.Checked
    End Sub
#End Region

    Private Sub txtNumID_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNumID.GotFocus
        ' Selecting the whole text on focus lets typing replace the number.
        txtNumID.SelectionStart = 0
        txtNumID.SelectionLength = Len(txtNumID.Text)
    End Sub


    Private Sub txtNumID_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNumID.KeyDown
        ' Enter chain: txtNumID, txtDateID, dtImportDate, txtInvoice, txtChar, cboModeImport,
        ' cboEmployee. For line items it is txtQuantity, txtPrice, btnAdd.
        If e.KeyCode = Keys.Enter Then
            txtDateID.Focus()
        End If
    End Sub

    Private Sub txtDateID_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDateID.GotFocus
        txtDateID.SelectionStart = 0
        txtDateID.SelectionLength = Len(txtDateID.Text)
    End Sub

    Private Sub txtDateID_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDateID.KeyDown
        If e.KeyCode = Keys.Enter Then
            dtImportDate.Focus()
        End If
    End Sub

    Private Sub dtImportDate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtImportDate.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtInvoice.Focus()
        End If
    End Sub

    Private Sub txtInvoice_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtInvoice.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtChar.Focus()
        End If
    End Sub

    Private Sub txtChar_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtChar.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboModeImport.Focus()
        End If
    End Sub

    Private Sub cboModeImport_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboModeImport.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboEmployee.Focus()
        End If
    End Sub

    Private Sub txtQuantity_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQuantity.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtPrice.Focus()
        End If
    End Sub

    Private Sub txtPrice_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPrice.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnAdd.Focus()
        End If
    End Sub

    Private Sub txtPrice_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPrice.Leave
        ' m_strFormatNum formatting is applied both on leave and on every value change.
        clsU.UltraTextBox_LostFocus(m_strFormatNum, txtPrice)
    End Sub

    Private Sub txtPrice_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPrice.ValueChanged
        clsU.UltraTextBox_Change(m_strFormatNum, txtPrice)
    End Sub

    Private Sub txtNumID_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNumID.KeyPress
        Dim KeyAscii As Int16 = CShort(Asc(e.KeyChar))

        ' Codes 46 and 44 (period and comma) are rejected outright. Enter (13) is left untouched
        ' so the KeyDown focus move still works. Other keys go to clsU, and a key is suppressed
        ' only when KeyAscii is 0 after that call.
        Select Case KeyAscii
            Case 46, 44
                e.Handled = True
            Case Else
                If KeyAscii <> 13 Then
                    clsU.UltraTextBox_KeyPress(KeyAscii, sender)
                    If KeyAscii = 0 Then e.Handled = True
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Shared by both find boxes; the sender identifies which one.
    ''' </summary>
    Private Sub txtFind_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFind1.Enter, txtFind2.Enter
        Dim txt As Infragistics.Win.UltraWinEditors.UltraTextEditor = sender
        If txt.Text <> "" Then
            txt.SelectAll()
        End If
    End Sub


    Private Sub txtFind_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFind1.KeyDown, txtFind2.KeyDown
        Dim txt As Infragistics.Win.UltraWinEditors.UltraTextEditor = sender
        ' Up and Down move focus to the grid. Enter adds products only when the box has text and
        ' the filtered grid still has rows.
        Select Case e.KeyCode
            Case Keys.Down
                GridProduct.Focus()
            Case Keys.Up
                GridProduct.Focus()
            Case Keys.Enter
                If txt.Text <> "" Then
                    If GridProduct.Rows.Count > 0 Then
                        AddMultiProduct(False)
                    End If
                End If
        End Select
    End Sub

    Private Sub txtFind_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFind1.ValueChanged, txtFind2.ValueChanged
        Me.FilterProduct()
    End Sub


    Private Sub FilterProduct()
        ' Filtering uses the barcode box, both find boxes, fTextChange and whether the second find
        ' box is enabled.
        FilterProductNew(GridProduct, txtBarcode, txtFind1, txtFind2, fTextChange, Ch2.Checked)
    End Sub

    Private Sub GridProduct_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridProduct.AfterRowActivate
        SelectProductChange()
    End Sub

    Private Sub dtImportDate_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtImportDate.ValueChanged
        ' A new number is fetched only for an unsaved record (txtSID empty) and only when the
        ' calendar day changes. The dd/MM/yyyy comparison ignores time, so moving from 10:00 to
        ' 15:00 on the same day does nothing.
        If txtSID.Text <> "" Or Format(Me.dtValueOLD, "dd/MM/yyyy") = Format(dtImportDate.Value, "dd/MM/yyyy") Then Exit Sub
        ' The new day is stored before getNumberID runs, so repeated events for the same day exit
        ' early.
        Me.dtValueOLD = dtImportDate.Value
        getNumberID()
    End Sub

    Private Sub gridStore_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles gridStore.InitializeLayout
        ' The fgridStore flag makes the layout run once; later InitializeLayout events keep the
        ' first layout.
        If Me.fgridStore Then
            Exit Sub
        End If

        Me.fgridStore = True
        Dim i As Int32
        ' Every column is hidden, and then only s_Name is shown at position 0 with the m_LangUnit
        ' caption.
        For i = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next

        e.Layout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Dim j As Int32 = 0

        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_Name").Header.VisiblePosition = j
        e.Layout.Bands(0).Columns("s_Name").Header.Caption = m_LangUnit

        gridStore.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
    End Sub

    Private Sub lbStore_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbStore.Click
        ' Exits without prompting when the grid is empty, no store is chosen or there is no detail
        ' list.
        If grid.Rows.Count = 0 Then Exit Sub

        If cboStore.Value Is Nothing Then
            Exit Sub
        End If

        Dim lstV As IList(Of MPR_ImportDetail) = grid.DataSource
        If lstV Is Nothing Then
            Exit Sub
        End If


        If Not ShowMsgYesNo("Có thật sự thay đổi theo kho hàng: " & cboStore.Text & "?", "Thông báo") = Windows.Forms.DialogResult.Yes Then
            Exit Sub
        End If

        ' The detail objects are changed directly, so the ReloadData refresh below is needed for
        ' the grid to show the new store.
        For Each d As MPR_ImportDetail In lstV
            d.s_Store_ID = cboStore.Value
            d.StoreName = cboStore.Text
        Next

        grid.Rows.Refresh(Infragistics.Win.UltraWinGrid.RefreshRow.ReloadData)
    End Sub

    Private Sub Ch2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Ch2.CheckedChanged
        ChangeLayOutFilter()
    End Sub
    Private Sub ChangeLayOutFilter()
        ' When checked, the two find boxes sit side by side; otherwise txtFind1 fills the space
        ' alone.
        txtFind2.Visible = Me.Ch2.Checked
        If Not Me.Ch2.Checked Then
            txtFind1.Dock = DockStyle.Fill

        Else
            txtFind1.Dock = DockStyle.Left
        End If
    End Sub

#Region "Chuc nang show, add hinh san pham"

    Private Sub T_ViewImage_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_ViewImage.Click
        Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow = GridProduct.ActiveRow
        ' Photos are shown for the active product row only.
        If row Is Nothing OrElse row.Index = -1 Then Exit Sub

        Dim s_ID As String = row.Cells("s_ID").Value.ToString

        Dim frm As New frmProductPhoto
        frm.ShowForm(s_ID)
    End Sub

    Private Sub T_AddImage_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_AddImage.Click
        Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow = GridProduct.ActiveRow
        If row Is Nothing OrElse row.Index = -1 Then Exit Sub

        Dim s_ID As String = row.Cells("s_ID").Value.ToString

        ' The confirmation appears only when AddImageProduct returns True.
        If AddImageProduct(s_ID) Then
            ShowMsgInfo("Done", "Thông báo")
        End If
    End Sub

#End Region

End Class
