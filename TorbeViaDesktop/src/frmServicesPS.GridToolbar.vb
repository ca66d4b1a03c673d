' Runs the grid, toolbar and input events of an invoice-entry form. It lays out the line-item grid
' once, lets the keyboard move between cells, and reworks prices and row totals when the VAT rate
' changes. It also sends toolbar clicks to save, close, print, and upload or download the invoice
' through one of four e-invoice providers chosen by mbc.iOptVat. Upload and download act on the
' invoice in SIDOLD and stop with a message while it is empty. fGrid limits layout to one run, and
' fUpdate is held False while the VAT handler rewrites rows.
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports TorbeVia.Ulti
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win
Imports System.Data.SqlClient
Imports System.Data

Partial Public Class frmServicesPS
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Hides the internal columns, sets position, caption, alignment, tab stop and width for each
    ''' visible column, then hands the grid to clsuf.FormatGridFromDB. That call comes last, so
    ''' anything it sets takes precedence over the defaults set here.
    ''' </summary>
    Private Sub grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles grid.InitializeLayout
        ' The grid raises InitializeLayout each time a data source is bound, so fGrid makes this
        ' setup run only the first time for this form instance.
        If fGrid Then : Exit Sub
        Else : fGrid = True : End If

        ' The counter goes up after each column and fixes the left-to-right order: Product_ID 0,
        ' Product_Name 1, Unit 2, Qty 3, Price 4, PriceTax 5, Total 6, Note 7.
        Dim iVisiblePos As Integer = 0

        'grid
        e.Layout.Override.WrapHeaderText = DefaultableBoolean.True
        ' Hidden columns stay in the bound table, so code can still read and write them even
        ' though the user never sees them.
        e.Layout.Bands(0).Columns("s_ID").Hidden = True
        e.Layout.Bands(0).Columns("MaHD").Hidden = True
        e.Layout.Bands(0).Columns("STT").Hidden = True
        e.Layout.Bands(0).Columns("Discount").Hidden = True

        e.Layout.Bands(0).Columns("Product_ID").Header.VisiblePosition = iVisiblePos
        e.Layout.Bands(0).Columns("Product_ID").Header.Appearance.TextHAlign = HAlign.Center
        ' When m_Lang is 1 the caption is a fixed Vietnamese string. Any other language looks up
        ' its text by numeric ID through clsLang.getLang, and the same pattern repeats for each
        ' column.
        If m_Lang = 1 Then e.Layout.Bands(0).Columns("Product_ID").Header.Caption = "Mã hàng" Else e.Layout.Bands(0).Columns("Product_ID").Header.Caption = clsLang.getLang(m_Lang, 921)
        e.Layout.Bands(0).Columns("Product_ID").TabStop = True
        e.Layout.Bands(0).Columns("Product_ID").Width = 70
        iVisiblePos += 1

        e.Layout.Bands(0).Columns("Product_Name").Header.VisiblePosition = iVisiblePos
        e.Layout.Bands(0).Columns("Product_Name").Header.Appearance.TextHAlign = HAlign.Center
        If m_Lang = 1 Then e.Layout.Bands(0).Columns("Product_Name").Header.Caption = "Tên hàng" Else e.Layout.Bands(0).Columns("Product_Name").Header.Caption = clsLang.getLang(m_Lang, 922)
        e.Layout.Bands(0).Columns("Product_Name").TabStop = True
        e.Layout.Bands(0).Columns("Product_Name").Width = 150
        iVisiblePos += 1

        e.Layout.Bands(0).Columns("Unit").Header.VisiblePosition = iVisiblePos
        e.Layout.Bands(0).Columns("Unit").Header.Appearance.TextHAlign = HAlign.Center
        If m_Lang = 1 Then e.Layout.Bands(0).Columns("Unit").Header.Caption = "ĐVT" Else e.Layout.Bands(0).Columns("Unit").Header.Caption = clsLang.getLang(m_Lang, 678)
        e.Layout.Bands(0).Columns("Unit").TabStop = True
        e.Layout.Bands(0).Columns("Unit").Width = 50
        iVisiblePos += 1

        e.Layout.Bands(0).Columns("Qty").Header.VisiblePosition = iVisiblePos
        e.Layout.Bands(0).Columns("Qty").Header.Appearance.TextHAlign = HAlign.Center
        If m_Lang = 1 Then e.Layout.Bands(0).Columns("Qty").Header.Caption = "SL" Else e.Layout.Bands(0).Columns("Qty").Header.Caption = clsLang.getLang(m_Lang, 1082)
        e.Layout.Bands(0).Columns("Qty").TabStop = True
        e.Layout.Bands(0).Columns("Qty").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        ' "#,##0.##" adds thousands separators and at most two decimals, so 1234.5 shows as
        ' 1,234.5 and 2 shows as 2.
        e.Layout.Bands(0).Columns("Qty").Format = "#,##0.##"
        e.Layout.Bands(0).Columns("Qty").Width = 60
        iVisiblePos += 1

        e.Layout.Bands(0).Columns("Price").Header.VisiblePosition = iVisiblePos
        e.Layout.Bands(0).Columns("Price").Header.Appearance.TextHAlign = HAlign.Center
        If m_Lang = 1 Then e.Layout.Bands(0).Columns("Price").Header.Caption = "Giá chưa thuế" Else e.Layout.Bands(0).Columns("Price").Header.Caption = clsLang.getLang(m_Lang, 1615)
        e.Layout.Bands(0).Columns("Price").TabStop = True
        e.Layout.Bands(0).Columns("Price").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Price").Format = "#,##0.##"
        e.Layout.Bands(0).Columns("Price").Width = 150
        iVisiblePos += 1

        e.Layout.Bands(0).Columns("PriceTax").Header.VisiblePosition = iVisiblePos
        e.Layout.Bands(0).Columns("PriceTax").Header.Appearance.TextHAlign = HAlign.Center
        If m_Lang = 1 Then e.Layout.Bands(0).Columns("PriceTax").Header.Caption = "Giá có thuế" Else e.Layout.Bands(0).Columns("PriceTax").Header.Caption = clsLang.getLang(m_Lang, 1616)
        e.Layout.Bands(0).Columns("PriceTax").TabStop = True
        e.Layout.Bands(0).Columns("PriceTax").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("PriceTax").Format = "#,##0.##"
        e.Layout.Bands(0).Columns("PriceTax").Width = 150
        iVisiblePos += 1

        e.Layout.Bands(0).Columns("Total").Header.VisiblePosition = iVisiblePos
        e.Layout.Bands(0).Columns("Total").Header.Appearance.TextHAlign = HAlign.Center
        If m_Lang = 1 Then e.Layout.Bands(0).Columns("Total").Header.Caption = "Tổng tiền" Else e.Layout.Bands(0).Columns("Total").Header.Caption = clsLang.getLang(m_Lang, 911)
        ' Total is not a tab stop, and a click on it selects the whole row, so keyboard entry
        ' passes over the computed total.
        e.Layout.Bands(0).Columns("Total").TabStop = False
        e.Layout.Bands(0).Columns("Total").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Total").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect

        e.Layout.Bands(0).Columns("Total").Format = "#,##0.##"
        e.Layout.Bands(0).Columns("Total").Width = 100
        iVisiblePos += 1

        e.Layout.Bands(0).Columns("Note").Header.VisiblePosition = iVisiblePos
        e.Layout.Bands(0).Columns("Note").Header.Appearance.TextHAlign = HAlign.Center
        If m_Lang = 1 Then e.Layout.Bands(0).Columns("Note").Header.Caption = "Ghi chú" Else e.Layout.Bands(0).Columns("Note").Header.Caption = clsLang.getLang(m_Lang, 417)
        ' Note is the last visible column, so it gets no width and the counter is not advanced
        ' after it.
        e.Layout.Bands(0).Columns("Note").TabStop = True

        ' The VAT detail columns are shown only when iOptVat = 2, the same value that sends
        ' uploads to HoaDonDramevia.
        If mbc.iOptVat <> 2 Then
            e.Layout.Bands(0).Columns("f_VAT").Hidden = True
            e.Layout.Bands(0).Columns("m_VAT").Hidden = True
            e.Layout.Bands(0).Columns("chuanloai").Hidden = True
            e.Layout.Bands(0).Columns("TotalTax").Hidden = True
        End If

        ' Alternate rows take the form's system color before the stored formatting is applied.
        grid.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        clsuf.FormatGridFromDB(Name, grid, m_Lang)

    End Sub


#Region "Format Grid"
    Private Sub grid_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grid.MouseDown
        Dim layoutUIElement As UIElement = grid.DisplayLayout.UIElement
        Dim elementUnderMouse As UIElement = layoutUIElement.ElementFromPoint(New Point(e.X, e.Y))
        Dim row As UltraGridRow = elementUnderMouse.GetContext(GetType(Infragistics.Win.UltraWinGrid.UltraGridRow))
        ' Only a right button opens ctMenu, placed at the cursor in grid coordinates; other
        ' buttons leave the grid's default behaviour.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ctMenu.Show(grid, New Point(e.X, e.Y))
        End If
    End Sub

    ''' <summary>
    ''' Wired to KeyDown despite its name. Ctrl+Z opens the grid format dialog, arrow keys move and
    ''' then begin editing, and Enter moves to the next cell and begins editing there.
    ''' </summary>
    Private Sub grid_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grid.KeyDown

        If e.Control AndAlso e.KeyCode = Keys.Z Then
            Dim fFormat As New TorbeVia.Ulti.FrmFormatUltraGrid(Me.Name, sender, m_Lang)
            fFormat.ShowDialog()
        Else
            ' After the arrow's move, edit mode is entered on the newly active cell, so the user
            ' can type straight into it without a click.
            If e.KeyCode = Keys.Left Then Me.grid.PerformAction(UltraGridAction.PrevCell)
            If e.KeyCode = Keys.Right Then Me.grid.PerformAction(UltraGridAction.NextCell)
            If e.KeyCode = Keys.Up Then Me.grid.PerformAction(UltraGridAction.AboveCell)
            If e.KeyCode = Keys.Down Then Me.grid.PerformAction(UltraGridAction.BelowCell)
            If e.KeyCode = Keys.Left OrElse e.KeyCode = Keys.Up OrElse e.KeyCode = Keys.Right OrElse e.KeyCode = Keys.Down Then
                Me.grid.PerformAction(UltraGridAction.EnterEditMode)
            End If

            ' Enter needs an active row, a row Index other than -1, and an active cell. If any is
            ' missing the key does nothing.
            If e.KeyCode = Keys.Enter Then

                Dim row As UltraGridRow
                row = grid.ActiveRow
                If row Is Nothing Then : Exit Sub
                ElseIf row.Index = -1 Then : Exit Sub
                ElseIf Me.grid.ActiveCell Is Nothing Then
                    Exit Sub
                End If
                Dim columnName As String = Me.grid.ActiveCell.Column.Key

                ' NextCell returns False when the grid cannot move, for example from the last
                ' cell. The handler then stops and leaves the current cell active.
                Dim success As Boolean = Me.grid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.NextCell)

                If Not success Then
                    Return
                End If

                ' The column key is read again from the cell just moved to, so edit mode is forced
                ' on that cell rather than the one Enter was pressed in.
                columnName = Me.grid.ActiveCell.Column.Key
                If Me.grid.ActiveCell.CanEnterEditMode Then
                    Me.grid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.EnterEditMode)
                    Me.grid.ActiveRow.Cells(columnName).IsInEditMode = True
                End If

            End If

            If e.Control AndAlso e.KeyCode = Keys.Z Then
                Dim f As New TorbeVia.Ulti.FrmFormatUltraGrid(Me.Name, sender, m_Lang)
                f.ShowDialog()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Puts the Qty cell of the last row into edit mode with its text selected, so the next
    ''' keystrokes replace the quantity. With no rows the index is -1 and the lookup throws; the
    ''' empty Catch absorbs that and anything else.
    ''' </summary>
    Private Sub FocusQuantityGrid()
        Try
            grid.Focus()
            grid.Rows(grid.Rows.Count - 1).Activated = True
            grid.Rows(grid.Rows.Count - 1).Cells("Qty").Activated = True
            grid.Rows(grid.Rows.Count - 1).Cells("Qty").Selected = True
            If grid.ActiveCell.CanEnterEditMode Then
                grid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.EnterEditMode)
                grid.Rows(grid.Rows.Count - 1).Cells("Qty").IsInEditMode = True
                grid.Rows(grid.Rows.Count - 1).Cells("Qty").SelectAll()
            End If
        Catch ex As Exception

        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Ctrl+Z on GridProduct opens the same format dialog, keyed to this form's name but applied to
    ''' GridProduct.
    ''' </summary>
    Private Sub GridServices_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridProduct.KeyUp
        If e.Control Then
            If e.KeyCode = Keys.Z Then
                Dim f As New TorbeVia.Ulti.FrmFormatUltraGrid(Me.Name, GridProduct, m_Lang)
                f.ShowDialog()
            End If
        End If
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Me.AddMultiRow()
    End Sub

    ''' <summary>
    ''' Picks the action from the clicked tool's Key. An exception from any branch ends in a message
    ''' box showing its text rather than escaping the handler.
    ''' </summary>
    Private Sub tbmanager_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles tbmanager.ToolClick
        Try
            Select Case e.Tool.Key
                Case "bntUpload"
                    ' An empty SIDOLD means no saved invoice is loaded, so there is nothing to
                    ' send.
                    If (SIDOLD = "") Then
                        ShowMsg("Chưa có thông tin", "Thông báo")
                        Exit Sub
                    End If
                    ' iOptVat chooses the provider: 0 HoaDonVNPT, 1 HoadonVietTel, 2 HoaDonDramevia, 3
                    ' HoaDonHilo. Any other value does nothing.
                    If (mbc.iOptVat = 0) Then
                        ' Loads the invoice record, and an empty s_ID ends the action silently. A
                        ' blank HisID goes through Upload; any other value goes through
                        ' UploadAdjust.
                        Dim _m_Hoadon As M_Hoadon = b.getInfo(SIDOLD, False)
                        If _m_Hoadon.s_ID = "" Then : Exit Sub
                        Else
                            Dim hd As New HoaDonVNPT
                            If _m_Hoadon.HisID = "" Then
                                If hd.Upload(_m_Hoadon) Then
                                    ShowMsgInfo("Done", "Thông báo")
                                End If
                            Else
                                If hd.UploadAdjust(_m_Hoadon) Then
                                    ShowMsgInfo("Done", "Thông báo")
                                End If
                            End If

                        End If
                    ElseIf (mbc.iOptVat = 1) Then
                        ' Before issuing, this branch needs the wwwVT connection object, then
                        ' refuses an invoice that CheckIsDel reports as cancelled or CheckIsUpload
                        ' reports as already sent.
                        If (wwwVT Is Nothing) Then
                            ShowMsg("Chưa cấu hình thông tin kết nối Hóa đơn", m_MsgCaption)
                            Exit Sub
                        End If
                        If b.CheckIsDel(SIDOLD) Then
                            ShowMsg("Hóa đơn đã hủy", m_MsgCaption)
                            Exit Sub
                        End If

                        If b.CheckIsUpload(SIDOLD) Then
                            ShowMsg("Hóa đơn đã upload", m_MsgCaption)
                            Exit Sub
                        End If

                        Dim hdVT As New HoadonVietTel
                        ' Phathanh takes only the invoice ID and returns False on failure; details
                        ' are then left to the event log the message points to.
                        If hdVT.Phathanh(SIDOLD) Then
                            ShowMsgInfo("Done", "")
                        Else
                            ShowMsg("Không upload đc hóa đơn, vui lòng xem trong sự kiện", "Thông báo")
                        End If
                    ElseIf (mbc.iOptVat = 2) Then
                        If (wwwDramevia Is Nothing) Then
                            ShowMsg("Chưa cấu hình thông tin kết nối Hóa đơn", m_MsgCaption)
                            Exit Sub
                        End If
                        If b.CheckIsDel(SIDOLD) Then
                            ShowMsg("Hóa đơn đã hủy", m_MsgCaption)
                            Exit Sub
                        End If

                        If b.CheckIsUpload(SIDOLD) Then
                            ShowMsg("Hóa đơn đã upload", m_MsgCaption)
                            Exit Sub
                        End If
                        Dim dramevia As New HoaDonDramevia
                        If dramevia.PhatHanh(SIDOLD) Then
                            ShowMsgInfo("Done", "")
                        Else
                            ShowMsg("Không upload đc hóa đơn, vui lòng xem trong sự kiện", "Thông báo")
                        End If
                    ElseIf (mbc.iOptVat = 3) Then
                        ' Applies the same connection, cancelled and already-uploaded checks, then
                        ' loads the record and picks Upload or UploadAdjust by HisID, as the first
                        ' branch does.
                        If (wwwVT Is Nothing) Then
                            ShowMsg("Chưa cấu hình thông tin kết nối Hóa đơn", m_MsgCaption)
                            Exit Sub
                        End If
                        If b.CheckIsDel(SIDOLD) Then
                            ShowMsg("Hóa đơn đã hủy", m_MsgCaption)
                            Exit Sub
                        End If

                        If b.CheckIsUpload(SIDOLD) Then
                            ShowMsg("Hóa đơn đã upload", m_MsgCaption)
                            Exit Sub
                        End If

                        Dim _m_Hoadon As M_Hoadon = b.getInfo(SIDOLD, False)
                        If _m_Hoadon.s_ID = "" Then : Exit Sub
                        Else
                            Dim hd As New HoaDonHilo
                            If _m_Hoadon.HisID = "" Then
                                If hd.Upload(_m_Hoadon) Then
                                    ShowMsgInfo("Done", "Thông báo")
                                End If
                            Else
                                If hd.UploadAdjust(_m_Hoadon) Then
                                    ShowMsgInfo("Done", "Thông báo")
                                End If
                            End If

                        End If
                    End If
                ' Download needs a loaded invoice that has already been uploaded. It makes sure a
                ' FileHoadon folder exists under the application's startup path, where the first
                ' branch writes its PDF.
                Case "bntDownload"
                    If (SIDOLD = "") Then
                        ShowMsg("Chưa có thông tin", "Thông báo")
                        Exit Sub
                    End If
                    If (Not System.IO.Directory.Exists(Application.StartupPath & "\FileHoadon")) Then
                        System.IO.Directory.CreateDirectory(Application.StartupPath & "\FileHoadon")
                    End If
                    If b.CheckIsUpload(SIDOLD) = False Then
                        ShowMsg("Hóa đơn chưa upload", m_MsgCaption)
                        Exit Sub
                    End If
                    Dim _m_Hoadon As M_Hoadon = b.getInfo(SIDOLD, False)
                    If (mbc.iOptVat = 0) Then
                        If (www3 Is Nothing) Then
                            ShowMsg("Chưa cấu hình hóa đơn điện tử", "Thông báo") : Exit Sub
                        End If
                        ' This service returns the PDF as Base64 text. An empty reply or one
                        ' containing "ERR:" is shown to the user as the message instead of being
                        ' decoded.
                        Dim pdf = www3.downloadInvPDFFkeyNoPayError(_m_Hoadon.sKey, mbc.UID, mbc.Pwd)
                        If pdf <> "" AndAlso Not (pdf.Contains("ERR:")) Then
                            ' The file is named after the invoice number SoHD. File.Create
                            ' overwrites an earlier download of the same invoice, and
                            ' Process.Start then opens it with the system's default PDF viewer.
                            Dim filename = Application.StartupPath + "\FileHoadon\" + _m_Hoadon.SoHD + ".pdf"
                            Dim bytes() As Byte = Convert.FromBase64String(pdf)
                            Dim fs As System.IO.FileStream = System.IO.File.Create(filename)
                            fs.Write(bytes, 0, bytes.Length)
                            fs.Flush()
                            fs.Close()
                            System.Diagnostics.Process.Start(filename)
                        Else
                            ShowMsg(pdf, "Thông báo")
                        End If
                    ElseIf (mbc.iOptVat = 1) Then
                        ' The other providers handle their own file download. Dramevia is given
                        ' the stored transactionID and SoHD, while the others take SIDOLD.
                        Dim hdvt As New HoadonVietTel
                        hdvt.DownloadFilePDF(SIDOLD)
                    ElseIf (mbc.iOptVat = 2) Then
                        Dim dramevia As New HoaDonDramevia
                        dramevia.DownloadFilePDF(_m_Hoadon.transactionID, _m_Hoadon.SoHD)
                    ElseIf (mbc.iOptVat = 3) Then
                        Dim hdhilo As New HoaDonHilo
                        hdhilo.DownloadFilePDF(SIDOLD)
                    End If
                Case "btnSaveClose"
                    ' The form is cleared and closed only when SAVE returns True; a failed save
                    ' keeps the form open with its data.
                    If SAVE() Then
                        ShowMsgInfo("Đã lưu dữ liệu", "")
                        Clearinfo()
                        Me.Close()
                    End If
                Case "btnSave"
                    ' After a successful save, an empty txtSID leads to Clearinfo so the next
                    ' entry can start. A filled txtSID closes the form instead.
                    If SAVE() Then
                        ShowMsgInfo("Đã lưu dữ liệu", "")
                        If txtSID.Text = "" Then
                            Clearinfo()
                        Else : Me.Close()
                        End If
                    End If
                Case "btnClose"
                    Me.Close()
                Case "btnInan"
                    InHoadon(SIDOLD, "")
                Case "btnEdit"
                    ' Edit switches the toolbar into saving mode by disabling Edit and enabling
                    ' Save.
                    tbmanager.Tools("btnEdit").SharedProps.Enabled = False
                    tbmanager.Tools("btnSave").SharedProps.Enabled = True
            End Select
        Catch ex As Exception
            ShowMsg(ex.Message, "Thông báo")
        End Try

    End Sub

    Private Sub bntBrowseObj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntBrowseObj.Click
        Dim f As New FrmObject
        ' This ShowDialog overload returns the chosen object ID as a string, and an empty string
        ' means nothing was picked. Only a real pick replaces m_ObjectID and reloads the object's
        ' details.
        Dim iObject_ID As String = f.ShowDialog(True, 1)
        If iObject_ID <> "" Then
            m_ObjectID = iObject_ID
            LoadInfoObj(iObject_ID)
        End If
    End Sub

    Private Sub bntClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntClose.Click
        Me.Close()
    End Sub

    Private Sub txtBillID_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSoHD.KeyPress
        Dim _KeyAscii As Short = Asc(e.KeyChar)
        ' Enter is passed through unfiltered. Any other key goes to clsu.UltraTextBox_KeyPress,
        ' and if that leaves the code at 0 the key is marked handled and never reaches the text
        ' box.
        If _KeyAscii <> 13 Then
            clsu.UltraTextBox_KeyPress(_KeyAscii, txtSoHD)
            If _KeyAscii = 0 Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub txtSohieuHD_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' Enter moves focus on to the date picker.
        If e.KeyCode = Keys.Enter Then
            dtDate.Focus()
        End If
    End Sub

    Private Sub txtVAT_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtVAT.KeyPress
        Dim KeyAscii As Integer = Asc(e.KeyChar)
        ' The helper may reset KeyAscii to 0; that case swallows the keystroke.
        clsu.TextBox_KeyPress(KeyAscii, sender)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub txtVAT_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtVAT.Leave
    End Sub

    ''' <summary>
    ''' Formats the VAT text, then rewrites each grid row's price pair and total from the new rate.
    ''' For example, with IsPriceVAT, PriceTax 110 and VAT 10, Price becomes 110 / 1.1 = 100 and a
    ''' Qty of 3 gives Total 300. Without IsPriceVAT, Price 100 gives PriceTax 110.
    ''' </summary>
    Private Sub txtVAT_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtVAT.TextChanged
        clsu.TextBox_Change("#,##0.##", sender)
        ' With mbc.TaxPro set, the handler ends right after formatting, and not even SubTotal
        ' runs.
        If mbc.TaxPro Then Exit Sub

        ' When price recalculation is switched off or the grid has no data source, only the
        ' summary totals are refreshed.
        If Not m_ReCalPriceVAT OrElse grid.DataSource Is Nothing Then : SubTotal() : Exit Sub : End If

        fUpdate = False
        ' UpdateData commits any cell still being edited into the DataTable, so the loop reads the
        ' values the user last typed.
        grid.UpdateData()
        Dim dtMaster As DataTable = grid.DataSource
        Dim dblVAT As Double
        Dim dblSumQty As Double = 0
        Dim dblSumVat As Double = 0

        dblVAT = 0
        ' Text that is not numeric counts as a 0% rate, which makes Price and PriceTax equal.
        If (IsNumeric(txtVAT.Text)) Then
            dblVAT = CDbl(txtVAT.Text)
        End If

        For Each dr As DataRow In dtMaster.Rows

            ' Fields of a deleted DataRow cannot be read and throw if accessed, so deleted rows
            ' are skipped.
            If dr.RowState = DataRowState.Deleted Then
                Continue For
            End If
            'get value of grid
            Dim iPriceTax As Double = IsNull(dr.Item("PriceTax"), 0)
            Dim iPrice As Double = IsNull(dr.Item("Price"), 0)
            Dim iQTy As Double = IsNull(dr.Item("Qty"), 0)
            'cal
            If mbc.IsPriceVAT Then
                ' Format returns text rounded by FormatPrice, and that text is stored back into
                ' the numeric column.
                dr.Item("Price") = Format(iPriceTax / (1 + dblVAT / 100), FormatPrice)
            Else
                dr.Item("PriceTax") = Format(iPrice * (1 + dblVAT / 100), FormatPrice)
            End If

            ' Price is read again after any rewrite, so Total is built from the stored pre-tax
            ' price, never from PriceTax.
            iPrice = IsNull(dr.Item("Price"), 0)

            dr.Item("Total") = Format(iQTy * iPrice, FormatTotalRow)

        Next
        ' The table was changed directly, so the grid is told to redraw before the summary totals
        ' are recomputed.
        grid.Rows.Refresh(RefreshRow.RefreshDisplay)
        SubTotal()
        fUpdate = True
    End Sub

    Private Sub T_ExportExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_ExportExcel.Click
        Call ExportExcel(grid, "")
    End Sub

    Private Sub T_ImportExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_ImportExcel.Click
        Call ImportFromExcel()
    End Sub

    ''' <summary>
    ''' Hides every column of the dropdown and then shows Kyhieu again, so it is the only column the
    ''' list displays.
    ''' </summary>
    Private Sub cbokyhieu_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cbokyhieu.InitializeLayout
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("Kyhieu").Hidden = False
    End Sub
End Class
