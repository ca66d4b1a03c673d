' Handles the combo boxes, report list and buttons of the import report form. It builds row-filter
' strings for the object and product drop-downs and sets which grid columns those drop-downs show.
' It also enables or hides filter controls depending on which report is selected in lstFunc.
' Typing in a combo opens its list and re-filters it through FilterOwnerCombo, and the Validated
' handlers reject text that matches no row. Choosing a product loads its units, changing the
' product group reloads products, and selecting a report loads its sample image and may reload
' objects. The refresh button, the print button and activating the list all end in ViewData.
Imports TorbeVia.Ulti
Imports TorbeVia.TransHQ
Imports System.Data.SqlClient
#Region " Imports System "
Imports System.Data
Imports Microsoft.VisualBasic
Imports System.Math
Imports System.IO
#End Region

#Region " Imports Infragistics "
Imports Infragistics.Win
Imports Infragistics.Shared
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinExplorerBar
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinStatusBar
#End Region

#Region " Imports Crystal Reports "
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
#End Region

Partial Public Class frmReportOfImport
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' When the from-date picker is disabled, only the to-date matters, so the check is skipped and
    ''' True is returned. Otherwise DateDiff counts whole days from froDate to toDate. From the 10th
    ''' to the 8th gives -2, which shows a message, focuses toDate and returns False. Equal dates
    ''' give 0 and pass.
    ''' </summary>
    Private Function CheckValidToDate(ByVal froDate As System.Windows.Forms.DateTimePicker, ByVal toDate As System.Windows.Forms.DateTimePicker) As Boolean
        If froDate.Enabled = False Then Return True
        Dim i As Integer = DateDiff(DateInterval.Day, froDate.Value, toDate.Value)
        If i < 0 Then
            ShowMsgMultiLang("Chọn đến ngày không hợp lệ!", 235)
            toDate.Focus()
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Builds the row filter for the object combo. A non-empty object group gives a base of valid
    ''' rows in that group, with single quotes in the ID doubled. An empty or missing group leaves
    ''' the base empty. The selected report then adds an s_ID condition, and a non-empty result is
    ''' wrapped in parentheses.
    ''' </summary>
    Private Function getFilterGroupObject() As String
        Dim sret As String = "b_valid='true'"
        If Not cboObjectGroup.Value Is Nothing Then
            If cboObjectGroup.Value <> "" Then
                sret &= " and s_ObjectGroup_ID='" & cboObjectGroup.Value.ToString.Replace("'", "''") & "'"
            Else
                sret = ""
            End If
        Else
            sret = ""
        End If
        ' Worked example with group "A": report 1051 gives "(b_valid='true' and
        ' s_ObjectGroup_ID='A' and s_ID<>'')". Any other report gives "(b_valid='true' and
        ' s_ObjectGroup_ID='A' or s_ID='')", so rows with an empty s_ID also pass. With no group,
        ' another report gives "(1=1 or s_ID='' )", which matches every row.
        Dim vModID = lstFunc.SelectedValue
        If vModID = 1051 Then ' bc doi tra hang
            If sret <> "" Then
                sret &= " and s_ID<>''"
            Else
                sret = "s_ID<>''"
            End If
        Else
            If sret <> "" Then
                sret &= " or s_ID=''"
            Else
                sret = "1=1 or s_ID='' "
            End If
        End If
        If sret <> "" Then
            sret = "(" & sret & ")"
        End If
        Return sret
    End Function

    ''' <summary>
    ''' Unlike getFilterGroupObject, this keeps its numeric-flag base condition when no group is
    ''' chosen, so it never returns an empty string.
    ''' </summary>
    Private Function getFilterGroupObject_old() As String
        Dim sret As String = "b_valid=1 and b_Supplier=1"
        If Not cboObjectGroup.Value Is Nothing Then
            If cboObjectGroup.Value <> "" Then
                sret &= " and s_ObjectGroup_ID='" & cboObjectGroup.Value.ToString.Replace("'", "''") & "'"
            Else
                sret &= ""
            End If
        Else
            sret &= ""
        End If
        Return sret
    End Function


    ''' <summary>
    ''' Filters products to visible ones of the chosen product group, doubling quotes in the group
    ''' ID. When no group is selected, or its value is empty, it returns an empty string.
    ''' </summary>
    Private Function getFilterGroupProduct() As String
        Dim sret As String = "b_Visible='true'"
        If Not cmbGroup.Value Is Nothing Then
            If cmbGroup.Value <> "" Then
                sret &= " and s_ProductGroupID='" & cmbGroup.Value.ToString.Replace("'", "''") & "'"
            Else
                sret = ""
            End If
        Else
            sret = ""
        End If
        Return sret
    End Function


    ''' <summary>
    ''' Re-applies the product-group filter when the product list closes, so the list keeps matching
    ''' the current group.
    ''' </summary>
    Private Sub cmbProduct_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbProduct.AfterCloseUp
        FilterOwnerCombo_CloseUp(cmbProduct, getFilterGroupProduct())
    End Sub

    ''' <summary>
    ''' Once fcboProduct is True, later layout events return at once, so this column setup is
    ''' applied a single time. All columns are hidden, then only ID and name are shown.
    ''' AutoFitStyle.None keeps the fixed widths from being stretched.
    ''' </summary>
    Private Sub cmbProduct_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbProduct.InitializeLayout
        If fcboProduct Then Exit Sub
        fcboProduct = True

        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.AutoFitStyle = AutoFitStyle.None
        e.Layout.Bands(0).Columns("s_Product_ID").Hidden = False
        e.Layout.Bands(0).Columns("s_Name").Hidden = False

        e.Layout.Bands(0).Columns("s_Product_ID").Width = 150
        e.Layout.Bands(0).Columns("s_Name").Width = 300


    End Sub

    ''' <summary>
    ''' Same close-up handling for the object list, using the report-dependent filter from
    ''' getFilterGroupObject.
    ''' </summary>
    Private Sub CmbObject_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbObject.AfterCloseUp
        FilterOwnerCombo_CloseUp(CmbObject, getFilterGroupObject())
    End Sub

    ''' <summary>
    ''' Handles CmbObject's layout, whatever its name says. It has no once-only flag, so the column
    ''' setup is reapplied every time the layout initialises.
    ''' </summary>
    Private Sub cmbStore_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles CmbObject.InitializeLayout
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next

        e.Layout.AutoFitStyle = AutoFitStyle.None
        e.Layout.Bands(0).Columns("s_Object_ID").Hidden = False
        e.Layout.Bands(0).Columns("s_Name").Hidden = False

        e.Layout.Bands(0).Columns("s_Object_ID").Width = 150
        e.Layout.Bands(0).Columns("s_Name").Width = 300


    End Sub

    ''' <summary>
    ''' Product groups are not narrowed by any other choice, so an empty filter is passed.
    ''' </summary>
    Private Sub cmbGroup_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbGroup.AfterCloseUp
        FilterOwnerCombo_CloseUp(cmbGroup, "")
    End Sub

    ''' <summary>
    ''' Only the group ID and name stay visible, each auto-sized by PerformAutoResize.
    ''' </summary>
    Private Sub cmbGroup_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbGroup.InitializeLayout
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_ProductGroup_ID").Hidden = False
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_ProductGroup_ID").PerformAutoResize(4)
        e.Layout.Bands(0).Columns("s_Name").PerformAutoResize(4)
    End Sub

    ''' <summary>
    ''' Enter moves on to the product combo. Any other key opens the list if it is closed. Escape
    ''' clears the text before filtering. Arrow keys leave the list untouched so the user can move
    ''' through rows, and every remaining key re-filters with no extra condition.
    ''' </summary>
    Private Sub cmbGroup_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbGroup.KeyUp
        Dim cbo As UltraCombo = CType(sender, UltraCombo)
        If e.KeyCode = Keys.Enter Then
            cmbProduct.Focus()
        Else
            If Not cmbGroup.IsDroppedDown Then cmbGroup.ToggleDropdown()
            Select Case e.KeyCode
                Case Keys.Delete, Keys.Back
                    FilterOwnerCombo(cbo, "")
                Case Keys.Escape
                    cmbGroup.Text = ""
                    FilterOwnerCombo(cbo, "")
                Case Keys.Left, Keys.Up, Keys.Right, Keys.Down   ' do nothing
                Case Else
                    FilterOwnerCombo(cbo, "")
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Leaving the combo with text that matches no row shows a message and returns focus, so an
    ''' unknown group cannot stay typed in. Empty or all-space text is accepted. i is an Integer
    ''' used as a flag, where nonzero means invalid.
    ''' </summary>
    Private Sub cmbGroup_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbGroup.Validated
        Dim i As Integer = 0
        If cmbGroup.SelectedRow Is Nothing AndAlso Trim(cmbGroup.Text) <> "" Then
            i = 1
        End If
        If i Then
            ShowMsgMultiLang("Nhóm hàng không tồn tại.", 1288)
            cmbGroup.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Products are loaded on first entry only when no list is bound yet.
    ''' </summary>
    Private Sub cmbProduct_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbProduct.Enter
        If cmbProduct.DataSource Is Nothing Then
            LoadProduct()
        End If
    End Sub



    ''' <summary>
    ''' Returns early while fPageLoad is False or while cmbGroup has no data bound, so setting up
    ''' the form does not trigger product reloads. Otherwise it stores a value in
    ''' GroupReportOfImport and reloads products for the new group.
    ''' </summary>
    Private Sub cmbGroup_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbGroup.ValueChanged
        Dim i As Integer = 0
        If Not fPageLoad Then i = 1
        If cmbGroup.DataSource Is Nothing Then i = 1
        If i Then Exit Sub
        If Not cmbGroup.Value Is Nothing Then My.Settings.GroupReportOfImport = cboObjectGroup.Value
        LoadProduct()
    End Sub

    ''' <summary>
    ''' fcboUnit makes this run once. Column headers are shown and only unit, exchange factor and
    ''' main flag stay visible. The factor is right-aligned and the flag centred.
    ''' </summary>
    Private Sub cmbUnitExt_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbUnitExt.InitializeLayout
        If fcboUnit Then Exit Sub
        fcboUnit = True
        e.Layout.Bands(0).ColHeadersVisible = True
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next

        e.Layout.Bands(0).Columns("s_Unit").Hidden = False
        e.Layout.Bands(0).Columns("s_Unit").Header.Caption = "ĐVT"

        e.Layout.Bands(0).Columns("Exchange").Hidden = False
        e.Layout.Bands(0).Columns("Exchange").Header.Caption = "Qui đổi"
        e.Layout.Bands(0).Columns("Exchange").CellAppearance.TextHAlign = HAlign.Right

        e.Layout.Bands(0).Columns("isMain").Hidden = False
        e.Layout.Bands(0).Columns("isMain").Header.Caption = "Chính"
        e.Layout.Bands(0).Columns("isMain").CellAppearance.TextHAlign = HAlign.Center

    End Sub


    ''' <summary>
    ''' Enter jumps to the print button. Other keys behave as in cmbGroup_KeyUp, but filtering uses
    ''' getFilterGroupProduct, so only visible products of the chosen group are listed.
    ''' </summary>
    Private Sub cmbProduct_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbProduct.KeyUp
        Dim cbo As UltraCombo = CType(sender, UltraCombo)
        If e.KeyCode = Keys.Enter Then
            bntPrint.Focus()
        Else
            If Not cmbProduct.IsDroppedDown Then cmbProduct.ToggleDropdown()
            Select Case e.KeyCode
                Case Keys.Delete, Keys.Back
                    FilterOwnerCombo(cbo, getFilterGroupProduct())
                Case Keys.Escape
                    cmbProduct.Text = ""
                    FilterOwnerCombo(cbo, getFilterGroupProduct())
                Case Keys.Left, Keys.Up, Keys.Right, Keys.Down   ' do nothing
                Case Else
                    FilterOwnerCombo(cbo, getFilterGroupProduct())
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Same rule as cmbGroup_Validated: typed text with no matching row is refused and focus
    ''' returns.
    ''' </summary>
    Private Sub cmbProduct_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbProduct.Validated
        Dim i As Integer = 0
        If cmbProduct.SelectedRow Is Nothing AndAlso Trim(cmbProduct.Text) <> "" Then
            i = 1
        End If
        If i Then
            ShowMsgMultiLang("Hàng hóa không tồn tại.", 813)
            cmbProduct.Focus()
        End If
    End Sub



    ''' <summary>
    ''' A cleared combo gives Nothing and returns early, so LoadUnit never receives Nothing from
    ''' here. Otherwise the product value goes into GroupReportOfImport, the same setting the group
    ''' handler writes, and that product's units are loaded.
    ''' </summary>
    Private Sub cmbProduct_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbProduct.ValueChanged
        If cmbProduct.Value Is Nothing Then Exit Sub
        My.Settings.GroupReportOfImport = cmbProduct.Value
        LoadUnit(cmbProduct.Value)
    End Sub


    ''' <summary>
    ''' This has no Handles clause, so it runs only if wired with AddHandler or called directly. It
    ''' leaves only IDKH_s and s_Name visible.
    ''' </summary>
    Private Sub cmbPayMent_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs)
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("IDKH_s").Hidden = False
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
    End Sub

#Region " Report"
    ''' <summary>
    ''' Double-click takes the same ViewData(False) path as the print button, while Enter in the
    ''' list takes the ViewData(True) path of the refresh button.
    ''' </summary>
    Private Sub lstFunc_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstFunc.DoubleClick
        ViewData(False)
    End Sub
    Private Sub lstFunc_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lstFunc.KeyUp
        If e.KeyCode = Keys.Enter Then ViewData(True)
    End Sub

    ''' <summary>
    ''' The whole file is read into memory and the image is built from a MemoryStream, so the file
    ''' can be closed straight away. The MemoryStream is left open because GDI+ needs the source
    ''' stream to stay open for as long as the Image is used.
    ''' </summary>
    Private Sub toImage(ByVal pic As UltraPictureBox, ByVal sPath As String)
        Dim fs As New FileStream(sPath, FileMode.Open)
        Dim btImg(fs.Length) As Byte
        fs.Read(btImg, 0, fs.Length)
        fs.Close()
        Dim ms As MemoryStream
        ms = New MemoryStream(btImg)
        pic.Appearance.ImageBackground = Image.FromStream(ms)
    End Sub

    ''' <summary>
    ''' Resets the controls to a base state, then opens only what the chosen report uses. The order
    ''' matters. Product controls are disabled first, and the object list's row filter is cleared.
    ''' The sample image is then loaded and the object filter applied. The report-specific Select
    ''' Case follows, and objects are reloaded last if IsAll must change.
    ''' </summary>
    Private Sub lstFunc_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstFunc.SelectedIndexChanged
        If lstFunc.SelectedValue Is Nothing Then Exit Sub
        cboType.Visible = False
        cmbGroup.Enabled = False
        cbobranch.Enabled = False
        LinkGroupProduct.Enabled = False
        LinkProduct.Enabled = False
        cmbProduct.Enabled = False
        cmbUnit.Enabled = False
        cmbUnitExt.Enabled = False
        chAll.Enabled = False
        bntSelectOptPro.Enabled = False
        bntRefresh.Enabled = True
        chFinish.Visible = False
        chLack.Visible = False
        ' Clearing DefaultView.RowFilter drops whatever the user typed for the previous report
        ' before the new filter is applied.
        Dim dt As DataTable = CmbObject.DataSource
        If Not dt Is Nothing Then dt.DefaultView.RowFilter = Nothing

        Groupboxdk.Enabled = True
        btnMultiObject.Enabled = True

        pic1.Image = Nothing
        pic1.Appearance.ImageBackground = Nothing
        ' Report 0 has no stored image. Both image properties were cleared above, so undecodable
        ' bytes are swallowed and leave the picture empty. On success the stored picture becomes
        ' the background, with My.Resources.Vidu drawn over it.
        If lstFunc.SelectedValue <> 0 Then
            Dim data() As Byte = cls.LoadImageReport(lstFunc.SelectedValue)
            If Not data Is Nothing Then
                Try
                    Dim memStream As New MemoryStream(data)
                    Dim bmpimage As Image = Image.FromStream(memStream)

                    memStream = Nothing
                    pic1.Appearance.ImageBackground = bmpimage
                    pic1.Appearance.ImageHAlign = HAlign.Center
                    pic1.Appearance.ImageVAlign = VAlign.Middle
                    pic1.Image = My.Resources.Vidu
                    pic1.AutoSize = True
                Catch ex As Exception
                End Try
            End If
        End If

        Label7.Visible = False
        Label8.Visible = False
        cmbComp.Visible = False
        txtnDay.Visible = False
        ' When f_XemTrongNgay is set, dtFrom's enabled state is left alone here. Otherwise dtFrom
        ' is enabled, and reports 1053 and 1057 disable it again below, which makes
        ' CheckValidToDate skip its day check.
        If Not f_XemTrongNgay Then dtFrom.Enabled = True

        FilterObjectNew(CmbObject, getFilterGroupObject)

        lbStat.Visible = False
        cboStat.Visible = False
        ' The branch selector follows m_MultiBranch, and several reports below hide it again.
        lbCN.Visible = m_MultiBranch
        cboCN.Visible = m_MultiBranch
        chDefault.Visible = False
        chDeposit.Visible = False

        ' Each case only changes the base state set above. Reports 1054, 1055 and 2030 open the
        ' product, group, unit and branch filters, but the product combo stays disabled while
        ' chAll is checked.
        Select Case lstFunc.SelectedValue
            Case 0, 1061 ' so du dai ly
                Groupboxdk.Enabled = False
                bntRefresh.Enabled = False
                lbCN.Visible = False
                cboCN.Visible = False
            Case 1051 ' doi tra hang
                btnMultiObject.Enabled = False
                cboCN.Visible = False
                lbCN.Visible = False
                chDeposit.Visible = True
            Case 1052 'tra tien: thanh toan truoc
                cboCN.Visible = False
                lbCN.Visible = False
                chDeposit.Visible = True
            Case 1053 'bao co chi tiet giao dich
                If Not f_XemTrongNgay Then dtFrom.Enabled = False
                cboCN.Visible = False
                lbCN.Visible = False
            Case 1054, 1055, 2030
                chDefault.Visible = True
                LinkGroupProduct.Enabled = True
                LinkProduct.Enabled = True
                cbobranch.Enabled = True
                cmbGroup.Enabled = True
                If Not chAll.Checked Then cmbProduct.Enabled = True
                cmbUnit.Enabled = True
                cmbUnitExt.Enabled = True
                chAll.Enabled = True
                bntSelectOptPro.Enabled = True
            Case 1056
                'ko
            Case 1057 ' Cong no nha cung cap
                Label7.Visible = True
                Label8.Visible = True
                cmbComp.Visible = True
                txtnDay.Visible = True
                If Not f_XemTrongNgay Then dtFrom.Enabled = False
            Case 1058, 1059 ' phieu nhap  ? phieu xuat trong ngay
            Case 1060
                cboCN.Visible = False
                lbCN.Visible = False
            Case 1062 ' bao hang ton kho
                btnMultiObject.Enabled = False
                chFinish.Visible = True
                chLack.Visible = True
                cboCN.Visible = False
                lbCN.Visible = False
            Case 1063
                btnMultiObject.Enabled = False
                cboCN.Visible = False
                lbCN.Visible = False
            Case 1064
                lbStat.Visible = True
                cboStat.Visible = True
            Case 2040
                cboType.Visible = True
                cboType.SelectedIndex = 0
                btnMultiObject.Visible = True
                cboCN.Visible = False
                lbCN.Visible = False
            Case Else
        End Select
        ' Reports 1051, 1062 and 1063 use the restricted object list (IsAll False), and every
        ' other report uses the full one. LoadObject runs only when IsAll actually flips. Going
        ' from 1054 to 1062 turns IsAll from True to False and reloads, while going from 1062 to
        ' 1063 keeps the current list.
        If lstFunc.SelectedValue = 1051 Or lstFunc.SelectedValue = 1062 Or lstFunc.SelectedValue = 1063 Then
            If IsAll Then
                IsAll = False
                LoadObject(CStr(cboObjectGroup.Value), IsAll)
            End If
        Else
            If Not IsAll Then
                IsAll = True
                LoadObject(CStr(cboObjectGroup.Value), IsAll)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Checking chAll disables product selection. Unless chDefault is checked, exactly one unit
    ''' combo is shown: cmbUnitExt when a single product can be chosen, or cmbUnit when all products
    ''' are included. With chDefault checked, both are hidden.
    ''' </summary>
    Private Sub chAll_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chAll.CheckedChanged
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

    ''' <summary>
    ''' Unchecking chDefault makes both unit combos visible at once, until chAll_CheckedChanged
    ''' picks one again.
    ''' </summary>
    Private Sub chDefault_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chDefault.CheckedChanged
        cmbUnit.Visible = Not chDefault.Checked
        cmbUnitExt.Visible = Not chDefault.Checked
    End Sub

    ''' <summary>
    ''' Key presses go to clsu.TextBox_KeyPress for txtnDay, and a key whose character code is 0 is
    ''' marked handled. The lost-focus and change handlers also pass "0" to clsu.
    ''' </summary>
    Private Sub txtnDay_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtnDay.KeyPress
        clsu.TextBox_KeyPress(Asc(e.KeyChar), txtnDay)
        If Asc(e.KeyChar) = 0 Then e.Handled = True
    End Sub

    Private Sub txtnDay_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtnDay.LostFocus
        clsu.TextBox_LostFocus("0", txtnDay)
    End Sub

    Private Sub txtnDay_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtnDay.TextChanged
        clsu.TextBox_Change("0", txtnDay)
    End Sub


    ''' <summary>
    ''' Refresh and print differ only in the Boolean passed to ViewData.
    ''' </summary>
    Private Sub bntRefresh_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles bntRefresh.Click
        ViewData(True)
    End Sub

    Private Sub bntPrint_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles bntPrint.Click
        ViewData(False)
    End Sub
    ''' <summary>
    ''' Replaces the stored sample image for the selected report. It does nothing when no report or
    ''' report 0 is selected, or when the dialog is cancelled or the file is missing. The picture is
    ''' updated only after cls.UpdateImageReport reports success. Any exception is shown as a
    ''' message instead of being raised.
    ''' </summary>
    Private Sub lblPicvidu_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblPicvidu.LinkClicked
        Try
            If lstFunc.SelectedValue Is Nothing Then Exit Sub

            If lstFunc.SelectedValue = 0 Then Exit Sub

            Dim infile As System.IO.FileStream
            Dim fOpen As New OpenFileDialog

            'đưa giá trị vào tên file
            fOpen.Title = "Chọn file nội dung"
            fOpen.Filter = "Image Files(*.BMP;*.JPG;*.JPEG;*.JPE;*.JFIF;*.PNG)|*.BMP;*.JPG;*.JPEG;*.JPE;*.JFIF;*.PNG"
            fOpen.FilterIndex = 1
            fOpen.FileName = ""

            Dim dgKq As DialogResult
            dgKq = fOpen.ShowDialog
            If dgKq = Windows.Forms.DialogResult.Cancel Then Exit Sub

            Dim sFile As String

            sFile = fOpen.FileName
            If sFile = "" Then
                Exit Sub
            Else
                If Not System.IO.File.Exists(sFile) Then
                    Exit Sub
                End If
            End If

            ' FileShare.ReadWrite lets a file that another program holds open still be read.
            infile = New System.IO.FileStream(sFile, System.IO.FileMode.Open, System.IO.FileAccess.Read, System.IO.FileShare.ReadWrite)
            ' VB array bounds are inclusive, so an upper bound of Length - 1 gives exactly Length
            ' bytes. A 1000-byte file fills indices 0 to 999.
            Dim data(infile.Length - 1) As Byte ' mang chua noi dung anh!
            infile.Read(data, 0, infile.Length)


            infile.Close()
            If Not cls.UpdateImageReport(lstFunc.SelectedValue, data) Then
                ShowMsgMultiLang("Cập nhật hình bị lỗi !", 189)
            Else
                Dim ms As MemoryStream
                ms = New MemoryStream(data)
                ' Convert to Image()
                pic1.Appearance.ImageBackground = Image.FromStream(ms)

                ms = Nothing

            End If
        Catch ex As Exception
            ShowMsg(ex.Message, m_MsgCaption)
        End Try

    End Sub
#End Region


    ''' <summary>
    ''' Enter moves to cmbGroup when the current report enables product filters (1054, 1055 and
    ''' 2030), otherwise to print. Other keys open the list and re-filter it with the
    ''' report-dependent object filter.
    ''' </summary>
    Private Sub CmbObject_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbObject.KeyUp
        Dim cbo As UltraCombo = CType(sender, UltraCombo)
        If e.KeyCode = Keys.Enter Then
            If cmbGroup.Enabled Then
                cmbGroup.Focus()
            Else
                Me.bntPrint.Focus()
            End If
        Else
            If Not CmbObject.IsDroppedDown Then CmbObject.ToggleDropdown()
            Select Case e.KeyCode
                Case Keys.Delete, Keys.Back
                    FilterOwnerCombo(cbo, getFilterGroupObject())
                Case Keys.Escape
                    CmbObject.Text = ""
                    FilterOwnerCombo(cbo, getFilterGroupObject())
                Case Keys.Left, Keys.Up, Keys.Right, Keys.Down   ' do nothing
                Case Else
                    FilterOwnerCombo(cbo, getFilterGroupObject())
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Same unmatched-text rule as the other combos, but the message box is shown directly using
    ''' text from My.Resources.ResBMS.
    ''' </summary>
    Private Sub CmbObject_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbObject.Validated
        Dim i As Integer = 0
        If Me.CmbObject.SelectedRow Is Nothing AndAlso Trim(CmbObject.Text) <> "" Then
            i = 1
        End If
        If i Then
            MessageBox.Show("Nhà cung cấp " & My.Resources.ResBMS.Info, "TorbeVia", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            CmbObject.Focus()
        End If
    End Sub

End Class
