' Handles the income-receipt form's toolbar and grid actions: moving between records, saving,
' printing, and filling in payment amounts. Toolbar clicks are routed by tool key. Navigation asks
' b.getIDItem for an ID relative to txtIDSort, reloads through ClearInfo(1) and LoadInfo, then
' returns the toolbar to view mode. The save variants call SAVE and then either reset the form for
' another entry or close it, depending on txtSID (or txtIDSort) and the pay flag. Printing reads
' sIDOld to fetch the record and choose a report layout. Grid payment actions copy or zero
' PayMoney, commit the grid, and call HoachToanChungTu.
Imports TorbeVia.BLL
Imports TorbeVia.Model

Partial Public Class FrmNewIncome
    Inherits System.Windows.Forms.Form
#Region "UI"
#Region "Declare"
#End Region
#Region "Control_Support"
#Region "Support"

    ''' <summary>
    ''' Tool keys not listed in the Select Case do nothing, and the comparison is an exact string
    ''' match, so "btnsaveprint" must keep that casing.
    ''' </summary>
    Private Sub tbManager_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles tbManager.ToolClick
        Dim sKey As String = e.Tool.Key
        Select Case sKey
            Case "btnFirst"
                ' The second argument of getIDItem chooses the direction relative to txtIDSort: 0
                ' first, 1 previous, 2 next, 3 last. An empty result leaves the current record on
                ' screen.
                Dim sID As String = b.getIDItem(txtIDSort.Text, 0)
                If sID <> "" Then
                    ClearInfo(1)
                    LoadInfo(sID)
                End If
                ' If Save is enabled, the form is in edit mode. Navigating leaves that mode: Edit
                ' is shown and enabled, and Save and save-print are disabled. This happens even
                ' when no ID was found.
                If tbManager.Tools("btnSave").SharedProps.Enabled = True Then
                    If tbManager.Tools("btnEdit").SharedProps.Visible = False Then tbManager.Tools("btnEdit").SharedProps.Visible = True
                    tbManager.Tools("btnEdit").SharedProps.Enabled = True
                    tbManager.Tools("btnSave").SharedProps.Enabled = False
                    tbManager.Tools("btnsaveprint").SharedProps.Enabled = False
                End If
            ' Same steps as btnFirst, with direction 1.
            Case "btnPre"
                Dim sID As String = b.getIDItem(txtIDSort.Text, 1)
                If sID <> "" Then
                    ClearInfo(1)
                    LoadInfo(sID)
                End If
                If tbManager.Tools("btnSave").SharedProps.Enabled = True Then
                    If tbManager.Tools("btnEdit").SharedProps.Visible = False Then tbManager.Tools("btnEdit").SharedProps.Visible = True
                    tbManager.Tools("btnEdit").SharedProps.Enabled = True
                    tbManager.Tools("btnSave").SharedProps.Enabled = False
                    tbManager.Tools("btnsaveprint").SharedProps.Enabled = False
                End If
            ' Same steps as btnFirst, with direction 2.
            Case "btnNext"
                Dim sID As String = b.getIDItem(txtIDSort.Text, 2)
                If sID <> "" Then
                    ClearInfo(1)
                    LoadInfo(sID)
                End If
                If tbManager.Tools("btnSave").SharedProps.Enabled = True Then
                    If tbManager.Tools("btnEdit").SharedProps.Visible = False Then tbManager.Tools("btnEdit").SharedProps.Visible = True
                    tbManager.Tools("btnEdit").SharedProps.Enabled = True
                    tbManager.Tools("btnSave").SharedProps.Enabled = False
                    tbManager.Tools("btnsaveprint").SharedProps.Enabled = False
                End If
            ' Same steps as btnFirst, with direction 3.
            Case "btnLast"
                Dim sID As String = b.getIDItem(txtIDSort.Text, 3)
                If sID <> "" Then
                    ClearInfo(1)
                    LoadInfo(sID)
                End If
                If tbManager.Tools("btnSave").SharedProps.Enabled = True Then
                    If tbManager.Tools("btnEdit").SharedProps.Visible = False Then tbManager.Tools("btnEdit").SharedProps.Visible = True
                    tbManager.Tools("btnEdit").SharedProps.Enabled = True
                    tbManager.Tools("btnSave").SharedProps.Enabled = False
                    tbManager.Tools("btnsaveprint").SharedProps.Enabled = False
                End If
            Case "btnSaveClose"
                ' The form confirms, clears and closes only after SAVE returns True. A failed save
                ' keeps the form open with its data.
                If SAVE() = True Then
                    ShowMsgInfoMultiLang("Đã lưu dữ liệu!", 10)
                    ClearInfo(1)
                    Me.Close()
                End If
            Case "btnSave"
                If SAVE() = True Then
                    ' When txtSID is empty, ClearInfo(0) resets the form for the next entry and it
                    ' stays open, unless pay is set, in which case it clears with ClearInfo(1) and
                    ' closes. When txtSID is filled, the form always closes after saving.
                    If txtSID.Text = "" Then
                        ClearInfo(0)
                        ShowMsgInfoMultiLang("Đã lưu dữ liệu!", 10)
                        'Sau khi thanh toan
                        If pay = True Then
                            ClearInfo(1)
                            Me.Close()
                        End If
                    Else
                        ClearInfo(1)
                        ShowMsgInfoMultiLang("Đã lưu dữ liệu!", 10)
                        Me.Close()
                    End If
                End If
            Case "btnExit"
                Me.Close()
            Case "In_an"
                ViewReport()
            Case "btnEdit"
                ' Enters edit mode, the reverse of the state that navigation restores.
                tbManager.Tools("btnSave").SharedProps.Enabled = True
                tbManager.Tools("btnEdit").SharedProps.Enabled = False
                tbManager.Tools("btnsaveprint").SharedProps.Enabled = True
            Case "btnsaveprint"
                If SAVE() = True Then
                    ' If both sNumberIDOld and sIDOld are empty after a successful save, there is
                    ' nothing to print. Message 327 is shown and the form stays open.
                    If sNumberIDOld = "" And sIDOld = "" Then
                        ShowMsgMultiLang("Không có thông tin !", 327)
                        Exit Sub
                    End If
                    ShowReport()
                    ' This branch tests whether txtIDSort is "0", not whether txtSID is empty as
                    ' btnSave does. Otherwise it follows the same reset-or-close rule.
                    If txtIDSort.Text = "0" Then
                        ClearInfo(0)
                        'Sau khi thanh toan
                        If pay = True Then
                            ClearInfo(1)
                            Me.Close()
                        End If
                    Else
                        ClearInfo(1)
                        Me.Close()
                    End If
                End If
        End Select
    End Sub
    Private Sub ShowReport()
        ' The record is fetched by sIDOld, and txtSID takes that ID only when it is still empty.
        Dim m As Model.MLS_Income = b.getInfo(sIDOld)
        If txtSID.Text = "" Then txtSID.Text = sIDOld
        Dim clsReport As New ClsReport
        Dim myReport As New CrystalDecisions.CrystalReports.Engine.ReportDocument
        ' A record with an item ID or item-group ID prints with rptPhieuThuKhac; any other record
        ' prints with rptPhieuThu_mau01. Only the Customize.Standard case loads a report. For any
        ' other m_Cus, myReport stays the blank ReportDocument created above.
        If IsNull(m.i_Item_ID, "") <> "" Or IsNull(m.i_GroupItem_ID, "") <> "" Then
            Select Case m_Cus
                Case Customize.Standard
                    myReport = clsReport.InitReport(Application.StartupPath & "\Reports\NghiepVu\BanHang\PhieuThu\rptPhieuThuKhac.rpt", True)
                    clsReport.SetParameter(myReport, m_CompanyName.ToUpper, m_CompanyAddress, sIDOld, mbc.i_FormatCur, mbc.s_SysCur)
            End Select
        Else
            Select Case m_Cus
                Case Customize.Standard
                    myReport = clsReport.InitReport(Application.StartupPath & "\Reports\NghiepVu\BanHang\PhieuThu\rptPhieuThu_mau01.rpt", True)
                    clsReport.SetParameter(myReport, m_CompanyName.ToUpper, m_CompanyAddress, sIDOld, mbc.i_FormatCur, mbc.s_SysCur)
            End Select
        End If
        Try
            ' Prints one uncollated copy; with Crystal Reports, start and end page 0 mean all
            ' pages. Any printing exception is swallowed, and the report is closed and disposed
            ' either way.
            myReport.PrintToPrinter(1, False, 0, 0)
        Catch ex As Exception
        Finally
            myReport.Close()
            myReport.Dispose()
        End Try
    End Sub
    Private Sub XemChiTietToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles XemChiTietToolStripMenuItem.Click
        ' The R flag of permission function 30 controls whether the user may open the detail view.
        ' Without it, message 1173 is shown.
        Dim mFun As MFuncRight = getPermitFunc(m_UIDLogin, 30)
        If mFun.R = False Then
            ShowMsgMultiLang("Người dùng không được cấp quyền xem chi tiết phiếu xuất!", 1173)
            Exit Sub
        Else
            ' Nothing happens when there is no active row, or when the active row has index -1.
            Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow = grid.ActiveRow
            If row Is Nothing Then Exit Sub
            If row.Index = -1 Then Exit Sub
            Dim f As New FrmNewOrder
            ' Opens the row's NumberID in FrmNewOrder, then hides or disables its save, edit and
            ' save-and-print tools so it is view-only. It is shown modally and disposed once
            ' closed.
            f.LoadInfo(CStr(row.Cells("NumberID").Value), 0, False, Nothing)
            f.tbManager.Tools("btnSave").SharedProps.Enabled = False
            f.tbManager.Tools("btnSave").SharedProps.Visible = False
            f.tbManager.Tools("btnEdit").SharedProps.Visible = False
            f.tbManager.Tools("btnSaveandPrint").SharedProps.Visible = False
            f.tbManager.Tools("btnSaveandPrint").SharedProps.Enabled = False
            f.ShowDialog(True)
            f.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Marks the active row as selected and sets PayMoney to TotalPay on every selected row, so
    ''' each is paid in full; for example, TotalPay 500000 gives PayMoney 500000. UpdateData commits
    ''' the cell edits before HoachToanChungTu runs.
    ''' </summary>
    Private Sub thanhtoan()
        Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow = grid.ActiveRow
        If row Is Nothing OrElse row.Index = -1 Then
            Exit Sub
        End If
        IsAuto = False
        row.Selected = True
        Dim rowEnumerator As Infragistics.Win.UltraWinGrid.RowEnumerator
        rowEnumerator = grid.Selected.Rows.GetEnumerator()
        Do While rowEnumerator.MoveNext
            row = CType(rowEnumerator.Current, Infragistics.Win.UltraWinGrid.UltraGridRow)
            row.Cells("PayMoney").Value = row.Cells("TotalPay").Value
        Loop
        grid.UpdateData()
        HoachToanChungTu()
    End Sub

    ''' <summary>
    ''' Sets PayMoney to 0 on every row in grid.Rows, commits the grid, and recalculates through
    ''' HoachToanChungTu.
    ''' </summary>
    Private Sub T_Reset_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_Reset.Click
        Dim rowEnumerator As Infragistics.Win.UltraWinGrid.RowEnumerator
        rowEnumerator = grid.Rows.GetEnumerator()
        Do While rowEnumerator.MoveNext
            Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow = rowEnumerator.Current
            row.Cells("PayMoney").Value = 0
        Loop
        grid.UpdateData()
        HoachToanChungTu()
    End Sub

    Private Sub ThanhtoanToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ThanhtoanToolStripMenuItem.Click
        thanhtoan()
    End Sub


    Private Sub dtPaymentDate_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtPaymentDate.ValueChanged
        ' Runs only when txtSID is empty and the calendar day has changed. Comparing dd/MM/yyyy
        ' strings ignores the time, so a time-only change keeps the current number. Storing
        ' dtValueOLD before calling getNumberID makes later events for the same day exit early.
        If txtSID.Text <> "" OrElse Format(dtValueOLD, "dd/MM/yyyy") = Format(dtPaymentDate.Value, "dd/MM/yyyy") Then Exit Sub
        dtValueOLD = dtPaymentDate.Value
        getNumberID()
    End Sub

    Private Sub txtNumID_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNumID.Leave
        Try
            ' Normalises the text through CInt, so "007" becomes "7". Text that is not numeric, or
            ' too large for an Integer, throws; the exception is swallowed and the text stays as
            ' typed.
            txtNumID.Text = CInt(txtNumID.Text)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cboEmp_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboEmp.ValueChanged
        LoadTamUngConlai()
    End Sub

    Private Sub LoadTamUngConlai()
        ' Fills the amount only for a new entry (txtSID empty) that has an employee selected and a
        ' non-empty m_s_ThuTamUng.
        If txtSID.Text = "" AndAlso Not cboEmp.Value Is Nothing AndAlso m_s_ThuTamUng <> "" Then
            Dim xMethodParent As String = ""
            If Not cboMethodParent.Value Is Nothing Then
                xMethodParent = CType(cboMethodParent.Value, String)
            End If
            Dim xMethod As String = ""
            If Not cboMethod.Value Is Nothing Then
                xMethod = CType(cboMethod.Value, String)
            End If
            ' Either the parent method or the child method may match. A combo with no value is
            ' read as an empty string, so it cannot match the non-empty m_s_ThuTamUng.
            If m_s_ThuTamUng = xMethodParent OrElse m_s_ThuTamUng = xMethod Then
                Dim fDebt As Double = bHT.getDebt(cboEmp.Value)
                'nếu thu tạm ứng --> tự động điền số tiền còn dư tạm ứng vào money
                txtMoney.Text = Format(fDebt, m_strFormatCur)
            End If
        End If
    End Sub
#End Region
#End Region

#End Region

End Class
