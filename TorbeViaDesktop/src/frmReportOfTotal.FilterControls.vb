' Event handlers for the report form's filter panel: the object, object-group, employee, product
' and product-group pickers, the report-type choice, and the refresh, print, attach-image and
' open-report actions. Each picker follows the same pattern. KeyUp opens the dropdown and calls
' FilterOwnerCombo, and AfterCloseUp calls FilterOwnerCombo_CloseUp. Validated warns when typed
' text matches no row, a link label swaps DisplayMember between name and code, and a find button
' opens a lookup form and writes the returned ID back. Much of it branches on
' lstFunc.SelectedValue, the chosen report ID. Multi-object mode, toggled by btnMultiObject,
' disables the single-object pickers and sets IsOptionObj and cls.IsObjSelectOption together.
#Region "Imports"
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.Printing
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports TorbeVia.Barcode
#End Region

Partial Public Class frmReportOfTotal
    Inherits System.Windows.Forms.Form

#Region "Events"

    ''' <summary>
    ''' When chAll is checked, the product combo is disabled and cmbUnit is shown in place of
    ''' cmbUnitExt; unchecking swaps them back. btnFinProduct_Click also does nothing while chAll is
    ''' checked.
    ''' </summary>
    Private Sub chAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chAll.CheckedChanged
        cmbProduct.Enabled = Not chAll.Checked
        cmbUnitExt.Visible = cmbProduct.Enabled
        cmbUnit.Visible = chAll.Checked
    End Sub

    ''' <summary>
    ''' Refresh and Print share RefreshData; the only difference is the isView flag handed on to
    ''' ViewData, which is True here and False for Print.
    ''' </summary>
    Private Sub bntRefresh_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntRefresh.Click
        RefreshData(True)
    End Sub

    Private Sub bntPrint_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntPrint.Click
        RefreshData(False)
    End Sub
    ''' <summary>
    ''' Keeps the FrmProcess window on top while ViewData runs. It closes that window and restores
    ''' the cursor on both the normal and the exception path, so a failed load never leaves the wait
    ''' window or the AppStarting cursor behind. The exception itself is not reported here.
    ''' </summary>
    Private Sub RefreshData(ByVal isView As Boolean)
        Me.Cursor = Cursors.AppStarting
        Dim fr As New FrmProcess
        Try
            fr.Show()
            fr.TopLevel = True
            fr.TopMost = True
            ViewData(isView)
            fr.Close()
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            fr.Close()
            Me.Cursor = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' Lets the user pick an image file for the selected report and stores its bytes through
    ''' cls.UpdateImageReport. The image is shown in pic1 only if that update succeeds.
    ''' </summary>
    Private Sub lblPicvidu_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblPicvidu.LinkClicked
        Try
            ' No selection, or ID 0, means there is no report to attach an image to.
            If lstFunc.SelectedValue Is Nothing Then Exit Sub
            If lstFunc.SelectedValue = 0 Then
                Exit Sub
            End If
            Dim bImage() As Byte
            Dim OpenFileDialog1 As New OpenFileDialog
            OpenFileDialog1.Title = "Chọn file nội dung"
            ' Language 1 keeps the built-in Vietnamese text; any other language looks up entry 163
            ' through clsLang.
            If m_Lang <> 1 Then OpenFileDialog1.Title = clsLang.getLang(m_Lang, 163)
            OpenFileDialog1.Filter = "Image Files(*.BMP;*.JPG;*.JPEG;*.JPE;*.JFIF;*.PNG)|*.BMP;*.JPG;*.JPEG;*.JPE;*.JFIF;*.PNG"
            OpenFileDialog1.FilterIndex = 1
            OpenFileDialog1.FileName = ""
            Dim ret As System.Windows.Forms.DialogResult = OpenFileDialog1.ShowDialog()
            If ret = Windows.Forms.DialogResult.Cancel Then Exit Sub

            Dim strFilefullpath As String = OpenFileDialog1.FileName
            ' An empty name, or a file that no longer exists after it was chosen, ends the handler
            ' silently.
            If strFilefullpath = "" Then Exit Sub
            If Not System.IO.File.Exists(strFilefullpath) Then Exit Sub

            ' FileShare.ReadWrite allows reading a file that another program still has open for
            ' writing.
            Dim fs As New IO.FileStream(strFilefullpath, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite)
            ' The buffer is sized to exactly the file length, so a 10,000-byte file gives upper
            ' bound 9,999. CInt limits this to lengths that fit in an Integer.
            ReDim bImage(CInt(fs.Length) - 1)
            fs.Read(bImage, 0, CInt(fs.Length))
            fs.Close()

            ' A failed update shows message 189 and leaves the current preview untouched.
            If Not cls.UpdateImageReport(lstFunc.SelectedValue, bImage) Then
                ShowMsgMultiLang("Cập nhật hình bị lỗi !", 189)
                Exit Sub
            End If

            ' The preview is decoded from the same bytes that were saved, so it matches the stored
            ' data.
            Dim ms As New System.IO.MemoryStream(bImage)
            pic1.Appearance.ImageBackground = Image.FromStream(ms)
            ms = Nothing
        Catch ex As Exception
            ' Any error, including a file that is not a readable image, is shown with its own
            ' message.
            ShowMsg(ex.Message, m_MsgCaption)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the object dropdown open while typing and refilters it on each key. Arrow keys return
    ''' early so they move through the list without refiltering, and Escape clears the text before
    ''' refiltering.
    ''' </summary>
    Private Sub CmbObject_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbObject.KeyUp
        If CmbObject.IsDroppedDown = False Then
            CmbObject.ToggleDropdown()
        End If
        Select Case e.KeyCode
            Case Windows.Forms.Keys.Back, Windows.Forms.Keys.Delete
                FilterOwnerCombo(CmbObject, "")
                Exit Sub
            Case Windows.Forms.Keys.Escape
                CmbObject.Text = ""
                FilterOwnerCombo(CmbObject, "")
                Exit Sub
            Case Windows.Forms.Keys.Left, Windows.Forms.Keys.Up, Windows.Forms.Keys.Right, Windows.Forms.Keys.Down
                Exit Sub
            Case Else
                FilterOwnerCombo(CmbObject, "")
        End Select
    End Sub

    ''' <summary>
    ''' Typed text with no selected row means the text matched no object, so the user is warned and
    ''' focus returns. An empty combo passes.
    ''' </summary>
    Private Sub CmbObject_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbObject.Validated
        Dim isErr As Integer = 0
        If CmbObject.SelectedRow Is Nothing Then
            If CmbObject.Text.Trim = "" Then
                isErr = 0
            Else
                isErr = 1
            End If
        End If
        ' isErr is an Integer used as a condition, so any nonzero value counts as True.
        If isErr Then
            Dim Msg As String = "Khách hàng"
            If m_Lang <> 1 Then Msg = clsLang.getLang(m_Lang, 257)
            MessageBox.Show(Msg & " " & My.Resources.ResBMS.Info, "TorbeVia", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            CmbObject.Focus()
        Else
        End If
    End Sub

    ''' <summary>
    ''' Opens the .rpt file of the selected report with whatever program the system associates with
    ''' it. The path is read from the PathFile column of the lstFunc row whose ID matches the
    ''' selection.
    ''' </summary>
    Private Sub lblOpenfile_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblOpenfile.LinkClicked
        Try
            If lstFunc.DataSource Is Nothing Then Exit Sub
            If lstFunc.SelectedValue = 0 Then
                Exit Sub
            End If
            Dim Path As String = ""
            Dim dt As DataTable = CType(lstFunc.DataSource, DataTable)
            Dim rows() As DataRow = dt.Select("ID=" & lstFunc.SelectedValue)
            If rows.Length > 0 Then
                Path = IsNull(rows(0).Item("PathFile"), "")
                ' Reports 2029 and 2032 keep their detail variants in the same folder as the
                ' default file, so only the part after the last backslash is replaced. For
                ' example, \R\A.rpt with report 2029 and type index 1 becomes
                ' \R\rptTotalIncomeOutcome.rpt.
                Select Case lstFunc.SelectedValue
                    Case 2029 ' Bảng kết quả kinh doanh tổng hợp
                        If CboTypeReport.SelectedIndex = 1 Then  'Bản chi tiết
                            Path = Path.Substring(0, Path.LastIndexOf("\"))
                            Path &= "\rptTotalIncomeOutcome.rpt"
                        End If
                    Case 2032 ' Bảng tổng kết kinh doanh chi tiết
                        If CboTypeReport.SelectedIndex = 1 Then  'Bản chi tiết 1
                            Path = Path.Substring(0, Path.LastIndexOf("\"))
                            Path &= "\rptTongketBanHang_PhieuxuatDG2.rpt"
                        ElseIf CboTypeReport.SelectedIndex = 2 Then  'Bản chi tiết 2
                            Path = Path.Substring(0, Path.LastIndexOf("\"))
                            Path &= "\rptTongketBanHang_PhieuxuatDG3.rpt"
                        End If
                End Select
            End If
            ' Application.StartupPath has no trailing backslash, so the stored path is joined
            ' directly and needs its own leading one.
            Process.Start(Application.StartupPath & Path)
        Catch ex As Exception
            ' Any failure, such as a missing file, shows message 192.
            ShowMsgMultiLang("Lỗi khi mở file report !", 192)
        End Try


    End Sub

    Private Sub cboObjectGroup_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboObjectGroup.AfterCloseUp
        FilterOwnerCombo_CloseUp(cboObjectGroup, "")
    End Sub

    ''' <summary>
    ''' Hides every column and then shows only the group code and name, so any other column in the
    ''' data source stays hidden.
    ''' </summary>
    Private Sub cboObjectGroup_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboObjectGroup.InitializeLayout
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_ObjectGroup_ID").Hidden = False
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
    End Sub

    Private Sub cboObjectGroup_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboObjectGroup.KeyUp
        ' Enter moves on to the object combo instead of filtering.
        If e.KeyCode = Keys.Enter Then
            CmbObject.Focus()
            Exit Sub
        End If
        If cboObjectGroup.IsDroppedDown = False Then
            cboObjectGroup.ToggleDropdown()
        End If
        Select Case e.KeyCode
            Case Windows.Forms.Keys.Back, Windows.Forms.Keys.Delete
                FilterOwnerCombo(cboObjectGroup, "")
                Exit Sub
            Case Windows.Forms.Keys.Escape
                cboObjectGroup.Text = ""
                FilterOwnerCombo(cboObjectGroup, "")
                Exit Sub
            Case Windows.Forms.Keys.Left, Windows.Forms.Keys.Up, Windows.Forms.Keys.Right, Windows.Forms.Keys.Down
                Exit Sub
            Case Else
                FilterOwnerCombo(cboObjectGroup, "")

        End Select
    End Sub

    ''' <summary>
    ''' Objects are loaded on first focus only. Reports 1156, 1157 and 1158 request type 2; every
    ''' other report requests type 1.
    ''' </summary>
    Private Sub CmbObject_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbObject.Enter
        If CmbObject.DataSource Is Nothing Then
            '---Load obj of cus
            Dim IsCustomer As Integer = 1
            If lstFunc.SelectedValue = 1157 Or lstFunc.SelectedValue = 1158 Or lstFunc.SelectedValue = 1156 Then
                IsCustomer = 2
            End If
            LoadObject(IsCustomer)
        End If
    End Sub

    Private Sub cboObjectGroup_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboObjectGroup.ValueChanged
        ' Nothing happens until fPageLoad is True or when the value is cleared. This stops changes
        ' made while the form is being set up from overwriting the saved setting or reloading
        ' objects.
        If Not fPageLoad OrElse cboObjectGroup.Value Is Nothing Then
            Exit Sub
        End If
        ' Saves the chosen group in user settings and reloads the objects, using the same type
        ' rule as CmbObject_Enter.
        My.Settings.GroupObjReportOfTotal = cboObjectGroup.Value
        If lstFunc.SelectedValue = 1157 Or lstFunc.SelectedValue = 1158 Or lstFunc.SelectedValue = 1156 Then
            LoadObject(2)
        Else
            LoadObject(1)
        End If
    End Sub

    ''' <summary>
    ''' Only report 2029 changes the filter. Summary mode (index 0) hides rows whose s_ID is empty,
    ''' and other modes clear the filter. Other reports keep whatever RowFilter is already set.
    ''' </summary>
    Private Sub FilterObject()
        If CmbObject.DataSource Is Nothing Then
            Exit Sub
        End If
        Dim dt As DataTable = CType(CmbObject.DataSource, DataTable)

        If lstFunc.SelectedValue = 2029 Then 'Bảng kết quả kinh doanh tổng hợp
            If CboTypeReport.SelectedIndex = 0 Then ' Bản tổng
                dt.DefaultView.RowFilter = "s_ID<>''"
            Else
                dt.DefaultView.RowFilter = Nothing
            End If
        End If

        ' After filtering, the first visible row is selected; if the filter left no rows, the
        ' value and text are cleared.
        If CmbObject.Rows.Count > 0 Then
            CmbObject.Rows(0).Selected = True
        Else
            CmbObject.Value = Nothing
            CmbObject.Text = ""
        End If
    End Sub
    Private Sub cboEmployee_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboEmployee.AfterCloseUp
        FilterOwnerCombo_CloseUp(cboEmployee, "")
    End Sub

    ''' <summary>
    ''' Same column rule as the group combo: only the employee code and name stay visible.
    ''' </summary>
    Private Sub cboEmployee_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboEmployee.InitializeLayout
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Employee_ID").Hidden = False
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
    End Sub

    ''' <summary>
    ''' Works like the object combo, except that Enter does nothing and every refilter passes the
    ''' condition dt_Holidays is null.
    ''' </summary>
    Private Sub cboEmployee_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboEmployee.KeyUp
        If e.KeyCode = Keys.Enter Then
            Exit Sub
        End If
        If cboEmployee.IsDroppedDown = False Then
            cboEmployee.ToggleDropdown()
        End If
        Select Case e.KeyCode
            Case Windows.Forms.Keys.Back, Windows.Forms.Keys.Delete
                FilterOwnerCombo(cboEmployee, "dt_Holidays is null")
                Exit Sub
            Case Windows.Forms.Keys.Escape
                cboEmployee.Text = ""
                FilterOwnerCombo(cboEmployee, "dt_Holidays is null")
                Exit Sub
            Case Windows.Forms.Keys.Left, Windows.Forms.Keys.Up, Windows.Forms.Keys.Right, Windows.Forms.Keys.Down
                Exit Sub
            Case Else
                FilterOwnerCombo(cboEmployee, "dt_Holidays is null")
        End Select
    End Sub

    ''' <summary>
    ''' Same check as CmbObject_Validated: unmatched typed text gives a warning built from language
    ''' entry 162, while an empty combo passes.
    ''' </summary>
    Private Sub cboEmployee_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboEmployee.Validated
        Dim isErr As Integer = 0
        If cboEmployee.SelectedRow Is Nothing Then
            If cboEmployee.Text.Trim = "" Then
                isErr = 0
            Else
                isErr = 1
            End If
        End If
        If isErr Then
            Dim Msg As String = "Nhân viên"
            If m_Lang <> 1 Then Msg = clsLang.getLang(m_Lang, 162)
            MessageBox.Show(Msg & " " & My.Resources.ResBMS.Info, "TorbeVia", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            cboEmployee.Focus()
        Else
        End If
    End Sub

    ''' <summary>
    ''' Toggles the customer combo between name and code. The two NCC captions only swap the label
    ''' text and leave DisplayMember unchanged. Captions are compared with fixed Vietnamese text, so
    ''' a caption in another language matches no case and nothing changes.
    ''' </summary>
    Private Sub LinkObject_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkObject.LinkClicked
        Dim strIn As String = LinkObject.Text
        Select Case strIn
            Case "Khách hàng"
                LinkObject.Text = "Mã KH"
                CmbObject.DisplayMember = "s_Object_ID"
            Case "Mã KH"
                LinkObject.Text = "Khách hàng"
                CmbObject.DisplayMember = "s_Name"
            Case "NCC"
                LinkObject.Text = "Mã NCC"
            Case "Mã NCC"
                LinkObject.Text = "NCC"
        End Select

    End Sub


    ''' <summary>
    ''' Does nothing while the group combo is disabled, which is the case in multi-object mode.
    ''' </summary>
    Private Sub LinkNhomKH_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkNhomKH.LinkClicked
        If Not cboObjectGroup.Enabled Then Exit Sub
        Dim KeyNhomKH As String = "Nhóm ĐT"
        Dim KeyMaNhom As String = "Mã nhóm"
        If m_Lang <> 1 Then
            KeyNhomKH = clsLang.getLang(m_Lang, 1653)
            KeyMaNhom = clsLang.getLang(m_Lang, 446)
        End If
        Dim strIn As String = LinkNhomKH.Text
        ' The label is compared with the captions for the current language, so it must have been
        ' set from the same clsLang keys, 1653 and 446.
        Select Case strIn
            Case KeyNhomKH
                LinkNhomKH.Text = KeyMaNhom
                cboObjectGroup.DisplayMember = "s_ObjectGroup_ID"
            Case KeyMaNhom
                LinkNhomKH.Text = KeyNhomKH
                cboObjectGroup.DisplayMember = "s_Name"
        End Select
    End Sub

    ''' <summary>
    ''' Reloads the groups with a select-all row (empty s_ID, m_SelectAll name) inserted at the top
    ''' before the lookup opens. The lookup is skipped when the list is empty.
    ''' </summary>
    Private Sub btnFinNhomKH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFinNhomKH.Click
        Dim bobjgrps As New BObjectGroups
        Dim dt As DataTable = bobjgrps.getList
        If Not dt Is Nothing Then
            Dim dr As DataRow = dt.NewRow
            dr("s_ID") = ""
            dr("s_Name") = m_SelectAll
            dt.Rows.InsertAt(dr, 0)
        End If
        cboObjectGroup.DataSource = dt
        If cboObjectGroup.Rows.Count = 0 Then Exit Sub
        Dim fr As New FrmObjectGroup
        fr.tbManager.Visible = False
        ' An empty return means no group was chosen, and the list is simply rebound.
        Dim IgroupID As String = fr.ShowDialog(True)
        If Not cboObjectGroup.IsItemInList Then
            cboObjectGroup.Value = ""
        End If
        If IgroupID <> "" Then
            ' Quotes in the ID are doubled so the Select expression stays valid; for example, A'B
            ' becomes A''B.
            Dim Rows() As DataRow = CType(cboObjectGroup.DataSource, DataTable).Select("s_ID='" & IgroupID.Replace("'", "''") & "'")
            If Rows.Length = 0 Then cboObjectGroup.DataSource = dt
            cboObjectGroup.Value = IgroupID
        Else
            cboObjectGroup.DataSource = dt
        End If

        cboObjectGroup.Focus()
    End Sub

    ''' <summary>
    ''' Passes the current group and an object type to the lookup form. The type is 2 for reports
    ''' 1156, 1157 and 1158, 0 for report 2029, and 1 for all others.
    ''' </summary>
    Private Sub btnFinCustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFinCustomer.Click
        Dim IGroupID As String = ""
        If Not cboObjectGroup.Value Is Nothing Then
            IGroupID = cboObjectGroup.Value
        End If
        Dim IsCus As Integer = 1
        If lstFunc.SelectedValue = 1157 Or lstFunc.SelectedValue = 1158 Or lstFunc.SelectedValue = 1156 Then  '--thu no kh
            IsCus = 2
        ElseIf lstFunc.SelectedValue = 2029 Then 'Bảng kết quả kinh doanh tổng hợp
            IsCus = 0
        End If

        Dim fr As New FrmObject
        fr.tbManager.Visible = False
        Dim IObjectID As String = fr.ShowDialog(True, IsCus, IGroupID, False)
        If IObjectID <> "" Then
            ' If the returned ID is not in the loaded list, the objects are loaded or reloaded
            ' first, so that assigning the value can find its row.
            If CmbObject.DataSource Is Nothing Then
                LoadObject(IsCus)
            End If
            Dim dt As DataTable = CType(CmbObject.DataSource, DataTable)
            If Not dt Is Nothing Then
                Dim Rows() As DataRow = dt.Select("s_ID='" & IObjectID.Replace("'", "''") & "'")
                If Rows.Length = 0 Then
                    LoadObject(IsCus)
                End If
                CmbObject.Value = IObjectID
            End If
        End If
    End Sub

    Private Sub LinkProduct_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkProduct.LinkClicked
        ' Key 257 is also used by CmbObject_Validated; the caption comparison below depends on
        ' these strings matching the label text exactly.
        Dim KeyProduct As String = "Hàng hóa"
        Dim KeyMaHH As String = "Mã hàng"
        If m_Lang <> 1 Then
            KeyProduct = clsLang.getLang(m_Lang, 257)
            KeyMaHH = clsLang.getLang(m_Lang, 921)
        End If
        Dim strIn As String = LinkProduct.Text
        Select Case strIn
            Case KeyProduct
                LinkProduct.Text = KeyMaHH
                cmbProduct.DisplayMember = "s_Product_ID"
            Case KeyMaHH
                LinkProduct.Text = KeyProduct
                cmbProduct.DisplayMember = "s_Name"
        End Select
    End Sub

    Private Sub btnFinProduct_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFinProduct.Click
        If chAll.Checked Then Exit Sub
        Dim fr As New FrmProduct
        fr.tbManager.Visible = False
        ' An empty return means the lookup was closed without choosing a product.
        Dim IProductID As String = fr.ShowForm(True, "")
        If IProductID <> "" Then
            If cmbProduct.DataSource Is Nothing Then
                LoadProduct()
            End If
            Dim dt As DataTable = CType(cmbProduct.DataSource, DataTable)
            ' If the chosen product is missing from the bound table, the products are reloaded
            ' before the value is assigned.
            Dim Rows() As DataRow = dt.Select("s_ID='" & IProductID.Replace("'", "''") & "'")
            If Rows.Length > 0 Then
                cmbProduct.Value = IProductID
            Else
                LoadProduct()
                cmbProduct.Value = IProductID
            End If
        End If
    End Sub

    Private Sub LinkGroupProduct_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkGroupProduct.LinkClicked
        Dim KeyGroup As String = "Nhóm hàng"
        Dim KeyMaNhom As String = "Mã nhóm"
        If m_Lang <> 1 Then
            KeyGroup = clsLang.getLang(m_Lang, 213)
            KeyMaNhom = clsLang.getLang(m_Lang, 446)
        End If
        Dim strIn As String = LinkGroupProduct.Text
        Select Case strIn
            Case KeyGroup
                LinkGroupProduct.Text = KeyMaNhom
                cmbGroup.DisplayMember = "s_ProductGroup_ID"
            Case KeyMaNhom
                LinkGroupProduct.Text = KeyGroup
                cmbGroup.DisplayMember = "s_Name"
        End Select
    End Sub

    ''' <summary>
    ''' Unlike the object-group lookup, the list bound before this lookup has no select-all row.
    ''' Only the cancel path rebuilds the list with that row on top and activates it.
    ''' </summary>
    Private Sub btnFinGroupPro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFinGroupPro.Click
        Dim BGroup As New BProductGroup
        Dim dt As DataTable = BGroup.getList
        cmbGroup.DataSource = dt
        If cmbGroup.Rows.Count = 0 Then Exit Sub
        Dim fr As New FrmProductGroup
        fr.tbManager.Visible = False
        Dim nsDispID As String = fr.ShowDialog(True)
        If Not cmbGroup.IsItemInList Then
            cmbGroup.Value = ""
        End If
        If nsDispID <> "" Then
            ' Quotes in the returned ID are doubled for the Select expression, as in the other
            ' lookups.
            Dim Rows() As DataRow = CType(cmbGroup.DataSource, DataTable).Select("s_ID='" & nsDispID.Replace("'", "''") & "'")
            If Rows.Length = 0 Then cmbGroup.DataSource = dt
            cmbGroup.Value = nsDispID
        Else
            Dim New_Bgroup As New BProductGroup
            dt = New_Bgroup.getList()
            Dim dr As DataRow = dt.NewRow
            dr("s_ID") = ""
            dr("s_Name") = m_SelectAll
            dt.Rows.InsertAt(dr, 0)
            cmbGroup.DataSource = dt
            cmbGroup.Rows(0).Activated = True
        End If

        cmbGroup.Focus()
    End Sub


    ''' <summary>
    ''' Does nothing while the employee combo is disabled; otherwise it swaps the display between
    ''' employee name and code.
    ''' </summary>
    Private Sub LinkNhanVien_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkNhanVien.LinkClicked
        If Not cboEmployee.Enabled Then Exit Sub
        Dim KeyNhanVien As String = "Nhân viên"
        Dim KeyMaNV As String = "Mã NV"
        If m_Lang <> 1 Then
            KeyNhanVien = clsLang.getLang(m_Lang, 162)
            KeyMaNV = clsLang.getLang(m_Lang, 1617)
        End If
        Dim strIn As String = LinkNhanVien.Text
        Select Case strIn
            Case KeyNhanVien
                LinkNhanVien.Text = KeyMaNV
                cboEmployee.DisplayMember = "s_Employee_ID"
            Case KeyMaNV
                LinkNhanVien.Text = KeyNhanVien
                cboEmployee.DisplayMember = "s_Name"
        End Select
    End Sub

    Private Sub btnFinNhanVien_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFinNhanVien.Click
        Dim fr As New FrmEmployee
        fr.tbManager.Visible = False
        ' The returned ID is assigned directly, without reloading the list; focus moves to the
        ' combo only when an ID came back.
        Dim s_Employee_ID As String = fr.ShowDialog(True, True)
        If s_Employee_ID <> "" Then
            cboEmployee.Value = s_Employee_ID
            cboEmployee.Focus()
        End If
    End Sub


    ''' <summary>
    ''' Reapplies FilterObject for the new mode. Multi-object selection is enabled for every type
    ''' index except 0.
    ''' </summary>
    Private Sub CboTypeReport_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboTypeReport.SelectedIndexChanged
        FilterObject()
        If CboTypeReport.SelectedIndex = 0 Then
            btnMultiObject.Enabled = False
        Else
            btnMultiObject.Enabled = True
        End If
    End Sub

    Private Sub btnMultiObject_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMultiObject.Click
        ' The button text also holds the state: "..." means multi-object mode is off and "XXX"
        ' means it is on.
        If btnMultiObject.Text = "..." Then
            Dim fr As New frmOptionSelectObject
            ' IsCus here is the form-level value, not the local variable of the same name in
            ' btnFinCustomer_Click.
            Dim ok As Boolean = fr.ShowForm(IsCus)
            If ok Then
                CmbObject.Enabled = False
                cboObjectGroup.Enabled = False
                btnFinNhomKH.Enabled = False
                btnFinCustomer.Enabled = False

                ' IsOptionObj and cls.IsObjSelectOption are set and cleared together, and the
                ' single-object pickers are disabled for as long as they are set.
                IsOptionObj = ok

                btnMultiObject.Text = "XXX"
                cls.IsObjSelectOption = True
            End If
        Else
            ' Turning the mode off clears both flags, resets the button text and enables the four
            ' object controls again.
            cls.IsObjSelectOption = False
            btnMultiObject.Text = "..."
            IsOptionObj = False
            CmbObject.Enabled = True
            cboObjectGroup.Enabled = True
            btnFinNhomKH.Enabled = True
            btnFinCustomer.Enabled = True
        End If
    End Sub
#End Region

End Class
