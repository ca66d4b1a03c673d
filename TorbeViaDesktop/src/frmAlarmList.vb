' Shows a modal list of pending synchronization items and processes them one row at a time through
' each row's button, or all at once with the accept button. Each row's event code (MaChucNang),
' business type (MaNghiepVu), date, id and nghiepvu text are passed to execSynchonize. That method
' either runs execAddUpdate, deletes a document through clsUploadHQ, or rewrites the row's record
' through bp's download-table calls, depending on the type and event. Rows that succeed are
' removed from the grid, and refreshData closes the form once none remain, which is the only way
' the ShowDialog overload returns True.
Imports TorbeVia.TransHQ
Public Class frmAlarmList
#Region "Khai bao"
    ''' <summary>
    ''' fGrid makes grid_InitializeLayout format the grid once; isOK is the dialog result and is set
    ''' only by refreshData when the list has been emptied.
    ''' </summary>
    Private fGrid As Boolean = False, isOK As Boolean = False
    ''' <summary>
    ''' Business-layer object used for the download-table delete and insert pair and for mapping an
    ''' HQ id to a local code.
    ''' </summary>
    Private bp As New TorbeVia.BLL.BPublic
#End Region


#Region "Hien form"

    ''' <summary>
    ''' Binds the table before the base parameterless ShowDialog runs, so the grid's layout event
    ''' already sees a data source. After the dialog closes, the result is isOK: True only if every
    ''' row was processed, False if the user left with Escape or Exit first.
    ''' </summary>
    Public Overloads Function ShowDialog(ByVal tbList As DataTable) As Boolean
        grid.DataSource = tbList
        ShowDialog()
        Return isOK
    End Function
#End Region

    Private Sub frmAlarmList_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub

    Private Sub frmAlarmList_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        ' Escape closes the form like the Exit button, leaving isOK as it is.
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frmAlarmList_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Applies the application's shared color, title and logo each time the form loads.
        Me.BackColor = m_sysColor
        Me.Text = Formtitle
        Me.Icon = My.Resources.TorbeVia_logo
    End Sub

    Private Sub grid_BeforeRowsDeleted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles grid.BeforeRowsDeleted
        ' Turns off the grid's confirmation prompt, so act.Delete() in grid_ClickCellButton
        ' removes a processed row without asking the user.
        e.DisplayPromptMsg = False
    End Sub

    ''' <summary>
    ''' Returns False unless the chosen branch succeeds, and also for any iNghiepVu not listed.
    ''' Document types open frmListTransHQ in the matching mode. Download types call the matching
    ''' clsUploadHQ download with id and show a multilingual error message when it fails.
    ''' </summary>
    Private Function execAddUpdate(ByVal iNghiepVu As Integer, Optional ByVal id As String = "") As Boolean
        Dim b As Boolean = False
        Select Case iNghiepVu
            Case VNGHIEPVUTRANSHQ.O_Quatation
                ' frmListTransHQ.ShowDialog returns a DataSet, and b becomes True only when that
                ' result is Nothing, so a returned DataSet leaves the row pending.
                Dim frm As New frmListTransHQ
                Dim ds As DataSet = frm.ShowDialog(frmListTransHQ.Func.baogia, False)
                If IsNothing(ds) Then
                    b = True
                End If
            Case VNGHIEPVUTRANSHQ.O_Docket
                Dim frm As New frmListTransHQ
                Dim ds As DataSet = frm.ShowDialog(frmListTransHQ.Func.dathangxuat, False)
                If IsNothing(ds) Then
                    b = True
                End If
            Case VNGHIEPVUTRANSHQ.O_Order
                Dim frm As New frmListTransHQ
                Dim ds As DataSet = frm.ShowDialog(frmListTransHQ.Func.xuathang, False)
                If IsNothing(ds) Then
                    b = True
                End If
            Case VNGHIEPVUTRANSHQ.O_OrderReturn
                Dim frm As New frmListTransHQ
                Dim ds As DataSet = frm.ShowDialog(frmListTransHQ.Func.xuattrahang, False)
                If IsNothing(ds) Then
                    b = True
                End If
            Case VNGHIEPVUTRANSHQ.PO_Docket
                Dim frm As New frmListTransHQ
                Dim ds As DataSet = frm.ShowDialog(frmListTransHQ.Func.dathangnhap, False)
                If IsNothing(ds) Then
                    b = True
                End If
            Case VNGHIEPVUTRANSHQ.PO_Import
                Dim frm As New frmListTransHQ
                Dim ds As DataSet = frm.ShowDialog(frmListTransHQ.Func.nhapmuahang, False)
                If IsNothing(ds) Then
                    b = True
                End If
            Case VNGHIEPVUTRANSHQ.PO_Order
                Dim frm As New frmListTransHQ
                Dim ds As DataSet = frm.ShowDialog(frmListTransHQ.Func.xuatkhac, False)
                If IsNothing(ds) Then
                    b = True
                End If
            Case VNGHIEPVUTRANSHQ.PO_Stock
                Dim frm As New frmListTransHQ
                Dim ds As DataSet = frm.ShowDialog(frmListTransHQ.Func.nhapkhac, False)
                If IsNothing(ds) Then
                    b = True
                End If
            Case VNGHIEPVUTRANSHQ.DW_OtherCome
                ' clsUploadHQ is created on first need from m_Srv, m_UID, m_PWD and m_DB, and each
                ' later call reuses that same instance.
                If clsUploadHQ Is Nothing Then clsUploadHQ = New TransHQ.ClsUpload(m_Srv, m_UID, m_PWD, m_DB)
                If Not clsUploadHQ.DowloadOtherInCome(id) Then
                    ShowMsgMultiLang("Upload phương thức thu khác không thành công.", VMSG.msg_0022)
                Else
                    b = True
                End If

            Case VNGHIEPVUTRANSHQ.DW_OtherSpend
                If clsUploadHQ Is Nothing Then clsUploadHQ = New TransHQ.ClsUpload(m_Srv, m_UID, m_PWD, m_DB)
                If Not clsUploadHQ.DowloadOtherOutCome(id) Then
                    ShowMsgMultiLang("Download phương thức chi khác không thành công !", VMSG.msg_0023)
                Else
                    b = True
                End If

            Case VNGHIEPVUTRANSHQ.DW_PaymentImport
                If clsUploadHQ Is Nothing Then clsUploadHQ = New TransHQ.ClsUpload(m_Srv, m_UID, m_PWD, m_DB)
                If Not clsUploadHQ.DowloadPaymentImport(id) Then
                    ShowMsgMultiLang("Download phương thức nhập khác không thành công !", VMSG.msg_0024)
                Else
                    b = True
                End If

            Case VNGHIEPVUTRANSHQ.DW_PaymentOrder
                If clsUploadHQ Is Nothing Then clsUploadHQ = New TransHQ.ClsUpload(m_Srv, m_UID, m_PWD, m_DB)
                If Not clsUploadHQ.DowloadPaymentOrder(id) Then
                    ShowMsgMultiLang("Download phương thức xuất khác không thành công !", VMSG.msg_0025)
                Else
                    b = True
                End If

            Case VNGHIEPVUTRANSHQ.DW_Currency
                If clsUploadHQ Is Nothing Then clsUploadHQ = New TransHQ.ClsUpload(m_Srv, m_UID, m_PWD, m_DB)
                If Not clsUploadHQ.DowloadCurrency(id) Then
                    ShowMsgMultiLang("Download đơn vị tiền tệ không thành công !", VMSG.msg_0026)
                Else
                    b = True
                End If

            Case VNGHIEPVUTRANSHQ.DW_Bank
                If clsUploadHQ Is Nothing Then clsUploadHQ = New TransHQ.ClsUpload(m_Srv, m_UID, m_PWD, m_DB)
                If Not clsUploadHQ.DowloadBank(id) Then
                    ShowMsgMultiLang("Download tài khoản ngân hàng không thành công !", VMSG.msg_0027)
                Else
                    b = True
                End If

            Case VNGHIEPVUTRANSHQ.DW_PaymentTerm
                If clsUploadHQ Is Nothing Then clsUploadHQ = New TransHQ.ClsUpload(m_Srv, m_UID, m_PWD, m_DB)
                If Not clsUploadHQ.DowloadPaymentTerm(id) Then
                    ShowMsgMultiLang("Download kì hạn thanh toán không thành công!", VMSG.msg_0028)
                Else
                    b = True
                End If

            Case VNGHIEPVUTRANSHQ.DW_ProductGroup
                If clsUploadHQ Is Nothing Then clsUploadHQ = New TransHQ.ClsUpload(m_Srv, m_UID, m_PWD, m_DB)
                ' s receives whatever text the call leaves in it. If it is non-empty afterward, it
                ' is shown under a heading as a critical message box, whether or not the download
                ' itself reported success.
                Dim s As String = ""
                If Not clsUploadHQ.DownLoadBranchProduct(s, id) Then
                    ShowMsgMultiLang("Download ngành hàng không thành công!", VMSG.msg_0034)
                Else
                    b = True
                End If
                If s <> "" Then
                    s = "Các ngành hàng :" & vbCrLf & s
                    MsgBox(s, MsgBoxStyle.Critical)
                End If

            Case VNGHIEPVUTRANSHQ.DW_ProductType
                If clsUploadHQ Is Nothing Then clsUploadHQ = New TransHQ.ClsUpload(m_Srv, m_UID, m_PWD, m_DB)
                ' Same reporting pattern as the product-group branch, with a different heading.
                Dim s As String = ""
                If Not clsUploadHQ.DownLoadGroupProduct(s, id) Then
                    ShowMsgMultiLang("Download nhóm hàng không thành công!", VMSG.msg_0033)
                Else
                    b = True
                End If
                If s <> "" Then
                    s = "Các nhóm hàng :" & vbCrLf & s
                    MsgBox(s, MsgBoxStyle.Critical)
                End If

            Case VNGHIEPVUTRANSHQ.DW_Product
                If clsUploadHQ Is Nothing Then clsUploadHQ = New TransHQ.ClsUpload(m_Srv, m_UID, m_PWD, m_DB)
                If Not clsUploadHQ.DownloadProduct(id) Then
                    ShowMsgMultiLang("Download hàng hóa không thành công!", VMSG.msg_0032)
                Else
                    b = True
                End If

            Case VNGHIEPVUTRANSHQ.DW_Employee
                If clsUploadHQ Is Nothing Then clsUploadHQ = New TransHQ.ClsUpload(m_Srv, m_UID, m_PWD, m_DB)
                If Not clsUploadHQ.DowloadEmployee(id) Then
                    ShowMsgMultiLang("Download nhân viên không thành công!", VMSG.msg_0031)
                Else
                    b = True
                End If

            Case VNGHIEPVUTRANSHQ.DW_GroupObject
                If clsUploadHQ Is Nothing Then clsUploadHQ = New TransHQ.ClsUpload(m_Srv, m_UID, m_PWD, m_DB)
                If Not clsUploadHQ.DownLoadGroupObject(id) Then
                    ShowMsgMultiLang("Download nhóm kh-ncc không thành công!", VMSG.msg_0030)
                Else
                    b = True
                End If

            Case VNGHIEPVUTRANSHQ.DW_Object
                If clsUploadHQ Is Nothing Then clsUploadHQ = New TransHQ.ClsUpload(m_Srv, m_UID, m_PWD, m_DB)
                If Not clsUploadHQ.DownLoadObject(id) Then
                    ShowMsgMultiLang("Download kh-ncc không thành công!", VMSG.msg_0029)
                Else
                    b = True
                End If
            Case VNGHIEPVUTRANSHQ.DW_PriceLevel
                If clsUploadHQ Is Nothing Then clsUploadHQ = New TransHQ.ClsUpload(m_Srv, m_UID, m_PWD, m_DB)
                If Not clsUploadHQ.DownloadPriceLevelFromHQ(id) Then
                    ShowMsgMultiLang("Tải mức giá không thành công.", VMSG.msg_0035)
                Else
                    b = True
                End If
        End Select
        Return b
    End Function

    ''' <summary>
    ''' b starts True, so a path that never assigns it counts as success. That includes an iNghiepVu
    ''' matched by no Case here, such as PO_Stock, and an event code other than 0, 1 or 2 for the
    ''' download types.
    ''' </summary>
    Private Function execSynchonize(ByVal iSukien As Integer, ByVal iNghiepVu As Integer, ByVal day As DateTime, ByVal id As String, ByVal nvu As String) As Boolean
        Dim b As Boolean = True
        Select Case iNghiepVu
            Case VNGHIEPVUTRANSHQ.DW_OtherCome, VNGHIEPVUTRANSHQ.DW_OtherSpend, VNGHIEPVUTRANSHQ.DW_PaymentImport, _
                VNGHIEPVUTRANSHQ.DW_PaymentOrder, VNGHIEPVUTRANSHQ.DW_Currency, VNGHIEPVUTRANSHQ.DW_Bank, _
                VNGHIEPVUTRANSHQ.DW_PaymentTerm, VNGHIEPVUTRANSHQ.DW_ProductGroup, VNGHIEPVUTRANSHQ.DW_ProductType, _
                VNGHIEPVUTRANSHQ.DW_Product, VNGHIEPVUTRANSHQ.DW_Employee, VNGHIEPVUTRANSHQ.DW_GroupObject, _
                VNGHIEPVUTRANSHQ.DW_Object, VNGHIEPVUTRANSHQ.DW_PriceLevel
                Select Case iSukien
                    ' Event 2 calls execAddUpdate with no id, so the download runs with id's
                    ' default empty string.
                    Case 2
                        b = execAddUpdate(iNghiepVu)
                    Case 0
                        ' Event 0 only rewrites the download-table record: the old one is deleted
                        ' first, then the new one is inserted. b carries the delete's result.
                        b = bp.execDeleteFromTblDownload(id, iNghiepVu, iSukien)
                        If b Then
                            bp.execInsertFromTblDownload(iNghiepVu, day, id, nvu, iSukien)
                        End If
                    Case 1
                        ' Event 1 rewrites the record and then downloads this single id.
                        ' execAddUpdate runs only when both the delete and the insert return True.
                        If bp.execDeleteFromTblDownload(id, iNghiepVu, iSukien) Then
                            If bp.execInsertFromTblDownload(iNghiepVu, day, id, nvu, iSukien) Then
                                b = execAddUpdate(iNghiepVu, id)
                            End If
                        End If
                End Select
            Case VNGHIEPVUTRANSHQ.O_Quatation
                Select Case iSukien
                    Case 2
                        b = execAddUpdate(iNghiepVu)
                    Case Else
                        ' For a quotation, any event other than 2 is handled as a removal. The HQ
                        ' id is mapped to a local code through Ls_Quote, the quote is deleted
                        ' through clsUploadHQ, and only after that is the download-table record
                        ' rewritten. When all steps are reached, b is the insert's result.
                        Dim cod As String = bp.getIDByIDFromHQ(id, "Ls_Quote")
                        If clsUploadHQ.DelQuote(cod) Then
                            If bp.execDeleteFromTblDownload(id, iNghiepVu, iSukien) Then
                                b = bp.execInsertFromTblDownload(iNghiepVu, day, id, nvu, iSukien)
                            End If
                        End If
                End Select
            Case VNGHIEPVUTRANSHQ.O_Docket
                Select Case iSukien
                    Case 2
                        b = execAddUpdate(iNghiepVu)
                    Case Else
                        ' Same removal sequence as the quotation branch, mapped through
                        ' Ls_PurchaseOrders and deleted with DelPurchaseOrder.
                        Dim cod As String = bp.getIDByIDFromHQ(id, "Ls_PurchaseOrders")
                        If clsUploadHQ.DelPurchaseOrder(cod) Then
                            If bp.execDeleteFromTblDownload(id, iNghiepVu, iSukien) Then
                                b = bp.execInsertFromTblDownload(iNghiepVu, day, id, nvu, iSukien)
                            End If
                        End If
                End Select
            Case VNGHIEPVUTRANSHQ.O_Order
                Select Case iSukien
                    Case 2
                        b = execAddUpdate(iNghiepVu)
                    Case Else
                        ' Same removal sequence, mapped through V_Orders and deleted with
                        ' DelOrder.
                        Dim cod As String = bp.getIDByIDFromHQ(id, "V_Orders")
                        If clsUploadHQ.DelOrder(cod) Then
                            If bp.execDeleteFromTblDownload(id, iNghiepVu, iSukien) Then
                                b = bp.execInsertFromTblDownload(iNghiepVu, day, id, nvu, iSukien)
                            End If
                        End If
                End Select
            Case VNGHIEPVUTRANSHQ.O_OrderReturn
                Select Case iSukien
                    Case 2
                        b = execAddUpdate(iNghiepVu)
                    Case Else
                        ' Same removal sequence, mapped through Ls_OrderReturns and deleted with
                        ' DelOrderReturn.
                        Dim cod As String = bp.getIDByIDFromHQ(id, "Ls_OrderReturns")
                        If clsUploadHQ.DelOrderReturn(cod) Then
                            If bp.execDeleteFromTblDownload(id, iNghiepVu, iSukien) Then
                                b = bp.execInsertFromTblDownload(iNghiepVu, day, id, nvu, iSukien)
                            End If
                        End If
                End Select
            Case VNGHIEPVUTRANSHQ.PO_Docket
                Select Case iSukien
                    Case 2
                        b = execAddUpdate(iNghiepVu)
                    Case Else
                        ' Same removal sequence, mapped through Ls_PurchaseImports and deleted
                        ' with DelPurchaseImport.
                        Dim cod As String = bp.getIDByIDFromHQ(id, "Ls_PurchaseImports")
                        If clsUploadHQ.DelPurchaseImport(cod) Then
                            If bp.execDeleteFromTblDownload(id, iNghiepVu, iSukien) Then
                                b = bp.execInsertFromTblDownload(iNghiepVu, day, id, nvu, iSukien)
                            End If
                        End If
                End Select
            Case VNGHIEPVUTRANSHQ.PO_Import
                Select Case iSukien
                    Case 2
                        b = execAddUpdate(iNghiepVu)
                    Case Else
                        ' Same removal sequence, mapped through Ls_Imports and deleted with
                        ' DelImport.
                        Dim cod As String = bp.getIDByIDFromHQ(id, "Ls_Imports")
                        If clsUploadHQ.DelImport(cod) Then
                            If bp.execDeleteFromTblDownload(id, iNghiepVu, iSukien) Then
                                b = bp.execInsertFromTblDownload(iNghiepVu, day, id, nvu, iSukien)
                            End If
                        End If
                End Select
            Case VNGHIEPVUTRANSHQ.PO_Order
                ' PO_Order ignores the event code entirely and only rewrites the download-table
                ' record, with b taken from the insert.
                If bp.execDeleteFromTblDownload(id, iNghiepVu, iSukien) Then
                    b = bp.execInsertFromTblDownload(iNghiepVu, day, id, nvu, iSukien)
                End If
        End Select
        Return b
    End Function

    Private Sub refreshData()
        ' UpdateData commits any pending grid edit to the bound table before the row count is
        ' read. An empty grid is the one place that sets isOK, shows the save message and closes
        ' the form, so a partly processed list closes with ShowDialog returning False.
        grid.UpdateData()
        If grid.Rows.Count = 0 Then
            ShowMsgInfo(m_MsgSaveSuccess, m_MsgCaption)
            isOK = True
            Me.Close()
        End If
    End Sub
    Private Sub grid_ClickCellButton(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles grid.ClickCellButton
        ' The clicked row is taken as grid.ActiveRow, and its values are converted implicitly into
        ' the typed locals. nghiepvu goes through IsNull with an empty-string default. Unlike
        ' btnAccept_Click, this handler has no Try block.
        Dim act As Infragistics.Win.UltraWinGrid.UltraGridRow = grid.ActiveRow
        Dim s As Integer = act.Cells("MaChucNang").Value, n As Integer = act.Cells("MaNghiepVu").Value
        Dim day As Date = act.Cells("daymonth").Value, id As String = act.Cells("id").Value
        Dim nvu As String = ""
        nvu = IsNull(act.Cells("nghiepvu").Value, "")
        ' Only a successful row is deleted. refreshData runs either way and closes the form when
        ' the last row goes.
        If execSynchonize(s, n, day, id, nvu) Then
            act.Delete()
        End If
        refreshData()
    End Sub

    Private Sub grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles grid.InitializeLayout
        ' InitializeLayout can fire again whenever the grid is rebound. The flag is set before the
        ' data-source check, so this setup is attempted at most once for the life of the form.
        If Not fGrid Then
            fGrid = True
            If IsNothing(grid.DataSource) Then Exit Sub
            ' Stored column settings for this form's Name and language are applied first, and the
            ' fixed settings below are applied after them.
            clsuf.FormatGridFromDB(Name, grid, m_Lang)
            With e.Layout
                ' NghiepVu clicks select the whole row and Tab skips that column, so keyboard
                ' focus moves between the ChucNang buttons.
                .Bands(0).Columns("NghiepVu").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
                .Bands(0).Columns("NghiepVu").TabStop = False
                ' ChucNang is shown as an always-visible button, and clicking it raises
                ' grid_ClickCellButton for that row.
                .Bands(0).Columns("ChucNang").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Button
                .Bands(0).Columns("ChucNang").ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
                .Bands(0).Columns("ChucNang").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
                .Bands(0).Columns("ChucNang").TabStop = True
            End With
            ' Sorting ascending on MaChucNang puts rows with event 0 before 1 and 1 before 2.
            grid.DisplayLayout.Bands(0).Columns("MaChucNang").SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Ascending
            grid.DisplayLayout.Override.RowAppearance.BorderColor = Color.CornflowerBlue
            grid.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor

        End If

    End Sub
    Private Sub grid_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grid.KeyUp
        ' Ctrl+Z opens the grid-format dialog using the same form Name and language that
        ' FormatGridFromDB reads.
        If e.Control And e.KeyCode = Keys.Z Then
            Dim frm As New TorbeVia.Ulti.FrmFormatUltraGrid(Name, grid, m_Lang)
            frm.ShowDialog()
        End If
    End Sub
#Region "Button click"
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' Closing here leaves isOK as it is, so ShowDialog returns False unless the list had
        ' already been emptied.
        Me.Close()
    End Sub
    Private Sub btnAccept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAccept.Click
        ' Any exception is caught and its message shown. When it is raised inside the loop, the removal
        ' step is skipped, but refreshData still runs.
        Try
            Me.Cursor = Cursors.WaitCursor
            Dim dem As Integer = 0
            Dim sk As ArrayList = New ArrayList
            ' DirectCast throws if the data source is not a DataTable. That is caught below, and
            ' when ShowDialog(tbList) bound the grid, the source is always a DataTable.
            Dim tb As DataTable = DirectCast(grid.DataSource, DataTable)
            If Not IsNothing(tb) Then
                If tb.Rows.Count > 0 Then
                    Dim dr As DataRow
                    For Each dr In tb.Rows
                        ' Rows deleted earlier through the grid can still be in Rows with state
                        ' Deleted, so they are skipped and are not counted in dem.
                        If Not dr.RowState = DataRowState.Deleted Then
                            ' dem is the 1-based position among the rows still shown, and it is
                            ' what the failure prompt reports to the user.
                            dem += 1
                            Dim s As Integer = dr("MaChucNang"), n As Integer = dr("MaNghiepVu")
                            Dim day As Date = dr("daymonth"), id As String = dr("id")
                            Dim nvu As String = ""
                            nvu = IsNull(dr.Item("nghiepvu"), "")
                            If Not execSynchonize(s, n, day, id, nvu) Then
                                ' Answering Yes continues with the next row. Any other answer
                                ' jumps out of the loop, but rows that already succeeded are still
                                ' removed below.
                                If ShowMsgMultiLangYesNoCancel("Không thể cập nhật tại dòng thứ: [" & dem & "]", VMSG.msg_0038) <> Windows.Forms.DialogResult.Yes Then GoTo end_fun
                            Else
                                ' This runs only when the step succeeded, so a failed row stays in
                                ' the list. The index counts all rows, as RemoveAt does.
                                sk.Add(tb.Rows.IndexOf(dr))
                            End If
                        End If
                    Next
                End If
            End If
end_fun:
            ' Rows are removed only after the For Each has finished, because changing the
            ' collection while it is being enumerated throws. Removal goes from the highest index
            ' down: with saved indices 1 and 3, removing 3 first leaves index 1 valid, whereas
            ' removing 1 first would shift the old row 3 down to index 2.
            For i As Integer = sk.Count - 1 To 0 Step -1
                tb.Rows.RemoveAt(sk(i))
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        Finally
            ' Runs even after an error, so a fully processed list still closes the form with isOK
            ' set.
            refreshData()
            Me.Cursor = Cursors.Default
        End Try
    End Sub
#End Region

End Class
