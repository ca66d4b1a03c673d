' Drives the filter panel of the order-report form. It toggles the product and unit pickers and
' refilters the customer, group and employee combos as the user types. It lets each combo switch
' between showing a code and a name, and opens lookup dialogs whose chosen ID is written back into
' the combo, reloading the list when the ID is missing from it. Several handlers read lstFunc's
' selected value, the ID of the chosen report, to pick special cases, so they expect lstFunc to be
' bound already. Two links either store an image for the selected report or launch its report file
' from the path held in lstFunc's data table.
Imports TorbeVia.Ulti
Imports TorbeVia.Barcode
Imports TorbeVia.BLL
Imports System.IO

Partial Public Class frmReportOfOrder
    Inherits System.Windows.Forms.Form

    Private Sub bntPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntPrint.Click
        ViewData(False)
    End Sub

    Private Sub chAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chAll.CheckedChanged
        ' The unit pickers depend on both chAll and chDefault. With chDefault checked, both unit
        ' combos are hidden whatever chAll says. Otherwise exactly one shows: cmbUnitExt when a
        ' single product can be picked, cmbUnit when all products are included.
        cmbProduct.Enabled = Not chAll.Checked
        If chDefault.Checked Then
            cmbUnitExt.Visible = False
            cmbUnit.Visible = False
            cmbUnit.Enabled = False
        Else
            cmbUnitExt.Visible = cmbProduct.Enabled
            cmbUnit.Visible = Not cmbProduct.Enabled
            cmbUnit.Enabled = Not cmbProduct.Enabled
        End If
    End Sub

    Private Sub chDefault_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chDefault.CheckedChanged
        ' Same rule as chAll_CheckedChanged, written as one expression per control, so toggling
        ' either checkbox ends in the same visibility. Example: chDefault off and chAll on leaves
        ' cmbProduct disabled, so cmbUnitExt is hidden and cmbUnit is shown.
        cmbUnitExt.Visible = Not chDefault.Checked AndAlso cmbProduct.Enabled
        cmbUnit.Visible = Not chDefault.Checked AndAlso Not cmbProduct.Enabled
        ' Unlike the chAll handler, this also requires chAll.Enabled, so cmbUnit stays disabled
        ' while the all-products checkbox itself is disabled.
        cmbUnit.Enabled = Not chDefault.Checked AndAlso Not cmbProduct.Enabled AndAlso chAll.Enabled

    End Sub

    Private Sub cmbPayMent_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs)
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("IDKH_s").Hidden = False
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
    End Sub


    Private Sub txtnDay_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtnDay.KeyPress
        Dim KeyAscii As Integer = Asc(e.KeyChar)
        clsu.TextBox_KeyPress(KeyAscii, txtnDay)
        ' The key code is handed to clsu.TextBox_KeyPress; if it comes back as 0, the keystroke is
        ' swallowed by marking the event handled.
        If KeyAscii = 0 Then e.Handled = True
    End Sub

    Private Sub txtnDay_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtnDay.LostFocus
        clsu.TextBox_LostFocus("0", txtnDay)
    End Sub
    Private Sub txtnDay_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtnDay.TextChanged
        clsu.TextBox_Change("0", txtnDay)
    End Sub

    Private Sub lblPicvidu_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblPicvidu.LinkClicked
        Try
            ' Needs a real selected report: nothing selected, or value 0, means there is no report
            ' row to attach the image to.
            If lstFunc.SelectedValue Is Nothing Then Exit Sub
            If lstFunc.SelectedValue = 0 Then Exit Sub

            Dim oOpenFileDialog As New OpenFileDialog
            With oOpenFileDialog
                .Title = "Chọn file nội dung"
                .Filter = "Image Files(*.BMP;*.JPG;*.JPEG;*.JPE;*.JFIF;*.PNG)|*.BMP;*.JPG;*.JPEG;*.JPE;*.JFIF;*.PNG"
                .FilterIndex = 1
                .FileName = ""
            End With
            Dim dlr As Windows.Forms.DialogResult
            dlr = oOpenFileDialog.ShowDialog()
            If dlr = Windows.Forms.DialogResult.Cancel Then Exit Sub
            Dim FileName As String
            FileName = oOpenFileDialog.FileName
            If FileName = "" Then Exit Sub
            If Not File.Exists(FileName) Then Exit Sub

            ' FileShare.ReadWrite lets the file open even while another process holds it open for
            ' writing.
            Dim fsImage As New FileStream(FileName, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)

            ' Bounds 0 To Length-1 size the buffer to the whole file, so an empty file gives a
            ' zero-length array; the Integer cast limits the file size to the Integer range.
            Dim MyData(0 To CType(fsImage.Length, Integer) - 1) As Byte  ' setting byte into picture
            fsImage.Read(MyData, 0, CType(fsImage.Length, Integer))
            fsImage.Close()

            ' The bytes are saved first; if saving fails the form's picture is left unchanged, so
            ' the preview never shows an image that was not stored.
            If Not cls.UpdateImageReport(lstFunc.SelectedValue, MyData) Then
                ShowMsgMultiLang("Cập nhật hình bị lỗi !", 189)
                Return
            End If

            ' The MemoryStream is not closed because GDI+ needs the source stream to stay open for
            ' as long as an Image created by Image.FromStream is in use; clearing msImage only
            ' drops the local reference.
            Dim msImage As New MemoryStream(MyData)  'setting picture into imma
            pic1.Appearance.ImageBackground = Image.FromStream(msImage)
            msImage = Nothing

        Catch ex As Exception
            ' Any failure in reading, saving or decoding ends here with the exception text shown
            ' to the user.
            ShowMsg(ex.Message, m_MsgCaption)
        End Try


    End Sub

    Private Sub CmbObject_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbObject.KeyUp
        Dim _cbo As Infragistics.Win.UltraWinGrid.UltraCombo = CType(sender, Infragistics.Win.UltraWinGrid.UltraCombo)
        ' Enter moves on to the product group combo, or to the print button when that combo is
        ' disabled.
        If e.KeyCode = Windows.Forms.Keys.Enter Then  'CBO BOT RA
            If cmbGroup.Enabled Then
                cmbGroup.Focus()
            Else
                bntPrint.Focus()
            End If
        Else
            ' Typing reopens the list so the user sees the filtered rows while typing.
            If CmbObject.IsDroppedDown = False Then 'dang thu hep
                CmbObject.ToggleDropdown()
            End If
            Select Case e.KeyCode
                Case Keys.Back, Keys.Delete
                    ' Every edit refilters with the current customer-group condition from
                    ' getFilterGroupObject. Arrow keys skip refiltering so moving through rows
                    ' keeps the list stable. Escape clears the text before refiltering.
                    FilterOwnerCombo(_cbo, getFilterGroupObject())
                Case Keys.Escape
                    CmbObject.Text = ""
                    FilterOwnerCombo(_cbo, getFilterGroupObject())
                Case Keys.Left, Keys.Up, Keys.Right, Keys.Down
                Case Else
                    FilterOwnerCombo(_cbo, getFilterGroupObject())
            End Select
        End If
    End Sub

    Private Sub CmbObject_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbObject.Validated
        ' An empty box is accepted and means no customer. Text that matches no row warns the user
        ' and returns focus so the value must be fixed.
        If CmbObject.SelectedRow Is Nothing Then
            If CmbObject.Text.Trim = "" Then Return
            MessageBox.Show("Khách hàng " & My.Resources.ResBMS.Info, "TorbeVia", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            CmbObject.Focus()
        Else
        End If
    End Sub

    Private Sub lblOpenfile_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblOpenfile.LinkClicked
        Try
            ' The report path comes from the PathFile column of the lstFunc row whose ID equals
            ' the selected value; a null path becomes "".
            If lstFunc.DataSource Is Nothing Then Exit Sub
            If lstFunc.SelectedValue = 0 Then Exit Sub

            Dim Path As String = ""
            Dim dt As DataTable = lstFunc.DataSource
            Dim Rows() = dt.Select("ID=" & lstFunc.SelectedValue)
            If Rows.Length > 0 Then
                Path = IsNull(Rows(0)("PathFile"), "")
            End If

            If cboType.Visible Then
                ' When cboType is visible and its second entry is chosen, the last four characters
                ' are replaced, e.g. "\Rpt\Order.rpt" becomes "\Rpt\Order2.rpt". A path shorter
                ' than four characters throws, and the catch below reports it.
                If cboType.SelectedIndex = 1 Then  '1h xtra 
                    Path = Path.Substring(0, Len(Path) - 4) & "2.rpt"
                End If
            End If
            ' Report 1196 stores two paths separated by ";": the first is used when chFinish is
            ' checked, the second otherwise. A value without ";" fails on _s(1) and lands in the
            ' catch.
            If lstFunc.SelectedValue = 1196 Then   'uc nhiem
                Dim _s() As String
                Dim strDuongDan = ""
                _s = Path.Split(";")
                If chFinish.Checked Then
                    strDuongDan = _s(0)
                Else
                    strDuongDan = _s(1)
                End If
                System.Diagnostics.Process.Start(Application.StartupPath & strDuongDan)
                Return
            End If
            ' The stored path is appended directly to the startup folder, so it must begin with a
            ' separator; Process.Start opens the file with its associated program.
            System.Diagnostics.Process.Start(Application.StartupPath & Path)
        Catch ex As Exception
            ShowMsgMultiLang("Lỗi khi mở file report !", 192)
        End Try
    End Sub

    Private Sub cboObjectGroup_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboObjectGroup.AfterCloseUp
        FilterOwnerCombo_CloseUp(cboObjectGroup, "")
    End Sub
    Private Sub cboObjectGroup_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboObjectGroup.InitializeLayout
        ' Hides every column, then shows only the code and name columns and autosizes those two.
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_ObjectGroup_ID").Hidden = False
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_ObjectGroup_ID").PerformAutoResize(4)
        e.Layout.Bands(0).Columns("s_Name").PerformAutoResize(4)
    End Sub

    Private Sub cboObjectGroup_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboObjectGroup.KeyUp
        Dim _cbo As Infragistics.Win.UltraWinGrid.UltraCombo = CType(sender, Infragistics.Win.UltraWinGrid.UltraCombo)
        ' Enter moves on to the customer combo. Other keys reopen the list and refilter it with no
        ' parent filter. Arrow keys leave the list alone.
        If (e.KeyCode = Windows.Forms.Keys.Enter) Then 'CBO BOT RA
            CmbObject.Focus()
        Else
            If Not cboObjectGroup.IsDroppedDown Then 'dang thu hep
                cboObjectGroup.ToggleDropdown()
            End If

            Select Case e.KeyCode
                Case Keys.Back, Keys.Delete
                    FilterOwnerCombo(_cbo, "")
                Case Keys.Escape
                    cboObjectGroup.Text = ""
                    FilterOwnerCombo(_cbo, "")
                Case Keys.Left, Keys.Up, Keys.Right, Keys.Down
                Case Else
                    FilterOwnerCombo(_cbo, "")
            End Select
        End If
    End Sub

    Private Sub cboObjectGroup_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboObjectGroup.ValueChanged
        ' Ignored while fPageLoad is False. Otherwise the chosen group is saved to the
        ' GroupObjReportOfOrder user setting and the customer list is reloaded for that group.
        If fPageLoad = False Then Return
        If cboObjectGroup.Value Is Nothing Then Return

        If cboObjectGroup.Value IsNot Nothing Then
            My.Settings.GroupObjReportOfOrder = cboObjectGroup.Value
        End If
        LoadObject(cboObjectGroup.Value)
    End Sub
    ''' <summary>
    ''' The customer table's default view is filtered by sParentFilter alone; an empty filter clears
    ''' it. The current customer is kept only if it still passes that filter; otherwise the first
    ''' row is selected, or the combo is cleared when nothing is left.
    ''' </summary>
    Private Sub FilterObjectNew(ByVal cbo As Infragistics.Win.UltraWinGrid.UltraCombo, Optional ByVal sParentFilter As String = "")
        Dim dt As DataTable = CmbObject.DataSource
        If dt Is Nothing Then Return

        Dim sValue As String = ""
        Dim sFilter As String
        If CmbObject.Value IsNot Nothing Then
            sValue = CmbObject.Value
        End If


        sFilter = sParentFilter

        If sFilter <> "" Then
            dt.DefaultView.RowFilter = sFilter
        Else
            dt.DefaultView.RowFilter = Nothing
        End If

        Dim bAddOnID As Boolean = False
        If sValue <> "" Then
            Dim sFilterX As String = "s_ID='" & sValue & "'"
            If sFilter <> "" Then sFilterX &= " AND " & sFilter
            Dim row() As DataRow = dt.Select(sFilterX)
            If row.Length > 0 Then
                CmbObject.Value = sValue
                bAddOnID = True
            End If
        End If

        If bAddOnID = False Then
            If CmbObject.Rows.Count > 0 Then
                CmbObject.Rows(0).Selected = True
                CmbObject.Rows(0).Activated = True
            Else
                CmbObject.Value = Nothing
                CmbObject.Text = ""
            End If
        End If
    End Sub


    ''' <summary>
    ''' Builds the customer filter from the selected customer group, applies it to the table's
    ''' default view, then keeps or resets the current customer in the same way as FilterObjectNew.
    ''' </summary>
    Private Sub FilterObject()
        Dim sFilterGroupObject As String = ""
        If cboObjectGroup.Value IsNot Nothing Then  'cbo Ko Bind Nen no bang Null
            sFilterGroupObject = cboObjectGroup.Value     ' cbo.SelectedValue  Bang Nothing NEN BUG
        End If

        Dim dt As DataTable = CmbObject.DataSource
        If dt Is Nothing Then Return

        Dim bFuncFilter As Boolean = False
        Dim sValue As String = ""
        Dim sFilter As String
        If CmbObject.Value IsNot Nothing Then
            sValue = CmbObject.Value
        End If

        sFilter = ""
        ' AndAlso keeps the comparison with 1021 from running when nothing is selected. For report
        ' 1021 the list is strict: only the group's customers, or, with no group, every row whose
        ' s_ID is not blank.
        If Not lstFunc.SelectedValue Is Nothing AndAlso lstFunc.SelectedValue = 1021 Then       '1021
            If sFilterGroupObject <> "" Then
                sFilter = "s_ObjectGroup_ID='" & sFilterGroupObject.Replace("'", "''") & "' "
            Else
                sFilter = "s_ID<>''"
            End If
            bFuncFilter = True
        End If

        If Not bFuncFilter Then
            If sFilterGroupObject <> "" Then
                ' For other reports the blank-s_ID row stays in the list next to the group's
                ' customers, e.g. group G1 gives (s_ID='' Or s_ObjectGroup_ID='G1'). Quotes in the
                ' group value are doubled so the filter expression stays valid.
                sFilter = "(s_ID='' Or s_ObjectGroup_ID='" & sFilterGroupObject.Replace("'", "''") & "')"
            Else
                sFilter = ""
            End If
        End If

        If sFilter <> "" Then
            dt.DefaultView.RowFilter = sFilter
        Else
            dt.DefaultView.RowFilter = Nothing
        End If

        Dim bAddOnID As Boolean = False
        If sValue <> "" Then
            Dim sFilterX As String = "s_ID='" & sValue & "'"
            If sFilter <> "" Then sFilterX &= " AND " & sFilter
            ' The current value is searched under the new filter as well, so a customer from
            ' another group is not kept.
            Dim row() As DataRow = dt.Select(sFilterX)
            If row.Length > 0 Then
                CmbObject.Value = sValue
                bAddOnID = True
            End If
        End If

        If bAddOnID = False Then
            ' With no surviving value, the first row becomes both selected and active; an empty
            ' list clears both value and text.
            If CmbObject.Rows.Count > 0 Then
                CmbObject.Rows(0).Selected = True
                CmbObject.Rows(0).Activated = True
            Else
                CmbObject.Value = Nothing
                CmbObject.Text = ""
            End If
        End If
    End Sub

    Private Sub LinkCustomer_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkCustomer.LinkClicked
        ' The link caption serves as the state. Only these two exact captions switch the display
        ' column; any other caption leaves the combo unchanged.
        Select Case LinkCustomer.Text
            Case "Khách hàng"
                LinkCustomer.Text = "Mã khách"
                CmbObject.DisplayMember = "s_Object_ID"
            Case "Mã khách"
                LinkCustomer.Text = "Khách hàng"
                CmbObject.DisplayMember = "s_Name"
        End Select
    End Sub

    Private Sub btnFinCustomer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFinCustomer.Click

        Dim sFilterGroupObject As String = ""
        If cboObjectGroup.Value IsNot Nothing Then  'cbo Ko Bind Nen no bang Null
            sFilterGroupObject = cboObjectGroup.Value     ' cbo.SelectedValue  Bang Nothing NEN BUG
        End If
        Dim frm As New FrmObject
        frm.tbManager.Visible = False
        ' The customer picker is opened limited to the current group. A non-empty return is the
        ' chosen customer's s_ID.
        Dim sID As String = frm.ShowDialog(True, 1, sFilterGroupObject, False)
        If sID <> "" Then
            ' Loads the customers if none are loaded yet, so the lookup below has a table to
            ' search.
            If CmbObject.DataSource Is Nothing Then
                If cboObjectGroup.Value Is Nothing Then
                    LoadObject("")
                Else
                    LoadObject(cboObjectGroup.Value)
                End If
            End If
            Dim dt As DataTable = CmbObject.DataSource
            If dt IsNot Nothing Then
                Dim rows() = dt.Select("s_ID='" & sID & "'")
                ' A customer missing from the loaded list, such as one from another group,
                ' triggers a reload of all customers before the value is set.
                If rows.Length = 0 Then  'search theo code nhanh
                    LoadObject("")
                End If
                CmbObject.Value = sID
            End If
        End If
    End Sub

    Private Sub LinkNhomKH_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkNhomKH.LinkClicked
        Select Case LinkNhomKH.Text
            Case "Nhóm KH"
                LinkNhomKH.Text = "Mã nhóm"
                cboObjectGroup.DisplayMember = "s_ObjectGroup_ID"
            Case "Mã nhóm"
                LinkNhomKH.Text = "Nhóm KH"
                cboObjectGroup.DisplayMember = "s_Name"
        End Select
    End Sub

    Private Sub btnFinGroupCus_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFinGroupCus.Click
        Dim cls As New BObjectGroups
        Dim dt As DataTable = cboObjectGroup.DataSource

        ' Does nothing when the group combo has no rows.
        If cboObjectGroup.Rows.Count = 0 Then Return

        Dim frm As New FrmObjectGroup
        frm.tbManager.Visible = False
        Dim sID As String = frm.ShowDialog(True)

        ' Text that matches no list item is cleared before the dialog's result is applied.
        If cboObjectGroup.IsItemInList Then
        Else
            cboObjectGroup.Value = ""
        End If

        If sID <> "" Then 'Nap lai combo
            ' A group missing from the list forces a fresh list from BObjectGroups.getList. A
            ' leading row with blank s_ID and m_SelectAll captions is inserted at index 0 before
            ' rebinding, and the returned ID is then selected.
            Dim rows() As DataRow = cboObjectGroup.DataSource.Select("s_ID='" & sID.Replace("'", "''") & "'")
            If rows.Length = 0 Then
                dt = cls.getList
                If Not IsNothing(dt) Then
                    Dim r As DataRow = dt.NewRow
                    r("s_ID") = ""
                    r("s_ObjectGroup_ID") = m_SelectAll
                    r("s_Name") = m_SelectAll
                    dt.Rows.InsertAt(r, 0)
                End If
                cboObjectGroup.DataSource = dt
            End If
            cboObjectGroup.Value = sID
        End If
        cboObjectGroup.Focus()
    End Sub

    Private Sub LinkProduct_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkProduct.LinkClicked
        ' Only works while a single product can be picked, i.e. when chAll is unchecked.
        If Not cmbProduct.Enabled Then Return
        Select Case LinkProduct.Text
            Case "Hàng hóa"
                LinkProduct.Text = "Mã hàng"
                cmbProduct.DisplayMember = "s_Product_ID"
            Case "Mã hàng"
                LinkProduct.Text = "Hàng hóa"
                cmbProduct.DisplayMember = "s_Name"
        End Select
    End Sub

    Private Sub btnFinProduct_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFinProduct.Click
        ' No lookup when all products are included.
        If chAll.Checked Then Return
        Dim frm As New FrmProduct
        frm.tbManager.Visible = False
        Dim sID As String = frm.ShowForm(True, "")
        If sID <> "" Then
            If cmbProduct.DataSource Is Nothing Then
                LoadProduct()
            End If

            Dim dt As DataTable = cmbProduct.DataSource
            ' A product not in the bound list causes LoadProduct to rebuild it before the value is
            ' set; quotes in the ID are doubled for the Select expression.
            Dim rows() As DataRow = dt.Select("s_ID='" & sID.Replace("'", "''") & "'")
            If rows.Length > 0 Then
                cmbProduct.Value = sID
            Else
                LoadProduct()
                cmbProduct.Value = sID
            End If
        End If
    End Sub

    Private Sub LinkNhomHang_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkNhomHang.LinkClicked
        ' Only works while the product group combo is enabled.
        If Not cmbGroup.Enabled Then Return
        Select Case LinkNhomHang.Text
            Case "Nhóm hàng"
                LinkNhomHang.Text = "Mã nhóm"
                cmbGroup.DisplayMember = "s_ProductGroup_ID"
            Case "Mã nhóm"
                LinkNhomHang.Text = "Nhóm hàng"
                cmbGroup.DisplayMember = "s_Name"
        End Select
    End Sub

    Private Sub btnFinNhomHang_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFinNhomHang.Click
        ' Same flow as btnFinGroupCus_Click, for product groups: clear unmatched text, rebuild the
        ' list with a leading m_SelectAll row when the returned ID is missing, then select it.
        Dim cls As New BProductGroup
        Dim dt As DataTable = cmbGroup.DataSource

        If cmbGroup.Rows.Count = 0 Then Return

        Dim frm As New FrmProductGroup
        frm.tbManager.Visible = False
        Dim sID As String = frm.ShowDialog(True)

        If cmbGroup.IsItemInList Then
        Else
            cmbGroup.Value = ""
        End If

        If sID <> "" Then 'Nap lai combo
            Dim rows() As DataRow = cmbGroup.DataSource.Select("s_ID='" & sID.Replace("'", "''") & "'")
            If rows.Length = 0 Then
                dt = cls.getList
                If Not IsNothing(dt) Then
                    Dim r As DataRow = dt.NewRow
                    r("s_ID") = ""
                    r("s_ProductGroup_ID") = m_SelectAll
                    r("s_Name") = m_SelectAll
                    dt.Rows.InsertAt(r, 0)
                End If
                cmbGroup.DataSource = dt
            End If
            cmbGroup.Value = sID
        End If
        cmbGroup.Focus()
    End Sub

    Private Sub cboEmp_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboEmp.AfterCloseUp
        FilterOwnerCombo_CloseUp(cboEmp, "")
    End Sub

    Private Sub cboEmp_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboEmp.InitializeLayout
        ' Hides every column, then shows only the employee code and name and autosizes those two.
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Employee_ID").Hidden = False
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_Employee_ID").PerformAutoResize(4)
        e.Layout.Bands(0).Columns("s_Name").PerformAutoResize(4)
    End Sub

    Private Sub cboEmp_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboEmp.KeyUp
        Dim _cbo As Infragistics.Win.UltraWinGrid.UltraCombo = CType(sender, Infragistics.Win.UltraWinGrid.UltraCombo)
        ' Enter moves on to the product group combo. Other keys reopen the list and refilter it
        ' with no parent filter. Arrow keys leave the list alone.
        If (e.KeyCode = Windows.Forms.Keys.Enter) Then 'CBO BOT RA
            cmbGroup.Focus()
        Else
            If Not cboEmp.IsDroppedDown Then 'dang thu hep
                cboEmp.ToggleDropdown()
            End If

            Select Case e.KeyCode
                Case Keys.Back, Keys.Delete
                    FilterOwnerCombo(_cbo, "")
                Case Keys.Escape
                    cboEmp.Text = ""
                    FilterOwnerCombo(_cbo, "")
                Case Keys.Left, Keys.Up, Keys.Right, Keys.Down
                Case Else
                    FilterOwnerCombo(_cbo, "")
            End Select
        End If
    End Sub

    Private Sub cboEmp_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboEmp.Validated
        ' Empty text is accepted. Text matching no employee warns the user and returns focus.
        If cboEmp.SelectedRow Is Nothing And cboEmp.Text.Trim <> "" Then
            MessageBox.Show("Nhân viên " & My.Resources.ResBMS.Info, "TorbeVia", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            cboEmp.Focus()
        Else
        End If
    End Sub

    Private Sub lnkEmp_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkEmp.LinkClicked
        ' Clicking toggles the employee combo between the code column and the name column and
        ' swaps the link caption; any other caption does nothing.
        Select Case lnkEmp.Text
            Case "Mã nhân viên"
                lnkEmp.Text = "Tên nhân viên"
                cboEmp.DisplayMember = "s_Employee_ID"
            Case "Tên nhân viên"
                lnkEmp.Text = "Mã nhân viên"
                cboEmp.DisplayMember = "s_Name"
        End Select
    End Sub

    Private Sub cboType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboType.SelectedIndexChanged
        ' Only report 1024 ties the employee filter to cboType: the second entry enables it and
        ' every other entry disables it. For other reports the employee controls are left as they
        ' are.
        If (lstFunc.SelectedValue = 1024) Then     'Check list BG, DV
            If cboType.SelectedIndex = 1 Then
                lnkEmp.Enabled = True
                cboEmp.Enabled = True
            Else
                lnkEmp.Enabled = False
                cboEmp.Enabled = False
            End If
        End If
    End Sub
End Class
