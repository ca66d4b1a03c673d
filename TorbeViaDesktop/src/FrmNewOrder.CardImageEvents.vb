' Handles events on the order form. Entering a card number looks up the card, checks it, selects
' the card's customer and may set a discount; a failed lookup clears the card and resets the
' discount to zero. Other handlers set the store on every order line, look up a customer by phone,
' and view or add photos for the product in the active row of GridProduct, keyed by that row's
' s_ID cell. Label clicks fill fields or edit values, and setting changes are saved to My.Settings
' as soon as they are made.
Imports TorbeVia.Model
Imports TorbeVia.BLL
Partial Public Class FrmNewOrder
    Inherits System.Windows.Forms.Form

    Private Function LoadInfoCard(ByVal ID As String) As Boolean
        ' The card is looked up from the text in txtCardNo. A null result or an ID of 0 counts as
        ' invalid.
        Dim cls As M_Loaithe = bCard.getInfoLoaithe2(txtCardNo.Text)
        If Not (cls Is Nothing OrElse cls.ID = 0) Then
            ' A card with no customer or one that is not valid gets a message and its text
            ' selected, but neither case stops the method, so it still returns True.
            If cls.Object_ID = "" Then
                ShowMsg("Thẻ chưa được cấp cho khách hàng", "Thông báo")
                txtCardNo.SelectAll()
            End If
            If cls.Valid = False Then
                ShowMsg("Thẻ không hiệu lực", "Thông báo")
                txtCardNo.SelectAll()
            End If
            ' SelectObject runs only when no customer is chosen or the chosen one differs from the
            ' card's customer.
            If cboObject.Value Is Nothing OrElse cboObject.Value <> cls.Object_ID Then
                SelectObject(cls.Object_ID)
            End If
            ' iLockDis is set to 1 before the percentage text changes. A zero card discount leaves
            ' the current percentage as it is.
            If cls.fDis <> 0 Then
                iLockDis = 1
                txtPercent.Text = cls.fDis
            End If
            ' The typed text is replaced with the card's stored CardID.
            txtCardNo.Text = cls.CardID
            Return True
        Else
            ShowMsg("Thẻ không hợp lệ", "Thông báo")
            txtCardNo.SelectAll()
        End If
        Return False
    End Function

    Private Sub txtCardNo_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCardNo.Leave
        If txtCardNo.Text <> "" Then
            ' On failure the card box is emptied and the discount reset to "0", with iLockDis set
            ' to 1 first, as in LoadInfoCard.
            If LoadInfoCard(txtCardNo.Text) = False Then
                txtCardNo.Text = ""
                iLockDis = 1
                txtPercent.Text = "0"
            End If
        End If
    End Sub

    Private Sub lbStore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbStore.Click
        ' Nothing happens when the grid is empty, no store is chosen, the data source is Nothing,
        ' or the user does not confirm.
        If grid.Rows.Count = 0 Then Exit Sub
        If cboStore.Value Is Nothing Then Exit Sub

        Dim lst As IList(Of MPR_OrderDetail) = grid.DataSource
        If lst Is Nothing Then Exit Sub

        If ShowMsgYesNo("Có thật sự thay đổi theo kho hàng: " + cboStore.Text + "?", "Thông báo") <> Windows.Forms.DialogResult.Yes Then Exit Sub

        ' Every order line gets both the store ID and its display name. ReloadData then makes the
        ' grid show the changed values.
        For Each item As MPR_OrderDetail In lst
            item.s_Store_ID = cboStore.Value
            item.StoreName = cboStore.Text
        Next
        grid.Rows.Refresh(Infragistics.Win.UltraWinGrid.RefreshRow.ReloadData)
    End Sub

    Private Sub Ch2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ch2.CheckedChanged
        ChangeLayOutFilter()
    End Sub

    ''' <summary>
    ''' When the second filter box is shown, txtFind1 docks left to make room for it. Otherwise it
    ''' fills the panel.
    ''' </summary>
    Private Sub ChangeLayOutFilter()
        txtFind2.Visible = Ch2.Checked
        If Not Ch2.Checked Then
            txtFind1.Dock = DockStyle.Fill
        Else
            txtFind1.Dock = DockStyle.Left
        End If
    End Sub


    Private Sub txtPhone_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPhone.KeyDown
        If e.KeyCode = Keys.Enter AndAlso txtPhone.Text <> "" Then
            Dim cls As MLS_Objects = clsOb.getInfoByPhone(txtPhone.Text)
            ' A customer is selected only when the phone lookup returns a record with a non-empty
            ' s_ID. Otherwise nothing happens and no message is shown.
            If Not (cls Is Nothing OrElse cls.s_ID = "") Then
                SelectObject(cls.s_ID)
            End If
        End If
    End Sub

    Private Sub bntTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntTest.Click
        SaveTest()
    End Sub

    Private Sub T_ViewImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_ViewImage.Click
        Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow = GridProduct.ActiveRow
        ' Exits when there is no active row or its Index is -1.
        If row Is Nothing OrElse row.Index = -1 Then Exit Sub

        Dim SID As String = row.Cells("s_ID").Value.ToString
        Dim f As New frmProductPhoto
        f.ShowForm(SID)
    End Sub

    Private Sub T_AddImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_AddImage.Click
        Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow = GridProduct.ActiveRow
        If row Is Nothing OrElse row.Index = -1 Then Exit Sub

        Dim SID As String = row.Cells("s_ID").Value.ToString
        ' The preview is reloaded only when AddImageProduct returns True.
        Dim f As Boolean = AddImageProduct(SID)
        If f Then
            ShowMsgInfo("Done", "Thông báo")
            LoadImage(SID)
        End If
    End Sub

    Private Sub pic1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pic1.DoubleClick
        ' Double-clicking does nothing while no image is shown.
        If pic1.Image Is Nothing Then Exit Sub

        Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow = GridProduct.ActiveRow
        If row Is Nothing OrElse row.Index = -1 Then Exit Sub

        Dim SID As String = row.Cells("s_ID").Value.ToString
        Dim f As New frmProductPhoto
        f.ShowForm(SID)
    End Sub

    Private Sub lbDiscount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbDiscount.Click
        ' InputBox returns an empty string on Cancel, so cancelling or entering nothing leaves
        ' both the label and the saved setting unchanged.
        Dim s As String = InputBox("Tên đại diện: ", "", lbDiscount.Text)
        If s <> "" Then
            lbDiscount.Text = s
            My.Settings.lbDiscountOrder = s
            My.Settings.Save()
        End If
    End Sub

    Private Sub Label24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label24.Click
        ' Copies the final total into the money field as text.
        txtMoney.Text = txtEndTotal.Text
    End Sub

    Private Sub cboNVGiao_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboNVGiao.InitializeLayout
        ' Hides every column and then shows s_Name again, so the dropdown lists names only.
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
    End Sub

    Private Sub ChNote_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChNote.CheckedChanged
        My.Settings.AddNote = ChNote.Checked
        My.Settings.Save()
    End Sub

    Private Sub bntHisSale_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntHisSale.Click
        ViewHisSale()
    End Sub

    Private Sub ViewHisSale()
        Try
            ' A value of "-1" is treated the same as no customer selected.
            If cboObject.Value Is Nothing OrElse cboObject.Value = "-1" Then
                ShowMsg("Chưa chọn khách hàng", "Thông báo")
                cboObject.Focus()
                Exit Sub
            End If

            Dim f As New frmHisSale
            f.ShowForm(cboObject.Value)
        Catch ex As Exception
            ShowMsg(ex.Message, "Thông báo")
        End Try
    End Sub
    Private Sub Label4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label4.Click
        ' Does nothing while the date picker is disabled.
        If dtOrderDate.Enabled = False Then Exit Sub

        Dim f As New frmChonNgayAL
        Dim sDate As String = f.ShowForm()
        If sDate <> "" Then


            ' Joins the chosen date string with the server's current time, such as "14:05:09", so
            ' the order keeps the picked day at the current server time.
            dtOrderDate.Value = sDate + " " + Format(ngayserver(), "HH:mm:ss")
        End If
    End Sub

    Private Sub bntIncome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntIncome.Click
        CallIncome()
    End Sub

End Class
