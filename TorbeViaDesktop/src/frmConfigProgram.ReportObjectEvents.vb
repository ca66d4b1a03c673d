' Event handlers for the program configuration form lay out its Infragistics grids and combos,
' keep dependent controls visible or enabled in step with their checkboxes, and react to typing,
' dropdown close-up and button clicks. Several combo layouts share one pattern: every column is
' hidden first and then only the display columns are shown again, so any extra data-source column
' stays hidden. The handlers read shared form fields such as m_Lang, mbc, bCfg, pi, po, clsu and
' clsuf. No handler here calls another. Each column named in a layout handler must exist in that
' control's data source when the layout is built.
Imports Infragistics.Win.UltraWinGrid

Partial Public Class frmConfigProgram
    Inherits System.Windows.Forms.Form

#Region "Nhập kỳ gửi"
    ''' <summary>
    ''' Hides the R, G and B columns, allows adding and editing rows, and sets localized captions
    ''' for ID, Note and test through clsLang.getLang with the current m_Lang.
    ''' </summary>
    Private Sub GridConfigReport_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridConfigReport.InitializeLayout
        e.Layout.Bands(0).Columns("R").Hidden = True
        e.Layout.Bands(0).Columns("G").Hidden = True
        e.Layout.Bands(0).Columns("B").Hidden = True

        Me.GridConfigReport.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.Yes
        Me.GridConfigReport.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.True
        ' A click selects the whole row by default. The Note and test columns below override this
        ' per column, so Note opens for editing with its text selected and test selects just the
        ' cell.
        Me.GridConfigReport.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect

        e.Layout.Bands(0).Columns("ID").Header.Caption = clsLang.getLang(m_Lang, 1632)
        e.Layout.Bands(0).Columns("Note").Header.Caption = clsLang.getLang(m_Lang, 1633)
        e.Layout.Bands(0).Columns("Note").CellClickAction = CellClickAction.EditAndSelectText
        e.Layout.Bands(0).Columns("test").Header.Caption = clsLang.getLang(m_Lang, 1634)
        e.Layout.Bands(0).Columns("test").CellClickAction = CellClickAction.CellSelect
    End Sub
 
    ''' <summary>
    ''' Makes the report table hold exactly the rows with IDs 1 to N, where N is the number of
    ''' copies typed. Missing IDs are added and rows above N are deleted. For example, N=3 with
    ''' existing IDs 1, 2 and 5 adds row 3 and deletes row 5.
    ''' </summary>
    Private Sub bntCreateForm_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bntCreateForm.Click
        ' Anything that is not numeric, or is less than 1, stops here before the table is touched.
        If Not (IsNumeric(txtQtyPrint.Text) AndAlso CInt(txtQtyPrint.Text) >= 1) Then
            ShowMsgMultiLang("Nhập số liên cần in!", 1057)
            Exit Sub
        End If

        Dim a() As DataRow
        ' The grid's DataSource must be a DataTable. Rows are changed in it directly, and the grid
        ' shows the changes through its binding.
        Dim dt As DataTable = Me.GridConfigReport.DataSource
        Dim iNum As Integer = CInt(txtQtyPrint.Text)
        For i As Integer = 1 To iNum
            ' DataTable.Select skips rows already marked Deleted by default. A row deleted by an
            ' earlier run is therefore seen as missing, and a new row with that ID is added.
            a = dt.Select("ID=" & i.ToString)
            If a.Length = 0 Then
                Dim nre As DataRow = dt.NewRow
                nre("ID") = i
                dt.Rows.Add(nre)
            End If
        Next

        ' Deleted rows stay in the table with Deleted state until changes are accepted. Rows added
        ' and never committed are removed outright.
        a = dt.Select("ID>" & iNum.ToString)
        For Each d As DataRow In a
            d.Delete()
        Next
    End Sub

    Private Sub txtnChar_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtnChar.TextChanged
    End Sub

    Private Sub Grid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyDown
        ' Ctrl+Z opens the grid-format dialog for Grid, keyed on this form's name and the current
        ' language.
        If e.Control And e.KeyCode = Keys.Z Then
            Dim f As New Ulti.FrmFormatUltraGrid(Me.Name, Grid, m_Lang)
            f.ShowDialog()
        End If
    End Sub
#End Region

#Region "Chọn đối tượng mặc định"
    ''' <summary>
    ''' The default-object combo and its search link are shown only while the box is checked.
    ''' Unchecking hides them but does not clear cboObjDefault.Value.
    ''' </summary>
    Private Sub ChSelectObject_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChSelectObject.CheckedChanged
        cboObjDefault.Visible = ChSelectObject.Checked
        LinkFindObj.Visible = ChSelectObject.Checked
    End Sub

    Private Sub cboObjDefault_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboObjDefault.InitializeLayout
        ' Hides every column, then shows only the object ID and name columns with localized
        ' captions.
        Dim nCol As Integer = e.Layout.Bands(0).Columns.Count - 1
        For i As Integer = 0 To nCol
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Object_ID").Hidden = False
        e.Layout.Bands(0).Columns("s_Name").Hidden = False

        e.Layout.Bands(0).Columns("s_Object_ID").Header.Caption = clsLang.getLang(m_Lang, 1635)
        e.Layout.Bands(0).Columns("s_Name").Header.Caption = clsLang.getLang(m_Lang, 1636)
    End Sub

    ''' <summary>
    ''' Opens the object search dialog. A non-empty returned code causes the combo list to be
    ''' reloaded from bCfg.getListObject, so an object created in the dialog is included.
    ''' </summary>
    Private Sub LinkFindObj_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkFindObj.LinkClicked
        Dim frm As New FrmObject
        Dim cod As String = frm.ShowDialog(True, 1)
        If cod <> "" Then
            cboObjDefault.DataSource = bCfg.getListObject
            Dim dt As DataTable = cboObjDefault.DataSource
            ' The code is trimmed and its single quotes are doubled so that it stays a valid
            ' string literal in the Select filter. The combo value is set only when a row with
            ' that s_ID exists. Otherwise the previous value stays.
            Dim a() As DataRow = dt.Select("s_ID='" & cod.Trim.Replace("'", "''") & "'")
            If a.Length > 0 Then
                cboObjDefault.Value = cod
            End If
        End If
    End Sub

    Private Sub cboObjectID_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboObjDefault.KeyUp
        Dim cbo As Infragistics.Win.UltraWinGrid.UltraCombo = CType(sender, Infragistics.Win.UltraWinGrid.UltraCombo)
        Dim txt As TextBox
        ' Escape clears the typed text, resets the filter and closes the list. Enter or Tab only
        ' closes the list.
        If e.KeyCode = Keys.Escape Then
            cbo.Text = ""
            FilterOwnerCombo(cbo, "")
            If cbo.IsDroppedDown = True Then
                cbo.ToggleDropdown()
            End If
        ElseIf e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab Then
            If cbo.IsDroppedDown = True Then
                cbo.ToggleDropdown()
            End If
        Else
            ' Any other key opens the list if it is closed and moves the caret to the end of the
            ' text, so typing continues after what is already entered.
            If Not cbo.IsDroppedDown Then
                cbo.ToggleDropdown()
                txt = cbo.Textbox
                txt.SelectionStart = txt.Text.Length
            End If
            Select Case e.KeyCode
                Case Keys.Back, Keys.Delete     'back, del
                    FilterOwnerCombo(cbo, "")
                Case Keys.Escape
                ' Navigation keys leave the filter unchanged. Back, Delete and all other keys
                ' reapply FilterOwnerCombo.
                Case Keys.Down, Keys.Up, Keys.Left, Keys.Right, Keys.Home, Keys.End
                Case Else
                    FilterOwnerCombo(cbo, "")
            End Select
        End If
    End Sub

    Private Sub cboObject_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboObjDefault.AfterCloseUp
        Dim cbo As Infragistics.Win.UltraWinGrid.UltraCombo = CType(sender, Infragistics.Win.UltraWinGrid.UltraCombo)
        ' After the list closes, FilterOwnerCombo_CloseUp runs with an empty argument for the same
        ' combo.
        FilterOwnerCombo_CloseUp(cbo, "")
    End Sub
#End Region

#Region "Kỳ gửi"
    Private Sub cboNhapTraKyGui_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboNhapTraKyGui.AfterCloseUp
        If cboNhapTraKyGui.Value Is Nothing Then Exit Sub

        ' The value "-1" is treated as a request to create a new entry. The dialog returns the new
        ' code, or an empty string if nothing was created. The list is then reloaded with
        ' pi.getList(True) so that the new code can be selected, or the selection is cleared so
        ' the "-1" entry does not remain chosen.
        If cboNhapTraKyGui.Value = "-1" Then
            Dim frm As New FrmNewPaymentImport
            Dim cod As String = frm.ShowDialog(True)
            If cod <> "" Then
                cboNhapTraKyGui.DataSource = pi.getList(True)
                cboNhapTraKyGui.Value = cod
            Else
                cboNhapTraKyGui.Value = Nothing
            End If
        End If
    End Sub

    Private Sub cboNhapTraKyGui_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboNhapTraKyGui.InitializeLayout
        Dim nCol As Integer = e.Layout.Bands(0).Columns.Count - 1
        For i As Integer = 0 To nCol
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("IDKH_s").Hidden = False
        e.Layout.Bands(0).Columns("IDKH_s").Width = 70

        ' Row 0 is tinted only when rows exist, so an empty list does not fail on the index.
        If cboNhapTraKyGui.Rows.Count > 0 Then
            cboNhapTraKyGui.Rows(0).Appearance.BackColor = System.Drawing.Color.LightCyan
        End If
    End Sub

    Private Sub cboXuatKyGui_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboXuatKyGui.AfterCloseUp
        If cboXuatKyGui.Value Is Nothing Then Exit Sub

        ' Same flow as the consignment-import combo, but it uses FrmNewPaymentOrder and reloads
        ' from po.getList(True).
        If cboXuatKyGui.Value = "-1" Then
            Dim frm As New FrmNewPaymentOrder
            Dim cod As String = frm.ShowDialog(True)
            If cod <> "" Then
                cboXuatKyGui.DataSource = po.getList(True)
                cboXuatKyGui.Value = cod
            Else
                cboXuatKyGui.Value = Nothing
            End If
        End If
    End Sub

    Private Sub cboXuatKyGui_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboXuatKyGui.InitializeLayout
        Dim nCol As Integer = e.Layout.Bands(0).Columns.Count - 1
        For i As Integer = 0 To nCol
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("IDKH_s").Hidden = False
        e.Layout.Bands(0).Columns("IDKH_s").Width = 70

        If cboXuatKyGui.Rows.Count > 0 Then
            cboXuatKyGui.Rows(0).Appearance.BackColor = System.Drawing.Color.LightCyan
        End If
    End Sub
#End Region

#Region "Chọn website"
    Private Sub ChCandientu_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChCandientu.CheckedChanged
        ' The group's controls are enabled only while the checkbox is checked. Their values are
        ' kept when it is unchecked.
        groupcandientu.Enabled = ChCandientu.Checked
    End Sub
#End Region

#Region "Format số"
    Private Sub txtcantruno_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtcantruno.KeyPress, txtQuidoidiem.KeyPress
        ' The typed character is passed as its character code. If the code is 0 after
        ' clsu.TextBox_KeyPress returns, the key is marked handled and is not inserted.
        Dim KeyAscii As Integer = Asc(e.KeyChar)
        clsu.TextBox_KeyPress(KeyAscii, sender)
        If KeyAscii = 0 Then e.Handled = True
    End Sub

    Private Sub txtQuidoidiem_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtcantruno.TextChanged, txtQuidoidiem.TextChanged
        ' Each text change reformats the box with the shared currency format m_strFormatCur.
        clsu.TextBox_Change(m_strFormatCur, sender)
    End Sub

#End Region

#Region "Loại trạng thái hóa đơn"
    Private Sub GridSohieu_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridSohieuVNPT.InitializeLayout
        ' ID, s1, s2 and s3 are hidden before clsuf.FormatGridFromDB applies the stored layout for
        ' this form and language.
        e.Layout.Bands(0).Columns("ID").Hidden = True
        e.Layout.Bands(0).Columns("s1").Hidden = True
        e.Layout.Bands(0).Columns("s2").Hidden = True
        e.Layout.Bands(0).Columns("s3").Hidden = True
        clsuf.FormatGridFromDB(Me.Name, sender, m_Lang)
    End Sub

    Private Sub GridSohieu_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridSohieuVNPT.KeyDown
        If e.Control And e.KeyCode = Keys.Z Then
            ' Uses sender rather than a fixed grid, so the same Ctrl+Z handler works for whichever
            ' grid raised it.
            Dim f As New Ulti.FrmFormatUltraGrid(Me.Name, sender, m_Lang)
            f.ShowDialog()
        End If
    End Sub
#End Region

#Region "Chứng từ"
    Private Sub chkPurchase_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkPurchase.CheckedChanged

    End Sub
#End Region

#Region "Nhóm đối tượng mặc định"
    Private Sub cboObjGroupDefault_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboObjGroupDefault.InitializeLayout
        Dim nCol As Integer = e.Layout.Bands(0).Columns.Count - 1
        ' Only s_Name is shown, whatever other columns the data source has.
        For i As Integer = 0 To nCol
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
    End Sub
#End Region

#Region "Nhân viên thực hiện mặc định"
    Private Sub cboEmpWebDefault_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboEmpWebDefault.InitializeLayout
        Dim nCol As Integer = e.Layout.Bands(0).Columns.Count - 1
        For i As Integer = 0 To nCol
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
    End Sub
#End Region

#Region "Chọn HĐ điện tử"
    Private Sub ChHDDT_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChHDDT.CheckedChanged

    End Sub

#End Region

#Region "Chọn nhà cung cấp hóa đơn"
    Private Sub cboOptVat_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboOptVat.SelectedIndexChanged
        ' Relabels and enables the connection fields to suit the selected provider index. An index
        ' outside 0–3, such as -1 when nothing is selected, changes nothing. Case 1 leaves
        ' Label67, Label66, Label64 and the password mask as the previous selection set them.
        ' txtAcc is enabled only in case 0 and is never disabled here.
        Select Case Me.cboOptVat.SelectedIndex
            Case 0
                Me.Label67.Text = "PublishService"
                Me.Label66.Text = "PortalService"
                Me.Label65.Text = "Acc"
                Me.Label64.Text = "Pwd acc"

                Me.txtPwdAcc.PasswordChar = "*"
                Me.txtAcc.Enabled = True
                Me.txtPwdAcc.Enabled = True
                Me.txtLink2.Enabled = True
                Me.txtLink3.Enabled = True
            Case 1
                ' A default first link is written only when the stored mbc.Link1 is empty, so a
                ' saved link is not replaced. The default can still overwrite text typed into
                ' txtLink1 in this session.
                If mbc.Link1 = "" Then
                    Me.txtLink1.Text = "http://api.invoicegateway.example/wsvHDDTViette_v2/WebServiceViettel.asmx"
                End If
                Me.Label65.Text = "Code tax"
                Me.txtPwdAcc.Enabled = False
                Me.txtLink2.Enabled = False
                Me.txtLink3.Enabled = False
            Case 2
                If mbc.Link1 = "" Then
                    Me.txtLink1.Text = "http://api.invoicegateway.example/wsvHDDTDramevia/Service1.asmx"
                End If

                Me.Label67.Text = "UlrAPI"
                Me.Label66.Text = "Link tra cứu HĐ"
                Me.Label65.Text = "Code tax"
                Me.Label64.Text = "App ID"

                Me.txtLink2.Enabled = True
                Me.txtLink3.Enabled = True
                ' Removes the mask so the App ID value is shown in plain text.
                Me.txtPwdAcc.PasswordChar = ""
                Me.txtPwdAcc.Enabled = True
            Case 3
                If mbc.Link1 = "" Then
                    Me.txtLink1.Text = "http://api.invoicegateway.example/wsvHDDTViette_v2/WebServiceViettel.asmx"
                End If

                Me.Label67.Text = "UlrAPI"
                Me.Label66.Text = "Link tra cứu HĐ"
                Me.Label65.Text = "Code tax"
                Me.Label64.Text = "App ID"

                Me.txtPwdAcc.Enabled = False
                Me.txtLink2.Enabled = True
                Me.txtLink3.Enabled = True
        End Select
    End Sub
#End Region

#Region "Đồng bộ"
    Private Sub pic1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pic1.Click

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The server, UID and DB fields are checked in that order, and focus moves to the first
        ' empty one. The password field is not required and may be empty.
        Try
            If Me.ipsrvkb.Text = "" Then
                ShowMsg("Chưa nhập địa chỉ srv", "Thông báo")
                Me.ipsrvkb.Focus()

                Exit Sub
            End If
            If Me.uloginbk.Text = "" Then
                ShowMsg("Chưa nhập UID", "Thông báo")
                Me.uloginbk.Focus()

                Exit Sub
            End If
            If Me.dbloginbk.Text = "" Then
                ShowMsg("Chưa nhập DB", "Thông báo")
                Me.dbloginbk.Focus()

                Exit Sub
            End If
            Dim objsync As New clsSyncData
            ' Both a false result and any exception show the same failure message, so the cause of
            ' a failed test is not shown.
            If objsync.TestconnectDB(Me.ipsrvkb.Text, Me.uloginbk.Text, Me.ploginbk.Text, Me.dbloginbk.Text) = True Then
                ShowMsgInfo("OK", "Thông báo")
            Else
                ShowMsg("Không kết nối được dữ liệu", "Thông báo")
            End If
        Catch ex As Exception
            ShowMsg("Không kết nối được dữ liệu", "Thông báo")
        End Try

    End Sub
#End Region

    Private Sub GridFormat_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridFormat.InitializeLayout
        ' Captions are fixed strings here and are not localized through clsLang.
        e.Layout.Bands(0).Columns("xtype").Hidden = True

        e.Layout.Bands(0).Columns("Note").Header.Caption = "Nghiệp vụ"
        e.Layout.Bands(0).Columns("Note").Width = 150
        ' With TabStop off and CellSelect on click, tabbing skips the Note column and a click
        ' selects the cell without starting edit mode.
        e.Layout.Bands(0).Columns("Note").TabStop = False
        e.Layout.Bands(0).Columns("Note").CellClickAction = CellClickAction.CellSelect

        e.Layout.Bands(0).Columns("Price").Header.Caption = "Đơn giá"
        e.Layout.Bands(0).Columns("Price").Width = 100
        e.Layout.Bands(0).Columns("Price").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

        e.Layout.Bands(0).Columns("TotalRow").Header.Caption = "Thành tiền hàng hóa"
        e.Layout.Bands(0).Columns("TotalRow").Width = 120
        e.Layout.Bands(0).Columns("TotalRow").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

        e.Layout.Bands(0).Columns("Total").Header.Caption = "Thành tiền phiếu"
        e.Layout.Bands(0).Columns("Total").Width = 120
        e.Layout.Bands(0).Columns("Total").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
    End Sub

End Class
