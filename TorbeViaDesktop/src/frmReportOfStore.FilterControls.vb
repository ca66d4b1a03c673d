' Configures the filter controls of the store report form: combo column layouts, code/name display
' toggles, multi-select option buttons, product lookup, stock-check period filtering, and
' attaching a picture or opening the report file for the function selected in lstFunc.
' lstFunc.SelectedValue is the shared key: the image upload, the file lookup and the stock-check
' filter all read it, and it only acts on 1002 and 1004 by specific number. The two option buttons
' and the two link labels keep their on/off state in their own Text, and the option buttons end by
' rerunning lstFunc_SelectedIndexChanged so the panel is rebuilt for the new choice.
Partial Public Class frmReportOfStore
    Inherits System.Windows.Forms.Form

#Region "***** SUMMARY - NOTE - HISTORY *****"
    'File Name: frmReportOfStore
#End Region

#Region "***** TEMPLATE CODE *****"

#End Region

#Region "NHAP XUAT CHI TIET"
    ''' <summary>
    ''' Hides every column first and then reveals only the code and name columns, so any column
    ''' added to the source stays hidden. Columns("IDKH_s") and Columns("s_Name") throw if the bound
    ''' table lacks them.
    ''' </summary>
    Private Sub cmbPayMent_InitializeLayout(ByVal sender As Object, _
ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbPayMent.InitializeLayout
        Dim i As Integer
        For i = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("IDKH_s").Hidden = False
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("IDKH_s").Width = 120
        e.Layout.Bands(0).Columns("s_Name").Width = 250

    End Sub

    ''' <summary>
    ''' Same layout as cmbPayMent, kept separate because it handles a second combo.
    ''' </summary>
    Private Sub cmbPaymentImport_InitializeLayout(ByVal sender As Object, _
ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbPaymentImport.InitializeLayout
        Dim i As Integer
        For i = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("IDKH_s").Hidden = False
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("IDKH_s").Width = 120
        e.Layout.Bands(0).Columns("s_Name").Width = 250
    End Sub
#End Region

#Region "BINH DO"
    Private Sub lblPicvidu_LinkClicked(ByVal sender As System.Object, _
    ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblPicvidu.LinkClicked
        Try
            ' A function must be selected; a null or 0 value means there is no report row to
            ' attach the picture to.
            If lstFunc.SelectedValue Is Nothing Then Exit Sub
            If lstFunc.SelectedValue = 0 Then Exit Sub

            Dim da As OpenFileDialog = New OpenFileDialog()
            da.Title = "Chọn file nội dung"
            da.Filter = "Image Files(*.BMP;*.JPG;*.JPEG;*.JPE;*.JFIF;*.PNG)|*.BMP;*.JPG;*.JPEG;*.JPE;*.JFIF;*.PNG"
            da.FilterIndex = 1
            da.FileName = ""
            Dim dlgIf As DialogResult = da.ShowDialog
            ' Cancel or an empty or missing path ends the handler before anything is read or
            ' stored.
            If dlgIf = Windows.Forms.DialogResult.Cancel Then Exit Sub
            Dim PH As String = da.FileName
            If PH = "" Then Exit Sub
            If Not System.IO.File.Exists(PH) Then Exit Sub
            'Doc file nhi phan
            Dim fs As System.IO.FileStream
            fs = New System.IO.FileStream(PH, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite)
            ' VB array bounds are upper bounds, so a 1000 byte file gives b(999), exactly 1000
            ' elements; an empty file gives a zero-length array.
            Dim b(fs.Length - 1) As Byte
            fs.Read(b, 0, CInt(fs.Length))
            fs.Close()
            'Update du ieu
            If Not cls.UpdateImageReport(CStr(lstFunc.SelectedValue), b) Then
                ShowMsgMultiLang("Cập nhật hình bị lỗi !", 189)
                Exit Sub
            End If
            'Load anh vao
            Dim ms As IO.MemoryStream = New IO.MemoryStream(b)
            pic1.Appearance.ImageBackground = Image.FromStream(ms)
            ms = Nothing
        Catch ex As Exception
            ShowMsg(ex.Message, m_MsgCaption)
        End Try
    End Sub

    ''' <summary>
    ''' Only the date column is visible, shown as day/month/year, for example 05/03/2024, and
    ''' autosized.
    ''' </summary>
    Private Sub cmbkykiem_InitializeLayout(ByVal sender As Object, _
  ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbkykiem.InitializeLayout
        Dim i As Integer
        For i = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("dt_DayMonth").Hidden = False
        e.Layout.Bands(0).Columns("dt_DayMonth").Format = "dd/MM/yyyy"
        cmbkykiem.DisplayLayout.Bands(0).Columns("dt_DayMonth").PerformAutoResize(4)


        cmbkykiem.DisplayLayout.Bands(0).Columns("s_Note").PerformAutoResize(4)

    End Sub

    Private Sub lblOpenfile_LinkClicked(ByVal sender As System.Object, _
  ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblOpenfile.LinkClicked
        Try
            ' Needs a bound list and a non-zero selection, because the path comes from the list's
            ' own DataTable.
            If lstFunc.DataSource Is Nothing Then Exit Sub
            If lstFunc.SelectedValue = 0 Then Exit Sub
            Dim strPath As String = ""
            Dim dt As DataTable = lstFunc.DataSource
            ' Finds the row whose ID equals the selected value; with no match strPath stays empty,
            ' and a null PathFile also gives an empty string through IsNull.
            Dim dr() As DataRow = dt.Select("ID=" & lstFunc.SelectedValue)
            If dr.Length > 0 Then
                strPath = IsNull(dr(0)("PathFile"), "")
            End If
            ' For function 1002 with the second form choice, the path is lowercased and ".rpt"
            ' becomes "_2.rpt", so "\Reports\Stock.rpt" turns into "\reports\stock_2.rpt".
            If lstFunc.SelectedValue = 1002 Then
                If cboForm.SelectedIndex = 1 Then
                    strPath = strPath.ToLower.Replace(".rpt", "_2.rpt")
                End If
            End If
            ' PathFile is appended straight to the startup folder with no separator added, so it
            ' has to start with one. Any failure, including a missing file, shows the localized
            ' error instead of throwing.
            Process.Start(Application.StartupPath & strPath)
        Catch ex As Exception
            ShowMsgMultiLang("Lỗi khi mở file report !", 192)
        End Try
    End Sub
#End Region

#Region "HIEU TOOL"

    Private Sub LinkGroupProduct_LinkClicked(ByVal sender As System.Object, _
    ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkGroupProduct.LinkClicked
        ' A disabled combo keeps its current display. The link text acts as the state: each click
        ' swaps both the caption and the DisplayMember between group code and group name, and any
        ' other caption does nothing.
        If cmbGroup.Enabled = False Then
            'Enabled la False
        Else
            Select Case LinkGroupProduct.Text
                Case "Nhóm hàng"
                    LinkGroupProduct.Text = "Mã nhóm"
                    cmbGroup.DisplayMember = "s_ProductGroup_ID"
                Case "Mã nhóm"
                    LinkGroupProduct.Text = "Nhóm hàng"
                    cmbGroup.DisplayMember = "s_Name"
            End Select
        End If
    End Sub

    Private Sub btnFinGroupPro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFinGroupPro.Click
        ' The button text acts as the state: "..." means no group option is set. A confirmed
        ' dialog sets both the form flag and cls.IsGroupOption and shows "XXX", while a cancelled
        ' dialog changes nothing. Clicking while "XXX" clears both flags.
        If btnFinGroupPro.Text = "..." Then
            Dim frm As New frmSelectGroupOption
            Dim isOK As Boolean = frm.ShowForm()
            If isOK = True Then
                IsOptionGroup = isOK
                btnFinGroupPro.Text = "XXX"
                Me.cls.IsGroupOption = True
            End If
        Else
            Me.cls.IsGroupOption = False
            btnFinGroupPro.Text = "..."
            IsOptionGroup = False
        End If
        ' Runs in every case, so the report panel is rebuilt from the current option state even
        ' after a cancelled dialog.
        lstFunc_SelectedIndexChanged(Me.lstFunc, New System.EventArgs)
    End Sub

    ''' <summary>
    ''' Same toggle as LinkGroupProduct, between product code and product name.
    ''' </summary>
    Private Sub LinkProduct_LinkClicked(ByVal sender As System.Object, _
    ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkProduct.LinkClicked
        If cmbProduct.Enabled = False Then
            'Enabled la False
        Else
            Select Case LinkProduct.Text
                Case "Hàng hóa"
                    LinkProduct.Text = "Mã hàng"
                    cmbProduct.DisplayMember = "s_Product_ID"
                Case "Mã hàng"
                    LinkProduct.Text = "Hàng hóa"
                    cmbProduct.DisplayMember = "s_Name"
            End Select
        End If
    End Sub

    Private Sub btnFinProduct_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFinProduct.Click
        Dim frmPro As New FrmProduct
        frmPro.tbManager.Visible = False
        ' The product form opens with its toolbar hidden and limited to the current group; an
        ' empty return means nothing was chosen.
        Dim IDNew As String = frmPro.ShowForm(True, CStr(cmbGroup.Value))
        If IDNew <> "" Then
            ' A returned ID that is not in the list means a product was just created, so the list
            ' is reloaded before it is selected.
            If cmbProduct.DataSource Is Nothing Then LoadProduct()
            Dim dt As DataTable = cmbProduct.DataSource
            ' Single quotes are doubled so an ID such as O'Brien gives the valid filter
            ' s_ID='O''Brien'.
            Dim drS() As DataRow = dt.Select("s_ID='" & IDNew.Replace("'", "''") & "'")
            If drS.Length > 0 Then
                cmbProduct.Value = IDNew
            Else
                LoadProduct()
                cmbProduct.Value = IDNew
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same on/off pattern as btnFinGroupPro, driving IsOptionStore and cls.IsStoreSelectOption for
    ''' choosing several stores.
    ''' </summary>
    Private Sub bntMultiStore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntMultiStore.Click
        If bntMultiStore.Text = "..." Then
            Dim frm As New frmOptionSelectStore
            Dim isOK As Boolean = frm.ShowForm()
            If isOK = True Then
                IsOptionStore = isOK
                bntMultiStore.Text = "XXX"
                Me.cls.IsStoreSelectOption = True
            End If
        Else
            Me.cls.IsStoreSelectOption = False
            bntMultiStore.Text = "..."
            IsOptionStore = False
        End If
        lstFunc_SelectedIndexChanged(Me.lstFunc, New System.EventArgs)
    End Sub

    Private Sub FilterKiemKho()
        ' t is 1 only when function 1004 is selected; If t then treats any nonzero Integer as
        ' True.
        Dim t As Integer = If(lstFunc.SelectedValue Is Nothing OrElse lstFunc.SelectedValue <> 1004, 0, 1)
        If t Then
            Dim sStore As String = ""
            ' With no store chosen the filter becomes s_Store_ID='', which matches only rows with
            ' an empty store ID.
            If Not cmbStore.Value Is Nothing Then sStore = cmbStore.Value
            Dim dtKiemKho As DataTable = cmbkykiem.DataSource
            If Not dtKiemKho Is Nothing Then
                ' Filters the period list in place through its DefaultView, so store "K01" leaves
                ' only rows with s_Store_ID='K01'.
                dtKiemKho.DefaultView.RowFilter = "s_Store_ID='" & sStore.Replace("'", "''") & "'"
                ' Activates the first remaining period, or clears the value when the store has
                ' none, so no period from another store stays selected.
                If cmbkykiem.Rows.Count > 0 Then
                    cmbkykiem.Rows(0).Activated = True
                Else
                    cmbkykiem.Value = Nothing
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Every store change refilters the stock-check periods; FilterKiemKho does nothing unless
    ''' function 1004 is selected.
    ''' </summary>
    Private Sub cmbStore_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbStore.ValueChanged
        FilterKiemKho()
    End Sub

    Private Sub cboKhachHang_InitializeLayout(ByVal sender As Object, _
    ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboKhachHang.InitializeLayout
        Dim i As Integer
        For i = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Object_ID").Hidden = False
        e.Layout.Bands(0).Columns("s_Object_ID").Width = 120
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_Name").Width = 250
    End Sub

    ''' <summary>
    ''' Enter moves focus to the print button. Any other key first opens the dropdown; arrow keys
    ''' then do nothing more, while Delete, Backspace, Escape (which also clears the text) and all
    ''' other keys call FilterOwnerCombo with an empty filter.
    ''' </summary>
    Private Sub cboKhachHang_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboKhachHang.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.bntPrint.Focus()
        Else
            If cboKhachHang.IsDroppedDown = False Then cboKhachHang.ToggleDropdown()
            Select Case e.KeyCode
                Case Keys.Delete, Keys.Back
                    FilterOwnerCombo(cboKhachHang, "")
                Case Keys.Escape
                    cboKhachHang.Text = ""
                    FilterOwnerCombo(cboKhachHang, "")
                Case Keys.Up, Keys.Down, Keys.Left, Keys.Right
                Case Else
                    FilterOwnerCombo(cboKhachHang, "")
            End Select
        End If
    End Sub

    Private Sub cboSupplier_InitializeLayout(ByVal sender As Object, _
    ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboSupplier.InitializeLayout
        Dim i As Integer
        For i = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        ' Sizes the only visible column, the name, to fit the rows currently shown.
        e.Layout.Bands(0).Columns("s_Name").PerformAutoResize(Infragistics.Win.UltraWinGrid.PerformAutoSizeType.VisibleRows)
    End Sub

    Private Sub cbobranch_InitializeLayout_1(ByVal sender As Object, _
    ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cbobranch.InitializeLayout
        Dim i As Integer
        For i = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
    End Sub

    ''' <summary>
    ''' Every branch change calls LoadGroup, so the group combo follows the selected branch.
    ''' </summary>
    Private Sub cbobranch_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbobranch.ValueChanged
        LoadGroup()
    End Sub

    Private Sub cmbUnit_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbUnit.SelectedIndexChanged
    End Sub

#End Region

End Class
