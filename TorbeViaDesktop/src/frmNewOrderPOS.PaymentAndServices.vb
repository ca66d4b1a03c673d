' Handles the point-of-sale order form's payment, temporary saving and promotion work, plus its
' customer pole display. Payment and the temp-save button both end in a save and then clear the
' form. AddAllDiscount_Service rebuilds the promotion grid from the main order lines: it sets
' per-product discounts, adds free enclosed items through Addservice and applies discounts based
' on the order total. The promotion grid's unit dropdown is filled on demand by LoadUnitKM when a
' unit cell is activated. The serial-port display must be opened by OpenCustomerDisplay before the
' two output methods write anything.
#Region "Imports"

Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Drawing
Imports System.Windows.Forms
Imports System.IO
Imports TorbeVia.Ulti
Imports TorbeVia.Ulti.ClsCommon
Imports TorbeVia.Model
Imports TorbeVia.BLL
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports Microsoft.Office.Core
Imports Excel = Microsoft.Office.Interop.Excel
Imports Infragistics.Excel
Imports Infragistics.Win.UltraWinChart
Imports Infragistics.UltraChart
Imports Infragistics.UltraChart.Shared.Styles
Imports Infragistics.UltraChart.Core
Imports System.Resources
Imports System.Collections.Generic
Imports TorbeVia.TransHQ
Imports TorbeVia.Barcode
#End Region

Partial Public Class frmNewOrderPOS
    Inherits System.Windows.Forms.Form

#Region "Các hàm xứ lý sự kiện Click"

    ''' <summary>
    ''' Binds the unit dropdown used by the promotion grid's s_Unit column. It quits when no store
    ''' is selected and uses group "-2" when no group is chosen. The data source is replaced only
    ''' when a product ID is given, so an empty ID keeps the previous list.
    ''' </summary>
    Private Sub LoadUnitKM(Optional ProID As String = "")
        If cboStore.Value Is Nothing Then Exit Sub
        Dim gr As String = "-2"
        If Not cboGroup.Value Is Nothing Then gr = CStr(cboGroup.Value)
        gridUnitKM.ValueMember = "s_Unit"
        gridUnitKM.DisplayMember = "s_Unit"
        If ProID <> "" Then
            gridUnitKM.DataSource = bPro.getListUnitSale("", gr, ProID)
        End If
    End Sub

    ''' <summary>
    ''' A new order (empty s_ID) can always be saved. An existing one is checked in a fixed order:
    ''' commission payment, receipt, return receipt, a second commission check, then deposit
    ''' receipt. The first check that hits shows its message and returns False.
    ''' </summary>
    Private Function isAllowSaveOld() As Boolean
        If mTemp.s_ID = "" Then
            Return True
        End If
        '1. Không cho phép sửa nếu có phiếu chi hoa hồng
        '2. Không cho phép sửa nếu có phiếu thu
        '3. Không cho phép sửa nếu có phiếu nhập hàng trả lại
        '4. không cho phép sửa nếu có phiếu thu đặt cọc đối với phiếu xuất hàng cuối cùng (1 đơn hàng - 1 thu đặt cọc)

        Dim sRecID As String = ""
        If b.checkChiHH(mTemp.s_ID, sRecID) Then
            ShowMsgMultiLang("Phiếu đã được chi tiền hoa hồng :" & sRecID & ", không hiệu chỉnh được!", 1335)
            Return False
        End If


        ' A non-empty receipt number means a receipt already exists for this order.
        Dim sRecID2 As String = b.LaySophieuthu(mTemp.s_ID)
        Dim sRecID3 As String = ""
        Dim smsg As String = ""
        If sRecID2 <> "" Then
            smsg = "Phiếu xuất hàng: [" & mTemp.s_Order_ID & "] đã phát sinh phiếu thu tiền số: [" & sRecID2 & "].Không được hiệu chỉnh !"
            ' For any language other than 1, the message is built from translated fragments
            ' instead of the Vietnamese text.
            If m_Lang <> 1 Then smsg = clsLang.getLang(m_Lang, 489) & ": [" & mTemp.s_Order_ID & "] " & clsLang.getLang(m_Lang, 493) & ": [" & sRecID2 & "]." & clsLang.getLang(m_Lang, 289)
            ShowMsg(smsg, m_MsgCaption)
            Return False
        End If

        If b.CheckTraHang(mTemp.s_ID, sRecID3) Then
            smsg = "Phiếu xuất hàng: [" & mTemp.s_Order_ID & "] đã phát sinh phiếu nhập hàng trả: [" & sRecID3 & "].Không được hiệu chỉnh !"
            If m_Lang <> 1 Then smsg = clsLang.getLang(m_Lang, 489) & ": [" & mTemp.s_Order_ID & "] " & clsLang.getLang(m_Lang, 495) & ": [" & sRecID3 & "]." & clsLang.getLang(m_Lang, 289)
            ShowMsg(smsg, m_MsgCaption)
            Return False
        End If


        If b.checkDelete2(mTemp.s_ID) Then
            smsg = "Phiếu xuất hàng: [" & mTemp.s_Order_ID & "] đã phát sinh phiếu chi tiền hoa hồng." & vbNewLine & " Không được hiệu chỉnh !"

            If m_Lang <> 1 Then smsg = clsLang.getLang(m_Lang, 489) & ": [" & mTemp.s_Order_ID & "] " & clsLang.getLang(m_Lang, 1341) & "." & clsLang.getLang(m_Lang, 289)

            ShowMsg(smsg, m_MsgCaption)
            Return False
        End If


        '20120622 check đặt cọc
        If b.checkPrepay(mTemp.s_ID, sRecID2) Then
            smsg = "Phiếu xuất hàng: [" & mTemp.s_Order_ID & "] có liên quan đến phiếu thu đặt cọc: " & sRecID2 & vbNewLine & " Không được hiệu chỉnh !"
            If m_Lang <> 1 Then smsg = clsLang.getLang(m_Lang, 489) & ": [" & mTemp.s_Order_ID & "] " & clsLang.getLang(m_Lang, 1342) & ": [" & sRecID2 & "]." & clsLang.getLang(m_Lang, 289)
            ShowMsg(smsg, m_MsgCaption)
            Return False
        End If

        Return True
    End Function

    Private Sub Payment()
        ' Stops before totals are recomputed if CheckOK rejects the order.
        If Not CheckOK() Then Exit Sub
        SubTotal(True)

        ' A debt sale skips the payment dialog and goes straight to saving.
        If Not chDebt.Checked Then
            chisTemp.Checked = False
            Dim s1 As MLS_Order
            If mTemp.s_ObjectID = "" Then mTemp.s_ObjectID = "KVL"
            Dim frm As New frmPayment
            ' The dialog returns an order carrying the entered payment details, or Nothing if it
            ' was cancelled.
            s1 = frm.ShowDialog(mTemp)
            If Not IsNothing(s1) Then
                ' Only the payment fields are copied back, so the other order data on mTemp stays
                ' as it was.
                mTemp.m_Cash = s1.m_Cash
                mTemp.Transfer = s1.Transfer
                mTemp.CurrPayment = s1.CurrPayment
                mTemp.m_Exchange = s1.m_Exchange
                mTemp.Bank_ID = s1.Bank_ID
                mTemp.CardNumber = s1.CardNumber
                mTemp.CardType = s1.CardType
                mTemp.m_MoneyBack = s1.m_MoneyBack
            Else
                ' Cancelling the dialog leaves the order unsaved and the form as it is.
                Exit Sub
            End If
        End If

        ' Both statements after the colon belong to the Then branch, so the form is cleared, and
        ' closed when fSaveAndClose is set, only after a successful save.
        If SAVE() Then ClearInfo() : If fSaveAndClose Then Close()
    End Sub

    Private Sub btnPayment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPayment.Click
        Payment()
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveTemp.Click
        ' The temp flag is set before SAVEtmp runs.
        chisTemp.Checked = True
        If SAVEtmp() Then ClearInfo()
    End Sub


    Private Sub btnOrderTempList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOrderTempList.Click
        Dim f As New frmOrderTmp
        Dim st As String = f.ShowDialog(True)
        ' An empty string from the list dialog means nothing was chosen; otherwise that temporary
        ' order is loaded for editing.
        If st <> "" Then loadEdit(st, True, False)

    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
    Private Sub grid_ClickCellButton(ByVal sender As Object, ByVal e As CellEventArgs) Handles grid.ClickCellButton
        Dim row As UltraGridRow
        row = grid.ActiveRow
        If row Is Nothing Then Return
        If row.Index = -1 Then Return 'dòng tiêu đề cột
        ' Clicking a row's cell button removes that row at once, with no confirmation prompt.
        row.Delete(False)
    End Sub

    Private Sub lblFindProduct_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblFindProduct.LinkClicked
        ChonHanghoa()
    End Sub

    Private Sub ChonHanghoa()
        Dim sGroup As String = ""
        ' The selected store value is what gets passed to the product finder.
        If Not cboStore.Value Is Nothing Then sGroup = cboStore.Value
        Dim f As New frmFindProduct
        Dim Product_ID As String = f.ShowForm(sGroup)
        If Product_ID <> "" Then
            ' Adds one unit of the chosen product and moves focus back to barcode entry only if
            ' the add succeeded.
            If AddProduct(Product_ID, 1, -1) Then txtBarcode.Focus()
        End If
    End Sub

#Region "Tính KM dịch vụ"
    ''' <summary>
    ''' Does nothing when the order grid is empty. Every run starts from a new empty promotion list,
    ''' so earlier promotion lines are always discarded and rebuilt.
    ''' </summary>
    Private Sub AddAllDiscount_Service()
        If grid.Rows.Count > 0 Then
            f_KeyDiscount = True
            Dim arrM As IList(Of MPR_OrderDetail) = New List(Of MPR_OrderDetail)
            GridService.DataSource = arrM
            ' If discounts do not apply on the order date, the method exits here with the
            ' promotion grid left empty.
            If Not b.checkDiscount(dtOrderDate.Value) Then Exit Sub
            Dim Per As Double = 0
            Dim Money As Double = 0
            Dim PerMonthTemp As Double = 0
            Dim arr As IList(Of MPR_OrderDetail) = CType(grid.DataSource, IList(Of MPR_OrderDetail))
            Dim dt As New DataTable
            dt.Columns.Add("Product_ID", GetType(String))
            dt.Columns.Add("Qty", GetType(Double))
            dt.Columns.Add("Total", GetType(Double))
            Dim Total As Double = 0
            'Add sp và số lượng vào bảng để tính lại một lần 
            For Each pr As MPR_OrderDetail In arr
                ' Single quotes are doubled so a product ID containing an apostrophe does not
                ' break the Select filter.
                Dim row() As DataRow = dt.Select("Product_ID='" + pr.s_Product_ID.Replace("'", "''") + "'")
                If row.Length = 0 Then
                    Dim r As DataRow = dt.NewRow()
                    r("Product_ID") = pr.s_Product_ID
                    r("Qty") = pr.f_Quantity * pr.f_Convert
                    r("Total") = pr.f_Quantity * CDbl(pr.m_Price)
                    dt.Rows.Add(r)
                Else
                    row(0)("Qty") += pr.f_Quantity * pr.f_Convert
                    row(0)("Total") += pr.f_Quantity * CDbl(pr.m_Price)
                End If
                Total += pr.f_Quantity * CDbl(pr.m_Price)
            Next

            'Tính CK cho từng sản phẩm
            For Each row As DataRow In dt.Rows
                Dim bNorms As Boolean = b.CheckIsNorms(CStr(row("Product_ID")), dtOrderDate.Value)
                Dim bolckDis As Boolean = False
                Dim t As DataTable = b.getProductDiscount_DM(CStr(row("Product_ID")), CDbl(row("Qty")), dtOrderDate.Value, True, bolckDis)
                If Not t Is Nothing AndAlso t.Rows.Count > 0 Then
                    For Each p As MPR_OrderDetail In arr
                        If p.s_Product_ID = row("Product_ID") Then
                            ' A Per value of -1 leaves the line's existing discount unchanged.
                            If t.Rows(0)("Per") <> -1 Then
                                p.m_Discount = t.Rows(0)("Money")
                                p.f_Discount = t.Rows(0)("Per")
                            End If
                        End If
                        ' Recomputes every line's total on each pass, not just the matched
                        ' product. Example: qty 2, price 100, money discount 10, percent 5, second
                        ' percent 0 gives 2*90*0.95 = 171.
                        p.m_Total = p.f_Quantity * CDbl(p.m_Price - p.m_Discount) * (1 - p.f_Discount / 100) * (1 - p.f_Discount2 / 100)
                    Next
                Else
                    ' With no discount row but the block flag set, this product's discounts are
                    ' reset to zero.
                    If bolckDis Then
                        For Each p As MPR_OrderDetail In arr
                            If p.s_Product_ID = row("Product_ID") Then
                                p.m_Discount = 0
                                p.f_Discount = 0
                            End If
                            p.m_Total = p.f_Quantity * CDbl(p.m_Price - p.m_Discount) * (1 - p.f_Discount / 100) * (1 - p.f_Discount2 / 100)
                        Next
                    End If
                End If

                'Tính KM dịch vụ
                Dim t2 As DataTable = b.getProductDiscount_Enclose(CStr(row("Product_ID")), CDbl(row("Qty")), dtOrderDate.Value, bNorms, True)
                For Each r2 As DataRow In t2.Rows
                    Dim EncloseQty As Double = 0
                    Dim F_QtyTotal As Double = r2("f_Quantity")
                    ' Grants one lot of enclosed quantity for each full step of the threshold.
                    ' Example: threshold 3, enclosed 1, Qty 7 checks 3 and 6 (both pass), then 9
                    ' (fails), giving 2.
                    While F_QtyTotal <= row("Qty")
                        EncloseQty += r2("f_EncloseQuantity")
                        F_QtyTotal += r2("f_Quantity")
                    End While
                    Addservice(arrM, r2("s_EncloseProduct_ID"), EncloseQty)
                Next
            Next

            'Tính CK theo số tiền
            Dim t1 As DataTable = b.getDiscount_PX(Total, dtOrderDate.Value)
            If Not t1 Is Nothing AndAlso t1.Rows.Count > 0 Then
                ' A percentage takes priority over a fixed amount. iLockDis records which one was
                ' set (0 for percent, 1 for money) before totals are recomputed.
                If CDbl(t1.Rows(0)("Per")) <> 0 Then
                    iLockDis = 0
                    txtPercent.Text = t1.Rows(0)("Per")
                    SubTotalVAT_Dis(True)
                ElseIf CDbl(t1.Rows(0)("Money")) <> 0 Then
                    iLockDis = 1
                    txtMPercent.Text = Format(t1.Rows(0)("Money"), m_strFormatCur)
                    SubTotalVAT_Dis(True)
                End If

                ' Gift items by order total are only added when getDiscount_PX returns a row.
                Dim t2 As DataTable = b.getDiscountProduct(Total, dtOrderDate.Value)
                For Each row As DataRow In t2.Rows
                    Dim EncloseQty As Double = row("f_Quantity")
                    Addservice(arrM, row("s_Product_ID"), EncloseQty)
                Next
                f_KeyDiscount = True
            End If

            GridService.Rows.Refresh(RefreshRow.RefreshDisplay)
            ' Shows the number of promotion lines in the group caption, or clears the caption when
            ' there are none.
            If GridService.Rows.Count = 0 Then
                GroupBottom2.Text = ""
            Else
                GroupBottom2.Text = "Có : " & CStr(GridService.Rows.Count) & " mặt hàng khuyến mãi."
            End If
            'Load giá bán sản phẩm Product_ID
            Dim Cus_RankID As String = ""
            Dim Cus_ID As String = ""
            If Not mTemp Is Nothing Then
                Cus_ID = mTemp.s_ObjectID
                Cus_RankID = mTemp.NhomKhachHang
            End If
            ' Lines still without a percentage discount get one from the customer's price level,
            ' if that level is visible and its discount is positive.
            For Each row As MPR_OrderDetail In arr
                If row.f_Discount = 0 Then
                    Dim pr As MProduct = ModMain.GetPriceLevel(row.s_Product_ID, "", Cus_RankID, Cus_ID)
                    If pr.b_Visible AndAlso pr.f_Discount > 0 Then
                        row.f_Discount = pr.f_Discount
                    End If
                End If
            Next
            ' Final recompute of totals after all discounts are applied.
            SubTotal(True)
        End If
    End Sub

    ''' <summary>
    ''' Creates a free promotion line with price 0 and conversion 1. Its unit and name come from the
    ''' product record and its store comes from the store combo.
    ''' </summary>
    Private Sub Addservice(ByVal arr As IList(Of MPR_OrderDetail), ByVal Product_ID As String, ByVal Qty As Double)
        Dim row As New MPR_OrderDetail
        row.s_Product_ID = Product_ID
        row.f_Convert = 1
        row.m_Price = 0
        row.f_Quantity = Qty
        Dim pr As MProduct = bPro.getInfo(Product_ID, False)
        row.Product_IDchar = pr.s_Product_ID
        row.Product_Name = pr.s_Name
        row.s_Unit = pr.s_Unit
        row.s_Unit_ID = pr.s_Unit
        ' Ordinal follows the list's current count, so lines are numbered in the order they are
        ' added.
        row.i_Ordinal = arr.Count + 1
        row.b_isPromotion = True
        row.s_Store_ID = cboStore.Value
        row.StoreName = cboStore.Text
        arr.Add(row)
    End Sub

    Private Sub btnCalDiscount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        AddAllDiscount_Service()
    End Sub
#End Region

    Private Sub GridService_AfterRowsDeleted(ByVal sender As Object, ByVal e As EventArgs) Handles GridService.AfterRowsDeleted
        If GridService.Rows.Count = 0 Then
            GroupBottom2.Text = ""
        Else
            GroupBottom2.Text = "Có : " & CStr(GridService.Rows.Count) & " mặt hàng khuyến mãi."
        End If
    End Sub
    Private Sub GridService_BeforeCellActivate(ByVal sender As Object, ByVal e As CancelableCellEventArgs) Handles GridService.BeforeCellActivate
        Dim row As UltraGridRow
        row = GridService.ActiveRow
        If row Is Nothing Then Return
        If row.Index = -1 Then Return 'dòng tiêu đề cột
        ' The unit dropdown is reloaded for this row's product only when the unit cell is being
        ' activated.
        If e.Cell.Column.Key = "s_Unit" Then LoadUnitKM(CStr(row.Cells("s_Product_ID").Value))
    End Sub
    Private Sub GridService_BeforeRowsDeleted(ByVal sender As Object, ByVal e As BeforeRowsDeletedEventArgs) Handles GridService.BeforeRowsDeleted
        ' Rows in the promotion grid are deleted without the grid's confirmation prompt.
        e.DisplayPromptMsg = False
    End Sub
    Private Sub GridService_ClickCellButton(ByVal sender As Object, ByVal e As CellEventArgs) Handles GridService.ClickCellButton
        Dim row As UltraGridRow
        row = GridService.ActiveRow
        If row Is Nothing Then Return
        If row.Index = -1 Then Return 'dòng tiêu đề cột
        row.Delete(False)
    End Sub
    Private Sub GridService_InitializeLayout(ByVal sender As Object, ByVal e As InitializeLayoutEventArgs) Handles GridService.InitializeLayout
        ' The flag makes the layout setup run only once, even if InitializeLayout fires again on
        ' rebinding.
        If fGridService Then Exit Sub
        fGridService = True
        clsuf.FormatGridFromDB(Me.Name, GridService, m_Lang)
        Dim strKey As String = ""
        strKey = "Xoa"
        e.Layout.Bands(0).Columns(strKey).Hidden = False
        e.Layout.Bands(0).Columns(strKey).Header.Caption = ""
        e.Layout.Bands(0).Columns(strKey).Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Button
        e.Layout.Bands(0).Columns(strKey).ButtonDisplayStyle = ButtonDisplayStyle.Always
        e.Layout.Bands(0).Columns(strKey).CellButtonAppearance.Cursor = Cursors.Hand
        e.Layout.Bands(0).Columns(strKey).CellButtonAppearance.ImageHAlign = HAlign.Center
        e.Layout.Bands(0).Columns(strKey).CellButtonAppearance.Image = My.Resources.del_32
        e.Layout.Bands(0).Columns(strKey).CellClickAction = CellClickAction.RowSelect

        strKey = "s_Unit"
        e.Layout.Bands(0).Columns(strKey).Hidden = False
        e.Layout.Bands(0).Columns(strKey).Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownValidate
        ' The dropdown is the gridUnitKM list that LoadUnitKM fills for the active product.
        e.Layout.Bands(0).Columns(strKey).ValueList = gridUnitKM
        e.Layout.Bands(0).Columns(strKey).CellClickAction = CellClickAction.CellSelect

        GridService.DisplayLayout.Bands(0).SortedColumns.Clear()
        GridService.DisplayLayout.Override.RowAppearance.BorderColor = Color.CornflowerBlue
        e.Layout.Bands(0).Override.RowSelectorWidth = 20
        GridService.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
    End Sub
    Private Sub GridService_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles GridService.KeyDown
        ' Ctrl+Z opens the column-format dialog for this grid.
        If e.Control And e.KeyCode = Keys.Z Then
            'gọi form format
            Dim ff As New FrmFormatUltraGrid(Me.Name, GridService, m_Lang)
            ff.ShowDialog()
        End If
    End Sub
#End Region


    Private Sub chQuetThe_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chQuetThe.CheckedChanged
        ' Card-scan entry is enabled only while the box is checked. Both card fields are cleared
        ' when it is unchecked.
        txtCard2.Enabled = chQuetThe.Checked
        If chQuetThe.Checked Then
            txtCard2.Text = ""
            txtCard2.Focus()
        Else
            txtCard2.Text = ""
            txtCard.Text = ""
        End If
    End Sub
    Private Sub chNgayLap_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chNgayLap.CheckedChanged
        dtOrderDate.Enabled = chNgayLap.Checked
    End Sub



    ''' <summary>
    ''' Reads the optional config file line by line: port number, baud rate, data bits, stop bits.
    ''' Missing lines keep the current values. Any exception is caught and ignored, so the form
    ''' carries on without a display.
    ''' </summary>
    Private Sub OpenCustomerDisplay()
        Try
            If System.IO.File.Exists("ConfigDisplay.txt") Then
                Dim str() As String = System.IO.File.ReadAllLines("ConfigDisplay.txt")
                If str.Length > 0 Then sComPort = str(0)
                If str.Length > 1 Then iBaudRate = CInt(str(1))
                If str.Length > 2 Then iDataBits = CInt(str(2))
                If str.Length > 3 Then iStopBits = CInt(str(3))
            End If
            ' If the port is already open, the new settings are read but not applied.
            If SerialPort1.IsOpen Then Exit Sub
            SerialPort1.PortName = "COM" & sComPort
            SerialPort1.BaudRate = iBaudRate
            SerialPort1.DataBits = iDataBits
            SerialPort1.StopBits = iStopBits
            SerialPort1.Open()
            SerialPort1.Write(Chr(12)) 'Làm dấu nhắc
        Catch ex As Exception

        End Try
    End Sub

    Private Sub OutCustomerDisplayPrice(ByVal gia As Double)
        Try
            If Not SerialPort1.IsOpen Then Exit Sub
            SerialPort1.Write(Chr(12)) 'Làm dấu nhắc
            Dim st As String = ""
            Dim size As Integer = 20
            st = "Gia: "
            Dim str As String = Format(gia, "#,##0.##")
            ' Right-aligns the price within a 20-character segment after "Gia: ". Example: "1,250"
            ' gets 10 leading spaces to fill 15 characters.
            While str.Length < size - "Gia: ".Length
                str = " " & str
            End While
            st = "Gia: " & str
            str = txtEndTotal.Text
            ' The order total shown in txtEndTotal is padded the same way after "TC: ", giving a
            ' second 20-character segment.
            While str.Length < size - "TC: ".Length
                str = " " & str
            End While
            st = st & "TC: " & str
            SerialPort1.Write(st)

        Catch ex As Exception

        End Try
    End Sub

    Private Sub OutCustomerDisplay(ByVal contents As String)
        Try
            If Not SerialPort1.IsOpen Then Exit Sub
            SerialPort1.Write(Chr(12)) 'Làm dấu nhắc
            ' An empty string only sends the leading character and writes no text.
            If contents <> "" Then SerialPort1.Write(contents)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cboStore_InitializeLayout(ByVal sender As Object, ByVal e As InitializeLayoutEventArgs) Handles cboStore.InitializeLayout
        ' Hides every column and header, then shows only s_Name, so the store combo displays names
        ' alone.
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).HeaderVisible = False
        e.Layout.Bands(0).ColHeadersVisible = False
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
    End Sub
End Class
