' Fills the price drop-down for a product and customer, turns a card number or phone number into a
' customer choice, sets one store on every return line, switches the filter box layout and opens
' product image tools. ShowPriceLevel reads the product from GridProduct (or takes it as an
' argument) and the customer and group from cboObject's active row. It then picks a pricing mode
' from the mbc flags, gets a table from clspl and binds it to cboPrice. The card and phone lookups
' both end by calling SelectObject with the customer ID they found. Handlers share form fields
' such as iLock, fChangeObject and bExistsPriceLevel.
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors

Partial Public Class frmNewImportReturns
    Inherits System.Windows.Forms.Form

#Region "Common"
    ''' <summary>
    ''' An empty ProID means the product comes from GridProduct's active row. If no row is active,
    ''' s_Pro_ID stays "" and the lookup still runs with an empty product ID.
    ''' </summary>
    Private Sub ShowPriceLevel(Optional ByVal ProID As String = "")
        Dim s_ObjectGroup_ID As String = ""
        Dim s_Object_ID As String = ""
        Dim s_Pro_ID As String = ""
        If ProID = "" Then
            Dim rowSelectProduct As UltraGridRow = GridProduct.ActiveRow
            ' With no data source bound there are no product rows, so the method returns before
            ' touching cboPrice.
            If GridProduct.DataSource Is Nothing Then
                Exit Sub
            End If
            If rowSelectProduct IsNot Nothing AndAlso rowSelectProduct.Index <> -1 Then
                s_Pro_ID = IsNull(rowSelectProduct.Cells("s_ID").Value, "")

            End If
        Else
            s_Pro_ID = ProID
        End If

        Dim rowSelect As UltraGridRow = cboObject.ActiveRow
        If rowSelect IsNot Nothing AndAlso rowSelect.Index <> -1 Then
            s_ObjectGroup_ID = IsNull(rowSelect.Cells("s_ObjectGroup_ID").Value, "")
            s_Object_ID = IsNull(rowSelect.Cells("s_ID").Value, "")
        End If
        Dim dt As DataTable = Nothing
        Dim ra As Boolean = False
        ' Mode priority: b_PriceObGroup wins and passes the group ID, then b_PriceLevel_Order,
        ' then b_PriceObject, else TheoPhieuXuat. When b_ApplyPrice is off, KhongApDung is used
        ' whatever the other flags say.
        If mbc.b_ApplyPrice Then
            With mbc
                If .b_PriceObGroup Then
                    dt = clspl.getPrice_Case(s_ObjectGroup_ID, s_Pro_ID, BPriceLevel.CauHinhMucGia.TheoNhomKhachHang, bExistsPriceLevel)
                ElseIf .b_PriceLevel_Order Then
                    dt = clspl.getPrice_Case(s_Object_ID, s_Pro_ID, BPriceLevel.CauHinhMucGia.TheoPhieuXuat, bExistsPriceLevel)
                    ' Both this branch and the final else query TheoPhieuXuat. Only this one sets
                    ' ra, which binds cboPrice as a list of levels instead of a list of prices.
                    ra = True
                Else
                    If .b_PriceObject Then
                        dt = clspl.getPrice_Case(s_Object_ID, s_Pro_ID, BPriceLevel.CauHinhMucGia.TheoKhachHang, bExistsPriceLevel)
                    Else
                        dt = clspl.getPrice_Case(s_Object_ID, s_Pro_ID, BPriceLevel.CauHinhMucGia.TheoPhieuXuat, bExistsPriceLevel)
                    End If
                End If
            End With
        Else
            dt = clspl.getPrice_Case(s_Object_ID, s_Pro_ID, BPriceLevel.CauHinhMucGia.KhongApDung, bExistsPriceLevel)
        End If
        If dt Is Nothing Then

        Else

            ' Price mode shows the Price values themselves. Display and value are both Price, so
            ' choosing a row yields the number.
            If Not ra Then
                cboPrice.DisplayMember = "Price"
                cboPrice.ValueMember = "Price"
                cboPrice.DataSource = dt
                ' Keys are compared in lower case. For columns Price, Level_Name and Level_ID,
                ' only Level_ID is hidden, and the other two get m_strFormatCur and right
                ' alignment.
                For j As Integer = 0 To cboPrice.DisplayLayout.Bands(0).Columns.Count - 1
                    If cboPrice.DisplayLayout.Bands(0).Columns(j).Key.ToLower <> "price".ToLower _
                        And cboPrice.DisplayLayout.Bands(0).Columns(j).Key.ToLower <> "Level_Name".ToLower Then
                        cboPrice.DisplayLayout.Bands(0).Columns(j).Hidden = True
                    Else
                        cboPrice.DisplayLayout.Bands(0).Columns(j).Format = m_strFormatCur
                        cboPrice.DisplayLayout.Bands(0).Columns(j).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    End If
                Next
                If dt.Rows.Count > 0 Then
                    cboPrice.Rows(0).Activated = True
                End If
            Else
                ' Remembers the selected level before rebinding, because setting DataSource
                ' replaces the rows and would lose the selection.
                Dim i_OldRow As Integer = -1
                If cboPrice.ActiveRow IsNot Nothing Then
                    i_OldRow = cboPrice.ActiveRow.Index
                End If

                cboPrice.DisplayMember = "Level_Name"
                cboPrice.ValueMember = "Level_ID"
                cboPrice.DataSource = dt
                cboPrice.DisplayLayout.Bands(0).Override.RowSizing = RowSizing.Free
                ' Only Level_Name and Note stay visible. The value bound is Level_ID, while the
                ' user sees the name.
                For j As Integer = 0 To cboPrice.DisplayLayout.Bands(0).Columns.Count - 1
                    If cboPrice.DisplayLayout.Bands(0).Columns(j).Key.ToLower <> "level_name" _
                        And cboPrice.DisplayLayout.Bands(0).Columns(j).Key.ToLower <> "note" Then
                        cboPrice.DisplayLayout.Bands(0).Columns(j).Hidden = True
                        cboPrice.DisplayLayout.Bands(0).Columns(j).CellMultiLine = Infragistics.Win.DefaultableBoolean.True
                    End If
                Next

                ' The old index is restored only if it still exists. For example, old row 3 with a
                ' new table of 2 rows fails 3 < 2, so row 0 is activated instead.
                If i_OldRow <> -1 And i_OldRow < cboPrice.Rows.Count Then
                    cboPrice.Rows(i_OldRow).Activated = True
                Else
                    If dt.Rows.Count > 0 Then
                        cboPrice.Rows(0).Activated = True
                    End If
                End If
            End If

            ' Cleared only when a table came back. A Nothing result leaves fChangeObject as it
            ' was.
            fChangeObject = False
        End If


    End Sub
#End Region

#Region "Card"
    Private Sub txtCardNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCardNo.KeyDown
        If e.KeyCode = Keys.Enter AndAlso txtCardNo.Text <> "" Then
            LoadInfoCard(Me.txtCardNo.Text)
        End If
    End Sub

    ''' <summary>
    ''' Returns True only when every check passes. The final else has no Return, so it falls through
    ''' with the default value False.
    ''' </summary>
    Private Function LoadInfoCard(ByVal ID As String) As Boolean
        Dim oCardType As M_Loaithe = bCard.getInfoLoaithe2(txtCardNo.Text)
        ' An ID of 0 is treated the same as no card found.
        If oCardType IsNot Nothing AndAlso oCardType.ID <> 0 Then
            If oCardType.Object_ID = "" Then
                ShowMsg("Thẻ chưa được cấp cho khách hàng", "Thông báo")
                txtCardNo.SelectAll()
                Return False
            End If

            If Not oCardType.Valid Then
                ShowMsg("Thẻ không hiệu lực", "Thông báo")
                txtCardNo.SelectAll()
                Return False
            End If

            ' SelectObject is called only when the card's customer differs from the current
            ' choice, which avoids reselecting the same customer.
            If cboObject.Value Is Nothing _
                OrElse cboObject.Value <> oCardType.Object_ID Then
                SelectObject(oCardType.Object_ID)
            End If

            ' iLock is set to 1 before txtPercent is written, so anything that reads iLock while
            ' that text changes sees 1. A zero discount leaves the percent untouched.
            If oCardType.fDis <> 0 Then
                iLock = 1
                txtPercent.Text = oCardType.fDis
            End If

            ' Replaces the typed text with the card's CardID from the lookup.
            txtCardNo.Text = oCardType.CardID
            LoadInfoCard = True
        Else
            ShowMsg("Thẻ không hợp lệ", "Thông báo")
            txtCardNo.SelectAll()
        End If
    End Function

    Private Sub txtCardNo_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCardNo.Leave
        If txtCardNo.Text <> "" Then
            ' On a failed lookup the card text is cleared and the discount reset to "0", again
            ' with iLock set first.
            If Not LoadInfoCard(Me.txtCardNo.Text) Then
                txtCardNo.Text = ""
                iLock = 1
                txtPercent.Text = "0"
            End If
        End If
    End Sub
#End Region

#Region "Store"
    Private Sub lbStore_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbStore.Click
        If grid.Rows.Count = 0 Then
            Exit Sub
        End If
        If cboStore.Value Is Nothing Then
            Exit Sub
        End If
        ' Items here are edited in place, so the changes reach the objects bound to the grid.
        Dim Data As IList(Of MPR_ImportDetailReturn) = grid.DataSource
        If Data Is Nothing Then
            Exit Sub
        End If
        If ShowMsgYesNo("Có thật sự thay đổi theo kho hàng: " & cboStore.Text & "?", "Thông báo") <> Windows.Forms.DialogResult.Yes Then
            Exit Sub
        End If
        For Each item As MPR_ImportDetailReturn In Data
            item.s_Store_ID = cboStore.Value
        Next

        ' FireInitializeRow re-runs the grid's InitializeRow handling, so rows show the new
        ' s_Store_ID.
        grid.Rows.Refresh(RefreshRow.FireInitializeRow)
    End Sub
#End Region

#Region "Program"
    Private Sub Ch2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Ch2.CheckedChanged
        ChangeLayOutFilter()
    End Sub

    ''' <summary>
    ''' With Ch2 checked, txtFind1 docks left to leave room for txtFind2; unchecked, txtFind2 is
    ''' hidden and txtFind1 fills the space.
    ''' </summary>
    Private Sub ChangeLayOutFilter()
        Me.txtFind2.Visible = Me.Ch2.Checked
        If Not Ch2.Checked Then
            Me.txtFind1.Dock = DockStyle.Fill
        Else
            Me.txtFind1.Dock = DockStyle.Left
        End If
    End Sub
#End Region

#Region "Object"
    Private Sub txtPhone_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPhone.KeyDown
        If e.KeyCode = Keys.Enter AndAlso txtPhone.Text <> "" Then
            ' If no customer has this phone, or the found s_ID is empty, the current customer
            ' choice is left unchanged.
            Dim oObject As MLS_Objects = bObject.getInfoByPhone(txtPhone.Text)
            If oObject IsNot Nothing AndAlso oObject.s_ID <> "" Then
                SelectObject(oObject.s_ID)
            End If
        End If
    End Sub
#End Region

#Region "Product"
    Private Sub T_ViewImage_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_ViewImage.Click
        Dim rowSelect As UltraGridRow = GridProduct.ActiveRow
        If rowSelect Is Nothing OrElse rowSelect.Index = -1 Then Exit Sub
        Dim s_ID As String = rowSelect.Cells("s_ID").Value.ToString
        Dim frn As New frmProductPhoto
        frn.ShowForm(s_ID)
    End Sub

    Private Sub T_AddImage_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_AddImage.Click
        Dim rowSelect As UltraGridRow = GridProduct.ActiveRow
        If rowSelect Is Nothing OrElse rowSelect.Index = -1 Then Exit Sub
        Dim s_ID As String = rowSelect.Cells("s_ID").Value.ToString
        ' The confirmation appears only when AddImageProduct returns True.
        If AddImageProduct(s_ID) Then
            ShowMsgInfo("Done", "Thông báo")
        End If
    End Sub
#End Region

End Class
