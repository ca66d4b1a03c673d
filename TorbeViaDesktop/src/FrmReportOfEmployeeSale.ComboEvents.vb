' Event handlers for the employee sales report form. Choosing a report in lstFunc first resets
' every filter control to a default layout, then a per-report Select Case hides, shows or locks
' controls, loads that report's sample image through cls and refilters the customer list. The
' employee, product group, customer group and customer combos share one pattern: typing or closing
' the dropdown refilters through FilterOwnerCombo or FilterOwnerCombo_CloseUp with an extra
' condition, and Enter moves focus along employee, customer group, customer, then print. Changing
' the customer group saves it to My.Settings and reloads customers, but only after fPageLoad is
' set. Refresh and Print both run ViewData and differ only in the flag passed.
Imports System.Data.SqlClient
Imports TorbeVia.Ulti
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports System.IO


Partial Public Class FrmReportOfEmployeeSale
    Inherits System.Windows.Forms.Form

#Region "Event"
    ''' <summary>
    ''' Controls are reset to defaults before the Select Case, so each report only lists what
    ''' differs. Select Case stops at the first matching Case: 1178 lands in the empty branch and
    ''' keeps the defaults, and 1180 is handled only by the first branch, so the later 1180, 1181
    ''' branch acts for 1181 alone.
    ''' </summary>
    Private Sub lstFunc_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstFunc.SelectedIndexChanged
        If lstFunc.SelectedValue Is Nothing Then Return
        ' When f_XemTrongNgay is True the date captions, format and end-date picker are left as
        ' they are; only the range mode is restored here.
        If f_XemTrongNgay = False Then
            lbTuNgay.Text = "Từ ngày"
            dtFrom.CustomFormat = "dd/MM/yyyy"
            dtTo.Visible = True

        End If
        ' The branch picker is disabled by default; only reports 1180, 1181 and 1198 enable it
        ' below.
        cbobranch.Enabled = False
        cbobranch.Visible = True
        Label3.Visible = True
        tbDenNgay.Visible = True
        lblCycleID.Visible = False
        cboCycle.Visible = False

        LinkNhanVien.Visible = True
        CmbEmployee.Visible = True
        btnFinNhanVien.Visible = True
        cmbGroup.Enabled = True
        cmbProduct.Enabled = True
        btnFinNhomHang.Visible = True

        LinkNhomKH.Visible = True
        cboObjectGroup.Visible = True
        btnFinNhomKH.Visible = True
        LinkCustomer.Visible = True
        CmbObject.Visible = True
        btnFinCustomer.Visible = True
        ChAllG.Visible = True

        ' The compare is case-insensitive because of ToLower. For other logins chAll's visibility
        ' is not touched here, so it keeps whatever state it had before.
        If m_UIDLogin.ToLower = "admin" Then
            chAll.Visible = True
            chAll.Enabled = True
        End If



        ' If the employee combo has no data source yet, the handler returns here, so the image,
        ' the branch visibility and the per-report Select Case are all skipped.
        Dim dtTmp As DataTable
        dtTmp = CmbEmployee.DataSource
        If dtTmp Is Nothing Then Return

        ' Clearing the row filter makes every employee selectable again after a filter left by the
        ' previous report or by typing.
        dtTmp.DefaultView.RowFilter = Nothing
        ChAllG.Checked = True
        Me.Groupboxdk.Enabled = True

        ' Hien thi hinh anh

        Me.pic1.Image = Nothing
        Me.pic1.Appearance.ImageBackground = Nothing
        ' Report 0 has no stored image, so the picture stays cleared. The stored bytes become the
        ' background and My.Resources.Vidu is drawn over them. Decode errors are swallowed by the
        ' empty Catch, which leaves the picture blank.
        If lstFunc.SelectedValue <> 0 Then
            Dim arrImage As Byte()
            arrImage = cls.LoadImageReport(lstFunc.SelectedValue)
            If arrImage Is Nothing = False Then
                Try
                    Dim imgFile As New MemoryStream(CType(arrImage, Byte()))
                    Dim Newimage As Image = Image.FromStream(imgFile)
                    imgFile = Nothing
                    Me.pic1.Appearance.ImageBackground = Newimage
                    Me.pic1.Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
                    Me.pic1.Appearance.ImageVAlign = Infragistics.Win.VAlign.Middle
                    Me.pic1.Image = My.Resources.Vidu
                    Me.pic1.AutoSize = True

                Catch ex As Exception
                End Try
            End If
        End If

        ' The second branch selector and its label appear only when m_MultiBranch is True.
        lbCN.Visible = m_MultiBranch
        cboCN.Visible = m_MultiBranch

        ' The multi-employee button is hidden for every report except 1180, and even then only
        ' when txtCusQuabeVio.txt exists. That relative path is resolved against the process's
        ' current directory.
        bntMultiEmp.Visible = False

        ' The customer filter depends on the selected report (see FilterObject), so it is
        ' reapplied on every report change.
        FilterObject()
        Select Case lstFunc.SelectedValue
            Case 1180
                If IO.File.Exists("txtCusQuabeVio.txt") = True Then Me.bntMultiEmp.Visible = True
                ChAllG.Enabled = True
                cbobranch.Enabled = True
            Case 1178 ' Nhap hang khuyen mai
            Case 1179 ' Xuat hang khuyen mai
                ' Report 1179 locks the whole filter group box. Report 1178 is caught by the empty
                ' Case above and keeps the default layout.
                Me.Groupboxdk.Enabled = False

            Case 1175, 1177, 1178
                ChAllG.Enabled = False
            Case 1176
                ChAllG.Enabled = False
            Case 1180, 1181
                ChAllG.Enabled = True
                cbobranch.Enabled = True
            ' Report 1196 is driven by a cycle instead of the employee, product and customer
            ' filters. The first cycle is preselected before Changed_Date runs, so the dates are
            ' derived from a valid cycle.
            Case 1196
                lblCycleID.Visible = True
                cboCycle.Visible = True

                LinkNhanVien.Visible = False
                CmbEmployee.Visible = False
                btnFinNhanVien.Visible = False
                cmbProduct.Enabled = False
                cmbGroup.Enabled = False
                btnFinNhomHang.Visible = False

                LinkNhomKH.Visible = False
                cboObjectGroup.Visible = False
                btnFinNhomKH.Visible = False
                LinkCustomer.Visible = False
                CmbObject.Visible = False
                btnFinCustomer.Visible = False
                ChAllG.Visible = False
                chAll.Visible = False
                cboCycle.Enabled = True
                cboCycle.SelectedIndex = 0
                cbobranch.Visible = False
                Label3.Visible = False
                Changed_Date()
            ' Report 1197 keeps the employee picker but hides the product group, customer and
            ' branch filters.
            Case 1197
                ChAllG.Visible = False

                cmbProduct.Enabled = False
                cmbGroup.Enabled = False
                btnFinNhomHang.Visible = False

                LinkNhomKH.Visible = False
                cboObjectGroup.Visible = False
                btnFinNhomKH.Visible = False
                LinkCustomer.Visible = False
                CmbObject.Visible = False
                btnFinCustomer.Visible = False
                cbobranch.Visible = False
                Label3.Visible = False
            Case 1198
                ChAllG.Enabled = True
                cbobranch.Enabled = True
            ' Report 1199 hides the customer filters and keeps the product group. For admin, chAll
            ' is unchecked as well as hidden, so its CheckedChanged handler re-enables the
            ' employee picker. The cycle picker is enabled and reset even though it stays hidden.
            Case 1199 ' Doanh so bán hàng theo khách hàng  (Lũy kế)
                lblCycleID.Visible = False
                cboCycle.Visible = False
                LinkNhomKH.Visible = False
                cmbGroup.Enabled = True
                cboObjectGroup.Visible = False
                btnFinNhomKH.Visible = False
                LinkCustomer.Visible = False
                CmbObject.Visible = False
                btnFinCustomer.Visible = False
                ChAllG.Enabled = True
                If m_UIDLogin.ToLower = "admin" Then
                    chAll.Visible = False
                    chAll.Checked = False
                End If
                cboCycle.Enabled = True
                cboCycle.SelectedIndex = 0
        End Select
    End Sub
    ''' <summary>
    ''' A checked chAll means all employees: the single-employee picker and the multi-employee
    ''' button are disabled. The button is touched only when the same marker file exists.
    ''' </summary>
    Private Sub chAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chAll.CheckedChanged
        If chAll.Checked Then
            Me.CmbEmployee.Enabled = False
            Me.LinkNhanVien.Enabled = False
            If IO.File.Exists("txtCusQuabeVio.txt") = True Then Me.bntMultiEmp.Enabled = False
        Else
            Me.CmbEmployee.Enabled = True
            Me.LinkNhanVien.Enabled = True
            If IO.File.Exists("txtCusQuabeVio.txt") = True Then Me.bntMultiEmp.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' This method has no Handles clause, so no control event reaches it here.
    ''' </summary>
    Private Sub chAllO_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    
    Private Sub chAllG_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChAllG.CheckedChanged

    End Sub

    Private Sub CmbEmployee_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbEmployee.AfterCloseUp
        ' Employee lists are always restricted to rows whose dt_Holidays is null, on top of the
        ' typed-text filter.
        FilterOwnerCombo_CloseUp(CmbEmployee, "dt_Holidays is null")
    End Sub
    ''' <summary>
    ''' All columns are hidden first so that only the ID and name remain, each autosized to fit
    ''' every row in the band.
    ''' </summary>
    Private Sub CmbEmployee_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles CmbEmployee.InitializeLayout

        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Employee_ID").Hidden = False
        e.Layout.Bands(0).Columns("s_Name").Hidden = False

        e.Layout.Bands(0).Columns("s_Employee_ID").PerformAutoResize(Infragistics.Win.UltraWinGrid.PerformAutoSizeType.AllRowsInBand)
        e.Layout.Bands(0).Columns("s_Name").PerformAutoResize(Infragistics.Win.UltraWinGrid.PerformAutoSizeType.AllRowsInBand)
    End Sub

    Private Sub CmbObject_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbObject.AfterCloseUp
        ' Customer filtering reuses the group condition from getFilterGroup, so the typed text
        ' only searches within the chosen group.
        FilterOwnerCombo_CloseUp(CmbObject, getFilterGroup())
    End Sub

    Private Sub CmbObject_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles CmbObject.InitializeLayout
        ' The fCmbObject flag makes this layout apply only while the flag is False, so a second
        ' InitializeLayout (e.g. after a rebind) keeps the fixed widths of 150 and 300.
        If fCmbObject Then Return
        fCmbObject = True
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.None
        e.Layout.Bands(0).Columns("s_Object_ID").Hidden = False
        e.Layout.Bands(0).Columns("s_Name").Hidden = False

        e.Layout.Bands(0).Columns("s_Object_ID").Width = 150
        e.Layout.Bands(0).Columns("s_Name").Width = 300
    End Sub

    Private Sub cmbGroup_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbGroup.AfterCloseUp
        FilterOwnerCombo_CloseUp(cmbGroup, "")
    End Sub
    Private Sub cmbGroup_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbGroup.InitializeLayout

        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next

        e.Layout.Bands(0).Columns("s_ProductGroup_ID").Hidden = False
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_ProductGroup_ID").PerformAutoResize(Infragistics.Win.UltraWinGrid.PerformAutoSizeType.AllRowsInBand)
        e.Layout.Bands(0).Columns("s_Name").PerformAutoResize(Infragistics.Win.UltraWinGrid.PerformAutoSizeType.AllRowsInBand)
    End Sub
    ''' <summary>
    ''' Refresh and Print share ViewData; True is passed for refresh and False for print.
    ''' </summary>
    Private Sub bntRefresh_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntRefresh.Click
        ViewData(True)
    End Sub
    Private Sub bntPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntPrint.Click
        ViewData(False)
    End Sub

    ''' <summary>
    ''' Lets the user pick an image, stores it through cls.UpdateImageReport under the selected
    ''' report ID, then shows it. Nothing happens with no selection, report 0, a cancelled dialog or
    ''' a missing file.
    ''' </summary>
    Private Sub lblPicvidu_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblPicvidu.LinkClicked
        Try
            If lstFunc.SelectedValue Is Nothing Then Return
            If lstFunc.SelectedValue = 0 Then Return
            Dim openFDig As New OpenFileDialog
            openFDig.Title = "Chọn file nội dung"
            openFDig.Filter = "Image Files(*.BMP;*.JPG;*.JPEG;*.JPE;*.JFIF;*.PNG)|*.BMP;*.JPG;*.JPEG;*.JPE;*.JFIF;*.PNG"
            openFDig.FilterIndex = 1
            openFDig.FileName = ""
            Dim RDialog As DialogResult = openFDig.ShowDialog
            If RDialog = DialogResult.Cancel Then
                Return
            End If
            Dim sPatchFile As String = openFDig.FileName
            If sPatchFile = "" Then
                Return
            End If
            If IO.File.Exists(sPatchFile) = False Then
                Return
            End If
            Dim arrImage As Byte()

            Dim fs As New System.IO.FileStream(sPatchFile, System.IO.FileMode.Open, System.IO.FileAccess.Read, System.IO.FileShare.ReadWrite)
            ' The buffer is sized to the whole file, so the image is stored as one byte array. A
            ' file too large for CInt throws, and the exception is caught below and shown.
            ReDim arrImage(CInt(fs.Length) - 1)
            fs.Read(arrImage, 0, CInt(fs.Length))
            fs.Close()
            ' If storing fails, the picture is left unchanged, so what is shown still matches what
            ' is saved.
            If cls.UpdateImageReport(lstFunc.SelectedValue, arrImage) = False Then
                ShowMsgMultiLang("Cập nhật hình bị lỗi !", 189)
                Return
            End If
            Dim imgFile As New MemoryStream(CType(arrImage, Byte()))
            Me.pic1.Appearance.ImageBackground = Image.FromStream(imgFile)
            imgFile = Nothing
        Catch ex As Exception
            ShowMsg(ex.Message, m_MsgCaption)
        End Try
    End Sub

    ''' <summary>
    ''' Enter jumps to Print. Any other key opens the dropdown and refilters by the current text.
    ''' Escape clears the text first. Arrow keys only move within the list and do not refilter.
    ''' </summary>
    Private Sub cmbGroup_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbGroup.KeyUp
        If e.KeyCode = Keys.Enter Then
            bntPrint.Focus()
            Return
        End If
        If cmbGroup.IsDroppedDown = False Then cmbGroup.ToggleDropdown()
        Select Case e.KeyCode
            Case Keys.Delete, Keys.Back
                FilterOwnerCombo(cmbGroup, "")
            Case Keys.Escape
                cmbGroup.Text = "" : FilterOwnerCombo(cmbGroup, "")
            Case Keys.Up, Keys.Down, Keys.Right, Keys.Left
            Case Else
                FilterOwnerCombo(cmbGroup, "")
        End Select
    End Sub
    Private Sub cmbGroup_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbGroup.Validated
        ' Empty text is accepted, meaning no group. Text that matches no row gives a warning and
        ' focus is pulled back so the user must correct it.
        If cmbGroup.SelectedRow Is Nothing AndAlso cmbGroup.Text.Trim <> "" Then
            MessageBox.Show("Nhóm hàng " & My.Resources.ResBMS.Info, "TorbeVia", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            cmbGroup.Focus()
            Return
        End If
    End Sub
    Private Sub CmbObject_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbObject.KeyUp
        If e.KeyCode = Keys.Enter Then
            bntPrint.Focus()
            Return
        End If
        If CmbObject.IsDroppedDown = False Then CmbObject.ToggleDropdown()
        Select Case e.KeyCode
            Case Keys.Delete, Keys.Back
                FilterOwnerCombo(CmbObject, getFilterGroup())
            Case Keys.Escape
                CmbObject.Text = "" : FilterOwnerCombo(CmbObject, getFilterGroup())
            Case Keys.Up, Keys.Down, Keys.Right, Keys.Left
            Case Else
                FilterOwnerCombo(CmbObject, getFilterGroup())
        End Select
    End Sub
    Private Sub CmbObject_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbObject.Validated
        If CmbObject.SelectedRow Is Nothing AndAlso CmbObject.Text.Trim <> "" Then
            MessageBox.Show("Khách hàng " & My.Resources.ResBMS.Info, "TorbeVia", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            CmbObject.Focus()
            Return
        End If
    End Sub
    ''' <summary>
    ''' Opens the report's template file. Its path comes from the PathFile column of the lstFunc row
    ''' whose ID equals the selected value.
    ''' </summary>
    Private Sub lblOpenfile_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblOpenfile.LinkClicked
        Try
            Dim arrDr() As DataRow
            Dim strfile As String
            Dim dt As DataTable
            If lstFunc.DataSource Is Nothing Then Return
            If lstFunc.SelectedValue = 0 Then Return
            strfile = ""
            dt = lstFunc.DataSource
            arrDr = dt.Select("ID=" & lstFunc.SelectedValue)
            If arrDr.Length > 0 Then
                ' For 1196, PathFile holds two paths separated by ';': the first is used normally,
                ' the second when mbc.b_isEProgressive is set. For example, "a;b" gives "b" in
                ' progressive mode. If the second part is missing, the index error is caught and
                ' the error message is shown.
                If lstFunc.SelectedValue = 1196 Then
                    Dim arrStr() As String = IsNull(arrDr(0).Item("PathFile"), "").ToString.Split(New Char() {";"c})
                    If Not mbc.b_isEProgressive Then
                        strfile = arrStr(0)
                    Else
                        strfile = arrStr(1)
                    End If

                Else

                    strfile = IsNull(arrDr(0).Item("PathFile"), "")
                End If

            End If
            ' The stored path is appended directly to StartupPath with no separator added, so it
            ' must begin with one. When no row matched, strfile is empty and the startup folder
            ' itself is opened.
            System.Diagnostics.Process.Start(Application.StartupPath & strfile)
        Catch ex As Exception
            ShowMsgMultiLang("Lỗi khi mở file report !", 192)
        End Try
    End Sub

    Private Sub cboObjectGroup_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboObjectGroup.AfterCloseUp
        FilterOwnerCombo_CloseUp(cboObjectGroup, "")
    End Sub
    Private Sub cboObjectGroup_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboObjectGroup.InitializeLayout

        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_ObjectGroup_ID").Hidden = False
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_ObjectGroup_ID").PerformAutoResize(Infragistics.Win.UltraWinGrid.PerformAutoSizeType.AllRowsInBand)
        e.Layout.Bands(0).Columns("s_Name").PerformAutoResize(Infragistics.Win.UltraWinGrid.PerformAutoSizeType.AllRowsInBand)
    End Sub
    Private Sub cboObjectGroup_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboObjectGroup.KeyUp
        ' Enter moves on to the customer combo, continuing the focus chain that starts at the
        ' employee combo.
        If e.KeyCode = Keys.Enter Then
            CmbObject.Focus()
            Return
        End If

        If cboObjectGroup.IsDroppedDown = False Then cboObjectGroup.ToggleDropdown()

        Select Case e.KeyCode
            Case Keys.Delete, Keys.Back
                FilterOwnerCombo(cboObjectGroup, "")
            Case Keys.Escape
                cboObjectGroup.Text = ""
                FilterOwnerCombo(cboObjectGroup, "")
            Case Keys.Up, Keys.Down, Keys.Right, Keys.Left
            Case Else
                FilterOwnerCombo(cboObjectGroup, "")
        End Select
    End Sub

    ''' <summary>
    ''' Customers are loaded lazily the first time the combo gets focus, using the current group or
    ''' an empty group when none is chosen.
    ''' </summary>
    Private Sub CmbObject_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbObject.Enter
        If CmbObject.DataSource Is Nothing Then
            If cboObjectGroup.Value IsNot Nothing Then
                LoadObject(cboObjectGroup.Value)
            Else : LoadObject("")
            End If
        End If
    End Sub

    Private Sub cboObjectGroup_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboObjectGroup.ValueChanged
        ' Changes made while the form is still loading (before fPageLoad is set) are ignored, so
        ' initial binding neither overwrites the saved group nor reloads customers.
        If Not fPageLoad Then Return
        If cboObjectGroup.Value Is Nothing Then Return
        If cboObjectGroup.Value IsNot Nothing Then My.Settings.GroupObjReportOfEmployeeSale = cboObjectGroup.Value
        LoadObject(cboObjectGroup.Value)
    End Sub
    ''' <summary>
    ''' Builds the customer row filter from the group and the report. In DataView expressions AND
    ''' binds tighter than OR, so rows with s_ID='' always pass, while others must match the group
    ''' and be valid customers. Single quotes are doubled, so group A'B becomes
    ''' s_ObjectGroup_ID='A''B'.
    ''' </summary>
    Private Sub FilterObject()
        Dim strGroup As String = ""
        If cboObjectGroup.Value IsNot Nothing Then strGroup = cboObjectGroup.Value
        Dim tb As DataTable = CmbObject.DataSource
        If tb Is Nothing Then Return
        ' Load tat ca cac doi tuong trong nhom
        Dim b_IsFilter As Boolean = False
        If lstFunc.SelectedValue IsNot Nothing Then
            Select Case lstFunc.SelectedValue
                ' Without a group, report 1175 still limits the list to valid customers, whereas
                ' other reports clear the filter entirely.
                Case 1175 ' Doanh so ban hang theo khach hang
                    If strGroup <> "" Then
                        tb.DefaultView.RowFilter = "s_ID='' Or s_ObjectGroup_ID='" & strGroup.Replace("'", "''") & "' and b_Customer=true and b_Valid=true"
                    Else : tb.DefaultView.RowFilter = "b_Customer=true and b_Valid=true"
                    End If
                    b_IsFilter = True
            End Select
        End If

        If Not b_IsFilter Then
            If strGroup <> "" Then
                tb.DefaultView.RowFilter = "s_ID='' Or s_ObjectGroup_ID='" & strGroup.Replace("'", "''") & "' and b_Customer=true and b_Valid=true"
            Else
                tb.DefaultView.RowFilter = Nothing
            End If
        End If

        ' After refiltering, the first visible row is selected. If nothing remains, the value and
        ' text are cleared so that no hidden customer stays selected.
        If CmbObject.Rows.Count > 0 Then
            CmbObject.Rows(0).Selected = True
        Else
            CmbObject.Value = Nothing : CmbObject.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Error messages raised by cls are shown to the user with the form's usual caption.
    ''' </summary>
    Private Sub cls__errorRaise(ByVal messege As String) Handles cls._errorRaise
        ShowMsg(messege, m_MsgCaption)
    End Sub
    Private Sub CmbEmployee_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbEmployee.KeyUp
        ' Enter moves to the customer group combo. The other keys follow the same refilter pattern
        ' as the other combos, keeping the holiday condition.
        If e.KeyCode = Keys.Enter Then
            cboObjectGroup.Focus()
            Return
        End If
        If CmbEmployee.IsDroppedDown = False Then CmbEmployee.ToggleDropdown()
        Select Case e.KeyCode
            Case Keys.Delete, Keys.Back
                FilterOwnerCombo(CmbEmployee, "dt_Holidays is null")
            Case Keys.Escape
                CmbEmployee.Text = "" : FilterOwnerCombo(CmbEmployee, "dt_Holidays is null")
            Case Keys.Up, Keys.Down, Keys.Right, Keys.Left
            Case Else
                FilterOwnerCombo(CmbEmployee, "dt_Holidays is null")
        End Select
    End Sub
    Private Sub LinkCustomer_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkCustomer.LinkClicked
        ' The label's own text serves as the toggle state, switching the display between customer
        ' name and customer ID. Any other label text leaves the combo unchanged, and a disabled
        ' combo is ignored.
        If CmbObject.Enabled = False Then Return
        Select Case LinkCustomer.Text
            Case "Khách hàng"
                LinkCustomer.Text = "Mã khách"
                CmbObject.DisplayMember = "s_Object_ID"
            Case "Mã khách"
                LinkCustomer.Text = "Khách hàng"
                CmbObject.DisplayMember = "s_Name"
        End Select
    End Sub
#End Region
End Class
