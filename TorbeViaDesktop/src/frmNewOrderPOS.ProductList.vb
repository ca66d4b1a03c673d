' Handles the product-picking side of the point-of-sale order form: store and group combos, a
' searchable product grid, barcode and card entry, and record navigation. Changing the store or
' group reloads the grid through LoadProduct, but only while fPageLoad is set. Typing in txtFind1
' filters the grid's DataTable view. Enter, double-click or the Add button route through
' AddFromList, which hands product IDs to AddProduct or AddHangKM depending on the selected tab. A
' scanned barcode resolves to a full product ID first and then goes straight to AddProduct with
' the entered quantity.
#Region "Imports"

Imports TorbeVia.Ulti
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTabControl
Imports Microsoft.Office.Interop.Excel
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports ManagerNewDB
Imports TorbeVia.TransHQ
Imports Infragistics.Win
Imports TorbeVia.Barcode


#End Region

Partial Public Class frmNewOrderPOS
    Inherits System.Windows.Forms.Form

#Region "POS"

  
#Region "Event Control"


    ''' <summary>
    ''' The reload runs only while fPageLoad is set, so store values assigned while it is false do
    ''' not trigger LoadProduct.
    ''' </summary>
    Private Sub cboStore_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboStore.ValueChanged
        If fPageLoad Then
            LoadProduct()
        End If
    End Sub

    ''' <summary>
    ''' Shared by both combos: the list opens as soon as the combo gets focus, so the user can pick
    ''' without clicking the arrow.
    ''' </summary>
    Private Sub cbo_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboGroup.Enter, cboStore.Enter
        Dim cbo As Infragistics.Win.UltraWinGrid.UltraCombo = sender
        If cbo.IsDroppedDown = False Then
            cbo.ToggleDropdown()
        End If
    End Sub

    ''' <summary>
    ''' Every column is hidden first and then s_Name is shown, so the dropdown lists only names
    ''' whatever columns the data source brings; the first row is tinted when rows exist.
    ''' </summary>
    Private Sub cboGroup_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboGroup.InitializeLayout
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        If cboGroup.Rows.Count > 0 Then
            cboGroup.Rows(0).Appearance.BackColor = Color.LightCyan
        End If
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
    End Sub

    ''' <summary>
    ''' Escape clears the text and closes the list. Enter or Tab closes it and moves focus to the
    ''' product grid. Any other key opens the list if needed, with the caret at the end of the text.
    ''' </summary>
    Private Sub cboGroup_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboGroup.KeyDown
        Dim txt As Infragistics.Win.UltraWinGrid.UltraCombo = sender
        If e.KeyCode = Keys.Escape Then
            txt.Text = ""
            FilterOwnerCombo(txt, "")
            If txt.IsDroppedDown Then
                txt.ToggleDropdown()
            End If
        ElseIf e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab Then
            If txt.IsDroppedDown Then
                txt.ToggleDropdown()
            End If
            GridProduct.Focus()
        Else
            If Not txt.IsDroppedDown Then
                txt.ToggleDropdown()
                Dim tb As System.Windows.Forms.TextBox = txt.Textbox
                tb.SelectionStart = tb.Text.Length
            End If
            ' Arrow, Home and End keys fall through with no call, so moving in the list does not
            ' re-run FilterOwnerCombo; Back, Delete and all other keys do.
            Select Case e.KeyCode
                Case Keys.Back, Keys.Delete
                    FilterOwnerCombo(txt, "")
                Case Keys.Escape
                Case Keys.Down, Keys.Right, Keys.Left, Keys.Up, Keys.Home, Keys.End
                Case Else
                    FilterOwnerCombo(txt, "")
            End Select
        End If

    End Sub

    Private Sub cboGroup_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboGroup.ValueChanged
        If fPageLoad Then
            LoadProduct()
        End If
    End Sub

    ''' <summary>
    ''' When no valid row is active the label is blanked and nothing is looked up. A missing store
    ''' value is passed as an empty string rather than Nothing.
    ''' </summary>
    Private Sub GridProduct_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridProduct.AfterRowActivate
        Dim mrow As UltraWinGrid.UltraGridRow = GridProduct.ActiveRow
        If mrow Is Nothing OrElse mrow.Index = -1 Then
            lblton.Text = ""
            Return
        End If
        Dim sStore As String = ""
        If Not cboStore.Value Is Nothing Then
            sStore = cboStore.Value
        End If
        Dim sError As String = ""
        lblton.Text = CheckStore(sStore, mrow.Cells("s_ID").Value, mTemp.s_ID, mrow.Cells("s_Unit").Value, sError)

    End Sub

    Private Sub GridProduct_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles GridProduct.DoubleClickRow
        AddFromList()
    End Sub

    ''' <summary>
    ''' Formatting from saved settings happens only when fGridProduct is set, and the flag is
    ''' cleared at once, so later layout initialisations of the same grid skip it.
    ''' </summary>
    Private Sub GridProduct_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridProduct.InitializeLayout
        If fGridProduct = False Then
            Return
        Else
            fGridProduct = False
        End If
        clsuf.FormatGridFromDB(Me.Name, GridProduct, m_Lang)
        GridProduct.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
    End Sub

    ''' <summary>
    ''' Ctrl+Z opens the grid format dialog for this form. Enter adds the active row, clears the
    ''' search box and returns focus to the barcode box for the next scan.
    ''' </summary>
    Private Sub GridProduct_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridProduct.KeyDown
        If e.Control And e.KeyCode = Keys.Z Then
            Dim mFomatGrid As New FrmFormatUltraGrid(Me.Name, GridProduct, m_Lang)
            mFomatGrid.ShowDialog()
        ElseIf e.KeyCode = Keys.Enter Then
            If Not GridProduct.ActiveRow Is Nothing Then
                AddFromList()

                txtFind1.Text = ""
                txtBarcode.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Adds either every selected row or, if none are selected, the active row. Tab 0 uses
    ''' AddProduct with serial -1 and any other tab uses AddHangKM. A non-numeric quantity becomes
    ''' 1, but numeric values, including 0 or negatives, pass through unchanged.
    ''' </summary>
    Private Function AddFromList() As Boolean
        Dim quan As Double = 1
        If IsNumeric(txtQuantity.Text) Then quan = CDbl(txtQuantity.Text)
        If GridProduct.Selected.Rows.Count > 0 Then
            For Each mRow As UltraWinGrid.UltraGridRow In GridProduct.Selected.Rows
                Dim s_ID As String = mRow.Cells("s_ID").Value
                If TabControl1.SelectedIndex = 0 Then
                    Dim _serialID As Double = -1
                    ' The loop stops at the first failure and returns False; rows added before
                    ' that one stay added.
                    If Not AddProduct(s_ID, quan, _serialID) Then
                        AddFromList = False
                        Return AddFromList
                    End If
                Else
                    If Not AddHangKM(s_ID, quan) Then
                        AddFromList = False
                        Return AddFromList
                    End If

                End If
            Next
            Return True
        Else
            Dim mRow As UltraWinGrid.UltraGridRow = GridProduct.ActiveRow
            If mRow Is Nothing OrElse mRow.Index = -1 Then Return False
            Dim s_ID As String = mRow.Cells("s_ID").Value

            If TabControl1.SelectedIndex = 0 Then
                Dim _serialID As Double = -1
                If AddProduct(s_ID, quan, _serialID) Then
                    Return True
                End If
            Else
                If AddHangKM(s_ID, quan) Then
                    Return True
                End If
            End If
        End If

    End Function

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        AddFromList()
    End Sub

    ''' <summary>
    ''' With an empty search the filter is removed. Otherwise both code and name are matched with
    ''' LIKE, and single quotes are doubled for the filter syntax: typing O'Ha gives s_Product_ID
    ''' like '%O''Ha%' OR s_Name like '%O''Ha%'. The first visible row is activated either way.
    ''' </summary>
    Private Sub FilterProduct()
        Dim dt As System.Data.DataTable = GridProduct.DataSource
        If dt Is Nothing Then
            Return
        End If
        If txtFind1.Text = "" Then
            dt.DefaultView.RowFilter = Nothing
            If GridProduct.Rows.Count > 0 Then GridProduct.Rows(0).Activated = True
            Return
        End If
        Dim sQuery As String = ReplaceSpecialCharacter(txtFind1.Text).Replace("'", "''")
        dt.DefaultView.RowFilter = "s_Product_ID like '%" & sQuery & "%' OR s_Name like '%" & sQuery & "%'"
        If GridProduct.Rows.Count > 0 Then GridProduct.Rows(0).Activated = True
    End Sub

    ''' <summary>
    ''' Down or Enter hands focus to the grid and activates the first row when none is active, so
    ''' the user can keep choosing with the keyboard.
    ''' </summary>
    Private Sub txtFind1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFind1.KeyDown
        If (e.KeyCode = Keys.Down OrElse e.KeyCode = Keys.Enter) AndAlso GridProduct.Rows.Count > 0 Then
            GridProduct.Focus()
            If GridProduct.ActiveRow Is Nothing Then
                GridProduct.Rows(0).Activated = True
            End If

        End If
    End Sub

    Private Sub txtFind1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFind1.ValueChanged
        FilterProduct()
    End Sub

    Private Sub txtFind2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        FilterProduct()
    End Sub

    

    ''' <summary>
    ''' Down moves to the grid when it has rows. Enter with text resolves the barcode and adds it.
    ''' Unlike AddFromList, the quantity must be numeric and above 0, otherwise 1 is used: "0" or
    ''' "abc" both give 1.
    ''' </summary>
    Private Sub txtBarcode_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBarcode.KeyDown
        If e.KeyCode = Keys.Down Then
            If GridProduct.Rows.Count > 0 Then
                FocusGrid()
                Return
            End If
        End If
        If txtBarcode.Text <> "" AndAlso e.KeyCode = Keys.Enter Then
            Dim SLQD As Double = 1
            If IsNumeric(txtQuantity.Text) AndAlso CDbl(txtQuantity.Text) > 0 Then
                SLQD = CDbl(txtQuantity.Text)
            End If
            Dim MaHang As String = txtBarcode.Text
            ' If PhantichCan returns empty, the raw scanned text is used as the code.
            MaHang = PhantichCan(txtBarcode.Text, SLQD) 'Phan tich ma can
            If MaHang = "" Then MaHang = txtBarcode.Text
            Dim sgiatri As String = ""
            Dim fullID As String = bPro.getCode(MaHang, sgiatri)
            ' An empty result from getCode means the code is unknown; the text is selected so the
            ' next scan replaces it.
            If fullID = "" Then
                ShowMsgMultiLang("Mã hàng chưa được định nghĩa!", 1002)
                txtBarcode.SelectAll()
                Return
            End If
            Dim _serialID As Double = -1
            If AddProduct(fullID, SLQD, _serialID) Then
                ' The box is cleared only on a successful add, so a rejected code stays visible.
                txtBarcode.Text = ""
            End If

        End If
    End Sub

    ''' <summary>
    ''' With chDebt ticked, the payment button's label becomes the save wording and the
    ''' save-and-print button appears; unticking restores the payment label and hides that button.
    ''' </summary>
    Private Sub chDebt_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chDebt.CheckedChanged
        If chDebt.Checked Then
            btnSavePrint.Visible = True
            btnPayment.Text = "Lưu" & vbCrLf & "F2"
        Else
            btnSavePrint.Visible = False
            btnPayment.Text = "Thanh toán" & vbCrLf & "F2"
        End If
    End Sub

    ''' <summary>
    ''' Right-click only. Hit-tests the element under the cursor to find its row. View is disabled
    ''' unless that row is a real data row that is already the active row. The menu is shown in
    ''' every right-click case.
    ''' </summary>
    Private Sub GridProduct_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs, Optional ByRef cancel As Boolean = False) Handles GridProduct.MouseDown
        If e.Button <> MouseButtons.Right Then Return
        T_AddNew.Visible = True
        T_View.Visible = True
        T_View.Enabled = True
        Dim ui As Infragistics.Win.UIElement = GridProduct.DisplayLayout.UIElement.ElementFromPoint(New System.Drawing.Point(e.X, e.Y))
        Dim mRow As UltraWinGrid.UltraGridRow = ui.GetContext(GetType(UltraWinGrid.UltraGridRow))
        If mRow Is Nothing OrElse mRow.Index = -1 _
            OrElse Not mRow.IsDataRow OrElse Not mRow.IsActiveRow Then
            cancel = True
            T_View.Enabled = False
        Else
            mRow.Activated = True
            mRow.Selected = True
        End If
        ctMenuProduct.Show(GridProduct, New System.Drawing.Point(e.X, e.Y))
    End Sub

    ''' <summary>
    ''' Requires the R right from getPermitFunc. The product form opens with Save disabled and
    ''' Save-and-close hidden. A non-empty returned ID reloads the grid, selects that product and
    ''' then adds it to the order through AddFromList.
    ''' </summary>
    Private Sub T_View_Click(sender As Object, e As EventArgs) Handles T_View.Click
        Dim mRow As UltraWinGrid.UltraGridRow = GridProduct.ActiveRow
        If mRow Is Nothing OrElse mRow.Index = -1 Then Return
        Dim mFunc As MFuncRight = getPermitFunc(m_UIDLogin, 10)
        If mFunc.R = False Then
            ShowMsgMultiLang("Người dùng không được cấp quyền xem hàng hóa!", 319)
            Return
        End If
        Dim frm As New FrmNewProduct()
        frm.LoadInfo(mRow.Cells("s_ID").Value)
        frm.tbManager.Tools("btnSaveClose").SharedProps.Visible = False
        frm.tbManager.Tools("btnSave").SharedProps.Enabled = False
        frm.tbManager.Tools("btnEdit").SharedProps.Visible = True
        Dim s As String = frm.ShowDialog(True)
        If s <> "" Then
            LoadProduct()
            For k As Integer = 0 To GridProduct.Rows.Count - 1
                If GridProduct.Rows(k).Cells("s_ID").Value = s Then
                    GridProduct.Rows(k).Selected = True
                    GridProduct.Rows(k).Activated = True
                    Exit For
                End If
            Next
            AddFromList()
        End If
    End Sub

    ''' <summary>
    ''' Requires the A right. A non-empty returned ID reloads the grid and selects the new product,
    ''' but it is not added to the order.
    ''' </summary>
    Private Sub T_AddNew_Click(sender As Object, e As EventArgs) Handles T_AddNew.Click
        Dim mFunc As MFuncRight = getPermitFunc(m_UIDLogin, 10)
        If mFunc.A = False Then
            ShowMsgMultiLang("Người dùng không được cấp quyền thêm hàng hóa!", 1097)
            Return
        End If
        Dim frm As New FrmNewProduct()
        Dim s As String = frm.ShowDialog(False)
        If s <> "" Then
            LoadProduct()
            For k As Integer = 0 To GridProduct.Rows.Count - 1
                If GridProduct.Rows(k).Cells("s_ID").Value = s Then
                    GridProduct.Rows(k).Selected = True
                    GridProduct.Rows(k).Activated = True
                    Exit For
                End If
            Next
        End If
    End Sub

#Region "12-2014"


    ''' <summary>
    ''' Sets print on and preview off in mTemp before Payment, so the saved document prints
    ''' directly.
    ''' </summary>
    Private Sub btnSavePrint_Click(sender As Object, e As EventArgs) Handles btnSavePrint.Click
        mTemp.isPrint = True
        mTemp.isViewBeforPrint = False
        Payment()
    End Sub
    ''' <summary>
    ''' The four navigation buttons pass 0 (first), 1 (previous), 2 (next) and 3 (last) to
    ''' getIDItemPOS; an empty ID leaves the current record loaded.
    ''' </summary>
    Private Sub btnFirst_Click(sender As Object, e As EventArgs) Handles btnFirst.Click

        Dim s_ID As String = b.getIDItemPOS(sttPhieuXBH, 0)
        If s_ID <> "" Then
            loadEdit(s_ID, False, False)
        End If

    End Sub

    Private Sub btnNext_Click(sender As Object, e As EventArgs) Handles btnNext.Click
        Dim s_ID As String = b.getIDItemPOS(sttPhieuXBH, 2)
        If s_ID <> "" Then

            loadEdit(s_ID, False, False)
        End If
    End Sub

    Private Sub btnPre_Click(sender As Object, e As EventArgs) Handles btnPre.Click
        Dim s_ID As String = b.getIDItemPOS(sttPhieuXBH, 1)
        If s_ID <> "" Then

            loadEdit(s_ID, False, False)
        End If
    End Sub

    Private Sub btnLast_Click(sender As Object, e As EventArgs) Handles btnLast.Click
        Dim s_ID As String = b.getIDItemPOS(sttPhieuXBH, 3)
        If s_ID <> "" Then

            loadEdit(s_ID, False, False)
        End If
    End Sub

    ''' <summary>
    ''' Enter looks up the card; focus moves to the barcode box only when the lookup returns True.
    ''' </summary>
    Private Sub txtCardNo_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCardNo.KeyDown
        If e.KeyCode = Keys.Enter AndAlso txtCardNo.Text <> "" Then
            If LoadInfoCard(txtCardNo.Text) Then
                txtBarcode.Focus()
            End If
        End If
    End Sub


#End Region
    ''' <summary>
    ''' The lookup reads txtCardNo.Text. Only a missing card or ID 0 returns False. After the
    ''' unassigned or invalid messages it still goes on to load the customer, and mTemp.s_ObjectID
    ''' changes only when a customer ID comes back.
    ''' </summary>
    Private Function LoadInfoCard(ID As String) As Boolean
        Dim mCard As M_Loaithe = bCard.getInfoLoaithe2(txtCardNo.Text)
        If mCard Is Nothing OrElse mCard.ID = 0 Then
            ShowMsg("Thẻ không hợp lệ", "Thông báo")
            txtCardNo.SelectAll()
            Return False
        End If
        If mCard.Object_ID = "" Then
            ShowMsg("Thẻ chưa được cấp cho khách hàng", "Thông báo")
            txtCardNo.SelectAll()
        End If
        If mCard.Valid = False Then
            ShowMsg("Thẻ không hiệu lực", "Thông báo")
            txtCardNo.SelectAll()
        End If
        mObj = bob.getInfo(mCard.Object_ID, False)
        If mObj.s_ID <> "" Then
            mTemp.s_ObjectID = mObj.s_ID
            setInfoObject(mObj)
        End If
        Return True
    End Function

    ''' <summary>
    ''' A failed lookup on leaving the box clears the card number, sets iLockDis to 1 and resets
    ''' txtPercent to 0.
    ''' </summary>
    Private Sub txtCardNo_Leave(sender As Object, e As EventArgs) Handles txtCardNo.Leave
        If txtCardNo.Text <> "" Then
            If LoadInfoCard(txtCardNo.Text) = False Then
                txtCardNo.Text = ""
                iLockDis = 1
                txtPercent.Text = "0"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the photo form for the active row's s_ID; nothing happens without a valid active row.
    ''' </summary>
    Private Sub T_ViewImage_Click(sender As Object, e As EventArgs) Handles T_ViewImage.Click
        Dim mRow As UltraWinGrid.UltraGridRow = GridProduct.ActiveRow
        If mRow Is Nothing OrElse mRow.Index = -1 Then Return
        Dim s As String = mRow.Cells("s_ID").Value.ToString
        Dim mForm As New frmProductPhoto
        mForm.ShowForm(s)
    End Sub

    ''' <summary>
    ''' The confirmation appears only when AddImageProduct returns True.
    ''' </summary>
    Private Sub T_AddImage_Click(sender As Object, e As EventArgs) Handles T_AddImage.Click
        Dim mRow As UltraWinGrid.UltraGridRow = GridProduct.ActiveRow
        If mRow Is Nothing OrElse mRow.Index = -1 Then Return
        Dim s As String = mRow.Cells("s_ID").Value.ToString
        If AddImageProduct(s) Then
            ShowMsgInfo("Done", "Thông báo")
        End If
    End Sub

#End Region

#End Region

End Class
