' Code-behind for the order list screen: it deletes sales-issue orders, copies one, prints one or
' several, loads the order grid and its detail grid, and handles the toolbar. Every path that
' changes or filters data ends in LoadList, which rebuilds Grid from b.getList using the time,
' group and object filters and can reselect a row by its s_ID. DEL runs a fixed series of checks
' on each order before it writes an event, writes order history and deletes through b.DELETEDB.
' fDel is True while DEL is running, and fFinish is set by FindItem when LoadList searches grouped
' rows.
Imports TorbeVia.BLL
Imports System.Linq
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.Shared
Imports Infragistics.Win.UltraWinGrid

Partial Public Class FrmOrder
    Inherits System.Windows.Forms.Form

#Region "Private Function"
    ''' <summary>
    ''' Deletes the selected orders. More than one selected row uses the batch branch, where a
    ''' blocked row can be skipped. Otherwise only the active row is used, and any failed check ends
    ''' the call.
    ''' </summary>
    Private Sub DEL()

        Dim mv_sIndex As String = ""
        ' fDel is reset to False only at the end of the method. The Exit Sub returns inside the
        ' Try leave before that point.
        fDel = True

        Dim mv_sOrder_ID As String
        Dim mv_sID As String = ""
        Dim mv_dOrderDate As Date
        Dim bDeleteApprove As Boolean = False
        Dim s_PurchaseID As String = "", s_Quote_ID As String = ""
        Try

            ' Exactly one selected row, or none, falls to the active-row branch below.
            If Grid.Selected.Rows.Count > 1 Then
                ' The batch is confirmed once, up front. For 3 selected rows the message is
                ' m_PathDelFirst & "3" & m_PathDelLast. Any answer but Yes stops before anything
                ' is deleted.
                Dim s_message As String = m_PathDelFirst & Grid.Selected.Rows.Count & m_PathDelLast
                If ShowMsgYesNoCancel(s_message, m_MsgCaption) <> Windows.Forms.DialogResult.Yes Then Exit Sub
                ' Rows are deleted one by one in selection order. A stop partway leaves the
                ' earlier rows deleted.
                For i As Integer = 0 To Grid.Selected.Rows.Count - 1
                    bDeleteApprove = False
                    ' CDate throws on an empty date cell. The Catch shows the error and the rest
                    ' of the batch is dropped.
                    mv_dOrderDate = CDate(Grid.Selected.Rows(i).Cells("dt_OrderDate").Value)
                    mv_sOrder_ID = (Grid.Selected.Rows(i).Cells.Item("s_Order_ID").Value).ToString
                    mv_sID = CType(Grid.Selected.Rows(i).Cells.Item("s_ID").Value, String)
                    s_PurchaseID = CStr(Grid.Selected.Rows(i).Cells.Item("s_PurchaseID").Value)
                    s_Quote_ID = CStr(Grid.Selected.Rows(i).Cells.Item("s_Quote_ID").Value)

                    ' For a closed-book date, m_Lang = 1 lets the user go on with the next row
                    ' (Yes) or stop (No). Other languages show the message and always skip the
                    ' row.
                    If CheckCloseBook(mv_dOrderDate) = True Then
                        If m_Lang = 1 Then
                            If ShowMsgYesNo("Không thể xóa phiếu '" & mv_sOrder_ID & "' !" & vbNewLine & " Vì người dùng không được cấp quyền thay đổi sau khi đã khóa sổ ! Tiếp tục xóa hay dừng lại ?", m_MsgCaption) = Windows.Forms.DialogResult.No Then Exit Sub
                        Else

                            ShowMsgMultiLang("Người dùng không được cấp quyền thay đổi sau khi đã khóa sổ", 421)
                        End If
                        Continue For

                    End If

                    If KiemTraChotHangton(mv_sOrder_ID, mv_dOrderDate) Then
                        Continue For
                    End If

                    'kiem tra phiếu thu liên quan
                    Dim s_SoPhieu As String

                    ' A non-empty receipt number ends the whole batch, not just this row, and in
                    ' every language.
                    s_SoPhieu = b.LaySophieuthu(mv_sID)
                    If s_SoPhieu <> "" Then
                        ShowMsg("Phiếu '" & mv_sOrder_ID & "' đã thu tiền tại phiếu: " & s_SoPhieu, "Thông báo")
                        Exit Sub
                    End If
                    ' The next four checks share one pattern. With m_Lang = 1, Yes skips this row
                    ' and No reloads and stops. Other languages show a clsLang message and stop
                    ' the batch.
                    If b.checkPrepay(mv_sID, s_SoPhieu) Then
                        If m_Lang = 1 Then
                            If ShowMsgYesNo("Phiếu xuất hàng số: '" & mv_sOrder_ID & "' có liên quan phiếu thu đặt cọc : '" & s_SoPhieu & "' ! Không được xóa !" & vbNewLine & "Tiếp tục xóa những phiếu đang chọn hay dừng lại ?" & vbNewLine & "    Chọn YES để tiếp tục tiến trình." & vbNewLine & "    Chọn NO để dừng lại.", m_MsgCaption) = Windows.Forms.DialogResult.No Then
                                LoadList()

                                Exit Sub
                            End If
                            Continue For
                        Else

                            ShowMsg(clsLang.getLang(m_Lang, 1413) & "(" & s_SoPhieu & ")", m_MsgCaption)
                            LoadList()

                            Exit Sub
                        End If
                    End If

                    If b.checkChiHH(mv_sID, s_SoPhieu) Then
                        If m_Lang = 1 Then
                            If ShowMsgYesNo("Phiếu xuất hàng số: '" & mv_sOrder_ID & "' đã đã được chi hoa hồng : '" & s_SoPhieu & "' ! Không được xóa !" & vbNewLine & "Tiếp tục xóa những phiếu đang chọn hay dừng lại ?" & vbNewLine & "    Chọn YES để tiếp tục tiến trình." & vbNewLine & "    Chọn NO để dừng lại.", m_MsgCaption) = Windows.Forms.DialogResult.No Then
                                LoadList()

                                Exit Sub
                            End If
                            Continue For
                        Else

                            ShowMsg(clsLang.getLang(m_Lang, 1414) & "(" & s_SoPhieu & ")", m_MsgCaption)
                            Exit Sub
                        End If
                    End If
                    If b.checkDel_OrderTotal(mv_sID) Then
                        If m_Lang = 1 Then
                            If ShowMsgYesNo("Phiếu xuất hàng số: '" & mv_sOrder_ID & "' đã phát sinh phiếu xuất tổng hợp. Không được xóa !" & vbNewLine & "Tiếp tục xóa những phiếu đang chọn hay dừng lại ?" & vbNewLine & "    Chọn YES để tiếp tục tiến trình." & vbNewLine & "    Chọn NO để dừng lại.", m_MsgCaption) = Windows.Forms.DialogResult.No Then
                                LoadList()

                                Exit Sub
                            End If
                            Continue For
                        Else

                            ShowMsg(clsLang.getLang(m_Lang, 1417) & "(" & s_SoPhieu & ")", m_MsgCaption)
                            Exit Sub
                        End If
                    End If

                    If b.CheckTraHang(mv_sID, pnhaptra) Then
                        If m_Lang = 1 Then
                            If ShowMsgYesNo("Phiếu xuất hàng số: '" & mv_sOrder_ID & "' đã phát sinh " & pnhaptra & "! Không được xóa !" & vbNewLine & "Tiếp tục xóa những phiếu đang chọn hay dừng lại ?" & vbNewLine & "    Chọn YES để tiếp tục tiến trình." & vbNewLine & "    Chọn NO để dừng lại.", m_MsgCaption) = Windows.Forms.DialogResult.No Then
                                LoadList()

                                Exit Sub
                            End If
                            Continue For
                        Else

                            ShowMsg(clsLang.getLang(m_Lang, 1416) & "(" & pnhaptra & ")", m_MsgCaption)
                            Exit Sub
                        End If
                    End If

                    ' An order without an index cannot be passed to DELETEDB, so the list is
                    ' reloaded and the batch stops.
                    mv_sIndex = b.getIndexOrder(mv_sID)
                    If mv_sIndex = "" Then
                        LoadList()

                        Exit Sub
                    End If
                    Dim sidHQ As String
                    ' IsNull turns an empty HQ id into "". That empty value later decides whether
                    ' the HQ download flag is updated.
                    sidHQ = CStr(IsNull(Grid.Selected.Rows(i).Cells.Item("s_IDFromHQ").Value, ""))
                    ' A reason is asked for each row, before the HQ delete. An empty reason ends
                    ' the batch, and earlier rows stay deleted.
                    Dim f_Delete As New frmLydoHuy()

                    Dim sLydo As String = f_Delete.showform()
                    If sLydo = "" Then Exit Sub
                    'xóa phan hq
                    If Not DELHQ(mv_sID) Then
                        If m_Lang = 1 Then
                            If ShowMsgYesNo("Không thể xóa phiếu '" & mv_sOrder_ID & "' trên HQ !" & vbNewLine & " Có chấp nhận xóa phiếu này không ?", m_MsgCaption) = Windows.Forms.DialogResult.No Then
                                Continue For
                            End If
                        Else

                            ShowMsg(clsLang.getLang(m_Lang, 1063) & "(" & mv_sOrder_ID & ")", m_MsgCaption) 'Khong xoa phan hq
                            Exit Sub
                        End If
                    End If

                    Dim SIdE As String = ""
                    ' The steps run in order: event log, then order history under the event id in
                    ' SIdE, then the database delete. If any step fails, the batch stops at this
                    ' row.
                    If Not UpdateEvent(m_UIDLogin, "Xóa phiếu xuất hàng số: '" & Grid.Selected.Rows(i).Cells.Item("s_Order_ID").Value & "'(" & sLydo & ")", TypeEvents.Order, SIdE, "XH") Then Exit Sub
                    If bEvent.WriteHisOrder(mv_sID, SIdE) Then
                        If b.DELETEDB(mv_sID, mv_sIndex, CStr(Grid.Selected.Rows(i).Cells.Item("s_Quote_ID").Value), CStr(Grid.Selected.Rows(i).Cells.Item("s_PurchaseID").Value), bDeleteApprove) Then
                            ' Only orders that came from HQ have their HQ download state changed,
                            ' by passing False.
                            If sidHQ <> "" Then
                                'xóa hq
                                clsUploadHQ.UpdateDownloadOrder(sidHQ, False)
                            End If
                        Else
                            Exit Sub
                        End If

                    Else
                        Exit Sub
                    End If

                Next

            Else

                Dim mv_OActive As Infragistics.Win.UltraWinGrid.UltraGridRow
                mv_OActive = Grid.ActiveRow
                ' A missing active row or an index of -1 leaves without doing anything.
                If mv_OActive Is Nothing Then Exit Sub
                If mv_OActive.Index = -1 Then Exit Sub
                mv_sID = mv_OActive.Cells("s_ID").Value.ToString()
                If mv_sID = "" Then Exit Sub
                mv_dOrderDate = CDate(mv_OActive.Cells("dt_OrderDate").Value)
                mv_sOrder_ID = mv_OActive.Cells.Item("s_Order_ID").Value.ToString()
                mv_sID = mv_OActive.Cells.Item("s_ID").Value.ToString()
                s_PurchaseID = mv_OActive.Cells.Item("s_PurchaseID").Value.ToString()
                s_Quote_ID = mv_OActive.Cells.Item("s_Quote_ID").Value.ToString()
                ' In this branch every blocking check shows its message and ends the call. There
                ' is no option to continue.
                If CheckCloseBook(mv_dOrderDate) = True Then
                    ShowMsgMultiLang("Người dùng không được cấp quyền thay đổi sau khi đã khóa sổ", 421)
                    Exit Sub
                End If
                If KiemTraChotHangton(mv_sOrder_ID, mv_dOrderDate) Then
                    Exit Sub
                End If

                'kiem tra phiếu thu liên quan
                Dim s_SoPhieu As String

                s_SoPhieu = b.LaySophieuthu(mv_sID)

                If s_SoPhieu <> "" Then
                    ShowMsg("Phiếu đã thu tiền tại phiếu: " & s_SoPhieu, "Thông báo")
                    Exit Sub
                End If
                If b.checkPrepay(mv_sID, s_SoPhieu) Then
                    If m_Lang = 1 Then
                        ShowMsg("Phiếu xuất hàng số: '" & mv_sOrder_ID & "' có liên quan phiếu thu đặt cọc : '" & s_SoPhieu & "' ! Không được xóa !", m_MsgCaption)
                    Else
                        ShowMsg(clsLang.getLang(m_Lang, 1413) & "(" & s_SoPhieu & ")", m_MsgCaption)
                    End If
                    Exit Sub
                End If

                If b.checkDel_OrderTotal(mv_sID) Then
                    If m_Lang = 1 Then
                        ShowMsg("Phiếu xuất hàng số: '" & mv_sOrder_ID & "' đã phát sinh phiếu xuất tổng hợp. Không được xóa !", m_MsgCaption)
                    Else
                        ShowMsg(clsLang.getLang(m_Lang, 1417), m_MsgCaption)
                    End If

                    Exit Sub
                End If
                If b.CheckTraHang(mv_sID, pnhaptra) Then
                    If m_Lang = 1 Then
                        ShowMsg("Phiếu xuất hàng '" & mv_sOrder_ID & "' đã phát sinh " & pnhaptra & "! Không được xóa !", m_MsgCaption)
                    Else

                        ShowMsg(clsLang.getLang(m_Lang, 1416) & "(" & pnhaptra & ")", m_MsgCaption)
                    End If

                    Exit Sub
                End If

                ' The commission check passes and shows pnhaptra, not s_SoPhieu as in the batch
                ' branch. It also runs after the return check, not before it.
                If b.checkChiHH(mv_sID, pnhaptra) Then
                    If m_Lang = 1 Then
                        ShowMsg("Phiếu xuất hàng '" & mv_sOrder_ID & "' đã phát sinh chi tiền hoa hồng '" & pnhaptra & "' ! Không được xóa !", m_MsgCaption)
                    Else

                        ShowMsg(clsLang.getLang(m_Lang, 498) & "(" & pnhaptra & ")", m_MsgCaption)
                    End If

                    Exit Sub
                End If
                ' The single delete is confirmed only after every check has passed. The batch
                ' branch asks before its checks.
                If ShowMsgYesNoCancel(m_MsgAskDel, m_MsgCaption) <> Windows.Forms.DialogResult.Yes Then
                    Exit Sub
                End If
                mv_sIndex = b.getIndexOrder(mv_sID)
                If mv_sIndex = "" Then Exit Sub
                Dim sidHQ As String
                sidHQ = CStr(IsNull(mv_OActive.Cells.Item("s_IDFromHQ").Value, ""))
                Dim f_DeleteIn As New frmLydoHuy()
                Dim sLydo As String = f_DeleteIn.showform()
                If sLydo = "" Then Exit Sub
                'xóa hq
                If Not DELHQ(mv_sID) Then
                    If m_Lang = 1 Then
                        If ShowMsgYesNo("Không thể xóa phiếu '" & mv_sOrder_ID & "' trên HQ !" & vbNewLine & " Có chấp nhận xóa phiếu này không ?", m_MsgCaption) = Windows.Forms.DialogResult.No Then
                            Exit Sub
                        End If
                    Else

                        ShowMsg(clsLang.getLang(m_Lang, 1063) & "(" & mv_sOrder_ID & ")", m_MsgCaption) 'Khong xoa phan hq
                        Exit Sub
                    End If
                End If

                Dim s_IDEvent As String = ""
                ' The event, history and delete calls are nested, so a False from any of them ends
                ' the sequence with no further message.
                If UpdateEvent(m_UIDLogin, "Xóa phiếu xuất hàng số: '" & mv_sOrder_ID & "' (" & sLydo & ")", TypeEvents.Order, s_IDEvent, "XH") Then
                    If bEvent.WriteHisOrder(mv_sID, s_IDEvent) Then
                        If b.DELETEDB(mv_sID, mv_sIndex, CStr(mv_OActive.Cells.Item("s_Quote_ID").Value), CStr(mv_OActive.Cells.Item("s_PurchaseID").Value), bDeleteApprove) Then
                            If sidHQ <> "" Then
                                'xóa hq
                                clsUploadHQ.UpdateDownloadOrder(sidHQ, False)
                            End If
                        End If
                    End If

                End If

            End If

        Catch ex As Exception
            ShowMsg(ex.Message, m_MsgCaption)
        End Try
        ' Reached when the Try completes or after the Catch shows an exception. In the batch
        ' branch s_PurchaseID holds the last row read, so the purchase-order screen is told to
        ' reload only when that row had a purchase id.
        fDel = False
        If s_PurchaseID <> "" Then SendMsgFunc("FrmNewPurchaseOrder.ReloadList")
        LoadList()

    End Sub

    ''' <summary>
    ''' Opens a new-order form pre-filled from the active row. It needs an active row with a valid
    ''' index and the f_SecA permission.
    ''' </summary>
    Private Sub COPYITEM()

        Dim ActiveRow As Infragistics.Win.UltraWinGrid.UltraGridRow = Grid.ActiveRow
        If ActiveRow Is Nothing Then Exit Sub
        If ActiveRow.Index = -1 Then Exit Sub
        If Not f_SecA Then ShowMsgMultiLang("Người dùng không được cấp quyền này !", 8) : Exit Sub
        Dim f As New FrmNewOrder()
        f.CopyInfo(CStr(ActiveRow.Cells.Item("s_ID").Value))
        ' ShowDialog returns the new order's id, or "" when nothing was saved. A saved copy is
        ' reloaded and selected by that id.
        Dim s_sID As String = f.ShowDialog(False)
        If s_sID <> "" Then LoadList(s_sID)
    End Sub
#End Region
#Region "Report"
    ''' <summary>
    ''' Opens frmPrint_New for one order, or for several joined with semicolons. CheckOrderIsIncome
    ''' can block either path.
    ''' </summary>
    Private Sub ViewReport()
        Dim ActiveRow As Infragistics.Win.UltraWinGrid.UltraGridRow = Grid.ActiveRow
        If ActiveRow Is Nothing OrElse ActiveRow.Index = -1 Then Exit Sub
        If Grid.Selected.Rows.Count > 1 Then
            Dim s_SoPhieu As String = ""
            Dim ID As String = ""
            ' Without f_SecPrintOrder, rows created by another user are skipped silently in the
            ' batch. The single-row path shows a message instead.
            For i As Integer = 0 To Grid.Selected.Rows.Count - 1
                'kiem tra chung tu la xuat tra hang hay xuat thong thuong
                If Not ModMain.CheckOrderIsIncome(Grid.Selected.Rows(i).Cells.Item("s_ID").Value.ToString, Grid.Selected.Rows(i).Cells.Item("s_Order_ID").Value.ToString) Then Exit Sub
                If Not ModMain.f_SecPrintOrder Then
                    Dim s_UserCreatePN As String = b.getUserCreate(Grid.Selected.Rows(i).Cells.Item("s_ID").Value.ToString())
                    If s_UserCreatePN.Trim.ToLower <> ModMain.m_UIDLogin.Trim.ToLower Then

                        Continue For
                    End If
                End If
                s_SoPhieu = s_SoPhieu & Grid.Selected.Rows(i).Cells.Item("s_Order_ID").Value.ToString & ";"
                ID = ID & Grid.Selected.Rows(i).Cells.Item("s_ID").Value.ToString & ";"

            Next
            ' Printing goes on only when at least one row passed the checks.
            If ID <> "" AndAlso s_SoPhieu <> "" Then
            Else

                Exit Sub
            End If
            ' Drops the trailing separator, so "A;B;" becomes "A;B" for order numbers and ids
            ' alike.
            s_SoPhieu = s_SoPhieu.Substring(0, Len(s_SoPhieu) - 1)
            ID = ID.Substring(0, Len(ID) - 1)
            Dim f As New frmPrint_New(s_SoPhieu, ID)
            f.ShowDialog("ChungTuBanHang")

        Else
            'kiem tra chung tu la xuat tra hang hay xuat thong thuong
            If Not ModMain.CheckOrderIsIncome(ActiveRow.Cells.Item("s_ID").Value.ToString, "") Then Exit Sub
            If Not ModMain.f_SecPrintOrder Then
                Dim s_UserCreatePN As String = b.getUserCreate(ActiveRow.Cells.Item("s_ID").Value.ToString())
                If s_UserCreatePN.Trim.ToLower <> ModMain.m_UIDLogin.Trim.ToLower Then
                    ModMain.ShowMsg(ModMain.m_PhanquyenInphieuxuat, "Thông báo")

                    Exit Sub
                End If
            End If
            Dim f As New frmPrint_New(ActiveRow.Cells.Item("s_Order_ID").Value.ToString, ActiveRow.Cells.Item("s_ID").Value.ToString)
            ' Only the single-order print passes the customer id through object_ID.
            f.object_ID = CStr(ActiveRow.Cells.Item("s_objectID").Value)
            f.ShowDialog("ChungTuBanHang")
        End If

    End Sub
#End Region
#Region "Load Data"
    ''' <summary>
    ''' Rebuilds Grid from b.getList. When s_ID is given, the matching row is activated. When no row
    ''' is selected, details are requested for "-1".
    ''' </summary>
    Private Sub LoadList(Optional ByVal s_ID As String = "", Optional ByVal sFilter As String = "")
        If cboTime Is Nothing Then Exit Sub
        ' With no time filter selected nothing is loaded, and the grid keeps its old rows.
        If cboTime.SelectedIndex = -1 Then Exit Sub

        Dim sGroup As String = ""
        If Not cboObject.Value Is Nothing Then
            sGroup = CStr(cboObject.Value)
        End If
        Dim sGroup1 As String = ""
        If Not cboGroup.Value Is Nothing Then
            sGroup1 = CStr(cboGroup.Value)
        End If

        ' The combo index is shifted by m_IndexFilterAll before it goes to b.getList. The shift is
        ' the same one used against 7 in the toolbar handler.
        Dim index As Integer = cboTime.SelectedIndex + m_IndexFilterAll
        Dim soure As DataTable = _
        b.getList(index, dtFrom.Value, dtTo.Value, m_UIDLogin, sFilter, sGroup1, sGroup)


        If Not soure Is Nothing Then
            ' When FormatColDate.txt exists, its whole text is the format string. Each row's
            ' dt_OrderDate is written as text into an OptionDate column, which is added if
            ' missing.
            If IO.File.Exists("FormatColDate.txt") Then
                Dim s_content As String
                s_content = IO.File.ReadAllText("FormatColDate.txt")
                If Not soure.Columns.Contains("OptionDate") Then
                    soure.Columns.Add("OptionDate")
                End If
                For Each dr As DataRow In soure.Rows
                    dr("OptionDate") = Format(dr("dt_OrderDate"), s_content)

                Next

            End If
            ' A Nothing table from b.getList leaves the previous data in the grid, but Filter
            ' still runs.
            Grid.DataSource = soure
        End If

        Filter()
        ' FindItem sets fFinish when it finds the id in a grouped row, so it is cleared before the
        ' search.
        fFinish = False
        If s_ID <> "" Then

            If Grid.Rows.Count > 0 Then
                For i As Integer = 0 To Grid.Rows.Count - 1
                    With Grid.Rows(i)
                        ' Rows without child bands are compared directly. Group rows are searched
                        ' with FindItem and expanded when the id is found inside them.
                        If .ChildBands Is Nothing Then
                            If .Cells.Item("s_ID").Value = s_ID Then
                                .Activated = True
                                Exit Sub
                            End If
                        Else

                            FindItem(Grid.Rows(i), "s_ID", s_ID)
                            If fFinish Then
                                Grid.Rows(i).ExpandAll()
                                Exit Sub
                            End If
                        End If
                    End With

                Next
                ' Reached only when no row matched s_ID.
                LoadDetail("-1")
            Else
                LoadDetail("-1")
            End If
        Else
            If Grid.Rows.Count = 0 Then
                LoadDetail("-1")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Loads the product lines of one order into GridProduct and rounds each m_Total through the
    ''' currency format.
    ''' </summary>
    Private Sub LoadDetail(ByVal ID As String)
        Dim sour As DataTable
        sour = b.getListOrderDetail(ID)
        If Not sour Is Nothing Then

            Try
                ' Formatting and parsing back rounds the value. With a format of "0.00", 12.345
                ' becomes "12.35" and then 12.35. An exception ends the loop silently, so later
                ' rows keep their values.
                For Each dr As DataRow In sour.Rows

                    dr("m_Total") = CDbl(Format(dr("m_Total"), m_strFormatCur))
                Next
            Catch ex As Exception

            End Try
            GridProduct.DataSource = sour
        End If
    End Sub
#End Region
#Region "Set Handle Grid"
#End Region


#Region "Toolbar"

    ''' <summary>
    ''' Runs when the time-filter dropdown closes. It may warn about a broad query, then saves the
    ''' choice and reloads the list.
    ''' </summary>
    Private Sub tbManager_AfterToolCloseup(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolDropdownEventArgs) Handles tbManager.AfterToolCloseup
        Dim sToolKey As String = e.Tool.Key
        If sToolKey = "cboTime" Then

            ' The defaults are "-", not "0", so an empty combo never counts as "all" in the
            ' warning check below.
            Dim group As String = "-"
            If Not cboGroup.Value Is Nothing Then
                group = CStr(cboGroup.Value)
            End If
            Dim object_id As String = "-"
            If Not cboObject.Value Is Nothing Then
                object_id = CStr(cboObject.Value)
            End If

            Dim index As Integer = cboTime.SelectedIndex + m_IndexFilterAll

            ' The warning appears only for index 0 with object "0" and group "0". It is turned off
            ' when DefaultOptDebt_CreateOrder.txt holds exactly "true", "1" or "yes", which is
            ' case-sensitive and not trimmed.
            If index = 0 Then
                If object_id = "0" Then
                    If group = "0" Then
                        Dim sContent As String = ""
                        If IO.File.Exists("DefaultOptDebt_CreateOrder.txt") Then
                            sContent = IO.File.ReadAllText("DefaultOptDebt_CreateOrder.txt")
                        End If

                        If sContent = "true" OrElse sContent = "1" OrElse sContent = "yes" Then
                        Else

                            Dim s_Mess As String = "Việc chọn tất cả thời gian, tất cả khách hàng có thể gây chậm trong quá trình truy xuất dữ liệu"
                            s_Mess += vbNewLine & "Nếu bạn muốn tìm thông tin giao dịch của 1 khách hàng, hãy chọn khách hàng trước"
                            s_Mess += vbNewLine & "Chọn YES nếu bạn muốn tiếp tục"
                            If ShowMsgYesNo(s_Mess, "Thông báo") = Windows.Forms.DialogResult.No Then
                                ' Declining resets the combo to index 1 or 0, depending on
                                ' mbc.isShowAll. It then leaves before the setting is saved or the
                                ' list reloaded.
                                If mbc.isShowAll Then
                                    cboTime.SelectedIndex = 1
                                Else

                                    cboTime.SelectedIndex = 0
                                End If
                                Exit Sub
                            End If

                        End If

                    End If
                End If

            End If

            ' The chosen index is saved before the date dialog, so it is kept even when the dialog
            ' ends the call without a reload.
            My.Settings.FilterForGrid_Order = cboTime.SelectedIndex
            My.Settings.Save()
            ' Combo index 7 - m_IndexFilterAll is the shifted index 7, which asks for a date
            ' range. If m_IndexFilterAll is 1, that is combo index 6.
            If cboTime.SelectedIndex = 7 - m_IndexFilterAll Then
                Dim f As New FrmSelectTime(dtFrom.Value, dtTo.Value)
                Dim b_Cance As Boolean = False
                f.ShowDialog(dtFrom.Value, dtTo.Value, b_Cance)
                ' The list is reloaded only when the dialog sets b_Cance to True.
                If Not b_Cance Then Exit Sub
            End If
            LoadList()
        End If
    End Sub

    ''' <summary>
    ''' Routes toolbar clicks by tool key. Keys that are not listed are ignored.
    ''' </summary>
    Private Sub tbManager_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles tbManager.ToolClick
        Dim sToolKey As String = e.Tool.Key

        If sToolKey = "bntExportVAT" Then
            Me.ExportVAT()
        ElseIf sToolKey = "btnBanLe" Then
            AddPOS()
        ElseIf sToolKey = "btnAdd" Then
            ADDITEM()
        ElseIf sToolKey = "btnEdit" Then
            EDITITEM(False)

        ElseIf sToolKey = "btnDel" Then  'Xóa phần thông tin
            DEL()
        ElseIf sToolKey = "btnview" Then
            View()

        ElseIf (sToolKey = "btnRefresh") Then
            LoadList()
        End If
    End Sub

    ''' <summary>
    ''' Double-clicking a row opens it the same way as the btnview tool.
    ''' </summary>
    Private Sub Grid_DoubleClickRow(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles Grid.DoubleClickRow
        View()
    End Sub
#End Region

End Class
