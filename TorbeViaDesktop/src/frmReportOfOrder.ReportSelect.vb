' Runs the report-selection side of the order report form. Choosing an entry in lstFunc resets the
' filter controls to a baseline, loads that report's preview image, and then shows, enables or
' relabels controls for that report ID. The product combo refilters itself as the user types and
' feeds the unit list. ViewData runs ViewReport while a second thread drives a progress window,
' then closes both. CheckValidToDate and getFilterGroupObject supply date validation and the
' object-combo filter string.
Imports System.Data.SqlClient
Imports TorbeVia.Ulti
Imports TorbeVia.Model
Imports TorbeVia.BLL
Imports System.IO
Imports System.Threading

Partial Public Class frmReportOfOrder
    Inherits System.Windows.Forms.Form

#Region "Declare"
#End Region

#Region "Events"

    ''' <summary>
    ''' Refilters the product combo on each key release. Enter moves focus to chAll without
    ''' filtering. Arrow keys fall into an empty case, so moving through the open list keeps the
    ''' current filter. Escape clears the text before refiltering. Backspace, Delete and all other
    ''' keys refilter using getFilterGroupProduct's criteria.
    ''' </summary>
    Private Sub cmbProduct_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbProduct.KeyUp
        Dim cmb As Infragistics.Win.UltraWinGrid.UltraCombo = CType(sender, Infragistics.Win.UltraWinGrid.UltraCombo)
        
        If e.KeyCode = Keys.Enter Then
            chAll.Focus()
            Exit Sub
        End If
        ' The list is dropped down for every key except Enter, so matches are visible while
        ' typing.
        If Not Me.cmbProduct.IsDroppedDown Then
            Me.cmbProduct.ToggleDropdown()
        End If
        Select Case e.KeyCode
            Case Keys.Back, Keys.Delete ' Xóa
                ModMain.FilterOwnerCombo(cmb, getFilterGroupProduct())
            Case Keys.Escape
                cmbProduct.Text = ""
                ModMain.FilterOwnerCombo(cmb, getFilterGroupProduct())
            Case Keys.Left, Keys.Up, Keys.Right, Keys.Down ' Dấu mũi tên
            Case Else
                ModMain.FilterOwnerCombo(cmb, getFilterGroupProduct())
        End Select
    End Sub

    ''' <summary>
    ''' Only rejects text that matches no row: non-empty text with no selected row shows a warning
    ''' and returns focus to the combo. An empty combo passes with no product chosen.
    ''' </summary>
    Private Sub cmbProduct_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbProduct.Validated
        If Me.cmbProduct.SelectedRow Is Nothing AndAlso Me.cmbProduct.Text.Trim <> "" Then
            MessageBox.Show("Hàng hóa " & My.Resources.ResBMS.Info, "TorbeVia", _
               MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.cmbProduct.Focus()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Restricts cmbUnitExt's bound table to the selected product's rows, then activates the first
    ''' remaining row so a unit is preselected. With no data source or no product selected it exits
    ''' and leaves the previous filter in place.
    ''' </summary>
    Private Sub FilterUnitPro()
        Dim v_dt As DataTable
        v_dt = Me.cmbUnitExt.DataSource
        If v_dt Is Nothing Then Exit Sub
        If Me.cmbProduct.Value Is Nothing Then
            Exit Sub
        End If
        ' Single quotes are doubled so the value stays one literal, e.g. O'B becomes
        ' s_Product_ID='O''B'.
        v_dt.DefaultView.RowFilter = "s_Product_ID='" & Me.cmbProduct.Value.ToString.Replace("'", "''") & "'"
        If Me.cmbUnitExt.Rows.Count > 0 Then Me.cmbUnitExt.Rows(0).Activated = True
    End Sub

    ''' <summary>
    ''' A cleared combo (Value Nothing) is ignored, so units loaded for the previous product stay.
    ''' </summary>
    Private Sub cmbProduct_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbProduct.ValueChanged
        If Me.cmbProduct.Value Is Nothing Then Exit Sub

        Call LoadUnit(Me.cmbProduct.Value)
    End Sub

    ''' <summary>
    ''' The Refresh button and the Enter key in lstFunc pass True to ViewData, while a double-click
    ''' passes False. The two paths differ only in the flag handed on to ViewReport.
    ''' </summary>
    Private Sub bntRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntRefresh.Click
        ViewData(True)
    End Sub

    Private Sub lstFunc_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstFunc.DoubleClick
        ViewData(False)
    End Sub

    Private Sub lstFunc_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lstFunc.KeyUp
        If e.KeyCode = Keys.Enter Then
            ViewData(True)
        End If
    End Sub

    ''' <summary>
    ''' Switches all product-filter controls at once. Callers that enable them then set cmbProduct
    ''' again from chAll.
    ''' </summary>
    Private Sub SetEnablePro(ByVal v As Boolean)
        Me.cbobranch.Enabled = v
        Me.cmbGroup.Enabled = v
        Me.cmbUnit.Enabled = v
        Me.cmbUnitExt.Enabled = v
        Me.chAll.Enabled = v
        Me.cmbProduct.Enabled = v
        Me.bntSelectOptPro.Enabled = v
    End Sub

    ''' <summary>
    ''' Order matters here: every control is first put back to a baseline, and the Select Case below
    ''' only overrides it. Without the reset, settings left by the previously chosen report would
    ''' carry over.
    ''' </summary>
    Private Sub lstFunc_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstFunc.SelectedIndexChanged
        If lstFunc.SelectedValue Is Nothing Then Exit Sub
        ' When f_XemTrongNgay is True, dtTo keeps whatever enabled state it already had.
        If Not Me.f_XemTrongNgay Then
            Me.dtTo.Enabled = True
            Me.dtFrom.Enabled = True
        End If
        SetEnablePro(False)
        Me.bntRefresh.Enabled = True
        Me.Label7.Visible = False
        Me.Label8.Visible = False
        Me.cmbComp.Visible = False
        Me.txtnDay.Visible = False
        Me.chFinish.Visible = False
        Me.chLack.Visible = False
        Me.cboType.Visible = False
        Me.pic1.Image = Nothing
        Me.pic1.Appearance.ImageBackground = Nothing
        Me.lnkEmp.Visible = False
        Me.cboEmp.Visible = False
        Me.chkEmpLogin.Visible = False
        ' Entry 0 loads no image. For any other ID, stored bytes become the centred background,
        ' with the sample image drawn over it.
        If lstFunc.SelectedValue <> 0 Then
            Dim byImgReport() As Byte = cls.LoadImageReport(lstFunc.SelectedValue)
            If Not byImgReport Is Nothing Then
                ' A decoding failure is swallowed, so the preview simply stays blank after the
                ' reset above.
                Try
                    Dim l_mstr As MemoryStream = New MemoryStream(byImgReport)
                    Dim l_img As Image = Image.FromStream(l_mstr)
                    l_mstr = Nothing
                    pic1.Appearance.ImageBackground = l_img
                    pic1.Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
                    pic1.Appearance.ImageVAlign = Infragistics.Win.VAlign.Middle
                    pic1.Image = My.Resources.Vidu
                    pic1.AutoSize = True
                Catch ex As Exception
                End Try

            End If
        End If
        Me.Groupboxdk.Enabled = True
        Me.btnMultiObject.Visible = True
        Me.cboObjectGroup.Enabled = True
        Me.CmbObject.Enabled = True

        ' With IsOptionObj set, the group and object combos are locked instead of being
        ' refiltered.
        If Not IsOptionObj Then
            FilterObjectNew(Me.CmbObject, getFilterGroupObject())
        Else
            Me.cboObjectGroup.Enabled = False
            Me.CmbObject.Enabled = False
        End If
        ' Selects the first row when no object is chosen, so a report has an object whenever the
        ' list has rows.
        If Me.CmbObject.Value Is Nothing AndAlso Me.CmbObject.Rows.Count > 0 Then Me.CmbObject.Rows(0).Selected = True
        Me.lbStat.Visible = False
        Me.cboStat.Visible = False
        Me.bntPrint.Visible = True
        ' The branch combo appears only when m_MultiBranch is set. Several cases below hide it
        ' again.
        Me.cboCN.Visible = m_MultiBranch
        Me.cboCN.Enabled = True
        Me.lbCN.Visible = m_MultiBranch
        Me.dtFrom.Enabled = True
        Me.dtFrom.CustomFormat = "dd/MM/yyyy"
        Me.dtTo.CustomFormat = "dd/MM/yyyy"
        ' Labels go back to the Vietnamese defaults first, then translated text replaces them when
        ' m_Lang is not 1.
        Me.Label1.Text = "Từ ngày"
        Me.Label2.Text = "Đến ngày"
        If m_Lang <> 1 Then
            Label1.Text = clsLang.getLang(m_Lang, 711)
            Label2.Text = clsLang.getLang(m_Lang, 779)
        End If
        Me.chDeposit.Visible = False
        Me.chDefault.Visible = False
        Select Case Me.lstFunc.SelectedValue
            Case 3016 ' phieu kho hang
                Me.cboObjectGroup.Enabled = False
                Me.CmbObject.Enabled = False

            Case 3014 ' bao cao kh thep thang, lua chon 1 KH, tu thang den thang
                Me.Label1.Text = "Từ tháng"
                Me.Label2.Text = "Đến tháng"
                If m_Lang <> 1 Then
                    Label1.Text = clsLang.getLang(m_Lang, 1605)
                    Label2.Text = clsLang.getLang(m_Lang, 1606)
                End If
                ' Month-based reports switch both pickers to MM/yyyy and hide Print.
                Me.dtFrom.CustomFormat = "MM/yyyy"
                Me.dtTo.CustomFormat = "MM/yyyy"
                Me.bntPrint.Visible = False
            Case 3015  ' bao cao mon thep thang,lua chon 1 KH, tu thang den thang
                Me.Label1.Text = "Từ tháng"
                Me.Label2.Text = "Đến tháng"
                If m_Lang <> 1 Then
                    Label1.Text = clsLang.getLang(m_Lang, 1605)
                    Label2.Text = clsLang.getLang(m_Lang, 1606)
                End If
                Me.dtFrom.CustomFormat = "MM/yyyy"
                Me.dtTo.CustomFormat = "MM/yyyy"
                Me.bntPrint.Visible = False
                ' The product filters are enabled only when IsOptionPro is False. Even then
                ' cmbProduct stays disabled while chAll is checked. bntSelectOptPro is enabled
                ' either way.
                If Not IsOptionPro Then
                    SetEnablePro(True)
                    Me.cmbProduct.Enabled = Not chAll.Checked
                End If
                Me.bntSelectOptPro.Enabled = True
            Case 1023
                'Chi tiết SL bán theo DS NV
                Me.lnkEmp.Visible = True
                Me.cboEmp.Visible = True
                Me.cboCN.Visible = False
                Me.lbCN.Visible = False

            Case 1027 ' danh sách khách hàng nợ quá hạn
                Me.Label7.Visible = True
                Me.Label8.Visible = True
                Me.cmbComp.Visible = True
                Me.txtnDay.Visible = True
                Me.dtFrom.Enabled = False
            Case 1021 ' công nợ tổng hợp theo nhóm khách hàng
                Me.btnMultiObject.Visible = False
                Me.cboObjectGroup.Enabled = True
                Me.CmbObject.Enabled = True
                Me.cboCN.Visible = False
                Me.lbCN.Visible = False
                Me.chDeposit.Visible = True
            Case 1022 ' công nợ chi tiết
                Me.cboCN.Visible = False
                Me.lbCN.Visible = False
                Me.chDeposit.Visible = True
            Case 1042 'BC doanh thu theo mat hang
                Me.lbStat.Visible = True
                Me.cboStat.Visible = True

            Case 1024, 1025, 1035, 1036 ' báo cao tồn kho, xuất nhập tồn, báo cáo tồn kho chi tiết theo từng ngày.
                If Not IsOptionPro Then
                    SetEnablePro(True)
                    Me.cmbProduct.Enabled = Not chAll.Checked
                End If
                Me.bntSelectOptPro.Enabled = True
                Me.chDefault.Visible = True

            Case 2031
                If Not IsOptionPro Then
                    SetEnablePro(True)
                    Me.cmbProduct.Enabled = Not chAll.Checked
                End If
                Me.bntSelectOptPro.Enabled = True
                Me.chDefault.Visible = True

            ' These IDs keep the baseline unchanged.
            Case 1026, 1028, 1031, 1032, 1033, 1034, 1037, 1038
            Case 1029, 1030 'ngay tong KH thep, sl thep theo ds nv
                Me.lnkEmp.Visible = True
                Me.cboEmp.Visible = True
            Case 1040 'Bao cao phiếu mượn VT
                Me.chFinish.Visible = True
                Me.chLack.Visible = True
            Case 1043
                'Bao cao baogia_dathang_donhang
                Me.btnMultiObject.Visible = True
                Me.cboType.Visible = True
                Me.cboCN.Enabled = False
            Case 0

                ' Entry 0 disables the whole condition group and the refresh button, so nothing
                ' can be run.
                Me.Groupboxdk.Enabled = False
                Me.bntRefresh.Enabled = False
            Case 3007
                ' 3007 shows the employee controls and cboType and disables dtFrom.
                ' CheckValidToDate then skips its date check.
                Me.chkEmpLogin.Visible = True
                Me.lnkEmp.Enabled = True
                Me.cboEmp.Enabled = True
                Me.lnkEmp.Visible = True
                Me.cboEmp.Visible = True
                Me.dtFrom.Enabled = False
                Me.cboType.Visible = True
        End Select
    End Sub

#End Region

#Region "Hàm xử lý"

    ''' <summary>
    ''' ProgressRefresh runs on a new thread while ViewReport runs synchronously on the calling
    ''' thread. The progress form therefore stays up until the report returns. Both frm and thread
    ''' are then set to Nothing so the next call starts fresh.
    ''' </summary>
    Private Sub ViewData(ByVal isView As Boolean)
        Me.ShowProgress(TextMultiLang(m_Lang, "Đang đọc dữ liệu...", 174))
        Me.thread = New Thread(New ThreadStart(AddressOf Me.ProgressRefresh))
        Me.thread.Start()
        Call ViewReport(isView)
        If Not Me.frm Is Nothing Then Me.frm.Close()
        Me.frm = Nothing
        If Not Me.thread Is Nothing Then
            Me.thread.Abort()
            Me.thread = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Returns True without comparing when froDate is disabled. Otherwise it compares whole days:
    ''' from the 10th to the 8th gives -2, which shows a message, focuses toDate and returns False.
    ''' The same day gives 0 and passes.
    ''' </summary>
    Private Function CheckValidToDate(ByVal froDate As DateTimePicker, ByVal toDate As DateTimePicker) As Boolean
        Dim result As Integer

        If Not froDate.Enabled Then Return True
        result = DateDiff(DateInterval.Day, froDate.Value, toDate.Value)
        If result < 0 Then
            ShowMsgMultiLang("Chọn đến ngày không hợp lệ!", 235)
            toDate.Focus()
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' For 1021 and 1040 this returns an empty string, meaning no filter. Every other report gets
    ''' "s_ID&lt;&gt;''", which drops rows with an empty s_ID.
    ''' </summary>
    Private Function getFilterGroupObject() As String
        Dim l_Filter As String = ""
        Select Case Me.lstFunc.SelectedValue
            Case 1021, 1040
            Case Else
                If l_Filter <> "" Then
                    l_Filter += " and s_ID<>''"
                Else
                    l_Filter = "s_ID<>''"
                End If
        End Select
        Return l_Filter
    End Function

#End Region

End Class
