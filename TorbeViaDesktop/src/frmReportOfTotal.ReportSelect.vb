' Filters and validates the product combo as the user types, and rebuilds the report-options panel
' whenever a report is picked from the list. Picking a report first hides every optional control
' and restores default positions and labels. It then loads the report's preview image, and a
' Select Case on the report ID shows and moves only the controls that report needs. The object
' combo is reloaded only when the choice crosses between reports 1156, 1157 and 1158 and all
' others, which the shared IsCus flag tracks. Double-clicking the list calls ViewData, which
' builds the report while a progress form runs on a separate thread.
Imports TorbeVia.Ulti
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports System.IO
Imports System.Threading

Partial Public Class frmReportOfTotal
    Inherits System.Windows.Forms.Form


#Region "Hang hoa - Combo hang hoa"
    Private Sub cmbProduct_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbProduct.KeyUp
        ' Enter only moves focus to the unit combo, so the user can confirm a product without
        ' filtering again.
        If e.KeyCode = Keys.Return Then
            cmbUnit.Focus()
        Else
            ' Opening the dropdown on any other key lets the user see the filtered rows while
            ' typing.
            If Not cmbProduct.IsDroppedDown Then
                cmbProduct.ToggleDropdown()
            End If
            ' The arrow keys fall into empty cases so that moving through the open list does not
            ' filter again and lose the highlighted row. Every other key reapplies the filter from
            ' getFilterGroupProduct to the current text, and Escape clears the text first.
            Select Case e.KeyCode
                Case Keys.Back, Keys.Delete
                    FilterOwnerCombo(cmbProduct, getFilterGroupProduct())
                Case Keys.Escape
                    cmbProduct.Text = ""
                    FilterOwnerCombo(cmbProduct, getFilterGroupProduct())
                Case Keys.Left
                Case Keys.Up
                Case Keys.Right
                Case Keys.Down
                Case Else
                    FilterOwnerCombo(cmbProduct, getFilterGroupProduct())
            End Select
        End If
    End Sub
    Private Sub cmbProduct_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbProduct.Validated
        ' Text that matches no row leaves SelectedRow as Nothing, so the warning and refocus stop
        ' the user from leaving with free text. Blank text passes and counts as no product.
        If cmbProduct.SelectedRow Is Nothing AndAlso Not cmbProduct.Text.Trim = "" Then
            MessageBox.Show("Hàng hóa " & My.Resources.ResBMS.Info, "TorbeVia", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            cmbProduct.Focus()
        End If
    End Sub
    Private Sub cmbProduct_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbProduct.ValueChanged
        ' A cleared product does nothing here; only a real value calls LoadUnit, passing it as a
        ' string.
        If cmbProduct.Value Is Nothing Then
        Else
            LoadUnit(CStr(cmbProduct.Value))
        End If
    End Sub
    ''' <summary>
    ''' Narrows the unit dropdown's table view to the selected product's rows. With no data source
    ''' or no product it exits early and leaves the previous RowFilter in place.
    ''' </summary>
    Private Sub FilterUnit()
        Dim dtb As DataTable

        dtb = cmbUnitExt.DataSource
        If dtb Is Nothing Then Exit Sub

        'Filter
        If cmbProduct.Value Is Nothing Then
            Exit Sub
        End If
        ' Single quotes are doubled, so an ID such as A'B becomes 'A''B' and does not break the
        ' RowFilter expression syntax.
        dtb.DefaultView.RowFilter = "s_Product_ID='" & cmbProduct.Value.ToString().Replace("'", "''") & "'"
        ' Activating only when rows remain avoids indexing row 0 of an empty filtered list.
        If cmbUnitExt.Rows.Count > 0 Then
            cmbUnitExt.Rows(0).Activated = True
        End If
    End Sub
#End Region

#Region "Danh sach bao cao"
    Private Sub lstFunc_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs)
        RefreshData(True)
    End Sub
    Private Sub lstFunc_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Return Then RefreshData(True)
    End Sub
    ''' <summary>
    ''' Copies the whole file into memory and closes the file before decoding, so the image reads
    ''' from the in-memory copy rather than the open file.
    ''' </summary>
    Private Sub toImage(ByVal pic As Infragistics.Win.UltraWinEditors.UltraPictureBox, ByVal sPath As String)
        ' Create a file stream containing the image
        Dim fs As New System.IO.FileStream(sPath, System.IO.FileMode.Open)
        ' Allocate enough space for the stream
        Dim arrImage(CInt(fs.Length)) As Byte
        ' Read the file into our array
        fs.Read(arrImage, 0, CInt(fs.Length))
        ' close the file
        fs.Close()
        ' Turn our array into a stream
        Dim mstream As New System.IO.MemoryStream(arrImage)
        ' Create the image and assign it to the PictureBox control
        pic.Appearance.ImageBackground = Image.FromStream(mstream)
    End Sub
    ''' <summary>
    ''' This is the handler wired to the list's double-click; it builds the report with
    ''' ViewData(False).
    ''' </summary>
    Private Sub lstFunc_DoubleClick1(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstFunc.DoubleClick
        ViewData(False)
    End Sub

    Private Sub lstFunc_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstFunc.SelectedIndexChanged
        ' With no selection, for example while the list is still binding, the panel is left as it
        ' is.
        If lstFunc.SelectedValue Is Nothing Then Exit Sub
        ' Each optional control is hidden and the object label reset here, so controls shown for
        ' the previous report do not carry over. The Select Case below turns on only what the new
        ' report needs.
        Groupboxdk.Enabled = True
        PanObject.Visible = False
        PanProduct.Visible = False
        chkHideInReport.Visible = False
        CboTypeReport.Visible = False
        LinkNhanVien.Visible = False
        cboEmployee.Visible = False
        btnFinNhanVien.Visible = False
        chOther.Visible = True
        chReturn.Visible = True
        LinkObject.Text = "Khách hàng"
        ' The from-date stays locked while f_XemTrongNgay is set; otherwise it is re-enabled here
        ' because report 1160 disables it.
        If Not f_XemTrongNgay Then
            dtFrom.Enabled = True
        End If

        ' By default the object panel sits at (9,58) and the product panel beside it at (386,58).
        ' Reports that show only the product panel move it into the left slot.
        Dim pnt As New Point
        pnt.X = 9
        pnt.Y = 58

        PanObject.Location = pnt

        pnt.X = 386
        pnt.Y = 58
        PanProduct.Location = pnt

        ' Both images are cleared first, so a report with no stored image, or one that fails to
        ' decode, shows an empty preview rather than the last one.
        pic1.Image = Nothing
        pic1.Appearance.ImageBackground = Nothing

        ' Report 0 skips the image lookup.
        If lstFunc.SelectedValue <> 0 Then
            'Load Picture
            Dim bImage As Byte()
            bImage = cls.LoadImageReport(lstFunc.SelectedValue)
            If Not bImage Is Nothing Then
                Try
                    Dim ms As New MemoryStream(bImage)
                    Dim img As Image = Image.FromStream(ms)
                    ms = Nothing
                    pic1.Appearance.ImageBackground = img
                    pic1.Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
                    pic1.Appearance.ImageVAlign = Infragistics.Win.VAlign.Middle

                    ' The stored report image is drawn as a centred background, with the Vidu
                    ' resource set as the foreground image.
                    pic1.Image = My.Resources.Vidu
                    pic1.AutoSize = True
                Catch ex As Exception
                End Try
            End If
        End If
        ChFifo.Visible = False
        lbNganh.Visible = False
        cboNganh.Visible = False
        lbStore.Visible = False
        cboStore.Visible = False

        ' The branch combo appears only when m_MultiBranch is set, at its default position. Cases
        ' below move it up to y 115 or 90 to match their panels, or hide it.
        lbCN.Visible = m_MultiBranch
        cboCN.Visible = m_MultiBranch
        cboCN.Enabled = True
        cboCN.Location = New Point(87, 170)
        lbCN.Location = New Point(11, 175)
        Select Case lstFunc.SelectedValue
            Case 0 'BCDoanhThuTheoHangHoa
                ' Report 0 disables the whole condition group and hides the branch combo.
                Groupboxdk.Enabled = False
                cboCN.Visible = False
                lbCN.Visible = False
            Case 1152, 2036, 9999 'BCSD, BCSDPhuPhi, DoanhSoVaThue
                PanProduct.Visible = True
                pnt.X = 9
                pnt.Y = 58
                PanProduct.Location = pnt
                ' Report 2036 shares its layout with 1152 and 9999 but also hides chOther and
                ' chReturn.
                If lstFunc.SelectedValue = 2036 Then
                    chOther.Visible = False
                    chReturn.Visible = False
                End If
                ChFifo.Visible = True
            Case 2003 'BCLuuChuyenTien
                chOther.Visible = False
                chReturn.Visible = False
                PanObject.Visible = True
                ChFifo.Visible = True
            Case 1154, 2037 'BCSD, BCSDPhuPhi
                PanObject.Visible = True
                PanProduct.Visible = True
                If lstFunc.SelectedValue = 2037 Then
                    chOther.Visible = False
                    chReturn.Visible = False
                End If
                ChFifo.Visible = True
                cboCN.Location = New Point(81, 115)
                lbCN.Location = New Point(15, 119)
            Case 1155 'BangTheKho
                chOther.Visible = False
                chReturn.Visible = False
                PanObject.Visible = True
                cboCN.Location = New Point(81, 115)
                lbCN.Location = New Point(15, 119)
            Case 1153 'So chi tiet tien mat
                PanObject.Visible = True
                ChFifo.Visible = True
                cboCN.Location = New Point(81, 115)
                lbCN.Location = New Point(15, 119)
            Case 2028 'bao cao hoa hong
                LinkNhanVien.Visible = True
                cboEmployee.Visible = True
                btnFinNhanVien.Visible = True
                ChFifo.Visible = True
                cboCN.Location = New Point(81, 90)
                lbCN.Location = New Point(15, 90)
            Case 1156 'Chi tiet cong no
                chOther.Visible = False
                chReturn.Visible = False
                PanObject.Visible = True
                LinkObject.Text = "NCC"
                ' Any m_Lang other than 1 gets the short English label instead.
                If m_Lang <> 1 Then LinkObject.Text = "Sup."
                cboCN.Location = New Point(81, 115)
                lbCN.Location = New Point(15, 119)
            Case 1157 'Bao cao ban hang
                chReturn.Visible = False
                PanObject.Visible = True
                PanProduct.Visible = True
                LinkObject.Text = "NCC"
                If m_Lang <> 1 Then LinkObject.Text = "Sup."
            Case 1158 'Tong hop luong ban + chiet khau
                chReturn.Visible = False
                PanObject.Visible = True
                LinkObject.Text = "NCC"
                If m_Lang <> 1 Then LinkObject.Text = "Sup."
            Case 1159 'Tong hop ban hang
                chkHideInReport.Visible = True
                cboStore.Visible = True
                lbStore.Visible = True
                ChFifo.Visible = True
                lbNganh.Visible = True
                cboNganh.Visible = True
            Case 1160 'Tong hop xuat kho
                chOther.Visible = False
                chReturn.Visible = False
                dtFrom.Enabled = False
                ChFifo.Visible = True
                lbCN.Visible = False
                cboCN.Visible = False
            Case 2001 'bao cao doanh thu
                chOther.Visible = False
                chReturn.Visible = False
                ChFifo.Visible = True
            Case 2029 'Bao Cao Doanh Thu Theo Nhom
                chOther.Visible = False
                chReturn.Visible = False
                PanObject.Visible = True
                ' CreateCboTypeReport runs every time 2029 or 2032 is selected, before the combo
                ' is shown.
                CreateCboTypeReport()
                CboTypeReport.Visible = True
                cboCN.Visible = False
            Case 2032 'BC luong nhan vien
                CreateCboTypeReport()
                CboTypeReport.Visible = True
                PanObject.Visible = True
                LinkNhanVien.Visible = True
                cboEmployee.Visible = True
                btnFinNhanVien.Visible = True
                chOther.Visible = False
                chReturn.Visible = False
                ' For report 2032 the object panel moves down from y 58 to y 87.
                pnt.X = 9
                pnt.Y = 87
                PanObject.Location = pnt
                ChFifo.Visible = True
        End Select

        'Combo Employee
        If lstFunc.SelectedValue = 1157 Or lstFunc.SelectedValue = 1158 Or lstFunc.SelectedValue = 1156 Then
            If IsCus Then
                LoadObject(2)
                IsCus = False
            End If
        Else
            If Not IsCus Then
                LoadObject(1)
                IsCus = True
            End If
        End If

        ' FilterObject runs after every selection, so the object combo's filter matches whichever
        ' list is now loaded.
        FilterObject()
    End Sub
    ''' <summary>
    ''' ShowProgress runs before the thread starts ProgressRefresh, and ViewReport blocks on the
    ''' calling thread. Afterwards the progress form is closed and the thread aborted. Both shared
    ''' fields are set to Nothing so the next call starts clean.
    ''' </summary>
    Private Sub ViewData(ByVal isView As Boolean)
        ShowProgress(TextMultiLang(m_Lang, "Đang đọc dữ liệu...", 174))
        thread = New System.Threading.Thread(AddressOf ProgressRefresh)
        thread.Start()
        ViewReport(isView)
        If Not frmP Is Nothing Then frmP.Close()
        frmP = Nothing
        If Not thread Is Nothing Then
            thread.Abort()
            thread = Nothing
        End If
    End Sub
#End Region

End Class
