' Drives the order list grid and its product detail grid on the order form. Activating a row
' reloads the detail panel. Right-clicking sets which context-menu items are enabled, based on
' what lies under the pointer. Menu items act on the active or selected orders: they open other
' forms or call update methods, then reload the list. Each grid is formatted once, guarded by the
' fGrid and fGridProduct flags. SendHQ and DELHQ share one lazily created upload object for
' sending orders to headquarters.
Imports TorbeVia.Ulti
Imports TorbeVia.Ulti.ClsFunctions
Imports TorbeVia.Model
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win

Partial Public Class FrmOrder
    Inherits System.Windows.Forms.Form
#Region "Declare"


#End Region

#Region "Event and method send order to HQ"
    ''' <summary>
    ''' Passes the placeholder "--" to LoadDetail when there is no active row or its Index is -1;
    ''' otherwise passes the row's hidden s_ID. Any exception is swallowed, so a failed detail load
    ''' never interrupts moving between rows.
    ''' </summary>
    Private Sub Grid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid.AfterRowActivate
        Try
            Dim s_ID As String
            Dim row As UltraGridRow = Grid.ActiveRow
            s_ID = "--"
            If Not row Is Nothing AndAlso Not row.Index = -1 Then

                s_ID = row.Cells("s_ID").Value.ToString
            End If
            LoadDetail(s_ID)
        Catch ex As Exception

        End Try

    End Sub

    Private Sub Grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grid.InitializeLayout
        'format grid
        If fGrid = True Then Exit Sub
        fGrid = True
        ' Hidden columns stay in the bound data; almost every menu handler below reads s_ID from
        ' the row cells.
        e.Layout.Bands(0).Columns("s_ID").Hidden = True
        e.Layout.Bands(0).Columns("IsTM").Hidden = True
        e.Layout.Bands(0).Columns("IsCK").Hidden = True
        Grid.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        clsuf.FormatGridFromDB(Me.Name, Grid, m_Lang)
        ' NvGiao gets an edit button that appears only on the activated cell; clicking it raises
        ' ClickCellButton below.
        e.Layout.Bands(0).Columns("NvGiao").Style = ColumnStyle.EditButton
        e.Layout.Bands(0).Columns("NvGiao").ButtonDisplayStyle = ButtonDisplayStyle.OnCellActivate

    End Sub

    ''' <summary>
    ''' The column key is lowercased, so "NvGiao" matches the "nvgiao" case. The employee key from
    ''' the picker is turned into a name and saved with the row's s_TableName. An empty picker
    ''' result leaves the row untouched. The grid cell changes only when UpdateNvGiao returns True,
    ''' so it never shows a value the save refused.
    ''' </summary>
    Private Sub Grid_ClickCellButton(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles Grid.ClickCellButton
        Dim row As UltraGridRow = Grid.ActiveRow
        If row Is Nothing OrElse row.Index = -1 Then Exit Sub
        Dim cltKey As String = e.Cell.Column.Key.ToLower
        Dim tbl As String = row.Cells("s_TableName").Value.ToString
        Dim s_ID As String = row.Cells("s_ID").Value.ToString
        Select Case cltKey
            Case "nvgiao"
                Dim f As New FrmEmployee
                Dim tmp As String = f.ShowDialog(True, True)
                If Not tmp = "" Then
                    Dim empName As String = (New BLL.BEmployees).getName(tmp)
                    If b.UpdateNvGiao(s_ID, tbl, empName) Then
                        row.Cells("nvgiao").Value = empName
                        ' Commits the changed cell to the bound data source.
                        row.Update()
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Acts on right-clicks only. Items are first reset to a default state: add and delete follow
    ''' f_SecA and f_SecD, and the VAT item is visible only when m_IsBillVAT is set. Then the
    ''' pointer position is hit-tested to narrow the choices.
    ''' </summary>
    Private Sub Grid_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grid.MouseDown
        If e.Button <> System.Windows.Forms.MouseButtons.Right Then Exit Sub
        T_Add.Enabled = f_SecA
        T_View.Enabled = True
        T_DEL.Enabled = f_SecD
        T_SelectAll.Enabled = True
        T_Refresh.Enabled = True
        T_Layout.Enabled = True
        T_Search.Enabled = True
        T_Print.Enabled = True
        T_Export.Enabled = True
        T_ExportList.Enabled = True
        T_ExportDetail.Enabled = True
        T_Copy.Enabled = True
        ThanhToanPhieuToolStripMenuItem.Enabled = True
        T_UpdateStatus.Enabled = True
        T_Delivery.Enabled = True
        T_NoDelivery.Enabled = True
        T_CreateVAT.Visible = m_IsBillVAT
        T_CreateVAT.Enabled = True
        T_Return.Enabled = True

        Dim uiele As Infragistics.Win.UIElement
        uiele = Grid.DisplayLayout.UIElement.ElementFromPoint(e.Location)
        ' If the hit test finds no element, the menu is not shown at all.
        If uiele Is Nothing Then Exit Sub
        ' GetContext looks for the row that contains the element; headers and empty space give
        ' Nothing.
        Dim row As UltraGridRow = CType(uiele.GetContext(GetType(UltraGridRow)), UltraGridRow)
        ' Without a data row under the pointer, every item that needs an order is disabled.
        If row Is Nothing OrElse Not row.IsDataRow OrElse row.Index = -1 Then
            T_Return.Enabled = False
            T_CreateVAT.Enabled = False
            T_View.Enabled = False
            T_DEL.Enabled = False
            T_Copy.Enabled = False
            ThanhToanPhieuToolStripMenuItem.Enabled = False
            T_UpdateStatus.Enabled = False
            T_Delivery.Enabled = False
            T_NoDelivery.Enabled = False
            ' With no rows at all, the list-wide items are disabled too. For example, clicking
            ' blank space below three rows keeps Select All, Export and Print on, while an empty
            ' grid turns them off. Add, Refresh, Layout and Search keep the state set above in
            ' both cases.
            If Grid.Rows.Count < 1 Then
                T_SelectAll.Enabled = False
                T_Export.Enabled = False
                T_ExportList.Enabled = False
                T_ExportDetail.Enabled = False
                T_Print.Enabled = False
            End If
        Else
            ' Making the clicked row active and selected lets the menu handlers, which read
            ' Grid.ActiveRow or Grid.Selected.Rows, act on it.
            row.Activated = True
            row.Selected = True
        End If
        ctMenu.Show(Grid, New System.Drawing.Point(e.X, e.Y))
    End Sub
    ''' <summary>
    ''' Delete goes through T_DEL.PerformClick, so it follows the same path as the menu item. Ctrl+E
    ''' exports whichever grid raised the event, only when QuyenExportExcel is set.
    ''' </summary>
    Private Sub Grid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyDown
        If e.KeyCode = Keys.Delete Then
            T_DEL.PerformClick()
        End If
        If e.Control AndAlso e.KeyCode = Keys.E AndAlso QuyenExportExcel Then
            ExportExcel(CType(sender, UltraGrid), "")

        End If
    End Sub
    ''' <summary>
    ''' Returns before setting the flag when there is no data source, so formatting waits for the
    ''' first layout that has data.
    ''' </summary>
    Private Sub GridProduct_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridProduct.InitializeLayout
        If GridProduct.DataSource Is Nothing Then Exit Sub

        If fGridProduct Then Exit Sub
        fGridProduct = True
        'Format grid
        e.Layout.Bands(0).Columns("GiasauCK").Hidden = True
        clsuf.FormatGridFromDB(Me.Name, GridProduct, m_Lang)
        GridProduct.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        e.Layout.Bands(0).Override.WrapHeaderText = DefaultableBoolean.True
        ' Quantity uses the number format; price, discount and total use the currency format.
        e.Layout.Bands(0).Columns("f_Quantity").Format = m_strFormatNum
        e.Layout.Bands(0).Columns("m_Price").Format = m_strFormatCur
        e.Layout.Bands(0).Columns("m_Discount").Format = m_strFormatCur
        e.Layout.Bands(0).Columns("m_Total").Format = m_strFormatCur
        'Hid
        If Not mbc.b_Method Then
            For i As Integer = 1 To 5
                e.Layout.Bands(0).Columns("f_QD" & i.ToString).Hidden = True
            Next
        Else
            For i As Integer = 1 To 5
                If i <= m_i_NumColExchange Then
                    e.Layout.Bands(0).Columns("f_QD" & i.ToString).Hidden = False
                Else
                    e.Layout.Bands(0).Columns("f_QD" & i.ToString).Hidden = True
                End If
            Next
        End If
    End Sub

    Private Sub T_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Add.Click
        ADDITEM()
    End Sub
    Private Sub T_DEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_DEL.Click
        DEL()
    End Sub
    Private Sub T_Layout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Layout.Click
        Dim f As New FrmFormatUltraGrid(Me.Name, Grid, m_Lang)
        f.ShowDialog()
    End Sub
    Private Sub T_Search_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Search.Click
        Dim f As New FrmFind(Grid, m_Lang)
        ' FrmFind gets a semicolon-separated list of column names. A non-empty result becomes the
        ' second LoadList argument; an empty one leaves the list as it is.
        Dim tmp As String = f.ShowForm("statNew;dtReturn;IsMultiReturn", "", True)
        If Not tmp = "" Then LoadList("", tmp)
    End Sub
    Private Sub T_ExportList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_ExportList.Click
        ExportExcel(Grid, "")
    End Sub
    Private Sub T_ExportDetail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_ExportDetail.Click
        ' Detail export runs only when the product grid has a data source and at least one row;
        ' otherwise the empty branch falls through to Exit Sub.
        If GridProduct.DataSource IsNot Nothing AndAlso GridProduct.Rows.Count <> 0 Then
        Else
            Exit Sub
        End If
        ExportExcel(GridProduct, "")
    End Sub
    Private Sub T_CopyOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_CopyOrder.Click
        COPYITEM()
    End Sub

    ''' <summary>
    ''' Needs an active data row and the A flag of permission 29. The purchase order form is loaded
    ''' from the row's s_ID with True and shown modally; the list is not reloaded afterwards.
    ''' </summary>
    Private Sub T_CopyPurchaseOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_CopyPurchaseOrder.Click
        Dim row As UltraGridRow = Grid.ActiveRow
        If row Is Nothing OrElse row.Index = -1 Then Exit Sub
        Dim fPer As MFuncRight = getPermitFunc(m_UIDLogin, 29)
        If fPer.A = False Then
            ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
            Exit Sub
        End If

        Dim f As New FrmNewPurchaseOrder
        f.LoadOrderInfo(CType(row.Cells("s_ID").Value, String), True)

        Dim s_IDPurchase As String = CType(row.Cells("s_ID").Value, String)

        Dim tmp As String = f.ShowDialog(False)

    End Sub

    ''' <summary>
    ''' Needs the A flag of permission 28. The copy mode and flagCopy are set before ShowDialog
    ''' receives the order id.
    ''' </summary>
    Private Sub T_CopyQuote_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_CopyQuote.Click
        Dim row As UltraGridRow = Grid.ActiveRow
        If row Is Nothing OrElse row.Index = -1 Then Exit Sub
        Dim fPer As MFuncRight = getPermitFunc(m_UIDLogin, 28)
        If fPer.A = False Then
            ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
            Exit Sub
        End If
        Dim f As New FrmNewQuote
        f.loadMode = FrmNewQuote.LoadModes.LoadCopyOrder
        f.flagCopy = True
        Dim tmp As String = f.ShowDialog(False, CType(row.Cells("s_ID").Value, String))
    End Sub
    Private Sub T_View_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_View.Click
        View()
    End Sub


    ''' <summary>
    ''' Permission 32 is checked first. The active row is added to the selection, so a single
    ''' right-clicked row counts as selected.
    ''' </summary>
    Private Sub ThanhToanPhieuToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ThanhToanPhieuToolStripMenuItem.Click
        Dim fPer As MFuncRight = getPermitFunc(m_UIDLogin, 32)
        If fPer.A = False Then
            ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
            Exit Sub
        End If
        Dim row As UltraGridRow = Grid.ActiveRow
        If Not row Is Nothing AndAlso Not row.Index = -1 Then
            row.Selected = True
        End If
        ' With exactly one selected row, the order needs a positive m_OrderTotal (null counts as
        ' 0) and a positive amount from TienconlaiChuathu before the income form opens. For
        ' example, a total of 0 shows message 1419, and a remaining amount of 0 shows message
        ' 1420. A non-empty form result reloads the list positioned on that order.
        If Grid.Selected.Rows.Count = 1 Then
            If CDbl(IsNull(row.Cells("m_OrderTotal").Value, 0)) <= 0.0R Then
                ShowMsgMultiLang("Phiếu xuất hàng số phải có tiền lớn hơn 0!", 1419)
                Exit Sub
            End If
            Dim s_OrderID As String = CType(row.Cells("s_ID").Value, String)
            Dim tienCL As Double = b.TienconlaiChuathu(s_OrderID)
            If tienCL <= 0.0R Then
                ShowMsgMultiLang("Phiếu xuất hàng đã thanh toán hoặc đã cấn trừ công nợ trả hàng!", 1420)
                Exit Sub
            End If
            Dim f As New FrmNewIncome

            Dim s As String = f.ShowForm("", "", CType(row.Cells("s_ID").Value, String))
            If Not s = "" Then LoadList(s_OrderID, "")
        Else
            'delivery processing
            For Each r As UltraGridRow In Grid.Selected.Rows
                Dim s_ID As String = CType(r.Cells("s_ID").Value, String)
                Dim tienCL As Double = b.TienconlaiChuathu(s_ID)
                If tienCL > 0.0R Then
                    Dim Info As MLS_Order = b.getInfo(s_ID, False, False)
                    Dim EmployeeID As String = m_EmpLogin
                    ' Falls back to the order's own s_EmployeeID when no employee is logged in.
                    If EmployeeID = "" Then EmployeeID = Info.s_EmployeeID
                    Dim Da As Date = ngayserver()
                    If Not ThucHienThuTien(Info, EmployeeID, Da, CDec(tienCL), True, 0, "", "", 0D, "") Then
                        ' The first failure ends the loop; later rows are not processed, and
                        ' neither the completion message nor the reload happens.
                        Exit Sub
                    End If
                End If
            Next
            ShowMsgInfo("Thực hiện xong!", m_MsgCaption)
            LoadList("", "")
        End If
    End Sub
    Private Sub T_Refresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Refresh.Click
        LoadList("", "")
    End Sub
    Private Sub T_Print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Print.Click
        ViewReport()
    End Sub
    Private Sub T_SelectAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_SelectAll.Click
        ModMain.SelectAll(Grid)
    End Sub
    Private Sub GridProduct_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridProduct.KeyDown
        If e.Control And e.KeyCode = Keys.Z Then
            Dim f As New FrmFormatUltraGrid(Me.Name, GridProduct, m_Lang)
            f.ShowDialog()
        End If
        If e.Control AndAlso e.KeyCode = Keys.E AndAlso QuyenExportExcel Then ExportExcel(CType(sender, UltraGrid), "")
    End Sub
    ''' <summary>
    ''' Rebinds the grid's current DataTable, then recolors rows with b_isSetValue reset to False.
    ''' </summary>
    Private Sub Filter()
        Dim tbl As DataTable = CType(Grid.DataSource, DataTable)
        If Not tbl Is Nothing Then
            Grid.DataSource = tbl
        End If
        b_isSetValue = False
        SetColorGrid(b_isSetValue)
    End Sub
    ''' <summary>
    ''' CheckOrderIsIncome must pass first. UpdateDelivery2 receives the order date and True here,
    ''' or False in T_NoDelivery_Click. On success the list reloads on that order; on failure
    ''' message 1421 is shown.
    ''' </summary>
    Private Sub T_Delivery_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Delivery.Click
        Dim row As UltraGridRow = Grid.ActiveRow
        If row Is Nothing OrElse row.Index = -1 Then Exit Sub
        Dim s_OrderID As String = row.Cells("s_ID").Value.ToString
        If Not CheckOrderIsIncome(s_OrderID, "") Then Exit Sub

        Dim bl As Boolean = b.UpdateDelivery2(s_OrderID, CType(row.Cells("dt_OrderDate").Value, DateTime), True)
        If Not bl Then
            ShowMsgMultiLang("Quá trình cập nhập phát sinh lỗi, kiểm tra và thức hiện lại!", 1421)
        Else
            LoadList(s_OrderID, "")
        End If
    End Sub

    Private Sub T_NoDelivery_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_NoDelivery.Click
        Dim row As UltraGridRow = Grid.ActiveRow
        If row Is Nothing OrElse row.Index = -1 Then Exit Sub
        Dim s_OrderID As String = row.Cells("s_ID").Value.ToString
        If Not CheckOrderIsIncome(s_OrderID, "") Then Exit Sub

        Dim bl As Boolean = b.UpdateDelivery2(s_OrderID, CType(row.Cells("dt_OrderDate").Value, DateTime), False)
        If Not bl Then
            ShowMsgMultiLang("Quá trình cập nhập phát sinh lỗi, kiểm tra và thức hiện lại!", 1421)
        Else
            LoadList(s_OrderID, "")
        End If
    End Sub
    Private Sub T_UpdateDebtOld_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_UpdateDebtOld.Click
        'Cập nhập nợ cũ
        'B1: Tìm phiếu nợ cũ
        Dim row As UltraGridRow = Grid.ActiveRow
        If row Is Nothing OrElse row.Index = -1 Then Exit Sub
        Dim debt As Double = 0
        ' getDebt is queried with the order's id, s_ObjectID, order date and i_IDSort.
        Dim tb As DataTable = b.getDebt(CType(row.Cells("s_ID").Value, String), CType(row.Cells("s_ObjectID").Value, String), CType(row.Cells("dt_OrderDate").Value, Date), CType(row.Cells("i_IDSort").Value, Integer))
        If Not tb Is Nothing Then
            ' Debt is the sum of the first two rows' Debt values, with null counted as 0, and only
            ' when more than one row comes back. For example, 150 and null give 150. A single row
            ' or a Nothing table leaves debt at 0, and UpdateDebtOld is still called with 0.
            If tb.Rows.Count > 1 Then
                debt = CDbl(CDec(IsNull(tb.Rows(0)("Debt"), 0)) + CDec(IsNull(tb.Rows(1)("Debt"), 0)))
            End If
        End If
        Dim bl As Boolean = b.UpdateDebtOld(CType(row.Cells("s_ID").Value, String), debt)
        If bl Then
            ShowMsgMultiLang("Đã cập nhập xong nợ cũ!", 1422)
        Else
            ShowMsgMultiLang("Cập nhập nợ cũ không thành công!", 1423)
        End If
    End Sub
#End Region

#Region "Retail Function xxx"

    ''' <summary>
    ''' Returns True without uploading when m_isSendHQ is off. Otherwise clsUploadHQ is built on
    ''' first use from m_Srv, m_UID, m_PWD and m_DB and then reused; SendHQ shares the same
    ''' instance.
    ''' </summary>
    Private Function DELHQ(ByVal ID As String) As Boolean
        If Not m_isSendHQ Then Return True
        If clsUploadHQ Is Nothing Then
            clsUploadHQ = New TransHQ.ClsUpload(m_Srv, m_UID, m_PWD, m_DB)
        End If
        Return clsUploadHQ.DelOrder(ID)
    End Function
    Private Function SendHQ(ByVal nCase As Integer) As Boolean
        '0: 2 hàng được thu tiền và đã giao
        '1: Hàng chưa giao
        '2: Hàng được chọn
        If Not m_isSendHQ Then Return True
        If clsUploadHQ Is Nothing Then
            clsUploadHQ = New TransHQ.ClsUpload(m_Srv, m_UID, m_PWD, m_DB)
        End If
        Dim s_ID As String
        Select Case nCase
            ' Case 0 sends with CaseSend.All, case 1 with CaseSend.NoneSend, case 2 sends the selected
            ' orders. Any other value returns True without sending.
            Case 0
                Return clsUploadHQ.UploadOrder(TransHQ.ClsUpload.CaseSend.All, "")
            Case 1
                Return clsUploadHQ.UploadOrder(TransHQ.ClsUpload.CaseSend.NoneSend, "")
            Case 2
                s_ID = ""
                Dim row As UltraGridRow = Grid.ActiveRow
                ' With more than one selected row, each is uploaded in selection order, and the
                ' first failed upload returns False.
                If Grid.Selected.Rows.Count > 1 Then
                    For i As Integer = 0 To Grid.Selected.Rows.Count - 1
                        s_ID = CType(Grid.Selected.Rows(i).Cells("s_ID").Value, String)
                        'send to header Headquarters
                        If Not clsUploadHQ.UploadOrder(TransHQ.ClsUpload.CaseSend.OneNumber, s_ID) Then Return False
                    Next
                    Return True
                End If
                ' With one or no selected rows, only the active row is sent; no active row counts
                ' as success.
                If row Is Nothing Then Return True
                s_ID = CType(row.Cells("s_ID").Value, String)
                'send to header Headquarters
                Return clsUploadHQ.UploadOrder(TransHQ.ClsUpload.CaseSend.OneNumber, s_ID)
        End Select
        Return True
    End Function
#End Region

#Region "Sub menu send Order to HQ"
    ''' <summary>
    ''' The three send buttons map to SendHQ cases 0, 1 and 2. When m_isSendHQ is off, they still
    ''' report success, because SendHQ returns True.
    ''' </summary>
    Private Sub bntSendAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntSendAll.Click
        If SendHQ(0) Then
            ShowMsgInfoMultiLang("Dữ liệu đã được gởi !", 938)
        Else
            ShowMsgMultiLang("Không gửi được dữ liệu !", 1008)
        End If
    End Sub

    Private Sub bntNoneSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntNoneSend.Click
        If SendHQ(1) Then
            ShowMsgInfoMultiLang("Dữ liệu đã được gởi !", 938)
        Else
            ShowMsgMultiLang("Không gửi được dữ liệu !", 1008)
        End If
    End Sub

    Private Sub bntSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntSelect.Click
        If SendHQ(2) Then
            ShowMsgInfoMultiLang("Dữ liệu đã được gởi !", 938)
        Else
            ShowMsgMultiLang("Không gửi được dữ liệu !", 1008)
        End If
    End Sub

#End Region

#Region "VAT"
    ''' <summary>
    ''' Needs f_CreateVAT. The active row is added to the selection before the selected orders are
    ''' gathered.
    ''' </summary>
    Private Sub T_CreateVAT_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_CreateVAT.Click
        If Not f_CreateVAT Then
            ShowMsgMultiLang("Người dùng không có quyền tạo hóa đơn VAT", 1424)
            Exit Sub
        End If
        'Đưa dữ liệu sang phiếu thuế
        Dim row As UltraGridRow = Grid.ActiveRow
        If Not row Is Nothing AndAlso Not row.Index = -1 Then
            row.Selected = True
        End If
        Dim s_OrderID As String = ""
        If Grid.Selected.Rows.Count > 0 Then
            For Each r As UltraGridRow In Grid.Selected.Rows
                ' When CheckVAT is set, a non-empty result from getHoaDonVAT for any selected
                ' order aborts the whole action before the form opens, naming that order's
                ' s_Order_ID.
                If CheckVAT Then 'if [cấu hình] check vào ràng buộc không cho xuất trùng khi làm hóa đơn
                    'Check nếu đã tồn tại trong hóa đơn thuế thì hiện cảnh báo
                    Dim s_o As String = r.Cells("s_Order_ID").Value.ToString
                    Dim s_v As String = bVAt.getHoaDonVAT(r.Cells("s_ID").Value.ToString, "")
                    If Not s_v = "" Then
                        ShowMsg("Phiếu [" & s_o & "] đã được ghi ở hóa đơn: " & s_v, "")
                        Exit Sub
                    End If
                End If
                ' Ids are joined with ";" without a trailing separator: A, B, C give "A;B;C" for
                ' frmServicesPS.ShowForm.
                If s_OrderID = "" Then
                    s_OrderID = CType(r.Cells("s_ID").Value, String)
                Else
                    s_OrderID = s_OrderID & ";" & r.Cells("s_ID").Value
                End If
            Next

            Dim f As New frmServicesPS
            f.ShowForm(s_OrderID, "")
        Else
            ShowMsg("Chưa chọn phiếu cần xuất", "Thông báo")
        End If
    End Sub
#End Region

#Region "Selected Product VAT"
    Private Sub T_SelectProductVAT_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_SelectProductVAT.Click
        Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow = Nothing
        Dim s_OrderID As String = ""
        ' Several selected rows are joined with a trailing separator, so A and B give "A;B;".
        ' Otherwise only the active row's id is used, with no separator.
        If Grid.Selected.Rows.Count > 1 Then

            For Each row In Grid.Selected.Rows
                s_OrderID += row.Cells("s_ID").Value & ";"
            Next

        Else
            row = Grid.ActiveRow
            If row Is Nothing OrElse row.Index = -1 Then Exit Sub
            s_OrderID = CType(row.Cells("s_ID").Value, String)
        End If

        Dim f As New frmSelectProductVAT(s_OrderID)
        f.ShowDialog()
    End Sub
#End Region

    ''' <summary>
    ''' The row's values are read before the f_Return check. The return form is loaded, s_ObjectID
    ''' is selected and order selection is switched on before the order is looked for.
    ''' </summary>
    Private Sub T_Return_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Return.Click
        'Trả hàng
        Dim row As UltraGridRow = Grid.ActiveRow
        If row Is Nothing OrElse row.Index = -1 Then Exit Sub
        Dim s_ID As String = row.Cells("s_ID").Value.ToString
        Dim s_ObjectID As String = row.Cells("s_ObjectID").Value.ToString
        If Not f_Return Then
            ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
            Exit Sub
        End If
        Dim f As New frmNewImportReturns
        f.PageLoad()
        f.SelectObject(s_ObjectID)
        f.chSelectOrder.Checked = True
        Dim tbnew As DataTable = CType(f.cboOrder.DataSource, DataTable)
        ' Single quotes in the id are doubled so the DataTable.Select filter stays valid; the
        ' order is preselected only when the combo's table contains it.
        If tbnew.Select("s_ID='" & s_ID.Replace("'", "''") & "'").Length > 0 Then
            f.cboOrder.Value = s_ID
        End If
        Dim s As String = f.ShowDialog(False)
        ' A non-empty result from the return form reloads the list on the returned order.
        If Not s = "" Then LoadList(s_ID, "")
    End Sub
    Private Sub T_ExportAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_ExportAll.Click
        Dim tmp As String = ""
        ' Answering Yes leaves tmp empty. Answering No adds the active row to the selection and
        ' builds a quoted, comma-joined id list with single quotes doubled; for example, A and O'B
        ' give 'A','O''B'.
        If ShowMsgMultiLangYesNo("Chọn YES nếu muốn xuất tất cả" & vbCrLf & "Chọn NO để xuất những phiếu đang chọn", 1) = Windows.Forms.DialogResult.No Then
            Dim row As UltraGridRow = Grid.ActiveRow
            If Not row Is Nothing AndAlso Not row.Index = -1 Then
                row.Selected = True
            End If
            For Each r As UltraGridRow In Grid.Selected.Rows
                If tmp = "" Then
                    tmp = "'" & r.Cells("s_ID").Value.ToString.Replace("'", "''") & "'"
                Else
                    tmp = tmp & ",'" & r.Cells("s_ID").Value.ToString.Replace("'", "''") & "'"
                End If
            Next
        End If
        ' The time filter index is cboTime.SelectedIndex offset by m_IndexFilterAll, passed with
        ' the date range and login id.
        Dim tbl As DataTable = b.getListExport(cboTime.SelectedIndex + m_IndexFilterAll, dtFrom.Value, dtTo.Value, m_UIDLogin, tmp)
        If Not tbl Is Nothing Then
            ' The result opens in a modeless frmDataView, so the order form stays usable.
            Dim f As New frmDataView(tbl, "getListExport_Sale", "Export hàng xuất bán")
            f.Show()
        End If

    End Sub

    Private Sub T_Duyet_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_Duyet.Click
        ' Passes True to CapnhatDuyet.
        CapnhatDuyet(True)
    End Sub
End Class
