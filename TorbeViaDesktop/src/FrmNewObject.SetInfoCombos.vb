' Handlers for the object-entry form: they fill the debt and trade summary boxes, check the lookup
' combos, rebuild the day list when the month changes, and load tab data only when a tab is
' opened. A tab loads its data only after txtSID holds a value. The debt tab loads once and sets
' fLoadDebt. The transactions tab loads once, while GridTrans has no data source. The nation,
' province and district combos share the same keyboard filtering, each with its own where clause
' from FilterOwnerCombo.
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports Infragistics.Win.UltraWinGrid
Imports TorbeVia.Ulti
Partial Public Class FrmNewObject
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Writes each debt-ageing and trade total from the InfoDebtObject into its text box, formatted
    ''' with the shared currency pattern m_strFormatCur. It is called only from the debt tab
    ''' handler, after getInfoDebtObject returns.
    ''' </summary>
    Private Sub setInfo(ByVal Info As ModMain.InfoDebtObject)
        txtInDebt.Text = Format(Info.TotalIncome, m_strFormatCur)
        txtOutDebt.Text = Format(Info.TotalOutcome, m_strFormatCur)
        txtTotal0130.Text = Format(Info.Over_1_30, m_strFormatCur)
        txt3140.Text = Format(Info.Over_31_40, m_strFormatCur)
        txtTotal3160.Text = Format(Info.Over_31_60, m_strFormatCur)
        txtTotal6190.Text = Format(Info.Over_61_90, m_strFormatCur)
        txtTotalOver90.Text = Format(Info.Over_90, m_strFormatCur)

        txtTotalOfMonth.Text = Format(Info.Trade_Month, m_strFormatCur)
        txtTotalOfYear.Text = Format(Info.Trade_Year, m_strFormatCur)
        txtTotalOfFirstYear.Text = Format(Info.Trade_Last_Year, m_strFormatCur)
        txtTotalOfBegin.Text = Format(Info.Trade_All, m_strFormatCur)
    End Sub

    ''' <summary>
    ''' The price level link, the price level combo and txtCurIncome are enabled only while the
    ''' object is marked as a customer. EnableTaskCustomer then runs in both branches, so it always
    ''' sees the new checked state.
    ''' </summary>
    Private Sub chCustomer_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chCustomer.CheckedChanged
        If chCustomer.Checked Then
            LinkPriceLevel.Enabled = True
            cboPriceLevel.Enabled = True
            txtCurIncome.Enabled = True
        Else
            LinkPriceLevel.Enabled = False
            cboPriceLevel.Enabled = False
            txtCurIncome.Enabled = False
        End If
        EnableTaskCustomer()

    End Sub

    Private Sub cboGroup_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboGroup.Validated

        ' Empty text is accepted. Text that matches no row in the list shows a warning built from
        ' the translated field label, and focus goes back to the combo so the user can correct it.
        ' The other lookup combos below follow the same rule, each with its own label key.
        If cboGroup.SelectedRow Is Nothing And cboGroup.Text.Trim <> "" Then
            MessageBox.Show(TextMultiLang(m_Lang, "Nhóm KH-NCC", 916) & " " & My.Resources.ResBMS.Info, "TorbeVia", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            cboGroup.Focus()
        End If

    End Sub

    Private Sub cboEmployee_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboEmployee.Validated
        If cboEmployee.SelectedRow Is Nothing And cboEmployee.Text.Trim <> "" Then
            MessageBox.Show(TextMultiLang(m_Lang, "Nhân viên", 162) & " " & My.Resources.ResBMS.Info, "TorbeVia", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            cboEmployee.Focus()
        End If
    End Sub

    Private Sub cboNation_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboNation.Validated
        If cboNation.SelectedRow Is Nothing And cboNation.Text.Trim <> "" Then
            MessageBox.Show(TextMultiLang(m_Lang, "Quốc gia", 269) & " " & My.Resources.ResBMS.Info, "TorbeVia", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            cboNation.Focus()
        End If
    End Sub

    Private Sub cboProvince_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboProvince.Validated
        If cboProvince.SelectedRow Is Nothing And cboProvince.Text.Trim <> "" Then
            MessageBox.Show(TextMultiLang(m_Lang, "Tỉnh thành", 40) & " " & My.Resources.ResBMS.Info, "TorbeVia", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            cboProvince.Focus()
        End If
    End Sub

    Private Sub cboDistrict_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDistrict.Validated
        If cboDistrict.SelectedRow Is Nothing And cboDistrict.Text.Trim <> "" Then
            MessageBox.Show(TextMultiLang(m_Lang, "Quận huyện", 270) & " " & My.Resources.ResBMS.Info, "TorbeVia", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            cboDistrict.Focus()
        End If
    End Sub

    Private Sub cboPaymentTerm_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPaymentTerm.Validated
        If cboPaymentTerm.SelectedRow Is Nothing And cboPaymentTerm.Text.Trim <> "" Then
            MessageBox.Show(TextMultiLang(m_Lang, "Kỳ hạn thanh toán", 145) & " " & My.Resources.ResBMS.Info, "TorbeVia", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            cboPaymentTerm.Focus()
        End If
    End Sub

    Private Sub cboPriceLevel_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPriceLevel.Validated
        If cboPriceLevel.SelectedRow Is Nothing And cboPriceLevel.Text.Trim <> "" Then
            MessageBox.Show(TextMultiLang(m_Lang, "Mức giá", 271) & " " & My.Resources.ResBMS.Info, "TorbeVia", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            cboPriceLevel.Focus()
        End If

    End Sub

    Private Sub LinkSelectImage_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkSelectImage.LinkClicked
        OpenImage2(pic1)
    End Sub

    Private Sub LinkDelImage_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkDelImage.LinkClicked
        pic1.Image = Nothing
    End Sub


    ''' <summary>
    ''' Changing the group recomputes the object code through getObjectCode, so the code follows
    ''' whichever group is selected.
    ''' </summary>
    Private Sub cboGroup_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboGroup.ValueChanged
        getObjectCode()
    End Sub

    ''' <summary>
    ''' Rebuilds cboDay for the chosen month and always selects day 1. Any text other than "none"
    ''' (in any case) is converted to an integer month. It must be 1 to 12, or DaysInMonth throws.
    ''' </summary>
    Private Sub LoadDay()
        Dim strMonth As String = cboMonth.Text

        If strMonth.ToLower <> "none" Then
            Dim DayofMonth, imonth As Integer
            Dim i As Integer
            cboDay.Items.Clear()
            imonth = cboMonth.Text
            ' Year 2000 is a leap year, so February gives 29 days and a 29 February birthday can
            ' be picked. For example, month "2" gives items 1..29, and month "4" gives 1..30.
            DayofMonth = DateTime.DaysInMonth(2000, imonth)
            For i = 1 To DayofMonth
                cboDay.Items.Add(i.ToString)
            Next
            cboDay.SelectedIndex = 0
        Else
            ' With "none" selected there is no month to check against, so all 31 days are offered.
            cboDay.Items.Clear()
            For i = 1 To 31
                cboDay.Items.Add(i.ToString)
            Next
            cboDay.SelectedIndex = 0
        End If
    End Sub
    Private Sub cboMonth_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMonth.ValueChanged
        LoadDay()
    End Sub

    Private Sub UltraTabControl1_SelectedTabChanged(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles UltraTabControl1.SelectedTabChanged
        Dim strKey As String = e.Tab.Key
        ' Without an ID there is no saved record to query, so no tab loads anything. The flag and
        ' the data source stay unset, and loading happens later once an ID exists.
        If txtSID.Text = "" Then Exit Sub
        Select Case strKey
            Case "002"
                ' fLoadDebt stops the debt totals being fetched again on every visit to this tab.
                ' The fetch passes chCustomer.Checked so the query knows which side to compute
                ' for.
                If fLoadDebt = False Then

                    Dim Info As ModMain.InfoDebtObject = ModMain.getInfoDebtObject(txtSID.Text, chCustomer.Checked)
                    setInfo(Info)
                    fLoadDebt = True
                End If
            Case "005" ' Lịch sử giao dịch
                ' The transaction history is fetched only the first time, while the grid still has
                ' no data source.
                If GridTrans.DataSource Is Nothing Then
                    GridTrans.DataSource = b.getTransRecords(txtSID.Text)
                End If
        End Select
    End Sub

    Private Sub txtEmail_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEmail.ValueChanged

    End Sub

    ''' <summary>
    ''' An empty address shows a message and stops. Otherwise a mailto URI is started through the
    ''' shell, with the address as recipient, cc and bcc and a fixed subject and body. If the start
    ''' throws, a message is shown and the address is selected for editing.
    ''' </summary>
    Private Sub LinkEmail_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkEmail.LinkClicked
        If txtEmail.Text = "" Then
            ShowMsgMultiLang("Chưa nhập địa chỉ email !", 264)
            txtEmail.Focus()
            Exit Sub
        End If
        Try
            Using Email As New Process
                Email.StartInfo.FileName = "mailto:" & txtEmail.Text & "?subject=Hello&cc=" + txtEmail.Text + "&bcc=" + txtEmail.Text + "&body=welcome"
                Email.Start()
            End Using
        Catch ex As Exception
            ShowMsgMultiLang("Email này không tồn tại", 265)
            txtEmail.Focus()
            txtEmail.SelectAll()
        End Try
        ' This runs after both the success path and the catch path, so the link is marked visited
        ' even when starting the mail client failed.
        LinkEmail.LinkVisited = True
    End Sub

    ''' <summary>
    ''' Nation uses an empty where clause, so filtering is only by the typed text. Escape clears the
    ''' text, resets the filter and closes the list. Enter closes the list and sends Tab to move to
    ''' the next control.
    ''' </summary>
    Private Sub cboNation_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboNation.KeyUp
        Dim cbo As Infragistics.Win.UltraWinGrid.UltraCombo = CType(sender, Infragistics.Win.UltraWinGrid.UltraCombo)
        Dim strWhere As String = ""
        If e.KeyCode = Keys.Escape Then
            cbo.Text = ""
            FilterOwnerCombo(cbo, strWhere)
            If cbo.IsDroppedDown Then cbo.ToggleDropdown()
        ElseIf e.KeyCode = Keys.Enter Then
            If cbo.IsDroppedDown Then cbo.ToggleDropdown()
            SendKeys.Send(vbTab)

        Else
            ' Any other key opens the list if it is closed. The caret is then moved to the end of
            ' the text, so further typing appends to it.
            If Not cbo.IsDroppedDown Then
                cbo.ToggleDropdown()

                Dim infText As TextBox = cbo.Textbox
                infText.SelectionStart = infText.Text.Length
            End If
            ' Navigation keys only move within the list and do not refilter. Backspace, Delete and
            ' every other key refilter the list using the current text.
            Select Case e.KeyCode
                Case Keys.Back, Keys.Delete
                    FilterOwnerCombo(cbo, strWhere)
                Case Keys.Escape
                Case Keys.End, Keys.Home, Keys.Left, Keys.Up, Keys.Right, Keys.Down
                Case Else
                    FilterOwnerCombo(cbo, strWhere)
            End Select
        End If
    End Sub
    Private Sub cboProvince_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboProvince.KeyUp
        Dim cbo As Infragistics.Win.UltraWinGrid.UltraCombo = CType(sender, Infragistics.Win.UltraWinGrid.UltraCombo)
        ' The where clause is rebuilt on each key press from getFilterProvince, so the list
        ' follows whatever the related selection is at that moment. Apart from this, the key
        ' handling matches cboNation_KeyUp.
        Dim strWhere As String = getFilterProvince()

        If e.KeyCode = Keys.Escape Then
            cbo.Text = ""
            FilterOwnerCombo(cbo, strWhere)
            If cbo.IsDroppedDown Then cbo.ToggleDropdown()
        ElseIf e.KeyCode = Keys.Enter Then
            If cbo.IsDroppedDown Then cbo.ToggleDropdown()
            SendKeys.Send(vbTab)

        Else
            If Not cbo.IsDroppedDown Then
                cbo.ToggleDropdown()

                Dim infText As TextBox = cbo.Textbox
                infText.SelectionStart = infText.Text.Length
            End If
            Select Case e.KeyCode
                Case Keys.Back, Keys.Delete
                    FilterOwnerCombo(cbo, strWhere)
                Case Keys.Escape
                Case Keys.End, Keys.Home, Keys.Left, Keys.Up, Keys.Right, Keys.Down
                Case Else
                    FilterOwnerCombo(cbo, strWhere)
            End Select
        End If
    End Sub
    Private Sub cboDistrict_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboDistrict.KeyUp
        Dim cbo As Infragistics.Win.UltraWinGrid.UltraCombo = CType(sender, Infragistics.Win.UltraWinGrid.UltraCombo)
        ' The same as the province handler, except the restriction comes from getFilterDistrict,
        ' also computed on each key press.
        Dim strWhere As String = getFilterDistrict()

        If e.KeyCode = Keys.Escape Then
            cbo.Text = ""
            FilterOwnerCombo(cbo, strWhere)
            If cbo.IsDroppedDown Then cbo.ToggleDropdown()
        ElseIf e.KeyCode = Keys.Enter Then
            If cbo.IsDroppedDown Then cbo.ToggleDropdown()
            SendKeys.Send(vbTab)

        Else
            If Not cbo.IsDroppedDown Then
                cbo.ToggleDropdown()

                Dim infText As TextBox = cbo.Textbox
                infText.SelectionStart = infText.Text.Length
            End If
            Select Case e.KeyCode
                Case Keys.Back, Keys.Delete
                    FilterOwnerCombo(cbo, strWhere)
                Case Keys.Escape
                Case Keys.End, Keys.Home, Keys.Left, Keys.Up, Keys.Right, Keys.Down
                Case Else
                    FilterOwnerCombo(cbo, strWhere)
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Object_ID and STT are hidden first. Then the stored layout for this form and grid is applied
    ''' by FormatGridFromDB in the user's language.
    ''' </summary>
    Private Sub GridAddress_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridAddress.InitializeLayout
        e.Layout.Bands(0).Columns("Object_ID").Hidden = True
        e.Layout.Bands(0).Columns("STT").Hidden = True
        clsuf.FormatGridFromDB(Me.Name, sender, m_Lang)
    End Sub

    Private Sub GridAddress_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridAddress.KeyDown
        ' Ctrl+Z opens the grid formatting dialog for this grid as a modal window. The Using block
        ' disposes the dialog when it closes.
        If e.Control = True AndAlso e.KeyCode = Keys.Z Then
            Using frmFm As New FrmFormatUltraGrid(Me.Name, sender, m_Lang)
                frmFm.ShowDialog()
            End Using
        End If
    End Sub

End Class
