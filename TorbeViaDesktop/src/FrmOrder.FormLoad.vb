' Shows a grid of sales orders with group, object and time filters, and gates each toolbar and
' menu action by the logged-in user's permissions. Frm_Load binds the group combo and time filter
' once. Every Activated event then re-runs Security and LoadList, so rights and data are refreshed
' whenever the user comes back from a child dialog. Security sets the f_Sec* flags that EDITITEM
' reads later. The add, view and edit paths open an order editor modally and, when it returns a
' non-empty id, reload the list with that id.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinStatusBar
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinTree
Imports TorbeVia.Model
Imports TorbeVia.BLL

Partial Public Class FrmOrder
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region
#Region "Event"
    ''' <summary>
    ''' Error events from both business objects, b and bVAt, end up here and are shown as critical
    ''' message boxes.
    ''' </summary>
    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise, bVAt._errorRaise
        MsgBox(messege, MsgBoxStyle.Critical)
    End Sub

    ''' <summary>
    ''' Activated fires on every return to the form, not just the first time, so permissions are
    ''' applied again and the list is reloaded with two empty arguments each time.
    ''' </summary>
    Private Sub FrmOrder_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Security()
        Call LoadList("", "")
    End Sub
    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Call ClearMemoryUses()
    End Sub

    ''' <summary>
    ''' Ctrl+F1 and Ctrl+N are tested before the general Ctrl branch, so neither ever reaches the
    ''' Select Case. F3 is matched without checking modifiers, so F3 with any modifier also starts a
    ''' search.
    ''' </summary>
    Private Sub Frm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.Control AndAlso e.KeyCode = Keys.F1 Then
            Call OpenHelp(30)
        ElseIf e.KeyCode = Keys.F3 Then
            T_Search.PerformClick()
        ElseIf e.Control AndAlso e.KeyCode = Keys.N Then
            CheckVAT = Not CheckVAT
        ElseIf e.Control Then
            Select Case e.KeyCode
                Case Keys.P
                    T_Print.PerformClick()
                Case Keys.A
                    T_SelectAll.PerformClick()
                Case Keys.R
                    ThanhToanPhieuToolStripMenuItem.PerformClick()
                Case Keys.L
                    Call FormatLang()

                Case Keys.F
                    cboObject.Focus()

            End Select
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Fills the object combo for the selected group. A row with s_ID "0" is inserted at the top as
    ''' the select-all choice, so the list always opens on it. If the service returns Nothing, the
    ''' combo is bound to Nothing, has no rows, and its value is cleared.
    ''' </summary>
    Private Sub LoadObject()
        If cboGroup.Value Is Nothing Then Exit Sub
        Dim tbl As DataTable = bObj.getShort(1, cboGroup.Value)
        If Not tbl Is Nothing Then
            Dim r As DataRow = tbl.NewRow
            r.Item("s_ID") = "0"
            r.Item("fullname") = m_SelectAll
            tbl.Rows.InsertAt(r, 0)
        End If
        cboObject.DisplayMember = "fullname"
        cboObject.ValueMember = "s_ID"
        cboObject.DataSource = tbl
        If cboObject.Rows.Count > 0 Then
            cboObject.Rows(0).Activated = True
        Else
            cboObject.Value = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Order matters here. cboTime must be taken from the toolbar before SetFilterTime uses it. The
    ''' group list is bound and its "0" all-groups row activated before the key and close-up
    ''' handlers are attached. fPageLoad is set last, so it only turns True after everything else
    ''' has loaded.
    ''' </summary>
    Private Sub Frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.LabelStatus.Text = m_strLableStatus
        UltraLabel1.Appearance.Image = My.Resources.sale
        cboTime = tbManager.Toolbars("tool1").Tools("cboTime")
        Call SetFilterTime(cboTime)
        Dim bgr As New BObjectGroups
        Dim tblgr As DataTable = bgr.getListByUser(m_UIDLogin)
        If Not IsNothing(tblgr) Then
            Dim rg As DataRow = tblgr.NewRow
            rg.Item("s_ID") = "0"
            rg.Item("s_Name") = m_SelectAll
            tblgr.Rows.InsertAt(rg, 0)
        End If
        cboGroup.DisplayMember = "s_Name"
        cboGroup.ValueMember = "s_ID"
        cboGroup.DataSource = tblgr
        If cboGroup.Rows.Count > 0 Then cboGroup.Rows(0).Activated = True

        AddHandler cboGroup.KeyUp, AddressOf Ultracombo_KeyUp
        AddHandler cboGroup.AfterCloseUp, AddressOf Ultracombo_AfterCloseUp
        AddHandler cboObject.KeyUp, AddressOf Ultracombo_KeyUp
        AddHandler cboObject.AfterCloseUp, AddressOf Ultracombo_AfterCloseUp
        ' Picks the second time-filter entry when mbc.isShowAll is set, otherwise the first.
        If mbc.isShowAll Then
            cboTime.SelectedIndex = 1
        Else
            cboTime.SelectedIndex = 0

        End If
        ' Translation runs only when m_Lang is not 1, so language 1 keeps the designer texts.
        If m_Lang <> 1 Then
            LoadLang()
        End If
        SetInfoTitle(Me, UltraLabel1.Text)
        fPageLoad = True
    End Sub
    ''' <summary>
    ''' Reads rights for several function numbers and applies them to toolbar tools and menu items.
    ''' Function 30, the same number passed to OpenHelp, supplies the edit, add and delete flags
    ''' that later gate ADDITEM and EDITITEM.
    ''' </summary>
    Private Sub Security()
        T_Inbanle.Visible = mbc.isShowPOS
        Dim r As MFuncRight = getPermitFunc(m_UIDLogin, 30)
        f_SecE = r.U
        f_SecA = r.A
        f_SecD = r.D
        tbManager.Tools("btnAdd").SharedProps.Enabled = f_SecA
        tbManager.Tools("btnEdit").SharedProps.Enabled = f_SecE
        tbManager.Tools("btnDel").SharedProps.Enabled = f_SecD
        T_Add.Enabled = f_SecA
        T_DEL.Enabled = f_SecD
        r = getPermitFunc(m_UIDLogin, 32)

        f_SecDIncome = r.D
        r = getPermitFunc(m_UIDLogin, 102)
        ' Creating a VAT bill needs both the A and R rights of function 102.
        If r.A AndAlso r.R Then
            f_CreateVAT = True
        Else
            T_CreateVAT.Visible = False

        End If


        r = getPermitFunc(m_UIDLogin, 31)
        f_Return = r.A
        If Not (r.R AndAlso r.A) Then T_Return.Visible = False
        T_Export.Visible = QuyenExportExcel
        f_Duyetphieu = QuyenDuyetPhieu()
        T_Duyet.Visible = f_Duyetphieu
        T_Boduyet.Visible = f_Duyetphieu
        T_UpdateDebtOld.Visible = False
        bntSendHQ.Visible = m_isSendHQ
        T_SelectProductVAT.Visible = m_IsBillVAT
        ' This line overrides the visibility set above, so the VAT-creation item shows only when
        ' VAT billing is on and f_CreateVAT is True.
        T_CreateVAT.Visible = m_IsBillVAT AndAlso f_CreateVAT

        tbManager.Tools("btnBanLe").SharedProps.Visible = mbc.isShowPOS
        T_EditBanLe.Visible = mbc.isShowPOS
    End Sub
    ''' <summary>
    ''' Returns True when the accounting period containing DayMonth is closed for orders for this
    ''' user. EDITITEM refuses to edit in that case.
    ''' </summary>
    Private Function CheckCloseBook(ByVal DayMonth As Date) As Boolean
        Dim bPublic As New BLL.BPublic
        Return bPublic.CheckCloseBook(BLL.BPublic.TypeNumber.ht_Order, DayMonth, m_UIDLogin)
    End Function

    '#########################################################################
    '################## Function: Ngôn ngữ ###################################
    '#########################################################################
#Region "Phuong ngu"

    ''' <summary>
    ''' Builds the two grid tooltips from translated fragments. The joining word is chosen by
    ''' m_Lang, following the same language-1 rule as Frm_Load.
    ''' </summary>
    Private Sub SetLabelStatus()
        Dim strPhieuXuatHangBan As String = TextMultiLang(m_Lang, "Phiếu xuất hàng bán", 1597)
        Dim strTrong As String = " trong "
        If m_Lang <> 1 Then strTrong = " in "

        Me.ToolTip1.SetToolTip(Me.GridProduct, TextMultiLang(m_Lang, "Chi tiết danh sách hàng", 1577) & strTrong & strPhieuXuatHangBan)
        Me.ToolTip1.SetToolTip(Me.Grid, TextMultiLang(m_Lang, "Danh sách", 1484) & " " & strPhieuXuatHangBan)
    End Sub

    ' ----------------- load ngon ngu --------------------
    Private Sub LoadLang()
        ' Translates the context menu, the toolbar and the form controls, then the time-filter
        ' combo entries separately.
        ClsLang.FormatLang(m_Lang, New ContextMenuStrip() {ctMenu}, Nothing, New UltraToolbarsManager() {tbManager}, Nothing, Nothing, Nothing, Me, Nothing)
        Dim cbo As ComboBoxTool = tbManager.Toolbars("tool1").Tools("cboTime")
        ClsLang.FormatCboTime(m_Lang, cbo)

    End Sub
    ''' <summary>
    ''' Opens a non-modal editor over the same controls, reached through Ctrl+L.
    ''' </summary>
    Private Sub FormatLang()
        Dim fm As New FrmFormatLangForm(New ContextMenuStrip() {ctMenu}, Nothing, New UltraToolbarsManager() {tbManager}, Nothing, Nothing, Nothing, Me, Nothing)
        fm.Show()
    End Sub

#End Region

    ''' <summary>
    ''' Opens the active order read-only: the three save tools are disabled and the edit tool is
    ''' shown. If the dialog returns an id, the list is reloaded on it. Any exception is shown
    ''' instead of being thrown.
    ''' </summary>
    Private Sub View()
        Try
            Dim rIndex As UltraGridRow = Grid.ActiveRow
            If rIndex Is Nothing Then Exit Sub
            ' Index -1 means the active row is not a data row, so there is nothing to open.
            If rIndex.Index = -1 Then Exit Sub
            Dim StrId As String = rIndex.Cells("s_ID").Value
            Dim frm As New FrmNewOrder
            Call frm.LoadInfo(StrId, Nothing, False, Nothing)
            frm.tbManager.Tools("btnSave").SharedProps.Enabled = False
            frm.tbManager.Tools("btnSaveandprint").SharedProps.Enabled = False
            frm.tbManager.Tools("btnSaveClose").SharedProps.Enabled = False
            frm.tbManager.Tools("btnEdit").SharedProps.Visible = True
            Dim id As String = frm.ShowDialog(True)
            If id <> "" Then Call LoadList(id, "")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub
    ''' <summary>
    ''' Searches child rows depth-first for a leaf row whose ColName cell equals Value. Rows that
    ''' have child bands are recursed into but not compared themselves. fFinish is shared across the
    ''' recursion and stops further calls once a match is found. The caller must set it to False
    ''' first, or the search returns at once.
    ''' </summary>
    Private Sub FindItem(ByVal rParent As Infragistics.Win.UltraWinGrid.UltraGridRow, ByVal ColName As String, ByVal Value As String)  'tim kiem dệ qui
        If fFinish = True Then Exit Sub
        Dim childRow As Infragistics.Win.UltraWinGrid.UltraGridRow
        For i As Integer = 0 To rParent.ChildBands.Count - 1
            For Each childRow In rParent.ChildBands(i).Rows
                If Not childRow.ChildBands Is Nothing Then
                    FindItem(childRow, ColName, Value)
                Else
                    If childRow.Cells(ColName).Value = Value Then
                        rParent.ExpandAll()
                        childRow.Activated = True
                        fFinish = True
                        Exit Sub
                    End If
                End If
            Next
        Next
    End Sub
    ''' <summary>
    ''' Does nothing unless mbc.ShowIncomeOnOrder is set. With isSetValue True, each row's raw
    ''' isDebt code is replaced by a display label and coloured. With False, the labels already
    ''' present are read back and only the colours are reapplied. Comparisons ignore case: a cell
    ''' holding "yesno" matches the second branch, turns red and gets that branch's label.
    ''' </summary>
    Private Sub SetColorGrid(ByVal isSetValue As Boolean)
        If mbc.ShowIncomeOnOrder = False Then Exit Sub
        Dim ic As Color
        Dim rIndex As UltraGridRow
        Dim Rows As RowEnumerator = Grid.Rows.GetEnumerator
        While Rows.MoveNext
            rIndex = Rows.Current
            If isSetValue Then
                If rIndex.Cells("isDebt").Value.ToString.ToLower = "YES".ToLower Then
                    rIndex.Appearance.ForeColor = Color.DarkOrange
                    rIndex.Cells("isDebt").Value = "Đã thu"
                ElseIf rIndex.Cells("isDebt").Value.ToString.ToLower = "YESNO".ToLower Then
                    rIndex.Appearance.ForeColor = Color.Red
                    rIndex.Cells("isDebt").Value = "Thu 1 phần"
                Else
                    ' ic is never assigned, so it holds the default Color value. This resets
                    ' unmatched rows to the grid's normal colour and clears any earlier highlight.
                    rIndex.Appearance.ForeColor = ic
                    rIndex.Cells("isDebt").Value = "Chưa thu"
                End If
            Else
                If rIndex.Cells("isDebt").Value.ToString.ToLower = "Đã thu".ToLower Then
                    rIndex.Appearance.ForeColor = Color.DarkOrange
                ElseIf rIndex.Cells("isDebt").Value.ToString.ToLower = "Thu 1 phần".ToLower Then
                    rIndex.Appearance.ForeColor = Color.Red
                Else
                    rIndex.Appearance.ForeColor = ic

                End If
            End If
        End While
    End Sub
    ''' <summary>
    ''' Opens the point-of-sale entry form as a new order and reloads the list on the id it returns,
    ''' if any.
    ''' </summary>
    Private Sub AddPOS()
        Dim fm As New frmNewOrderPOS
        Dim id As String = fm.ShowForm(False)
        If id <> "" Then Call LoadList(id, "")
    End Sub
    ''' <summary>
    ''' Opens a blank order editor with the edit tool hidden, since there is no saved record to
    ''' switch into edit mode.
    ''' </summary>
    Private Sub ADDITEM()
        Dim id As String = ""
        Dim frm As New FrmNewOrder()
        frm.tbManager.Tools("btnEdit").SharedProps.Visible = False
        id = frm.ShowDialog(False)
        If id <> "" Then Call LoadList(id, "")
    End Sub
    ''' <summary>
    ''' Edits the active order only after a chain of blocking checks, in this order: edit right,
    ''' closed period, KiemTraChotHangton, a linked receipt, a prepayment, a commission payment,
    ''' then a return. The first check that fails shows its message, or just exits, and nothing is
    ''' opened.
    ''' </summary>
    Private Sub EDITITEM(ByVal isPOS As Boolean)
        If Not f_SecE Then Exit Sub
        Dim rIndex As UltraGridRow = Grid.ActiveRow
        If rIndex Is Nothing Then Exit Sub
        If rIndex.Index = -1 Then Exit Sub
        Dim indexRow As Integer = rIndex.Index
        If CheckCloseBook(rIndex.Cells("dt_OrderDate").Value) Then
            ShowMsgMultiLang("Người dùng không được cấp quyền thay đổi sau khi đã khóa sổ", 421)
        ElseIf KiemTraChotHangton(rIndex.Cells("s_Order_ID").Value, CDate(rIndex.Cells("dt_OrderDate").Value)) Then
            Exit Sub
        Else
            ' A non-empty result means the order has already been paid through the voucher whose
            ' number it holds.
            Dim PTKeToan As String = b.LaySophieuthu(rIndex.Cells("s_ID").Value)
            If PTKeToan <> "" Then
                ShowMsg("Phiếu đã thu tiền tại phiếu: " & PTKeToan, "Thông báo")
            Else
                ' PTKeToan is empty when this line runs. The message shows whatever PTKeToan holds
                ' after checkPrepay returns.
                If b.checkPrepay(rIndex.Cells("s_ID").Value, PTKeToan) Then
                    If m_Lang = 1 Then
                        ShowMsg("Phiếu xuất hàng có liên quan đến phiếu thu đặt cọc : " + PTKeToan, m_MsgCaption)
                    Else
                        ShowMsg(clsLang.getLang(m_Lang, 1413) & "(" & PTKeToan & ")", m_MsgCaption)
                    End If

                Else
                    Dim strChiHH As String = ""
                    If b.checkChiHH(rIndex.Cells("s_ID").Value, strChiHH) Then
                        If m_Lang = 1 Then
                            ShowMsg("Phiếu xuất hàng '" & rIndex.Cells("s_Order_ID").Value & "' đã phát sinh phiếu chi hoa hồng : " & strChiHH, m_MsgCaption)
                        Else
                            ShowMsg(clsLang.getLang(m_Lang, 1414) & "(" & strChiHH & ")", m_MsgCaption)
                        End If

                    Else
                        ' The row is fetched again by its saved index from the top-level rows
                        ' before the return check and before the editor opens.
                        rIndex = Grid.Rows(indexRow)
                        'Kiểm các phiếu xuất hàng liên quan chưa trả hàng
                        If b.CheckTraHang(rIndex.Cells("s_ID").Value, pnhaptra) Then
                            If m_Lang = 1 Then
                                ShowMsg("Phiếu xuất hàng '" & rIndex.Cells("s_Order_ID").Value & "' đã phát sinh " & pnhaptra, m_MsgCaption)
                            Else
                                ShowMsg(clsLang.getLang(m_Lang, 1416) & "(" & pnhaptra & ")", m_MsgCaption)
                            End If

                        Else
                            ' The POS editor is used only when the caller asks for it and POS is
                            ' enabled. Otherwise the standard editor opens, even when isPOS is
                            ' True.
                            If isPOS AndAlso mbc.isShowPOS Then
                                Dim f As New frmNewOrderPOS
                                f.loadEdit(rIndex.Cells("s_ID").Value, False, False)
                                Dim id As String = f.ShowForm(True)
                                If id <> "" Then Call LoadList(id, "")
                            Else
                                Dim frm As New FrmNewOrder()
                                frm.LoadInfo(rIndex.Cells("s_ID").Value, Nothing, False, Nothing)
                                frm.tbManager.Tools("btnEdit").SharedProps.Visible = False
                                Dim id As String = frm.ShowDialog(True)
                                If id <> "" Then Call LoadList(id, "")
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Sub
End Class
