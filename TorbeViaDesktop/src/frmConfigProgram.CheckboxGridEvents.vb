' Event handlers for this form keep dependent controls visible, enabled or checked in step with
' the checkboxes that govern them. They also preview automatic code and number formats and set up
' several Infragistics grids. Several handlers set Checked on another control, so one click can
' cascade: ChAutoProduct and chkSortProduct clear each other, and chkApply_Level drives
' chPriceObGroup, which in turn drives the price radio buttons and chkPriceObject. Pressing Enter
' moves focus through a fixed chain of checkboxes that ends by selecting the tab at index 1. Grid1
' holds a two-level tree whose isDefault flags are kept consistent between parent and child rows
' by the CellChange and KeyDown handlers, which share the same propagation steps.
Partial Class frmConfigProgram
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' ChAutoProduct and chkSortProduct are kept mutually exclusive: checking this box unchecks
    ''' chkSortProduct, whose own handler then hides PSortProduct. All the code-settings labels and
    ''' inputs, plus btnTest, then follow this box's checked state.
    ''' </summary>
    Private Sub ChAuto_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChAutoProduct.CheckedChanged
        If Me.ChAutoProduct.Checked = True AndAlso Me.chkSortProduct.Checked = True Then
            Me.chkSortProduct.Checked = False
        End If
        Me.Label1.Visible = Me.ChAutoProduct.Checked
        Me.Label2.Visible = Me.ChAutoProduct.Checked
        Me.Label3.Visible = Me.ChAutoProduct.Checked
        Me.Label4.Visible = Me.ChAutoProduct.Checked
        Me.Label5.Visible = Me.ChAutoProduct.Checked
        Me.cmbPos.Visible = Me.ChAutoProduct.Checked
        Me.cmbType.Visible = Me.ChAutoProduct.Checked
        Me.txtLen.Visible = Me.ChAutoProduct.Checked
        Me.txtPrefix.Visible = Me.ChAutoProduct.Checked
        Me.btnTest.Visible = Me.ChAutoProduct.Checked
        Me.btnTest.Enabled = Me.ChAutoProduct.Checked
    End Sub
    Private Sub cmbType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbType.SelectedIndexChanged
        ' Indices 0 to 2 are the same three formats that btnTest_Click switches on. Index 0 uses
        ' neither a prefix nor a position. txtLen is not touched for index 0, so it keeps whatever
        ' enabled state it had before.
        Select Case Me.cmbType.SelectedIndex
            Case 0
                Me.txtPrefix.Enabled = False
                Me.cmbPos.Enabled = False
            Case 1
                Me.txtLen.Enabled = True
                Me.txtPrefix.Enabled = False
                Me.cmbPos.Enabled = True
            Case 2
                Me.txtLen.Enabled = True
                Me.txtPrefix.Enabled = True
                Me.cmbPos.Enabled = True
        End Select
    End Sub
    ''' <summary>
    ''' Shows a sample code built from the current settings. The numeric part is txtLen characters
    ''' long, ending in 1 and zero-padded on the left. cmbType and cmbPos then decide what text is
    ''' joined to it and on which side.
    ''' </summary>
    Private Sub btnTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTest.Click
        If Me.ChAutoProduct.Checked = False Then
            MsgBox("")
            Exit Sub
        End If
        ' The IsNumeric test runs before CInt, so a non-numeric length is reported instead of
        ' raising a conversion error. The next test then rejects zero and negative lengths.
        If IsNumeric(Me.txtLen.Text) = False Then
            ShowMsgMultiLang("Giá trị số ký tự không hợp lệ", 1023)
            Me.txtLen.Focus()
            Exit Sub
        End If
        If CInt(Me.txtLen.Text) < 1 Then
            ShowMsgMultiLang("Giá trị số ký tự không hợp lệ", 1023)
            Me.txtLen.Focus()
            Exit Sub
        End If

        Dim ma = "", strTemp As String = ""
        Select Case Me.cmbType.SelectedIndex
            Case 0
                ma = "1"
                For I As Integer = 1 To CInt(Me.txtLen.Text) - 1
                    strTemp = "0" & strTemp
                Next
            Case 1
                strTemp = "1"
                ' Builds "1" left-padded with zeros to txtLen characters. For example, a length of
                ' 3 runs the loop twice: "1" becomes "01", then "001".
                For I As Integer = 1 To CInt(Me.txtLen.Text) - 1
                    strTemp = "0" & strTemp
                Next
                ' cmbPos index 1 puts the text in front and any other index puts it after. With a
                ' length of 3 this gives "Manhom001" or "001Manhom".
                If Me.cmbPos.SelectedIndex = 1 Then
                    ma = "Manhom" & strTemp
                Else
                    ma = strTemp & "Manhom"
                End If
            Case 2
                strTemp = "1"
                For I As Integer = 1 To CInt(Me.txtLen.Text) - 1
                    strTemp = "0" & strTemp
                Next
                ' Same padding, joined with the user's own txtPrefix. For example, prefix "SP" and
                ' length 4 give "SP0001" at index 1 and "0001SP" otherwise.
                If Me.cmbPos.SelectedIndex = 1 Then
                    ma = Me.txtPrefix.Text & strTemp
                Else
                    ma = strTemp & Me.txtPrefix.Text
                End If
        End Select
        MsgBox(ma)
    End Sub
    ''' <summary>
    ''' The Enter-key handlers from here form a focus chain: chSysDiscountBeforeTax, chCheckInstock,
    ''' chTrackPurchaseOrder, chSysCommission, chBarcode, and finally the tab at index 1.
    ''' </summary>
    Private Sub chSysDiscountBeforeTax_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles chSysDiscountBeforeTax.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.chCheckInstock.Select()
        End If
    End Sub
    Private Sub chSysCommission_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles chSysCommission.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.chBarcode.Focus()
        End If
    End Sub
    Private Sub chCheckInstock_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chCheckInstock.CheckedChanged
    End Sub
    Private Sub chCheckInstock_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles chCheckInstock.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.chTrackPurchaseOrder.Focus()
        End If
    End Sub
    Private Sub chTrackPurchaseOrder_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles chTrackPurchaseOrder.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.chSysCommission.Focus()
        End If
    End Sub
    Private Sub chBarcode_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles chBarcode.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.TabControl.Tabs(1).Selected = True
        End If
    End Sub
    Private Sub chkShowlogo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShowlogo.CheckedChanged
        ' Refuses to turn on logo display while pic1 has no image. Clearing Checked raises this
        ' event again with Checked False, which the outer test skips, so the handler does not
        ' loop.
        If Me.chkShowlogo.Checked = True Then
            If Me.pic1.Image Is Nothing Then
                ShowMsgMultiLang("Chưa chọn Logo trong cấu hình!", 1044)
                Me.chkShowlogo.Checked = False
            End If
        End If
    End Sub

    Private Sub ChkShowName_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkShowName.CheckedChanged
        ' Same pattern as the logo box: name display cannot stay on while txtCompany is empty.
        If Me.ChkShowName.Checked = True Then
            If Me.txtCompany.Text = "" Then
                ShowMsgMultiLang("Chưa nhập tên công ty!", 1045)
                Me.ChkShowName.Checked = False
            End If
        End If
    End Sub

    Private Sub chkShowAddress_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShowAddress.CheckedChanged
        ' Same pattern: address display is switched back off while txtAddress is empty.
        If Me.chkShowAddress.Checked = True Then
            If Me.txtAddress.Text = "" Then
                ShowMsgMultiLang("Chưa nhập địa chỉ công ty!", 1046)
                Me.chkShowAddress.Checked = False
            End If
        End If
    End Sub

    Private Sub chkShowPhoneFax_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShowPhoneFax.CheckedChanged
        ' Reverts the box when the phone and fax fields tested below are blank. As with the other
        ' display boxes, clearing Checked re-enters the handler harmlessly.
        If Me.chkShowPhoneFax.Checked = True Then
            If Me.txtPhone1.Text = "" And Me.txtPhone2.Text = "" Or Me.txtFax.Text = "" Then
                ShowMsgMultiLang("Chưa nhập số điện thoại hoặc số Fax!", 1048)
                Me.chkShowPhoneFax.Checked = False
            End If
        End If
    End Sub

    Private Sub chkShowEmailWeb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShowEmailWeb.CheckedChanged
        If Me.chkShowEmailWeb.Checked = True Then
            ' If either txtEmail or txtWebsite is empty, the box is cleared again.
            If Me.txtEmail.Text = "" Or Me.txtWebsite.Text = "" Then
                ShowMsgMultiLang("Chưa nhập địa chỉ Email hoặc địa chỉ Website!", 1049)
                Me.chkShowEmailWeb.Checked = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same show/hide pattern as ChAuto_CheckedChanged, applied to the ...Em controls. btntestEmp
    ''' is only enabled or disabled here, never hidden.
    ''' </summary>
    Private Sub ChAutoEm_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChAutoEm.CheckedChanged
        Me.Label28.Visible = Me.ChAutoEm.Checked
        Me.Label29.Visible = Me.ChAutoEm.Checked
        Me.Label30.Visible = Me.ChAutoEm.Checked
        Me.Label31.Visible = Me.ChAutoEm.Checked
        Me.Label32.Visible = Me.ChAutoEm.Checked
        Me.cmbPosEm.Visible = Me.ChAutoEm.Checked
        Me.CmbTypeEm.Visible = Me.ChAutoEm.Checked
        Me.TxtLenEm.Visible = Me.ChAutoEm.Checked
        Me.txtPrefixEm.Visible = Me.ChAutoEm.Checked
        Me.btntestEmp.Enabled = Me.ChAutoEm.Checked
    End Sub

    ''' <summary>
    ''' Same show/hide pattern for the ...Ob controls. btnTestOb is only enabled or disabled, never
    ''' hidden.
    ''' </summary>
    Private Sub ChAutoOb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChAutoOb.CheckedChanged
        Me.Label33.Visible = Me.ChAutoOb.Checked
        Me.Label34.Visible = Me.ChAutoOb.Checked
        Me.Label35.Visible = Me.ChAutoOb.Checked
        Me.Label36.Visible = Me.ChAutoOb.Checked
        Me.Label37.Visible = Me.ChAutoOb.Checked
        Me.cmbPosOb.Visible = Me.ChAutoOb.Checked
        Me.CmbtypeOb.Visible = Me.ChAutoOb.Checked
        Me.TxtLenOb.Visible = Me.ChAutoOb.Checked
        Me.txtPrefixOb.Visible = Me.ChAutoOb.Checked
        Me.btnTestOb.Enabled = Me.ChAutoOb.Checked
    End Sub
    Private Sub chkApply_Level_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkApply_Level.CheckedChanged
        ' First enables every dependant and checks chPriceObGroup, then disables and clears all of
        ' them if chkApply_Level is off. Setting chPriceObGroup.Checked raises
        ' chPriceObGroup_CheckedChanged whenever its state changes. So with this box on, that
        ' handler leaves the radio buttons and chkPriceObject disabled.
        Me.chPriceObGroup.Enabled = True
        Me.rdoPriceLevel_Order.Enabled = True
        Me.rdoOption.Enabled = True
        Me.chkPriceObject.Enabled = True
        Me.chPriceObGroup.Checked = True
        If Me.chkApply_Level.Checked = False Then
            Me.chPriceObGroup.Enabled = False
            Me.chPriceObGroup.Checked = False
            Me.rdoPriceLevel_Order.Enabled = False
            Me.rdoOption.Enabled = False
            Me.rdoOption.Checked = False
            Me.chkPriceObject.Checked = False
            Me.chkPriceObject.Enabled = False
        End If
    End Sub


    Private Sub chPriceObGroup_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chPriceObGroup.CheckedChanged
        ' Resets the dependants to enabled with rdoOption selected. Then, while chPriceObGroup is
        ' checked, it disables and clears all of them, so the price-level choices are usable only
        ' while this box is off.
        Me.rdoPriceLevel_Order.Enabled = True
        Me.rdoOption.Enabled = True
        Me.chkPriceObject.Enabled = True
        Me.rdoOption.Checked = True
        If Me.chPriceObGroup.Checked = True Then
            Me.rdoPriceLevel_Order.Enabled = False
            Me.rdoPriceLevel_Order.Checked = False
            Me.chkPriceObject.Enabled = False
            Me.chkPriceObject.Checked = False
            Me.rdoOption.Enabled = False
            Me.rdoOption.Checked = False
        End If
    End Sub

    Private Sub rdoPriceLevel_Order_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoPriceLevel_Order.CheckedChanged
        ' chkPriceObject can be used only while rdoPriceLevel_Order is not selected. Selecting
        ' that option also clears chkPriceObject.
        Me.chkPriceObject.Enabled = True
        If Me.rdoPriceLevel_Order.Checked = True Then
            Me.chkPriceObject.Enabled = False
            Me.chkPriceObject.Checked = False
        End If
    End Sub
    Private Sub UltraButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton2.Click
        ' Both the store ID and the URL must be non-blank after trimming before ClsUpload is
        ' built. The boolean from CheckStore alone picks which message is shown.
        If Me.txtStoreID.Text.Trim = "" Then
            ShowMsgMultiLang("Không có mã chi nhánh!", 1018)
            Exit Sub
        End If
        If Me.txtURLHQ.Text.Trim = "" Then
            ShowMsgMultiLang("Không có URL HQ!", 1019)
            Exit Sub
        End If
        Dim clsup As New TorbeVia.TransHQ.ClsUpload(Me.txtURLHQ.Text, Me.txtStoreID.Text)
        If clsup.CheckStore(Me.txtStoreID.Text) = True Then
            ShowMsgInfoMultiLang("Thông tin hợp lệ!", 1051)
        Else
            ShowMsgMultiLang("Thông tin không hợp lệ!", 1052)
        End If
    End Sub

    Private Sub chkSortProduct_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSortProduct.CheckedChanged
        ' Mirror of ChAuto_CheckedChanged: shows PSortProduct and unchecks ChAutoProduct. That
        ' handler then hides the auto-code controls.
        Me.PSortProduct.Visible = Me.chkSortProduct.Checked
        If Me.chkSortProduct.Checked = True AndAlso Me.ChAutoProduct.Checked = True Then
            Me.ChAutoProduct.Checked = False
        End If
    End Sub

    Private Sub chkChooseType_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkChooseType.CheckedChanged
        ' The print-quantity box, report grid and create button are shown only while this box is
        ' checked.
        If Me.chkChooseType.Checked = True Then
            lblQtyPrint.Visible = True
            txtQtyPrint.Visible = True
            GridConfigReport.Visible = True
            bntCreateForm.Visible = True
        Else
            lblQtyPrint.Visible = False
            txtQtyPrint.Visible = False
            GridConfigReport.Visible = False
            bntCreateForm.Visible = False
        End If
    End Sub

    Private Sub chk_Method_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_Method.CheckedChanged
        ' The column-count and formula controls are shown only while chk_Method is checked.
        If Me.chk_Method.Checked = True Then
            lblSoCot.Visible = True
            txtSoCot.Visible = True
            lblCongthuc.Visible = True
            txtCongthuc.Visible = True
        Else
            lblSoCot.Visible = False
            txtSoCot.Visible = False
            lblCongthuc.Visible = False
            txtCongthuc.Visible = False
        End If
    End Sub

    Private Sub GridPosition_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridPosition.InitializeLayout
        ' GridPosition serves as the drop-down value list for Grid's i_PositionPrefix column.
        ' Hiding iPos leaves only sName on screen.
        e.Layout.Bands(0).Columns("sName").Header.Caption = clsLang.getLang(m_Lang, 791)
        e.Layout.Bands(0).Columns("iPos").Hidden = True
    End Sub
    Private Sub GridOption_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridOption.InitializeLayout
        ' GridOption supplies the drop-down value list for Grid's s_Format column. Its captions
        ' come from clsLang like the other grids.
        e.Layout.Bands(0).Columns("sName").Header.Caption = clsLang.getLang(m_Lang, 789)
        e.Layout.Bands(0).Columns("Note").Header.Caption = clsLang.getLang(m_Lang, 417)

    End Sub

    Private Sub Grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grid.InitializeLayout
        ' fGrid makes this setup run only once, even if InitializeLayout fires again. The column
        ' settings after FormatGridFromDB are applied last.
        If fGrid = True Then Exit Sub
        fGrid = True
        Grid.DisplayLayout.Override.RowAppearance.BorderColor = Color.CornflowerBlue
        Grid.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        clsuf.FormatGridFromDB(Me.Name, Grid, m_Lang)
        e.Layout.Bands(0).Columns("i_TypeNumber").Hidden = True
        e.Layout.Bands(0).Columns("s_TypeNumber").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect

        ' The DropDownList style limits both columns to picking an entry from the grid used as
        ' their value list.
        e.Layout.Bands(0).Columns("s_Format").ValueList = Me.GridOption
        e.Layout.Bands(0).Columns("s_Format").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList

        e.Layout.Bands(0).Columns("i_PositionPrefix").ValueList = Me.GridPosition
        e.Layout.Bands(0).Columns("i_PositionPrefix").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList
    End Sub

    Private Sub Grid1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid1.DoubleClick
        ' Expands or collapses a parent row on double-click. This happens only when the
        ' Grid1_MouseDown hit test says the click landed on a data row, so double-clicking a
        ' header or empty space does nothing. fExit starts False because Grid1_MouseDown only ever
        ' sets it to True.
        Dim fExit As Boolean = False
        Call Grid1_MouseDown(sender, e, fExit)
        If fExit = True Then Exit Sub
        If Grid1.ActiveRow Is Nothing Then Exit Sub

        ' Rows that have child bands are the parents in the two-level tree.
        If Grid1.ActiveRow.ChildBands Is Nothing = False Then
            If Grid1.ActiveRow.IsExpanded Then
                Grid1.ActiveRow.CollapseAll()
            Else
                Grid1.ActiveRow.ExpandAll()
            End If
        End If
    End Sub

    Private Sub Grid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grid1.InitializeLayout
        Dim i As Integer, k1 As Integer
        ' Without a data source there are no columns to look up by name, so the layout is left as
        ' is.
        If Grid1.DataSource Is Nothing Then Exit Sub

        ' Hides every column, then shows only isDefault at position 0 and s_Name at position 1,
        ' with captions from clsLang. The same layout is repeated for band 1 when the data has a
        ' child band.
        For i = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next


        ' k1 holds the next visible column position.
        k1 = 0
        e.Layout.Bands(0).Columns("isDefault").Header.VisiblePosition = k1
        e.Layout.Bands(0).Columns("isDefault").Hidden = False
        e.Layout.Bands(0).Columns("isDefault").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("isDefault").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
        ' isDefault gets CellSelect and a tab stop so its checkbox can be edited. s_Name uses
        ' RowSelect with no tab stop, so clicking a name selects the whole row.
        e.Layout.Bands(0).Columns("isDefault").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
        e.Layout.Bands(0).Columns("isDefault").Header.Caption = clsLang.getLang(m_Lang, 605)
        e.Layout.Bands(0).Columns("isDefault").Width = 85
        e.Layout.Bands(0).Columns("isDefault").TabStop = True

        k1 = k1 + 1

        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_Name").Header.VisiblePosition = k1
        e.Layout.Bands(0).Columns("s_Name").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("s_Name").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        e.Layout.Bands(0).Columns("s_Name").Header.Caption = clsLang.getLang(m_Lang, 1631)
        e.Layout.Bands(0).Columns("s_Name").Width = 300
        e.Layout.Bands(0).Columns("s_Name").TabStop = False

        ' Band 1 exists only when the bound data has a child level.
        If e.Layout.Bands.Count > 1 Then
            For i = 0 To e.Layout.Bands(1).Columns.Count - 1
                e.Layout.Bands(1).Columns(i).Hidden = True
            Next

            k1 = 0
            e.Layout.Bands(1).Columns("isDefault").Header.VisiblePosition = k1
            e.Layout.Bands(1).Columns("isDefault").Hidden = False
            e.Layout.Bands(1).Columns("isDefault").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            e.Layout.Bands(1).Columns("isDefault").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
            e.Layout.Bands(1).Columns("isDefault").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
            e.Layout.Bands(1).Columns("isDefault").Header.Caption = clsLang.getLang(m_Lang, 605)
            e.Layout.Bands(1).Columns("isDefault").Width = 85
            e.Layout.Bands(1).Columns("isDefault").TabStop = True

            k1 = k1 + 1
            e.Layout.Bands(1).Columns("s_Name").Hidden = False
            e.Layout.Bands(1).Columns("s_Name").Header.VisiblePosition = k1
            e.Layout.Bands(1).Columns("s_Name").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
            e.Layout.Bands(1).Columns("s_Name").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
            e.Layout.Bands(1).Columns("s_Name").Header.Caption = clsLang.getLang(m_Lang, 1631)
            e.Layout.Bands(1).Columns("s_Name").Width = 300
            e.Layout.Bands(1).Columns("s_Name").TabStop = False
        End If

        Grid1.DisplayLayout.Override.RowAppearance.BorderColor = Color.CornflowerBlue
        Grid1.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        Grid1.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
    End Sub

    Private Sub Grid1_CellChange(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles Grid1.CellChange
        ' Keeps the isDefault flags consistent across the tree. Update commits the edited value
        ' first so it can be read back. A parent then copies its value to every child row, while a
        ' child that becomes True sets its parent True. Unchecking a child never clears its
        ' parent.
        If Grid1.ActiveRow Is Nothing = False AndAlso Grid1.ActiveRow.Index <> -1 Then
        Else
            Exit Sub
        End If
        Grid1.ActiveRow.Update()
        If Grid1.ActiveRow.ChildBands Is Nothing = False Then
            For Each row As Infragistics.Win.UltraWinGrid.UltraGridRow In Grid1.ActiveRow.ChildBands(0).Rows
                row.Cells("isDefault").Value = CBool(Grid1.ActiveRow.Cells("isDefault").Value)
                row.Update()
            Next
        Else
            If CBool(Grid1.ActiveRow.Cells("isDefault").Value) = True AndAlso Grid1.ActiveRow.ParentRow IsNot Nothing Then Grid1.ActiveRow.ParentRow.Cells("isDefault").Value = True
        End If
    End Sub

    ''' <summary>
    ''' Handles Grid1.MouseDown; the double-click handler also calls it. fExit is set to True when
    ''' the point hits a grid element that is not a valid data row.
    ''' </summary>
    Private Sub Grid1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs, Optional ByRef fExit As Boolean = False) Handles Grid1.MouseDown
        ' ElementFromPoint resolves the mouse location to a UI element. GetContext then finds the
        ' grid row that element belongs to, if there is one.
        Dim element As Infragistics.Win.UIElement = Grid1.DisplayLayout.UIElement.ElementFromPoint(e.Location)
        If element Is Nothing Then Exit Sub

        Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow = element.GetContext(GetType(Infragistics.Win.UltraWinGrid.UltraGridRow))
        ' A valid hit needs a row that is a data row with an index other than -1. A valid hit
        ' leaves fExit unchanged, so a caller must start it at False, as Grid1_DoubleClick does.
        If row Is Nothing = False AndAlso row.IsDataRow AndAlso row.Index <> -1 Then                      'this row is valid.
        Else
            fExit = True
        End If
    End Sub

    Private Sub Grid1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid1.KeyDown
        ' Space toggles isDefault on the active row after committing any pending edit. It then
        ' propagates the value just like Grid1_CellChange: down to every child of a parent, or up
        ' to the parent when a child becomes True.
        If e.KeyCode = Keys.Space Then
            If Grid1.ActiveRow Is Nothing = False AndAlso Grid1.ActiveRow.Index <> -1 Then
            Else
                Exit Sub
            End If

            Grid1.ActiveRow.Update()
            If Grid1.ActiveRow Is Nothing OrElse CBool(Grid1.ActiveRow.Cells("isDefault").Value) Then
                Grid1.ActiveRow.Cells("isDefault").Value = False
            Else
                Grid1.ActiveRow.Cells("isDefault").Value = True
            End If

            If Grid1.ActiveRow.ChildBands Is Nothing = False Then
                For Each rowi As Infragistics.Win.UltraWinGrid.UltraGridRow In Grid1.ActiveRow.ChildBands(0).Rows
                    rowi.Cells("isDefault").Value = CBool(Grid1.ActiveRow.Cells("isDefault").Value)
                    rowi.Update()
                Next
            Else
                If CBool(Grid1.ActiveRow.Cells("isDefault").Value) = True AndAlso Grid1.ActiveRow.ParentRow IsNot Nothing Then Grid1.ActiveRow.ParentRow.Cells("isDefault").Value = True
            End If
        End If
    End Sub

    Private Sub txtFormatCur_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFormatCur.KeyDown
        ' Enter moves focus to cboCur.
        If e.KeyCode = Keys.Enter Then
            Me.cboCur.Focus()
        End If
    End Sub

    Private Sub txtFormatCur_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFormatCur.ValueChanged
        ' Builds a sample of the currency format: txtFormatCur zeros after "1.". For example, 2
        ' gives "1.00". With 0 the loop does not run, strZero stays empty, and txtExCur shows "1".
        If CInt(Me.txtFormatCur.Text) = 0 Then
            Me.txtExCur.Text = "1"
        End If
        Dim strZero As String = ""
        For I As Integer = 1 To CInt(Me.txtFormatCur.Text)
            strZero = strZero & "0"
        Next
        If strZero <> "" Then
            Me.txtExCur.Text = "1" & "." & strZero
        End If
    End Sub

    Private Sub txtFormatNum_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFormatNum.KeyDown
        ' Enter selects the tab at index 1, the same end point as the checkbox focus chain.
        If e.KeyCode = Keys.Enter Then
            Me.TabControl.Tabs(1).Selected = True
        End If
    End Sub

    Private Sub txtFormatNum_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFormatNum.ValueChanged
        ' Same sample-building as txtFormatCur_ValueChanged, for the number format in txtExNum.
        ' For example, 3 gives "1.000".
        If CInt(Me.txtFormatNum.Text) = 0 Then
            Me.txtExNum.Text = "1"
        End If
        Dim strZero As String = ""
        For I As Integer = 1 To CInt(Me.txtFormatNum.Text)
            strZero = strZero & "0"
        Next
        If strZero <> "" Then
            Me.txtExNum.Text = "1" & "." & strZero
        End If
    End Sub

    Private Sub txtLocationNum_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtLocationNum.KeyPress
        ' Enter (code 13) is passed through untouched. Every other key goes to
        ' clsu.UltraTextBox_KeyPress, and if KeyAscii is 0 afterwards the key is marked handled so
        ' the text box ignores it.
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        If KeyAscii <> 13 Then
            clsu.UltraTextBox_KeyPress(KeyAscii, Me.txtLocationNum)
            If KeyAscii = 0 Then
                e.Handled = True
            End If
        End If

    End Sub

End Class
