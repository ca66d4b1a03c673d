' A Windows Forms partial class that saves a price level and lets the user set per-product custom
' prices in a grid. SAVE commits the active grid row, validates, builds the model with setInfo
' and, for an existing level, compares the stored products with the selected ones so the user can
' confirm or review removals before b.UPDATEDB writes the record and an event is logged. The
' price-type combo switches between a compact form with the grid hidden and every row selected,
' and a full form where rows are picked, filtered by group and bulk-adjusted by percentage or
' fixed amount. Toolbar clicks route to SAVE and decide whether the form clears for the next entry
' or closes.
Partial Public Class FrmNewPriceLevel
    Inherits System.Windows.Forms.Form

#Region "MEMBER"

#End Region

#Region " Properties  "
#End Region

#Region " Standard Methods  "
    ''' <summary>
    ''' Returns True only when UPDATEDB succeeds. Every other path returns False: a failed CheckOK,
    ''' a missing old-product table, the user declining the removal prompt, or a failed update,
    ''' which falls through to the function's default value.
    ''' </summary>
    Private Function SAVE() As Boolean
        Dim havedetail As Integer
        If grProduct.ActiveRow Is Nothing OrElse grProduct.Visible = False Then
            havedetail = 0
        Else
            havedetail = 1
        End If
        ' The Integer is treated as a Boolean, so 1 runs the line. Committing the active row first
        ' makes a half-typed cell value part of the data that CheckOK and setInfo read. The step
        ' is skipped when the grid is hidden, which is the case in the compact price type.
        If havedetail Then grProduct.ActiveRow.Update()
        If Not CheckOK() Then Return False

        Dim enew As TorbeVia.Model.MLS_PriceLevel
        enew = setInfo()
        Dim detail As TorbeVia.Model.MPR_PriceLevel_Detail
        Dim desc As String = ""
        ' isNew is taken before the save because the pre-save ID decides later whether the log
        ' text is rebuilt after UPDATEDB.
        Dim isNew As Boolean = (enew.s_ID = "")

        If enew.s_ID = "" Then
            If (m_Lang = 1) Then
                desc = "Thêm mới mức giá có mã '" + enew.s_ID + "'"
            Else
                desc = clsLang.getLangEvent(m_Lang, 31) & " '" & enew.s_ID & "'"
            End If
        Else
            If (m_Lang = 1) Then
                desc = "Hiệu chỉnh mức giá có mã '" + enew.s_ID + "'"
            Else
                desc = clsLang.getLangEvent(m_Lang, 32) & " '" & enew.s_ID & "'"
            End If

            'so sanh mat hang truoc khi luu
            'de xem co mat hang bi loai bo khong
            Dim dtOld As DataTable = b.GetOld(enew.s_ID)
            ' If the stored products cannot be loaded, the save stops silently with False and no
            ' message.
            If dtOld Is Nothing Then Return False
            Dim fm As String = m_strFormatCur
            ' Copy followed by Clear gives an empty table with the same columns, so ImportRow
            ' below can add old rows without schema mismatches.
            Dim dtChange As DataTable = dtOld.Copy()
            dtChange.Clear()

            For Each rOld As DataRow In dtOld.Rows
                Dim currentPrice As Double = IsNull(rOld.Item("m_CustomPrice"), 0)
                Dim discount As Double = IsNull(rOld.Item("f_Discount"), 0)
                Dim discount2 As Double = IsNull(rOld.Item("f_Discount2"), 0)
                Dim check As Boolean = True
                Dim colorderby As String = ""
                Dim computername As String = My.Computer.Name & "-" & System.Environment.UserName

                ' An old product counts as kept only if it appears in arrDetail with isSelect set.
                ' A product that is present but unticked is treated as removed. For example, if
                ' the old rows are A, B and C and only A and C are ticked, B goes into dtChange.
                For Each detail In enew.arrDetail
                    If detail.isSelect Then
                        If detail.s_Product_ID = rOld.Item("s_Product_ID").ToString() Then
                            check = False
                            Exit For
                        End If
                    End If
                Next
                If check Then
                    ' The Note text depends on b_Visible. A visible product is marked as taken out
                    ' of the price level, and a non-visible one is marked as not in effect. A null
                    ' b_Visible counts as False.
                    Dim visible As Boolean = IsNull(rOld.Item("b_Visible"), False)
                    If visible Then
                        rOld.Item("Note") = "Bỏ mặt hàng khỏi mức giá"
                    Else
                        rOld.Item("Note") = "Mặt hàng không có hiệu lực"
                    End If
                    dtChange.ImportRow(rOld)
                End If
            Next

            If dtChange.Rows.Count > 0 Then
                Dim mss As String
                mss = "Có [" & dtChange.Rows.Count.ToString() & "] mặt hàng bị loại bỏ khỏi mức giá"
                mss += vbCrLf + "Chọn YES nếu bạn đồng ý lưu dữ liệu"
                mss += vbCrLf + "Chọn NO nếu để xem những mặt hàng bị loại bỏ"
                ' Any answer other than Yes opens a read-only view of the removed rows and cancels
                ' the save. Yes logs the same prompt text and then continues to the database
                ' update.
                If ShowMsgYesNo(mss, "Thông báo") <> Windows.Forms.DialogResult.Yes Then
                    Dim fview As New frmDataView(dtChange, Name, "Những mặt hàng bị loại bỏ")
                    fview.ShowDialog()
                    Return False
                Else
                    UpdateEvent(m_UIDLogin, mss, 2, "", "")
                End If
            End If
        End If

        If b.UPDATEDB(enew, m_UIDLogin) Then
            ' For a new record the description is rebuilt after UPDATEDB, so the log text uses
            ' enew.s_ID as it stands after the update rather than the empty pre-save value.
            If isNew Then
                If (m_Lang = 1) Then
                    desc = "Thêm mới mức giá có mã '" + enew.s_ID + "'"
                Else
                    desc = clsLang.getLangEvent(m_Lang, 31) & " '" & enew.s_ID & "'"
                End If
            End If
            UpdateEvent(m_UIDLogin, desc, 2, "", "")
            ' keySelect takes the saved ID so other code on the form can locate the saved price
            ' level.
            keySelect = enew.s_ID
            Return True
        Else
        End If
    End Function

#End Region

    ''' <summary>
    ''' Applies one adjustment to every ticked row and writes the result into m_CustomPrice. An
    ''' empty or non-numeric txtVal gives an adjustment of 0, so the base price is copied unchanged.
    ''' </summary>
    Private Sub btnAdjust_Click(ByVal sender As System.Object, _
                                ByVal e As System.EventArgs) Handles btnAdjust.Click
        Try
            Dim columnItem As String, value As Double = 0
            If Not (txtVal.Text = "" OrElse Not IsNumber(txtVal.Text)) Then value = CType(txtVal.Text, Double)
            columnItem = "m_UnitPrice"
            ' Index 0 uses the purchase price, 1 the unit price and 2 the custom price as the
            ' base. Any other index, such as -1, keeps m_UnitPrice. Index 2 only exists when the
            ' full price type is chosen.
            Select Case cboPrice.SelectedIndex
                Case 0
                    columnItem = "m_UnitPurchase"
                Case 1
                    columnItem = "m_UnitPrice"
                Case 2
                    columnItem = "m_CustomPrice"
            End Select
            For Each u As Infragistics.Win.UltraWinGrid.UltraGridRow In grProduct.Rows
                If CType(u.Cells("isSelect").Value, Boolean) Then
                    ' cboCt index 0 is a percentage and index 1 a fixed amount. Any other index
                    ' leaves the row untouched. cboLowHight index 0 subtracts and any other index
                    ' adds.
                    Select Case cboCt.SelectedIndex
                        Case 0
                            ' The percentage amount is formatted with the currency format and
                            ' parsed back, so it is rounded to that format before being applied.
                            ' For example, a base of 200000 with value 10 decreasing gives 200000
                            ' - 20000 = 180000.
                            If cboLowHight.SelectedIndex = 0 Then
                                'giam gia
                                u.Cells("m_CustomPrice").Value = u.Cells(columnItem).Value - CType(Format((u.Cells(columnItem).Value * value) / 100, m_strFormatCur), Double)
                            Else
                                'tang gia
                                u.Cells("m_CustomPrice").Value = u.Cells(columnItem).Value + CType(Format((u.Cells(columnItem).Value * value) / 100, m_strFormatCur), Double)
                            End If
                        Case 1
                            If cboLowHight.SelectedIndex = 0 Then
                                'giam gia
                                u.Cells("m_CustomPrice").Value = u.Cells(columnItem).Value - value
                            Else
                                'tang gia
                                u.Cells("m_CustomPrice").Value = u.Cells(columnItem).Value + value
                            End If
                    End Select
                End If
            Next
            ' UpdateData pushes the changed cells to the grid's data source so that SAVE sees
            ' them. Any exception in the loop, such as a null cell value, is shown as a message
            ' and leaves the rows already changed in place.
            grProduct.UpdateData()
        Catch ex As Exception
            ShowMsg(ex.Message, "Thông báo")
        End Try
    End Sub

    Private Sub txtPriceName_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPriceName.Leave
        ' Only this exact fixed string triggers anything. The same string is echoed back in a
        ' message box, and any other text does nothing.
        If txtPriceName.Text = "03F3B178-DCA4-4EAE-A6E9-2752726108EE" Then
            MsgBox("03F3B178-DCA4-4EAE-A6E9-2752726108EE")
        End If
    End Sub

    Private Sub chSelectAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chAll.CheckedChanged
        FilterGroup()
    End Sub

    Private Sub grProduct_AfterCellUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles grProduct.AfterCellUpdate
        Dim u As Infragistics.Win.UltraWinGrid.UltraGridRow = e.Cell.Row
        ' Editing any cell except isSelect ticks the row and commits it, so a typed price or
        ' discount is always saved with its row. Excluding isSelect lets the user untick a row
        ' without it being ticked again at once. Rows with index -1 are skipped.
        If (Not u Is Nothing) AndAlso (u.Index <> -1) AndAlso (e.Cell.Column.Key <> "isSelect") Then
            u.Cells("isSelect").Value = True
            u.Update()
        End If
    End Sub

    Private Sub grProduct_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles grProduct.CellChange
        Dim u As Infragistics.Win.UltraWinGrid.UltraGridRow = grProduct.ActiveRow
        ' Change events are forwarded to UltraCellChange only when there is an active row that
        ' belongs to the row collection.
        If u Is Nothing Then Exit Sub
        If u.Index = -1 Then Exit Sub
        UltraCellChange(e)
    End Sub

    Private Sub grProduct_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles grProduct.InitializeLayout
        ' All columns are hidden first, and then nine are shown in a fixed left-to-right order
        ' using an increasing pos. Only isSelect, the two discounts and m_CustomPrice get the Edit
        ' click action. The three price-setting columns share the MistyRose background.
        If grProduct.DataSource Is Nothing Then Exit Sub

        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        Dim pos As Integer = 0
        e.Layout.Bands(0).Columns("isSelect").Header.VisiblePosition = pos
        e.Layout.Bands(0).Columns("isSelect").Hidden = False
        e.Layout.Bands(0).Columns("isSelect").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("isSelect").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("isSelect").Width = 50
        e.Layout.Bands(0).Columns("isSelect").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.Edit
        e.Layout.Bands(0).Columns("isSelect").TabStop = True

        pos += 1
        e.Layout.Bands(0).Columns("s_Product_ID").Header.VisiblePosition = pos
        e.Layout.Bands(0).Columns("s_Product_ID").Hidden = False
        e.Layout.Bands(0).Columns("s_Product_ID").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("s_Product_ID").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("s_Product_ID").Width = 90
        e.Layout.Bands(0).Columns("s_Product_ID").TabStop = False

        pos += 1
        e.Layout.Bands(0).Columns("s_Name").Header.VisiblePosition = pos
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_Name").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("s_Name").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("s_Name").Width = 180
        e.Layout.Bands(0).Columns("s_Name").TabStop = False

        pos += 1
        e.Layout.Bands(0).Columns("s_Unit").Header.VisiblePosition = pos
        e.Layout.Bands(0).Columns("s_Unit").Hidden = False
        e.Layout.Bands(0).Columns("s_Unit").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("s_Unit").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("s_Unit").Width = 100
        e.Layout.Bands(0).Columns("s_Unit").TabStop = False

        pos += 1
        e.Layout.Bands(0).Columns("m_UnitPurchase").Header.VisiblePosition = pos
        e.Layout.Bands(0).Columns("m_UnitPurchase").Hidden = False
        e.Layout.Bands(0).Columns("m_UnitPurchase").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("m_UnitPurchase").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("m_UnitPurchase").Format = m_strFormatCur
        e.Layout.Bands(0).Columns("m_UnitPurchase").Width = 100
        e.Layout.Bands(0).Columns("m_UnitPurchase").TabStop = False

        pos += 1
        e.Layout.Bands(0).Columns("m_UnitPrice").Header.VisiblePosition = pos
        e.Layout.Bands(0).Columns("m_UnitPrice").Hidden = False
        e.Layout.Bands(0).Columns("m_UnitPrice").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("m_UnitPrice").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("m_UnitPrice").Format = m_strFormatCur
        e.Layout.Bands(0).Columns("m_UnitPrice").Width = 100
        e.Layout.Bands(0).Columns("m_UnitPrice").TabStop = False

        pos += 1
        e.Layout.Bands(0).Columns("f_Discount").Header.VisiblePosition = pos
        e.Layout.Bands(0).Columns("f_Discount").Hidden = False
        e.Layout.Bands(0).Columns("f_Discount").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("f_Discount").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("f_Discount").Header.Caption = "CK(%)"
        e.Layout.Bands(0).Columns("f_Discount").Width = 50
        e.Layout.Bands(0).Columns("f_Discount").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.Edit
        e.Layout.Bands(0).Columns("f_Discount").CellAppearance.BackColor = Color.MistyRose
        e.Layout.Bands(0).Columns("f_Discount").TabStop = True

        pos += 1
        e.Layout.Bands(0).Columns("f_Discount2").Header.VisiblePosition = pos
        e.Layout.Bands(0).Columns("f_Discount2").Hidden = False
        e.Layout.Bands(0).Columns("f_Discount2").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("f_Discount2").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("f_Discount2").Header.Caption = "CK2(%)"
        e.Layout.Bands(0).Columns("f_Discount2").Width = 50
        e.Layout.Bands(0).Columns("f_Discount2").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.Edit
        e.Layout.Bands(0).Columns("f_Discount2").CellAppearance.BackColor = Color.MistyRose
        e.Layout.Bands(0).Columns("f_Discount2").TabStop = True

        pos += 1
        e.Layout.Bands(0).Columns("m_CustomPrice").Header.VisiblePosition = pos
        e.Layout.Bands(0).Columns("m_CustomPrice").Hidden = False
        e.Layout.Bands(0).Columns("m_CustomPrice").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("m_CustomPrice").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("m_CustomPrice").Format = m_strFormatCur
        e.Layout.Bands(0).Columns("m_CustomPrice").Width = 100
        e.Layout.Bands(0).Columns("m_CustomPrice").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.Edit
        e.Layout.Bands(0).Columns("m_CustomPrice").CellAppearance.BackColor = Color.MistyRose
        e.Layout.Bands(0).Columns("m_CustomPrice").TabStop = True

        grProduct.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        grProduct.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
        grProduct.DisplayLayout.Override.RowAppearance.BorderColor = Color.LightBlue
        ' FormatGridFromDB runs after the local layout, so any settings it applies are layered on
        ' top of the ones above.
        clsuf.FormatGridFromDB(Me.Name, grProduct, m_Lang)
    End Sub

    ''' <summary>
    ''' f_Change holds the last accepted type index. A change on a saved record, where txtSID is
    ''' filled, needs confirmation. Answering No restores the old index, which raises this event
    ''' again. That second call skips the confirmation because the index equals f_Change and
    ''' rebuilds the layout for the restored type. For a new record f_Change is not updated.
    ''' </summary>
    Private Sub cboType_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboType.ValueChanged
        If f_Change <> cboType.SelectedIndex Then
            If txtSID.Text <> "" Then
                Dim smessage As String = ""
                If m_Lang = 1 Then
                    smessage = "Việc thay đổi sẽ ảnh hưởng tới các thiết lập trước đây !." & vbCrLf & "Bạn quyết định thay đổi ? "
                Else
                    smessage = clsLang.getLang(m_Lang, 926) & vbCrLf & clsLang.getLang(m_Lang, 927)
                End If
                If ShowMsgYesNo(smessage, m_MsgCaption) = Windows.Forms.DialogResult.No Then
                    cboType.SelectedIndex = f_Change
                    Exit Sub
                End If
                f_Change = cboType.SelectedIndex
            End If
        End If

        ' Type 0 offers two price bases, ticks every row and hides the grid and the group and
        ' branch filters. It shrinks the form to a height of 250 and forces chkMethod on and
        ' disabled. Because the grid is hidden, SAVE skips committing the active row.
        If cboType.SelectedIndex = 0 Then
            cboPrice.Items.Clear()
            cboPrice.Items.Add(TextMultiLang(m_Lang, "Giá mua", 923))
            cboPrice.Items.Add(TextMultiLang(m_Lang, "Giá bán", 924))
            cboPrice.SelectedIndex = 0
            chAll.Visible = False
            btnAdjust.Visible = False
            lblGroup.Visible = False
            cboGroup.Visible = False
            LabelBranch.Visible = False
            cboBranch.Visible = False
            For Each u As Infragistics.Win.UltraWinGrid.UltraGridRow In grProduct.Rows
                u.Cells("isSelect").Value = True
            Next
            grProduct.Visible = False
            chkMethod.Enabled = False
            Me.Width = 896
            Me.Height = 250
            chkMethod.Checked = True
        Else
            cboPrice.Items.Clear()
            cboPrice.Items.Add(TextMultiLang(m_Lang, "Giá mua", 923))
            cboPrice.Items.Add(TextMultiLang(m_Lang, "Giá bán", 924))
            cboPrice.Items.Add(TextMultiLang(m_Lang, "Giá điều chỉnh", 925))
            cboPrice.SelectedIndex = 0
            chkMethod.Enabled = True
            chAll.Visible = True
            btnAdjust.Visible = True
            lblGroup.Visible = True
            cboGroup.Visible = True
            LabelBranch.Visible = True
            cboBranch.Visible = True
            ' In the other types only the row whose proID equals IDProduct starts ticked and all
            ' other rows are cleared. This is done before the grid is shown at the full height of
            ' 628.
            For Each u As Infragistics.Win.UltraWinGrid.UltraGridRow In grProduct.Rows
                If u.Cells("proID").Value = IDProduct Then
                    u.Cells("isSelect").Value = True
                Else
                    u.Cells("isSelect").Value = False
                End If
            Next
            grProduct.Visible = True
            Me.Width = 896
            Me.Height = 628
        End If

    End Sub

    Private Sub cboGroup_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboGroup.AfterCloseUp
        ' Closing the dropdown applies the group filter with getFilterBranch(False). Typing uses
        ' getFilterBranch(True) instead.
        Dim filter As String = getFilterBranch(False)
        FilterOwnerCombo_CloseUp(CType(sender, Infragistics.Win.UltraWinGrid.UltraCombo), filter)
    End Sub

    Private Sub cboGroup_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboGroup.InitializeLayout
        If cboGroup.DataSource Is Nothing Then Exit Sub

        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_ProductGroup_ID").Hidden = False
        cboGroup.DisplayLayout.Bands(0).Columns("s_Name").PerformAutoResize(4)
        cboGroup.DisplayLayout.Bands(0).Columns("s_ProductGroup_ID").PerformAutoResize(4)
    End Sub

    Private Sub cboGroup_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboGroup.KeyUp
        Dim filter As String = getFilterBranch(True)
        Dim u As Infragistics.Win.UltraWinGrid.UltraCombo = CType(sender, Infragistics.Win.UltraWinGrid.UltraCombo)

        ' Escape clears the text, refilters and closes the list. Enter closes the list and sends a
        ' Tab to move focus to the next control. Any other key opens the list with the caret at
        ' the end of the text. Navigation keys then leave the filter alone, and every other key,
        ' including Back and Delete, refilters with the current text.
        If e.KeyCode = Keys.Escape Then
            u.Text = ""
            FilterOwnerCombo(u, filter)
            If u.IsDroppedDown Then u.ToggleDropdown()
        ElseIf e.KeyCode = Keys.Enter Then
            If u.IsDroppedDown Then u.ToggleDropdown()
            System.Windows.Forms.SendKeys.Send(vbTab)
        Else
            If Not u.IsDroppedDown Then
                u.ToggleDropdown()
                With u.Textbox
                    .SelectionStart = .Text.Length
                End With
            End If
            Select Case e.KeyCode
                Case Keys.Back, Keys.Delete
                    FilterOwnerCombo(u, filter)
                Case Keys.Escape
                Case Keys.End, Keys.Home, Keys.Left, Keys.Up, Keys.Right, Keys.Down
                Case Else
                    FilterOwnerCombo(u, filter)
            End Select
        End If
    End Sub

    Private Sub cboGroup_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboGroup.ValueChanged
        FilterGroup()
    End Sub

    Private Sub tbManager_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles tbManager.ToolClick
        Select Case e.Tool.Key
            ' Save-and-close clears the form and closes it only after a successful save. On
            ' failure the form stays open with the user's input intact.
            Case "btnSaveClose"
                If SAVE() Then
                    ShowMsgInfo(m_MsgSaveSuccess, m_MsgCaption)
                    ClearInfo()
                    Me.Close()
                End If
            Case "btnSave"
                ' When txtSID is empty the form is treated as a new entry and stays open, cleared
                ' for the next price level after a successful save. A saved record instead
                ' disables Save and closes the form.
                If txtSID.Text = "" Then
                    If SAVE() Then
                        ShowMsgInfo(m_MsgSaveSuccess, m_MsgCaption)
                        ClearInfo()
                    End If
                Else
                    If SAVE() Then
                        ShowMsgInfo(m_MsgSaveSuccess, m_MsgCaption)
                        tbManager.Tools("btnSave").SharedProps.Enabled = False
                        Me.Close()
                    End If
                End If

            Case "btnEdit"
                ' Editing is unlocked only when m_isSendHQ is False. Otherwise the click does
                ' nothing and the buttons stay as they are.
                If Not m_isSendHQ Then
                    LockControl(False)
                    tbManager.Tools("btnEdit").SharedProps.Enabled = False
                    tbManager.Tools("btnSave").SharedProps.Enabled = True
                End If
            Case "btnExit"
                Me.Close()
        End Select
    End Sub

    ''' <summary>
    ''' Every adjustment control is first enabled and then disabled again when the box is unchecked.
    ''' The end result is that their Enabled state always matches chkMethod.Checked.
    ''' </summary>
    Private Sub chkMethod_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMethod.CheckedChanged
        lblPercent.Enabled = True
        txtVal.Enabled = True
        cboCt.Enabled = True
        cboLowHight.Enabled = True
        cboPrice.Enabled = True
        btnAdjust.Enabled = True

        If Not chkMethod.Checked Then
            lblPercent.Enabled = False
            txtVal.Enabled = False
            cboCt.Enabled = False
            cboLowHight.Enabled = False
            cboPrice.Enabled = False
            btnAdjust.Enabled = False
        End If
    End Sub
End Class
